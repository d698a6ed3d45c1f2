' Members that the pieces of AuditorCmmentdetail use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class AuditorCmmentdetail
    Private g_Frm_Dir_Aud_Con As Object
End Class
