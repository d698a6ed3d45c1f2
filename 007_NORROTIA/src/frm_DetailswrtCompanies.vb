''' <summary>
''' Shows a checklist of fifteen audit clauses for one company, financial year and form type, loads
''' any stored answers into its drop-downs, and saves them together with a yes/no flag for whether
''' the order applies. SendOption must run before the form loads, because it fixes the financial
''' year and form type that every load, save and delete uses. Loading starts from the Load event
''' through a BackgroundWorker that marshals FillData back onto the UI thread, so the business-layer
''' calls still run on that thread. Saving first writes the applicability flag through
''' GeneralInfo_BLL and, only if that succeeds, writes the clause answers through
''' AuditorComment_BLL. Switching the flag to No can delete the stored answers and locks the answer
''' group.
''' </summary>
Public Class frm_DetailswrtCompanies

    ''' <summary>
    ''' Wait dialog shared by loading, saving and deleting; each of them creates a new one before
    ''' showing it.
    ''' </summary>
    Dim frmWait As frm_wait
    ''' <summary>
    ''' Error holder passed to the business-layer calls; its DatabaseError text is shown when a call
    ''' returns False.
    ''' </summary>
    Dim MsgErrObj As BrasatiaException.BrasatiaException
    Dim mfinyear As Integer
    Dim oBLLAuditorcomment As W23ACBLL.AuditorComment_BLL
    Dim oBLLGeneralInfo As W23ACBLL.GeneralInfo_BLL
    Dim ds_data As DataSet
    Dim mFrmtype As String
    Dim mds_genInfo As DataSet
    ''' <summary>
    ''' True when the last FillDetails found stored comment rows; CompanyCARO_Yes_No uses it to
    ''' decide whether choosing No must delete them.
    ''' </summary>
    Dim mchk_Del As Boolean


    ''' <summary>
    ''' Must be called before the form is shown; mfinyear and mFrmtype become part of every GetData,
    ''' Insert and DeleteRec call the form makes.
    ''' </summary>
    Public Sub SendOption(ByVal FrmType As String)
        IniDesign(Me)
        mfinyear = GetCurFinYear()
        mFrmtype = FrmType
    End Sub

    Private Sub FillData()
        frmWait = New frm_wait
        frmWait.Show()
        Application.DoEvents()
        ' The drop-downs are filled before FillDetails so that the stored comment text written
        ' into each one has an item list to be shown against.
        FillComboBoxes()
        FillDetails()
        frmWait.Close()
        Application.DoEvents()
        frmWait.Dispose()
        Application.DoEvents()
    End Sub

    Private Sub Exit_Form(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' KeyPreview is set on the form, so Escape closes it even while a drop-down has focus.
    ''' </summary>
    Private Sub Exit_Form(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub FillComboBoxes()
        LoadComboBoxItems(Me.txt_Fixed_Assets)
        LoadComboBoxItems(Me.txt_inventories)
        LoadComboBoxItems(Me.txt_loan_gvn_tkn_com)
        LoadComboBoxItems(Me.txt_sec_301)
        LoadComboBoxItems(Me.txt_accpt_public_dep)
        LoadComboBoxItems(Me.txt_maint_cost_rcrd)
        LoadComboBoxItems(Me.txt_statutory_dues)
        LoadComboBoxItems(Me.txt_end_use_borrwd_fund)
        LoadComboBoxItems(Me.txt_spl_sttue_chit_fund_comp)
        LoadComboBoxItems(Me.txt_nidhi_benefit_fund_spl_aspect)
        LoadComboBoxItems(Me.txt_FinComp_spl_aspect)
        LoadComboBoxItems(Me.txt_term_loan)
        LoadComboBoxItems(Me.txt_prefer_allotments)
        LoadComboBoxItems(Me.txt_disclr_end_use_funds)
        LoadComboBoxItems(Me.txt_others)
    End Sub
    ''' <summary>
    ''' Builds two parallel lists of nine entries each: Items gets a blank and the eight answer
    ''' texts, while each ItemData.Add puts, at the same position, the index that Items.Add
    ''' returned. For example, the fourth Items entry and the fourth ItemData entry both sit at
    ''' index 3. ChkandAddAudComment reads ItemData at SelectedIndex, so the two lists must keep the
    ''' same length and order. Index 0 is the blank entry that SaveDetails treats as "not answered".
    ''' </summary>
    Private Sub LoadComboBoxItems(ByRef cmb As WebControl.WebCombo)
        cmb.ItemData.Clear()
        cmb.Items.Clear()
        cmb.Items.Add(" ")
        Dim DefaultItemIndex As Integer = cmb.ItemData.Add("")
        Dim defaultitem5 As Integer = cmb.Items.Add("Yes")
        cmb.ItemData.Add(defaultitem5)
        Dim defaultitem1 As Integer = cmb.Items.Add("Regular")
        cmb.ItemData.Add(defaultitem1)
        cmb.ItemData.Add(cmb.Items.Add("Not Regular"))
        Dim defaultitem2 As Integer = cmb.Items.Add("Not Applicable")
        cmb.ItemData.Add(defaultitem2)
        Dim defaultitem7 As Integer = cmb.Items.Add("Not Provided")
        cmb.ItemData.Add(defaultitem7)
        cmb.ItemData.Add(cmb.Items.Add("No"))
        cmb.ItemData.Add(cmb.Items.Add("Sufficient"))
        Dim defaultitem6 As Integer = cmb.Items.Add("Insufficient")
        cmb.ItemData.Add(defaultitem6)
        ' Starting on the blank entry means a new form fails SaveDetails until every clause has
        ' been chosen.
        cmb.SelectedIndex = 0

    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click


        MsgErrObj = BrasatiaException.BrasatiaException.getNewObject()
        ' A fresh GeneralInfo_BLL is needed because InsertAudComment writes into oBLLGeneralInfo
        ' and does not create it.
        oBLLGeneralInfo = New W23ACBLL.GeneralInfo_BLL()
        If rb_WhthrCmpnyOrderAppl_Yes.Checked = True Then
            ' When the order applies, all fifteen answers must be filled before anything is
            ' written.
            If SaveDetails() Then
                frmWait = New frm_wait
                frmWait.Show()
                Application.DoEvents()
                ' Stages the applicability flag (1 here) under the group's Tag key.
                ' InsertFromAudComent then persists it for gRoc, and only after that succeeds are
                ' the clause answers written.
                InsertAudComment(Me.grp_CARO.Tag.ToString())
                If oBLLGeneralInfo.InsertFromAudComent(gRoc, MsgErrObj) Then
                    ' InsertIntoAudComment closes the wait dialog itself on both of its outcomes.
                    InsertIntoAudComment()
                Else
                    frmWait.Close()
                    Application.DoEvents()
                    MessageBox.Show(MsgErrObj.DatabaseError, gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                oBLLGeneralInfo = Nothing
                frmWait.Dispose()
                Application.DoEvents()
            End If
        Else
            ' When the order does not apply, only the flag (0) is saved and the drop-downs are
            ' neither checked nor written.
            InsertAudComment(Me.grp_CARO.Tag.ToString())
            If oBLLGeneralInfo.InsertFromAudComent(gRoc, MsgErrObj) Then
                frmWait.Close()
                Application.DoEvents()
                MessageBox.Show("Saved Sucessfully", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                frmWait.Close()
                Application.DoEvents()
                MessageBox.Show(MsgErrObj.DatabaseError, gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the drop-downs in screen order and stops at the first one still on the blank entry,
    ''' showing a message and moving focus there. It returns True only when all fifteen have a
    ''' non-blank choice, and False after any message.
    ''' </summary>
    Private Function SaveDetails() As Boolean
        Dim RetVal As Boolean = False
        If Me.txt_Fixed_Assets.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter Fixed Asset", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim blnFocus As Boolean = Me.txt_Fixed_Assets.Focus()
        ElseIf Me.txt_inventories.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter Inventories", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim blnFocus As Boolean = Me.txt_inventories.Focus()
        ElseIf Me.txt_loan_gvn_tkn_com.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter Loan give take in company", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txt_loan_gvn_tkn_com.Focus()
        ElseIf Me.txt_sec_301.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter Sec.301", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim blnFocus As Boolean = Me.txt_sec_301.Focus()
        ElseIf Me.txt_accpt_public_dep.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter Any public deposit", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txt_accpt_public_dep.Focus()
        ElseIf Me.txt_maint_cost_rcrd.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter Maintain Cost Records", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim blnFocus As Boolean = Me.txt_maint_cost_rcrd.Focus()
        ElseIf Me.txt_statutory_dues.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter Statutory Dues", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txt_statutory_dues.Focus()
        ElseIf Me.txt_end_use_borrwd_fund.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter End Use Of Borrowed Funds", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim blnFocus As Boolean = Me.txt_end_use_borrwd_fund.Focus()
        ElseIf Me.txt_spl_sttue_chit_fund_comp.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter Special Statutue Chit Fund company ", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim blnFocus As Boolean = Me.txt_spl_sttue_chit_fund_comp.Focus()
        ElseIf Me.txt_nidhi_benefit_fund_spl_aspect.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter Nidhi's benefit fund's special aspect ", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim blnFocus As Boolean = Me.txt_nidhi_benefit_fund_spl_aspect.Focus()
        ElseIf Me.txt_FinComp_spl_aspect.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter Special Aspect Of Finance Comapany", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim blnFocus As Boolean = Me.txt_FinComp_spl_aspect.Focus()
        ElseIf Me.txt_term_loan.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter if term loan is not utilize for which purpose", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txt_term_loan.Focus()
        ElseIf Me.txt_prefer_allotments.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter Preferential allotment of shares satisfied", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txt_prefer_allotments.Focus()
        ElseIf Me.txt_disclr_end_use_funds.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter Disclosure of end use of short term funds", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim blnFocus As Boolean = Me.txt_disclr_end_use_funds.Focus()
        ElseIf Me.txt_others.SelectedIndex = 0 Then
            MessageBox.Show("Please Enter Others ", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txt_others.Focus()
        Else
            RetVal = True
            Return RetVal
        End If
        Return RetVal
    End Function
    ''' <summary>
    ''' Each call below loads one answer into the shared Data_AuditorCmt and adds it, keyed by the
    ''' Tag of the matching label. Insert then writes the whole batch in one call.
    ''' </summary>
    Private Sub InsertIntoAudComment()
        oBLLAuditorcomment = New W23ACBLL.AuditorComment_BLL
        ChkandAddAudComment(Me.lbl_fixed_assets.Tag.ToString, Me.txt_Fixed_Assets)
        ChkandAddAudComment(Me.lbl_inventories.Tag.ToString, Me.txt_inventories)
        ChkandAddAudComment(Me.lbl_loan_gvn_tkn_com.Tag.ToString, Me.txt_loan_gvn_tkn_com)
        ChkandAddAudComment(Me.lbl_sec_301.Tag.ToString, Me.txt_sec_301)
        ChkandAddAudComment(Me.lbl_accpt_public_dep.Tag.ToString, Me.txt_accpt_public_dep)
        ChkandAddAudComment(Me.lbl_maint_cost_rcrd.Tag.ToString, Me.txt_maint_cost_rcrd)
        ChkandAddAudComment(Me.lbl_statutory_dues.Tag.ToString, Me.txt_statutory_dues)
        ChkandAddAudComment(Me.lbl_end_use_borrwd_fund.Tag.ToString, Me.txt_end_use_borrwd_fund)
        ChkandAddAudComment(Me.lbl_spl_sttue_chit_fund_comp.Tag.ToString, Me.txt_spl_sttue_chit_fund_comp)
        ChkandAddAudComment(Me.lbl_nidhi_benefit_fund_spl_aspect.Tag.ToString, Me.txt_nidhi_benefit_fund_spl_aspect)
        ChkandAddAudComment(Me.lbl_FinComp_spl_aspect.Tag.ToString, Me.txt_FinComp_spl_aspect)
        ChkandAddAudComment(Me.lbl_term_loan.Tag.ToString, Me.txt_term_loan)
        ChkandAddAudComment(Me.lbl_prefer_allotments.Tag.ToString, Me.txt_prefer_allotments)
        ChkandAddAudComment(Me.lbl_disclr_end_use_funds.Tag.ToString, Me.txt_disclr_end_use_funds)
        ChkandAddAudComment(Me.lbl_others.Tag.ToString, Me.txt_others)

        If oBLLAuditorcomment.Insert(MsgErrObj, gRoc) Then
            ' After a successful insert, the drop-downs are reset to blank and reloaded from the
            ' store, so each one's Tag picks up the id of its stored row for the next save.
            AudCommentShow()
            FillDetails()
            frmWait.Close()
            Application.DoEvents()
            MessageBox.Show("Saved Sucessfully", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frmWait.Close()
            Application.DoEvents()
            MessageBox.Show(MsgErrObj.DatabaseError, gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        oBLLAuditorcomment = Nothing
    End Sub
    ''' <summary>
    ''' Copies one drop-down into the business object. The Id comes from the combo's Tag, which
    ''' ShowAudCommentDetail set to the stored row id, or 0 when there was no row or the Tag is
    ''' empty. The comment is the visible text, FlagC1 is the parallel ItemData entry for the
    ''' selected position, and the year and form type come from SendOption.
    ''' </summary>
    Private Sub ChkandAddAudComment(ByVal TagName As String, ByVal cmb As WebControl.WebCombo)
        oBLLAuditorcomment.Data_AuditorCmt.Id = CInt(VB6.NVL((cmb.Tag), "0"))
        oBLLAuditorcomment.Data_AuditorCmt.Comments = cmb.Text
        oBLLAuditorcomment.Data_AuditorCmt.TagName = TagName
        oBLLAuditorcomment.Data_AuditorCmt.FYear = mfinyear
        oBLLAuditorcomment.Data_AuditorCmt.FlagC1 = VB6.NVLInt(cmb.ItemData(cmb.SelectedIndex))
        oBLLAuditorcomment.Data_AuditorCmt.FrmType = mFrmtype
        oBLLAuditorcomment.AddAuditorComment()
    End Sub

    ''' <summary>
    ''' Puts every drop-down back on the blank index-0 entry; FillDetails then overwrites the text
    ''' of clauses that have stored rows.
    ''' </summary>
    Private Sub AudCommentShow()
        Me.txt_Fixed_Assets.SelectedIndex = 0
        Me.txt_inventories.SelectedIndex = 0
        Me.txt_loan_gvn_tkn_com.SelectedIndex = 0
        Me.txt_sec_301.SelectedIndex = 0
        Me.txt_accpt_public_dep.SelectedIndex = 0
        Me.txt_maint_cost_rcrd.SelectedIndex = 0
        Me.txt_statutory_dues.SelectedIndex = 0
        Me.txt_end_use_borrwd_fund.SelectedIndex = 0
        Me.txt_spl_sttue_chit_fund_comp.SelectedIndex = 0
        Me.txt_nidhi_benefit_fund_spl_aspect.SelectedIndex = 0
        Me.txt_FinComp_spl_aspect.SelectedIndex = 0
        Me.txt_term_loan.SelectedIndex = 0
        Me.txt_prefer_allotments.SelectedIndex = 0
        Me.txt_disclr_end_use_funds.SelectedIndex = 0
        Me.txt_others.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Looks up stored rows whose TagName equals the trimmed key and uses only the first match: its
    ''' Comment becomes the combo text and its id goes into the combo Tag. When nothing matches, the
    ''' text is set to an empty string and the Tag to 0, which later makes ChkandAddAudComment send
    ''' Id 0.
    ''' </summary>
    Private Sub ShowAudCommentDetail(ByVal TagName As String, ByRef cmb As WebControl.WebCombo)
        Dim Str_Comment As String
        Dim objDataRow As DataRow()
        objDataRow = Me.ds_data.Tables("AuditorComment").Select("TagName='" & TagName.Trim() & "'")
        Str_Comment = ""
        Dim Int_ID As Integer = 0
        If objDataRow.Length > 0 Then
            Str_Comment = CStr(VB6.NVL(objDataRow(0).Item("comments"), ""))
            Int_ID = CInt(VB6.NVL(objDataRow(0).Item("id"), "0"))
        End If
        cmb.Text = Str_Comment
        cmb.Tag = Int_ID
    End Sub

    ''' <summary>
    ''' Reads the stored applicability flag for this year, company and form type. A Data value of 1
    ''' selects Yes and 0 selects No; any other value leaves the radio buttons as they were, which
    ''' is Yes as designed. The row id is kept in the Yes button's Tag, and InsertAudComment sends
    ''' it back as the ID.
    ''' </summary>
    Private Sub FillCAROOrderAppl()
        oBLLGeneralInfo = New W23ACBLL.GeneralInfo_BLL
        mds_genInfo = oBLLGeneralInfo.GetData(mfinyear, gRoc, mFrmtype)
        oBLLGeneralInfo = Nothing
        If Not mds_genInfo Is Nothing Then
            If Not mds_genInfo.Tables("tblGeneralInfo") Is Nothing Then
                Dim objDataRow As DataRow() = mds_genInfo.Tables("tblGeneralInfo").Select("Elementname='" & Me.grp_CARO.Tag.ToString() & "'")
                If objDataRow.Length > 0 Then
                    If VB6.NVL(objDataRow(0).Item("Data"), "0") = 1 Then
                        Me.rb_WhthrCmpnyOrderAppl_Yes.Checked = True
                    ElseIf VB6.NVL(objDataRow(0).Item("Data"), "0") = 0 Then
                        ' Checking No here raises CompanyCARO_Yes_No. On the first load mchk_Del
                        ' is still False at this point, so that handler only disables the answer
                        ' group and does not offer to delete.
                        Me.rb_WhthrCmpnyOrderAppl_No.Checked = True
                    End If
                    Me.rb_WhthrCmpnyOrderAppl_Yes.Tag = objDataRow(0).Item("id")
                End If
            End If
        End If
        mds_genInfo = Nothing
    End Sub

    ''' <summary>
    ''' Loads the flag first and then the clause comments. mchk_Del becomes True when any comment
    ''' row exists and False when the table is empty. If the data set or its table is missing, both
    ''' mchk_Del and the drop-downs are left as they were.
    ''' </summary>
    Private Sub FillDetails()
        FillCAROOrderAppl()
        oBLLAuditorcomment = New W23ACBLL.AuditorComment_BLL
        Me.ds_data = oBLLAuditorcomment.GetData(mfinyear, mFrmtype, gRoc)
        oBLLAuditorcomment = Nothing
        If Not ds_data Is Nothing Then
            If Not ds_data.Tables("AuditorComment") Is Nothing Then
                If ds_data.Tables("AuditorComment").Rows.Count > 0 Then
                    Me.mchk_Del = True
                    ShowAudCommentDetail(Me.lbl_fixed_assets.Tag.ToString, Me.txt_Fixed_Assets)
                    ShowAudCommentDetail(Me.lbl_inventories.Tag.ToString, Me.txt_inventories)
                    ShowAudCommentDetail(Me.lbl_loan_gvn_tkn_com.Tag.ToString, Me.txt_loan_gvn_tkn_com)
                    ShowAudCommentDetail(Me.lbl_sec_301.Tag.ToString, Me.txt_sec_301)
                    ShowAudCommentDetail(Me.lbl_accpt_public_dep.Tag.ToString, Me.txt_accpt_public_dep)
                    ShowAudCommentDetail(Me.lbl_maint_cost_rcrd.Tag.ToString, Me.txt_maint_cost_rcrd)
                    ShowAudCommentDetail(Me.lbl_statutory_dues.Tag.ToString, Me.txt_statutory_dues)
                    ShowAudCommentDetail(Me.lbl_end_use_borrwd_fund.Tag.ToString, Me.txt_end_use_borrwd_fund)
                    ShowAudCommentDetail(Me.lbl_spl_sttue_chit_fund_comp.Tag.ToString, Me.txt_spl_sttue_chit_fund_comp)
                    ShowAudCommentDetail(Me.lbl_nidhi_benefit_fund_spl_aspect.Tag.ToString, Me.txt_nidhi_benefit_fund_spl_aspect)
                    ShowAudCommentDetail(Me.lbl_FinComp_spl_aspect.Tag.ToString, Me.txt_FinComp_spl_aspect)
                    ShowAudCommentDetail(Me.lbl_term_loan.Tag.ToString, Me.txt_term_loan)
                    ShowAudCommentDetail(Me.lbl_prefer_allotments.Tag.ToString, Me.txt_prefer_allotments)
                    ShowAudCommentDetail(Me.lbl_disclr_end_use_funds.Tag.ToString, Me.txt_disclr_end_use_funds)
                    ShowAudCommentDetail(Me.lbl_others.Tag.ToString, Me.txt_others)
                Else
                    Me.mchk_Del = False
                    For Each cmbItem As WebControl.WebCombo In New WebControl.WebCombo() {Me.txt_Fixed_Assets, Me.txt_inventories, Me.txt_loan_gvn_tkn_com, Me.txt_sec_301, Me.txt_accpt_public_dep, Me.txt_maint_cost_rcrd, Me.txt_statutory_dues, Me.txt_end_use_borrwd_fund, Me.txt_spl_sttue_chit_fund_comp, Me.txt_nidhi_benefit_fund_spl_aspect, Me.txt_FinComp_spl_aspect, Me.txt_term_loan, Me.txt_prefer_allotments, Me.txt_disclr_end_use_funds, Me.txt_others}
                        cmbItem.Tag = 0
                    Next
                End If
            End If
        End If
        ds_data = Nothing
    End Sub

    ''' <summary>
    ''' Fills oBLLGeneralInfo.Data_GeneralInfo, so the caller must have created oBLLGeneralInfo
    ''' first and must call InsertFromAudComent afterwards to persist it. CInt of a Tag that was
    ''' never set gives an ID of 0.
    ''' </summary>
    Private Sub InsertAudComment(ByVal tagname As String)
        oBLLGeneralInfo.Data_GeneralInfo.ID = CInt(Me.rb_WhthrCmpnyOrderAppl_Yes.Tag)
        If rb_WhthrCmpnyOrderAppl_Yes.Checked = True Then
            oBLLGeneralInfo.Data_GeneralInfo.Data = CStr(1)
        Else
            oBLLGeneralInfo.Data_GeneralInfo.Data = CStr(0)
        End If
        oBLLGeneralInfo.Data_GeneralInfo.Fyear = mfinyear
        oBLLGeneralInfo.Data_GeneralInfo.Elementname = tagname
        oBLLGeneralInfo.Data_GeneralInfo.FlagC1 = mFrmtype
        oBLLGeneralInfo.AddGeneralInfo()
    End Sub

    ''' <summary>
    ''' On the worker thread InvokeRequired is True, so Invoke runs FillData on the UI thread and
    ''' blocks the worker until the load finishes.
    ''' </summary>
    Private Sub bkw_filldata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_filldata.DoWork
        If Me.InvokeRequired Then
            Dim o As Object = Me.Invoke(New bb(AddressOf FillData))
        Else
            Dim v As IAsyncResult = Me.BeginInvoke(New bb(AddressOf FillData))
        End If
    End Sub

    Private Sub frm_DetailswrtCompanies_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.bkw_filldata.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Parameterless delegate matching FillData, used only to marshal it onto the UI thread.
    ''' </summary>
    Private Delegate Sub bb()


    ''' <summary>
    ''' Runs only when No becomes checked. If stored comments exist, the user must confirm (the
    ''' default button is No). The code then saves flag 0, deletes the stored comments, resets and
    ''' reloads the drop-downs, and disables the group. Without stored comments the group is simply
    ''' disabled.
    ''' </summary>
    Private Sub CompanyCARO_Yes_No(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_WhthrCmpnyOrderAppl_No.CheckedChanged
        If rb_WhthrCmpnyOrderAppl_No.Checked Then
            If Me.mchk_Del Then
                Dim amsg As DialogResult = MessageBox.Show("Existing details of Auditors comment will be DELETED." & ControlChars.NewLine & "Do you want to continue?", gCall_Source, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If amsg = Windows.Forms.DialogResult.Yes Then
                    oBLLGeneralInfo = New W23ACBLL.GeneralInfo_BLL
                    MsgErrObj = BrasatiaException.BrasatiaException.getNewObject
                    InsertAudComment(Me.grp_CARO.Tag.ToString())
                    ' The comments are deleted only after the flag change has been saved
                    ' successfully.
                    If oBLLGeneralInfo.InsertFromAudComent(gRoc, MsgErrObj) Then
                        DelAudComment()
                        AudCommentShow()
                        FillDetails()
                        Me.grp_AudComment.Enabled = False
                    End If
                    oBLLGeneralInfo = Nothing
                End If
            Else
                Me.grp_AudComment.Enabled = False
            End If
        End If
    End Sub
    Private Sub DelAudComment()
        frmWait = New frm_wait
        frmWait.Show()
        Application.DoEvents()
        MsgErrObj = BrasatiaException.BrasatiaException.getNewObject
        oBLLAuditorcomment = New W23ACBLL.AuditorComment_BLL()
        ' Only the comments of the year worked on are deleted, as the flag is saved for that year.
        If oBLLAuditorcomment.DeleteRec(mfinyear, mFrmtype, gRoc) Then
            oBLLAuditorcomment = Nothing
            frmWait.Close()
            MessageBox.Show("Records deleted successfully!", gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frmWait.Close()
            MessageBox.Show(MsgErrObj.DatabaseError, gCall_Source, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    ''' <summary>
    ''' Re-enables the answer group that the No path disabled.
    ''' </summary>
    Private Sub CompanyCARO_Yes(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_WhthrCmpnyOrderAppl_Yes.CheckedChanged
        Me.grp_AudComment.Enabled = True
    End Sub
End Class
