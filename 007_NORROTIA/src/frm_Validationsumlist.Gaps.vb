' Members that the pieces of frm_Validationsumlist use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Validationsumlist
    Private objfrm_Main As Object
    Private usr_Registration As Object
End Class
