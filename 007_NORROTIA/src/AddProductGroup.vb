Public Class AddProductGroup
    ''' <summary>
    ''' Both list handlers filter this DataSet's tblProduct_master table, so they depend on
    ''' FillCombo having loaded it first.
    ''' </summary>
    Dim objds As DataSet
    Dim obj As W23ACBLL.CompanyMaster
    Dim objmst As W23ACBLL.ProductMaster_BLL
    Dim webEx As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' The value 0 means a new group is being entered. lvw_DoubleClick sets it from the row's id
    ''' column, Clear sets it back to 0, and btn_Save_Click calls AddNew whenever it is below 1.
    ''' </summary>
    Dim ID As Integer
    ''' <summary>
    ''' The wait dialog shown while data loads or saves. Whichever method shows it also closes and
    ''' disposes it.
    ''' </summary>
    Dim frm As frm_wait
    Public Sub SendOption()
        Call FormCtrl.FormControl.FormSetting(Me)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, marshalled there by bkw_loadData_DoWork. Each DoEvents lets the wait
    ''' form paint before the blocking FillCombo call, and lets it vanish before the method returns.
    ''' </summary>
    Private Sub lCloseForm()
        frm = New frm_wait
        frm.Show()
        Application.DoEvents()
        FillCombo()
        frm.Close()
        Application.DoEvents()
        frm.Dispose()
        Application.DoEvents()
    End Sub
    Private Sub FillCombo()
        obj = New W23ACBLL.CompanyMaster
        objds = obj.GetData()
        If Not objds Is Nothing Then
            ' A placeholder row is put at index 0 so that index 0 means nothing is chosen. Valid
            ' rejects category index 0, and Clear resets to it.
            Dim dr As DataRow = objds.Tables("tblCompanyMaster").NewRow()
            dr("CompanyName") = "--Select--"
            dr("id") = 0
            objds.Tables("tblCompanyMaster").Rows.InsertAt(dr, 0)
            Me.cmb_ProductGroup.DataSource = objds.Tables("tblCompanyMaster")
            Me.cmb_ProductGroup.DisplayMember = "CompanyName"
            Me.cmb_ProductGroup.ValueMember = "id"

            ' Both combos are bound to the same DataTable on the same form, so they share one
            ' binding position. Moving the selection in one combo also moves the other.
            Me.cmb_Catgry.DataSource = objds.Tables("tblCompanyMaster")
            Me.cmb_Catgry.DisplayMember = "CompanyName"
            Me.cmb_Catgry.ValueMember = "id"

        End If
        ' Only the business object is dropped; objds stays loaded for the list handlers.
        obj = Nothing
    End Sub

    Private Sub cmb_ProductGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_ProductGroup.SelectedIndexChanged
        Dim cmbval As Integer
        Dim dr() As DataRow
        Dim drw As DataRow
        Dim lvw As ListViewItem
        ' The filter key is the chosen company's id, so saved groups stay with their company when
        ' the list order changes. While the combo is being bound its value is not an id yet, and
        ' Val gives 0, the placeholder's id.
        cmbval = Val(Convert.ToString(Me.cmb_ProductGroup.SelectedValue))
        Me.lvw.Items.Clear()

        dr = objds.Tables("tblProduct_master").Select("Flage1=" & cmbval & "")

        For Each drw In dr
            ' Columns are added in the order code, name, id, OnOff. lvw_DoubleClick reads them
            ' back by position 0 to 3, so the two orders must match.
            lvw = Me.lvw.Items.Add(W(drw("GrupCode")))
            lvw.SubItems.Add(W(drw("GrupName")))
            lvw.SubItems.Add(W(drw("id"), "N"))
            lvw.SubItems.Add(W(drw("OnOff")))
        Next
        TblLst.ListViewManager.List(Me.lvw)
        ' Empties the search box, which is linked to this list through its ListView property.
        Me.WebTextBox1.Text = ""
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' DoWork runs on a worker thread, so InvokeRequired is true there. Invoke then runs lCloseForm
    ''' on the UI thread and blocks the worker until it finishes, so all of the loading actually
    ''' happens on the UI thread.
    ''' </summary>
    Private Sub bkw_loadData_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loadData.DoWork
        If Me.InvokeRequired Then
            Dim d As New lCloseFormDelegate(AddressOf lCloseForm)
            Dim obj As Object = Me.Invoke(d)
        Else
            Dim d As New lCloseFormDelegate(AddressOf lCloseForm)
            Dim res As IAsyncResult = BeginInvoke(d)
        End If
    End Sub

    Private Delegate Sub lCloseFormDelegate()

    Private Sub AddProductGroup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        ' The combos and list are filled only after Load returns, once the worker marshals the
        ' call back.
        bkw_loadData.RunWorkerAsync()
    End Sub

    Private Sub cmb_Catgry_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Catgry.SelectedIndexChanged

        Dim cmbval As Integer
        Dim dr() As DataRow
        Dim drw As DataRow
        Dim lvw As ListViewItem
        cmbval = Val(Convert.ToString(Me.cmb_ProductGroup.SelectedValue))
        Me.lvw.Items.Clear()

        ' Applies the same Flage1 filter as cmb_ProductGroup_SelectedIndexChanged.
        dr = objds.Tables("tblProduct_master").Select("Flage1=" & cmbval & "")

        For Each drw In dr
            lvw = Me.lvw.Items.Add(W(drw("GrupCode")))
            lvw.SubItems.Add(W(drw("GrupName")))
            lvw.SubItems.Add(W(drw("id"), "N"))
            lvw.SubItems.Add(W(drw("OnOff")))
        Next
        TblLst.ListViewManager.List(Me.lvw)
        Me.WebTextBox1.Text = ""


    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        If Valid() = True Then
            ' The wait form is shown only after validation passes. AddNew and Update1 close and
            ' dispose it whether the call succeeds or fails.
            frm = New frm_wait
            frm.Show()
            If ID < 1 Then
                AddNew()
            Else
                Update1()
            End If
        End If
    End Sub
    Private Sub AddNew()
        ' A fresh error object is taken for each call, so DatabaseError holds only this call's
        ' error text.
        webEx = BrasatiaException.BrasatiaException.getNewObject()
        objmst = New W23ACBLL.ProductMaster_BLL()
        objmst.Data_ProductMas.ProductGroupCode = Me.txt_Pcode.Text
        objmst.Data_ProductMas.ProductGroupName = Me.txt_PName.Text
        ' The category's company id is stored, the number the list filter compares with Flage1.
        objmst.Data_ProductMas.FlagN1 = CInt(Me.cmb_Catgry.SelectedValue)
        ' Groups are always sent with "Y", whether new or updated.
        objmst.Data_ProductMas.FlagC1 = "Y"
        objmst.AddLogin()
        If objmst.Insert(webEx) Then
            frm.Close()
            ' Clear puts the form back into add mode, and FillCombo reloads objds so the lists
            ' include the change.
            Clear()
            FillCombo()
            Dim dialogresult As DialogResult
            dialogresult = MessageBox.Show(("Reacord is Saved."), UserImForm.UserApplicationInfo.getApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frm.Close()
            MessageBox.Show(webEx.DatabaseError, UserImForm.UserApplicationInfo.getApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        frm.Dispose()
        Application.DoEvents()
    End Sub
    Private Sub Update1()
        webEx = BrasatiaException.BrasatiaException.getNewObject()
        objmst = New W23ACBLL.ProductMaster_BLL()
        ' The id read from the double-clicked row selects the record to update.
        objmst.Data_ProductMas.ID = ID
        objmst.Data_ProductMas.ProductGroupCode = Me.txt_Pcode.Text
        objmst.Data_ProductMas.ProductGroupName = Me.txt_PName.Text
        objmst.Data_ProductMas.FlagN1 = CInt(Me.cmb_Catgry.SelectedValue)
        objmst.Data_ProductMas.FlagC1 = "Y"
        objmst.AddLogin()
        If objmst.Update(webEx) Then
            frm.Close()
            Clear()
            FillCombo()
            Dim dialogresult As DialogResult
            dialogresult = MessageBox.Show(("Reacord is Updated."), UserImForm.UserApplicationInfo.getApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frm.Close()
            MessageBox.Show(webEx.DatabaseError, UserImForm.UserApplicationInfo.getApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        frm.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Checks run in order; the first failure shows its message and returns False. The code box
    ''' allows at most 2 characters, and a trimmed length below 2 is rejected, so the code must be
    ''' exactly 2 non-space characters. For example, " A" trims to length 1 and fails.
    ''' </summary>
    Private Function Valid() As Boolean
        Valid = False
        If Me.txt_Pcode.Text.Trim.Length = 0 Then
            Dim dialogresult As DialogResult
            dialogresult = MessageBox.Show(("You have Not Entered Product Group Code."), UserImForm.UserApplicationInfo.getApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_Pcode.Focus()
        ElseIf Me.txt_Pcode.Text.Trim.Length < 2 Then
            Dim dialogresult As DialogResult
            dialogresult = MessageBox.Show(("2 charecter for Product Group Code."), UserImForm.UserApplicationInfo.getApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_Pcode.Focus()
        ElseIf Me.txt_PName.Text.Trim.Length = 0 Then
            Dim dialogresult As DialogResult
            dialogresult = MessageBox.Show(("You have Not Entered Product Group Name."), UserImForm.UserApplicationInfo.getApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txt_PName.Focus()
        ElseIf Me.cmb_Catgry.SelectedIndex = 0 Then
            Dim dialogresult As DialogResult
            dialogresult = MessageBox.Show(("You have Not Select Product Catagory."), UserImForm.UserApplicationInfo.getApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.cmb_Catgry.Focus()
        Else
            Valid = True
        End If
    End Function
    Private Sub Clear()
        Me.txt_Pcode.Text = ""
        Me.txt_PName.Text = ""
        ' Index 0 is the placeholder row. Because the combos share a binding position, this also
        ' moves cmb_ProductGroup back to index 0.
        Me.cmb_Catgry.SelectedIndex = 0
        ID = 0
        Me.btn_Save.Text = "Save"
    End Sub

    Private Sub lvw_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvw.DoubleClick
        ' Only rows whose fourth column (OnOff) is "Y" are loaded for editing. Column 2 supplies
        ' ID, which switches Save to update mode.
        If W(Me.lvw.SelectedItems(0).SubItems(3).Text) = "Y" Then
            ID = W(Me.lvw.SelectedItems(0).SubItems(2).Text, "N")
            Me.txt_PName.Text = W(Me.lvw.SelectedItems(0).SubItems(1).Text)
            Me.txt_Pcode.Text = W(Me.lvw.SelectedItems(0).SubItems(0).Text)
            Me.btn_Save.Text = "Update"
        Else
            Dim dialogresult As DialogResult
            dialogresult = MessageBox.Show(("This Data is already Deactivated"), UserImForm.UserApplicationInfo.getApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub
End Class
