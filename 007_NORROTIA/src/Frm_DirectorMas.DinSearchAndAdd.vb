Option Compare Text

Imports System.ComponentModel
Imports W23ACBLL
Imports FormControl

Partial Public Class Frm_DirectorMas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps each state name to the text placed in cmbState; LoadStateComBox fills it and
    ''' fillDetails_Dsc reads it. Keys equal their values, and the Hashtable's default comparer is
    ''' case-sensitive, so a state from the lookup must match the uppercase spelling exactly.
    ''' </summary>
    Private da_state As Hashtable
    Private frmWait As frm_wait

    Private objdesignation As DesignationMaster
    Private objDir As DirectorMaster
    ''' <summary>
    ''' Id of the director whose details were last loaded by FillDetails. FillAfterAdd uses it to
    ''' reselect that row, and the additional-details dialog receives it; it stays 0 until a
    ''' director is loaded.
    ''' </summary>
    Private Director_Id As Integer
    Private prileg As Boolean
    Private bindcorp As Boolean
    Private sel As String
    ''' <summary>
    ''' Column index that ColumnClick compares against the clicked column to decide whether the sort
    ''' direction carries on or starts again.
    ''' </summary>
    Private lv_Sorting As Integer

    ''' <summary>
    ''' Parameterless delegate used to marshal BindFormData from the worker thread onto the UI
    ''' thread.
    ''' </summary>
    Private Delegate Sub FillCallback()

