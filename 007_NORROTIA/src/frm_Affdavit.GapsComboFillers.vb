' More members frm_Affdavit uses and no piece declares, written from their callers.
Partial Class frm_Affdavit
    Private NotInheritable Class ComboHelper
        ' The section and date-format lists are values the code hides: the combos are only emptied.
        Public Shared Sub FillSectionCmb(ByVal cmb As ComboBox)
            cmb.Items.Clear()
        End Sub
        Public Shared Sub FillDateCmb(ByVal cmb As ComboBox)
            cmb.Items.Clear()
        End Sub
        Public Shared Sub FillDateFormatCmb(ByVal cmb As ComboBox)
            cmb.Items.Clear()
        End Sub
    End Class
End Class
