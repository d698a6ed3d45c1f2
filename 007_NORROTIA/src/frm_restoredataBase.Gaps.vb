' Members that the pieces of frm_restoredataBase use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing).
' The column names are those of the company list (BackupRestore_DALC) and of the backup's tables.
Partial Class frm_restoredataBase
    Friend NotInheritable Class VhModule
        ' A database value as the named type: "Integer" gives a number (0 for a null), otherwise text ("" for a null).
        Public Shared Function VhNullConv(ByVal value As Object, Optional ByVal type As String = "Text") As Object
            If type = "Integer" Then Return CInt(Val(If(IsDBNull(value) OrElse value Is Nothing, 0, value)))
            Return If(IsDBNull(value) OrElse value Is Nothing, "", value.ToString)
        End Function
    End Class
    Friend MessagePrompt As Object = M_APP_NAME
    Friend Const clCompanycompanyid As String = "comp_id"
    Friend Const clCompanyDisplayName As String = "display_name"
    Friend drpath As Object
    Friend Const clCompanyName As String = "CompanyName"
    Friend Const clLoginLoginId As String = "Id"
    Friend Const cllogin_id As String = "LoginID"
    Friend Const cllogname As String = "LoginName"
    Friend Const clLogpassowrd As String = "LoginPassword"
    Friend vblnFalse As Object
    Friend AppTheme As Object
    Friend AppButtonStyle As Object
End Class
