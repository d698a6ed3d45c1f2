Imports System.Data.SqlClient
Imports Brasatia.Web.WebUtil23AC
Imports W23ACBLL
Imports W23ACEntity
Imports BrasatiaException.BrasatiaException
Imports WebUtilCs
Partial Public Class frm_SharePaymentDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so handlers can attach to them with Handles clauses.
    ''' The methods below switch between add and update mode by toggling GroupBox1, GroupBox4,
    ''' Label10, the two radio buttons and lblTotalAmount by name.
    ''' </summary>
    Friend WithEvents gpnlTitle As UIComponents.GradientPanel
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents dgvPaymentDetail As GenericDataGridView.GenericDataGridView
    Friend WithEvents txtAllotmentSerialNo As WebControl.WebTextBox
    Friend WithEvents lblMemberName As System.Windows.Forms.Label
    ''' <summary>
    ''' ItemData at the selected index holds the allotment id. The ReturnRecord branch and the
    ''' payment-detail query both read the id from here.
    ''' </summary>
    Friend WithEvents cmbVoucherNo As WebControl.WebCombo
    Friend WithEvents lblErrorNote As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dtpPayDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpResolutionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckbEditPDA As System.Windows.Forms.CheckBox
    Friend WithEvents ckbEditPayDate As System.Windows.Forms.CheckBox
    Friend WithEvents ckbAllowEditing As System.Windows.Forms.CheckBox
    Friend WithEvents dtpEndPDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStartPDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckbUserFind4 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbUserFind3 As System.Windows.Forms.CheckBox
    Friend WithEvents rbtDearnessalllowance As System.Windows.Forms.RadioButton
    Friend WithEvents rbtDividend As System.Windows.Forms.RadioButton
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As WebControl.WebTextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPercentage As WebControl.WebTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' Only SetUpdateModeControls writes this label. It builds the text from the dicTrustAmount
    ''' entries with keys 1 to 5.
    ''' </summary>
    Friend WithEvents lblTotalAmount As System.Windows.Forms.Label
    Friend WithEvents chkTrustStatus As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgvtxtBankName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtxtBranchName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtxtTrustType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtxtPercentage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtxtPayMode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtxtPayAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtxtCheckNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtxtReceiptNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtxtCheckDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtxtVoucherNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvtxtAccVoucherID As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' The body reads neither FrmType nor Id, so every call does the same reset: format the
    ''' controls, set the grid headings, empty the grid, reload the voucher combo and reload the
    ''' trust holder data. Any exception stops the remaining steps without a message.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String, ByVal Id As Integer)
        Try
            SetFormattedControl(Me)
            dgv_SetHeadding()
            dgvPaymentDetail.Rows.Clear()
            Cmb_Load()
            Load_TrustHolderData()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Despite the name, this handles the form's Load event, so the form is maximised once when it
    ''' is first shown.
    ''' </summary>
    Private Sub MMDForm_WindowStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Takes an enmAction value and runs that action's sequence of reset, load and mode-setting
    ''' steps. Exceptions are caught and dropped, so a failing step silently skips every step after
    ''' it in the same branch.
    ''' </summary>
    Private Sub Get_Form_Data(ByVal FunctionReq As Integer)
        Dim gint_Allotment_id As Integer
        Try
            Select Case FunctionReq
                Case clsMbp1Shareholder.enmAction.Add
                    dgv_SetHeadding()
                    ClearAllControls()
                    ' Setting the dictionary to Nothing marks that no update request is pending.
                    ' SetUpdateModeControls recreates it before it re-enters this method with
                    ' Update.
                    sharealotobject = Nothing
                    Cmb_Load()
                    Load_TrustHolderData()
                    OptTransactionMode()
                    Load_TrustHolderPaidRecieptData()
                    ChkdgvPaymentDetail_CellClick()
                    DisableLabel()
                    DisableTextBox()
                Case clsMbp1Shareholder.enmAction.Update
                    dgv_SetHeadding()
                    ClearAllControls()
                    sharealotobject = Nothing
                    ' This branch only resets and raises the flag. It must never call
                    ' SetUpdateModeControls, because that method calls Get_Form_Data with Update,
                    ' and the two would recurse without end.
                    bln_Update_Mode = True
                Case clsMbp1Shareholder.enmAction.ReturnRecord
                    dgv_SetHeadding()
                    ClearAllControls()
                    sharealotobject = Nothing
                    ' With no voucher selected, this assignment is skipped, and the check below
                    ' uses whatever gint_Allotment_id already holds.
                    If cmbVoucherNo.SelectedIndex > -1 Then
                        gint_Allotment_id = CInt(cmbVoucherNo.ItemData(cmbVoucherNo.SelectedIndex))
                    End If
                    ' The reload below runs only for a positive allotment id. A value of zero or
                    ' less leaves the form in its cleared state.
                    If gint_Allotment_id > 0 Then
                        ClearAllControls()
                        sharealotobject = Nothing
                        SetFormEnableDisable()
                        ChkdgvPaymentDetail_CellClick()
                        DisableLabel()
                        DisableTextBox()
                        ResetAmountLabels()
                        ' These loaders share the allotment id and run in sequence.
                        ' CalculateTotalAmount comes after the payment detail is loaded, and the
                        ' mode is then decided from the same allotment.
                        Get_Trust_Data(gint_Allotment_id)
                        Load_AllotmentDetail(gint_Allotment_id)
                        Dim dblPayModeVoucher As Double = PayModeVSaccVoucherId(gint_Allotment_id)
                        Load_VoucherWholeData(gint_Allotment_id)
                        Load_PaymentDetail(gint_Allotment_id)
                        CalculateTotalAmount()
                        ' CheckUpdateMode has to run before SetUpdateModeControls, because that
                        ' method branches on bln_Update_Mode. SetGridColumnState runs last, after
                        ' the mode is settled.
                        bln_Update_Mode = CheckUpdateMode(gint_Allotment_id)
                        SetUpdateModeControls()
                        SetGridColumnState()
                    End If
                Case clsMbp1Shareholder.enmAction.Delete
                    ' Deleting is handed off entirely to GetDelRecord, with no reset of the
                    ' controls here.
                    GetDelRecord()
                Case clsMbp1Shareholder.enmAction.Save
                Case clsMbp1Shareholder.enmAction.Cancel
                    dgv_SetHeadding()
                    ClearAllControls()
                    sharealotobject = Nothing
                    DisableTextBox()
                Case clsMbp1Shareholder.enmAction.Close
                    Me.Close()
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Queries the payment detail list for Ahh_ResolutionDate and the selected voucher's allotment
    ''' id, then stores the result in gdtGetPaghanDetail. A fresh error handler and BLL object are
    ''' created on each call, and the BLL reference is released afterwards. No Handles clause is
    ''' attached, so it runs only when called. There is no Try block, so callers must make sure a
    ''' voucher is selected, and any failure propagates to them.
    ''' </summary>
    Private Sub cmb_voucherNoSelectedIndexChanged()
        Dim gdtGetPaghanDetail As Object
        Dim oErrorHandler As BrasatiaException.BrasatiaException
        Dim objShareAllotment_MBP1_BLL As ShareAllotment_MBP1_BLL
        oErrorHandler = BrasatiaException.BrasatiaException.getNewObject()
        objShareAllotment_MBP1_BLL = New ShareAllotment_MBP1_BLL()
        gdtGetPaghanDetail = objShareAllotment_MBP1_BLL.NewGetDataListPaymentDetail(Ahh_ResolutionDate, CInt(cmbVoucherNo.ItemData(cmbVoucherNo.SelectedIndex)))
        objShareAllotment_MBP1_BLL = Nothing

    End Sub

    ''' <summary>
    ''' Sets the radio buttons and group enablement for the current bln_Update_Mode. In update mode
    ''' it re-enters Get_Form_Data with Update. It then appends the positive trust amounts to
    ''' lblTotalAmount and empties dicTrustAmount.
    ''' </summary>
    Private Sub SetUpdateModeControls()
        Dim int_ActionReq As Object
        Try
            lblTotalAmount.Text = ""
            ' Update mode selects the dividend option and locks GroupBox1 and GroupBox4, so the
            ' user cannot change these inputs.
            If bln_Update_Mode Then
                rbtDividend.Checked = True
                rbtDearnessalllowance.Checked = False
                GroupBox4.Enabled = False
                Label10.Text = ""
                GroupBox1.Enabled = False
                If sharealotobject Is Nothing Then
                    sharealotobject = New Dictionary(Of Integer, Integer)
                End If
                ' A single (1, 1) entry makes the Count check below pass. Get_Form_Data with
                ' Update then sets sharealotobject back to Nothing and sets bln_Update_Mode to
                ' True.
                sharealotobject.Clear()
                sharealotobject.Add(1, 1)
                If sharealotobject IsNot Nothing Then
                    If sharealotobject.Count > 0 Then
                        int_ActionReq = clsMbp1Shareholder.enmAction.Update
                        Get_Form_Data(int_ActionReq)
                    End If
                End If
            Else
                ' Add mode selects the dearness allowance option and unlocks both groups for
                ' entry.
                rbtDividend.Checked = False
                rbtDearnessalllowance.Checked = True
                GroupBox4.Enabled = True
                Label10.Text = ""
                GroupBox1.Enabled = True
            End If
            ' Keys 1 to 5 are checked in order, and each value is appended only when Val of it is
            ' above zero. For example, with {1: "500", 3: "0"}, key 1 appends "500", key 3 is
            ' skipped because Val("0") is 0, and the label reads "500". Because the separator is
            ' an empty string, two positive amounts such as "500" and "200" run together as
            ' "500200".
            If dicTrustAmount.ContainsKey(1) Then
                If Val(dicTrustAmount(1)) > 0 Then
                    lblTotalAmount.Text = lblTotalAmount.Text & "" & dicTrustAmount(1).ToString()
                End If
            End If
            If dicTrustAmount.ContainsKey(2) Then
                If Val(dicTrustAmount(2)) > 0 Then
                    lblTotalAmount.Text = lblTotalAmount.Text & "" & dicTrustAmount(2).ToString()
                End If
            End If
            If dicTrustAmount.ContainsKey(3) Then
                If Val(dicTrustAmount(3)) > 0 Then
                    lblTotalAmount.Text = lblTotalAmount.Text & "" & dicTrustAmount(3).ToString()
                End If
            End If
            If dicTrustAmount.ContainsKey(4) Then
                If Val(dicTrustAmount(4)) > 0 Then
                    lblTotalAmount.Text = lblTotalAmount.Text & "" & dicTrustAmount(4).ToString()
                End If
            End If
            If dicTrustAmount.ContainsKey(5) Then
                If Val(dicTrustAmount(5)) > 0 Then
                    lblTotalAmount.Text = lblTotalAmount.Text & "" & dicTrustAmount(5).ToString()
                End If
            End If
            ' Clearing here means each set of amounts is shown only once. A second call shows
            ' nothing unless dicTrustAmount has been filled again.
            dicTrustAmount.Clear()
        Catch ex As Exception
        End Try
    End Sub
End Class
