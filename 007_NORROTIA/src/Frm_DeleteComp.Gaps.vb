' Members that the pieces of Frm_DeleteComp use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Frm_DeleteComp
    Private Function DecryptAES(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Nothing
    End Function
    Private Function EncryptAES(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Nothing
    End Function
    Private MESSAGE4002 As Object
    Friend NotInheritable Class ReportField
        Public Shared PK_Company As Object
        Public Shared PK_Assessee As Object
        Public Shared C_Name As Object
    End Class
    Private _msgCaption As Object
End Class
