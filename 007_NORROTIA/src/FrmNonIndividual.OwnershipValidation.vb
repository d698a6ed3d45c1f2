Imports Brasatia.WebUI

Partial Public Class FrmNonIndividual
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The phone type, area code, local number, extension and from-time fields make up the
    ''' first group that ValidateOwnershipData checks. A failure in this group stops validation
    ''' before any address or ownership field is looked at.
    ''' </summary>
    Friend WithEvents cmbPhoneType As WebControl.WebCombo
    Friend WithEvents txtAreaCode As System.Windows.Forms.TextBox
    Friend WithEvents txtLocalNo As System.Windows.Forms.TextBox
    Friend WithEvents txtExt As System.Windows.Forms.TextBox
    Friend WithEvents txtFromTime As System.Windows.Forms.TextBox
    Friend WithEvents cmbOwnershipValueAbs As WebControl.WebCombo
    Friend WithEvents txtOwner As System.Windows.Forms.TextBox
    Friend WithEvents cmbOwnershipValueType As WebControl.WebCombo
    Friend WithEvents txtBuildingLandNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtFloor As System.Windows.Forms.TextBox
    Friend WithEvents txtStreetName As System.Windows.Forms.TextBox
    Friend WithEvents txtStreetNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtPOBox As System.Windows.Forms.TextBox
    Friend WithEvents chkAddDocAttestationCorrect As System.Windows.Forms.CheckBox
    Friend WithEvents txtPlace As System.Windows.Forms.TextBox
    Friend WithEvents cmbCurrency As WebControl.WebCombo
    Friend WithEvents cmbParent As WebControl.WebCombo
    Friend WithEvents cmbFromAr As WebControl.WebCombo
    Friend WithEvents cmbCountry As WebControl.WebCombo
    Friend WithEvents txtPartnerShare As System.Windows.Forms.TextBox
    Friend WithEvents txtShareValue As System.Windows.Forms.TextBox
    Friend WithEvents txtFPartnershipDurationInfinite As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Validation sets this TabControl's SelectedTab to tabFootnote or tabOwnership before
    ''' focusing a field on that page. A control on a page that is not selected is not visible,
    ''' so Focus would not move to it.
    ''' </summary>
    Friend WithEvents DefaultData As System.Windows.Forms.TabControl
    Friend WithEvents tabFootnote As System.Windows.Forms.TabPage
    Friend WithEvents tabOwnership As System.Windows.Forms.TabPage
    Friend WithEvents cmbOwnershipAbs As WebControl.WebCombo
    Friend WithEvents cmbOwnershipRes As WebControl.WebCombo
    Friend WithEvents txtLegalType As System.Windows.Forms.TextBox
    Friend WithEvents txtAuthCapitalInfinite As System.Windows.Forms.TextBox
    Friend WithEvents txtRegNo As System.Windows.Forms.TextBox
    Friend WithEvents txtNationality As System.Windows.Forms.TextBox
    Friend WithEvents txtOwningRatio As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Enabled only while cmbFromAr's text equals PHONE_TALK or REGISTER_FAX. Disabling it
    ''' leaves any text already typed in place.
    ''' </summary>
    Friend WithEvents txtPhoneArea As System.Windows.Forms.TextBox
    Friend WithEvents btnOfficeNoCheck As System.Windows.Forms.Button

    ''' <summary>
    ''' Walks one long If/ElseIf chain in a fixed order and stops at the first field that fails.
    ''' On failure it shows an error box titled APP_TITLE, focuses the offending control and
    ''' returns False. True is returned only when every check, including the nested ABS_ARABIC
    ''' checks, passes. Because of the order, an empty floor together with an empty city reports
    ''' only the floor.
    ''' </summary>
    Private Function ValidateOwnershipData() As Boolean

        Dim rVal As Boolean = False
        ' Combo text is compared to "" without trimming, so a combo holding only spaces passes
        ' this check. Text boxes use Len(Trim(...)) instead, so whitespace-only input counts
        ' as empty.
        If cmbPhoneType.Text = "" Then
            Dim dia As DialogResult = MessageBox.Show(Constants.SELECT_PHONE_TYPE_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmbPhoneType.Focus()
        ElseIf Len(Trim(txtAreaCode.Text)) = 0 Then
            Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_AREA_CODE_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtAreaCode.Focus()
        ElseIf Len(Trim(txtLocalNo.Text)) = 0 Then
            Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_LOCAL_NO_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtLocalNo.Focus()
        ElseIf Len(Trim(txtExt.Text)) = 0 Then
            MessageBox.Show(Constants.ENTER_EXT_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtExt.Focus()

        ElseIf Len(Trim(txtFromTime.Text)) = 0 AndAlso cmbOwnershipValueAbs.Text <> Constants.ABS_ARABIC Then
            Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_FROM_TIME_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFromTime.Focus()

        Else
            ' The previous ElseIf requires txtFromTime only when cmbOwnershipValueAbs.Text is
            ' not ABS_ARABIC. With ABS_ARABIC, a non-empty txtFromTime makes this
            ' show CLEAR_VALUE_MSG and exit. The explicit Return is needed because the check
            ' sits inside the Else block; without it, control would fall through into the
            ' owner and address checks.
            If cmbOwnershipValueAbs.Text = Constants.ABS_ARABIC Then
                If Len(Trim(txtFromTime.Text)) <> 0 Then
                    MessageBox.Show(Constants.CLEAR_VALUE_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtFromTime.Focus()
                    Return rVal
                End If
            End If
            ' The second chain covers the owner, ownership value type, address parts,
            ' attestation, place, currency, parent, FromAr and country. Each branch reports
            ' and focuses only its own field.
            If Len(Trim(txtOwner.Text)) = 0 Then
                Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_OWNER_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtOwner.Focus()
            ElseIf cmbOwnershipValueType.Text = "" Or cmbOwnershipValueType.Text.Trim() = Constants.SELECT_TEXT Then
                Dim dia As DialogResult = MessageBox.Show(Constants.SELECT_OWNERSHIP_VALUE_TYPE_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmbOwnershipValueType.Focus()
            ElseIf Len(Trim(txtBuildingLandNumber.Text)) = 0 Then
                Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_BUILDING_LAND_NUMBER_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtBuildingLandNumber.Focus()

            ElseIf Len(Trim(txtFloor.Text)) = 0 Then
                Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_FLOOR_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtFloor.Focus()

            ElseIf Len(Trim(txtStreetName.Text)) = 0 Then
                Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_STREET_NAME_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtStreetName.Focus()

            ElseIf Len(Trim(txtStreetNumber.Text)) = 0 Then
                Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_STREET_NUMBER_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtStreetNumber.Focus()
            ElseIf Len(Trim(txtCity.Text)) = 0 Then
                MessageBox.Show(Constants.ENTER_CITY_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCity.Focus()

            ElseIf Len(Trim(txtPOBox.Text)) = 0 Then
                MessageBox.Show(Constants.ENTER_POBOX_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPOBox.Focus()

            ElseIf Not Me.chkAddDocAttestationCorrect.Checked Then
                Dim Documentdialog As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show(Constants.DOC_CORRECT_DECLARATION, Constants.APP_TITLE, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                chkAddDocAttestationCorrect.Focus()
            ElseIf Len(Trim(txtPlace.Text)) = 0 Then
                Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_PLACE_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPlace.Focus()
            ElseIf cmbCurrency.Text = "" Then
                Dim dia As DialogResult = MessageBox.Show(Constants.SELECT_CURRENCY_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmbCurrency.Focus()
            ElseIf cmbParent.Text = "" Or cmbParent.Text.Trim() = Constants.CON_STATE Then
                Dim dia As DialogResult = MessageBox.Show(Constants.SELECT_PARENT_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmbParent.Focus()
            ElseIf cmbFromAr.Text = "" Or cmbFromAr.Text.Trim() = Constants.CON_STATE Then
                Dim dia As DialogResult = MessageBox.Show(Constants.SELECT_FROM_AR_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmbFromAr.Focus()
            ElseIf cmbCountry.Text = "" Or cmbCountry.Text.Trim() = Constants.SELECT_TEXT Then
                Dim dia As DialogResult = MessageBox.Show(Constants.SELECT_COUNTRY_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmbCountry.Focus()
            Else
                ' The partner share is required only when cmbParent's text exactly equals
                ' ABS_ARABIC. The comparison is untrimmed, and the Return is needed because
                ' the later share-value checks sit outside this If.
                If cmbParent.Text = Constants.ABS_ARABIC Then
                    If Len(Trim(txtPartnerShare.Text)) = 0 Then
                        MessageBox.Show(Constants.ENTER_PARTNER_SHARE_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtPartnerShare.Focus()
                        Return rVal
                    End If
                End If

                ' The share value must be non-empty and must pass clsComm.IsValidNumber. The
                ' text is trimmed first, so "  12  " is checked as "12".
                If Len(Trim(txtShareValue.Text)) = 0 Then
                    Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_SHARE_VALUE_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtShareValue.Focus()
                ElseIf Not clsComm.IsValidNumber(txtShareValue.Text.Trim()) Then
                    Dim dia As DialogResult = MessageBox.Show(Constants.INVALID_SHARE_VALUE_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtShareValue.Focus()

                    'Footnote related validations
                ElseIf Len(Trim(txtFPartnershipDurationInfinite.Text)) = 0 Then
                    ' The footnote checks switch to tabFootnote before showing the message, so
                    ' the user sees the page that holds the focused field.
                    DefaultData.SelectedTab = tabFootnote
                    Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_EXT_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtFPartnershipDurationInfinite.Focus()
                ElseIf cmbOwnershipAbs.Text = "" Or cmbOwnershipAbs.Text.Trim() = Constants.SELECT_TEXT Then
                    DefaultData.SelectedTab = tabFootnote
                    MessageBox.Show(Constants.SELECT_OWNERSHIP_ABS_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cmbOwnershipAbs.Focus()
                ElseIf cmbOwnershipRes.Text = "" Or cmbOwnershipRes.Text.Trim() = Constants.SELECT_TEXT Then
                    DefaultData.SelectedTab = tabFootnote
                    Dim dia As DialogResult = MessageBox.Show(Constants.SELECT_OWNERSHIP_RES_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cmbOwnershipRes.Focus()
                ElseIf Len(Trim(txtLegalType.Text)) = 0 Then
                    ' From here on, every missing field is on the ownership tab, so that page
                    ' is selected before each message.
                    DefaultData.SelectedTab = tabOwnership
                    Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_OWNER_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtLegalType.Focus()
                ElseIf Len(Trim(txtAuthCapitalInfinite.Text)) = 0 Then
                    DefaultData.SelectedTab = tabOwnership
                    Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_AUTH_CAPITAL_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtAuthCapitalInfinite.Focus()
                ElseIf Len(Trim(txtRegNo.Text)) = 0 Then
                    DefaultData.SelectedTab = tabOwnership
                    MessageBox.Show(Constants.ENTER_FLOOR_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtRegNo.Focus()
                ElseIf Len(Trim(txtNationality.Text)) = 0 Then
                    DefaultData.SelectedTab = tabOwnership
                    Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_SHARE_VALUE_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtNationality.Focus()
                ElseIf Len(Trim(txtOwningRatio.Text)) = 0 AndAlso cmbOwnershipAbs.Text <> Constants.ABS_ARABIC Then
                    DefaultData.SelectedTab = tabOwnership
                    Dim dia As DialogResult = MessageBox.Show(Constants.ENTER_FROM_TIME_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtOwningRatio.Focus()
                Else
                    ' txtOwningRatio is required just above only when cmbOwnershipAbs.Text is
                    ' not ABS_ARABIC. With ABS_ARABIC, a non-empty txtOwningRatio makes this
                    ' report CLEAR_VALUE_MSG and return False.
                    If cmbOwnershipAbs.Text = Constants.ABS_ARABIC Then
                        If Len(Trim(txtOwningRatio.Text)) <> 0 Then
                            DefaultData.SelectedTab = tabOwnership
                            MessageBox.Show(Constants.CLEAR_VALUE_MSG, Constants.APP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            txtOwningRatio.Focus()
                            Return rVal
                        End If
                    End If
                    ' This is the single success exit. Every required field is present and
                    ' neither ABS_ARABIC clear-value rule fired.
                    rVal = True
                    Return rVal
                End If
            End If
        End If
        ' Every failure branch without its own Return ends up here, and rVal is still False.
        Return rVal

    End Function

    ''' <summary>
    ''' Exactly two cmbFromAr texts enable txtPhoneArea. Any other text, including an empty one,
    ''' disables it.
    ''' </summary>
    Private Sub cmbFromAr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFromAr.SelectedIndexChanged
        If cmbFromAr.Text = Constants.PHONE_TALK Then
            txtPhoneArea.Enabled = True
        ElseIf cmbFromAr.Text = Constants.REGISTER_FAX Then
            txtPhoneArea.Enabled = True
        Else
            txtPhoneArea.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The button delegates all its work to OfficeNoCheck.
    ''' </summary>
    Private Sub btnOfficeNoCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOfficeNoCheck.Click
        OfficeNoCheck()
    End Sub

    ''' <summary>
    ''' Index 0 and -1 (no selection) are ignored, so choosing the first list entry leaves
    ''' cmbOwnershipRes unchanged. Otherwise the selected ItemData value is converted with CInt
    ''' and looked up through GetItemDesc. An ABS_ARABIC description resets cmbOwnershipRes as a
    ''' pick-only list; any other description empties it and makes it free-typed.
    ''' </summary>
    Private Sub cmbOwnershipAbs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOwnershipAbs.SelectedIndexChanged
        If cmbOwnershipAbs.SelectedIndex > 0 Then
            If Brasatia.WebUtil23AC.GetItemDesc(CInt(Me.cmbOwnershipAbs.ItemData(Me.cmbOwnershipAbs.SelectedIndex))) = Brasatia.WebUI.Constants.ABS_ARABIC Then
                Brasatia.WebUtil23AC.ResetWebCombo(Me.cmbOwnershipRes)
                Me.cmbOwnershipRes.DropDownStyle = ComboBoxStyle.DropDownList
            Else
                ' ItemData is cleared together with Items because the handlers read ItemData
                ' at SelectedIndex, so the two lists must stay the same length and order.
                Me.cmbOwnershipRes.ItemData.Clear()
                Me.cmbOwnershipRes.Items.Clear()
                Me.cmbOwnershipRes.Text = ""
                ' Simple style lets the user type a value into the emptied combo. That typed
                ' text is what validation later checks against "" and SELECT_TEXT.
                Me.cmbOwnershipRes.DropDownStyle = ComboBoxStyle.Simple
            End If
        End If
    End Sub

    ''' <summary>
    ''' This mirrors cmbOwnershipAbs_SelectedIndexChanged, but drives cmbOwnershipValueType from
    ''' cmbOwnershipValueAbs. Index 0 and -1 are ignored here as well.
    ''' </summary>
    Private Sub cmbOwnershipValueAbs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOwnershipValueAbs.SelectedIndexChanged
        If cmbOwnershipValueAbs.SelectedIndex > 0 Then
            If Brasatia.WebUtil23AC.GetItemDesc(CInt(Me.cmbOwnershipValueAbs.ItemData(Me.cmbOwnershipValueAbs.SelectedIndex))) = Brasatia.WebUI.Constants.ABS_ARABIC Then
                Brasatia.WebUtil23AC.ResetWebCombo(Me.cmbOwnershipValueType)
                Me.cmbOwnershipValueType.DropDownStyle = ComboBoxStyle.DropDownList
            Else
                Me.cmbOwnershipValueType.ItemData.Clear()
                Me.cmbOwnershipValueType.Items.Clear()
                ' After the text is cleared, ValidateOwnershipData stops at the ownership
                ' value type check until the user types something.
                Me.cmbOwnershipValueType.Text = ""
                Me.cmbOwnershipValueType.DropDownStyle = ComboBoxStyle.Simple
            End If
        End If
    End Sub
End Class
