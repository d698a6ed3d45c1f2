' Members that frm_ChangeinAuthorisedCapital uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_ChangeinAuthorisedCapital
    Private Const MESG As String = ""
    Private Const PARAM_EDIT As String = ""
    Private Const PARAM_NUMERIC As String = ""
    Private Const _C_ORDINARY As String = ""
    Private Const _C_PREFERENCE As String = ""
    Private Const _C_CUMPREFERENCE As String = ""
    Private Const ROW_ZERO As String = ""
    Private Const _C_Allotment As String = ""
    Private Const _C_Redemption As String = ""
    Private NotInheritable Class ApplicationMessages
        Friend Const [WEBMES0005] As String = ""
        Friend Const [WEBMES6005] As String = ""
    End Class
    Private NotInheritable Class ICH_DBENTITY
        Friend Const [AUTHCAPITAL] As String = ""
        Friend Const [SHAREINCDEC] As String = ""
    End Class
    Private NotInheritable Class ApplicationContants
        Friend Const [DATE_FORMAT] As String = ""
    End Class
    Private NotInheritable Class ICH_DBFIELDS
        Friend Const [AmountOfAshreTypeId] As String = ""
        Friend Const [AmtOfAuthrise] As String = ""
        Friend Const [AsOnOpeningDate] As String = ""
        Friend Const [id] As String = ""
        Friend Const [pmtfiscalyear] As String = ""
        Friend Const [shareclass] As String = ""
        Friend Const [shareClassNum] As String = ""
        Friend Const [shareClassType] As String = ""
    End Class
    Private NotInheritable Class eUtil
        ' A database value as text; "" for a null.
        Friend Shared Function ProtectNullStr(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value.ToString
        End Function
        ' A value, or 0 for a null (the parameter kind names the column's type).
        Friend Shared Function ReplaceNull(ByVal value As Object, ByVal kind As String) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return 0
            Return value
        End Function
        ' The form keeps the look its designer gave it.
        Friend Shared Sub SetFormProperties(ByVal form As Form)
        End Sub
    End Class
End Class
