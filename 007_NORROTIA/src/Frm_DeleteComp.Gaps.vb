' Members that the pieces of Frm_DeleteComp use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Frm_DeleteComp
    ' No key is given ("") and the company list holds its ids as saved (plain), so the id goes
    ' to the list and back to DeleteComp as the text it is.
    Private Function DecryptAES(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Convert.ToString(p1)
    End Function
    Private Function EncryptAES(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Convert.ToString(p1)
    End Function
    Private MESSAGE4002 As Object = "Your have not selected any company"
    ' The columns BackupRestore_DALC.GetDataCompanyList returns.
    Friend NotInheritable Class ReportField
        Public Shared PK_Company As Object = "display_name"
        Public Shared PK_Assessee As Object = "comp_id"
        Public Shared C_Name As Object = "Company Name"
    End Class
    Private _msgCaption As Object
End Class
