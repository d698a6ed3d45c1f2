Imports System.Windows.Forms
Imports WebControl.WebTextBox
Imports WinHelper

Public Class Frm_Designationmas
    ''' <summary>
    ''' Wait form used by the Save handler. The handler creates a new one on each Save, and
    ''' writefile or updatefile closes it.
    ''' </summary>
    Dim frmWaiting As frm_wait
    ''' <summary>
    ''' Business object for designation data. Each operation creates a fresh one, and several
    ''' operations set it back to Nothing afterwards. Fill_DesignationInlst also does this, so a
    ''' caller must not use it after refreshing the list.
    ''' </summary>
    Dim objDesification As W23ACBLL.DesignationMaster
    ''' <summary>
    ''' Result of the name check in writefile. Fill_DesignationInlst declares its own local of the
    ''' same name instead.
    ''' </summary>
    Dim objDs As DataSet

    Dim objWait As frm_wait
    Dim oVerror As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Zero means the form is adding a new designation. Any other value is the code of the row
    ''' loaded for editing. DblclickonlistView sets it from column 1, and clearfile resets it.
    ''' </summary>
    Private desigCode As Integer
    ''' <summary>
    ''' ID of the row being edited, taken from column 3 of the list. updatefile sends it with the
    ''' new name.
    ''' </summary>
    Private desigId As Integer
    ''' <summary>
    ''' Compared with the clicked column to decide whether sorting restarts. It starts at 0, the
    ''' first column.
    ''' </summary>
    Private lastSortColumn As Integer


    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region "Form Load"
    ''' <summary>
    ''' CancelAsync only asks the worker to stop. The list fill that DoWork hands to the UI thread
    ''' is not interrupted by it.
    ''' </summary>
    Private Sub Frm_Designationmas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If bkw_loadData.IsBusy Then
            bkw_loadData.CancelAsync()
        End If
        ' Disposing a dialog inside its own FormClosing leaves ShowDialog waiting for ever under Mono;
        ' a dialog is released by its caller.
        If Not Me.Modal Then Me.Dispose(False)
    End Sub

    ''' <summary>
    ''' The list is filled through the background worker, whose DoWork marshals the fill back to the
    ''' UI thread.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormCaption1.caption.Text = "Designation"
        bkw_loadData.RunWorkerAsync()
    End Sub
#End Region

