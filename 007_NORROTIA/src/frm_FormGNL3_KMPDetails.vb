''' <summary>
''' Edits one row of the parent form's officer list: it loads that row into the fields, optionally
''' fills the present address from the director's master record, checks the entries and writes them
''' back into the same row. The caller must call Sendoption before showing the form, since it fills
''' the combos, fetches the director data into dsKMPDetail and copies the row into the controls.
''' Fcb_ConsentFieldUpdates is shared state that stops the "same as permanent" handler from firing
''' while fields are filled in code. ADD runs ValidateFormData and then SaveFormData, whose
''' UpdateData writes each control back to a fixed column of frmFormGNL3.ListView1.Items(int_RecNo).
''' The DIRECTOR button opens the director master as a modal dialog and then reloads the address
''' through RefreshKMPDetail.
''' </summary>
Public Class frm_FormGNL3_KMPDetails
    ''' <summary>
    ''' Busy window that is shown while the row is written back and on load; it is recreated each
    ''' time it is needed.
    ''' </summary>
    Private frm_wait As frm_wait
    ''' <summary>
    ''' False means the row is being filled for the first time, so Sendoption presets the name
    ''' fields from the director record and UpdateData also stores the record id. True means an
    ''' existing entry is being changed.
    ''' </summary>
    Private isKMPEdited As Boolean
    Private int_FORMGNL3_KMPID As Integer
    Private int_DIRECTORID As Integer
    ''' <summary>
    ''' Index of the row in frmFormGNL3.ListView1 that this form reads in ReEditdata and overwrites
    ''' in UpdateData; every list access depends on it being a valid index.
    ''' </summary>
    Private int_RecNo As Integer
    Private int_MainFormId As Integer
    Private SRNo As Double
    Private SlNo As Double
    ''' <summary>
    ''' Result of the director master lookup for int_DIRECTORID; Getdetail, the same-as-permanent
    ''' handler and RefreshKMPDetail all read its first rows.
    ''' </summary>
    Private dsKMPDetail As DataSet
    Private objKMP As W23ACBLL.DirectorMaster
    ''' <summary>
    ''' Value of the director record's clsDirector_KMP_Pos column, saved by Getdetail and put into
    ''' txt_FHName for new entries.
    ''' </summary>
    Private fstr_KMPPosition As String
    ''' <summary>
    ''' While False, the same-as-permanent handler does nothing, so code can set those radio buttons
    ''' without copying or wiping the address fields.
    ''' </summary>
    Private Fcb_ConsentFieldUpdates As Boolean = False
    Private Fstr_chkState As Object = False
    Private fcb_ConsentFileupload As Boolean = False
    ''' <summary>
    ''' Set by Getdetail to FormGNL_30, FormGNL_36 or FormGNL_33, depending on the director's
    ''' father/husband flag; Sendoption reads it to choose the radio button.
    ''' </summary>
    Private fstr_key As Integer

    ''' <summary>
    ''' Entry point that the parent form calls before showing this window. It records the ids, fills
    ''' the combos, loads the director data and the list row, and then applies defaults for a new
    ''' entry.
    ''' </summary>
    Sub Sendoption(ByVal FormGNL3_KMP_ID As Integer, ByVal recordNo As Integer, _
               ByVal isKMPEdited As Boolean, ByVal MainFormId As Integer, ByVal DirID As Integer)
        int_FORMGNL3_KMPID = FormGNL3_KMP_ID
        Me.isKMPEdited = isKMPEdited
        int_RecNo = recordNo
        int_DIRECTORID = DirID
        int_MainFormId = MainFormId
        ' The combos are filled before ReEditdata so that the state and country names it assigns
        ' to their Text can match a list entry and give a SelectedIndex, which validation and
        ' UpdateData need.
        FillStateCombo(cmb_PresentAddrs_State)
        FillCountryCombo(cmb_PresentAddrs_Country)
        ' Must run before the check of fstr_key below, because Getdetail is what sets fstr_key and
        ' fstr_KMPPosition.
        Call Getdetail()
        Call ReEditdata(int_FORMGNL3_KMPID)
        ' For a new entry, the values taken from the director record replace whatever ReEditdata
        ' loaded for the father/husband choice, the name and the acceptance. If fstr_key is still
        ' FormGNL_30, the radio button loaded from the row, or the designer default, stays as it
        ' is.
        If isKMPEdited = False Then
            If fstr_key = MainModule.FormGNL_33 Then
                rdb_FName.Checked = True
            ElseIf fstr_key = MainModule.FormGNL_36 Then
                rdb_HName.Checked = True
            End If
            txt_FHName.Text = fstr_KMPPosition
            rdb_Acceptance.Checked = True
        End If
    End Sub
    '(FILTER BY DIRECTORID FOR EDIT ONLY)
    Private Sub Getdetail()
        ' Default key, kept when the lookup returns no row or the flag matches neither the husband
        ' value nor the father value.
        fstr_key = MainModule.FormGNL_30
        dsKMPDetail = New DataSet
        objKMP = New W23ACBLL.DirectorMaster
        ' Reads the dataset again even for existing entries; the handler and RefreshKMPDetail
        ' later read its clsGNLFormGNLMaster table for the address.
        dsKMPDetail = objKMP.Getdetail(int_DIRECTORID, dbAccessRights)
        If dsKMPDetail IsNot Nothing Then
            If dsKMPDetail.Tables(clsFormGNL33_KMPDetails) IsNot Nothing Then
                If dsKMPDetail.Tables(clsFormGNL33_KMPDetails).Rows.Count > 0 Then
                    fstr_KMPPosition = CStr(CheckNull(dsKMPDetail.Tables(clsFormGNL33_KMPDetails).Rows(0).Item(clsDirector_KMP_Pos), ""))
                    ' Both comparisons use CheckNull with "", so a null flag becomes an empty
                    ' string and leaves fstr_key at its default.
                    If CheckNull(dsKMPDetail.Tables(clsFormGNL33_KMPDetails).Rows(0).Item(clsGND_F_H_IDF), "") = clsGND_HUSB Then
                        fstr_key = MainModule.FormGNL_36
                    ElseIf CheckNull(dsKMPDetail.Tables(clsFormGNL33_KMPDetails).Rows(0).Item(clsGND_F_H_IDF), "") = clsGND_FATH_NAME_Mr Then
                        fstr_key = MainModule.FormGNL_33
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                Handles btn_Close.Click
        Close()
    End Sub

    ''' <summary>
    ''' KeyPreview is set on the form, so Escape closes the window even while a child control has
    ''' focus; nothing is written back in that case.
    ''' </summary>
    Private Sub frm_FormGNL3_KMPDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        ' Nothing is written unless every check passes, and a failed check leaves the form open
        ' with focus on the field that failed.
        If ValidateFormData() = True Then
            SaveFormData()
        End If
    End Sub

    ''' <summary>
    ''' Checks the fields in a fixed order through one ElseIf chain. Only the first failure is
    ''' reported: it shows a message, moves focus to that control and returns False. The function
    ''' reaches True only when every branch is skipped.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        ValidateFormData = False

        'consent accepted and withdrawal
        If rdb_Acceptance.Checked = False And rdb_Withdrawl.Checked = False Then
            Dim myDg As DialogResult
            myDg = MessageBox.Show("Please select that consent acceptance yes or not", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            rdb_Acceptance.Focus()
            Exit Function
            'father or husband
        ElseIf rdb_FName.Checked = False And rdb_HName.Checked = False Then
            Dim myDg As DialogResult
            myDg = MessageBox.Show("Please enter father or Husband name", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            rdb_FName.Focus()
            Exit Function

        ElseIf txt_FHName.Text.Trim.Length = 0 Then
            Dim myDg As DialogResult
            myDg = MessageBox.Show("Please enter father or Husband name", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_FHName.Focus()

            Exit Function
            'present address same as permanent
        ElseIf rdb_PresentAddrsSameAsPermanent_Yes.Checked = False And rdb_PresentAddrsSameAsPermanent_No.Checked = False Then
            Dim myDg As DialogResult
            myDg = MessageBox.Show("Please select That Present address same as permanent address?", msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            rdb_PresentAddrsSameAsPermanent_Yes.Focus()
            Exit Function
            'line1
        ElseIf txt_PresentAddrs_LineI.Text.Trim.Length <= 0 Then
            Dim myDg As DialogResult
            myDg = MessageBox.Show("Please enter Address ", msgTitle, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_PresentAddrs_LineI.Focus()
            Exit Function
            'city
        ElseIf txt_PresentAddrs_City.Text.Trim.Length <= 0 Then
            MessageBox.Show("Please enter city", msgTitle, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_PresentAddrs_City.Focus()
            Exit Function
            'pincode
        ElseIf txt_PresentAddrs_PinCode.Text.Trim.Length = 0 Then
            Dim myDg As DialogResult
            myDg = MessageBox.Show("Please enter pincode", msgTitle, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_PresentAddrs_PinCode.Focus()
            Exit Function
        ElseIf txt_PresentAddrs_PinCode.Text.Trim.Length < 6 Then
            Dim myDg As DialogResult
            myDg = MessageBox.Show("Please enter 6 digit pincode", msgTitle, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_PresentAddrs_PinCode.Focus()
            Exit Function
            'STATE
        ElseIf (cmb_PresentAddrs_State.Text.Trim.Length <= 0) Or _
            cmb_PresentAddrs_State.SelectedIndex = -1 Then
            Dim myDg As DialogResult
            myDg = MessageBox.Show("Please enter state", msgTitle, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmb_PresentAddrs_State.Focus()
            Exit Function
            'COUNTRY
        ElseIf (cmb_PresentAddrs_Country.Text.Trim.Length <= 0) Or cmb_PresentAddrs_Country.SelectedIndex = -1 Then
            Dim myDg As DialogResult
            myDg = MessageBox.Show("Please enter country", msgTitle, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmb_PresentAddrs_Country.Focus()
            Exit Function
            'FAX
        ElseIf (txt_PresentAddrs_Fax.Text.Trim.Length > 0 And txt_PresentAddrs_Fax.Text.Trim.Length < 5) Then
            Dim myDg As DialogResult
            myDg = MessageBox.Show("Please enter a valid PHONE NO.", msgTitle, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_PresentAddrs_Fax.Focus()
            Exit Function
            'Date of Consent
        ElseIf dtp_DateOfConsent.Checked = False Then
            Dim myDg As DialogResult
            myDg = MessageBox.Show("Please enter the consent date or clear the date entry", msgTitle, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
            dtp_DateOfConsent.Focus()
            Exit Function
            'provision
        ElseIf txt_Provision.Text.Trim.Length <= 0 Then
            MessageBox.Show("Please enter the provision", msgTitle, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_Provision.Focus()
            Exit Function
        End If
        ValidateFormData = True
    End Function

    '(UPDATE NEW DATA IN LISTVIEW)
    Private Sub SaveFormData()
        ' The busy window is shown and DoEvents lets it paint before the row is written on the UI
        ' thread.
        frm_wait = New frm_wait
        frm_wait.Show()
        Application.DoEvents()
        UpdateData()
        ' This form closes before the busy window does, and the busy window is then disposed so
        ' that its handle is released.
        Me.Close()
        frm_wait.Close()
        frm_wait.Dispose()
        Application.DoEvents()
    End Sub

    '(UPDATE NEW DATA IN LISTVIEW)
    Private Sub UpdateData()
        ' Both branches write the same columns. For a new entry, a disabled combo (address copied
        ' from the director record) gets its Tag by looking up the code from the displayed name,
        ' and the record id is stored too. For an edited entry, a disabled combo gets its Tag the
        ' same way and the id column is not touched.
        If isKMPEdited = False Then
            If rdb_Acceptance.Checked = True Then
                ' Yes/No answers are stored as CONST_YES/CONST_NO text, and ReEditdata compares
                ' against the same constants when it reads them back.
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3KMPAcceptedWithdrawlID).Text = CONST_YES
            Else
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3KMPAcceptedWithdrawlID).Text = CONST_NO
            End If
            If rdb_FName.Checked = True Then
                ' In this column CONST_YES means father and CONST_NO means husband, matching how
                ' ReEditdata maps it back to rdb_FName and rdb_HName.
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3_KMP_F_H_IDF).Text = CONST_YES

            Else
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3_KMP_F_H_IDF).Text = CONST_NO
            End If
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsGNL33_KMP_F_H_Name).Text = txt_FHName.Text
            If rdb_PresentAddrsSameAsPermanent_Yes.Checked = True Then
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3_KMP_PermntPresntSame).Text = CONST_YES
            Else
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3_KMP_PermntPresntSame).Text = CONST_NO
            End If
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_LineI).Text = txt_PresentAddrs_LineI.Text
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_LineII).Text = txt_PresentAddrs_LineII.Text
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_City).Text = txt_PresentAddrs_City.Text
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_PINCODE).Text = txt_PresentAddrs_PinCode.Text
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_STTE).Text = cmb_PresentAddrs_State.Text
            If cmb_PresentAddrs_State.Enabled = True Then
                ' When the combo is enabled, the item's ItemData becomes the Tag, so the column
                ' holds the displayed name as Text and the code as Tag.
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_STTE).Tag = cmb_PresentAddrs_State.ItemData(cmb_PresentAddrs_State.SelectedIndex)
            Else
                ' Here the combo was filled by name from the director record, so the code is
                ' looked up from the trimmed name instead.
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_STTE).Tag = GetStateCode(CStr(CheckNull(cmb_PresentAddrs_State.Text.Trim, "")))
            End If
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_CNTRY).Text = cmb_PresentAddrs_Country.Text
            If cmb_PresentAddrs_Country.Enabled = True Then
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_CNTRY).Tag = cmb_PresentAddrs_Country.ItemData(cmb_PresentAddrs_Country.SelectedIndex)
            Else
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_CNTRY).Tag = GetCountryCode(CStr(CheckNull(cmb_PresentAddrs_Country.Text.Trim, "")))
            End If
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_TELEPHONENO).Text = txt_PresentAddrs_Phn.Text
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_FAXNO).Text = txt_PresentAddrs_Fax.Text
            If dtp_DateOfConsent.Checked = True Then
                ' The date is turned into text with the current culture's format; ReEditdata reads
                ' it back with CDate under the same culture.
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_CONSENTDATE).Text = dtp_DateOfConsent.Value.Date
            Else
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_CONSENTDATE).Text = ""
            End If
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_PROVISION).Text = txt_Provision.Text
            ' Stores the record id passed to Sendoption in the row; only new entries do this.
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsGND_KMP).Text = int_FORMGNL3_KMPID
        Else
            If rdb_Acceptance.Checked = True Then
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3KMPAcceptedWithdrawlID).Text = CONST_YES
            Else
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3KMPAcceptedWithdrawlID).Text = CONST_NO
            End If
            If rdb_FName.Checked = True Then
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3_KMP_F_H_IDF).Text = CONST_YES
            Else
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3_KMP_F_H_IDF).Text = CONST_NO
            End If
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsGNL33_KMP_F_H_Name).Text = txt_FHName.Text
            If rdb_PresentAddrsSameAsPermanent_Yes.Checked = True Then
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3_KMP_PermntPresntSame).Text = CONST_YES
            Else
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3_KMP_PermntPresntSame).Text = CONST_NO
            End If
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_LineI).Text = txt_PresentAddrs_LineI.Text
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_LineII).Text = txt_PresentAddrs_LineII.Text
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_City).Text = txt_PresentAddrs_City.Text
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_PINCODE).Text = txt_PresentAddrs_PinCode.Text
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_STTE).Text = cmb_PresentAddrs_State.Text
            If cmb_PresentAddrs_State.Enabled = True Then
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_STTE).Tag = cmb_PresentAddrs_State.ItemData(cmb_PresentAddrs_State.SelectedIndex)
            Else
                ' For an edited entry whose address came from the director record, the state code
                ' is looked up from the trimmed name.
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_STTE).Tag = GetStateCode(CStr(CheckNull(cmb_PresentAddrs_State.Text.Trim, "")))
            End If
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_CNTRY).Text = cmb_PresentAddrs_Country.Text
            If cmb_PresentAddrs_Country.Enabled = True Then
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_CNTRY).Tag = cmb_PresentAddrs_Country.ItemData(cmb_PresentAddrs_Country.SelectedIndex)
            Else
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_CNTRY).Tag = GetCountryCode(CStr(CheckNull(cmb_PresentAddrs_Country.Text.Trim, "")))
            End If
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_TELEPHONENO).Text = txt_PresentAddrs_Phn.Text
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_FAXNO).Text = txt_PresentAddrs_Fax.Text
            If dtp_DateOfConsent.Checked = True Then
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_CONSENTDATE).Text = dtp_DateOfConsent.Value.Date
            Else
                frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_CONSENTDATE).Text = ""
            End If
            frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_PROVISION).Text = txt_Provision.Text
        End If

    End Sub

    ''' <summary>
    ''' Resets every entry field. The update flag is switched off during the reset so that clearing
    ''' the radio buttons does not start the copy or clear logic in the same-as-permanent handler.
    ''' </summary>
    Private Sub Clear_Fields()
        Fcb_ConsentFieldUpdates = False
        rdb_Acceptance.Checked = False
        rdb_FName.Checked = False
        txt_FHName.Text = ""
        rdb_PresentAddrsSameAsPermanent_Yes.Checked = False
        txt_PresentAddrs_LineI.Text = ""
        txt_PresentAddrs_LineII.Text = ""
        txt_PresentAddrs_City.Text = ""
        txt_PresentAddrs_PinCode.Text = ""
        ' The combos are reset only when enabled; a disabled combo holds an address copied from
        ' the director record and keeps it.
        If cmb_PresentAddrs_State.Enabled = True Then
            cmb_PresentAddrs_State.SelectedIndex = -1
        End If
        If cmb_PresentAddrs_Country.Enabled = True Then
            cmb_PresentAddrs_Country.SelectedIndex = -1
        End If
        txt_PresentAddrs_Phn.Text = ""
        txt_PresentAddrs_Fax.Text = ""
        ' The value is set to today before the check box is cleared, so the picker shows a current
        ' date once the user ticks it again.
        dtp_DateOfConsent.Value = Date.Now
        dtp_DateOfConsent.Checked = False
        txt_Provision.Text = ""
        ''Setting FlgFieldUpdates to True as it will be set to False while clearing fields.
        Fcb_ConsentFieldUpdates = True
    End Sub

    ''' <summary>
    ''' Copies row int_RecNo of the parent list into the controls. The update flag is off during the
    ''' copy so that setting the same-as-permanent radio buttons does not overwrite the address read
    ''' from the row.
    ''' </summary>
    Private Sub ReEditdata(ByVal e As Integer)
        Fcb_ConsentFieldUpdates = False
        ' The radio buttons change only when the stored text equals CONST_YES or CONST_NO exactly.
        ' Any other value leaves the designer defaults in place: acceptance and father checked,
        ' and same-as-permanent unset.
        If frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3KMPAcceptedWithdrawlID).Text = CStr(CONST_YES) Then
            rdb_Acceptance.Checked = True
        ElseIf frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3KMPAcceptedWithdrawlID).Text = CStr(CONST_NO) Then
            rdb_Withdrawl.Checked = True
        End If
        If frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3_KMP_F_H_IDF).Text = CStr(CONST_YES) Then
            rdb_FName.Checked = True
        ElseIf frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3_KMP_F_H_IDF).Text = CStr(CONST_NO) Then
            rdb_HName.Checked = True
        End If
        ' The name is taken from the row only when the box is empty. On a fresh form it always is,
        ' and for new entries Sendoption replaces it afterwards.
        If txt_FHName.Text.Trim.Length = 0 Then
            txt_FHName.Text = frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsGNL33_KMP_F_H_Name).Text
        End If
        If frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3_KMP_PermntPresntSame).Text = CStr(CONST_YES) Then
            rdb_PresentAddrsSameAsPermanent_Yes.Checked = True
        ElseIf frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFormGNL3_KMP_PermntPresntSame).Text = CStr(CONST_NO) Then
            rdb_PresentAddrsSameAsPermanent_No.Checked = True
        End If
        txt_PresentAddrs_LineI.Text = frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_LineI).Text
        txt_PresentAddrs_LineII.Text = frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_LineII).Text
        txt_PresentAddrs_City.Text = frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_City).Text
        txt_PresentAddrs_PinCode.Text = frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_PINCODE).Text
        ' Assigning text instead of an index means the selection depends on the stored name
        ' matching an item in the filled combo.
        cmb_PresentAddrs_State.Text = frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_STTE).Text
        cmb_PresentAddrs_Country.Text = frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_CNTRY).Text
        txt_PresentAddrs_Phn.Text = frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_TELEPHONENO).Text
        txt_PresentAddrs_Fax.Text = frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_FAXNO).Text
        ' An empty date column leaves the picker unchecked, and ValidateFormData will then ask for
        ' a date.
        If Not frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_CONSENTDATE).Text.Trim.Length = 0 Then
            dtp_DateOfConsent.Value = CDate(frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_CONSENTDATE).Text)
            dtp_DateOfConsent.Checked = True
        End If
        txt_Provision.Text = frmFormGNL3.ListView1.Items(int_RecNo).SubItems(clsFRMGNL333_PROVISION).Text
        ''Setting FlgFieldUpdates to True as it will be set to False while clearing fields.
        Fcb_ConsentFieldUpdates = True
    End Sub

    ''' <summary>
    ''' Handles both radio buttons. A switch raises CheckedChanged on the one that turns off and on
    ''' the one that turns on, so this runs twice, and both runs read the Yes button and reach the
    ''' same result.
    ''' </summary>
    Private Sub rdb_PresentAddrsSameAsPermanent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles rdb_PresentAddrsSameAsPermanent_Yes.CheckedChanged, rdb_PresentAddrsSameAsPermanent_No.CheckedChanged
        If Fcb_ConsentFieldUpdates = True Then
            If rdb_PresentAddrsSameAsPermanent_Yes.Checked = True Then
                ' The address is copied only when the director lookup gave at least one officer
                ' row and one row in the master table. Otherwise the fields keep their text, but
                ' they are still disabled below.
                If Not dsKMPDetail Is Nothing Then
                    If Not dsKMPDetail.Tables(clsFormGNL33_KMPDetails) Is Nothing Then
                        If dsKMPDetail.Tables(clsFormGNL33_KMPDetails).Rows.Count > 0 Then

                            If Not dsKMPDetail.Tables(clsGNLFormGNLMaster) Is Nothing Then
                                If dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows.Count > 0 Then
                                    txt_PresentAddrs_LineI.Text = CStr(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("ADR_Line1"), ""))
                                    txt_PresentAddrs_LineII.Text = CStr(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("ADR_Line2"), ""))
                                    txt_PresentAddrs_City.Text = CStr(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("City"), ""))
                                    txt_PresentAddrs_PinCode.Text = CStr(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("Country_PIN"), ""))
                                    ' A null state or country code becomes 0 before the name
                                    ' lookup, and the combo text is then whatever name
                                    ' GetStateName or GetCountryName returns for 0.
                                    cmb_PresentAddrs_State.Text = GetStateName(CInt(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("State_Code"), "0")))
                                    cmb_PresentAddrs_Country.Text = GetCountryName(CInt(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item(clsCNTRYCD), "0")))

                                    ' The phone is built from the code column and the number. With
                                    ' no number, the box is left empty. When the code is blank or
                                    ' equals CONST_YES, only the number is used. Any other code is
                                    ' joined to the number with a dash; for example, code "022"
                                    ' and number "2345678" give "022-2345678".
                                    If dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("Telephone").ToString.Trim.Length = 0 Then
                                        txt_PresentAddrs_Phn.Text = ""
                                    ElseIf (dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item(clsGNLSTD_CODE).ToString.Trim = CStr(CONST_YES) Or dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item(clsGNLSTD_CODE).ToString.Trim.Length = 0) And _
                                                 dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("Telephone").ToString.Trim.Length > 0 Then
                                        txt_PresentAddrs_Phn.Text = CStr(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("Telephone"), ""))

                                    ElseIf (dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item(clsGNLSTD_CODE).ToString.Trim = CStr(CONST_YES)) = False And _
                                                dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item(clsGNLSTD_CODE).ToString.Trim.Length > 0 And dsKMPDetail.Tables _
                                                (clsGNLFormGNLMaster).Rows(0).Item("Telephone").ToString.Trim.Length > 0 Then
                                        txt_PresentAddrs_Phn.Text = CStr(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item(clsGNLSTD_CODE), "") & "-" & CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("Telephone"), ""))

                                    End If
                                    txt_PresentAddrs_Fax.Text = CStr(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("Fax"), ""))
                                End If
                            End If
                        End If
                    End If
                End If
                ' Disabling the fields marks the address as copied, and UpdateData uses the
                ' combos' Enabled state to decide where the state and country codes come from.
                txt_PresentAddrs_LineI.Enabled = False
                txt_PresentAddrs_LineII.Enabled = False
                txt_PresentAddrs_City.Enabled = False
                txt_PresentAddrs_PinCode.Enabled = False
                cmb_PresentAddrs_State.Enabled = False
                cmb_PresentAddrs_Country.Enabled = False
                txt_PresentAddrs_Phn.Enabled = False
                txt_PresentAddrs_Fax.Enabled = False
            Else
                ' CLEAR ALL FIELDS
                txt_PresentAddrs_LineI.Text = ""
                txt_PresentAddrs_LineII.Text = ""
                txt_PresentAddrs_City.Text = ""
                txt_PresentAddrs_PinCode.Text = ""
                cmb_PresentAddrs_State.SelectedIndex = -1
                cmb_PresentAddrs_Country.SelectedIndex = -1
                txt_PresentAddrs_Phn.Text = ""
                txt_PresentAddrs_Fax.Text = ""


                txt_PresentAddrs_LineI.Enabled = True
                txt_PresentAddrs_LineII.Enabled = True
                txt_PresentAddrs_City.Enabled = True
                txt_PresentAddrs_PinCode.Enabled = True
                cmb_PresentAddrs_State.Enabled = True
                cmb_PresentAddrs_Country.Enabled = True
                txt_PresentAddrs_Phn.Enabled = True
                txt_PresentAddrs_Fax.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the director record again after the master dialog closes. It repopulates the fields
    ''' only when the Yes button is checked, and then it also overwrites the name box with the KMP
    ''' position value; fstr_key is not recomputed.
    ''' </summary>
    Private Sub RefreshKMPDetail()
        dsKMPDetail = New DataSet
        objKMP = New W23ACBLL.DirectorMaster
        dsKMPDetail = objKMP.Getdetail(int_DIRECTORID, dbAccessRights)
        ' AndAlso skips the table lookups when the radio button is not Yes or the lookup returned
        ' nothing.
        If rdb_PresentAddrsSameAsPermanent_Yes.Checked AndAlso dsKMPDetail IsNot Nothing Then
            If dsKMPDetail.Tables(clsFormGNL33_KMPDetails) IsNot Nothing Then
                If dsKMPDetail.Tables(clsFormGNL33_KMPDetails).Rows.Count > 0 Then
                    txt_FHName.Text = CStr(CheckNull(dsKMPDetail.Tables(clsFormGNL33_KMPDetails).Rows(0).Item(clsDirector_KMP_Pos), ""))
                    If dsKMPDetail.Tables(clsGNLFormGNLMaster) IsNot Nothing Then
                        If dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows.Count > 0 Then
                            txt_PresentAddrs_LineI.Text = CStr(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("ADR_Line1"), ""))
                            txt_PresentAddrs_LineII.Text = CStr(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("ADR_Line2"), ""))
                            txt_PresentAddrs_City.Text = CStr(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("City"), ""))
                            txt_PresentAddrs_PinCode.Text = CStr(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("Country_PIN"), ""))
                            cmb_PresentAddrs_State.Text = GetStateName(CInt(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("State_Code"), "0")))
                            cmb_PresentAddrs_Country.Text = GetCountryName(CInt(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item(clsCNTRYCD), "0")))

                            ' Phone is built with the same three rules as in the same-as-permanent
                            ' handler: empty, number only, or code-dash-number.
                            If dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("Telephone").ToString.Trim.Length = 0 Then
                                txt_PresentAddrs_Phn.Text = ""
                            ElseIf (dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item(clsGNLSTD_CODE).ToString.Trim = CStr(CONST_YES) Or dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item(clsGNLSTD_CODE).ToString.Trim.Length = 0) And _
                                         dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("Telephone").ToString.Trim.Length > 0 Then
                                txt_PresentAddrs_Phn.Text = CStr(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("Telephone"), ""))

                            ElseIf (dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item(clsGNLSTD_CODE).ToString.Trim = CStr(CONST_YES)) = False And _
                                        dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item(clsGNLSTD_CODE).ToString.Trim.Length > 0 And dsKMPDetail.Tables _
                                        (clsGNLFormGNLMaster).Rows(0).Item("Telephone").ToString.Trim.Length > 0 Then
                                txt_PresentAddrs_Phn.Text = CStr(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item(clsGNLSTD_CODE), "") & "-" & CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("Telephone"), ""))

                            End If
                            txt_PresentAddrs_Fax.Text = CStr(CheckNull(dsKMPDetail.Tables(clsGNLFormGNLMaster).Rows(0).Item("Fax"), ""))
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub btn_DirMas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                         Handles btn_DirMas.Click
        Dim frmDirectorMas As Frm_DirectorMas
        ' The flag is True only for the duration of the modal dialog and is passed to the director
        ' form with the director id.
        fcb_ConsentFileupload = True
        frmDirectorMas = New Frm_DirectorMas
        frmDirectorMas.GNL3_SendOption(int_DIRECTORID, fcb_ConsentFileupload)
        frmDirectorMas.ShowDialog()
        ' Runs whatever the dialog result was, so any changes saved in the master form appear here
        ' when Yes is selected.
        RefreshKMPDetail()
        fcb_ConsentFileupload = False
    End Sub
    ''' <summary>
    ''' The busy window is opened and closed straight away; the DoEvents calls let it paint and then
    ''' disappear before this form is shown.
    ''' </summary>
    Private Sub frm_FormGNL3_KMPDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_wait = New frm_wait  'CREATES A NEW FORM INSTANCE
        frm_wait.Show()         'DISPLAYS THE WAIT FORM WHILE THE APPLICATION LOADS
        Application.DoEvents()  'CALL APPLICATION.DOEVENTS TO CONTINUE PROCESSING THE SHOW EVENT FOR
        'WAIT FORM.
        frm_wait.Close()        'CLOSES THE WAIT FORM
        frm_wait.Dispose()      'RELEASES THE ASSOCIATED RESOURCES
        Application.DoEvents()  'CALL APPLICATION.DOEVENTS AGAIN TO CONTINUE PROCESSING
    End Sub
End Class
