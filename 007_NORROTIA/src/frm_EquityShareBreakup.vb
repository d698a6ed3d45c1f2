Imports W23ACBLL
Imports BrasatiaException
''' <summary>
''' The eleven category boxes, the shareholder count and the total are each tied to the Tag of a
''' matching label. That Tag holds the element name used both to find the saved row and to label the
''' row on save.
''' </summary>
Public Class frm_EquityShareBreakup

    ''' <summary>
    ''' Each fill_data call creates a new wait window into this field, so the save handler acts on
    ''' the one from its own reload.
    ''' </summary>
    Dim frmwait As frm_wait

    Private WebTextException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Must run before the form loads, because the background worker started in Load reads frmno
    ''' and yr_ended through fill_data.
    ''' </summary>
    Public Sub SendOption(ByVal frmtype As String)
        Call CenterForm(Me)
        frmno = frmtype
        yr_ended = YearId()

    End Sub
    ''' <summary>
    ''' Passed to GetData when loading and stored as FrmType on every saved row, so loading and
    ''' saving use the same form type.
    ''' </summary>
    Private frmno As String
    Private yr_ended As Integer
    ''' <summary>
    ''' Created just before a load or a save and set to Nothing afterwards; add_data relies on the
    ''' save handler having created it first.
    ''' </summary>
    Dim eq_bll As EquityShareBreakup_BLL
    ''' <summary>
    ''' Holds the loaded rows only while fill_data runs; display_data reads it, and it is set to
    ''' Nothing once all boxes are filled.
    ''' </summary>
    Dim Ds As DataSet

    Private Delegate Sub FillDataInvoker()

    ''' <summary>
    ''' On the worker thread InvokeRequired is true, so Invoke runs fill_data on the UI thread and
    ''' holds the worker until it returns; the controls are only touched from the UI thread.
    ''' </summary>
    Private Sub bkw_filldata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_filldata.DoWork
        If Me.InvokeRequired Then
            Me.Invoke(New FillDataInvoker(AddressOf fill_data))
        Else
            Me.BeginInvoke(New FillDataInvoker(AddressOf fill_data))
        End If

    End Sub

    Private Sub fill_data()
        frmwait = New frm_wait
        frmwait.Show()
        Application.DoEvents()

        eq_bll = New EquityShareBreakup_BLL
        Ds = eq_bll.GetData(yr_ended, Company_Id, frmno)
        eq_bll = Nothing

        ' The category boxes are filled before the total. Each one fires TextChanged and
        ' cal_amount, then the stored total overwrites the computed one. If no total row exists,
        ' the computed sum stays.
        Call display_data(lbl_frmCntrlStGovt.Tag.ToString, txt_frmCntrlStGovt)
        Call display_data(lbl_frmGovtCmp.Tag.ToString, txt_frmGovtCmp)
        Call display_data(lbl_frmPubFinCmp.Tag.ToString, txt_frmPubFinCmp)
        Call display_data(lbl_frmNtnOthBnk.Tag.ToString, txt_frmNtnOthBnk)
        Call display_data(lbl_frmMutFunds.Tag.ToString, txt_frmMutFunds)
        Call display_data(lbl_frmVenCap.Tag.ToString, txt_frmVenCap)
        Call display_data(lbl_frmFrgnHld.Tag.ToString, txt_frmFrgnHld)
        Call display_data(lbl_frmBodCorp.Tag.ToString, txt_frmBodCorp)
        Call display_data(lbl_frmDirRelDir.Tag.ToString, txt_frmDirRelDir)
        Call display_data(lbl_frmOth50ShHld.Tag.ToString, txt_frmOth50ShHld)
        Call display_data(lbl_frmOthers.Tag.ToString, txt_frmOthers)
        Call display_data(lbl_frmTtlNoShrHld.Tag.ToString, txt_frmTtlNoShrHld)
        Call display_data(lbl_frmTotal.Tag.ToString, txt_frmTotal)
        frmwait.Close()
        Application.DoEvents()
        frmwait.Dispose()
        Application.DoEvents()
        Ds = Nothing


    End Sub

    ''' <summary>
    ''' Takes the first row of the Equity table whose Element equals the given name. A null Amount
    ''' shows as 0, and the row's Id goes into the box's Tag for add_data. If nothing matches, the
    ''' box keeps its current text and Tag.
    ''' </summary>
    Private Sub display_data(ByVal Element As String, ByVal txt As System.Windows.Forms.TextBox)

        Dim amount As Double = 0.0
        If Ds IsNot Nothing Then
            If Ds.Tables("Equity") IsNot Nothing Then
                If Ds.Tables("Equity").Rows.Count > 0 Then
                    Dim dr() As DataRow
                    ' The element name is placed inside single quotes in the filter, so it has to
                    ' match the Element column exactly.
                    dr = Ds.Tables("Equity").Select("ElementName='" & Element & "'")

                    If dr.Length > 0 Then
                        amount = CDbl(CheckNull(dr(0)("Amount"), "0"))
                        txt.Text = amount.ToString
                        txt.Tag = CheckNull(dr(0)("Id"), "0")

                    End If

                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Reuses the one Data_Equity object on eq_bll for every box; AddEquityList is called straight
    ''' after filling it, before the next box overwrites it. A Tag that was never set gives
    ''' CInt(Nothing) = 0 as the Id.
    ''' </summary>
    Private Sub add_data(ByVal Element As String, ByVal txt As System.Windows.Forms.TextBox)
        eq_bll.Data_Equity.Id = CInt(txt.Tag)
        ' A blank box is saved as 0; text that is no number is read by Val, as the total check reads it.
        eq_bll.Data_Equity.Amount = If(IsNumeric(txt.Text), CDbl(txt.Text), Val(CheckNull(txt.Text, "0")))
        eq_bll.Data_Equity.ElementName = Element
        eq_bll.Data_Equity.Fyear = yr_ended
        eq_bll.Data_Equity.FrmType = frmno
        eq_bll.AddEquityList()

    End Sub


    Private Function is_data() As Boolean
        is_data = True
        ' Val reads the leading number and returns 0 for blank text. "100" passes, while "99.5" or
        ' a blank total stops the save and moves focus to the total.
        If Val(txt_frmTotal.Text) <> 100 Then
            is_data = False
            MessageBox.Show("Total of the equity share breakup must be 100.", _
            MessageCaption, MessageBoxButtons.OK, _
            MessageBoxIcon.Exclamation)
            Dim bln_focuswork As Boolean = txt_frmTotal.Focus()

        End If

    End Function

    Private Sub btn_save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If is_data() Then
            eq_bll = New EquityShareBreakup_BLL
            WebTextException = BrasatiaException.BrasatiaException.getNewObject()

            Call add_data(lbl_frmCntrlStGovt.Tag.ToString, txt_frmCntrlStGovt)
            Call add_data(lbl_frmGovtCmp.Tag.ToString, txt_frmGovtCmp)
            Call add_data(lbl_frmPubFinCmp.Tag.ToString, txt_frmPubFinCmp)
            Call add_data(lbl_frmNtnOthBnk.Tag.ToString, txt_frmNtnOthBnk)
            Call add_data(lbl_frmMutFunds.Tag.ToString, txt_frmMutFunds)
            Call add_data(lbl_frmVenCap.Tag.ToString, txt_frmVenCap)
            Call add_data(lbl_frmFrgnHld.Tag.ToString, txt_frmFrgnHld)
            Call add_data(lbl_frmBodCorp.Tag.ToString, txt_frmBodCorp)
            Call add_data(lbl_frmDirRelDir.Tag.ToString, txt_frmDirRelDir)
            Call add_data(lbl_frmOth50ShHld.Tag.ToString, txt_frmOth50ShHld)
            Call add_data(lbl_frmOthers.Tag.ToString, txt_frmOthers)
            Call add_data(lbl_frmTtlNoShrHld.Tag.ToString, txt_frmTtlNoShrHld)
            ' The shareholder count is saved as its own element and is not part of the total that
            ' is checked.
            Call add_data(lbl_frmTotal.Tag.ToString, txt_frmTotal)

            ' On success the boxes are cleared and reloaded from the database, so the text and
            ' Tags show what was stored, including the Ids of new rows.
            If eq_bll.Insert(Company_Id, WebTextException) Then
                Call clear_data()
                Call fill_data()

                frmwait.Close()
                Application.DoEvents()
                MessageBox.Show("Data saved successfully.", MessageCaption, _
                     MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                frmwait.Close()
                Application.DoEvents()
                MessageBox.Show(WebTextException.DatabaseError, _
                                                             MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            eq_bll = Nothing

            frmwait.Dispose()
            Application.DoEvents()

        End If
    End Sub
    ''' <summary>
    ''' Val makes blank or non-numeric boxes count as 0; for example "40", "35.5" and "24.5" with
    ''' the rest blank give 100. The shareholder count is left out of the sum.
    ''' </summary>
    Private Sub cal_amount()
        txt_frmTotal.Text = Val(txt_frmCntrlStGovt.Text) + Val(txt_frmGovtCmp.Text) + Val(txt_frmPubFinCmp.Text) + Val(txt_frmNtnOthBnk.Text) + Val(txt_frmMutFunds.Text) + Val(txt_frmVenCap.Text) + Val(txt_frmFrgnHld.Text) + Val(txt_frmBodCorp.Text) + Val(txt_frmDirRelDir.Text) + Val(txt_frmOth50ShHld.Text) + Val(txt_frmOthers.Text)

    End Sub
    ''' <summary>
    ''' Each of the eleven category boxes recomputes the total on every change; a new category box
    ''' needs its own handler and a term in cal_amount.
    ''' </summary>
    Private Sub txt_frmCntrlStGovt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_frmCntrlStGovt.TextChanged
        Call cal_amount()
    End Sub
    Private Sub txt_frmPubFinCmp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_frmPubFinCmp.TextChanged
        Call cal_amount()
    End Sub

    Private Sub txt_frmNtnOthBnk_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_frmNtnOthBnk.TextChanged
        Call cal_amount()
    End Sub
    Private Sub txt_frmGovtCmp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_frmGovtCmp.TextChanged
        Call cal_amount()
    End Sub
    Private Sub txt_frmMutFunds_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_frmMutFunds.TextChanged
        Call cal_amount()
    End Sub
    Private Sub txt_frmVenCap_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_frmVenCap.TextChanged
        Call cal_amount()
    End Sub
    Private Sub txt_frmFrgnHld_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_frmFrgnHld.TextChanged
        Call cal_amount()
    End Sub
    Private Sub txt_frmBodCorp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_frmBodCorp.TextChanged
        Call cal_amount()
    End Sub
    Private Sub txt_frmDirRelDir_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_frmDirRelDir.TextChanged
        Call cal_amount()
    End Sub
    Private Sub txt_frmOth50ShHld_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_frmOth50ShHld.TextChanged
        Call cal_amount()
    End Sub
    Private Sub txt_frmOthers_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_frmOthers.TextChanged
        Call cal_amount()
    End Sub

    ''' <summary>
    ''' Each blank assignment fires TextChanged and recomputes the total, so the total is blanked
    ''' last. The shareholder count and all Tags are left as they are.
    ''' </summary>
    Private Sub clear_data()

        txt_frmCntrlStGovt.Text = ""
        txt_frmGovtCmp.Text = ""
        txt_frmPubFinCmp.Text = ""
        txt_frmNtnOthBnk.Text = ""
        txt_frmMutFunds.Text = ""
        txt_frmVenCap.Text = ""
        txt_frmFrgnHld.Text = ""
        txt_frmBodCorp.Text = ""
        txt_frmDirRelDir.Text = ""
        txt_frmOth50ShHld.Text = ""
        txt_frmOthers.Text = ""
        txt_frmTotal.Text = ""



    End Sub


    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    Private Sub frmEquityCL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Loading runs through the worker, which hands fill_data back to the UI thread, so Load
        ' returns before the data appears.
        bkw_filldata.RunWorkerAsync()
    End Sub
    Private Sub frmEquityCL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' KeyPreview is set on the form, so Escape closes it whichever control has focus.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
