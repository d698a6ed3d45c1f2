' Members that the pieces of FormSH_6_Excel use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class FormSH_6_Excel
    ''' <summary>True when the cell's text reads as a date.</summary>
    Private Function CheckDateEx(ByVal p1 As Object) As Object
        Return IsDate(p1)
    End Function
    ''' <summary>True when the cell's text reads as a number.</summary>
    Private Function CheckDecimalEx(ByVal p1 As Object) As Object
        Return IsNumeric(p1)
    End Function
    Private FormPrincipal As Object
    Private TabPage As System.Windows.Forms.TabPage
    ' The caption of the sheet's messages and the export's file kind.
    Private NotInheritable Class cResource
        Friend Const cMsgBoxTitle As String = "SH-6"
        Friend Const cExcelSaveFileDialog As String = "Excel files (*.xls)|*.xls"
    End Class
    ''' <summary>A sheet cell as text for the named field; an empty cell gives "", or "0" for a number field (sh_1_Excel).</summary>
    Private Function catc_excel_rowEx(ByVal value As Object, ByVal fieldName As String) As String
        If value Is Nothing OrElse IsDBNull(value) OrElse CStr(value).Trim = "" Then Return If(fieldName = "sh_1_Excel", "0", "")
        Return CStr(value).Trim
    End Function
End Class
