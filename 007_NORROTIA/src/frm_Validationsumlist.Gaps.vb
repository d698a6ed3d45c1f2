' Members that the pieces of frm_Validationsumlist use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Validationsumlist
    ' The screens opened from the list go into the program's MDI main window.
    Private ReadOnly Property objfrm_Main As MdiMain
        Get
            Return Application.OpenForms.OfType(Of MdiMain)().FirstOrDefault()
        End Get
    End Property
    Private usr_Registration As Object
End Class
