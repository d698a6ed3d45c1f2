' Members that frm_DetailswrtCompanies uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_DetailswrtCompanies
    ' Passed where the BLL takes the company id.
    Private ReadOnly Property gRoc As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Private Const gCall_Source As String = ""
    ' The VB6-style helpers the form calls: a value or a default for a null, a whole number (0 for
    ' a null or a value that is no number) and a formatted value.
    Private NotInheritable Class VB6
        Friend Shared Function NVL(ByVal value As Object, ByVal defaultValue As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) OrElse value.ToString = "" Then Return defaultValue
            Return value
        End Function
        Friend Shared Function NVLInt(ByVal value As Object) As Integer
            If value Is Nothing OrElse IsDBNull(value) OrElse Not IsNumeric(value) Then Return 0
            Return CInt(value)
        End Function
        Friend Shared Function Format(ByVal value As Object, ByVal style As String) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return Microsoft.VisualBasic.Format(value, style)
        End Function
    End Class
End Class
