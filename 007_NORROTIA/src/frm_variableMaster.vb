Imports System.Windows.Forms

''' <summary>
''' Maintains a list of template fields backed by the business layer's designer table, and an editor
''' for adding or updating one entry. SendOption loads the control-type combo and the list, and
''' fills the DataSet cached in mdsDesigner. IsNew and GetBookname later query that cached DataSet.
''' Picking a list row copies it into the editor and sets mSelectedDesignerID. The save button
''' validates, writes through WordUtility_BLL, then resets the editor and reloads the list so the
''' cache matches the stored rows.
''' </summary>
Public Class frm_variableMaster
    ''' <summary>
    ''' Zero means the editor holds a new entry; any other value is the Id of the row being edited,
    ''' and it is sent as Id on save.
    ''' </summary>
    Dim mSelectedDesignerID As Integer
    ''' <summary>
    ''' Last DataSet read from the business layer; duplicate checks and bookmark lookups run against
    ''' this copy, not the database.
    ''' </summary>
    Dim mdsDesigner As DataSet
    Dim mobjDesignerBOl As W23ACBLL.WordUtility_BLL
    Dim mobjerr As BrasatiaException.BrasatiaException
    Dim mfrmwait As frm_wait

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Until this runs, the combo and list stay empty and mdsDesigner is Nothing. The wait form is
    ''' shown first and DoEvents lets it paint before the loads block the UI thread.
    ''' </summary>
    Public Sub SendOption()

        mfrmwait = New frm_wait
        mfrmwait.Show()
        Application.DoEvents()

        FillCombo()
        FillFieldData()

        mfrmwait.Close()
        Application.DoEvents()
        mfrmwait.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Each Items.Add is paired with an ItemData.Add, so ItemData(i) holds the code for the item at
    ''' index i; save reads the code through SelectedIndex, so both lists must keep the same order.
    ''' </summary>
    Private Sub FillCombo()
        Dim mintindex As Integer
        cmb_ctrltype.Items.Clear()
        cmb_ctrltype.ItemData.Clear()

        mintindex = cmb_ctrltype.Items.Add("TextBox")
        Me.cmb_ctrltype.ItemData.Add(1)

        mintindex = cmb_ctrltype.Items.Add("Label")
        Me.cmb_ctrltype.ItemData.Add(2)

        mintindex = cmb_ctrltype.Items.Add("CheckBox")
        Me.cmb_ctrltype.ItemData.Add(3)

        cmb_ctrltype.Text = "TextBox"

    End Sub
    Private Sub FillFieldData()
        Dim litem As ListViewItem
        Dim mdr As DataRow

        ' A fresh read replaces the cached DataSet, so rows just saved become visible to IsNew and
        ' GetBookname.
        mobjDesignerBOl = New W23ACBLL.WordUtility_BLL
        mdsDesigner = mobjDesignerBOl.GetDesignerData
        mobjDesignerBOl = Nothing
        ' When the DataSet or its table is missing, the old list items are kept and only
        ' RefreshGridView runs.
        If Not mdsDesigner Is Nothing Then
            If Not mdsDesigner.Tables("DesignerMas") Is Nothing Then
                Me.lvw_varlist.Items.Clear()

                ' An empty filter selects every row; the second argument sorts them by FName.
                Dim MDRArr As DataRow() = mdsDesigner.Tables("DesignerMas").Select(String.Empty, "FName")
                For Each mdr In MDRArr
                    litem = Me.lvw_varlist.Items.Add(CStrIFNotNull(mdr("FDisplaytxt")))
                    litem.SubItems.Add(CStrIFNotNull(mdr("Id")))
                    litem.SubItems.Add(GetTextBoxType(CInt(CIntIfNotNull(mdr("FieldCntrlType")))))
                Next
            End If
        End If

        RefreshGridView(Me.lvw_varlist)

    End Sub
    ''' <summary>
    ''' Codes other than 1, 2 or 3 match no case, so the function returns Nothing.
    ''' </summary>
    Private Function GetTextBoxType(ByVal index As Integer) As String
        Select Case index
            Case 1
                Return "TextBox"
            Case 2
                Return "Label"
            Case 3
                Return "CheckBox"
        End Select
    End Function
    Private Sub RefreshControl()
        ' Resetting the Id to zero makes the next save an insert with an empty bookmark name.
        mSelectedDesignerID = 0
        Me.txt_name.Text = ""
        Me.cmb_ctrltype.Text = "TextBox"
        Me.btn_save.Text = "Save (F2)"
    End Sub

    Private Sub frm_variableMaster_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' KeyPreview is set on the form, so Escape closes it even when a child control has focus.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a warning, focuses the
    ''' offending control and returns False.
    ''' </summary>
    Function valid_Textbox() As Boolean
        Dim mblnRetVal As Boolean = CBool(1)

        If Me.txt_name.Text.Trim.Length = 0 Then

            MessageBox.Show("Fill Display Field ?", MAIN_TITEL, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.txt_name.Focus()
            mblnRetVal = CBool(0)

        ElseIf IsNew() Then
            MessageBox.Show("Display Field already exists!", MAIN_TITEL, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.txt_name.Focus()
            mblnRetVal = CBool(0)

        ElseIf Me.cmb_ctrltype.Text = "" Then

            MessageBox.Show("Select Control Type ?", MAIN_TITEL, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.cmb_ctrltype.Focus()
            mblnRetVal = CBool(0)
        End If
        Return mblnRetVal
    End Function
    ''' <summary>
    ''' Returns True when another row already has the trimmed name. Rows with the current Id are
    ''' excluded, so an edited entry does not clash with itself.
    ''' </summary>
    Private Function IsNew() As Boolean
        Dim mblnret As Boolean = CBool(0)
        If Not mdsDesigner Is Nothing Then
            If Not mdsDesigner.Tables("DesignerMas") Is Nothing Then
                ' Single quotes are doubled for the Select filter syntax; for example, O'Neil with
                ' Id 0 becomes FName='O''Neil' AND Id<>0.
                Dim MDRArr As DataRow() = mdsDesigner.Tables("DesignerMas").Select("FName='#" & Me.txt_name.Text.Trim.Replace("'", "''") & "#' AND Id<>" & mSelectedDesignerID)
                If MDRArr.Length > 0 Then
                    mblnret = CBool(1)
                End If
            End If
        End If
        Return mblnret
    End Function

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If valid_Textbox() = False Then
            Exit Sub

        End If
        mfrmwait = New frm_wait
        mfrmwait.Show()
        Application.DoEvents()


        mobjerr = BrasatiaException.BrasatiaException.getNewObject

        mobjDesignerBOl = New W23ACBLL.WordUtility_BLL
        ' The values are staged on Data_DesignerMas, then AddDesignerMaster and Insert_DesignerMas
        ' write them.
        mobjDesignerBOl.Data_DesignerMas.Id = mSelectedDesignerID
        mobjDesignerBOl.Data_DesignerMas.FDisplaytxt = Me.txt_name.Text
        ' Editing keeps the stored bookmark name of the selected Id; a new entry gets an empty
        ' string.
        mobjDesignerBOl.Data_DesignerMas.FBookmarkName = GetBookname()
        mobjDesignerBOl.Data_DesignerMas.FieldCntrlType = CInt(Me.cmb_ctrltype.ItemData(Me.cmb_ctrltype.SelectedIndex))
        mobjDesignerBOl.Data_DesignerMas.IsReadOnly = CByte(0)
        ' The stored FName wraps the trimmed text in # marks, so "Total" is saved as "#Total#".
        mobjDesignerBOl.Data_DesignerMas.FName = "#" & Me.txt_name.Text.Trim & "#"

        mobjDesignerBOl.AddDesignerMaster()
        If mobjDesignerBOl.Insert_DesignerMas(mobjerr) = True Then
            ' The editor is reset before the reload, so the next save starts as a new entry.
            Call RefreshControl()
            Call FillFieldData()
            mfrmwait.Close()
            Application.DoEvents()
            MessageBox.Show("Variable Save...!", MAIN_TITEL, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            mfrmwait.Close()
            Application.DoEvents()
            MessageBox.Show(mobjerr.DatabaseError, MAIN_TITEL, MessageBoxButtons.OKCancel, MessageBoxIcon.Stop)
        End If

        ' Both branches close the wait form before their message box, and the form is disposed
        ' only after either branch finishes.
        mfrmwait.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Looks up the cached row whose ID equals mSelectedDesignerID and returns its FBookmarkName,
    ''' or an empty string when there is no match.
    ''' </summary>
    Private Function GetBookname() As String

        Dim strRTVal As String = ""
        If Not mdsDesigner Is Nothing Then
            If Not mdsDesigner.Tables("DesignerMas") Is Nothing Then
                Dim MDRArr As DataRow() = mdsDesigner.Tables("DesignerMas").Select("ID=" & Me.mSelectedDesignerID)
                If MDRArr.Length > 0 Then
                    strRTVal = CStrIFNotNull(MDRArr(0)("FBookmarkName"))
                End If
            End If
        End If

        Return strRTVal
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call RefreshControl()
    End Sub
    Private Sub txt_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_name.TextChanged

    End Sub
    Private Sub txt_name_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_name.KeyUp

        Dim srh As SearchListview = New SearchListview
        ' As the user types, SearchListview looks for the text in the list's first column.
        srh.Search(Me.lvw_varlist, Me.txt_name.Text, 0)

        If e.KeyCode = Keys.Down Then
            Me.lvw_varlist.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Copies the selected row into the editor and switches the button caption to Update, so the
    ''' next save carries the Id read from the second column.
    ''' </summary>
    Private Sub CopytextbOxValue()
        If Me.lvw_varlist.SelectedItems.Count > 0 Then
            mSelectedDesignerID = CIntIfNotNull(Me.lvw_varlist.SelectedItems(0).SubItems(1).Text)
            Me.txt_name.Text = CStrIFNotNull(Me.lvw_varlist.SelectedItems.Item(0).SubItems(0).Text)
            Me.cmb_ctrltype.Text = CStrIFNotNull(Me.lvw_varlist.SelectedItems.Item(0).SubItems(2).Text)
            Me.btn_save.Text = "Update (F2)"
        End If
    End Sub

    Private Sub txt_name_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_name.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call CopytextbOxValue()
        End If
    End Sub

    Private Sub lvw_varlist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_varlist.MouseDoubleClick
        Call CopytextbOxValue()
    End Sub

    Private Sub Lvw_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_varlist.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call CopytextbOxValue()
        End If
    End Sub
End Class
