' Checks that WebCombo's ItemData list lines up index for index with Items. Reading it at index -1
' gives Nothing, and FindItemData returns the matching index (the string "91" finds the stored 91
' at 0) or -1 when nothing matches.
Imports Xunit

Namespace Controls
    Public Class WebComboTests

        <Fact>
        Public Sub ItemDataPairsWithTheSelectedItem()
            Dim cmb As New WebControl.WebCombo
            cmb.Items.Add("India") : cmb.ItemData.Add(91)
            cmb.Items.Add("Nepal") : cmb.ItemData.Add(977)
            cmb.SelectedIndex = 1
            Assert.Equal(977, cmb.ItemData(cmb.SelectedIndex))
            Assert.Equal(0, cmb.FindItemData("91"))
            ' Nothing selected: the screens read Nothing and fall back to their default.
            cmb.SelectedIndex = -1
            Assert.Null(cmb.ItemData(cmb.SelectedIndex))
            Assert.Equal(-1, cmb.FindItemData(1))
        End Sub
    End Class
End Namespace
