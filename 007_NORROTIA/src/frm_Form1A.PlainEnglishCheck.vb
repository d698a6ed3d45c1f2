Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time focus leaves the plain-English field. The blocks below are checked in order.
    ''' The first one that shows an error puts focus back on the field and leaves with Exit Sub, so
    ''' later blocks run only when every earlier check passed or did not apply. Moving a block
    ''' changes which tab and message the user sees.
    ''' </summary>
    Private Sub New_Application_In_Plain_EnglishTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles New_Application_In_Plain_EnglishTextBox.Leave

        ' The text is lower-cased before the search, so "None", "NONE" and "none" all match. VB's
        ' Or evaluates both operands, and both are plain reads with no side effects.
        If Me.New_Application_In_Plain_EnglishTextBox.Text.ToLower.Contains("none") Or Me.New_Application_In_Plain_EnglishTextBox.Text.ToLower.Contains("NONE") Then
            ' The tab switch happens on any match, before the length test, so the user lands on
            ' tab index 18 even when the text then passes.
            Me.Form1ATabControl.SelectTab(18)
            ' A bare "none" trims to 4 characters and passes. "none." or "none given" are longer
            ' and raise the error, so "none" is only accepted on its own, apart from surrounding
            ' spaces.
            If New_Application_In_Plain_EnglishTextBox.Text.Trim.Length > 4 Then
                MessageBox.Show("", Globals.gc_str_software_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                New_Application_In_Plain_EnglishTextBox.Focus()
                ' Leaving here skips every rule below, including the category-based tab switches.
                Exit Sub
            End If
        End If

        ' Applies when the code-of-ethics-violation Yes option is set and at least one of the
        ' adviser or other-fund boxes is ticked. With And/Or, all operands are evaluated, which is
        ' harmless for these Checked reads.
        If Me.Code_of_Ethics_Violation_YesRadioButton.Checked And (Me.Adviser_or_Sub_Adviser_CheckBox.Checked Or Me.Other_Fund_CheckBox.Checked) Then

            ' Tab index 43 is selected as soon as the option test holds, whatever the two combo
            ' boxes contain.
            Me.Form1ATabControl.SelectTab(43)
            ' Both combo texts are lower-cased before comparison, so these matches ignore case.
            ' ComboBox44 must hold one of its two listed values and ComboBox45 one of its two
            ' listed values.
            If ((ComboBox44.Text.ToLower() = "citizenship or residency in a particular country" Or (ComboBox44.Text.ToLower() = "investment equitycharacteristics")) And (ComboBox45.Text.ToLower() = "jhb pics (sorting" Or ComboBox45.Text.ToLower() = "dana quill")) Then
                ' Texts of 2 characters or fewer after trimming, such as "no" or "", skip the
                ' check. "none" (4 characters) reaches it.
                If New_Application_In_Plain_EnglishTextBox.Text.Trim.Length > 2 Then
                    If New_Application_In_Plain_EnglishTextBox.Text.ToLower.Contains("none") Then
                        ' Here any text that contains "none" is rejected, even as part of a longer
                        ' word, because Contains matches substrings.
                        MessageBox.Show("The information originally disclosed on Businessman insider in relation to the discret	 and yznj have nothing to do with Personal Letters.Please do not write supplementary information for it.", Globals.gc_str_software_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)

                        ' Focus is returned before leaving, so the user stays in the field to
                        ' correct it.
                        New_Application_In_Plain_EnglishTextBox.Focus()

                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Same combo and text rules as the block above, but driven by NoneRadioButton and opening
        ' tab index 44.
        If Me.NoneRadioButton.Checked And (Me.Adviser_or_Sub_Adviser_CheckBox.Checked Or Me.Other_Fund_CheckBox.Checked) Then

            Me.Form1ATabControl.SelectTab(44)
            If ((ComboBox44.Text.ToLower() = "citizenship or residency in a particular country" Or (ComboBox44.Text.ToLower() = "investment equitycharacteristics")) And (ComboBox45.Text.ToLower() = "jhb pics (sorting" Or ComboBox45.Text.ToLower() = "dana quill")) Then
                If New_Application_In_Plain_EnglishTextBox.Text.Trim.Length > 2 Then
                    If New_Application_In_Plain_EnglishTextBox.Text.ToLower.Contains("none") Then
                        MessageBox.Show("The information originally disclosed on Businessman insider in relation to the discret	 and yznj have nothing to do with Personal Letters.Please do not write supplementary information for it.", Globals.gc_str_software_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)

                        New_Application_In_Plain_EnglishTextBox.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Only the adviser box counts here. Unlike the blocks above, the tab switch sits inside
        ' the combo test, so tab index 45 opens only when the category values also match.
        If Me.NoneRadioButton.Checked And Me.Adviser_or_Sub_Adviser_CheckBox.Checked Then

            If (ComboBox44.Text.ToLower() = "citizenship or residency in a particular country" Or (ComboBox44.Text.ToLower() = "investment equitycharacteristics")) And (ComboBox45.Text.ToLower() = "jhb pics (sorting" Or ComboBox45.Text.ToLower() = "dana quill" Or ComboBox45.Text.ToLower() = "" Or ComboBox45.Text.ToLower() = "") Then
                Me.Form1ATabControl.SelectTab(45)
                If New_Application_In_Plain_EnglishTextBox.Text.Trim.Length > 2 Then
                    ' The rule is inverted compared with the "none" checks. Text longer than 2
                    ' characters is rejected unless it contains the listed phrase in any letter
                    ' case.
                    If Not New_Application_In_Plain_EnglishTextBox.Text.ToLower.Contains("any members of the ut") Then
                        MessageBox.Show("", Globals.gc_str_software_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        New_Application_In_Plain_EnglishTextBox.Focus()
                        Exit Sub
                    End If
                End If

            End If
        End If

        ' Requires the plain code-of-ethics option together with the other-fund box. The adviser
        ' box plays no part.
        If Me.Code_of_EthicsRadioButton.Checked And Me.Other_Fund_CheckBox.Checked Then

            ' ComboBox44 accepts only one value here, compared without regard to case.
            If ComboBox44.Text.ToLower() = "investment equitycharacteristics" And (ComboBox45.Text.ToLower() = "jhb pics (sorting" Or ComboBox45.Text.ToLower() = "dana quill") Then
                Me.Form1ATabControl.SelectTab(46)
                ' The same 2-character lower bound as the earlier blocks applies before the "none"
                ' search.
                If New_Application_In_Plain_EnglishTextBox.Text.Trim.Length > 2 Then
                    If New_Application_In_Plain_EnglishTextBox.Text.ToLower.Contains("none") Then
                        MessageBox.Show("", Globals.gc_str_software_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        New_Application_In_Plain_EnglishTextBox.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Trim is used here without ToLower, so these combo comparisons are case-sensitive, unlike
        ' the block above: a ComboBox44 value with different capitals will not match.
        If Me.Code_of_EthicsRadioButton.Checked And Me.Other_Fund_CheckBox.Checked And ComboBox44.Text.Trim = "investment equitycharacteristics" And (ComboBox45.Text.Trim = "" Or ComboBox45.Text.Trim = "") Then
            Me.Form1ATabControl.SelectTab(47)
            If New_Application_In_Plain_EnglishTextBox.Text.Trim.Length > 2 Then
                If New_Application_In_Plain_EnglishTextBox.Text.ToLower.Contains("") Then
                    MessageBox.Show("", Globals.gc_str_software_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    New_Application_In_Plain_EnglishTextBox.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' Affiliation blocks compare trimmed text exactly and case-sensitively. ComboBox44 accepts
        ' a third value here, written with capitals, so it must match that spelling exactly. A
        ' match opens tab index 51.
        If Me.Affiliated_with_FinancialCompanyYesRadioButton.Checked And (Me.Adviser_or_Sub_Adviser_CheckBox.Checked Or Me.Other_Fund_CheckBox.Checked) And (ComboBox44.Text.Trim = "citizenship or residency in a particular country" Or ComboBox44.Text.Trim = "investment equitycharacteristics" Or ComboBox44.Text.Trim = "Services or Consulted") And (ComboBox45.Text.Trim = "dana quill" Or ComboBox45.Text.Trim = "jhb pics (sorting") Then
            Me.Form1ATabControl.SelectTab(51)
            If New_Application_In_Plain_EnglishTextBox.Text.Trim.Length > 2 Then
                If New_Application_In_Plain_EnglishTextBox.Text.ToLower.Contains("none") Then
                    MessageBox.Show("The information originally disclosed on Businessman insider in relation to the discret	 and yznj have nothing to do with Personal Letters.Please do not write supplementary information for it.", Globals.gc_str_software_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    New_Application_In_Plain_EnglishTextBox.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' Every affiliation block opens the same tab index 51, so the tab alone does not show
        ' which rule fired.
        If Me.Affiliated_with_FinancialCompanyYesRadioButton.Checked And (Me.Adviser_or_Sub_Adviser_CheckBox.Checked Or Me.Other_Fund_CheckBox.Checked) And (ComboBox44.Text.Trim = "citizenship or residency in a particular country" Or ComboBox44.Text.Trim = "investment equitycharacteristics" Or ComboBox44.Text.Trim = "Services or Consulted") And (ComboBox45.Text.Trim = "dana quill" Or ComboBox45.Text.Trim = "jhb pics (sorting") Then
            Me.Form1ATabControl.SelectTab(51)
            If New_Application_In_Plain_EnglishTextBox.Text.Trim.Length > 2 Then
                If New_Application_In_Plain_EnglishTextBox.Text.ToLower.Contains("none") Then
                    MessageBox.Show("The information originally disclosed on Businessman insider in relation to the discret	 and yznj have nothing to do with Personal Letters.Please do not write supplementary information for it.", Globals.gc_str_software_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    New_Application_In_Plain_EnglishTextBox.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' Adviser-only affiliation case with the inverted phrase rule. Longer text must contain
        ' the listed phrase, case-insensitively, or focus is sent back.
        If Me.Affiliated_with_FinancialCompanyYesRadioButton.Checked And Me.Adviser_or_Sub_Adviser_CheckBox.Checked And (ComboBox44.Text.Trim = "citizenship or residency in a particular country" Or ComboBox44.Text.Trim = "investment equitycharacteristics") And (ComboBox45.Text.Trim = "" Or ComboBox45.Text.Trim = "") Then
            Me.Form1ATabControl.SelectTab(51)
            If New_Application_In_Plain_EnglishTextBox.Text.Trim.Length > 2 Then
                If Not New_Application_In_Plain_EnglishTextBox.Text.ToLower.Contains("any members of the ut") Then
                    MessageBox.Show("", Globals.gc_str_software_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    New_Application_In_Plain_EnglishTextBox.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' Other-fund affiliation case, again accepting the three ComboBox44 values with exact,
        ' case-sensitive matching.
        If Me.Affiliated_with_FinancialCompanyYesRadioButton.Checked And Me.Other_Fund_CheckBox.Checked And (ComboBox44.Text.Trim = "citizenship or residency in a particular country" Or ComboBox44.Text.Trim = "investment equitycharacteristics" Or ComboBox44.Text.Trim = "Services or Consulted") And (ComboBox45.Text.Trim = "" Or ComboBox45.Text.Trim = "") Then
            Me.Form1ATabControl.SelectTab(51)
            If New_Application_In_Plain_EnglishTextBox.Text.Trim.Length > 2 Then
                If New_Application_In_Plain_EnglishTextBox.Text.ToLower.Contains("") Then
                    MessageBox.Show("", Globals.gc_str_software_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    New_Application_In_Plain_EnglishTextBox.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' ComboBox44 accepts only two values here, not the third value allowed above.
        If Me.Affiliated_with_FinancialCompanyYesRadioButton.Checked And Me.Other_Fund_CheckBox.Checked And (ComboBox44.Text.Trim = "citizenship or residency in a particular country" Or ComboBox44.Text.Trim = "investment equitycharacteristics") And (ComboBox45.Text.Trim = "" Or ComboBox45.Text.Trim = "") Then
            Me.Form1ATabControl.SelectTab(51)
            ' This check uses an upper bound from Globals instead of the lower bound of 2. Any
            ' trimmed text whose length is at or below that limit, including an empty one, goes on
            ' to the next test.
            If New_Application_In_Plain_EnglishTextBox.Text.Trim.Length <= Globals.gc_int_number_of_characters_in_field_in_Plain_English Then
                If New_Application_In_Plain_EnglishTextBox.Text.ToLower.Contains("") Then
                    MessageBox.Show("", Globals.gc_str_software_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    New_Application_In_Plain_EnglishTextBox.Focus()
                    Exit Sub
                End If
            End If
        End If

        If (Me.Affiliated_with_FinancialCompanyYesRadioButton.Checked Or Me.Affiliated_with_FinancialCompanyNoRadioButton.Checked) And ComboBox44.Text.Trim = "investment equitycharacteristics" And ComboBox45.Text.Trim = "" Then
            Me.Form1ATabControl.SelectTab(51)
            ' Uses the same Globals upper length limit as the block above.
            If New_Application_In_Plain_EnglishTextBox.Text.Trim.Length <= Globals.gc_int_number_of_characters_in_field_in_Plain_English Then
                If Not New_Application_In_Plain_EnglishTextBox.Text.ToLower.Contains("") Then
                    MessageBox.Show("", Globals.gc_str_software_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    New_Application_In_Plain_EnglishTextBox.Focus()
                    Exit Sub
                End If
            End If
        End If

    End Sub

End Class
