Imports Uccin = W23ACCommon.EnumUabId
Imports System.Text.RegularExpressions
Imports W23ACBAL
Imports System.Windows.Forms

''' <summary>
''' Collects one liquidator's details and writes them as a row in frm_Form23.lvw_List, either
''' appending a new row or overwriting an existing row by index. The caller must call Sendoption
''' before the form is used: it fills both combos, stores the ID, the edit flag and the row index,
''' then prefills the fields. The Add button (or Enter) runs result(); only when every check passes
''' does add() write the row and the form close. Both add() and FillEditedRecord rely on one column
''' order: 0 PAN, 1 name, 2 line I, 3 line II, 4 place, 5 country, 6 state, 7 PIN, and 8 ID on new
''' rows.
''' </summary>
Public Class frm_AddLiquidator
    Dim Form23array As String
    ''' <summary>
    ''' Wait window shown only while add() runs, created fresh on each successful Add.
    ''' </summary>
    Dim objfrm_wait As frm_wait
    Dim isEdited As Boolean
    ''' <summary>
    ''' Written as the ninth cell of new rows only; edits leave that cell as it was.
    ''' </summary>
    Dim mFormOpenedNo As Integer
    ''' <summary>
    ''' Index into lvw_List of the row being edited; read by both FillEditedRecord and add().
    ''' </summary>
    Dim listRecinfo As Integer
    ''' <summary>
    ''' Five letters, four digits, one letter, anchored only at the end; the PAN box caps entry at
    ''' 10 characters, so e.g. ABCDE1234F passes.
    ''' </summary>
    Dim PANRegExp As Regex = New Regex("[A-Z]{5}[0-9]{4}[A-Z]$")

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The combos must be filled before FillEmptyRecord runs, because it selects index 0 in each.
    ''' </summary>
    Public Sub Sendoption(ByVal Type As String, ByVal Form23_Liquidator_ID As Integer, ByVal recordNo As Integer, ByVal isEdited As Boolean, ByRef objfrm As frm_Form23)
        Form23array = Type
        W23ACCommon.objComFunc.FillEnumComboS(GetType(Uccin), 1, "Not Found", "s", cmb_Addrs_Country)
        W23ACBAL.DBFormObj.fill_AddressState(cmb_Addrs_State, "0")
        mFormOpenedNo = Form23_Liquidator_ID
        Me.isEdited = isEdited
        listRecinfo = recordNo

        If isEdited = False Then
            FillEmptyRecord()
        Else
            FillEditedRecord()
        End If
    End Sub
    ''' <summary>
    ''' KeyPreview is set on the form, so Enter reaches here whichever control has focus; the
    ''' handler ignores its arguments, so Nothing is passed.
    ''' </summary>
    Private Sub frm_AddLiquidator_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            btn_Add_Click(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows a message, focuses
    ''' that field and returns False.
    ''' </summary>
    Private Function result() As Boolean
        result = False

        If cmb_Addrs_Country.Text.Trim() = "" Then
            Dim res As New DialogResult
            res = MessageBox.Show("Please Select the Country", W23ACCommon.objComFunc.MessageBoxText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cmb_Addrs_Country.Focus()
            Exit Function
        ElseIf cmb_Addrs_State.Text.Trim() = "" Then
            Dim res As New DialogResult
            res = MessageBox.Show("Please Select the State", W23ACCommon.objComFunc.MessageBoxText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cmb_Addrs_State.Focus()
            Exit Function
        ElseIf txt_IncomeTax_PAN.Text.Trim().Length = 0 Then
            Dim res As New DialogResult
            res = MessageBox.Show("Please Enter IncomeTax PAN No", W23ACCommon.objComFunc.MessageBoxText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txt_IncomeTax_PAN.Focus()
            Exit Function

        ElseIf (PANRegExp.IsMatch(txt_IncomeTax_PAN.Text.Trim()) = False And txt_IncomeTax_PAN.Text.Trim().Length > 0) Then
            Dim res As New DialogResult
            res = MessageBox.Show("Invalid PAN No. Please Enter valid PAN No.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txt_IncomeTax_PAN.Text = ""
            txt_IncomeTax_PAN.Focus()
            Exit Function

        ElseIf txt_Addrs_LineI.Text.Trim().Length = 0 Then
            Dim res As New DialogResult
            res = MessageBox.Show("Please Enter the Address Line-I ", W23ACCommon.objComFunc.MessageBoxText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txt_Addrs_LineI.Focus()
            Exit Function

        ElseIf txt_Addrs_LineII.Text.Trim().Length = 0 Then
            Dim res As New DialogResult
            res = MessageBox.Show("Please Enter the Address Line-II", W23ACCommon.objComFunc.MessageBoxText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txt_Addrs_LineII.Focus()
            Exit Function

        ElseIf txt_Addrs_City.Text.Trim().Length = 0 Then
            Dim res As New DialogResult
            res = MessageBox.Show("Please Enter the City", W23ACCommon.objComFunc.MessageBoxText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txt_Addrs_City.Focus()
            Exit Function
        ElseIf txt_Addrs_PinCode.Text.Trim().Length = 0 Then
            Dim res As New DialogResult
            res = MessageBox.Show("Please Enter the PinCode ", W23ACCommon.objComFunc.MessageBoxText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txt_Addrs_PinCode.Focus()
            Exit Function

        ElseIf txt_Name.Text.Trim().Length < 3 And txt_Name.Text.Trim().Length > 0 Then
            Dim res As New DialogResult
            res = MessageBox.Show("Please Enter the Full Name", W23ACCommon.objComFunc.MessageBoxText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txt_Name.Focus()
            Exit Function

        End If

        result = True
    End Function


    ''' <summary>
    ''' DoEvents lets the wait window paint before add() runs on the UI thread; this form closes
    ''' first, then the wait window is closed and disposed.
    ''' </summary>
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        If result() Then
            objfrm_wait = New frm_wait
            objfrm_wait.Show()
            Application.DoEvents()

            add()
            Me.Close()
            objfrm_wait.Close()
            objfrm_wait.Dispose()
            Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Each combo's column keeps the display text and, in Tag, the ItemData of its selected entry.
    ''' </summary>
    Private Sub add()
        Dim newRow As New ListViewItem()
        Dim newColumn As ListViewItem.ListViewSubItem
        If isEdited = False Then
            newRow = frm_Form23.lvw_List.Items.Add(Me.txt_IncomeTax_PAN.Text)
            newRow.SubItems.Add(Me.txt_Name.Text)
            newRow.SubItems.Add(Me.txt_Addrs_LineI.Text)
            newRow.SubItems.Add(Me.txt_Addrs_LineII.Text)
            newRow.SubItems.Add(Me.txt_Addrs_City.Text)
            newColumn = newRow.SubItems.Add(Me.cmb_Addrs_Country.Text)
            newColumn.Tag = cmb_Addrs_Country.ItemData(cmb_Addrs_Country.SelectedIndex)
            newColumn = newRow.SubItems.Add(Me.cmb_Addrs_State.Text)
            newColumn.Tag = cmb_Addrs_State.ItemData(cmb_Addrs_State.SelectedIndex)
            newRow.SubItems.Add(Me.txt_Addrs_PinCode.Text)
            newColumn = newRow.SubItems.Add(CStr(mFormOpenedNo))
        Else
            ' Edit mode rewrites cells 0 to 7 in place; cell 8 is not touched.
            frm_Form23.lvw_List.Items(listRecinfo).SubItems(0).Text = Me.txt_IncomeTax_PAN.Text
            frm_Form23.lvw_List.Items(listRecinfo).SubItems(1).Text = Me.txt_Name.Text
            frm_Form23.lvw_List.Items(listRecinfo).SubItems(2).Text = Me.txt_Addrs_LineI.Text
            frm_Form23.lvw_List.Items(listRecinfo).SubItems(3).Text = Me.txt_Addrs_LineII.Text
            frm_Form23.lvw_List.Items(listRecinfo).SubItems(4).Text = Me.txt_Addrs_City.Text
            frm_Form23.lvw_List.Items(listRecinfo).SubItems(5).Text = Me.cmb_Addrs_Country.Text
            frm_Form23.lvw_List.Items(listRecinfo).SubItems(5).Tag = cmb_Addrs_Country.ItemData(cmb_Addrs_Country.SelectedIndex)
            frm_Form23.lvw_List.Items(listRecinfo).SubItems(6).Text = Me.cmb_Addrs_State.Text
            frm_Form23.lvw_List.Items(listRecinfo).SubItems(6).Tag = cmb_Addrs_State.ItemData(cmb_Addrs_State.SelectedIndex)
            frm_Form23.lvw_List.Items(listRecinfo).SubItems(7).Text = Me.txt_Addrs_PinCode.Text
        End If
    End Sub

    ''' <summary>
    ''' Clears the place box too.
    ''' </summary>
    Private Sub FillEmptyRecord()
        Me.cmb_Addrs_State.SelectedIndex = 0
        Me.cmb_Addrs_Country.SelectedIndex = 0
        Me.txt_IncomeTax_PAN.Text = ""
        Me.txt_Name.Text = ""
        Me.txt_Addrs_LineI.Text = ""
        Me.txt_Addrs_LineII.Text = ""
        Me.txt_Addrs_City.Text = ""
        Me.txt_Addrs_PinCode.Text = ""
    End Sub
    ''' <summary>
    ''' Tags are not read back; the combos are matched by text, and that match sets which ItemData
    ''' add() stores on save.
    ''' </summary>
    Private Sub FillEditedRecord()
        Me.txt_IncomeTax_PAN.Text = frm_Form23.lvw_List.Items(listRecinfo).SubItems(0).Text
        Me.txt_Name.Text = frm_Form23.lvw_List.Items(listRecinfo).SubItems(1).Text
        Me.txt_Addrs_LineI.Text = frm_Form23.lvw_List.Items(listRecinfo).SubItems(2).Text
        Me.txt_Addrs_LineII.Text = frm_Form23.lvw_List.Items(listRecinfo).SubItems(3).Text
        Me.txt_Addrs_City.Text = frm_Form23.lvw_List.Items(listRecinfo).SubItems(4).Text
        Me.cmb_Addrs_Country.Text = frm_Form23.lvw_List.Items(listRecinfo).SubItems(5).Text
        Me.cmb_Addrs_State.Text = frm_Form23.lvw_List.Items(listRecinfo).SubItems(6).Text
        Me.txt_Addrs_PinCode.Text = frm_Form23.lvw_List.Items(listRecinfo).SubItems(7).Text
    End Sub


    ''' <summary>
    ''' Closes without writing anything to the list.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

End Class
