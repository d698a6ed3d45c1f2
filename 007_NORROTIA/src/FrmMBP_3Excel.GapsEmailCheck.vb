' More members that FrmMBP_3Excel uses and no piece declares, written from their callers.
Partial Public Class FrmMBP_3Excel
    ''' <summary>True when the text has the form name@domain.tld.</summary>
    Private Shared Function isEmailAddress(ByVal text As String) As Boolean
        If text Is Nothing Then Return False
        Return System.Text.RegularExpressions.Regex.IsMatch(text.Trim, "^[^@\s]+@[^@\s]+\.[^@\s]+$")
    End Function
End Class
