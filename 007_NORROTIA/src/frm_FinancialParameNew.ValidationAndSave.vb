Imports BrasatiaException
Imports WebUtilCs
Imports W23ACBLL
Imports System.ComponentModel


Partial Public Class frm_FinancialParameNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Progress window for save; it is created, shown, closed and disposed within each save call.
    ''' </summary>
    Dim newWait As frm_wait
    ''' <summary>
    ''' Error holder handed to the business layer's Insert; after a failed insert its DatabaseError
    ''' text is what the user sees.
    ''' </summary>
    Dim wtelException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Passed to GetData as user_level - 1, so a value of 3 requests data for level 2.
    ''' </summary>
    Dim user_level As Integer
    Private financialClass As FinancialParameter_BLL
    ''' <summary>
    ''' Source table for populatebooleanvalueDS; unlike datatosend it is not cleared by the refresh
    ''' path in this class.
    ''' </summary>
    Dim finParameterDS As System.Data.DataSet
    ''' <summary>
    ''' NAICS code sent to GetData together with the adjusted level and the user id.
    ''' </summary>
    Dim curr_naics As String

    ''' <summary>
    ''' Running totals compared by validationcheck against the entered total fields; they must be up
    ''' to date before OK is pressed.
    ''' </summary>
    Dim totalassets As Double
    Dim totalliabilities As Double
    Dim totaleqyity As Double

    ''' <summary>
    ''' Subtracted from totalassets + totalliabilities in the assets-equality check.
    ''' </summary>
    Dim totalotherliabilities As Double
    Dim totalothereqyity As Double

    ''' <summary>
    ''' Dataset from the last GetData call; it is valid only while getdatabarefortransfer runs,
    ''' because it is set to Nothing at the end of that method.
    ''' </summary>
    Dim datatosend As System.Data.DataSet
    Dim refreshWait As frm_wait

    ''' <summary>
    ''' Parameterless delegate used to marshal loadfinancialdata onto the UI thread.
    ''' </summary>
    Private Delegate Sub MyDelegate1()

    ''' <summary>
    ''' Restores a radio-button field from datatosend: the first row whose concept starts with the
    ''' given key decides the value, and the Tag records 1 if a row was found, otherwise 0.
    ''' </summary>
    Private Sub populatebooleanvalue(ByVal xbrlconcept As String, ByVal controlname As RadioButton)

        Dim drow() As DataRow
        Dim temp As Double
        Dim tag As Integer

        ' The LIKE pattern is a prefix match (key followed by %), so only the first of several
        ' matching rows is used.
        drow = datatosend.Tables("xbrlvalue").Select("xbrlconcept like '" & xbrlconcept.Trim & "%'")

        temp = 0

        tag = 0
        If drow.Length > 0 Then

            ' A DBNull datavalue is treated as "0" before converting.
            temp = CDbl(checknull(drow(0).Item("datavalue"), "0"))
            tag = 1
            ' A stored zero unchecks the button that was passed in.
            If temp = 0 Then
                controlname.Checked = False
            ElseIf temp = 1 Then
                controlname.Checked = True
            End If
        End If
        controlname.Tag = tag
    End Sub

    ''' <summary>
    ''' Same lookup as the datatosend version but against finParameterDS, and the Tag takes the
    ''' row's assetcategory (0 when null) rather than a found/not-found flag.
    ''' </summary>
    Private Sub populatebooleanvalueDS(ByVal xbrlconcept As String, ByVal controlname As RadioButton)

        Dim drow() As DataRow
        Dim temp As Double
        Dim tag As Integer

        drow = finParameterDS.Tables("xbrlvalue").Select("xbrlconcept like '" & xbrlconcept.Trim & "%'")

        temp = 0

        tag = 0
        If drow.Length > 0 Then

            temp = CDbl(checknull(drow(0).Item("datavalue"), "0"))
            tag = CInt(checknull(drow(0).Item("assetcategory"), "0"))
            If temp = 0 Then
                controlname.Checked = False
            ElseIf temp = 1 Then
                controlname.Checked = True
            End If

        End If

        controlname.Tag = tag

    End Sub

    ''' <summary>
    ''' Saving happens only when every balance check passes; a failed check leaves the data
    ''' untouched.
    ''' </summary>
    Private Sub ok_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok_button.Click

        If validationcheck() = True Then
            save()
        End If

    End Sub

    ''' <summary>
    ''' Runs the checks in order and stops at the first balance failure, switching to the
    ''' balance-sheet tab and focusing the offending field before warning.
    ''' </summary>
    Private Function validationcheck() As Boolean
        Dim status As Boolean
        Dim err As Boolean

        status = True
        err = False

        Dim errormsg As String = ""
        Dim result As DialogResult
        Dim result1 As DialogResult
        Dim result2 As DialogResult

        Dim total As Double

        ' The entered total assets are read with Val, so text that cannot be read as a number
        ' yields 0.
        total = Val(ptotalassets_End.Text)

        ' Expected total = totalassets + totalliabilities - (totalotherliabilities +
        ' totalothereqyity), rounded to two decimals via N2; e.g. 1000 + 500 - (300 + 200) =
        ' 1000.00, so the field must read 1000.
        If total <> CDbl(Val(totalassets + totalliabilities - (totalotherliabilities + totalothereqyity)).ToString("N2")) Then
            tabcon_fparameter.SelectedTab = tp_balancesheet
            ptotalassets_End.Focus()

            result = MessageBox.Show("You must achieve equality between Total Assets and Total Liabilities And Capital.", MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            ' The box has only an OK button, so this branch is always taken and the method returns
            ' False.
            If result = Windows.Forms.DialogResult.OK Then
                status = False
                Return False
            End If
        End If


        ' The total liabilities field may not be below totaleqyity; e.g. 400 entered with
        ' totaleqyity 500 fails here.
        If Val(ptotalliabilities_End.Text) < totaleqyity Then
            tabcon_fparameter.SelectedTab = tp_balancesheet
            ptotalliabilities_End.Focus()


            result1 = MessageBox.Show("Total Liabilities must be greater than or equal to Sum of Liabilities.", MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            If result1 = Windows.Forms.DialogResult.OK Then
                status = False
                Return False
            End If
        End If

        ' Exact equality is required: total 800 minus original sum 300 gives 500, which passes
        ' only when totaleqyity is exactly 500.
        If (Val(ptotalliabilities_End.Text) - Val(p_orig_sum_liabilities_End.Text)) <> totaleqyity Then
            tabcon_fparameter.SelectedTab = tp_balancesheet
            ptotalliabilities_End.Focus()

            result2 = MessageBox.Show("Total Liabilities minus Original Sum of ""Liabilities"" must be equal with Copy of Sum of Liabilities.", MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            If result2 = Windows.Forms.DialogResult.OK Then
                status = False
                Return False
            End If
        End If

        ' When "not conducted" is selected, the remarks box must hold non-blank text.
        If rb_not_con_issue_biz.Checked = True Then

            If Len(Trim(reg23aaa_con_issue_biz.Text)) = 0 Then

                tabcon_fparameter.SelectedTab = tp_balancesheet
                reg23aaa_con_issue_biz.Focus()
                MessageBox.Show("Business conducted by Issuer. Please specify.", MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Unlike the balance checks this does not return early; status carries the failure
                ' out.
                status = False
            End If

        End If

        Return status

    End Function

    ''' <summary>
    ''' Writes every field through getvalueafterok, using each label's Tag as the concept key and
    ''' the paired control as the value, then calls Insert.
    ''' </summary>
    Private Sub save()
        newWait = New frm_wait
        newWait.Show()
        ' DoEvents lets the wait form paint before the long run of calls on the UI thread.
        Application.DoEvents()
        wtelException = BrasatiaException.BrasatiaException.getNewObject
        ' A fresh business object is created for each save and released at the end.
        financialClass = New W23ACBLL.FinancialParameter_BLL

        getvalueafterok(lbl_bs01.Tag.ToString, tb_bs01)
        getvalueafterok(lbl_bs02.Tag.ToString, tb_bs02)
        getvalueafterok(lbl_bs03.Tag.ToString, tb_bs03)
        getvalueafterok(lbl_bs04.Tag.ToString, tb_bs04)
        getvalueafterok(lbl_bs05.Tag.ToString, tb_bs05)
        getvalueafterok(lbl_bs06.Tag.ToString, tb_bs06)
        getvalueafterok(lbl_bs07.Tag.ToString, tb_bs07)
        getvalueafterok(lbl_bs08.Tag.ToString, tb_bs08)
        getvalueafterok(lbl_bs09.Tag.ToString, tb_bs09)
        getvalueafterok(lbl_bs10.Tag.ToString, tb_bs10)
        getvalueafterok(lbl_bs11.Tag.ToString, tb_bs11)
        getvalueafterok(lbl_bs12.Tag.ToString, tb_bs12)
        getvalueafterok(lbl_bs13.Tag.ToString, tb_bs13)
        getvalueafterok(lbl_bs14.Tag.ToString, tb_bs14)
        getvalueafterok(lbl_bs15.Tag.ToString, tb_bs15)
        getvalueafterok(lbl_bs16.Tag.ToString, tb_bs16)
        getvalueafterok(lbl_bs17.Tag.ToString, tb_bs17)
        getvalueafterok(lbl_bs18.Tag.ToString, tb_bs18)
        getvalueafterok(lbl_bs19.Tag.ToString, tb_bs19)
        getvalueafterok(lbl_bs20.Tag.ToString, tb_bs20)
        getvalueafterok(lbl_bs21.Tag.ToString, tb_bs21)
        getvalueafterok(lbl_bs22.Tag.ToString, tb_bs22)
        getvalueafterok(lbl_bs23.Tag.ToString, tb_bs23)
        getvalueafterok(lbl_bs24.Tag.ToString, tb_bs24)
        getvalueafterok(lbl_bs25.Tag.ToString, tb_bs25)
        getvalueafterok(lbl_bs26.Tag.ToString, tb_bs26)
        getvalueafterok(lbl_bs27.Tag.ToString, tb_bs27)
        getvalueafterok(lbl_bs28.Tag.ToString, tb_bs28)
        getvalueafterok(lbl_bs29.Tag.ToString, tb_bs29)
        getvalueafterok(lbl_bs30.Tag.ToString, tb_bs30)
        getvalueafterok(lbl_bs31.Tag.ToString, tb_bs31)
        getvalueafterok(lbl_bs32.Tag.ToString, tb_bs32)
        getvalueafterok(lbl_bs33.Tag.ToString, tb_bs33)
        getvalueafterok(lbl_bs34.Tag.ToString, tb_bs34)
        getvalueafterok(lbl_bs35.Tag.ToString, tb_bs35)
        getvalueafterok(lbl_bs36.Tag.ToString, tb_bs36)
        getvalueafterok(lbl_bs37.Tag.ToString, tb_bs37)
        getvalueafterok(lbl_bs38.Tag.ToString, tb_bs38)
        getvalueafterok(lbl_bs39.Tag.ToString, tb_bs39)
        getvalueafterok(lbl_bs40.Tag.ToString, tb_bs40)
        getvalueafterok(lbl_bs41.Tag.ToString, tb_bs41)
        ' The remarks for the issuer-business question are written before the radio button's own
        ' value.
        getremarksafterok(lbl_con_issue_biz_remarks.Tag.ToString, reg23aaa_con_issue_biz)
        getvalueafterok(lbl_con_issue_biz.Tag.ToString, rb_con_issue_biz)
        getvalueafterok(lbl_bs42.Tag.ToString, tb_bs42)
        getvalueafterok(lbl_bs43.Tag.ToString, tb_bs43)
        ' The three total fields are saved alongside the line items so they reach Insert together.
        getvalueafterok(lbl_totalassets.Tag.ToString, ptotalassets_End)
        getvalueafterok(lbl_totalliabilities.Tag.ToString, ptotalliabilities_End)
        getvalueafterok(lbl_orig_sum_liabilities.Tag.ToString, p_orig_sum_liabilities_End)
        getvalueafterok(lbl_bs44.Tag.ToString, tb_bs44)
        getvalueafterok(lbl_bs45.Tag.ToString, tb_bs45)

        ' Computed fields are saved only after Insert reports success; on failure the database
        ' error text is shown instead.
        If financialClass.Insert(wtelException, userid) = True Then

            Me.savecomputedfields()
            ' The saved rows' ids go back into the fields, so the next save updates them.
            loadfinancialdata()

            newWait.Close()
            Application.DoEvents()
            Dim result As DialogResult
            result = MessageBox.Show("Insert success.", MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            newWait.Close()
            Application.DoEvents()
            Dim result As DialogResult
            result = MessageBox.Show(wtelException.DatabaseError, MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        financialClass = Nothing

        ' The wait form is disposed on both branches, after its Close has already run.
        newWait.Dispose()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' DoWork runs on a worker thread, so InvokeRequired is normally true and Invoke runs
    ''' loadfinancialdata on the UI thread, blocking the worker until it finishes.
    ''' </summary>
    Private Sub bgw_FinancialParameterNew_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles bgw_FinancialParameterNew.DoWork, __nca6c6588fa01171b20074034.DoWork
        If Me.InvokeRequired Then
            Me.Invoke(New MyDelegate1(AddressOf loadfinancialdata))
        Else
            Dim ex As IAsyncResult
            ' Fallback for a call already on the UI thread: BeginInvoke queues the load and
            ' returns without waiting.
            ex = Me.BeginInvoke(New MyDelegate1(AddressOf loadfinancialdata))
        End If
    End Sub

    Private Sub frm_FinancialParameNew_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' CancelAsync only sets CancellationPending; it does not interrupt a load already
        ' marshalled to the UI thread.
        If bgw_FinancialParameterNew.IsBusy = True Then
            bgw_FinancialParameterNew.CancelAsync()
        End If

    End Sub

    Private Sub frm_FinancialParameNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' The initial load starts once the form has loaded; RunWorkerAsync throws if the worker is
        ' still busy.
        bgw_FinancialParameterNew.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' The next step's form is shared through frm_tab5: a new instance is made when none exists or
    ''' the old one was disposed, otherwise the open one is focused.
    ''' </summary>
    Private Sub bt_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_next.Click

        If frm_tab5 Is Nothing Then
            frm_tab5 = New frm_FinParameterNew
            frm_tab5.MdiParent = frm_main
            ' sendoption is called before Show so the new form knows it was opened from this step.
            frm_tab5.sendoption("fromtab5")
            frm_tab5.Show()
        ElseIf frm_tab5.IsDisposed Then
            frm_tab5 = New frm_FinParameterNew
            frm_tab5.MdiParent = frm_main
            frm_tab5.sendoption("fromtab5")
            frm_tab5.Show()
        Else
            frm_tab5.Focus()
        End If

        ' This form closes in every branch, after the next form is shown or focused.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Choosing the "conducted" option disables and clears the remarks box, so the remarks check in
    ''' validationcheck applies only to the other option.
    ''' </summary>
    Private Sub rb_con_issue_biz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_con_issue_biz.CheckedChanged
        If rb_con_issue_biz.Checked = True Then
            reg23aaa_con_issue_biz.Enabled = False
            reg23aaa_con_issue_biz.Text = ""
        Else
            reg23aaa_con_issue_biz.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Reloads values from stored data into the screen's fields and recalculates totals.
    ''' </summary>
    Private Sub getdatabarefortransfer()
        financialClass = New W23ACBLL.FinancialParameter_BLL
        datatosend = financialClass.GetData(curr_naics, user_level - 1, userid)
        financialClass = Nothing

        ' The nested checks skip population when the dataset, its xbrlvalue table or its rows are
        ' missing.
        If Not datatosend Is Nothing Then
            If Not datatosend.Tables("xbrlvalue") Is Nothing Then
                If datatosend.Tables("xbrlvalue").Rows.Count > 0 Then
                    populatebooleanvalue(lbl_bs01.Tag.ToString, tb_bs01)
                    populatebooleanvalue(lbl_bs02.Tag.ToString, tb_bs02)
                    populatebooleanvalue(lbl_bs03.Tag.ToString, tb_bs03)
                    populatebooleanvalue(lbl_bs04.Tag.ToString, tb_bs04)
                    populatebooleanvalue(lbl_bs05.Tag.ToString, tb_bs05)
                    populatebooleanvalue(lbl_bs06.Tag.ToString, tb_bs06)
                    populatebooleanvalue(lbl_bs07.Tag.ToString, tb_bs07)
                    populatebooleanvalue(lbl_bs08.Tag.ToString, tb_bs08)
                    populatebooleanvalue(lbl_bs09.Tag.ToString, tb_bs09)
                    populatebooleanvalue(lbl_bs10.Tag.ToString, tb_bs10)
                    populatebooleanvalue(lbl_bs11.Tag.ToString, tb_bs11)
                    populatebooleanvalue(lbl_bs12.Tag.ToString, tb_bs12)
                    populatebooleanvalue(lbl_bs13.Tag.ToString, tb_bs13)
                    populatebooleanvalue(lbl_bs14.Tag.ToString, tb_bs14)
                    populatebooleanvalue(lbl_bs15.Tag.ToString, tb_bs15)
                    populatebooleanvalue(lbl_bs16.Tag.ToString, tb_bs16)
                    populatebooleanvalue(lbl_bs17.Tag.ToString, tb_bs17)
                    populatebooleanvalue(lbl_bs18.Tag.ToString, tb_bs18)
                    populatebooleanvalue(lbl_bs19.Tag.ToString, tb_bs19)
                    populatebooleanvalue(lbl_bs20.Tag.ToString, tb_bs20)
                    populatebooleanvalue(lbl_bs21.Tag.ToString, tb_bs21)
                    populatebooleanvalue(lbl_bs22.Tag.ToString, tb_bs22)
                    populatebooleanvalue(lbl_bs23.Tag.ToString, tb_bs23)
                    populatebooleanvalue(lbl_bs24.Tag.ToString, tb_bs24)
                    populatebooleanvalue(lbl_bs25.Tag.ToString, tb_bs25)
                    populatebooleanvalue(lbl_bs26.Tag.ToString, tb_bs26)
                    populatebooleanvalue(lbl_bs27.Tag.ToString, tb_bs27)
                    populatebooleanvalue(lbl_bs28.Tag.ToString, tb_bs28)
                    populatebooleanvalue(lbl_bs29.Tag.ToString, tb_bs29)
                    populatebooleanvalue(lbl_bs30.Tag.ToString, tb_bs30)
                    populatebooleanvalue(lbl_bs31.Tag.ToString, tb_bs31)
                    populatebooleanvalue(lbl_bs32.Tag.ToString, tb_bs32)
                    populatebooleanvalue(lbl_bs33.Tag.ToString, tb_bs33)
                    populatebooleanvalue(lbl_bs34.Tag.ToString, tb_bs34)
                    populatebooleanvalue(lbl_bs35.Tag.ToString, tb_bs35)
                    populatebooleanvalue(lbl_bs36.Tag.ToString, tb_bs36)
                    populatebooleanvalue(lbl_bs37.Tag.ToString, tb_bs37)
                    populatebooleanvalue(lbl_bs38.Tag.ToString, tb_bs38)
                    populatebooleanvalue(lbl_bs39.Tag.ToString, tb_bs39)
                    populatebooleanvalue(lbl_bs40.Tag.ToString, tb_bs40)
                    populatebooleanvalue(lbl_bs41.Tag.ToString, tb_bs41)
                    populateremarks(lbl_con_issue_biz_remarks.Tag.ToString, reg23aaa_con_issue_biz)
                    populatebooleanvalue(lbl_con_issue_biz.Tag.ToString, rb_con_issue_biz)
                End If
            End If
            ' Totals are recalculated whenever a dataset came back, even if it had no xbrlvalue
            ' rows.
            calculatetotals()
        End If

        ' Cleared so later calls to the datatosend-based populate methods cannot read stale data.
        datatosend = Nothing

    End Sub

    ''' <summary>
    ''' TextBox version: a missing concept gives "0.00" with Tag 0; a found one shows its value in
    ''' N2 format (1234.5 becomes "1,234.50" under a comma-grouping culture) with Tag 1.
    ''' </summary>
    Private Sub populatebooleanvalue(ByVal xbrlconcept As String, ByVal controlname1 As TextBox)

        Dim drow() As DataRow
        Dim temp As Double
        Dim tag As Integer


        drow = datatosend.Tables("xbrlvalue").Select("xbrlconcept like '" & xbrlconcept.Trim & "%'")

        temp = 0
        tag = 0
        If drow.Length > 0 Then

            temp = CDbl(checknull(drow(0).Item("datavalue"), "0"))
            tag = 1
        End If

        controlname1.Text = temp.ToString("N2")
        controlname1.Tag = tag

    End Sub

    ''' <summary>
    ''' Shows a wait window around a synchronous reload on the UI thread; DoEvents after each step
    ''' lets the window draw and then vanish.
    ''' </summary>
    Private Sub bt_refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_refresh.Click

        refreshWait = New frm_wait
        refreshWait.Show()
        Application.DoEvents()
        getdatabarefortransfer()

        refreshWait.Close()
        Application.DoEvents()
        refreshWait.Dispose()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' After this form closes, frm_main opens the previous step's screen.
    ''' </summary>
    Private Sub bt_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_back.Click
        Me.Close()
        Me.Hide()
        frm_main.frm_FinancialParameters_23ACA()
    End Sub
End Class
