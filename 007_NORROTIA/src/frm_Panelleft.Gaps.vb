' Members that the pieces of frm_Panelleft use and no piece declares, written from their callers.
Partial Class frm_Panelleft
    Friend NotInheritable Class NODENAME
        Public Shared ToSubresonution As Object
        Public Shared MSGCAPTION As Object
        Public Shared NoResDeleted As Object
        Public Shared ConDelete As Object
        Public Shared ConRename As Object
    End Class
    Friend NotInheritable Class wrd_Document
        Public Shared Function OpenDocument(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function SaveDocumentResolutionMaster(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function ClearWordDocument(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend NotInheritable Class Enm_bytdata
        Public Shared TableName As Object
        Public Shared ID As Object
        Public Shared BytesData As Object
    End Class
End Class
