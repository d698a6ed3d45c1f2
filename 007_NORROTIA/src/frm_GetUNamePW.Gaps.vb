' Members that the pieces of frm_GetUNamePW use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_GetUNamePW
    Friend NotInheritable Class CLoginDetail
        Public Shared Table_Company_Master As Object
    End Class
    Private ClientConfig As Object
    Private CompIDConfigxml As Object
    Private CompNAmeConfigxml As Object
    Friend NotInheritable Class Company_Master
        Public Shared Database_Name As Object
        Public Shared Comp_Id As Object
        Public Shared Resource As Object
    End Class
    Friend NotInheritable Class JIndex
        Public Shared None As Object
        Public Shared NotSet As Object
        Public Shared First As Object
    End Class
    Friend NotInheritable Class Login_Details
        Public Shared UserId As Object
        Public Shared Account_Name As Object
        Public Shared PWD As Object
        Public Shared Comp_Id As Object
        Public Shared Resource As Object
    End Class
    Private NCRYPTWORD As Object
    Private PGNameConfigxml As Object
    Private Table_Company_Master As Object
    Private Table_Login_Detail As Object
    Private plf As Object
    Private puf As Object
End Class
