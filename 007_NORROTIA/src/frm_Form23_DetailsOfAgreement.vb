Imports NORROTIA.Common
Imports W23ACBLL
Imports BrasatiaException
Imports W23ACEntity


''' <summary>
''' Collects one agreement entry and writes it straight into the parent form's lvw_DetailsOfCharge
''' list, with no data layer in between. Sendoption must be called before the dialog is shown,
''' because it fills the purpose combo and loads the controls.
''' </summary>
Public Class frm_Form23_DetailsOfAgreement

    Dim updateType As String
    ''' <summary>
    ''' Wait window shown only while addAgreementDetails copies the entry into the parent list; it
    ''' is created and disposed on each Add.
    ''' </summary>
    Dim frmWait As frm_wait
    Dim ds_Form23 As Form23_BLL
    Dim form23_Exception As BrasatiaException.BrasatiaException
    Dim form23_dataset As DataSet
    Dim form23_Array As ArrayList
    Dim form23_Entity As Form23_ResoAgreement
    ''' <summary>
    ''' Chosen by Sendoption: False appends a new row to the parent list, True rewrites the row at
    ''' editRecordNo.
    ''' </summary>
    Dim IsEdit As Boolean
    ''' <summary>
    ''' Written as the last sub-item of a new row; an edited row keeps the value it already had.
    ''' </summary>
    Dim CurrentformID As Int32
    ''' <summary>
    ''' Row index into frmForm23.lvw_DetailsOfCharge. Edit mode reads and writes this row directly,
    ''' so it must still be a valid index when the dialog opens and when Add is pressed.
    ''' </summary>
    Dim editRecordNo As Int32
    Private parentFormID As Int32

    ''' <summary>
    ''' Items and ItemData are added in the same order, so an ItemData value can be looked up by
    ''' SelectedIndex. Both load paths below need the items to exist already, because SelectedIndex
    ''' = 0 or a Text match fails on an empty combo.
    ''' </summary>
    Public Sub Sendoption(ByVal Type As String, ByVal Form23_Agreement_ID As Int32, ByVal recordNo As Int32, ByVal isEdited As Boolean, ByVal MainFormId As Int32)
        updateType = Type
        cmb_PurposeOfAgreeemnt.Items.Add("Charge Creation")
        cmb_PurposeOfAgreeemnt.ItemData.Add("Charge Creation")
        cmb_PurposeOfAgreeemnt.Items.Add("Charge Modification")
        cmb_PurposeOfAgreeemnt.ItemData.Add("Charge Modification")


        CurrentformID = Form23_Agreement_ID
        isEdit = isEdited
        editRecordNo = recordNo
        parentFormID = MainFormId
        If isEdit = False Then
            LoadFormDefaultDetails()
        Else
            LoadFormDomodeDetails(CurrentformID)
        End If
    End Sub
    ''' <summary>
    ''' Nothing reaches the parent list unless every check in validateScreen passes.
    ''' </summary>
    Private Sub btn_Add_Click(sender As Object, e As EventArgs) Handles btn_Add.Click
        If validateScreen() = True Then
            addAgreementDetails()
        End If
    End Sub

    ''' <summary>
    ''' Function to Validate the inputs in Screen
    ''' </summary>
    ''' <returns> True or False </returns>
    ''' <remarks></remarks>
    Private Function validateScreen() As Boolean
        ' Checks run in screen order. The first failure shows a message, puts focus on that
        ' control and leaves the function returning False, so only one problem is reported per
        ' click.
        validateScreen = False
        ' Checked is Boolean, so comparing it to 0 is True only for an unchecked button. This
        ' stops the save when LoadFormDefaultDetails has cleared the default choice and the user
        ' has picked no authority.
        If rdb_Agreemnt_ShareHolders.Checked = 0 And rdb_Agreemnt_boardOfDirectors.Checked = 0 And rdb_Agreemnt_ClsOfShareHolders.Checked = 0 And rdb_Creditors.Checked = 0 Then
            MessageBox.Show(ConstMessages.PLEASE_SELECT_AUTHORITY_ADOPTING_AGREEMENT_TYPE, CommonTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            rdb_Agreemnt_boardOfDirectors.Focus()
            Exit Function

        End If

        ' The picker shows a checkbox, so an unticked date counts as no date even though Value
        ' always holds one.
        If dtp_DateOfAgreement.Checked = False Then
            MessageBox.Show(ConstMessages.PLEASE_ENTER_DATE_OF_AGREEMNT, CommonTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            dtp_DateOfAgreement.Focus()
            Exit Function
        End If


        If cmb_PurposeOfAgreeemnt.Text.Trim = "" Then
            MessageBox.Show(ConstMessages.PLEASE_ENTER_PURPOSE_OF_AGREEMNT, CommonTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmb_PurposeOfAgreeemnt.Focus()
            Exit Function
        End If

        If txt_SubjMatterOfAgreemnt.Text.Trim.Length = 0 Then
            MessageBox.Show(ConstMessages.PLEASE_ENTER_OTHER_DETAILS, CommonTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_SubjMatterOfAgreemnt.Focus()
            Exit Function
        End If


        ' Other Purpose is required before saving, even though the section number boxes are not
        ' checked.
        If txt_Agreement_OtherPurpose.Text.Trim.Length = 0 Then
            MessageBox.Show(ConstMessages.PLEASE_ENTER_PARTICULARS_OF_AGREEMNT, CommonTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_Agreement_OtherPurpose.Focus()
            Exit Function
        End If

        Return True

    End Function
    ''' <summary>
    ''' Function to Add  The data to view.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub addAgreementDetails()
        ' DoEvents lets the wait window paint before the synchronous update runs.
        frmWait = New frm_wait
        frmWait.Show()
        Application.DoEvents()

        updateAgreementDetailsToView()

        ' The dialog closes before the wait window, so the wait window stays on screen until the
        ' entry is written and the dialog is gone.
        Me.Close()
        frmWait.Close()
        frmWait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Function to update the Details to view.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub updateAgreementDetailsToView()
        ' Sub-item layout used by both branches and by LoadFormDomodeDetails: 0 purpose, 1 date, 2
        ' authority code, 3 section 2013, 4 other purpose, 5 subject matter, 6 section 1956, and 7
        ' CurrentformID on new rows only.
        Dim RecordID As New ListViewItem
        If isEdit = False Then


            RecordID = frmForm23.lvw_DetailsOfCharge.Items.Add(cmb_PurposeOfAgreeemnt.Text)
            ' The Tag takes the ItemData entry at the same index. validateScreen has already
            ' rejected empty combo text, and with a DropDownList that means an item is selected.
            frmForm23.lvw_DetailsOfCharge.Items(RecordID.Index).Tag = (cmb_PurposeOfAgreeemnt.ItemData(cmb_PurposeOfAgreeemnt.SelectedIndex))
            RecordID.SubItems.Add(dtp_DateOfAgreement.Value.Date)

            ' Authority is stored as a code word, not as the button text. Board gives
            ' "Resolution", Shareholders gives "Charge Modification", Class of Shareholders gives
            ' "Charge Creation", and Creditors falls to "Others". LoadFormDomodeDetails maps these
            ' back, so both tables must change together.
            If rdb_Agreemnt_boardOfDirectors.Checked = True Then
                RecordID.SubItems.Add("Resolution")
            ElseIf rdb_Agreemnt_ShareHolders.Checked = True Then
                RecordID.SubItems.Add("Charge Modification")
            ElseIf rdb_Agreemnt_ClsOfShareHolders.Checked = True Then
                RecordID.SubItems.Add("Charge Creation")
            Else
                RecordID.SubItems.Add("Others")

            End If
            RecordID.SubItems.Add(txt_Agreemnt_SectionNum_2013.Text)
            RecordID.SubItems.Add(txt_Agreement_OtherPurpose.Text)
            RecordID.SubItems.Add(txt_SubjMatterOfAgreemnt.Text)
            RecordID.SubItems.Add(txt_Agreemnt_SectionNum_1956.Text)
            RecordID.SubItems.Add(CurrentformID)
        Else
            frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(0).Text = (cmb_PurposeOfAgreeemnt.Text)
            frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(0).Tag = (cmb_PurposeOfAgreeemnt.ItemData(cmb_PurposeOfAgreeemnt.SelectedIndex))
            frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(1).Text = dtp_DateOfAgreement.Value.Date
            If rdb_Agreemnt_boardOfDirectors.Checked = True Then
                frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(2).Text = "Resolution"
            ElseIf rdb_Agreemnt_ShareHolders.Checked = True Then
                frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(2).Text = "Charge Modification"
            ElseIf rdb_Agreemnt_ClsOfShareHolders.Checked = True Then
                frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(2).Text = "Charge Creation"
            Else
                frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(2).Text = "Others"

            End If

            frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(3).Text = txt_Agreemnt_SectionNum_2013.Text
            frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(4).Text = txt_Agreement_OtherPurpose.Text
            frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(5).Text = txt_SubjMatterOfAgreemnt.Text
            frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(6).Text = txt_Agreemnt_SectionNum_1956.Text


        End If
    End Sub

    ''' <summary>
    ''' Function to Load the frm with default values
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadFormDefaultDetails()
        ' Clearing the designer default leaves no authority selected, so validateScreen forces an
        ' explicit choice.
        rdb_Agreemnt_boardOfDirectors.Checked = 0
        dtp_DateOfAgreement.Checked = 0
        dtp_DateOfAgreement.Value = DateTime.Now
        txt_Agreemnt_SectionNum_2013.Text = ""
        cmb_PurposeOfAgreeemnt.SelectedIndex = 0
        txt_Agreement_OtherPurpose.Text = ""
        txt_SubjMatterOfAgreemnt.Text = ""
        txt_Agreemnt_SectionNum_1956.Text = ""
    End Sub

    ''' <summary>
    ''' Function to Load the frm with value of Grid
    ''' </summary>
    ''' <param name="francCapId"></param>
    ''' <remarks></remarks>
    Private Sub LoadFormDomodeDetails(ByVal francCapId As Int32)
        cmb_PurposeOfAgreeemnt.Text = (frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(0).Text)
        ' CDate parses the text that the Add path wrote from a Date, so reading it back depends on
        ' the same culture's date format.
        dtp_DateOfAgreement.Value = (CDate(frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(1).Text))
        dtp_DateOfAgreement.Checked = 1
        If CStr(frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(2).Text) = "Resolution" Then
            rdb_Agreemnt_boardOfDirectors.Checked = 1
        ElseIf CStr(frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(2).Text) = "Charge Modification" Then
            rdb_Agreemnt_ShareHolders.Checked = 1
        ElseIf CStr(frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(2).Text) = "Charge Creation" Then
            rdb_Agreemnt_ClsOfShareHolders.Checked = 1
        Else
            ' Any code other than the three known ones, including "Others", selects Creditors.
            rdb_Creditors.Checked = 1

        End If


        txt_Agreemnt_SectionNum_2013.Text = frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(3).Text
        txt_Agreement_OtherPurpose.Text = frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(4).Text
        txt_SubjMatterOfAgreemnt.Text = frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(5).Text
        txt_Agreemnt_SectionNum_1956.Text = frmForm23.lvw_DetailsOfCharge.Items.Item(editRecordNo).SubItems.Item(6).Text
    End Sub

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This receives keys from child controls only because the designer sets KeyPreview to True.
    ''' </summary>
    Private Sub frm_Form23_DetailsOfAgreement_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The section number boxes are read-only, so this handler is the only place their defaults are
    ''' set. Index 0 marks the 2013 section as CHR_NA, and index 1 marks the 1956 section as CHR_NA,
    ''' clearing the other box in each case.
    ''' </summary>
    Private Sub cmb_PurposeOfAgreeemnt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_PurposeOfAgreeemnt.SelectedIndexChanged
        If cmb_PurposeOfAgreeemnt.SelectedIndex = 0 Then
            txt_Agreemnt_SectionNum_1956.Text = ""
            txt_Agreemnt_SectionNum_2013.Text = CommonConst.CHR_NA
        ElseIf cmb_PurposeOfAgreeemnt.SelectedIndex = 1 Then
            txt_Agreemnt_SectionNum_2013.Text = ""
            txt_Agreemnt_SectionNum_1956.Text = CommonConst.CHR_NA
        End If
    End Sub

End Class
