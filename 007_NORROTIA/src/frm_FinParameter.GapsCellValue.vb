' Members that frm_FinParameter uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_FinParameter
    Private Const ActiveTitle As String = ""

    ' A sheet cell's value by kind: "A" an amount and "I" a whole number (0 for a blank or a value
    ' that is no number), "S" (or any other) the text ("" for a blank).
    Private Function FIND_BOX(ByVal value As Object, Optional ByVal kind As String = "S") As Object
        Dim isNull As Boolean = value Is Nothing OrElse IsDBNull(value)
        Select Case kind
            Case "A"
                If isNull OrElse Not IsNumeric(value) Then Return 0.0
                Return CDbl(value)
            Case "I"
                If isNull OrElse Not IsNumeric(value) Then Return 0
                Return CInt(value)
            Case Else
                If isNull Then Return ""
                Return value.ToString
        End Select
    End Function
End Class
