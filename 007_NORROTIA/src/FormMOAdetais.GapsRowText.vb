' Members that FormMOAdetais uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class FormMOAdetais
    Private Const FIRST_FORMNO As String = ""

    ' A row value as text, or the default for a null.
    Private Function GetStringfromDataRow(ByVal value As Object, ByVal defaultValue As String) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value.ToString
    End Function
End Class
