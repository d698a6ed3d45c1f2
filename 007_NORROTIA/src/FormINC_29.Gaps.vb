' Members that the pieces of FormINC_29 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class FormINC_29
    Friend Function EncodeToString(ByVal value As Object, ByVal defaultValue As Object) As String
        If value Is Nothing OrElse IsDBNull(value) OrElse CStr(value).Length = 0 Then Return CStr(defaultValue)
        Return CStr(value)
    End Function
    Friend NotInheritable Class frmMainForm
        Public Const strProgDesc As String = ""
        ''' <summary>The loads, saves and deletes pass this as the company id: the company worked on.</summary>
        Public Shared ReadOnly Property strTaxYear As String
            Get
                Return CStr(CLSCompny.c_CompId)
            End Get
        End Property
    End Class
    Friend Sub SetFormOptions(ByVal arg1 As Object)
    End Sub
End Class
