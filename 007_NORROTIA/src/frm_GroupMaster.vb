#Region "Imports"

Imports W23ACEntity
Imports W23ACBLL
Imports BrasatiaException

#End Region     '' End of  Imports

''' <summary>
''' Lists the company groups, loads one into the fields for editing, and saves the fields back as
''' either a new group or an update to the loaded one. SendOption must be called before use: it
''' resets to insert mode, fills the state combo and loads the list. Enter or a double-click on a
''' list row calls SelectList, which puts that row's Id in mGroupId and turns Save into Update.
''' btnSave_Click validates, then mGroupId picks SaveData or UpdateData; each clears the form and
''' reloads the list on success. GMaster_BLL is shared and recreated by every method, and some
''' methods set it to Nothing when they finish.
''' </summary>
Public Class frm_GroupMaster

    Private GMaster_BLL As GroupMaster_BLL
    Private Except As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Zero means Save inserts a new group. SelectList sets it to the Id from the list's fourth
    ''' column. Only a successful update or SendOption puts it back to zero, so after a failed
    ''' update the form stays in edit mode.
    ''' </summary>
    Private mGroupId As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub SendOption()

        mGroupId = 0

        FillStateCombo(Me.cmb_State)

        ' With DropDownList the user can only pick listed items, so SelectedIndex always points at
        ' a real entry or is -1.
        Me.cmb_State.DropDownStyle = ComboBoxStyle.DropDownList

        Call FillGroupList()

    End Sub

    Private Sub frm_GroupMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Sizes the columns to fit their header text, not their content.
        lst_GrpMaster.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Form_Validate shows its own message and moves focus, so a failure just returns here.
        If Form_Validate() Then

            If mGroupId = 0 Then
                SaveData()
            Else
                UpdateData()

            End If
        End If

    End Sub

    Private Sub SaveData()
        Except = BrasatiaException.BrasatiaException.getObject

        ' IsDatavalid returns True when the name already exists, so True stops the insert. Only
        ' this insert path checks for duplicates; UpdateData does not.
        If IsDatavalid() = True Then
            MessageBox.Show("This Group Name Already Exists ..", GlobalVariables.gv_ProjectName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' A new object is needed here because IsDatavalid has just set GMaster_BLL to Nothing.
        GMaster_BLL = New GroupMaster_BLL

        GMaster_BLL.Data_GroupMaster.Id = 0
        GMaster_BLL.Data_GroupMaster.GroupName = txt_GroupName.Text.Trim
        GMaster_BLL.Data_GroupMaster.HouseNo = txt_HouseFlatDoorBlock.Text
        GMaster_BLL.Data_GroupMaster.Premises = txt_PermisesBuilding.Text
        GMaster_BLL.Data_GroupMaster.Road = txt_RoadStreatPostoffice.Text
        GMaster_BLL.Data_GroupMaster.Area = txt_AReaLocalitySubdivision.Text
        GMaster_BLL.Data_GroupMaster.Town = txt_TownCityDistrict.Text

        ' The stored code is the item's position in the combo, so reordering the combo items
        ' changes the code saved for the same state.
        GMaster_BLL.Data_GroupMaster.StateCode = Me.cmb_State.SelectedIndex

        ' StateName is filled only for index 1 and above. Index 0, the first entry, saves
        ' StateCode 0 and no name.
        If Me.cmb_State.SelectedIndex > 0 Then
            GMaster_BLL.Data_GroupMaster.StateName = Me.cmb_State.SelectedItem.ToString
        End If

        GMaster_BLL.Data_GroupMaster.Pincode = txt_PinCode.Text
        GMaster_BLL.Data_GroupMaster.StdCode = txt_STDCode.Text
        GMaster_BLL.Data_GroupMaster.PhoneNo = txt_PhoneMobileNo.Text
        GMaster_BLL.Data_GroupMaster.Emailid = txt_Email.Text
        GMaster_BLL.Data_GroupMaster.CircleName = txt_WardCircleRange.Text()
        GMaster_BLL.Data_GroupMaster.FileNo = txt_FileNo.Text

        ' As in UpdateData, this runs after every field is set and before the write.
        GMaster_BLL.AddDesigList()

        ' On failure the fields are kept so the user can correct them and retry.
        If GMaster_BLL.Insert_GMaster(Except) Then
            Form_ClearEvent()
            MessageBox.Show("Company Information Saved Successfully ", GlobalVariables.gv_ProjectName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Call FillGroupList()
        Else
            MessageBox.Show("Error Found . Data Not Saved Properly.Please Contact Administator", GlobalVariables.gv_ProjectName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Returns True if the trimmed name matches any existing GroupName, ignoring case. For example,
    ''' "ACME " matches a stored "acme". An empty or all-space name returns False.
    ''' </summary>
    Private Function IsDatavalid() As Boolean
        Dim ListData1 As Data.DataSet

        Dim RetVal As Boolean = False

        GMaster_BLL = New GroupMaster_BLL

        ListData1 = GMaster_BLL.GroupMaster_GetData()

        If Not ListData1 Is Nothing Then
            If Not ListData1.Tables("GMaster") Is Nothing Then
                If ListData1.Tables("GMaster").Rows.Count > 0 Then

                    If txt_GroupName.Text.Trim().Length > 0 Then

                        ' The loop count comes from Tables(0) while the rows come from "GMaster",
                        ' so GMaster must be the first table.
                        For i As Integer = 0 To ListData1.Tables(0).Rows.Count - 1

                            ' The loop does not stop at the first match; the result is the same
                            ' either way.
                            If ListData1.Tables("GMaster").Rows(i)("GroupName").ToString().ToLower() = txt_GroupName.Text.Trim().ToLower() Then
                                RetVal = True
                            End If

                        Next

                    End If

                End If
            End If
        End If

        FormatListView(lst_GrpMaster)
        GMaster_BLL = Nothing
        ListData1 = Nothing

        Return RetVal

    End Function

    Private Sub UpdateData()
        Except = BrasatiaException.BrasatiaException.getObject
        GMaster_BLL = New GroupMaster_BLL

        ' The Id captured by SelectList chooses which record is updated.
        GMaster_BLL.Data_GroupMaster.Id = mGroupId
        GMaster_BLL.Data_GroupMaster.GroupName = txt_GroupName.Text.Trim
        GMaster_BLL.Data_GroupMaster.HouseNo = txt_HouseFlatDoorBlock.Text
        GMaster_BLL.Data_GroupMaster.Premises = txt_PermisesBuilding.Text
        GMaster_BLL.Data_GroupMaster.Road = txt_RoadStreatPostoffice.Text
        GMaster_BLL.Data_GroupMaster.Area = txt_AReaLocalitySubdivision.Text
        GMaster_BLL.Data_GroupMaster.Town = txt_TownCityDistrict.Text
        GMaster_BLL.Data_GroupMaster.StateCode = Me.cmb_State.SelectedIndex

        If Me.cmb_State.SelectedIndex > 0 Then
            GMaster_BLL.Data_GroupMaster.StateName = Me.cmb_State.SelectedItem.ToString
        End If

        GMaster_BLL.Data_GroupMaster.Pincode = txt_PinCode.Text
        GMaster_BLL.Data_GroupMaster.StdCode = txt_STDCode.Text
        GMaster_BLL.Data_GroupMaster.PhoneNo = txt_PhoneMobileNo.Text
        GMaster_BLL.Data_GroupMaster.Emailid = txt_Email.Text
        GMaster_BLL.Data_GroupMaster.CircleName = txt_WardCircleRange.Text()
        GMaster_BLL.Data_GroupMaster.FileNo = txt_FileNo.Text
        ' GroupNo is blanked on every update.
        GMaster_BLL.Data_GroupMaster.GroupNo = ""

        GMaster_BLL.AddDesigList()

        If GMaster_BLL.GroupMaster_Update(Except) Then
            Form_ClearEvent()
            MessageBox.Show("Company Information Updated Successfully ", GlobalVariables.gv_ProjectName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Call FillGroupList()
            ' Returns the form to insert mode only after a successful update.
            Me.btnSave.Text = "&Save"
            mGroupId = 0
        Else
            MessageBox.Show("Error Found . Data Not Saved Properly.Please Contact Administator", GlobalVariables.gv_ProjectName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub FillGroupList()

        ' The list is cleared and rebuilt in full from the data each time.
        lst_GrpMaster.Items.Clear()

        GMaster_BLL = New GroupMaster_BLL

        Dim ListData1 As Data.DataSet = GMaster_BLL.GroupMaster_GetData()

        If Not ListData1 Is Nothing Then
            If Not ListData1.Tables("GMaster") Is Nothing Then
                If ListData1.Tables("GMaster").Rows.Count > 0 Then

                    For i As Integer = 0 To ListData1.Tables(0).Rows.Count - 1

                        ' The first column is a running serial, 1, 2, 3, and so on. It is
                        ' renumbered on every reload and is not the record Id.
                        Dim ItmX As ListViewItem = lst_GrpMaster.Items.Add(i + 1)

                        ItmX.SubItems.Add(SetData(ListData1.Tables("GMaster").Rows(i)("GroupName")))
                        ItmX.SubItems.Add(SetData(ListData1.Tables("GMaster").Rows(i)("StateName")))
                        ' The Id must stay the fourth column; SelectList reads it with CInt from
                        ' SubItems(3).
                        ItmX.SubItems.Add(SetData(ListData1.Tables("GMaster").Rows(i)("Id")))

                    Next
                End If
            End If
        End If

        FormatListView(lst_GrpMaster)
        GMaster_BLL = Nothing
        ListData1 = Nothing

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Form_ClearEvent()
        Me.btnSave.Text = "&Save"
        mGroupId = 0

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Clears the fields only. Callers reset mGroupId and the button text themselves.
    ''' </summary>
    Private Sub Form_ClearEvent()

        txt_GroupName.Clear()
        txt_HouseFlatDoorBlock.Clear()
        txt_PermisesBuilding.Clear()
        txt_RoadStreatPostoffice.Clear()
        txt_AReaLocalitySubdivision.Clear()
        txt_TownCityDistrict.Clear()
        cmb_State.Text = NO_SELECTION
        txt_PinCode.Clear()
        txt_STDCode.Clear()
        txt_PhoneMobileNo.Clear()
        txt_Email.Clear()
        txt_WardCircleRange.Clear()
        txt_FileNo.Clear()

    End Sub

    Private Function Form_Validate() As Boolean

        ' Checks run in order and stop at the first failure, which shows a message and focuses the
        ' offending field.
        Dim RetVal As Boolean = True

        ' The name is trimmed here, so a name of only spaces fails; SaveData and UpdateData
        ' then save it trimmed.
        If String.IsNullOrEmpty(txt_GroupName.Text.Trim) Then

            RetVal = False
            MessageBox.Show("Please Fill the Group Name ..", GlobalVariables.gv_ProjectName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_GroupName.Focus()
            Exit Function

        End If

        ' Only "nothing selected" (-1) fails. Index 0, the first combo entry, passes.
        If Me.cmb_State.SelectedIndex < 0 Then

            RetVal = False
            MessageBox.Show("Please Select the State  ..", GlobalVariables.gv_ProjectName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmb_State.Focus()
            Exit Function

        End If

        ' A blank pin code is allowed. Otherwise the trimmed length must be exactly 6: "56001" is
        ' rejected and " 560001 " passes. The characters themselves are not checked for digits,
        ' and the saved text is not trimmed.
        If Not String.IsNullOrEmpty(txt_PinCode.Text) Then

            If txt_PinCode.Text.Trim.Length <> 6 Then
                RetVal = False
                MessageBox.Show("Please Fill the PinCodes in 6 Digits ..", GlobalVariables.gv_ProjectName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txt_PinCode.Focus()
                Exit Function
            End If
        End If

        Return RetVal

    End Function

    Private Sub lst_GrpMaster_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lst_GrpMaster.KeyDown

        If (e.KeyCode = Keys.Enter) Then
            SelectList()

        End If

    End Sub

    ''' <summary>
    ''' Loads the selected row's group into the fields and switches Save to Update. If no row is
    ''' selected, nothing changes.
    ''' </summary>
    Private Sub SelectList()
        Dim GSMas_Dataset As Data.DataSet
        Dim foundrows1() As Data.DataRow

        If Me.lst_GrpMaster.SelectedItems.Count > 0 Then

            ' The mode switches to edit as soon as the Id is read, even if the lookup below finds
            ' no row. For example, selecting Id 7 makes the next save update record 7.
            mGroupId = CInt(Me.lst_GrpMaster.SelectedItems(0).SubItems(3).Text)

            GMaster_BLL = New GroupMaster_BLL
            GSMas_Dataset = GMaster_BLL.GroupMaster_GetData(mGroupId)

            If Not GSMas_Dataset Is Nothing Then
                If Not GSMas_Dataset.Tables("GMaster") Is Nothing Then
                    If GSMas_Dataset.Tables("GMaster").Rows.Count > 0 Then

                        ' The lookup result is filtered again by Id, so only the exact matching
                        ' row fills the fields.
                        foundrows1 = GSMas_Dataset.Tables("GMaster").Select("Id=" & mGroupId)

                        If foundrows1.Length > 0 Then
                            txt_GroupName.Text = AsString(foundrows1(0)("GroupName"), INPUTTYPES_ALLCHARS)
                            txt_HouseFlatDoorBlock.Text = AsString(foundrows1(0)("HouseNo"), INPUTTYPES_ALLCHARS)
                            txt_PermisesBuilding.Text = AsString(foundrows1(0)("Premises"), INPUTTYPES_ALLCHARS)
                            txt_RoadStreatPostoffice.Text = AsString(foundrows1(0)("Road"), INPUTTYPES_ALLCHARS)
                            txt_AReaLocalitySubdivision.Text = AsString(foundrows1(0)("Area"), INPUTTYPES_ALLCHARS)
                            txt_TownCityDistrict.Text = AsString(foundrows1(0)("Town"), INPUTTYPES_ALLCHARS)
                            ' Setting Text on a DropDownList combo selects the item with that
                            ' exact text, which restores the state from the stored name rather
                            ' than the stored code.
                            cmb_State.Text = AsString(foundrows1(0)("StateName"), INPUTTYPES_ALLCHARS)
                            txt_PinCode.Text = AsString(foundrows1(0)("Pincode"), INPUTTYPES_ALLCHARS)
                            txt_STDCode.Text = AsString(foundrows1(0)("StdCode"), INPUTTYPES_ALLCHARS)
                            txt_PhoneMobileNo.Text = AsString(foundrows1(0)("PhoneNo"), INPUTTYPES_ALLCHARS)
                            txt_Email.Text = AsString(foundrows1(0)("Emailid"), INPUTTYPES_ALLCHARS)
                            txt_WardCircleRange.Text = AsString(foundrows1(0)("CircleName"), INPUTTYPES_ALLCHARS)
                            txt_FileNo.Text = AsString(foundrows1(0)("FileNo"), INPUTTYPES_ALLCHARS)

                        End If
                    End If
                End If
            End If

            GMaster_BLL = Nothing
            GSMas_Dataset = Nothing

            ' The button text changes even when no record was found.
            Me.btnSave.Text = "&Update"

        End If

    End Sub

    Private Sub lst_GrpMaster_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lst_GrpMaster.MouseDoubleClick
        ' A double-click behaves the same as pressing Enter on the list.
        SelectList()

    End Sub
End Class
