Imports AxWMPLib
Imports System.ComponentModel
Imports WebWinFormsUI
Imports WebWinFormsUI.Docking
Imports WebControl
Imports BrasatiaException
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports W23AC
Partial Public Class Frm_CompanyMas
    Inherits System.Windows.Forms.Form

    Dim CompanyClsobj As W23ACBLL.CompanyMaster
    Private Ex As BrasatiaException.BrasatiaException
    Dim dncn As Integer
    Dim New_Record As Boolean
    Dim dt_companycommon As DataSet
    Dim id1 As Integer
    Dim id2 As Integer
    Dim id4 As Integer
    Dim id3 As Integer
    Dim id5 As Integer
    Dim detailchk As Boolean
    Dim frm As frm_wait
    Dim txt_authcpital As Double
    Dim txt_numofmmbers As Integer
    Dim TypeOfcomp As String
    Dim dt_panno As DataSet
    ''' <summary>
    ''' Collects every section of the form into a new CompanyMaster object in a fixed order (company
    ''' list, login, company master, registered address, corporate address), calls the matching Add
    ''' method after each section is filled, and then hands everything to Update. The form is reset
    ''' and reloaded only when Update returns True.
    ''' </summary>
    Private Sub SaveRecord()
        Ex = BrasatiaException.BrasatiaException.getNewObject
        ' A new business object on each save means no Data_ values carry over from an earlier
        ' save.
        CompanyClsobj = New W23ACBLL.CompanyMaster
        With CompanyClsobj
            ' The id fields choose which stored record each section belongs to: id1 for the
            ' company list, id2 for the login, id4 for the company master, id3 for the registered
            ' address and id5 for the corporate address.
            .Data_CompanyList.ID = id1
            .Data_CompanyList.DisplayName = txt_CompanyNameD.Text
            .Data_CompanyList.CompanyName = txt_CompanyNameB.Text
            ' Each ItemData lookup is guarded so that an index of -1 is never used. When nothing
            ' is selected, that property keeps whatever value the fresh object starts with.
            If cmb_companyname.SelectedIndex > -1 Then
                .Data_CompanyList.FlagN1 = cmb_companyname.ItemData(cmb_companyname.SelectedIndex)
            End If
            .AddCompanyList()
            .Data_Login.Id = id2
            .Data_Login.LoginName = txt_logname.Text
            .Data_Login.LoginPassword = txt_Password.Text
            ' The login keeps the date it was created, as stored.
            For Each r As DataRow In dt_companycommon.Tables("Login").Select("id = " & id2)
                .Data_Login.DateCreated = CDA(r("DateCreated")).ToString
            Next
            .AddLogin()
            .Data_CompanyMaster.Id = id4
            .Data_CompanyMaster.CompanyCIN = TextBox4.Text
            .Data_CompanyMaster.CompanyGLN = TextBox6.Text
            If cmb_Status.SelectedIndex >= 0 Then
                .Data_CompanyMaster.FlagN1 = cmb_Status.ItemData(cmb_Status.SelectedIndex)
            End If
            If cmb_TypeOfcomp.SelectedIndex >= 0 Then
                .Data_CompanyMaster.TypeOfcomppany = IsNullValue(cmb_TypeOfcomp.ItemData(cmb_TypeOfcomp.SelectedIndex), "UNREADABLE_1")
            End If
            If Cmb_corp_tpr_addr_sta.SelectedIndex >= 0 Then
                .Data_CompanyMaster.Statepurofcomp = Cmb_corp_tpr_addr_sta.ItemData(Cmb_corp_tpr_addr_sta.SelectedIndex)
            End If

            If (Me.cmb_companysubcat.SelectedIndex >= 0) Then
                .Data_CompanyMaster.Subcatofcomp = Me.cmb_companysubcat.ItemData(cmb_companysubcat.SelectedIndex)
            End If
            ' A checked date is stored as a number from DateToNumber, converted to Double. An
            ' unchecked picker stores 0, so 0 means no verification date.
            If Me.dtp_VerificationDclrs.Checked = True Then
                .Data_CompanyMaster.FlagN15 = System.Convert.ToDouble(WebControlCS.UtilHelper.DateToNumber(dtp_VerificationDclrs.Value))
            Else
                .Data_CompanyMaster.FlagN15 = 0
            End If
            ' Maps the three-way choice to a code: private gives 1, public gives 2, and neither
            ' button checked gives 3.
            If (Me.rdb_VPrivatey.Checked = True) Then
                .Data_CompanyMaster.FlagN12 = 1
            ElseIf (Me.rdb_vpubliclc.Checked = True) Then
                .Data_CompanyMaster.FlagN12 = 2
            Else
                .Data_CompanyMaster.FlagN12 = 3
            End If
            ' Here the fallback differs from FlagN12: yes gives 1, no gives 2, and neither gives
            ' 0.
            If rdb_verifiedyes.Checked = True Then
                .Data_CompanyMaster.FlagN9 = 1
            ElseIf Rdb_verifiedno.Checked = True Then
                .Data_CompanyMaster.FlagN9 = 2
            Else
                .Data_CompanyMaster.FlagN9 = 0
            End If


            .Data_CompanyMaster.FlagC1 = txt_verifiedby.Text
            ' These values come from the form-level fields txt_authcpital and txt_numofmmbers, not
            ' from controls read here.
            .Data_CompanyMaster.Auth_capital = txt_authcpital
            .Data_CompanyMaster.NoOfMembr = txt_numofmmbers

            ' If TypeOfcomp was never assigned, it is Nothing. VB string comparison treats Nothing
            ' as "", so Nothing <> "None" is True and TypeOfComp becomes 1. Only the exact text
            ' "None" gives 0.
            If (TypeOfcomp <> "None") = True Then
                .Data_CompanyMaster.TypeOfComp = 1
            Else
                .Data_CompanyMaster.TypeOfComp = 0
            End If


            If Cmb_corp_tpr_addr_sta0.SelectedIndex >= 0 Then
                .Data_CompanyMaster.FlagC9 = IsNullValue(Cmb_corp_tpr_addr_sta0.ItemData(Cmb_corp_tpr_addr_sta0.SelectedIndex), "UNREADABLE_1")
            End If
            .Data_CompanyMaster.FlagC7 = txt_regcity.Text
            .Data_CompanyMaster.FlagC3 = Cmb_Reg_Office_Issuing_Office.Text
            .Data_CompanyMaster.FlagC4 = Txt_ROAOnline.Text

            ' The PAN value is looked up in dt_panno, not taken from the combo. All three checks
            ' must pass, otherwise FlagC8 stays unset.
            If (dt_panno IsNot Nothing) Then
                If (dt_panno.Tables("Table") IsNot Nothing) Then

                    If (dt_panno.Tables("Table").Rows.Count > 0) Then
                        Dim drs As DataRow()
                        ' Single quotes are doubled so the filter stays a valid literal. For
                        ' example, the text O'Neil becomes id = 'O''Neil'. Only the first matching
                        ' row's Pan_no is used.
                        drs = dt_panno.Tables("Table").Select("id = '" & Me.Cmb_PanNo.Text.Replace("'", "''") & "'")
                        If (drs.Length > 0) Then .Data_CompanyMaster.FlagC8 = IsNullValue(drs(0).Item("Pan_no"), "UNREADABLE_1")
                    End If
                End If
            End If

            If Me.chk_aadhar.Checked = True Then
                .Data_CompanyMaster.FlagN2 = 1
            Else
                .Data_CompanyMaster.FlagN2 = 0
            End If
            .Data_CompanyMaster.FlagC2 = txt_aadharnum.Text

            If (rdb_vsameasabv.Checked = True) Then
                .Data_CompanyMaster.FlagN3 = 1
            Else
                .Data_CompanyMaster.FlagN3 = 0
            End If
            If (Me.rdb_VerifiedYes1.Checked = True) Then
                .Data_CompanyMaster.FlagN4 = 1
            Else
                .Data_CompanyMaster.FlagN4 = 0
            End If
            If (Me.rdb_IdentityV.Checked = True) Then
                .Data_CompanyMaster.FlagN5 = 1
            Else
                .Data_CompanyMaster.FlagN5 = 0
            End If
            ' Val reads the leading number and ignores the rest. An empty box gives 0 and "12abc"
            ' gives 12, so this line never fails on bad input.
            .Data_CompanyMaster.SubsdiaryTotNo = Val(txt_numofsub.Text)
            .AddCompanyMaster()
            .Data_AddressReg.Id = id3
            .Data_AddressReg.Line1 = txt_regadd1.Text
            .Data_AddressReg.Line2 = txt_regadd2.Text
            .Data_AddressReg.City = Txt_reg_city.Text
            .Data_AddressReg.Pin = txt_regpin.Text
            .Data_AddressReg.City = Txt_reg_city.Text
            .Data_AddressReg.email = txt_regemailid.Text
            ' The corporate office contact is saved on the registered address object (FlagC2), not
            ' on the corporate address.
            .Data_AddressReg.Phone = Me.Cmb_regoffcontact.Text.Trim
            .Data_AddressReg.FlagC2 = Me.Cmb_corpoffcontact.Text.Trim
            ' Country, state and district for the registered address are written only when a state
            ' item is selected. A country ItemData of 0 takes the listed-state path with StateId.
            ' Any other country stores StateId 0 and keeps the typed state name in StateDetail.
            If (cmb_regofstate.SelectedIndex >= 0) Then
                If (IsNullValue(cmb_regofcntry.ItemData(cmb_regofcntry.SelectedIndex), "UNREADABLE_2") = 0) Then
                    .Data_AddressReg.StateId = IsNullValue(cmb_regofstate.ItemData(cmb_regofstate.SelectedIndex), "UNREADABLE_2")
                    .Data_AddressReg.District = Cmb_corp_tpr_addr_Dis.Text
                    .Data_AddressReg.CountryID = IsNullValue(cmb_regofcntry.ItemData(cmb_regofcntry.SelectedIndex), "UNREADABLE_2")
                Else
                    .Data_AddressReg.StateId = 0
                    .Data_AddressReg.StateDetail = cmb_regofstate.Text.Trim
                    .Data_AddressReg.District = Cmb_corp_tpr_addr_Dis.Text.Trim
                    .Data_AddressReg.CountryID = IsNullValue(cmb_regofcntry.ItemData(cmb_regofcntry.SelectedIndex), "UNREADABLE_2")
                End If
            End If
            .AddRegisterofficeAdd()
            .Data_Addresscorp.Id = id5
            .Data_Addresscorp.Line1 = Txt_corp_tpr_add1.Text
            .Data_Addresscorp.Line2 = Txt_corp_tpr_add2.Text
            .Data_Addresscorp.City = txt_corpcity.Text
            .Data_Addresscorp.Pin = txt_corppin.Text
            .Data_Addresscorp.City = txt_corpcity.Text
            .Data_Addresscorp.email = txt_corpemailid.Text

            ' Same split as the registered address, but gated on the country selection. The
            ' district is written only on the typed-state path.
            If (cmb_corpocntry.SelectedIndex >= 0) Then
                If (IsNullValue(cmb_corpocntry.ItemData(cmb_corpocntry.SelectedIndex), "UNREADABLE_2") = 0) Then
                    .Data_Addresscorp.StateId = IsNullValue(cmb_corpostate.ItemData(cmb_corpostate.SelectedIndex), "UNREADABLE_2")
                    .Data_Addresscorp.CountryID = IsNullValue(cmb_corpocntry.ItemData(cmb_corpocntry.SelectedIndex), "UNREADABLE_2")
                Else
                    .Data_Addresscorp.StateId = 0
                    .Data_Addresscorp.StateDetail = cmb_corpostate.Text.Trim
                    .Data_Addresscorp.CountryID = IsNullValue(cmb_corpocntry.ItemData(cmb_corpocntry.SelectedIndex), "UNREADABLE_2")
                    .Data_Addresscorp.District = Cmb_corp_tpr_addr_Dis1.Text.Trim
                End If
            End If
            .AddCorporateofficeAdd()

            ' Ex is passed to Update. The clear, reload and refresh steps run only after a
            ' successful update, in that order, so getview refills the controls after they have
            ' been cleared.
            If (.Update(Ex) = True) Then
                ClearAllCompMasStep1()
                Call getview()
                RefreshData()
                frm.Close()
                Dim rs As DialogResult = MessageBox.Show("Do you want to Continue ?", M_AppName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            End If

        End With
    End Sub
    ''' <summary>
    ''' Ticking "same as above" copies the registered address text into the corporate fields and
    ''' then locks them. Unticking only unlocks them and leaves the copied text in place. Contact
    ''' fields are not copied.
    ''' </summary>
    Private Sub cbkregofadd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_vsameasabv.CheckedChanged
        If (Me.rdb_vsameasabv.Checked = True) Then
            Txt_corp_tpr_add1.Text = txt_regadd1.Text
            txt_corpcity.Text = Txt_reg_city.Text
            cmb_corpostate.Text = cmb_regofstate.Text
            cmb_corpocntry.Text = cmb_regofcntry.Text
            Txt_corp_tpr_add2.Text = txt_regadd2.Text
            Cmb_corp_tpr_addr_Dis1.Text = Cmb_corp_tpr_addr_Dis.Text
            txt_corppin.Text = txt_regpin.Text
            txt_corpemailid.Text = txt_regemailid.Text
            call_checkSameasAbove()
        Else
            call_CleaLive()
        End If

    End Sub
    ''' <summary>
    ''' Unlocks every corporate address field that call_checkSameasAbove locks; the two lists must
    ''' stay matched.
    ''' </summary>
    Private Sub call_CleaLive() Handles txt_regadd1.TextChanged
        Txt_corp_tpr_add1.Enabled = True
        txt_corpcity.Enabled = True
        cmb_corpostate.Enabled = True
        cmb_corpocntry.Enabled = True
        Txt_corp_tpr_add2.Enabled = True
        Cmb_corp_tpr_addr_Dis1.Enabled = True
        txt_corppin.Enabled = True
        txt_corpemailid.Enabled = True
    End Sub
    Private Sub call_checkSameasAbove()
        Txt_corp_tpr_add1.Enabled = False
        txt_corpcity.Enabled = False
        cmb_corpostate.Enabled = False
        cmb_corpocntry.Enabled = False
        Txt_corp_tpr_add2.Enabled = False
        Cmb_corp_tpr_addr_Dis1.Enabled = False
        txt_corppin.Enabled = False
        txt_corpemailid.Enabled = False
    End Sub
    ''' <summary>
    ''' Index 0 gets a filled state list and fixed drop-down lists. Any other country empties the
    ''' state and district lists and switches both to editable DropDown so they can be typed. The
    ''' save reads that typed text into StateDetail.
    ''' </summary>
    Private Sub cmb_regofcntry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_regofcntry.SelectedIndexChanged
        If cmb_regofcntry.SelectedIndex = 0 Then
            FillState(cmb_regofstate)
            cmb_regofstate.DropDownStyle = ComboBoxStyle.DropDownList
            Cmb_corp_tpr_addr_Dis.DropDownStyle = ComboBoxStyle.DropDownList
        Else
            cmb_regofstate.ItemData.Clear()
            cmb_regofstate.Items.Clear()
            cmb_regofstate.Text = ""
            Cmb_corp_tpr_addr_Dis.ItemData.Clear()
            Cmb_corp_tpr_addr_Dis.ItemData1.Clear()
            Cmb_corp_tpr_addr_Dis.Items.Clear()
            Cmb_corp_tpr_addr_Dis.Text = ""
            cmb_regofstate.DropDownStyle = ComboBoxStyle.DropDown
            Cmb_corp_tpr_addr_Dis.DropDownStyle = ComboBoxStyle.DropDown
        End If
        ' Keeps the corporate country text in step while "same as above" is ticked.
        If rdb_vsameasabv.Checked = True Then
            cmb_corpocntry.Text = cmb_regofcntry.Text
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the registered-country handler for the corporate state and district combos.
    ''' </summary>
    Private Sub cmb_corpocntry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_corpocntry.SelectedIndexChanged
        If cmb_corpocntry.SelectedIndex = 0 Then
            FillState(cmb_corpostate)
            cmb_corpostate.DropDownStyle = ComboBoxStyle.DropDownList
            Cmb_corp_tpr_addr_Dis1.DropDownStyle = ComboBoxStyle.DropDownList
        Else
            cmb_corpostate.ItemData.Clear()
            cmb_corpostate.Items.Clear()
            cmb_corpostate.Text = ""
            Cmb_corp_tpr_addr_Dis1.ItemData.Clear()
            Cmb_corp_tpr_addr_Dis1.ItemData1.Clear()
            Cmb_corp_tpr_addr_Dis1.Items.Clear()
            Cmb_corp_tpr_addr_Dis1.Text = ""
            Cmb_corp_tpr_addr_Dis1.DropDownStyle = ComboBoxStyle.DropDown
            cmb_corpostate.DropDownStyle = ComboBoxStyle.DropDown
        End If
    End Sub
    ''' <summary>
    ''' Returns the form to an empty entry state and sets detailchk to True. Setting the country
    ''' combos to -1 also fires their SelectedIndexChanged handlers, which empty the dependent state
    ''' and district lists.
    ''' </summary>
    Private Sub ClearAllCompMasStep1()


        TextBox4.Text = ""
        TextBox6.Text = ""
        txt_CompanyNameB.Text = ""
        txt_CompanyNameD.Text = ""
        txt_logname.Text = ""
        txt_Password.Text = ""
        ' txt_pass is cleared here, although SaveRecord only reads txt_Password.
        txt_pass.Text = ""
        cmb_Status.SelectedIndex = -1
        txt_verifiedby.Text = ""
        Txt_corp_tpr_add1.Text = ""
        txt_corpcity.Text = ""
        ' The corporate state is reset before its country; the country change then clears the
        ' state list itself.
        cmb_corpostate.SelectedIndex = -1
        cmb_corpocntry.SelectedIndex = -1
        Txt_corp_tpr_add2.Text = ""
        Cmb_corp_tpr_addr_Dis1.SelectedIndex = -1
        txt_corppin.Text = ""
        txt_corpemailid.Text = ""
        txt_corpcity.Text = ""
        txt_regadd1.Text = ""
        txt_corpcity.Text = ""
        cmb_regofstate.SelectedIndex = -1
        cmb_regofcntry.SelectedIndex = -1
        txt_regadd2.Text = ""
        Cmb_corp_tpr_addr_Dis.SelectedIndex = -1
        txt_regpin.Text = ""
        txt_regemailid.Text = ""
        Txt_reg_city.Text = ""
        detailchk = True
        Cmb_PanNo.SelectedIndex = -1
        txt_regcity.Text = ""
        Cmb_corpoffcontact.Text = ""
        Cmb_regoffcontact.Text = ""
        dtp_VerificationDclrs.Checked = False
        cmb_TypeOfcomp.SelectedIndex = -1
        Cmb_corp_tpr_addr_sta0.SelectedIndex = -1
        Cmb_corp_tpr_addr_sta.SelectedIndex = -1
        cmb_companysubcat.SelectedIndex = -1
        rdb_VPrivatey.Checked = False
        rdb_vpubliclc.Checked = False
        Me.txt_numofsub.Text = ""
        Me.rdb_VerifiedYes1.Checked = False
        Me.rdb_VerifiedNo1.Checked = False
        Me.rdb_IdentityV.Checked = False
        Me.rdb_Identity_VNo.Checked = False
        Cmb_Reg_Office_Issuing_Office.Text = ""
        Txt_ROAOnline.Text = ""
    End Sub
    ''' <summary>
    ''' When dncn is 0 and New_Record is False, End stops the whole application at once, so the code
    ''' after it is skipped. Otherwise a running background worker is asked to cancel. CancelAsync
    ''' only sets CancellationPending, and the worker must allow cancellation.
    ''' </summary>
    Private Sub Frm_CompanyMas_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If dncn = 0 And New_Record = False Then
            End
        End If
        If BackgroundWorker1.IsBusy Then
            Me.BackgroundWorker1.CancelAsync()
        End If
    End Sub
    ''' <summary>
    ''' Loading is done on BackgroundWorker1. RunWorkerAsync throws if the worker is already busy,
    ''' so this must start only once per form instance.
    ''' </summary>
    Private Sub Frm_CompanyMas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' Clears the dashboard's FromForm reference before closing, so the dashboard does not keep
        ' pointing at this form.
        FrmSVS_Dash_OP.FromForm = Nothing

        Me.Close()
    End Sub

    ''' <summary>
    ''' The form sees Escape ahead of a focused child control only when KeyPreview is on.
    ''' </summary>
    Private Sub Frm_CompanyMas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Loads the current company (M_CompanyId) into dt_companycommon through a short-lived business
    ''' object, which fillcontrols1 then uses to fill the controls. The object is released
    ''' afterwards, and SaveRecord creates its own each time.
    ''' </summary>
    Private Sub getview()

        CompanyClsobj = New W23ACBLL.CompanyMaster
        dt_companycommon = CompanyClsobj.GetCompanydata(M_CompanyId)
        fillcontrols1()
        CompanyClsobj = Nothing
    End Sub

End Class
