Imports System.ComponentModel
Imports System.Windows.Forms
Imports BrasatiaException
Imports System.Data.OleDb


Partial Public Class frm_DetailedProfitLoss
    Inherits System.Windows.Forms.Form

    Dim FYear As Integer
    Dim List_ForgnexchanGAIN As W23ACBLL.Forgnexchanearnexpdetail_BLL
    Dim objForgnxchngeExcept As BrasatiaException.BrasatiaException

    Private objfrmwait As frm_wait

    Dim DataSetrevnow_ForgnexchanGAIN As DataSet
    Dim FormType As String
    Dim DataSetrevnnxt_ForgnexchanGAIN As DataSet

    ''' <summary>
    ''' Must be called before the form is shown, because the Load handler starts the fill, which
    ''' reads FYear and FormType. The year is copied from the global FinYear here, so later changes
    ''' to FinYear do not affect this form. For years 2014 and later the btn_previous button is
    ''' hidden; for earlier years it is shown.
    ''' </summary>
    Public Sub sendoption(ByVal Frmtype As String)

        center_form(Me)
        FYear = FinYear
        FormType = Frmtype

        If FinYear >= 2014 Then
            btn_previous.Visible = False
        Else
            btn_previous.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The fill runs on the UI thread, so the DoEvents calls give the wait form a chance to paint
    ''' before fillItms blocks the message loop. They also let it disappear once the fill is done.
    ''' </summary>
    Private Sub fintial_financialParameters()
        objfrmwait = New frm_wait
        objfrmwait.Show()
        Application.DoEvents()
        fillItms()

        objfrmwait.Close()
        Application.DoEvents()
        objfrmwait.Dispose()
        Application.DoEvents()

    End Sub

    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        UpdateItems()
    End Sub

    ''' <summary>
    ''' Save path: each of the 17 rows, a to q, is queued into one fresh business object, then
    ''' written in a single Insert call for the current company. The group totals in g and q are
    ''' saved as rows of their own, alongside their detail rows.
    ''' </summary>
    Private Sub UpdateItems()
        objfrmwait = New frm_wait
        objfrmwait.Show()
        Application.DoEvents()

        ' A new error holder is created for each save, so DatabaseError reported below belongs
        ' only to this Insert attempt.
        objForgnxchngeExcept = BrasatiaException.BrasatiaException.getNewObject()
        List_ForgnexchanGAIN = New W23ACBLL.Forgnexchanearnexpdetail_BLL
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_a.Tag.ToString, txt_forgnXchnGL_currnt_year_a, txt_forgnXchnGL_prevse_year_a)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_b.Tag.ToString, txt_forgnXchnGL_currnt_year_b, txt_forgnXchnGL_prevse_year_b)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_c.Tag.ToString, txt_forgnXchnGL_currnt_year_c, txt_forgnXchnGL_prevse_year_c)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_d.Tag.ToString, txt_forgnXchnGL_currnt_year_d, txt_forgnXchnGL_prevse_year_d)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_e.Tag.ToString, txt_forgnXchnGL_currnt_year_e, txt_forgnXchnGL_prevse_year_e)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_f.Tag.ToString, txt_forgnXchnGL_currnt_year_f, txt_forgnXchnGL_prevse_year_f)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_g.Tag.ToString, txt_forgnXchnGL_currnt_year_g, txt_forgnXchnGL_prevse_year_g)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_h.Tag.ToString, txt_forgnXchnGL_currnt_year_h, txt_forgnXchnGL_prevse_year_h)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_i.Tag.ToString, txt_forgnXchnGL_currnt_year_i, txt_forgnXchnGL_prevse_year_i)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_j.Tag.ToString, txt_forgnXchnGL_currnt_year_j, txt_forgnXchnGL_prevse_year_j)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_k.Tag.ToString, txt_forgnXchnGL_currnt_year_k, txt_forgnXchnGL_prevse_year_k)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_l.Tag.ToString, txt_forgnXchnGL_currnt_year_l, txt_forgnXchnGL_prevse_year_l)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_m.Tag.ToString, txt_forgnXchnGL_currnt_year_m, txt_forgnXchnGL_prevse_year_m)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_n.Tag.ToString, txt_forgnXchnGL_currnt_year_n, txt_forgnXchnGL_prevse_year_n)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_o.Tag.ToString, txt_forgnXchnGL_currnt_year_o, txt_forgnXchnGL_prevse_year_o)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_p.Tag.ToString, txt_forgnXchnGL_currnt_year_p, txt_forgnXchnGL_prevse_year_p)
        insert_ForgnexchanGAIN(lbl_forgnXchnGL_q.Tag.ToString, txt_forgnXchnGL_currnt_year_q, txt_forgnXchnGL_prevse_year_q)

        ' On success the form is reloaded from storage. fill_ForgnexchanGAIN puts each stored
        ' row's Id into the current-year box's Tag, so a later save sends those Ids instead of the
        ' ones read at load.
        If List_ForgnexchanGAIN.Insert(MDIMain.pub_CompanyName, objForgnxchngeExcept) = True Then
            fillItms()

            objfrmwait.Close()
            Application.DoEvents()
            Dim result1 As DialogResult = MessageBox.Show(factMsg.SAVE_MSG, MDIMain.pub_MessageCommon, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            objfrmwait.Close()
            Application.DoEvents()
            ' On failure the entered figures stay on screen unchanged, and the message comes from
            ' the error holder filled by Insert.
            MessageBox.Show(objForgnxchngeExcept.DatabaseError, MDIMain.pub_MessageCommon, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        List_ForgnexchanGAIN = Nothing

        objfrmwait.Dispose()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Each call overwrites the shared Data_forgnXchnge fields and then calls AddForgnexchange. All
    ''' fields must be set before that call, or the queued row would mix values from two lines.
    ''' </summary>
    Private Sub insert_ForgnexchanGAIN(ByVal pTagName As String, ByVal t_c As TextBox, ByVal t_p As TextBox)
        ' The Id comes from the current-year box's Tag, which fill_ForgnexchanGAIN sets. It is 0
        ' when no stored row matched, and also for boxes filled from the prior year.
        List_ForgnexchanGAIN.Data_forgnXchnge.Id = CInt(NullToValue(t_c.Tag, "0"))
        List_ForgnexchanGAIN.Data_forgnXchnge.TagName = pTagName
        ' Thousands separators are dropped before the number is read, so an empty box is saved as 0.
        List_ForgnexchanGAIN.Data_forgnXchnge.Curr_period = UtilHelper.Val(t_c.Text)
        List_ForgnexchanGAIN.Data_forgnXchnge.Pre_period = UtilHelper.Val(t_p.Text)
        List_ForgnexchanGAIN.Data_forgnXchnge.Fyear = FYear
        List_ForgnexchanGAIN.Data_forgnXchnge.FrmType = FormType
        List_ForgnexchanGAIN.AddForgnexchange()
    End Sub

    ''' <summary>
    ''' Reads the selected year's rows for this company and form type, and fills every line from
    ''' them. If the dataset, the table or the rows are missing, the boxes are left as they were.
    ''' The dataset field exists only while this method runs, because fill_ForgnexchanGAIN reads it.
    ''' </summary>
    Private Sub fillItms()
        List_ForgnexchanGAIN = New W23ACBLL.Forgnexchanearnexpdetail_BLL
        DataSetrevnow_ForgnexchanGAIN = List_ForgnexchanGAIN.GetData(FYear, FormType, MDIMain.pub_CompanyName)

        List_ForgnexchanGAIN = Nothing
        If Not DataSetrevnow_ForgnexchanGAIN Is Nothing Then
            If Not DataSetrevnow_ForgnexchanGAIN.Tables("Forgnexchanearnexpdetail") Is Nothing Then
                If DataSetrevnow_ForgnexchanGAIN.Tables("Forgnexchanearnexpdetail").Rows.Count > 0 Then
                    ' Lines a to f are filled before g. Each of those fills fires the TextChanged
                    ' handler, which recomputes g, and then g is overwritten with its stored
                    ' value. The same ordering holds for the current and previous columns.
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_a.Tag.ToString, txt_forgnXchnGL_currnt_year_a, txt_forgnXchnGL_prevse_year_a)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_b.Tag.ToString, txt_forgnXchnGL_currnt_year_b, txt_forgnXchnGL_prevse_year_b)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_c.Tag.ToString, txt_forgnXchnGL_currnt_year_c, txt_forgnXchnGL_prevse_year_c)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_d.Tag.ToString, txt_forgnXchnGL_currnt_year_d, txt_forgnXchnGL_prevse_year_d)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_e.Tag.ToString, txt_forgnXchnGL_currnt_year_e, txt_forgnXchnGL_prevse_year_e)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_f.Tag.ToString, txt_forgnXchnGL_currnt_year_f, txt_forgnXchnGL_prevse_year_f)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_g.Tag.ToString, txt_forgnXchnGL_currnt_year_g, txt_forgnXchnGL_prevse_year_g)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_h.Tag.ToString, txt_forgnXchnGL_currnt_year_h, txt_forgnXchnGL_prevse_year_h)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_i.Tag.ToString, txt_forgnXchnGL_currnt_year_i, txt_forgnXchnGL_prevse_year_i)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_j.Tag.ToString, txt_forgnXchnGL_currnt_year_j, txt_forgnXchnGL_prevse_year_j)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_k.Tag.ToString, txt_forgnXchnGL_currnt_year_k, txt_forgnXchnGL_prevse_year_k)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_l.Tag.ToString, txt_forgnXchnGL_currnt_year_l, txt_forgnXchnGL_prevse_year_l)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_m.Tag.ToString, txt_forgnXchnGL_currnt_year_m, txt_forgnXchnGL_prevse_year_m)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_n.Tag.ToString, txt_forgnXchnGL_currnt_year_n, txt_forgnXchnGL_prevse_year_n)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_o.Tag.ToString, txt_forgnXchnGL_currnt_year_o, txt_forgnXchnGL_prevse_year_o)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_p.Tag.ToString, txt_forgnXchnGL_currnt_year_p, txt_forgnXchnGL_prevse_year_p)
                    fill_ForgnexchanGAIN(lbl_forgnXchnGL_q.Tag.ToString, txt_forgnXchnGL_currnt_year_q, txt_forgnXchnGL_prevse_year_q)

                End If
            End If
        End If
        DataSetrevnow_ForgnexchanGAIN = Nothing

    End Sub

    ''' <summary>
    ''' Same flow as fillItms, but it queries FYear - 1 and uses fill_ForgnexchanGAIN_prevs, which
    ''' carries last year's figures into the previous-year column.
    ''' </summary>
    Private Sub fillItms_Prevse()
        List_ForgnexchanGAIN = New W23ACBLL.Forgnexchanearnexpdetail_BLL
        DataSetrevnnxt_ForgnexchanGAIN = List_ForgnexchanGAIN.GetData(FYear - 1, FormType, MDIMain.pub_CompanyName)

        List_ForgnexchanGAIN = Nothing
        If Not DataSetrevnnxt_ForgnexchanGAIN Is Nothing Then
            If Not DataSetrevnnxt_ForgnexchanGAIN.Tables("Forgnexchanearnexpdetail") Is Nothing Then
                If DataSetrevnnxt_ForgnexchanGAIN.Tables("Forgnexchanearnexpdetail").Rows.Count > 0 Then
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_a.Tag.ToString, txt_forgnXchnGL_currnt_year_a, txt_forgnXchnGL_prevse_year_a)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_b.Tag.ToString, txt_forgnXchnGL_currnt_year_b, txt_forgnXchnGL_prevse_year_b)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_c.Tag.ToString, txt_forgnXchnGL_currnt_year_c, txt_forgnXchnGL_prevse_year_c)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_d.Tag.ToString, txt_forgnXchnGL_currnt_year_d, txt_forgnXchnGL_prevse_year_d)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_e.Tag.ToString, txt_forgnXchnGL_currnt_year_e, txt_forgnXchnGL_prevse_year_e)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_f.Tag.ToString, txt_forgnXchnGL_currnt_year_f, txt_forgnXchnGL_prevse_year_f)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_g.Tag.ToString, txt_forgnXchnGL_currnt_year_g, txt_forgnXchnGL_prevse_year_g)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_h.Tag.ToString, txt_forgnXchnGL_currnt_year_h, txt_forgnXchnGL_prevse_year_h)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_i.Tag.ToString, txt_forgnXchnGL_currnt_year_i, txt_forgnXchnGL_prevse_year_i)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_j.Tag.ToString, txt_forgnXchnGL_currnt_year_j, txt_forgnXchnGL_prevse_year_j)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_k.Tag.ToString, txt_forgnXchnGL_currnt_year_k, txt_forgnXchnGL_prevse_year_k)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_l.Tag.ToString, txt_forgnXchnGL_currnt_year_l, txt_forgnXchnGL_prevse_year_l)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_m.Tag.ToString, txt_forgnXchnGL_currnt_year_m, txt_forgnXchnGL_prevse_year_m)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_n.Tag.ToString, txt_forgnXchnGL_currnt_year_n, txt_forgnXchnGL_prevse_year_n)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_o.Tag.ToString, txt_forgnXchnGL_currnt_year_o, txt_forgnXchnGL_prevse_year_o)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_p.Tag.ToString, txt_forgnXchnGL_currnt_year_p, txt_forgnXchnGL_prevse_year_p)
                    fill_ForgnexchanGAIN_prevs(lbl_forgnXchnGL_q.Tag.ToString, txt_forgnXchnGL_currnt_year_q, txt_forgnXchnGL_prevse_year_q)


                End If
            End If
        End If
        DataSetrevnnxt_ForgnexchanGAIN = Nothing

    End Sub

    ''' <summary>
    ''' Looks up the row whose TagName equals the label's trimmed Tag, and uses the first match
    ''' only. With no match, both boxes show zero and the Tag Id is 0.
    ''' </summary>
    Private Sub fill_ForgnexchanGAIN(ByVal pTagName As String, ByVal t_c As TextBox, ByVal t_p As TextBox)
        Dim temp_curr_val As Double
        Dim temp_pre_val As Double

        Dim temp_row() As DataRow = DataSetrevnow_ForgnexchanGAIN.Tables("Forgnexchanearnexpdetail").Select("TagName='" & pTagName.Trim & "'")
        temp_curr_val = 0
        temp_pre_val = 0
        Dim temp_id As Integer = 0
        If (temp_row.Length > 0) Then
            ' Null cells pass through NullToValue with a "0" fallback before conversion.
            temp_curr_val = CDbl(NullToValue(temp_row(0).Item("Curr_period"), "0"))
            temp_pre_val = CDbl(NullToValue(temp_row(0).Item("Pre_period"), "0"))
            temp_id = CInt(NullToValue(temp_row(0).Item("Id"), "0"))
        End If

        ' The "n" format uses the current culture with two decimals. For example, 1500.5 shows as
        ' "1,500.50" under an English culture.
        t_c.Text = temp_curr_val.ToString("n")
        t_p.Text = temp_pre_val.ToString("n")

        ' The row Id is kept on the current-year box only; insert_ForgnexchanGAIN reads it back
        ' from there on save.
        t_c.Tag = temp_id
    End Sub

    ''' <summary>
    ''' Maps the prior year's row onto this year's layout. The prior year's current-period value
    ''' becomes this year's previous-period value, and the current-year box is set to zero.
    ''' </summary>
    Private Sub fill_ForgnexchanGAIN_prevs(ByVal pTagName As String, ByVal t_c As TextBox, ByVal t_p As TextBox)
        Dim temp_curr_val As Double
        Dim temp_pre_val As Double

        Dim temp_row() As DataRow = DataSetrevnnxt_ForgnexchanGAIN.Tables("Forgnexchanearnexpdetail").Select("TagName='" & pTagName.Trim & "'")
        temp_curr_val = 0
        temp_pre_val = 0
        Dim temp_id As Integer = 0
        If (temp_row.Length > 0) Then
            ' The prior year's Pre_period column is ignored; only its Curr_period is carried
            ' forward.
            temp_pre_val = CDbl(NullToValue(temp_row(0).Item("Curr_period"), "0"))
            ' The Id is left at 0, so the prior year's row Id is never attached to this year's
            ' boxes. A save then sends Id 0 for every line.
            temp_id = 0
        End If

        t_c.Text = temp_curr_val.ToString("n")
        t_p.Text = temp_pre_val.ToString("n")

        t_c.Tag = temp_id
    End Sub


    ''' <summary>
    ''' Runs on the worker thread, where InvokeRequired is true, so Invoke hands the whole fill back
    ''' to the UI thread. The worker waits there until the controls have been filled. The
    ''' BeginInvoke branch covers a call that is already on the UI thread, and queues the fill
    ''' instead of running it inline.
    ''' </summary>
    Private Sub bkw_filldata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_filldata.DoWork
        If Me.InvokeRequired Then
            Dim d As New MRef(AddressOf fintial_financialParameters)
            Dim o As Object = Me.Invoke(d)
        Else
            Me.BeginInvoke(New MRef(AddressOf fintial_financialParameters))
        End If
    End Sub

    ''' <summary>
    ''' Loading starts only through the background worker, so the form appears before the data
    ''' arrives. RunWorkerAsync is called only here, once per form instance.
    ''' </summary>
    Private Sub frm_ForgnExchanGain_constAtnd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        bkw_filldata.RunWorkerAsync()
        ' FinYear is an Integer used as a condition, so any nonzero year makes both navigation
        ' buttons visible.
        If FinYear Then
            btn_PreviousForm.Visible = True
            btn_next.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Only a request to cancel is sent, and only while the worker is busy. DoWork never reads
    ''' CancellationPending, so an invoked fill that has started runs to completion.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If bkw_filldata.IsBusy Then
            bkw_filldata.CancelAsync()
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape closes the form through the same path as btn_Close, so FormClosing still runs.
    ''' </summary>
    Private Sub frm_covid19costimpact_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Sets group total g to the sum of lines a to f for the current year. For example, a = 100, b
    ''' = 50 and c to f empty gives g = "150". The sum is written as a plain number string, not in
    ''' the "n" format used by the fill.
    ''' </summary>
    Private Sub Calculation_Gain()
        CType(txt_forgnXchnGL_currnt_year_g,
                  TextBox).Text = UtilHelper.Val(CType(txt_forgnXchnGL_currnt_year_a,
                  TextBox).Text) +
                  UtilHelper.Val(CType(txt_forgnXchnGL_currnt_year_b, TextBox).Text) +
                  UtilHelper.Val(CType(txt_forgnXchnGL_currnt_year_c, TextBox).Text) +
                  UtilHelper.Val(CType(txt_forgnXchnGL_currnt_year_d, TextBox).Text) +
                  UtilHelper.Val(CType(txt_forgnXchnGL_currnt_year_e, TextBox).Text) +
                  UtilHelper.Val(CType(txt_forgnXchnGL_currnt_year_f, TextBox).Text)
    End Sub


    ''' <summary>
    ''' Computes the same sum as Calculation_Gain, for the previous-year column: g is the sum of
    ''' lines a to f.
    ''' </summary>
    Private Sub Calculation_Gain_Prev()
        CType(txt_forgnXchnGL_prevse_year_g, _
              TextBox).Text = UtilHelper.Val(CType(txt_forgnXchnGL_prevse_year_a, _
              TextBox).Text) + _
              UtilHelper.Val(CType(txt_forgnXchnGL_prevse_year_b, TextBox).Text) + _
              UtilHelper.Val(CType(txt_forgnXchnGL_prevse_year_c, TextBox).Text) + _
              UtilHelper.Val(CType(txt_forgnXchnGL_prevse_year_d, TextBox).Text) + _
              UtilHelper.Val(CType(txt_forgnXchnGL_prevse_year_e, TextBox).Text) + _
              UtilHelper.Val(CType(txt_forgnXchnGL_prevse_year_f, TextBox).Text)
    End Sub


    ''' <summary>
    ''' One handler serves all six current-year detail boxes. Box g is not in the Handles list, so
    ''' writing the total does not call this handler again.
    ''' </summary>
    Private Sub txt_forgnXchnGL_currnt_year_a_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_forgnXchnGL_currnt_year_a.TextChanged, _
                                       txt_forgnXchnGL_currnt_year_b.TextChanged, txt_forgnXchnGL_currnt_year_c.TextChanged, _
                                       txt_forgnXchnGL_currnt_year_d.TextChanged, txt_forgnXchnGL_currnt_year_e.TextChanged, _
                                       txt_forgnXchnGL_currnt_year_f.TextChanged

        Calculation_Gain()
    End Sub

    ''' <summary>
    ''' This is the previous-year counterpart of the handler above, covering detail boxes a to f
    ''' only.
    ''' </summary>
    Private Sub txt_forgnXchnGL_prevse_year_a_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_forgnXchnGL_prevse_year_a.TextChanged, _
                                  txt_forgnXchnGL_prevse_year_b.TextChanged, txt_forgnXchnGL_prevse_year_c.TextChanged, _
                                  txt_forgnXchnGL_prevse_year_d.TextChanged, txt_forgnXchnGL_prevse_year_e.TextChanged, _
                                  txt_forgnXchnGL_prevse_year_f.TextChanged

        Calculation_Gain_Prev()
    End Sub


    ''' <summary>
    ''' Sets group total q to the sum of lines h to p for the current year, using Val-based
    ''' addition. For example, h = 10, i = 20 and j to p empty gives q = "30".
    ''' </summary>
    Private Sub Calculation_Gaina()
        CType(txt_forgnXchnGL_currnt_year_q,
                          TextBox).Text = Val(CType(txt_forgnXchnGL_currnt_year_h,
                          TextBox).Text) +
                          Val(CType(txt_forgnXchnGL_currnt_year_i, TextBox).Text) +
                          Val(CType(txt_forgnXchnGL_currnt_year_j, TextBox).Text) +
                          Val(CType(txt_forgnXchnGL_currnt_year_k, TextBox).Text) +
                          Val(CType(txt_forgnXchnGL_currnt_year_l, TextBox).Text) +
                          Val(CType(txt_forgnXchnGL_currnt_year_m, TextBox).Text) +
                          Val(CType(txt_forgnXchnGL_currnt_year_n, TextBox).Text) +
                          Val(CType(txt_forgnXchnGL_currnt_year_o, TextBox).Text) +
                          Val(CType(txt_forgnXchnGL_currnt_year_p, TextBox).Text)
    End Sub

End Class