#Region "Save Designation"
    ''' <summary>
    ''' A blank or whitespace-only name is refused before the wait form appears. Otherwise desigCode
    ''' picks the path: for example, 0 inserts, and 5 (after loading a row) updates that row.
    ''' </summary>
    Private Sub btn_loadentry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_add.Click
        If Len(Trim(txt_Desiname.Text)) = 0 Then
            Dim dlg As DialogResult
            dlg = MessageBox.Show("Kindly enter the designation name to continue.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        objWait = New frm_wait
        objWait.Show()
        If desigCode = 0 Then
            writefile()
        Else
            updatefile()
        End If
    End Sub

    ''' <summary>
    ''' CheckDesigExist returns two tables. M_Designation row 0 supplies the base code. Rows in
    ''' M_DeleteDesig mean the name was found, and the save is refused.
    ''' </summary>
    Private Sub writefile()
        oVerror = BrasatiaException.BrasatiaException.getNewObject
        objDesification = New W23ACBLL.DesignationMaster
        objDs = objDesification.CheckDesigExist(txt_Desiname.Text)
        ' Row 0 is read before any row count is checked, so M_Designation must hold at least one
        ' row.
        Dim designation As String = objDs.Tables("M_Designation").Rows(0)("Designation_Code")
        ' The string code is converted for the addition and stored back as text. For example, "7"
        ' becomes "8".
        designation = designation + 1
        If objDs.Tables("M_DeleteDesig").Rows.Count = 0 Then
            If objDs.Tables("M_Designation").Rows.Count > 0 Then

                With objDesification.Data_desigList
                    .Designation = txt_Desiname.Text
                    .DesignationCode = designation
                End With

                ' Called after Data_desigList is filled and before InsertDesig, the same order
                ' updatefile uses.
                objDesification.AddDesigList()
                ' On success the form returns to add mode before the list is rebuilt, so the new
                ' row shows with the input already cleared.
                If objDesification.InsertDesig(oVerror) Then
                    clearfile()
                    Fill_DesignationInlst()
                    objWait.Close()
                    MessageBox.Show("Designation Saved Sucessfully", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    objWait.Close()
                    Dim a As DialogResult
                    a = MessageBox.Show(oVerror.DatabaseError, AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Else
            objWait.Close()
            Dim dtp As DialogResult
            dtp = MessageBox.Show("This designation already exists. Kindly enter a valid designation.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        objDesification = Nothing
    End Sub

#End Region

#Region "Search Designation"
    ''' <summary>
    ''' Rebuilds the list from scratch. Column 0 holds a running number from 1. Columns 1, 2 and 3
    ''' hold code, name and ID. DblclickonlistView and DeleteDesignation read the columns by these
    ''' indexes, so the order must stay.
    ''' </summary>
    Private Sub Fill_DesignationInlst()
        lst_designation.Items.Clear()
        objDesification = New W23ACBLL.DesignationMaster
        Dim objDs As DataSet
        objDs = objDesification.GetDesignationData

        If objDs IsNot Nothing Then
            If objDs.Tables("M_Designation") IsNot Nothing Then
                If objDs.Tables("M_Designation").Rows.Count > 0 Then
                    For i As Integer = 0 To objDs.Tables(0).Rows.Count - 1 Step 1

                        Dim lvwitem As ListViewItem = lst_designation.Items.Add(CStr(i + 1))
                        lvwitem.SubItems.Add(objDs.Tables("M_Designation").Rows(i).Item("Designation Code"))
                        lvwitem.SubItems.Add(objDs.Tables("M_Designation").Rows(i).Item("Designation"))
                        lvwitem.SubItems.Add(objDs.Tables("M_Designation").Rows(i).Item("ID"))

                    Next

                End If
            End If
        End If

        AutoWidth(lst_designation)

        objDesification = Nothing
        objDs = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' Key code 27 is Escape. KeyPreview is on, so the form sees the key even when a child control
    ''' has focus.
    ''' </summary>
    Private Sub Frm_Designationmas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected row into edit mode. From then on, Save runs updatefile until clearfile
    ''' resets the form.
    ''' </summary>
    Private Sub DblclickonlistView()
        If lst_designation.SelectedItems.Count > 0 Then
            desigId = lst_designation.SelectedItems(0).SubItems(3).Text
            desigCode = lst_designation.SelectedItems(0).SubItems(1).Text
            txt_Desiname.Text = lst_designation.SelectedItems(0).SubItems(2).Text
            btn_add.Text = "Update"
        End If
    End Sub

    Private Sub lst_designation_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_designation.DoubleClick
        DblclickonlistView()
    End Sub


#Region "Update Designation"
    ''' <summary>
    ''' Sends the kept ID and code with the edited name. Any failure is reported to the user as a
    ''' duplicate name.
    ''' </summary>
    Private Sub updatefile()
        oVerror = BrasatiaException.BrasatiaException.getNewObject
        objDesification = New W23ACBLL.DesignationMaster

        With objDesification.Data_desigList
            .ID = desigId
            .Designation = txt_Desiname.Text
            .DesignationCode = desigCode
        End With


        objDesification.AddDesigList()
        If objDesification.UpdateDesig(oVerror) Then
            clearfile()
            Fill_DesignationInlst()
            objWait.Close()
            MessageBox.Show("Designation updated sucessfully", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            objWait.Close()
            Dim dtp As DialogResult
            dtp = MessageBox.Show("This designation already exists. Kindly enter a valid designation.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    ''' <summary>
    ''' Returns the form to add mode. desigCode becomes 0, so the next Save inserts.
    ''' </summary>
    Private Sub clearfile()
        txt_Desiname.Text = ""
        desigCode = 0
        desigId = 0
        btn_add.Text = "Save"
    End Sub
#End Region

    Private Sub lst_designation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lst_designation.KeyDown
        ' Alt+E (key code 69) deletes the selected row. Enter (13) loads it for editing, just as a
        ' double-click does.
        If e.Alt And e.KeyCode = Keys.E Then
            DeleteDesignation()
        ElseIf e.KeyCode = Keys.Enter Then
            DblclickonlistView()
        End If
    End Sub

    Private Sub DeleteDesignationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteDesignationToolStripMenuItem.Click
        DeleteDesignation()
    End Sub

    ''' <summary>
    ''' Confirmation defaults to No. If DeleteDesig returns False, nothing is shown.
    ''' </summary>
    Private Sub DeleteDesignation()
        If lst_designation.SelectedItems.Count > 0 Then

            If MessageBox.Show("Do you want to delete the designation ?", AppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' Takes column 1, the designation code, rather than the ID in column 3.
            Dim designationId As Integer = lst_designation.SelectedItems(0).SubItems(1).Text
            objDesification = New W23ACBLL.DesignationMaster
            If objDesification.DeleteDesig(designationId) Then
                clearfile()
                Fill_DesignationInlst()
                Dim hj As DialogResult
                hj = MessageBox.Show("Designation deleted successfully.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub


    ''' <summary>
    ''' DoWork runs on a pool thread, so InvokeRequired is normally true. Invoke then blocks until
    ''' Fill_DesignationInlst has finished on the UI thread, where the ListView must be touched.
    ''' </summary>
    Private Sub bkw_loadData_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loadData.DoWork
        If Me.InvokeRequired Then
            Me.Invoke(New perfom_Load(AddressOf Fill_DesignationInlst))
        Else
            Me.BeginInvoke(New perfom_Load(AddressOf Fill_DesignationInlst))
        End If
    End Sub

    ''' <summary>
    ''' Parameterless, to match Fill_DesignationInlst.
    ''' </summary>
    Private Delegate Sub perfom_Load()


    ''' <summary>
    ''' The designer does not attach the menu to the list, so it is shown here at the click point.
    ''' </summary>
    Private Sub lst_designation_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lst_designation.MouseClick
        If e.Button = MouseButtons.Right Then
            Me.ContextMenuStrip1.Show(Me.lst_designation, e.Location)
        End If
    End Sub

    Private Sub btn_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        clearfile()
    End Sub

    ''' <summary>
    ''' Reuses the existing WebLVSort when one is set. A new column is first set to Ascending and
    ''' then toggled, so its first click sorts descending. Clicking the same column again flips the
    ''' order.
    ''' </summary>
    Private Sub lst_designation_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lst_designation.ColumnClick
        Dim olvs As WebLVSort
        If Me.lst_designation.ListViewItemSorter Is Nothing Then
            olvs = New WebLVSort
        Else
            olvs = CType(Me.lst_designation.ListViewItemSorter, WebLVSort)
        End If

        If e.Column <> lastSortColumn Then
            Me.lst_designation.Sorting = SortOrder.Ascending
        End If

        If Me.lst_designation.Sorting = SortOrder.Ascending Then
            Me.lst_designation.Sorting = SortOrder.Descending
        Else
            Me.lst_designation.Sorting = SortOrder.Ascending
        End If

        WebLVUtil.SetIcons(lst_designation, lastSortColumn, e.Column)
        olvs.SetColumnToSort(e.Column)

        ' Assigning the sorter makes the ListView sort again with the chosen column and order.
        Me.lst_designation.ListViewItemSorter = olvs
    End Sub

End Class
