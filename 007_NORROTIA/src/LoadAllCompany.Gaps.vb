' Members that the pieces of LoadAllCompany use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class LoadAllCompany
    Friend Function Convert2String(ByVal value As Object, Optional ByVal defaultValue As Object = "") As String
        If value Is Nothing OrElse IsDBNull(value) Then Return CStr(defaultValue)
        Return CStr(value)
    End Function
    Friend Function CStrFC(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function
    ' The company the user works on.
    Friend ReadOnly Property CurrentCompanyID As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    ' The name of the company the user works on.
    Friend ReadOnly Property CurrentCompanyName As String
        Get
            Return CLSCompny.c_CoName
        End Get
    End Property
End Class
