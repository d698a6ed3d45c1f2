Imports W23ACBLL
Imports W23ACEntity
Imports BrasatiaException

Imports WebControl
Imports RegistrationCommn
Imports NORROTIA.WebUtil23AC


''' <summary>
''' Data-entry form for the per-year answers, built on the controls laid out in the designer partial
''' class. The combined answer is saved through GeneralInfo_BLL, keyed on grp_CARO.Tag; the nine
''' detail answers are saved through AuditorComment_BLL, keyed on each label's Tag. Loading runs
''' filldata on the UI thread by way of the background worker, and saving reloads the stored values
''' afterwards.
''' </summary>
Public Class frm_DetailswrtCompaniesNew

#Region "Variables"
    ''' <summary>
    ''' Financial year set by SendOption and sent with every read and write; it stays 0 if
    ''' SendOption was never called.
    ''' </summary>
    Dim FYear As Integer
    ''' <summary>
    ''' Wait dialog shared by load, save and delete; each path creates, shows and closes its own
    ''' instance.
    ''' </summary>
    Dim obj_frmwait As frm_wait
    Dim objWebEx As BrasatiaException.BrasatiaException
    Dim obj_AudComent As AuditorComment_BLL
    Dim obj_GenInfo As GeneralInfo_BLL
    ''' <summary>
    ''' Auditor-comment rows read by Loadperviousvalue and used by LoadComment; it is set back to
    ''' Nothing once loading ends.
    ''' </summary>
    Dim MyDs As DataSet
    ''' <summary>
    ''' Form type passed by the caller and sent with every read, write and delete, so that different
    ''' screens keep separate rows.
    ''' </summary>
    Dim strFrmType As String
    Dim info_ds As DataSet
    ''' <summary>
    ''' True when the last reload found stored detail rows; only the No handler reads it, to decide
    ''' whether to ask before deleting.
    ''' </summary>
    Dim flag1 As Boolean
#End Region

    ''' <summary>
    ''' Lets the worker's DoWork marshal filldata onto the UI thread.
    ''' </summary>
    Private Delegate Sub FillDataCallback()

