' Members that the pieces of frm_Form32_DtlsOfDirector use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_Form32_DtlsOfDirector
    Friend Function GetVal(ByVal arg1 As Object, ByVal arg2 As Object) As String
        Return ""
    End Function
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property gMessageCaption As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend Function IsValidDIN(ByVal din As Object) As Boolean
        ' A DIN is eight digits.
        Return din IsNot Nothing AndAlso System.Text.RegularExpressions.Regex.IsMatch(CStr(din).Trim, "^\d{8}$")
    End Function
End Class
