' Members that the pieces of frm_ACCADT use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_ACCADT
    Friend Sub FillCaseCombo(ByVal arg1 As Object)
    End Sub
    Friend Sub FillMonthFormatCombo(ByVal arg1 As Object)
    End Sub
    ' The company the user works on.
    Friend ReadOnly Property G_Compid As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend G_MDIParent As Object
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property G_MsgTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend Function NzDefault(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
End Class
