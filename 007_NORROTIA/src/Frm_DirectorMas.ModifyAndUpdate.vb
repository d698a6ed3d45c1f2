Imports W23ACBLL
Imports WebControlCS

Partial Public Class Frm_DirectorMas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wait form that UpdateDirectMas closes as soon as Update returns, on both the success path
    ''' and the failure path, before any message box is shown.
    ''' </summary>
    Dim Obj_Wait As frm_wait
    ''' <summary>
    ''' Error holder passed into Update; UpdateDirectMas gets a new one with getNewObject on each
    ''' call, so the DatabaseError shown on failure comes from that attempt only.
    ''' </summary>
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Business object rebuilt on every update; it carries the director fields in Data_DirectMaster
    ''' and the address fields in Data_AddressD, and its Update call saves both.
    ''' </summary>
    Private ClsObj_DirectMas As W23ACBLL.DirectorMaster
    ''' <summary>
    ''' Written into Data_DirectMaster.ID on update so that the save points at this director's
    ''' record.
    ''' </summary>
    Dim MasterScheduleID As Integer
    ''' <summary>
    ''' Filled by ModifyDirectorList from the address row and sent back as Data_AddressD.Id, so the
    ''' address save points at the row that was loaded; without a load it keeps whatever value it
    ''' already holds.
    ''' </summary>
    Dim MasterAddressId As Integer
    ''' <summary>
    ''' After a successful update and the OK on the confirmation box, the form closes only when this
    ''' is True.
    ''' </summary>
    Dim IsCloseForm As Boolean


#Region "  MODIFY DIRECTOR LIST  "

    ''' <summary>
    ''' Fills the fields from row 0 of the director table and, when present, row 0 of the address
    ''' table; if the director table has no rows nothing is touched, and a field whose branch is
    ''' skipped keeps its previous content.
    ''' </summary>
    Private Sub ModifyDirectorList(ByVal ds As System.Data.DataSet)
        If ds.Tables(MasterClass.TableName_Director).Rows.Count > 0 Then

            ' Each text field goes through NullToBlank, ToString and Trim, so a database null or
            ' padded value appears as trimmed text.
            txtDin.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_DIN)).ToString.Trim
            txtFname.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Fname)).ToString.Trim
            txtMName.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_MName)).ToString.Trim
            txtLName.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Lname)).ToString.Trim
            txtpan.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_A1)).ToString.Trim
            txtPassport.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_A2)).ToString.Trim

            ' Dates are stored as numbers with zero meaning no date; a picker is checked and set
            ' only for a nonzero value, so a value of 0 leaves the picker exactly as it was.
            If MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_B1)) <> 0 Then
                dtpDOB.Checked = True
                dtpDOB.Value = UtilHelper.NumberToDate(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_B1))
            End If
            If MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_DateRes)) <> 0 Then
                Dim dtval As Decimal
                dtpResignation.Checked = True
                ' The stored resignation number is converted to Decimal with CDec before
                ' NumberToDate, while the other two dates pass the raw column value.
                dtval = CDec(MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_DateRes)))
                dtpResignation.Value = UtilHelper.NumberToDate(dtval)
            End If
            If MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_D4)) <> 0 Then
                dtpN1Date.Checked = True
                dtpN1Date.Value = UtilHelper.NumberToDate(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_D4))
            End If


            ' Main occupation
            cmbMainOccupation.Text = CType(FindbyKey(CType(MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_DesigId)), Integer)), String).Trim
            ' The stored gender number is used directly as the list position and is saved back as
            ' SelectedIndex, so the item order in cmbGender must match the stored numbers, and a
            ' value outside the list range makes this assignment fail.
            cmbGender.SelectedIndex = CType(MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Gender)), Integer)
            ' The stored nationality code is turned into display text here; on update the code is
            ' read back from ItemData at the selected index.
            cmbNational.Text = getNationality(CType(MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_C1)), String))
            cmbOcuparea.Text = getOccupationArea(CType(MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_OccupationArea)), String))
            txtDesigDate.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_C2)).ToString.Trim
            txtPosHeld.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_C3)).ToString.Trim
            txtNonPosHeld.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_C4)).ToString.Trim
            txtDLNO.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_DLNO)).ToString.Trim
            txtCanID.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_C5)).ToString.Trim
            txtVoterId.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_C6)).ToString.Trim
            ' The stored state code becomes a state name; on update Flag_C7 is read back from the
            ' selected item's ItemData.
            cmbState.Text = CommonFunctions.GetStateNameByCode(MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_C7)).ToString.Trim)
            ' Flag_C8 is matched against MALE, FEMALE and OTHER in turn; any other value leaves
            ' all three radio buttons unchanged.
            If MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_C8)) = MasterClass.MALE Then
                rbMale.Checked = True
            ElseIf MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_C8)) = MasterClass.FEMALE Then
                rbFemale.Checked = True
            ElseIf MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Director).Rows(0)(MasterClass.Director_Flag_C8)) = MasterClass.OTHER Then
                rbOther.Checked = True
            End If


            ' Address fields are filled only when the address table has a row; otherwise
            ' MasterAddressId and the address fields keep their earlier values.
            If ds.Tables(MasterClass.TableName_Address).Rows.Count > 0 Then

                ' Kept for UpdateDirectMas, which writes it into Data_AddressD.Id.
                MasterAddressId = CType(MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_AddressID)), Integer)
                txtLine1.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_Line1)).ToString.Trim
                txtLine2.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_Line2)).ToString.Trim
                TxtCity.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_City)).ToString.Trim
                TxtEmail.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_email)).ToString.Trim
                TxtPhoneNo.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_Phone)).ToString.Trim
                TxtPin.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_Pin)).ToString.Trim
                txt_Code.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_PhoneCode)).ToString.Trim
                TxtMobileNo.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_Mobile)).ToString.Trim
                txtOffPhoneNo.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_FlagC2)).ToString.Trim
                Txt_OffMobileNo.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_FlagC1)).ToString.Trim
                TxtFax.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_Fax)).ToString.Trim

                ' Country 118 uses a numeric StateID looked up with GetStateName, while every
                ' other country shows the free-text StateDetail; UpdateDirectMas makes the same
                ' split when saving, so both sides must use the same country number.
                If MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_CountryID)) = 118 Then
                    cmbCounteryName.Text = CommonFunctions.GetCountryName(118)
                    cmbStateName.Text = CommonFunctions.GetStateName(CType(MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_StateID)), Integer))
                    cmbDistrict.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_District)).ToString.Trim
                Else
                    cmbCounteryName.Text = CommonFunctions.GetCountryName(CType(MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_CountryID)), Integer))
                    cmbStateName.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_StateDetail)).ToString.Trim
                    cmbDistrict.Text = MasterClass.NullToBlank(ds.Tables(MasterClass.TableName_Address).Rows(0)(MasterClass.Director_District)).ToString.Trim
                End If
            End If

        End If
    End Sub


