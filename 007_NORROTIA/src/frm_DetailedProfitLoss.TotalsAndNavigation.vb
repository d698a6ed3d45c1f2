Partial Class frm_DetailedProfitLoss
    Inherits System.Windows.Forms.Form

    Private Delegate Sub RefreshCallback()

    Private Sub recount()
        ' UtilHelper.Val drops thousands separators and reads the leading number of each box, giving 0 for empty or non-numeric text,
        ' so "12" plus "abc" adds 12 + 0; the Double sum is converted to text for TextBox29.
        TextBox29.Text = UtilHelper.Val(TextBox28.Text) + UtilHelper.Val(TextBox27.Text) + UtilHelper.Val(TextBox26.Text) + UtilHelper.Val(TextBox25.Text) + UtilHelper.Val(TextBox30.Text) + UtilHelper.Val(TextBox24.Text) + UtilHelper.Val(TextBox23.Text) + UtilHelper.Val(TextBox22.Text) + UtilHelper.Val(TextBox31.Text)
    End Sub

    ''' <summary>
    ''' All nine current-year boxes share this handler and call RefreshData on every text change,
    ''' keystrokes included.
    ''' </summary>
    Private Sub txtCurrent_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles txtCurrent1.TextChanged, txtCurrent2.TextChanged, txtCurrent3.TextChanged, txtCurrent4.TextChanged, txtCurrent5.TextChanged, txtCurrent6.TextChanged, txtCurrent7.TextChanged, txtCurrent8.TextChanged, txtCurrent9.TextChanged
        Call RefreshData()
    End Sub

    ''' <summary>
    ''' TextBox29 is not in this list, so writing the total does not re-enter recount.
    ''' </summary>
    Private Sub lbllastyr_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles TextBox31.TextChanged, TextBox22.TextChanged, TextBox23.TextChanged, TextBox24.TextChanged, TextBox30.TextChanged, TextBox25.TextChanged, TextBox26.TextChanged, TextBox27.TextChanged, TextBox28.TextChanged
        Call recount()
    End Sub

    Private Sub btnCalculate_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles btnCalculate.Click
        ' This button only saves; totals are kept current by the TextChanged handlers instead.
        Call save_new_row()
    End Sub

    Private Sub btnPrevious_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles btnPrevious.Click
        ' This form is closed before the previous screen is opened.
        Close()
        Me.Hide()
        AppNavigation.Navigator.formAOC4()
    End Sub

    Private Sub btnNext_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles btnNext.Click
        Close()
        Me.Hide()
        AppNavigation.Navigator.frm_DetailswrtCompaniesNew()
    End Sub

End Class