#Region "Delete Record"
    Private Sub DeleteDirector()
        If lvwView.SelectedItems.Count > 0 Then
            objDir = New DirectorMaster()
            Dim res As DialogResult
            ' The director id sits in the second column (SubItems(1)); "0" is the fallback handed
            ' to NullToValue for a blank cell.
            Dim did As Integer = CInt(NullToValue(lvwView.SelectedItems(0).SubItems(1).Text, "0"))
            ' Button2 (No) is the default, so pressing Enter on this prompt does not delete.
            res = MessageBox.Show("Are you sure aboutdelete ", AA, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If res = DialogResult.Yes Then
                If objDir.DeleteRec(did, Company.StrCompId) = True Then
                    ' Remove and GetDirecotList run only after DeleteRec reports success, so a
                    ' failed delete leaves the form and list as they were.
                    Remove()
                    GetDirecotList()
                    objdesignation = Nothing
                    MessageBox.Show("Deleted Successfully", AA, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Else
            Dim msg As DialogResult = MessageBox.Show("Please Select any Director ", AA, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub FillDetailThread(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles _BGW.DoWork
        ' DoWork runs on a pool thread, so this branch is the one normally taken. Invoke blocks
        ' the worker until BindFormData finishes on the UI thread, which means RunWorkerCompleted
        ' fires only after the binding is done.
        If Me.InvokeRequired Then
            Dim s As Object = Me.Invoke(New FillCallback(AddressOf BindFormData))
        Else
            Dim ar As IAsyncResult = Me.BeginInvoke(New FillCallback(AddressOf BindFormData))
        End If
    End Sub

    Private Sub ListDirector_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        FillTitles()
        GetDirecotList()
        ' Starting the worker raises DoWork, which binds the form data; RunWorkerCompleted then
        ' reselects a director if prileg or bindcorp is set.
        Me._BGW.RunWorkerAsync()
    End Sub


    Private Sub Form_Deactivate(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me._BGW.IsBusy Then
            ' CancelAsync only raises a cancellation request; it does not stop a BindFormData call
            ' already queued on the UI thread.
            Me._BGW.CancelAsync()
        End If
        If bindcorp = True Then
            If Paywebob.Wf_ClientAccess23AC = False Then
            Else

            End If
        End If
    End Sub
#End Region


    Private Sub txtDINSearch_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmdFill.Click, lvwView.KeyDown
        If e.KeyCode = Keys.Enter Then
            FillDetails()
        End If

    End Sub

#Region "Fill details By Search DIN "
    ''' <summary>
    ''' Fill Director Detail When directot Din found by enter key 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillDetails()
        ' Nothing happens without a selected row. This is why FillAfterAdd must select the
        ' matching item before calling it.
        If lvwView.SelectedItems.Count > 0 Then
            frmWait = New frm_wait
            frmWait.Show()
            ' DoEvents lets the wait form paint before the synchronous Getdetail call blocks the
            ' UI thread.
            Application.DoEvents()

            Remove()
            Director_Id = CInt(NullToValue(lvwView.SelectedItems(0).SubItems(1).Text, "0"))

            ' These locals shadow the ds and objDir fields, so loading details never changes the
            ' field ds that LoadDsg filters.
            Dim ds As DataSet, objDir As New W23ACBLL.DirectorMaster()
            ds = objDir.Getdetail(Director_Id, Company.StrCompId)
            If ds IsNot Nothing Then
                bindlistbox(ds)
            End If
            cmdSubmit1.Text = AA
            objdesignation = Nothing
            ds = Nothing
            frmWait.Close()
            Application.DoEvents()
            frmWait.Dispose()
            Application.DoEvents()
        End If
    End Sub

#End Region
    Private Sub txtPanNo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmdSubmit1.Click, txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            FillDetails()
        End If
    End Sub

    Private Sub cmdEndis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEndis.Click
    End Sub
    Private Sub cmddisplay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmddisplay.Click
        Remove()
    End Sub

    Private Sub lvwView_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles lvwView.ColumnClick
        Dim sorter As ListViewColumnSorter
        If lvwView.ListViewItemSorter Is Nothing Then
            sorter = New ListViewColumnSorter()
        Else
            sorter = CType(lvwView.ListViewItemSorter, ListViewColumnSorter)
        End If
        If e.Column <> lv_Sorting Then
            ' A click on a different column resets the order, so the toggle below always starts
            ' that column at Ascending. Clicking the same column again flips between Ascending and
            ' Descending.
            lvwView.Sorting = SortOrder.None
        End If
        If lvwView.Sorting = SortOrder.Ascending Then
            lvwView.Sorting = SortOrder.Descending
        Else
            lvwView.Sorting = SortOrder.Ascending
        End If
        WebLVUtil.SetIcons(lvwView, lv_Sorting, e.Column)
        ' The sorter must be set up before it is assigned, because assigning ListViewItemSorter
        ' triggers a re-sort.
        sorter.SetSortColumn(e.Column)
        lvwView.ListViewItemSorter = sorter
    End Sub

    Private Sub cmddelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmddelete.Click
        DeleteDirector()
    End Sub


#Region "Add Director Details "

    Private Sub CmdSubmi1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDINSubmit.Click
        frmWait = New frm_wait
        Try
            frmWait.Show()
            Application.DoEvents()
            ' Only an empty or all-space DIN is rejected here; the eight-digit length named in the
            ' message is not checked.
            If txtDINSearch.Text.Trim.Length <= 0 Then
                frmWait.Close()
                Select Case MsgBox("Please Enter 8 Digits DIN No Or Leave it Blank if Not Available", vbInformation, AA)
                End Select
                Exit Sub
            End If
            ' Any exception escaping the lookup is caught below only to close the wait form.
            fillDetails_Dsc()
            frmWait.Close()
        Catch ex As Exception
            frmWait.Close()
        End Try
    End Sub
    Private Sub fillDetails_Dsc()
        Dim cin As String
        Dim objCompPrefill As CompanyPrefill
        Dim objDir As Cls_SignatoriesPrefil
        Try
            cin = Paywebob.CurrentCompany.GetCin()

            objCompPrefill = New CompanyPrefill
            ' If the lookup returns Nothing, the first property access throws and the empty Catch
            ' swallows it. Fields assigned before a failure keep their new values.
            objDir = objCompPrefill.GetSignatoryByDINPrefil(txtDINSearch.Text, cin)

            Me.txtDINSearch.Text = objDir.DIN_DPIN_PAN.Trim()
            Me.txtFirstname.Text = objDir.First_Name.Trim
            Me.txtMiddleName.Text = objDir.Middle_Name.Trim
            Me.txtLastName.Text = objDir.Last_Name.Trim
            ' Only the outer spaces are trimmed. First "RAM", no middle name and last "LAL" give
            ' "RAM  LAL" with two spaces inside.
            Me.txtFatherName.Text = String.Concat(objDir.Fa_First_Name.Trim, " ", objDir.Fa_Middle_Name.Trim, " ", objDir.Fa_Last_Name.Trim).Trim()
            ' A state name missing from da_state returns Nothing, and CStr turns that into "", so
            ' cmbState is left blank rather than throwing.
            cmbState.Text = CStr(da_state.Item(objDir.State.Trim))
            Me.cmbDesignation.Text = objDir.Designation.Trim
            Me.txtCity.Text = objDir.CIty.Trim

            Me.txtAddress1.Text = objDir.AddLine1.Trim
            Me.txtAddress2.Text = objDir.AddLine2.Trim
            If objDir.Country.Trim <> "INDIA" Then
                Me.cmbCountry.Text = "Other"
            ElseIf objDir.Country.Trim = "India" Then
                Me.cmbCountry.SelectedItem = "India"
            End If
            Me.txtPanNo.Text = objDir.Pan_No.Trim
            Me.txtPINCODE.Text = objDir.PinCode.Trim
            ' Both date pickers are set last. An out-of-range date throws after every text field
            ' has already been filled.
            Me.DateTimePicker3.Value = objDir.Date_of_Birth
            Me.DateTimePicker1.Value = objDir.Date_of_Appointment

        Catch ex As Exception

        End Try
    End Sub

#End Region

    Private Sub LoadStateComBox()
        da_state = New Hashtable
        da_state.Clear()
        ' Hashtable.Add throws on a duplicate key, so each state name may appear only once.
        da_state.Add("ANDHRA PRADESH", "ANDHRA PRADESH")
        da_state.Add("ARUNACHAL PRADESH", "ARUNACHAL PRADESH")
        da_state.Add("ASSAM", "ASSAM")
        da_state.Add("BIHAR", "BIHAR")
        da_state.Add("CHHATTISGARH", "CHHATTISGARH")
        da_state.Add("GOA", "GOA")
        da_state.Add("GUJARAT", "GUJARAT")
        da_state.Add("HARYANA", "HARYANA")
        da_state.Add("HIMACHAL PRADESH", "HIMACHAL PRADESH")
        da_state.Add("JAMMU & KASHMIR", "JAMMU & KASHMIR")
        da_state.Add("JHARKHAND", "JHARKHAND")
        da_state.Add("KARNATAKA", "KARNATAKA")
        da_state.Add("KERALA", "KERALA")
        da_state.Add("MADHYA PRADESH", "MADHYA PRADESH")
        da_state.Add("MAHARASHTRA", "MAHARASHTRA")
        da_state.Add("MANIPUR", "MANIPUR")
        da_state.Add("MEGHALAYA", "MEGHALAYA")
        da_state.Add("MIZORAM", "MIZORAM")
        da_state.Add("NAGALAND", "NAGALAND")
        da_state.Add("ORISSA", "ORISSA")
        da_state.Add("PUNJAB", "PUNJAB")
        da_state.Add("RAJASTHAN", "RAJASTHAN")
        da_state.Add("SIKKIM", "SIKKIM")
        da_state.Add("TAMIL NADU", "TAMIL NADU")
        da_state.Add("TRIPURA", "TRIPURA")
        da_state.Add("UTTARAKHAND", "UTTARAKHAND")
        da_state.Add("UTTAR PRADESH", "UTTAR PRADESH")
        da_state.Add("WEST BENGAL", "WEST BENGAL")
        da_state.Add("ANDAMAN & NICOBAR", "ANDAMAN & NICOBAR")
        da_state.Add("CHANDIGARH", "CHANDIGARH")
        da_state.Add("DADARA & NAGAR HAVELI", "DADARA & NAGAR HAVELI")
        da_state.Add("DAMAN & DIU", "DAMAN & DIU")
        da_state.Add("DELHI", "DELHI")
        da_state.Add("LAKSHADEEP", "LAKSHADEEP")
        da_state.Add("PUDUCHERRY", "PUDUCHERRY")

    End Sub
    Private Sub txtFirstName_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtDINSearch.KeyPress
        ' ASCII 97–122 are the lowercase letters a–z, so typing "a" (97) is suppressed while "A"
        ' (65) and digits pass through.
        If Asc(e.KeyChar) > 96 And Asc(e.KeyChar) < 123 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 32 Then e.Handled = False
    End Sub
    Private Sub cmdvdoshow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdvdoshow.Click
        Dim Cin As String = Paywebob.CurrentCompany.GetCin()
        ' Only one FrmDirectorList is kept in Paywebob.frmdirectorlist. It is recreated when
        ' missing or disposed; otherwise the open one is just focused.
        If Paywebob.frmdirectorlist Is Nothing Then
            Paywebob.frmdirectorlist = New FrmDirectorList()
            Paywebob.frmdirectorlist.MdiParent = Paywebob.CurrentCompany
            Paywebob.frmdirectorlist.SendOption(Cin)
            Paywebob.frmdirectorlist.Show()
        Else
            If Paywebob.frmdirectorlist.IsDisposed = True Then
                Paywebob.frmdirectorlist = New FrmDirectorList()
                Paywebob.frmdirectorlist.MdiParent = Paywebob.CurrentCompany
                Paywebob.frmdirectorlist.SendOption(Cin)
                Paywebob.frmdirectorlist.Show()
            Else
                Dim br As Boolean = Paywebob.frmdirectorlist.Focus
            End If

        End If
    End Sub

    Private Sub searchdin_vdo(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSearchDinVideo.Click
        Dim showvdo As New frm_Vedio
        showvdo.MdiParent = Paywebob.CurrentCompany
        showvdo.SendOption("DIR")
        showvdo.Show()
    End Sub

    Private Sub _BGW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles _BGW.RunWorkerCompleted
        ' The two flags are checked separately, so when both are True the reselect-and-fill runs
        ' twice.
        If prileg = True Then
            FillAfterAdd()
        End If
        If bindcorp = True Then
            FillAfterAdd()
        End If
    End Sub

    Private Sub FillAfterAdd()
        For Each new_item As ListViewItem In lvwView.Items
            ' The first row whose id column matches Director_Id is selected. If none matches,
            ' FillDetails acts on whatever selection already exists, or does nothing.
            If Director_Id = NullToValue(new_item.SubItems(1).Text, "0") Then
                new_item.Selected = True
                Exit For
            End If
        Next
        FillDetails()
    End Sub

    Private Sub cmbState_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbState.SelectedIndexChanged
        ' Index 0 and -1 are skipped. ItemData1 is read at SelectedIndex - 1, so list entry 1 maps
        ' to ItemData1(0).
        If cmbState.SelectedIndex > 0 Then
            sel = CStr(cmbState.ItemData1(cmbState.SelectedIndex - 1))
            If sel.Length > 0 Then LoadDsg(sel)
        End If
    End Sub

    Private Sub LoadDsg(ByVal sel As String)
        cmbLocation.Items.Clear()
        ' Items and ItemData are cleared together so that index i in both keeps referring to the
        ' same Cor_Branch row.
        cmbLocation.ItemData.Clear()
        cmbLocation.ItemData1.Clear()
        If ds IsNot Nothing Then
            If ds.Tables("Cor_Branch") IsNot Nothing Then
                ' Single quotes are doubled for the DataTable filter syntax, so O'NEIL becomes
                ' Designation='O''NEIL'.
                Dim rowdsg() As DataRow = ds.Tables("Cor_Branch").Select("Designation='" & sel.Replace("'", "''") & "'")
                For i As Integer = 0 To rowdsg.Length - 1
                    Dim row As DataRow = rowdsg(i)

                    Dim j As Integer = cmbLocation.Items.Add(NullToValue(row("Location"), ""))
                    ' ItemData receives the Branch_Id at the same position as the Location text
                    ' added to Items; ItemData1 stays empty after the clear.
                    cmbLocation.ItemData.Add(NullToValue(row("Branch_Id"), "0"))
                Next
            End If

        End If
    End Sub

    Private Sub cmdaddcor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdaddcor.Click
        Dim Addcorp As New LoadAllCompany()
        Dim b As DialogResult = Addcorp.ShowDialog
        Addcorp = Nothing
        ' The list is refreshed whatever the dialog returns.
        GetDirecotList()
    End Sub

    Private Sub cmbIsnewDIN_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbIsnewDIN.SelectedIndexChanged
        ' The relation combo is usable only when "No" is chosen; any other choice clears and locks
        ' it.
        If cmbIsnewDIN.Text = "No" Then
            cmbRelationWithDir.Enabled = True
        Else
            cmbRelationWithDir.Text = ""
            cmbRelationWithDir.Enabled = False

        End If
    End Sub

    Private Sub cmbNewExistInDIR_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbNewExistInDIR.SelectedIndexChanged
        ' Index 0 is ignored. "Modified" forces cmbIsnewDIN to index 0 and "Existing Director"
        ' forces index 2, both locked, while any other choice unlocks it.
        If Me.cmbNewExistInDIR.SelectedIndex > 0 Then
            If cmbNewExistInDIR.Text = "Modified" Then
                cmbIsnewDIN.SelectedIndex = 0
                cmbIsnewDIN.Enabled = False
            ElseIf cmbNewExistInDIR.Text = "Existing Director" Then
                cmbIsnewDIN.SelectedIndex = 2
                cmbIsnewDIN.Enabled = False
            Else
                cmbIsnewDIN.Enabled = True
            End If
        End If

    End Sub

#Region "Director Form Additional details"
    Private Sub cmdInPanAdditionalDetial_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInPanAdditionalDetial.Click
        Dim Adational_details As New DirectorMasterAddidtionldetails
        ' Passes the last loaded Director_Id, which is 0 if no director has been filled yet.
        Adational_details.SendOption(Director_Id)
        Dim DirectrAdditional As DialogResult = Adational_details.ShowDialog

        Adational_details = Nothing
    End Sub
#End Region
End Class
