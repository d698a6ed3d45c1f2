' Puts the year combo back on a choice (the first year) when none is selected.
Partial Class frm_SelectdelFyear
    Private Sub RestoreComboSelect(ByVal cmb As ComboBox)
        If cmb.SelectedIndex < 0 AndAlso cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
    End Sub
End Class
