' Members that Frm_CommiteeMaster uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class Frm_CommiteeMaster
    ' The company the committees are kept for (the compId the BLL calls take).
    Private ReadOnly Property PRO_ID As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Private Const EDITBUTTON As String = ""
    Private Const UPDATEBUTTON As String = ""
    Private Const RECORD_UPDATE As String = ""
    Private Const PBS_MSGHDR As String = ""
    Private Const DEFAULT_VAL As Integer = 0
    ' The financial year worked on (the Fyear the member query takes).
    Private ReadOnly Property FY_ID As Integer
        Get
            Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
        End Get
    End Property
    ' The member table Commitee_BLL.GetRecord1 returns.
    Private Const COMM_TABLE As String = "CommiteeMember"
    ' A database value as text, or the default for a null.
    Private Function AssignToStr(ByVal value As Object, ByVal defaultValue As String) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value.ToString
    End Function
End Class