#End Region

#Region "    Btn_Finish_Click   "


    ''' <summary>
    ''' Finish hands all of its work to SaveDirector.
    ''' </summary>
    Private Sub btn_Finish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Finish.Click
        SaveDirector()
    End Sub

    ''' <summary>
    ''' Runs on Btn_Update; it copies every field into a new DirectorMaster, calls AddDirectorList
    ''' once the director properties are set, then fills the address and calls AddDirectorAddress,
    ''' and last calls Update. Fields must be set before each Add call.
    ''' </summary>
    Private Sub UpdateDirectMas() Handles Btn_Update.Click
        ' A new error object for each attempt, so an earlier failure's message cannot carry over.
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        ClsObj_DirectMas = New W23ACBLL.DirectorMaster
        ClsObj_DirectMas.Data_DirectMaster.ID = MasterScheduleID
        ClsObj_DirectMas.Data_DirectMaster.DIN = txtDin.Text
        ClsObj_DirectMas.Data_DirectMaster.FName = txtFname.Text
        ClsObj_DirectMas.Data_DirectMaster.MName = txtMName.Text
        ClsObj_DirectMas.Data_DirectMaster.LName = txtLName.Text
        ' SelectedValue is cast to Integer, which needs the occupation list to have a value-bound
        ' item selected.
        ClsObj_DirectMas.Data_DirectMaster.DesignationID = CType(cmbMainOccupation.SelectedValue, Integer)
        ClsObj_DirectMas.Data_DirectMaster.PAN = txtpan.Text
        ClsObj_DirectMas.Data_DirectMaster.PassPortNo = txtPassport.Text
        ' DOB is taken from the picker's Value only when the picker is checked; otherwise it is 0.
        If dtpDOB.Checked = True Then
            ClsObj_DirectMas.Data_DirectMaster.DOB = CType(UtilHelper.DateToNumber(dtpDOB.Value), Int64)
        Else
            ClsObj_DirectMas.Data_DirectMaster.DOB = 0
        End If
        If dtpResignation.Checked = True Then
            ClsObj_DirectMas.Data_DirectMaster.DateResignation = CType(UtilHelper.DateToNumber(dtpResignation.Value), Double)
        Else
            ' Nothing cast to Double is 0, which matches the load rule that a stored 0 means no
            ' resignation date.
            ClsObj_DirectMas.Data_DirectMaster.DateResignation = CType(Nothing, Double)
        End If
        ' N1 is set only when the picker is checked; otherwise Flag_N1 stays at its starting value
        ' on the newly created object.
        If dtpN1Date.Checked = True Then
            ClsObj_DirectMas.Data_DirectMaster.Flag_N1 = CType(UtilHelper.DateToNumber(dtpN1Date.Value), Integer)
        End If
        ' A combo with SelectedIndex -1 (nothing chosen) is skipped, leaving that property at its
        ' starting value instead of writing a position or code.
        If cmbGender.SelectedIndex >= 0 Then
            ClsObj_DirectMas.Data_DirectMaster.Gender = CType(cmbGender.SelectedIndex, Integer)
        End If
        If cmbNational.SelectedIndex >= 0 Then
            ' ItemData at the selected index gives the stored nationality code, the reverse of the
            ' getNationality lookup used on load.
            ClsObj_DirectMas.Data_DirectMaster.Flag_C1 = CType(cmbNational.ItemData(cmbNational.SelectedIndex), String)
        End If
        If cmbOcuparea.SelectedIndex >= 0 Then
            ClsObj_DirectMas.Data_DirectMaster.OcupationArea = CType(cmbOcuparea.ItemData(cmbOcuparea.SelectedIndex), String)
        End If
        ClsObj_DirectMas.Data_DirectMaster.Flag_C2 = txtDesigDate.Text
        ClsObj_DirectMas.Data_DirectMaster.Flag_C3 = txtPosHeld.Text
        ClsObj_DirectMas.Data_DirectMaster.Flag_C4 = txtNonPosHeld.Text
        ClsObj_DirectMas.Data_DirectMaster.DLNO = txtDLNO.Text
        ClsObj_DirectMas.Data_DirectMaster.Flag_C5 = txtCanID.Text
        ClsObj_DirectMas.Data_DirectMaster.Flag_C6 = txtVoterId.Text
        If cmbState.SelectedIndex >= 0 Then
            ClsObj_DirectMas.Data_DirectMaster.Flag_C7 = CType(cmbState.ItemData(cmbState.SelectedIndex), String)
        End If
        ' Radio buttons map back to the same MALE, FEMALE and OTHER values that ModifyDirectorList
        ' compares against; with none checked, Flag_C8 is left unset.
        If rbMale.Checked = True Then
            ClsObj_DirectMas.Data_DirectMaster.Flag_C8 = MasterClass.MALE
        ElseIf rbFemale.Checked = True Then
            ClsObj_DirectMas.Data_DirectMaster.Flag_C8 = MasterClass.FEMALE
        ElseIf (rbOther.Checked = True) Then
            ClsObj_DirectMas.Data_DirectMaster.Flag_C8 = MasterClass.OTHER
        End If
        ' Called after all director properties are assigned and before any address property is
        ' filled.
        ClsObj_DirectMas.AddDirectorList()
        ' Update address
        ClsObj_DirectMas.Data_AddressD.Id = MasterAddressId
        ' Address text fields are copied as typed, with no trimming, unlike the state and district
        ' values below.
        ClsObj_DirectMas.Data_AddressD.Line1 = txtLine1.Text
        ClsObj_DirectMas.Data_AddressD.Line2 = txtLine2.Text
        ClsObj_DirectMas.Data_AddressD.City = TxtCity.Text
        ClsObj_DirectMas.Data_AddressD.email = TxtEmail.Text
        ClsObj_DirectMas.Data_AddressD.Pin = TxtPin.Text
        ClsObj_DirectMas.Data_AddressD.Phone = TxtPhoneNo.Text
        ClsObj_DirectMas.Data_AddressD.PhoneCode = txt_Code.Text
        ClsObj_DirectMas.Data_AddressD.Mobile = TxtMobileNo.Text
        ClsObj_DirectMas.Data_AddressD.FlagC2 = txtOffPhoneNo.Text
        ClsObj_DirectMas.Data_AddressD.FlagC1 = Txt_OffMobileNo.Text
        ClsObj_DirectMas.Data_AddressD.Fax = TxtFax.Text
        ' When no country is selected, StateId, CountryID, StateDetail and District are all left
        ' unset.
        If cmbCounteryName.SelectedIndex >= 0 Then
            ' Mirrors the load: for country 118 the state is saved as the numeric ItemData of the
            ' chosen state, and StateDetail is not set.
            If MasterClass.NullToBlank(cmbCounteryName.ItemData(cmbCounteryName.SelectedIndex)) = 118 Then
                If cmbStateName.SelectedIndex >= 0 Then
                    ClsObj_DirectMas.Data_AddressD.StateId = CType(MasterClass.NullToBlank(cmbStateName.ItemData(cmbStateName.SelectedIndex)), Integer)
                End If
                If cmbCounteryName.SelectedIndex >= 0 Then
                    ClsObj_DirectMas.Data_AddressD.CountryID = CType(MasterClass.NullToBlank(cmbCounteryName.ItemData(cmbCounteryName.SelectedIndex)), Integer)
                End If
                ClsObj_DirectMas.Data_AddressD.District = cmbDistrict.Text.Trim
            Else
                ' For any other country StateId is forced to 0 and the state is saved as free text
                ' in StateDetail, the column that ModifyDirectorList reads back for those
                ' countries.
                ClsObj_DirectMas.Data_AddressD.StateId = 0
                ClsObj_DirectMas.Data_AddressD.StateDetail = cmbStateName.Text.Trim
                ClsObj_DirectMas.Data_AddressD.District = cmbDistrict.Text.Trim
                If cmbCounteryName.SelectedIndex >= 0 Then
                    ClsObj_DirectMas.Data_AddressD.CountryID = CType(MasterClass.NullToBlank(cmbCounteryName.ItemData(cmbCounteryName.SelectedIndex)), Integer)
                End If
            End If

        End If
        ' Called only after every address property is assigned, so the address handed over matches
        ' the fields.
        ClsObj_DirectMas.AddDirectorAddress()
        ' Update receives the current login and the error object; True means the save succeeded,
        ' and only then are AddLog and GetDirecotList called, in that order, before the
        ' confirmation box.
        If (ClsObj_DirectMas.Update(GlobalClass.ObjLogin, objBrasatiaException) = True) Then
            Obj_Wait.Close()
            Call AddLog()
            GetDirecotList()
            If (Windows.Forms.MessageBox.Show(MasterClass.UPDATE_MESSAGE, GlobalClass.ProjectCaption, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK) Then
                ' The form closes only if IsCloseForm is set; otherwise it stays open with the
                ' refreshed data.
                If IsCloseForm = True Then
                    Me.Close()
                End If
            End If
        Else
            Obj_Wait.Close()
            ' On failure the wait form is already closed and the message text is the DatabaseError
            ' that Update placed on the error object; the form stays open with the user's edits
            ' intact.
            Dim errMsg As Windows.Forms.DialogResult = Windows.Forms.MessageBox.Show(objBrasatiaException.DatabaseError, GlobalClass.ProjectCaption, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End If

    End Sub

#End Region

End Class
