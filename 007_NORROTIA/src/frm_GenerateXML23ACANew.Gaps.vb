' Members that the pieces of frm_GenerateXML23ACANew use and no piece declares, written from their callers.
Partial Class frm_GenerateXML23ACANew
    Friend NotInheritable Class webtelutility
        Public Shared ClsGen As Object
    End Class
    Friend NotInheritable Class main
        Public Shared Function frm_GenerateXmlNew(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function formAOC4(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend dlgResult As System.Windows.Forms.DialogResult
End Class
