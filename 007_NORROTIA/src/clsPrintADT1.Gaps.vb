' Members that clsPrintADT1 uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class clsPrintADT1
    Private Const CompanyPan As String = ""

    ' A database value as the named type: "Integer" gives 0 for a null or a value that is no
    ' number, any other type gives the text ("" for a null).
    Private Function CheckValueType(ByVal value As Object, ByVal type As String) As Object
        Dim isNull As Boolean = value Is Nothing OrElse IsDBNull(value)
        If type = "Integer" Then
            If isNull OrElse Not IsNumeric(value) Then Return 0
            Return CInt(value)
        End If
        If isNull Then Return ""
        Return value.ToString
    End Function

    Private NotInheritable Class Portal
        ' A database value as text; "" for a null.
        Friend Shared Function nullToString(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value.ToString
        End Function
    End Class
End Class
