' Members that frm_PanelleftBM uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_PanelleftBM
    Private Const SqlConStr_Outputtable As String = ""
    Private Const DbConstring As String = ""
    Private NotInheritable Class enumCompanyMaster
        Friend Const [REG_ADD_BLD_FLAT_NO_ROO] As Integer = 0
    End Class
    Private NotInheritable Class enumFileToCreate
        Friend Const [BOARD_MEETING] As Integer = 0
        Friend Const [EXTRACT_OF_MINUTES] As Integer = 0
    End Class

    ' A database value as text ("" for a null) or as a number (0 for a null).
    Private Function GetDBStr(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value.ToString
    End Function

    Private Function GetDBInt(ByVal value As Object) As Integer
        If value Is Nothing OrElse IsDBNull(value) OrElse Not IsNumeric(value) Then Return 0
        Return CInt(value)
    End Function
    ' True when the stored value reads as a time of day.
    Private Function IsValidTime(ByVal value As Object) As Boolean
        If value Is Nothing OrElse IsDBNull(value) Then Return False
        Return IsDate(value.ToString)
    End Function
End Class
