' More members frm_ShareApplicationMaster uses and no piece declares, written from their callers.
Partial Public Class frm_ShareApplicationMaster
    Private NotInheritable Class ComboFill
        ' The applicant, act-type and service lists are values the code hides: the combos are only emptied.
        Public Shared Sub fill_ComboBox(ByVal cmb As ComboBox, ByVal kind As Object)
            cmb.Items.Clear()
        End Sub
    End Class
End Class
