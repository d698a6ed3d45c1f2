Imports WebControlCS
Public Class frm_Subsidiary

    'private member for subsidiary data
    Private m_Hash As Hashtable
    ''' <summary>
    ''' Wait window shown while the list or a save is running; filldata and saveform each create,
    ''' close and dispose their own instance.
    ''' </summary>
    Private m_Wait As frm_wait 'waiting message

    Private m_Exception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Created fresh for every load, save or delete and set back to Nothing afterwards, so no
    ''' business object is kept between operations.
    ''' </summary>
    Private m_SubsBLL As W23ACBLL.SubsidiaryComp_BLL 'subs BLL
    Private m_DataSet As DataSet    'Dataset that store data from database
    ''' <summary>
    ''' Id of the record loaded for editing; 0 means no record is loaded, and ClearForm and a
    ''' successful save reset it to 0.
    ''' </summary>
    Private m_Id As Integer
    ''' <summary>
    ''' Number of rows in the last list load; it is set only when at least one row comes back, so an
    ''' empty reload keeps the previous count.
    ''' </summary>
    Private m_RowCount As Integer
    ''' <summary>
    ''' Value passed to SendOption; check_form compares it with m_RowCount.
    ''' </summary>
    Private m_Option As Integer

    Public Sub New()
        MyBase.New()
        m_Id = 0
        'This call is required by the Windows Form Designer. 
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Send option for form setup
    ''' </summary>
    ''' <param name="num">option setup</param>
    ''' <remarks></remarks>
    Public Sub SendOption(ByVal num As Integer)
        ' Stored before the form is cleaned and the section combo is refilled, so a later Save
        ' click sees the option for this setup.
        m_Option = num
        CleanForm_BULLET.CleanForm(Me) 'clean form

        ''setting form option
        FillCombo()
    End Sub

    ''' <summary>
    ''' filldata : fill the data from table into the ListView while showing the wait form
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub filldata()
        m_Wait = New frm_wait
        ' DoEvents lets the wait window paint before fillsubscomp blocks the UI thread; the later
        ' calls let the close and dispose take effect on screen.
        m_Wait.Show()
        Application.DoEvents()
        fillsubscomp()
        m_Wait.Close()
        Application.DoEvents()
        m_Wait.Dispose()
        Application.DoEvents()
    End Sub

    Private Sub check_form(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click

        ' Validation and saving run without a prompt only when a record is loaded (m_Id not 0) or
        ' m_Option is above the loaded row count, and otherwise after the user answers Yes; for
        ' example, with m_Option 3, m_RowCount 2 and m_Id 0, the else branch runs.
        If m_Option <= m_RowCount And m_Id = 0 Then
            Dim res As DialogResult = MessageBox.Show("Data anda belum di save , Anda mau save data ini ke dalam record sekarang? (" + CStr(m_Option) + ")", MsgBoxTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = DialogResult.Yes AndAlso validate_addsubsdata() = True Then
                saveform()
            End If
        Else
            If validate_addsubsdata() = True Then
                saveform()
            End If
        End If
    End Sub

    Private Sub FillCombo()
        ' Index 0 is the placeholder "Section Scheme", which validate_addsubsdata rejects; the two
        ' real schemes sit at indexes 1 and 2.
        cmb_Section.Items.Clear()
        cmb_Section.Items.Add("Section Scheme")

        Dim nOffset As Integer = cmb_Section.Items.Add("Consolidated Income Statement (Statement of Profit and Loss)")
        Dim nNDS As Integer = cmb_Section.Items.Add("NOTES ON DISCLOSURES AND SCHEDULES")
    End Sub

    ''' <summary>
    ''' Checks run in order, and only the first failing one shows its message and moves focus; for
    ''' example, a CIN of " ABC " trims to length 3 and fails the 21-character rule before the name
    ''' is checked.
    ''' </summary>
    Private Function validate_addsubsdata() As Boolean
        Dim valid As Boolean = False
        If txt_CIN.Text.Trim.Length = 0 Then
            MessageBox.Show("Please input CIN", MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txt_CIN.Focus()
        ElseIf txt_CIN.Text.Trim.Length <> 21 Then
            MessageBox.Show("CIN must be of 21 characters", MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txt_CIN.Focus()
        ElseIf txt_CompName.Text.Trim.Length = 0 Then
            MessageBox.Show("Please input CompName", MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txt_CompName.Focus()
        ElseIf cmb_Section.SelectedIndex <= 0 Then
            MessageBox.Show("Please choose section scheme", MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmb_Section.Focus()
        ElseIf rbYes.Checked And (dt_From.Checked = False Or dt_To.Checked = False) Then
            MessageBox.Show("Insert date period", MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            valid = True
        End If
        Return valid
    End Function

    Private Sub saveform()
        ''init wait form
        m_Wait = New frm_wait
        m_Wait.Show()
        Application.DoEvents()

        m_Exception = BrasatiaException.BrasatiaException.getNewObject()
        m_SubsBLL = New W23ACBLL.SubsidiaryComp_BLL

        ' The current m_Id goes to the business object with the entered values, so a record loaded
        ' by double-click is saved under its own Id.
        m_SubsBLL.Data_SubsComp.Id = m_Id
        m_SubsBLL.Data_SubsComp.CIN = txt_CIN.Text
        m_SubsBLL.Data_SubsComp.S_SName = txt_CompName.Text
        m_SubsBLL.Data_SubsComp.S_Section = cmb_Section.Text

        ' Stores the flag constant that GetSectionFlag matches to the combo text, next to the text
        ' itself.
        m_SubsBLL.Data_SubsComp.FlagC1 = GetSectionFlag(cmb_Section.Text)

        ' WhetherAttatched is coded 1 for Yes, 0 for No and 2 for not applicable; LoadSelectedData
        ' reads the same codes back. Period numbers are sent only for Yes.
        If rbYes.Checked = True Then
            m_SubsBLL.Data_SubsComp.WhetherAttatched = 1
            m_SubsBLL.Data_SubsComp.StartPeriod = Convert.ToInt32(UtilHelper.DateToNumber(dt_From.Value))
            m_SubsBLL.Data_SubsComp.EndPeriod = Convert.ToInt32(UtilHelper.DateToNumber(dt_To.Value))
        ElseIf rb_No.Checked = True Then
            m_SubsBLL.Data_SubsComp.WhetherAttatched = 0
        ElseIf rb_NtApplcbl.Checked = True Then
            m_SubsBLL.Data_SubsComp.WhetherAttatched = 2
        End If

        m_SubsBLL.AddAbridged()
        ' On success the form is reset and the list reloaded before the confirmation appears; on
        ' failure the entries stay on screen and the database error text from m_Exception is
        ' shown.
        If m_SubsBLL.Insert(m_Exception, ActiveFile) Then
            ClearForm()
            fillsubscomp()
            m_Wait.Close()
            Application.DoEvents()
            ''success adding data
            Dim res As DialogResult = MessageBox.Show("Form saved", MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ''error inserting into database
            m_Wait.Close()
            Application.DoEvents()
            Dim res As DialogResult = MessageBox.Show(m_Exception.DatabaseError, MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        m_SubsBLL = Nothing
        m_Wait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Matches trimmed combo text against the three fixed item texts and returns the matching
    ''' constant from frm_wait; any other text gives an empty string.
    ''' </summary>
    Private Function GetSectionFlag(ByVal qu As String) As String
        Dim strC1 As String = ""
        If qu.Trim = "Section Scheme" Then
            strC1 = frm_wait.Section_scheme
        ElseIf qu.Trim = "Consolidated Income Statement (Statement of Profit and Loss)" Then
            strC1 = frm_wait.Profit_Loss
        ElseIf qu.Trim = "NOTES ON DISCLOSURES AND SCHEDULES" Then
            strC1 = frm_wait.Schedules
        End If
        Return strC1
    End Function
    ''' <summary>
    ''' Unchecks all three radio buttons and disables both pickers, and sets m_Id to 0 so the next
    ''' Save is handled as a new record.
    ''' </summary>
    Private Sub ClearForm()
        txt_CIN.Text = "" : txt_CompName.Text = ""
        cmb_Section.SelectedIndex = 0
        dt_From.Value = Date.Now
        dt_From.Checked = False
        rb_No.Checked = False
        dt_From.Enabled = False
        dt_To.Enabled = False
        rb_NtApplcbl.Checked = False
        rbYes.Checked = False
        dt_To.Value = Date.Now
        dt_To.Checked = False
        m_Id = 0
    End Sub
    ''' <summary>
    ''' fillsubscomp: fill the data from database into the ListView
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fillsubscomp()
        m_SubsBLL = New W23ACBLL.SubsidiaryComp_BLL
        Dim lstitem As New ListViewItem
        ' Clears the list before the query so a failed or empty load leaves no stale rows.
        lvw.Items.Clear()
        m_DataSet = m_SubsBLL.FillData(ActiveFile) 'tell BLL to fill data
        m_SubsBLL = Nothing  'release reference

        If m_DataSet IsNot Nothing Then
            If m_DataSet.Tables(DS_SUBS) IsNot Nothing Then
                If m_DataSet.Tables(DS_SUBS).Rows.Count > 0 Then

                    m_RowCount = m_DataSet.Tables(DS_SUBS).Rows.Count
                    For Each dr As DataRow In m_DataSet.Tables(DS_SUBS).Rows
                        ' The first column holds the record Id and is hidden by its zero width;
                        ' LoadSelectedData and btn_delete_Click read the Id back from the item
                        ' text.
                        lstitem = lvw.Items.Add(dr(SBC_ID))
                        Dim pan As ListViewItem.ListViewSubItem = lstitem.SubItems.Add(NullToString(dr(SBC_SNAME)))
                        Dim sid As ListViewItem.ListViewSubItem = lstitem.SubItems.Add(NullToString(dr(SBC_CIN)))
                    Next
                End If
            End If
        End If
        'release DS
        m_DataSet = Nothing

        ''fill list
        WG_Manager.FillListView(lvw)

        ' Keeps the pickers disabled when no attachment option is chosen, as after ClearForm.
        If rbYes.Checked = False And rb_No.Checked = False And rb_NtApplcbl.Checked = False Then
            dt_From.Enabled = False
            dt_To.Enabled = False
        End If
    End Sub

    Private Sub rbYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbYes.CheckedChanged
        ' Only enables the pickers; the No and not-applicable handlers disable them and untick
        ' them when their own button is checked.
        If rbYes.Checked = True Then
            dt_From.Enabled = True
            dt_To.Enabled = True
        End If
    End Sub

    Private Sub bkw_filldata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_filldata.DoWork
        ' DoWork runs on a worker thread, so InvokeRequired is normally True and Invoke runs
        ' filldata on the UI thread, where the list controls can be changed.
        If Me.InvokeRequired Then
            Me.Invoke(New EventSubsHandler(AddressOf filldata))
        Else
            Me.BeginInvoke(New EventSubsHandler(AddressOf filldata))
        End If
    End Sub
    Private Delegate Sub EventSubsHandler()

    Private Sub frm_Subsidiary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        ' The list is filled through the background worker when the form loads.
        bkw_filldata.RunWorkerAsync()
    End Sub

    Private Sub frm_Subsidiary_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Key code 27 is Escape; KeyPreview is on in the designer, so the form receives it before
        ' the focused control.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub lvw_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvw.DoubleClick

        LoadSelectedData()

    End Sub
    Private Sub LoadSelectedData()
        ' The Id comes from the first selected row's item text, the hidden Id column; m_Id then
        ' marks this record as the one a later Save updates.
        m_Id = CInt(NullToValue(lvw.SelectedItems(0).Text, "0"))

        m_SubsBLL = New W23ACBLL.SubsidiaryComp_BLL
        m_DataSet = m_SubsBLL.GetCompList(ActiveFile, m_Id)
        m_SubsBLL = Nothing
        If m_DataSet IsNot Nothing Then
            If m_DataSet.Tables(DS_SUBS) IsNot Nothing Then
                If m_DataSet.Tables(DS_SUBS).Rows.Count > 0 Then
                    txt_CIN.Text = CStr(NullToValue(m_DataSet.Tables(DS_SUBS).Rows(0).Item(SBC_CIN), ""))
                    txt_CompName.Text = CStr(NullToValue(m_DataSet.Tables(DS_SUBS).Rows(0).Item(SBC_SNAME), ""))
                    ' Setting Text restores the stored scheme name; it lines up with a combo item
                    ' only when the stored text is one of the item texts.
                    cmb_Section.Text = CStr(NullToValue(m_DataSet.Tables(DS_SUBS).Rows(0).Item(SBC_S_SC), ""))

                    If NullToValue(m_DataSet.Tables(DS_SUBS).Rows(0).Item(SBC_WA), "0") = 1 Then
                        ' Checking rbYes fires its handler, which enables the pickers before the
                        ' stored period numbers are converted back to dates and ticked.
                        rbYes.Checked = True
                        dt_From.Value = UtilHelper.NumberToDate(m_DataSet.Tables(DS_SUBS).Rows(0).Item(SBC_S_TP))
                        dt_To.Value = UtilHelper.NumberToDate(m_DataSet.Tables(DS_SUBS).Rows(0).Item(SBC_E_TP))
                        dt_From.Checked = True
                        dt_To.Checked = True
                    ElseIf NullToValue(m_DataSet.Tables(DS_SUBS).Rows(0).Item(SBC_WA), "0") = 0 Then
                        ' Checking No or not applicable fires the matching handler, which disables
                        ' and unticks both pickers.
                        rb_No.Checked = True
                    ElseIf NullToValue(m_DataSet.Tables(DS_SUBS).Rows(0).Item(SBC_WA), "0") = 2 Then
                        rb_NtApplcbl.Checked = True
                    End If

                End If
            End If
        End If
    End Sub

    Private Sub btn_prefill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_prefill.Click

    End Sub

    Private Sub btn_clear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        ClearForm()
    End Sub

    Private Sub btn_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_delete.Click
        If lvw.SelectedItems.Count > 0 Then
            m_SubsBLL = New W23ACBLL.SubsidiaryComp_BLL
            Dim qw As DialogResult
            ' SubItems(0) is the item text, the hidden Id column.
            Dim recId As Integer = CInt(NullToValue(lvw.SelectedItems(0).SubItems(0).Text, "0"))

            ' The second button, No, is the default, so pressing Enter does not delete.
            qw = MessageBox.Show("Are you sure want to delete this record", MsgBoxTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

            If qw = DialogResult.Yes Then
                ' After a successful delete the form is cleared and the list reloaded, so a stale
                ' m_Id cannot point at the removed record.
                If m_SubsBLL.DeleteRec(recId, ActiveFile) Then
                    ClearForm()
                    fillsubscomp()
                    m_SubsBLL = Nothing
                    Dim res As DialogResult = MessageBox.Show("Data Successfully Deleted", MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Else
            MessageBox.Show("Please select record or check if record is empty...", MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    ''' <summary>
    ''' Clears the period as well as disabling it, so a No record never carries ticked dates into
    ''' validation.
    ''' </summary>
    Private Sub rb_No_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_No.CheckedChanged
        If rb_No.Checked = True Then
            dt_From.Enabled = False
            dt_To.Enabled = False
            dt_From.Checked = False
            dt_To.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same reset as for No, for the not-applicable choice.
    ''' </summary>
    Private Sub rb_NtApplcbl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_NtApplcbl.CheckedChanged
        If rb_NtApplcbl.Checked = True Then
            dt_From.Enabled = False
            dt_To.Enabled = False
            dt_From.Checked = False
            dt_To.Checked = False
        End If
    End Sub
End Class
