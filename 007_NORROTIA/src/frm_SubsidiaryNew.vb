Imports WebControl
Imports System.Windows.Forms
Imports System.Collections
Imports System.Data
Imports W23ACBLL
Imports BrasatiaException
Imports WebUtil
Imports Brasatia.Web.WebUtil23AC
Imports System.ComponentModel

Partial Public Class frm_SubsidiaryNew


    ''' <summary>
    ''' Keeps the subsidiary list screen in step with the database through
    ''' W23ACBLL.SubsidiaryComp_BLL. On load, a background worker marshals LoadData back onto the UI
    ''' thread, and LoadData fills the list view through CallfillData. Double-clicking a row, or
    ''' pressing Enter on it, loads that row into the edit fields and records its Id in
    ''' EditCompanyid. Save validates the fields and inserts with that Id, while Clear resets it to
    ''' CheckNew so the next save adds a new entry. Save and delete end by clearing the fields and
    ''' reloading the list, so the view and TotcCom follow the stored rows.
    ''' </summary>
    Dim wait As frm_wait
    Private searchResult As Hashtable
    Dim es As BrasatiaException.BrasatiaException
    Private SubsidiaryComp_BLL As W23ACBLL.SubsidiaryComp_BLL
    Private ds As DataSet
    ''' <summary>
    ''' Id sent with every save. It equals CheckNew for a new entry and the selected row's Id after
    ''' dblCLick, and btn_clear_Click puts it back to CheckNew.
    ''' </summary>
    Dim EditCompanyid As Integer = SubsidiaryCoId
    ''' <summary>
    ''' Row count from the last CallfillData that found rows; btn_save_Click compares it with
    ''' Section.
    ''' </summary>
    Dim TotcCom As Integer
    ''' <summary>
    ''' Set only by SendOption, and 0 until that runs.
    ''' </summary>
    Dim Section As Integer

    ''' <summary>
    ''' Stores the number passed in for the count check in btn_save_Click, then sizes the form and
    ''' fills the type combo. btn_clear_Click needs the combo filled, because setting SelectedIndex
    ''' 0 on an empty list throws.
    ''' </summary>
    Public Sub SendOption(ByVal num As Integer)
        Section = num
        Call ResizeAllForms(Me)
        Call FillSectionCombo()
    End Sub
    Private Sub LoadData()

        ' DoEvents lets the wait form paint before CallfillData blocks the UI thread with the
        ' database read.
        wait = New frm_wait()
        wait.Show()
        System.Windows.Forms.Application.DoEvents()
        CallfillData()
        wait.Close()
        System.Windows.Forms.Application.DoEvents()
        wait.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub btn_save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' Once the loaded rows reach the count from the company master, a new entry is saved
        ' only when the user answers Yes to adding more. An edit never takes this branch.
        If Section <= TotcCom And EditCompanyid = CheckNew Then
            Dim dlr As System.Windows.Forms.DialogResult

            dlr = MessageBox.Show("Total Subsidiary Company Count in General claim:" & Section & ", Do You Want to Add More?", gblPRODUCT_NAME, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If dlr = DialogResult.Yes AndAlso IsValidate() Then save_Click()

        Else
            If IsValidate() = True Then
                save_Click()
            End If
        End If

    End Sub
    Private Sub FillSectionCombo()

        cmb_Section.Items.Clear()
        ' Item order matters: index 0 is Joint Venture, which btn_clear_Click selects as the
        ' default type.
        Dim i As Integer = cmb_Section.Items.Add("Joint Venture")
        Dim j As Integer = cmb_Section.Items.Add("Associate Company")

    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a warning and focuses that
    ''' field. The result is True only when CIN, name and type all pass.
    ''' </summary>
    Private Function IsValidate() As Boolean
        Dim boolval As Boolean = False
        If txt_CIN.Text.Trim.Length = 0 Then
            MessageBox.Show("Please Enter CIN", gblPRODUCT_NAME, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txt_CIN.Focus()
        ElseIf (txt_CIN.Text.Trim.Length = 21) = False And (txt_CIN.Text.Trim.Length = 0) = False Then
            MessageBox.Show("Please Enter Valid Company Identification Number[CIN], and Length Should be 21 Digit.", gblPRODUCT_NAME, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txt_CIN.Focus()
        ElseIf txt_CompName.Text.Trim.Length = 0 Then
            MessageBox.Show("Please Enter Company Name", gblPRODUCT_NAME, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txt_CompName.Focus()
        ElseIf cmb_Section.SelectedIndex = -1 Then
            MessageBox.Show("Please Select the Type of Subsidiary Claim", gblPRODUCT_NAME, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            cmb_Section.Focus()
        Else
            boolval = True
        End If
        Return boolval
    End Function

    Private Sub save_Click()
        wait = New frm_wait()
        wait.Show()
        System.Windows.Forms.Application.DoEvents()
        es = BrasatiaException.BrasatiaException.getNewObject()
        SubsidiaryComp_BLL = New SubsidiaryComp_BLL
        ' Insert is used for both new and edited entries; EditCompanyid is what tells them apart.
        SubsidiaryComp_BLL.Data_SubsComp.Id = EditCompanyid
        SubsidiaryComp_BLL.Data_SubsComp.CIN = txt_CIN.Text
        SubsidiaryComp_BLL.Data_SubsComp.S_SName = txt_CompName.Text
        SubsidiaryComp_BLL.Data_SubsComp.S_Section = cmb_Section.Text

        ' FlagC1 carries the one-letter code from GetSectionByIndex, while S_Section keeps the
        ' combo text.
        SubsidiaryComp_BLL.Data_SubsComp.FlagC1 = GetSectionByIndex(cmb_Section.Text)
        SubsidiaryComp_BLL.AddAbridged()

        If SubsidiaryComp_BLL.Insert(es, sqlConnectionString) = True Then
            ' Fields are cleared before the reload, so EditCompanyid returns to CheckNew and a
            ' second Save adds a new entry.
            btn_clear_Click()
            Call CallfillData()
            wait.Close()
            System.Windows.Forms.Application.DoEvents()
            MessageBox.Show("Saved Successfully", gblPRODUCT_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            wait.Close()
            System.Windows.Forms.Application.DoEvents()
            MessageBox.Show(es.DatabaseError, gblPRODUCT_NAME, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        SubsidiaryComp_BLL = Nothing
        wait.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Maps combo text to a code: "Joint Venture" gives "J" and "Associate Company" gives "A". Any
    ''' other text, including empty text when nothing is chosen, gives an empty string.
    ''' </summary>
    Private Function GetSectionByIndex(ByVal Section As String) As String
        Dim str As String = ""
        If Section.Trim = "Joint Venture" = True Then
            str = "J"
        ElseIf Section.Trim = "Associate Company" = True Then
            str = "A"
        End If
        Return str
    End Function
    Private Sub btn_clear_Click()
        txt_CIN.Text = ""
        txt_CompName.Text = ""
        cmb_Section.SelectedIndex = 0
        EditCompanyid = CheckNew
    End Sub

    Private Sub CallfillData()
        SubsidiaryComp_BLL = New SubsidiaryComp_BLL
        Dim item1 As New ListViewItem

        ' The list is emptied before the read, so a null DataSet or a missing table leaves it
        ' empty.
        lvw.Items.Clear()
        ds = SubsidiaryComp_BLL.FillData(sqlConnectionString)
        SubsidiaryComp_BLL = Nothing

        If Not ds Is Nothing Then
            If Not ds.Tables(dbTableNameSubsidiaryComp) Is Nothing Then
                ' TotcCom is updated only when rows come back, so an empty table keeps the
                ' previous count.
                If ds.Tables(dbTableNameSubsidiaryComp).Rows.Count > 0 Then
                    TotcCom = ds.Tables(dbTableNameSubsidiaryComp).Rows.Count
                    For Each k As DataRow In ds.Tables(dbTableNameSubsidiaryComp).Rows
                        ' The Id goes in the first column, which the designer sets to zero width;
                        ' dblCLick and btn_delete_Click read it back from there.
                        item1 = lvw.Items.Add(k("Id"))
                        item1.SubItems.Add(ExtractString(k(FieldName_CIN)))
                        item1.SubItems.Add(ExtractString(k(FieldName_CompName)))
                    Next
                End If
            End If
        End If
        ds = Nothing
        ResizeListView(lvw)
    End Sub
    Private Sub bkw_filldata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_filldata.DoWork
        ' DoWork runs on a worker thread, so Invoke runs LoadData on the UI thread and waits for
        ' it. The list view and the wait form may only be touched from that thread.
        If Me.InvokeRequired Then
            Dim owner As Object = Me.Invoke(New call_FillData(AddressOf LoadData))
        Else
            Dim owner As IAsyncResult = Me.BeginInvoke(New call_FillData(AddressOf LoadData))
        End If
    End Sub
    ''' <summary>
    ''' Starting the worker here lets the form show before the list is filled.
    ''' </summary>
    Private Sub frm_SubsidiaryNew_Load1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.bkw_filldata.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' KeyPreview is set on the form, so Escape closes it even when a child control has focus.
    ''' </summary>
    Private Sub frm_SubsidiaryNew_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub lvw_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvw.DoubleClick
        Call dblCLick()
    End Sub
    Private Sub dblCLick()
        ' Reads the Id from the hidden first column of the first selected row, so a row must be
        ' selected. The text is converted to Integer on assignment.
        EditCompanyid = lvw.SelectedItems(0).Text
        SubsidiaryComp_BLL = New SubsidiaryComp_BLL
        ds = SubsidiaryComp_BLL.GetCompList(sqlConnectionString, EditCompanyid)
        SubsidiaryComp_BLL = Nothing

        If Not ds Is Nothing Then
            If Not ds.Tables(dbTableNameSubsidiaryComp) Is Nothing Then
                If ds.Tables(dbTableNameSubsidiaryComp).Rows.Count > 0 Then
                    txt_CIN.Text = CType(ExtractString(ds.Tables(dbTableNameSubsidiaryComp).Rows(0).Item(FieldName_CIN)), String)
                    txt_CompName.Text = CType(ExtractString(ds.Tables(dbTableNameSubsidiaryComp).Rows(0).Item(FieldName_CompName)), String)
                    ' Setting Text on the drop-down list selects the item whose text matches the
                    ' stored section value.
                    cmb_Section.Text = CType(ExtractString(ds.Tables(dbTableNameSubsidiaryComp).Rows(0).Item(fld_S_section)), String)

                End If
            End If
        End If
    End Sub

    Private Sub btn_prefill_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_prefill.Click
        Try
            wait = New frm_wait
            wait.Show()
            Application.DoEvents()
            Dim BAL As New CompanyPrefill
            Dim CompanyDetail As Cls_ComPrefil

            ' The CIN is trimmed and upper-cased before the lookup. The name is copied only when
            ' the returned CIN matches it exactly, so an unknown CIN leaves the name field as it
            ' was.
            CompanyDetail = BAL.GetComDetails(txt_CIN.Text.Trim.ToUpper)
            If txt_CIN.Text.Trim.ToUpper = CompanyDetail.CIN Then
                Select Case True
                    Case Else
                        txt_CompName.Text = CompanyDetail.Company_Name.ToString
                End Select
            End If
            wait.Close()
            Application.DoEvents()
        Catch ex As Exception
            wait.Close()
            Application.DoEvents()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btn_clear_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        btn_clear_Click()

    End Sub

    Private Sub btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete.Click
        If lvw.SelectedItems.Count > 0 Then
            SubsidiaryComp_BLL = New SubsidiaryComp_BLL
            Dim dlgres As DialogResult
            Dim id As Integer

            id = lvw.SelectedItems(0).SubItems(0).Text
            ' OK is the default button, so pressing Enter confirms the delete.
            dlgres = MessageBox.Show(DeleteMSg, gblPRODUCT_NAME, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

            If dlgres = Windows.Forms.DialogResult.OK Then
                ' On success, the fields are cleared and the list is reloaded before the message
                ' is shown.
                If SubsidiaryComp_BLL.DeleteRec(id, sqlConnectionString) = True Then
                    btn_clear_Click() 'clear
                    Call CallfillData()
                    SubsidiaryComp_BLL = Nothing
                    MessageBox.Show(DeleteSuccessMsg, gblPRODUCT_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Else
            MessageBox.Show("No Record Selected For Delete", gblPRODUCT_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub lvw_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw.KeyDown
        ' Enter acts like a double-click, but only when a row is selected, as dblCLick requires.
        If e.KeyCode = Keys.Enter AndAlso lvw.SelectedItems.Count > 0 Then
            Call dblCLick()
        End If
    End Sub

    ''' <summary>
    ''' Parameterless delegate matching LoadData, used to marshal it onto the UI thread.
    ''' </summary>
    Private Delegate Sub call_FillData()
End Class