#Region "Methods"
    ''' <summary>
    ''' Must be called before the form loads, because filldata and every save read FYear and
    ''' strFrmType.
    ''' </summary>
    Public Sub SendOption(ByVal FrmType As String)
        EP(Me)
        FYear = Get_FinancialYear()
        Me.strFrmType = FrmType
    End Sub
    ''' <summary>
    ''' Fills the combos first and then loads the stored values; the DoEvents calls let the wait
    ''' dialog paint while the UI thread is busy.
    ''' </summary>
    Private Sub filldata()

        obj_frmwait = New frm_wait
        obj_frmwait.Show()
        Application.DoEvents()


        Loadobject()
        Call Loadperviousvalue()
        obj_frmwait.Close()
        Application.DoEvents()

        obj_frmwait.Dispose()
        Application.DoEvents()

    End Sub
    Private Sub Loadobject()

        Call FillInfoOnCombo(txt_Fixed_Assets)
        Call FillInfoOnCombo(txt_inventories)
        Call FillInfoOnCombo(txt_loan_gvn_tkn_com)
        Call FillInfoOnCombo(txt_accpt_public_dep)
        Call FillInfoOnCombo(txt_maint_cost_rcrd)
        Call FillInfoOnCombo(txt_statutory_dues)
        Call FillInfoOnCombo(txt_term_loan)
        Call FillInfoOnCombo(txt_prefer_allotments)
        Call FillInfoOnCombo(txt_others)

    End Sub
    ''' <summary>
    ''' Items and ItemData are filled in the same order, so one index points to the same answer in
    ''' both lists. Index 0 is blank and means unanswered. For example, picking "No" gives
    ''' SelectedIndex 2, and insert_Audcomntdata then reads ItemData(2), which is "No".
    ''' </summary>
    Private Sub FillInfoOnCombo(ByRef cmb As WebCombo)
        cmb.ItemData.Clear()
        cmb.Items.Clear()

        Dim o1, o2, o3, o4, o5, o6, o7, o8, o9, o10 As Integer

        o1 = cmb.Items.Add("")
        o2 = cmb.ItemData.Add("")
        o3 = cmb.Items.Add("Yes")
        o4 = cmb.ItemData.Add("Yes")
        o5 = cmb.Items.Add("No")
        o6 = cmb.ItemData.Add("No")
        o7 = cmb.Items.Add("Not Applicable")
        o8 = cmb.ItemData.Add("Not Applicable")
        o9 = cmb.Items.Add("Not Provided")
        o10 = cmb.ItemData.Add("Not Provided")
        cmb.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' For Yes, the general-info row is written first and the nine detail rows only after it
    ''' succeeds. For No, only the general-info row is written, with Data 2, and no detail rows are
    ''' saved.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        objWebEx = BrasatiaException.BrasatiaException.getNewObject
        obj_GenInfo = New GeneralInfo_BLL

        If rb_WhthrCmpnyOrderAppl_Yes.Checked = True Then
            ' Nothing is written for Yes unless every combo has an answer.
            If Validation() = True Then
                obj_frmwait = New frm_wait
                obj_frmwait.Show()
                Application.DoEvents()


                ' grp_CARO.Tag is the element name that Fillupdata later searches for, so the two
                ' must keep the same value.
                insert_Audcomntdata(grp_CARO.Tag.ToString)

                ' savedata closes the wait dialog and shows its own success or error message.
                If obj_GenInfo.InsertFromAudComent(GetConstr, objWebEx) = True Then
                    Call savedata()

                Else

                    obj_frmwait.Close()
                    Application.DoEvents()

                    Dim dr As Windows.Forms.DialogResult
                    dr = MessageBox.Show(objWebEx.DatabaseError, AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                obj_GenInfo = Nothing
                obj_frmwait.Dispose()
                Application.DoEvents()

            End If
        Else

            insert_Audcomntdata(grp_CARO.Tag.ToString)

            If obj_GenInfo.InsertFromAudComent(GetConstr, objWebEx) = True Then
                Call Fillupdata()
                obj_frmwait.Close()
                Application.DoEvents()
                Dim dr As Windows.Forms.DialogResult
                dr = MessageBox.Show("Data Save Succesfully.", AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else

                obj_frmwait.Close()
                Application.DoEvents()
                Dim dr As Windows.Forms.DialogResult
                dr = MessageBox.Show(objWebEx.DatabaseError, AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Checks the combos in screen order and stops at the first one still on index 0, where it
    ''' shows a message and moves focus there. For example, if Fixed Assets is answered but
    ''' Inventories is blank, the Inventories message appears and the function returns False. It
    ''' returns True only when all nine are past index 0.
    ''' </summary>
    Private Function Validation() As Boolean
        Dim Flag As Boolean = False
        If txt_Fixed_Assets.SelectedIndex = 0 Then
            MessageBox.Show("provide data in Fixed Assets ", AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_Fixed_Assets.Focus()
        ElseIf txt_inventories.SelectedIndex = 0 Then
            Dim result As Windows.Forms.DialogResult
            result = MessageBox.Show("provide data in Inventories ", AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_inventories.Focus()
        ElseIf txt_loan_gvn_tkn_com.SelectedIndex = 0 Then
            Dim result As Windows.Forms.DialogResult
            result = MessageBox.Show("provide data in Loans Given Taken from companies ", AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_loan_gvn_tkn_com.Focus()
        ElseIf txt_accpt_public_dep.SelectedIndex = 0 Then
            Dim result As Windows.Forms.DialogResult
            result = MessageBox.Show("provide data in Accept public deposit", AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_accpt_public_dep.Focus()
        ElseIf txt_maint_cost_rcrd.SelectedIndex = 0 Then
            Dim result As Windows.Forms.DialogResult
            result = MessageBox.Show("provide data in maintianing cost record", AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_maint_cost_rcrd.Focus()
        ElseIf txt_statutory_dues.SelectedIndex = 0 Then
            Dim result As Windows.Forms.DialogResult
            result = MessageBox.Show("provide data in Statutory dues", AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_statutory_dues.Focus()
        ElseIf txt_term_loan.SelectedIndex = 0 Then
            Dim result As Windows.Forms.DialogResult
            result = MessageBox.Show("provide data in Term loan", AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_term_loan.Focus()
        ElseIf txt_prefer_allotments.SelectedIndex = 0 Then
            Dim result As Windows.Forms.DialogResult
            result = MessageBox.Show("provide data in Preference allotments", AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_prefer_allotments.Focus()
        ElseIf txt_others.SelectedIndex = 0 Then
            MessageBox.Show("provide data in Others ", AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_others.Focus()
        Else
            Flag = True
            Return Flag

        End If
        Return Flag

    End Function
    ''' <summary>
    ''' Adds one comment for each combo to obj_AudComent and then sends them all with a single
    ''' Insert call. On success it clears the combos and reloads, so the new row IDs end up in the
    ''' combo Tags.
    ''' </summary>
    Private Sub savedata()
        '''''Insert Audit Comment =====================================================================
        obj_AudComent = New AuditorComment_BLL

        insert_Audcomntdata(lbl_fixed_assets.Tag.ToString, txt_Fixed_Assets)
        insert_Audcomntdata(lbl_inventories.Tag.ToString, txt_inventories)
        insert_Audcomntdata(lbl_loan_gvn_tkn_com.Tag.ToString, txt_loan_gvn_tkn_com)
        insert_Audcomntdata(lbl_accpt_public_dep.Tag.ToString, txt_accpt_public_dep)
        insert_Audcomntdata(lbl_maint_cost_rcrd.Tag.ToString, txt_maint_cost_rcrd)
        insert_Audcomntdata(lbl_statutory_dues.Tag.ToString, txt_statutory_dues)
        insert_Audcomntdata(lbl_term_loan.Tag.ToString, txt_term_loan)
        insert_Audcomntdata(lbl_prefer_allotments.Tag.ToString, txt_prefer_allotments)
        insert_Audcomntdata(lbl_others.Tag.ToString, txt_others)
        'Insert Audit Comment =====================================================================

        If obj_AudComent.Insert(objWebEx, GetConstr) = True Then
            Call Clear_textbox()
            Call Loadperviousvalue()
            obj_frmwait.Close()
            Application.DoEvents()
            Dim dr As Windows.Forms.DialogResult
            dr = MessageBox.Show("Data Save Succesfully.", AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            obj_frmwait.Close()
            Application.DoEvents()
            MessageBox.Show(objWebEx.DatabaseError, AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        obj_AudComent = Nothing
    End Sub
    ''' <summary>
    ''' Each combo's Tag holds the stored row ID set by LoadComment, or "0" when it has none. The
    ''' comment text and the selected ItemData entry are both recorded. obj_AudComent must already
    ''' exist when this is called.
    ''' </summary>
    Private Sub insert_Audcomntdata(ByVal Audcomnt As String, ByVal crbox As WebControl.WebCombo)

        obj_AudComent.Data_AuditorCmt.Id = ConvertNull_EmptyStr(crbox.Tag, "0")
        obj_AudComent.Data_AuditorCmt.comments = crbox.Text
        obj_AudComent.Data_AuditorCmt.TagName = Audcomnt
        obj_AudComent.Data_AuditorCmt.Fyear = FYear
        ' Reads ItemData at SelectedIndex, which depends on Items and ItemData staying aligned as
        ' FillInfoOnCombo builds them.
        obj_AudComent.Data_AuditorCmt.FlagC1 = Get_Value(crbox.ItemData.Item(crbox.SelectedIndex))
        obj_AudComent.Data_AuditorCmt.frmtype = Me.strFrmType
        obj_AudComent.AddAuditorComment()

    End Sub
    ''' <summary>
    ''' Sets every combo back to the blank answer. Combo Tags are left as they are; the reload that
    ''' follows overwrites them.
    ''' </summary>
    Private Sub Clear_textbox()

        txt_others.SelectedIndex = 0
        txt_prefer_allotments.SelectedIndex = 0
        txt_term_loan.SelectedIndex = 0
        txt_statutory_dues.SelectedIndex = 0
        txt_maint_cost_rcrd.SelectedIndex = 0
        txt_accpt_public_dep.SelectedIndex = 0
        txt_loan_gvn_tkn_com.SelectedIndex = 0
        txt_inventories.SelectedIndex = 0
        txt_Fixed_Assets.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Takes the first AuditorComment row whose Tagname matches and puts its Comment and ID into
    ''' the combo. With no match, the Text is set empty and the Tag set to 0, so a later save sends
    ''' Id 0 for it.
    ''' </summary>
    Private Sub LoadComment(ByVal str As String, ByRef crbox As WebCombo)
        ' The tag text is joined straight into the Select filter, so a single quote in it would
        ' break the filter expression.
        Dim rowsAudComment() As DataRow = MyDs.Tables("AuditorComment").Select("Tagname='" & str.Trim & "'")
        Dim audValue As String = ""
        Dim ID As Integer = 0
        If rowsAudComment.Length > 0 Then
            audValue = ConvertNull_EmptyStr(rowsAudComment(0)("comments"), "")
            ID = ConvertNull_EmptyStr(rowsAudComment(0)("ID"), "0")
        End If
        crbox.Text = audValue
        crbox.Tag = ID

    End Sub
    ''' <summary>
    ''' Sets the Yes/No radios from the stored Data value: 1 checks Yes, 2 checks No, and any
    ''' other value leaves the radios unchanged. The row ID goes into the Yes radio's Tag, where the
    ''' one-argument insert_Audcomntdata reads it back.
    ''' </summary>
    Private Sub Fillupdata()
        obj_GenInfo = New GeneralInfo_BLL
        info_ds = obj_GenInfo.GetData(FYear, GetConstr(), strFrmType)
        obj_GenInfo = Nothing
        If Not info_ds Is Nothing Then
            If Not info_ds.Tables("tblGeneralInfo") Is Nothing Then
                Dim rows() As DataRow = info_ds.Tables("tblGeneralInfo").Select("Elementname='" & Me.grp_CARO.Tag.ToString & "'")
                If rows.Length > 0 Then
                    ' Checking No here raises the No handler. At the first load flag1 is still
                    ' False at this point, so the group is only disabled and no prompt appears.
                    If ConvertNull_EmptyStr(rows(0)("Data"), "0") = 1 Then
                        Me.rb_WhthrCmpnyOrderAppl_Yes.Checked = True
                    ElseIf ConvertNull_EmptyStr(rows(0)("Data"), "0") = 2 Then
                        Me.rb_WhthrCmpnyOrderAppl_No.Checked = True
                    End If
                    rb_WhthrCmpnyOrderAppl_Yes.Tag = rows(0)("ID")
                End If
            End If
        End If
        info_ds = Nothing

    End Sub
    ''' <summary>
    ''' Fillupdata runs before flag1 is set, so the radio state is restored before the detail rows
    ''' are known. The combos are only refilled when at least one AuditorComment row exists;
    ''' otherwise they keep their current selection.
    ''' </summary>
    Private Sub Loadperviousvalue()
        Call fillupdata()

        obj_AudComent = New AuditorComment_BLL
        MyDs = obj_AudComent.GetData(FYear, strFrmType, GetConstr())
        obj_AudComent = Nothing
        If Not MyDs Is Nothing Then
            If Not MyDs.Tables("AuditorComment") Is Nothing Then
                If MyDs.Tables("AuditorComment").Rows.Count > 0 Then
                    flag1 = True
                    Call LoadComment(lbl_fixed_assets.Tag.ToString, txt_Fixed_Assets)
                    Call LoadComment(lbl_inventories.Tag.ToString, txt_inventories)
                    Call LoadComment(lbl_loan_gvn_tkn_com.Tag.ToString, txt_loan_gvn_tkn_com)
                    Call LoadComment(lbl_accpt_public_dep.Tag.ToString, txt_accpt_public_dep)
                    Call LoadComment(lbl_maint_cost_rcrd.Tag.ToString, txt_maint_cost_rcrd)
                    Call LoadComment(lbl_statutory_dues.Tag.ToString, txt_statutory_dues)
                    Call LoadComment(lbl_term_loan.Tag.ToString, txt_term_loan)
                    Call LoadComment(lbl_prefer_allotments.Tag.ToString, txt_prefer_allotments)
                    Call LoadComment(lbl_others.Tag.ToString, txt_others)
                Else
                    flag1 = False
                    For Each cmb As WebCombo In New WebCombo() {txt_Fixed_Assets, txt_inventories, txt_loan_gvn_tkn_com, txt_accpt_public_dep, txt_maint_cost_rcrd, txt_statutory_dues, txt_term_loan, txt_prefer_allotments, txt_others}
                        cmb.Tag = 0
                    Next
                End If
            End If
        End If
        MyDs = Nothing

    End Sub
    ''' <summary>
    ''' Writes the Yes/No answer as 1 or 2 into obj_GenInfo, reusing the ID held in the Yes radio's
    ''' Tag. obj_GenInfo must be created before this is called, and the caller sends the row with
    ''' InsertFromAudComent.
    ''' </summary>
    Private Sub insert_Audcomntdata(ByVal Audcomnt As String)

        obj_GenInfo.Data_GeneralInfo.ID = Me.rb_WhthrCmpnyOrderAppl_Yes.Tag
        If rb_WhthrCmpnyOrderAppl_Yes.Checked = True Then
            obj_GenInfo.Data_GeneralInfo.Data = 1
        Else
            obj_GenInfo.Data_GeneralInfo.Data = 2
        End If
        obj_GenInfo.Data_GeneralInfo.Fyear = FYear
        obj_GenInfo.Data_GeneralInfo.Elementname = Audcomnt
        obj_GenInfo.Data_GeneralInfo.FlagC1 = Me.strFrmType
        obj_GenInfo.AddGeneralInfo()


    End Sub
    ''' <summary>
    ''' DoWork runs on a worker thread, so InvokeRequired is normally True. Invoke then runs
    ''' filldata on the UI thread and the worker waits until it finishes.
    ''' </summary>
    Private Sub bkw_filldata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_filldata.DoWork
        If Me.InvokeRequired Then
            Me.Invoke(New FillDataCallback(AddressOf filldata))
        Else
            Me.BeginInvoke(New FillDataCallback(AddressOf filldata))
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Starts the worker, which loads the combos and stored values after the form is up.
    ''' </summary>
    Private Sub frm_AuditorD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        bkw_filldata.RunWorkerAsync()

    End Sub
    ''' <summary>
    ''' KeyPreview is set in the designer, so Escape closes the form even when a child control has
    ''' focus.
    ''' </summary>
    Private Sub frm_DetailswrtCompaniesNew_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' When No is chosen and stored detail rows exist, the user must confirm. The No answer is then
    ''' saved, the detail rows for this form type are deleted, and the screen is cleared and
    ''' reloaded. If the user declines, the No radio stays checked and the group stays enabled. With
    ''' no stored rows, the group is only disabled.
    ''' </summary>
    Private Sub rb_WhthrCmpnyOrderAppl_No_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_WhthrCmpnyOrderAppl_No.CheckedChanged
        If rb_WhthrCmpnyOrderAppl_No.Checked = True Then
            If flag1 = True Then
                Dim dr As Windows.Forms.DialogResult
                dr = MessageBox.Show("Previous data will be deletec.Are you sure to cleare the data ?", AssemblyTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                If dr = Windows.Forms.DialogResult.Yes Then
                    obj_GenInfo = New GeneralInfo_BLL
                    objWebEx = BrasatiaException.BrasatiaException.getNewObject
                    insert_Audcomntdata(grp_CARO.Tag.ToString)
                    If obj_GenInfo.InsertFromAudComent(GetConstr, objWebEx) = True Then
                        Call RecustAudCommentBy()
                        Call Clear_textbox()
                        Call Loadperviousvalue()
                        ' The group is disabled only after a successful save, so that the detail
                        ' combos cannot be edited while the answer is No.
                        Me.grp_AudComment.Enabled = False
                    End If
                    obj_GenInfo = Nothing
                End If
            Else
                Me.grp_AudComment.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes the AuditorComment rows of the year and form type through DeleteRec, then reports
    ''' the result in a message box. The caller reloads afterwards.
    ''' </summary>
    Private Sub RecustAudCommentBy()
        obj_frmwait = New frm_wait
        obj_frmwait.Show()
        Application.DoEvents()

        objWebEx = BrasatiaException.BrasatiaException.getNewObject
        obj_AudComent = New AuditorComment_BLL

        If obj_AudComent.DeleteRec(FYear, strFrmType, GetConstr) Then
            obj_AudComent = Nothing
            obj_frmwait.Close()
            Dim dr As Windows.Forms.DialogResult
            dr = MessageBox.Show("Date Delete Succefuly", AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            obj_frmwait.Close()
            Dim dr As Windows.Forms.DialogResult
            dr = MessageBox.Show(objWebEx.DatabaseError, AssemblyTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Choosing Yes enables the detail group again, without reloading or saving anything.
    ''' </summary>
    Private Sub rb_WhthrCmpnyOrderAppl_Yes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_WhthrCmpnyOrderAppl_Yes.CheckedChanged
        Me.grp_AudComment.Enabled = True
    End Sub

    'Close this Windows 
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
        Me.Close()
        Me.Hide()
        goFrmBSNotes.frm_DetailedProfitLoss()

    End Sub
    ''' <summary>
    ''' Which screen opens depends on whether Get_FinancialYear returns 0.
    ''' </summary>
    Private Sub btn_Previous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Previous.Click
        Me.Close()
        Me.Hide()
        If Get_FinancialYear() = 0 Then
            goFrmBSNotes.Open_frm_DetlSpecBnkNotes()
        Else
            goFrmBSNotes.Frm_ShareCapital()
        End If

    End Sub

End Class
