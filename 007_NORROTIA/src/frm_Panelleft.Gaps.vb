' Members that the pieces of frm_Panelleft use and no piece declares, written from their callers.
Partial Class frm_Panelleft
    Friend NotInheritable Class NODENAME
        Public Shared ToSubresonution As Object
        Public Shared MSGCAPTION As Object
        Public Shared NoResDeleted As Object
        Public Shared ConDelete As Object
        Public Shared ConRename As Object
    End Class
    Friend wrd_Document As Object
    Friend NotInheritable Class Enm_bytdata
        Public Shared TableName As Object
        Public Shared ID As Object
        Public Shared BytesData As Object
    End Class
End Class
