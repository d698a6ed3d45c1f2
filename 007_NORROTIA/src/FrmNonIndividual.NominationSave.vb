Imports W23ACBLL

Partial Public Class FrmNonIndividual
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Business-layer object that carries the three data groups to the database; SaveNomination
    ''' creates a new one on every save, so no values from an earlier save are carried over.
    ''' </summary>
    Dim BllAuth As FormNoINC_BLL
    ''' <summary>
    ''' Error holder passed to Updatesub; when the save fails, its DatabaseError text is what the
    ''' user sees.
    ''' </summary>
    Dim webtexc As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Read by SelectSidEvent through three named tables (Subscriber, regoffice,
    ''' AuthorisedPersonAdd); it must be assigned before cmbDematid's selection changes, because
    ''' reading Tables on a Nothing dataset throws.
    ''' </summary>
    Dim _dataset As DataSet
    ''' <summary>
    ''' Id of the loaded subscriber row, set only in SelectSidEvent in this code; AutherizeUpdate
    ''' branches on whether it is zero, and SaveNomination sends it back as Data_Nomination.Id.
    ''' </summary>
    Dim NominarID As Integer
    ''' <summary>
    ''' Id of the loaded authorised-person address row; it is written back into Data_AuthPrsnAdd.Id
    ''' so that the save targets the same row.
    ''' </summary>
    Dim authPersonAddId As Integer
    ''' <summary>
    ''' Id of the loaded registered-office address row; it is written back into Data_AddressReg.Id
    ''' on save.
    ''' </summary>
    Dim authaddressId As Integer
    ''' <summary>
    ''' Copies every screen field into three data objects, in the order nomination, registered
    ''' office and authorised person, and calls the matching Add method after each group. Updatesub
    ''' then commits them. This handler runs directly from cmdSave.Click, which skips Validation,
    ''' and also from AutherizeUpdate after validation.
    ''' </summary>
    Private Sub SaveNomination() Handles cmdSave.Click
        ' Taken before the save starts, so the same object is handed to Updatesub and later read
        ' back for its error text.
        webtexc = BrasatiaException.BrasatiaException.getNewObject()
        BllAuth = New FormNoINC_BLL
        BllAuth.Data_Nomination.Id = CType(NominarID, Long)
        BllAuth.Data_Nomination.Category = CmbCategory.Text
        BllAuth.Data_Nomination.CIN = txtCompany_CIN.Text
        BllAuth.Data_Nomination.bodycorporate = txtBodyCorporate.Text
        BllAuth.Data_Nomination.FirstName = txtFirstName.Text
        BllAuth.Data_Nomination.MiddleName = txtMiddleName.Text
        BllAuth.Data_Nomination.SurName = txtSurName.Text
        BllAuth.Data_Nomination.FName = txtFFirstName.Text
        BllAuth.Data_Nomination.MName = txtFMiddleName.Text
        BllAuth.Data_Nomination.SName = txtFSur.Text
        BllAuth.Data_Nomination.Placebirth = txtPlacebirth.Text
        ' Gender is stored as the combo's position, not its text; SelectSidEvent restores it
        ' through SelectedIndex, so the list order is what gives the stored number its meaning.
        BllAuth.Data_Nomination.Gender = CmbGender.SelectedIndex
        ' The stored value is the code held in ItemData at the selected position, not the visible
        ' text; on load, nationality() maps the code back to display text.
        BllAuth.Data_Nomination.Nationlity = CmbNationality.ItemData(CmbNationality.SelectedIndex)
        BllAuth.Data_Nomination.Qualification = CmbQualicfation.ItemData(CmbQualicfation.SelectedIndex)
        ' DOB is set only when the picker is checked; otherwise the new BLL object keeps its own
        ' value. DateToNumber here pairs with NumberToDate in SelectSidEvent, so a date must
        ' survive that round trip.
        If DtpDoB.Checked Then
            BllAuth.Data_Nomination.DOB = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(DtpDoB.Value.Date))
        End If
        BllAuth.Data_Nomination.OcupationType = CmbOccupationtype.ItemData(CmbOccupationtype.SelectedIndex)
        BllAuth.Data_Nomination.OcupationArea = txtOccupationArea.Text
        BllAuth.Data_Nomination.PAN = txtPan.Text
        BllAuth.Data_Nomination.FlagC2 = txtFlag2.Text
        ' The share counts and amounts are read as the add does: an empty box is 0.
        BllAuth.Data_Nomination.EquitySubShare = CDbl(WebcontrolCS.UIObjectMethods.NullToValue(txtEquitySubShare.Text, "0"))
        BllAuth.Data_Nomination.EquityAmtShare = CDbl(WebcontrolCS.UIObjectMethods.NullToValue(txtEquityAmtShare.Text, "0"))
        BllAuth.Data_Nomination.PrefanceNumShare = CDbl(WebcontrolCS.UIObjectMethods.NullToValue(txtPrefanceNumShare.Text, "0"))
        BllAuth.Data_Nomination.PrefanceAmtShare = CDbl(WebcontrolCS.UIObjectMethods.NullToValue(txtPrefanceAmtShare.Text, "0"))
        ' Each Add call comes after its whole group of assignments, so the data object is complete
        ' before it is handed on; moving a call earlier would pass fields that are only partly
        ' filled.
        BllAuth.AddNominationMaster()
        ' Keeps the value from the last record loaded by SelectSidEvent, or 0 if no
        ' registered-office row has been loaded.
        BllAuth.Data_AddressReg.Id = authaddressId
        BllAuth.Data_AddressReg.Line1 = txtRegistAddLine1.Text
        BllAuth.Data_AddressReg.Line2 = txtRegistAddLine2.Text
        ' State combos are read through ItemData1, while country combos use ItemData, so each kind
        ' of combo keeps its codes in a different item list.
        BllAuth.Data_AddressReg.StateId = CType(cmbRegState.ItemData1(cmbRegState.SelectedIndex), Integer)
        BllAuth.Data_AddressReg.City = cmbRegisterCity.Text
        BllAuth.Data_AddressReg.PhoneCode = txtIndiPhoneRegister.Text
        BllAuth.Data_AddressReg.Phone = txtRegisterPhone.Text
        BllAuth.Data_AddressReg.CountryID = CType(CmbRegisterCountry.ItemData(CmbRegisterCountry.SelectedIndex), Integer)
        BllAuth.Data_AddressReg.Fax = txtRegisterFax.Text
        BllAuth.Data_AddressReg.Pin = txtNonRegisterPin.Text
        BllAuth.Data_AddressReg.email = txtRegisteEmail.Text
        BllAuth.AddRegisterofficeAdd()
        ' Same pattern as the registered office: the stored Id is reused so the save points at the
        ' row that was loaded.
        BllAuth.Data_AuthPrsnAdd.Id = authPersonAddId
        BllAuth.Data_AuthPrsnAdd.Line1 = txtAuthPrsnLine1.Text
        BllAuth.Data_AuthPrsnAdd.Line2 = txtAuthPrsnLine2.Text
        BllAuth.Data_AuthPrsnAdd.CountryID = CType(cmbAuthCountry.ItemData(cmbAuthCountry.SelectedIndex), Integer)
        BllAuth.Data_AuthPrsnAdd.StateId = CType(CmbAuthState.ItemData1(CmbAuthState.SelectedIndex), Integer)
        BllAuth.Data_AuthPrsnAdd.PhoneCode = txtPhonecod.Text
        BllAuth.Data_AuthPrsnAdd.Phone = txtAuthPrsnPhone.Text
        BllAuth.Data_AuthPrsnAdd.City = TxtAuthPrsnCity.Text
        BllAuth.Data_AuthPrsnAdd.Fax = txtAuthPrsnFax.Text
        BllAuth.Data_AuthPrsnAdd.email = txtAuthPrsnEmail.Text
        BllAuth.Data_AuthPrsnAdd.Mobile = txtAuthPrsnMobile.Text
        BllAuth.Data_AuthPrsnAdd.Pin = txtnoindPin.Text
        BllAuth.AddAuthorisedPersonAdd()

        ' On success, the form is cleared, the subscriber list is reloaded and field enabling is
        ' reset before the confirmation appears. On failure, the entered values stay on screen and
        ' webtexc.DatabaseError is shown instead.
        If BllAuth.Updatesub(CLSCompny.c_CompId, webtexc) Then
            ClearControls()
            ' Reloaded after clearing, so the list reflects the record just saved.
            GetSubscriberList()

            Texfieldenabled()
            Dim dlr As DialogResult = MessageBox.Show(MessageBoxDetails.SaveMsg, MessageSystem, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim dlr As DialogResult = MessageBox.Show(webtexc.DatabaseError, MessageSystem, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
    ''' <summary>
    ''' On load, the form is maximised, the control events are wired, the entries are cleared and
    ''' then the subscriber list is loaded. Clearing comes before loading, so the list is fetched
    ''' into an empty form.
    ''' </summary>
    Private Sub VreditNomination(ByVal e As System.Object, ByVal i As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized
        OnclickEventCode()
        ClearControls()
        GetSubscriberList()
    End Sub
    ''' <summary>
    ''' Fills the form from row 0 of each of three tables; any further rows are ignored. A missing
    ''' table exits the whole handler, so a missing Subscriber table also skips both address
    ''' sections. An empty table only skips its own section.
    ''' </summary>
    Private Sub SelectSidEvent(ByVal e As System.Object, ByVal i As System.EventArgs) Handles cmbDematid.SelectedIndexChanged
        If _dataset.Tables(StoredProcedure.Subscriber) Is Nothing Then
            Exit Sub
        Else
            If _dataset.Tables(StoredProcedure.Subscriber).Rows.Count > 0 Then
                ' The subscriber id is formatted here without a column type, unlike the other
                ' fields, and is then converted to Integer for NominarID.
                NominarID = Convert.ToInt32(CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("id")))
                CmbCategory.Text = convertbyte(CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("Category"), StoredProcedureDBColumns.id))
                txtCompany_CIN.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("CIN"), StoredProcedureDBColumns.id).ToString.Trim
                txtBodyCorporate.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("bodycorporate"), StoredProcedureDBColumns.id).ToString.Trim
                txtFirstName.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("FirstName"), StoredProcedureDBColumns.id).ToString.Trim
                txtMiddleName.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("MiddleName"), StoredProcedureDBColumns.id).ToString.Trim
                txtSurName.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("SurName"), StoredProcedureDBColumns.id).ToString.Trim
                txtFFirstName.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("FName"), StoredProcedureDBColumns.id).ToString.Trim
                txtFMiddleName.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("MName"), StoredProcedureDBColumns.id).ToString.Trim
                txtFSur.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("SName"), StoredProcedureDBColumns.id).ToString.Trim
                ' Pairs with the save side, which stores SelectedIndex; the stored number selects
                ' the same list position again.
                CmbGender.SelectedIndex = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("Gender"), StoredProcedureDBColumns.id).ToString.Trim
                ' A stored DOB of zero or less means that no date is recorded. For example, 0
                ' unchecks the picker, and SaveNomination then leaves DOB unset.
                If (CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("DOB"))) > 0 Then
                    Dim DOBID As Decimal = Convert.ToDecimal(CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("DOB")))
                    ' If NumberToDate throws, the message is shown, Checked is not set to True,
                    ' and loading continues with the remaining fields.
                    Try
                        DtpDoB.Value = WebControlCS.UtilHelper.NumberToDate(DOBID).Date
                        DtpDoB.Checked = True
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else
                    DtpDoB.Checked = False
                End If
                ' The stored nationality code is turned back into its display text; the combo is
                ' set by text rather than by index.
                CmbNationality.Text = nationality(CType(CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("Nationlity"), StoredProcedureDBColumns.id), Integer))
                txtPlacebirth.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("Placebirth"), StoredProcedureDBColumns.id).ToString.Trim
                CmbOccupationtype.Text = Me.OccupationType(CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("OcupationType"), StoredProcedureDBColumns.id)).ToString.Trim
                txtOccupationArea.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("OcupationArea"), StoredProcedureDBColumns.id).ToString.Trim
                ' Qualification is applied only when the column is non-empty after trimming, so a
                ' blank value leaves the combo as it was.
                If (CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("Qualification"))).ToString.Trim.Length > 0 Then
                    CmbQualicfation.Text = Qualification(CType(CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("Qualification"), StoredProcedureDBColumns.id), Integer)).ToString.Trim
                End If
                txtPan.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("PAN"), StoredProcedureDBColumns.id).ToString.Trim
                txtFlag2.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("FlagC2"), StoredProcedureDBColumns.id).ToString.Trim
                ' The share fields are formatted with the Amount column type, while the text
                ' fields use id.
                txtEquitySubShare.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("EquitySubShare"), StoredProcedureDBColumns.Amount).ToString.Trim
                txtEquityAmtShare.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("EquityAmtShare"), StoredProcedureDBColumns.Amount).ToString.Trim
                txtPrefanceNumShare.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("PrefanceNumShare"), StoredProcedureDBColumns.Amount).ToString.Trim
                txtPrefanceAmtShare.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.Subscriber).Rows(0).Item("PrefanceAmtShare"), StoredProcedureDBColumns.Amount).ToString.Trim
            End If
        End If
        If _dataset.Tables(StoredProcedure.regoffice) Is Nothing Then
            Exit Sub
        Else
            If _dataset.Tables(StoredProcedure.regoffice).Rows.Count > 0 Then

                ' The trimmed text is converted to Integer on assignment; this Id is sent back on
                ' the next save.
                authaddressId = CmbReason.Format(_dataset.Tables(StoredProcedure.regoffice).Rows(0).Item("Id"), StoredProcedureDBColumns.id).ToString.Trim
                txtRegistAddLine1.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.regoffice).Rows(0).Item("Line1"), StoredProcedureDBColumns.id).ToString.Trim
                txtRegistAddLine2.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.regoffice).Rows(0).Item("Line2"), StoredProcedureDBColumns.id).ToString.Trim
                ' The stored state value is mapped to display text through RegisterState before it
                ' is put into the combo.
                cmbRegState.Text = RegisterState(CmbReason.Format(_dataset.Tables(StoredProcedure.regoffice).Rows(0).Item("State"), StoredProcedureDBColumns.id)).ToString.Trim
                cmbRegisterCity.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.regoffice).Rows(0).Item("City"), StoredProcedureDBColumns.id).ToString.Trim
                txtIndiPhoneRegister.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.regoffice).Rows(0).Item("PhoneCode"), StoredProcedureDBColumns.id).ToString.Trim
                txtRegisterPhone.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.regoffice).Rows(0).Item("Phone"), StoredProcedureDBColumns.id).ToString.Trim
                CmbRegisterCountry.Text = RegisterState(CmbReason.Format(_dataset.Tables(StoredProcedure.regoffice).Rows(0).Item("CountryID"), StoredProcedureDBColumns.id)).ToString.Trim
                txtRegisterFax.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.regoffice).Rows(0).Item("Fax"), StoredProcedureDBColumns.id).ToString.Trim
                txtNonRegisterPin.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.regoffice).Rows(0).Item("Pin"), StoredProcedureDBColumns.id).ToString.Trim
                txtRegisteEmail.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.regoffice).Rows(0).Item("email"), StoredProcedureDBColumns.id).ToString.Trim
            End If
        End If
        ' The authorised-person section runs only when both earlier tables exist, because either
        ' one missing has already exited the handler.
        If _dataset.Tables(StoredProcedure.AuthorisedPersonAdd) Is Nothing Then
            Exit Sub
        Else
            If _dataset.Tables(StoredProcedure.AuthorisedPersonAdd).Rows.Count > 0 Then

                ' As with the office Id, the trimmed text converts to Integer; SaveNomination
                ' reuses it as Data_AuthPrsnAdd.Id.
                authPersonAddId = CmbReason.Format(_dataset.Tables(StoredProcedure.AuthorisedPersonAdd).Rows(0).Item("Id"), StoredProcedureDBColumns.id).ToString.Trim
                txtAuthPrsnLine1.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.AuthorisedPersonAdd).Rows(0).Item("Line1"), StoredProcedureDBColumns.id).ToString.Trim
                txtAuthPrsnLine2.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.AuthorisedPersonAdd).Rows(0).Item("Line2"), StoredProcedureDBColumns.id).ToString.Trim
                cmbAuthCountry.Text = RegisterState(CmbReason.Format(_dataset.Tables(StoredProcedure.AuthorisedPersonAdd).Rows(0).Item("CountryID"), StoredProcedureDBColumns.id)).ToString.Trim
                CmbAuthState.Text = RegisterState(CmbReason.Format(_dataset.Tables(StoredProcedure.AuthorisedPersonAdd).Rows(0).Item("StateId"), StoredProcedureDBColumns.id)).ToString.Trim
                txtPhonecod.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.AuthorisedPersonAdd).Rows(0).Item("PhoneCode"), StoredProcedureDBColumns.id).ToString.Trim
                txtAuthPrsnPhone.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.AuthorisedPersonAdd).Rows(0).Item("Phone"), StoredProcedureDBColumns.id).ToString.Trim
                TxtAuthPrsnCity.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.AuthorisedPersonAdd).Rows(0).Item("City"), StoredProcedureDBColumns.id).ToString.Trim
                txtAuthPrsnFax.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.AuthorisedPersonAdd).Rows(0).Item("Fax"), StoredProcedureDBColumns.id).ToString.Trim
                txtAuthPrsnEmail.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.AuthorisedPersonAdd).Rows(0).Item("email"), StoredProcedureDBColumns.id).ToString.Trim
                txtAuthPrsnMobile.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.AuthorisedPersonAdd).Rows(0).Item("Mobile"), StoredProcedureDBColumns.id).ToString.Trim
                txtnoindPin.Text = CmbReason.Format(_dataset.Tables(StoredProcedure.AuthorisedPersonAdd).Rows(0).Item("Pin"), StoredProcedureDBColumns.id).ToString.Trim
            End If
        End If
    End Sub
    ''' <summary>
    ''' Nothing is saved unless Validation returns True. After that, NominarID picks the path: 0
    ''' calls NonIndUpdate, and any other value calls SaveNomination. For example, after a
    ''' subscriber with id 12 is loaded, SaveNomination runs.
    ''' </summary>
    Private Sub AutherizeUpdate(ByVal e As System.Object, ByVal i As System.EventArgs) Handles cmdUpdateAuth.Click, btnSave.Click
        If Validation() Then
            If (NominarID = 0) Then
                NonIndUpdate()
            Else
                SaveNomination()
            End If

        End If
    End Sub
End Class
