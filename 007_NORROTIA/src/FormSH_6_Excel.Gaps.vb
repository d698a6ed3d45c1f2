' Members that the pieces of FormSH_6_Excel use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class FormSH_6_Excel
    Private Function CheckDateEx(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function CheckDecimalEx(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private FormPrincipal As Object
    Private TabPage As System.Windows.Forms.TabPage
    Private cResource As Object
    ''' <summary>A sheet cell as text for the named field; an empty cell gives "".</summary>
    Private Function catc_excel_rowEx(ByVal value As Object, ByVal fieldName As String) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Trim
    End Function
End Class
