Imports W23ACEntity
Imports W23ACBLL
Imports WebControl
Imports BrasatiaException
Partial Public Class Frm_CompanyMas
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents cmbCategory As WebControl.WebCombo
    Friend WithEvents cmbSubcategory As WebControl.WebCombo
    Friend WithEvents cmbCompanyStatus As WebControl.WebCombo
    Friend WithEvents cmbCompanyclass As WebControl.WebCombo
    Friend WithEvents dpdateOfincorporation As System.Windows.Forms.DateTimePicker
    Friend WithEvents RdbNo As System.Windows.Forms.RadioButton
    Friend WithEvents RdbYes As System.Windows.Forms.RadioButton
    Friend WithEvents optSeparate As System.Windows.Forms.RadioButton
    Friend WithEvents optCombined As System.Windows.Forms.RadioButton
    Friend WithEvents btnTng As System.Windows.Forms.Button
    Friend WithEvents cmbGroup As WebControl.WebCombo

    ''' <summary>
    ''' Prepares the form before use. FillROC, LoadDistrict and the country and state lists load
    ''' first. Fill_Organisation must run before FillGroupMaster, because FillGroupMaster reads the
    ''' _Ds that Fill_Organisation sets; if the order is reversed, cmbGroup gets only the nil entry.
    ''' The _Self and _SelfPartner flags are reset to False on every call.
    ''' </summary>
    Public Sub SendOption(ByVal FormOpentype As Integer, Optional ByVal Isupdate As Boolean = False)
        Dim _Isupdate As Object, _Mode As Object, _Self As Boolean, _SelfPartner As Boolean
        _Frm_Ent.SetFormSize(Me)
        ' The open type and update flag are kept in fields; Isupdate defaults to False when the
        ' caller omits it.
        _Mode = FormOpentype
        _Isupdate = Isupdate
        Call FillROC()
        LoadDistrict()
        _dv.FillCountryList(cmbCountry)
        _dv.FillCountryList(cmbPartnerCountry)
        _dv.FillStateList(cmbPartnerState)
        Call Fill_Organisation()
        Call FillGroupMaster(cmbGroup)
        _Self = False
        _SelfPartner = False
        ' The update mode edits the company worked on: its stored values fill the form as it loads (ArrangeFields).
        bEditFlag = (FormOpentype = MiV.Var.MenuOptions.Update)
        If bEditFlag Then
            M_CompanyId = CLSCompny.c_CompId
        End If
    End Sub
    Private Sub LoadDistrict() Handles btnRefresh.Click, txtCinPartner.KeyDown
        Dim _XmlStructureBll As W23ACBLL.XmlStructureMas_BLL
        Dim _Districtdt As Object
        ' A new BLL object is created for each call and dropped right after, so only the returned
        ' district data survives, in _Districtdt.
        _XmlStructureBll = New XmlStructureMas_BLL
        _Districtdt = _XmlStructureBll.GetData_Form18_District()
        _XmlStructureBll = Nothing
    End Sub
    Private Sub FillROC() Handles optROC.CheckedChanged
        Dim _XmlStructureBll As W23ACBLL.XmlStructureMas_BLL
        Dim _ROCAddress As Object
        _XmlStructureBll = New XmlStructureMas_BLL
        ' ROC data is fetched for the current _CoCode, so that field must already hold the
        ' intended company before this runs.
        _ROCAddress = _XmlStructureBll.GetData_Form18_Roc(_CoCode)
        _XmlStructureBll = Nothing
    End Sub
    Private Sub Fill_Organisation() Handles cmbCountry.SelectedIndexChanged
        Dim _GroupBll As W23ACBLL.GroupMaster_BLL, _err As Object
        _err = BrasatiaException.BrasatiaException.getObject
        ' The new DataSet is replaced at once by the result of GroupMaster_GetData; _Ds is what
        ' FillGroupMaster later reads.
        _Ds = New DataSet
        _GroupBll = New W23ACBLL.GroupMaster_BLL
        _Ds = _GroupBll.GroupMaster_GetData
        _GroupBll = Nothing
    End Sub
    ''' <summary>
    ''' Rebuilds the combo from scratch. Both Items and ItemData are cleared and then filled in
    ''' step, so index i in one matches index i in the other.
    ''' </summary>
    Sub FillGroupMaster(ByRef cmb As WebControl.WebCombo)
        cmb.Items.Clear()
        cmb.ItemData.Clear()
        ' Index 0 is always the nil placeholder with value zero, even when no groups exist.
        cmb.Items.Add(_Ent.GC_Txt_CONST_NIL)
        cmb.ItemData.Add(_Ent.GC_Num_VALUE_ZERO)
        Dim Dr As DataRow
        ' A missing DataSet, a missing ptable_Name table or a table with zero rows each leave only
        ' the placeholder in the combo.
        If _Ds IsNot Nothing Then
            If _Ds.Tables(_Ent.ptable_Name) IsNot Nothing Then
                If _Ds.Tables(_Ent.ptable_Name).Rows.Count > _Ent.GC_Num_VALUE_ZERO Then
                    For Each Dr In _Ds.Tables(_Ent.ptable_Name).Rows

                        ' Each row shows its group name, and its group code is stored at the same
                        ' index. For example, two group rows give three items, with the groups at
                        ' indexes 1 and 2.
                        cmb.Items.Add(Dr(_Ent.pGroupMaster_name))
                        cmb.ItemData.Add(Dr(_Ent.pGroupMaster_code))
                    Next
                End If
            End If
        End If
        ' Index 0 is the placeholder, so the combo always opens on it rather than on the first
        ' group.
        cmb.SelectedIndex = _Ent.GC_Num_VALUE_ZERO
    End Sub
    ''' <summary>
    ''' Chooses which lookup to run. The own CIN field wins: if txtCINNo holds any non-blank text,
    ''' txtCinPartner is never checked.
    ''' </summary>
    Private Sub CIN_PreFill(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreFill.Click
        If txtCINNo.Text.Trim.Length > _Ent.GC_Num_VALUE_ZERO Then
            ' The trimmed length must equal pMaxCIN exactly. A value one character short or long
            ' gets focus and a message instead of a lookup.
            If txtCINNo.Text.Trim.Length = _Ent.pMaxCIN Then
                Call GetFromCIN()
            Else
                Call txtCINNo.Focus()
                Dim dialog As DialogResult = MessageBox.Show(_Ent.ptxt_MSG_005, _Ent.ptitle_Information, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Exit Sub
        ElseIf txtCinPartner.Text.Trim.Length > _Ent.GC_Num_VALUE_ZERO Then
            If txtCinPartner.Text.Trim.Length = _Ent.pMaxCIN Then
                Call GetFromCINPartner()
            Else
                Call txtCinPartner.Focus()
                Dim dialog As DialogResult = MessageBox.Show(_Ent.ptxt_MSG_005, _Ent.ptitle_Information, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Exit Sub
        Else
            ' Both fields are blank, so the user is pointed back to the own-business field.
            Call txtCINNo.Focus()
            Dim dialog As DialogResult = MessageBox.Show("Enter CIN/PAN Of Own Business", _Ent.ptitle_Information, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Fetches company details for txtCINNo and copies them onto the form.
    ''' </summary>
    ' The wait window of the prefill (its own, not the program's default instance).
    Private frm_wait As frm_wait
    Private Sub GetFromCIN()
        Dim _Authcapital As Object, _Noofmember As Object
        frm_wait = New frm_wait
        Dim _oPreFill As CompanyPrefill
        Dim _oDoc_PreFill As Cls_ComPrefil
        Try
            frm_wait.Show()
            ' DoEvents lets the wait form paint before GetComDetails blocks the UI thread.
            Application.DoEvents()
            _oPreFill = New CompanyPrefill
            ' The trimmed, upper-cased CIN is sent, so the comparison below is between values in
            ' the same case.
            _oDoc_PreFill = _oPreFill.GetComDetails(txtCINNo.Text.Trim.ToUpper)

            ' Fields are copied only when the returned CIN matches the input. Otherwise the wait
            ' form closes and the form is left unchanged, with no message.
            If txtCINNo.Text.Trim.ToUpper = _oDoc_PreFill.CIN Then

                ' Any error while reading or assigning the date is swallowed, so the remaining
                ' fields still fill. DateTimePicker.Value throws when the date falls outside
                ' MinDate and MaxDate.
                Try
                    If _oDoc_PreFill.Date_of_Incorporation.ToString.Length > _Ent.GC_Num_VALUE_ZERO Then

                        dpdateOfincorporation.Value = _oDoc_PreFill.Date_of_Incorporation
                        ' Checked is set only after the Value assignment succeeds.
                        dpdateOfincorporation.Checked = True
                    End If
                Catch ex As Exception

                End Try


                ' A blank e-mail from the service leaves any address already in txtComMailID in
                ' place.
                If _Ent.StringToString(_oDoc_PreFill.Email_Id).Trim.Length > _Ent.GC_Num_VALUE_ZERO Then
                    txtComMailID.Text = _Ent.StringToString(_oDoc_PreFill.Email_Id).Trim
                End If

                ' Capital and member count go into fields only; no control on this form shows them
                ' here.
                _Authcapital = _oDoc_PreFill.Authorised_Capital
                _Noofmember = _oDoc_PreFill.Number_of_Members
                txtCompanyName.Text = _Ent.StringToString(_oDoc_PreFill.Company_Name.ToString)
                ' Status is set to "ACTIVE" whatever the service returns; FillCompanyStatus adds
                ' "ACTIVE" as an item.
                cmbCompanyStatus.Text = "ACTIVE"
                ' The class is matched after trimming and in exact case. "OPC" is shown as "One
                ' Person Company", and any other value leaves the combo text unchanged.
                If _oDoc_PreFill.Class_of_Company.Trim = "PRIVATE" Then
                    cmbCompanyclass.Text = "PRIVATE"
                ElseIf _oDoc_PreFill.Class_of_Company.Trim = "PUBLIC" Then
                    cmbCompanyclass.Text = "PUBLIC"
                ElseIf _oDoc_PreFill.Class_of_Company.Trim = "OPC" Then
                    cmbCompanyclass.Text = "One Person Company"
                End If

                ' The category is compared without trimming and in exact case. An unmatched value
                ' leaves cmbCategory as it was.
                If _Ent.StringToString(_oDoc_PreFill.Company_Category) = "COMPANY LIMITED BY SHARES" Then
                    cmbCategory.Text = "COMPANY LIMITED BY SHARES"
                ElseIf _Ent.StringToString(_oDoc_PreFill.Company_Category) = "COMPANY LIMITED BY GUARANTEE" Then
                    cmbCategory.Text = "COMPANY LIMITED BY GUARANTEE"
                ElseIf _Ent.StringToString(_oDoc_PreFill.Company_Category) = "UNLIMITED COMPANY" Then
                    cmbCategory.Text = "UNLIMITED COMPANY"
                End If


                ' The service's long subcategory descriptions are turned into the shorter combo
                ' labels. Text with any other case or spacing matches nothing and leaves
                ' cmbSubcategory unchanged.
                If _Ent.StringToString(_oDoc_PreFill.Company_SubCategory) = "Company Limited By Shares-Indian Non Government" Then
                    cmbSubcategory.Text = "INDIAN NON-GOVERNMENT COMPANY"
                ElseIf _Ent.StringToString(_oDoc_PreFill.Company_SubCategory) = "Company Limited By Shares-Indian Non Government- Subsidiary of Foreign Company" Then
                    cmbSubcategory.Text = "SUBSIDIARY OF FOREIGN COMPANY"
                ElseIf _Ent.StringToString(_oDoc_PreFill.Company_SubCategory) = "Company Limited By Guarantee-Indian Non Government" Then
                    cmbSubcategory.Text = "LIMITED BY GUARANTEE"
                ElseIf _Ent.StringToString(_oDoc_PreFill.Company_SubCategory) = "Company Having Share Capital-Indian Non Government" Then
                    cmbSubcategory.Text = "UNLIMITED BY SHARE CAPITAL"
                ElseIf _Ent.StringToString(_oDoc_PreFill.Company_SubCategory) = "Company Having No Share Capital-Indian Non Government" Then
                    cmbSubcategory.Text = "UNLIMITED BY NO SHARE CAPITAL"
                End If
                cmbROC.Text = GetROCNAME(_oDoc_PreFill.ROCCode.Trim)
                ' Address fields are copied directly, so empty values from the service clear what
                ' the user typed.
                txtAdd1.Text = _oDoc_PreFill.AddLine1
                txtadd2.Text = _oDoc_PreFill.AddLine2
                txtcity.Text = _oDoc_PreFill.CIty
                txtPinCode.Text = _oDoc_PreFill.PinCode
                ' Setting SelectedItem on cmbCountry can raise SelectedIndexChanged, which this
                ' class binds to Fill_Organisation, reloading _Ds.
                cmbCountry.SelectedItem = _dv.FillCountry(_Ent.StringToString(_oDoc_PreFill.Country))
                Cmbstatename.SelectedItem = _dv.FillState(_Ent.StringToString(_oDoc_PreFill.State))

                frm_wait.Close()
            Else
                frm_wait.Close()
            End If


        Catch ex As Exception
            ' The wait form is closed on every path: after a match, after a mismatch, and here
            ' after an exception, whose message is then shown.
            frm_wait.Close()
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on form Load. The first item is the select prompt, followed by three TAN text items and
    ''' "ACTIVE".
    ''' </summary>
    Private Sub FillCompanyStatus() Handles MyBase.Load
        cmbCompanyStatus.Items.Clear()
        cmbCompanyStatus.ItemData.Clear()
        Dim Indx As Integer = cmbCompanyStatus.Items.Add(_Ent.ptxt_COMBO_SELECT)
        ' Every entry stores the same ptan value in ItemData, so a chosen status can only be told
        ' apart by its text or index.
        cmbCompanyStatus.ItemData.Add(_Ent.ptan)
        Indx = cmbCompanyStatus.Items.Add(_Ent.ptxt_TAN_1)
        cmbCompanyStatus.ItemData.Add(_Ent.ptan)

        Indx = cmbCompanyStatus.Items.Add(_Ent.ptxt_TAN_2)
        Dim Indx1 As Integer = cmbCompanyStatus.ItemData.Add(_Ent.ptan)

        Indx = cmbCompanyStatus.Items.Add(_Ent.ptxt_TAN_3)
        Indx1 = cmbCompanyStatus.ItemData.Add(_Ent.ptan)

        ' "ACTIVE" must stay in this list, because GetFromCIN selects the status by setting this
        ' exact text.
        Indx = cmbCompanyStatus.Items.Add("ACTIVE")
        Indx1 = cmbCompanyStatus.ItemData.Add(_Ent.ptan)

    End Sub
End Class
