Imports BrasatiaException
Imports W23ACEntity.DbTables
Imports WebControlCS
Imports W23ACBLL.BLConstantString
Imports Brasatia.Web.WebUtil23AC
Imports W23ACApplicationData
Partial Public Class Frm_DirectorMas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wait form that SaveMasterData closes on both the success and failure paths and then
    ''' disposes.
    ''' </summary>
    Dim oFrmWait As frm_wait
    ''' <summary>
    ''' A fresh error holder is obtained for each save; when Insert fails, its DatabaseError text is
    ''' what the user is shown.
    ''' </summary>
    Dim BrasatiaEx As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Replaced by a new instance in SaveMasterData and in GetDirecotList, and set to Nothing at
    ''' the end of GetDirecotList, so it carries nothing from one call to the next.
    ''' </summary>
    Dim oDirMaster As W23ACBLL.DirectorMaster
    ''' <summary>
    ''' Reset to zero by ClearData along with the entry fields.
    ''' </summary>
    Dim slctDirectorID As Integer
    Dim CountryID As Integer
#Region "Method"

#Region "Save"

#Region "Save data"
    ''' <summary>
    ''' Handles the save click by copying the director's fields into the DirectorMaster object and
    ''' staging them with AddDirectorList, then copying the address fields and staging them with
    ''' AddDirectorAddress. A single Insert call then writes both using dbconstr, so each staging
    ''' call must come after the assignments it collects.
    ''' </summary>
    Private Sub SaveMasterData() Handles btn_SaveDir.Click
        BrasatiaEx = BrasatiaException.BrasatiaException.getNewObject
        oDirMaster = New W23ACBLL.DirectorMaster
        oFrmWait = New frm_wait
        oFrmWait.Show()

        ' The fields placed on the screen: DIN/PAN, the name of the declaration group, PAN, passport.
        oDirMaster.Data_DirectMaster.DIN = wct_Din.Text ' SAVE DIRECTOR DETAILS
        oDirMaster.Data_DirectMaster.FName = txt_DFirstName.Text ' SAVE DIRECTOR DETAILS
        oDirMaster.Data_DirectMaster.MName = txt_DMiddleName.Text
        oDirMaster.Data_DirectMaster.LName = txt_DeclarationLstName.Text
        oDirMaster.Data_DirectMaster.DesignationID = CInt(cmb_Title.SelectedValue)
        oDirMaster.Data_DirectMaster.PAN = txt_Pan.Text
        oDirMaster.Data_DirectMaster.PassPortNo = txt_DirectorPassportno.Text
        ' The birth date is taken from the picker's value only when the picker is checked; an
        ' unchecked picker leaves DOB at 0, the stored no-date.
        If DtpDOB.Checked = True Then
            oDirMaster.Data_DirectMaster.DOB = WebControlCS.UtilHelper.DateToNumber(DtpDOB.Value())
        End If



        ' An unchecked resignation picker stores ConstDateNull instead of a converted date number.
        If DtpDtResignation.Checked = True Then
            Dim da As Double = WebControlCS.UtilHelper.DateToNumber(DtpDtResignation.Value)
            oDirMaster.Data_DirectMaster.DateResignation = da
        Else
            oDirMaster.Data_DirectMaster.DateResignation = ConstDateNull
        End If

        ' The appointment date goes into Flag_N1; if the picker is unchecked, the field keeps
        ' whatever the new object set it to.
        If DtpDtApp.Checked = True Then
            oDirMaster.Data_DirectMaster.Flag_N1 = WebControlCS.UtilHelper.DateToNumber(DtpDtApp.Value)
        End If

        ' Gender is stored as the item's position in the list, so the order of Cmb_Gender's items
        ' acts as the stored code; with no selection (-1) the field is left alone.
        If Cmb_Gender.SelectedIndex >= 0 Then
            oDirMaster.Data_DirectMaster.Gender = Cmb_Gender.SelectedIndex
        End If

        If Cmb_DpINBasis.SelectedIndex >= 0 Then
            ' Stores the ItemData value of the selected entry as a string rather than the
            ' displayed text.
            oDirMaster.Data_DirectMaster.Flag_C1 = CStr(Cmb_DpINBasis.ItemData(Cmb_DpINBasis.SelectedIndex))
        End If

        If cmb_DIBOCA.SelectedIndex >= 0 Then
            oDirMaster.Data_DirectMaster.OcupationArea = CStr(cmb_DIBOCA.ItemData(cmb_DIBOCA.SelectedIndex))
        End If

        oDirMaster.Data_DirectMaster.Flag_C2 = txt_ActName.Text
        oDirMaster.Data_DirectMaster.Flag_C3 = txt_NoDirec.Text
        oDirMaster.Data_DirectMaster.Flag_C4 = txt_AgeLim.Text
        oDirMaster.Data_DirectMaster.Flag_C5 = txt_AgeLimAp.Text
        oDirMaster.Data_DirectMaster.Flag_C6 = txt_DirType.Text

        If cmb_RegCont.SelectedIndex >= 0 Then
            oDirMaster.Data_DirectMaster.Flag_C7 = CStr(cmb_RegCont.ItemData(cmb_RegCont.SelectedIndex))
        End If

        oDirMaster.Data_DirectMaster.DLNO = txt_DIRIDNO.Text

        ' Status code is "0" for Active, "1" for In-active and "2" for Dormant; if no button is
        ' checked, Flag_C8 is not set.
        If rdBtn_Active.Checked = True Then
            oDirMaster.Data_DirectMaster.Flag_C8 = "0"
        ElseIf rdBtn_In_Active.Checked = True Then
            oDirMaster.Data_DirectMaster.Flag_C8 = "1"
        ElseIf rdBtn_Dormant.Checked = True Then
            oDirMaster.Data_DirectMaster.Flag_C8 = "2"
        End If

        ' Must follow all Data_DirectMaster assignments above.
        oDirMaster.AddDirectorList()


        oDirMaster.Data_AddressD.Line1 = txt_Address1.Text
        oDirMaster.Data_AddressD.Line2 = txt_Address2.Text
        oDirMaster.Data_AddressD.City = txt_City.Text
        oDirMaster.Data_AddressD.email = txt_Email.Text
        oDirMaster.Data_AddressD.Pin = txt_Pin.Text
        oDirMaster.Data_AddressD.Phone = txt_Phone.Text
        oDirMaster.Data_AddressD.PhoneCode = txt_phoneCode.Text
        oDirMaster.Data_AddressD.Mobile = txt_mobile.Text
        oDirMaster.Data_AddressD.FlagC2 = txt_Add4.Text
        oDirMaster.Data_AddressD.FlagC1 = txt_Add3.Text
        oDirMaster.Data_AddressD.Fax = txt_Fax.Text
        ' For India, StateId comes from the state combo's ItemData. For any other country, StateId
        ' becomes ConstWithoutStateID and the typed state name goes to StateDetail. The district
        ' text is stored in both cases. With no country selected, none of state, district or
        ' country is set.
        If CmbCountry.SelectedIndex >= 0 Then
            If CInt(CmbCountry.ItemData(CmbCountry.SelectedIndex)) = ConstCountryIndia Then
                If cmb_State.SelectedIndex >= 0 Then oDirMaster.Data_AddressD.StateId = CInt(cmb_State.ItemData(cmb_State.SelectedIndex))
                If CmbCountry.SelectedIndex >= 0 Then oDirMaster.Data_AddressD.CountryID = CInt(CmbCountry.ItemData(CmbCountry.SelectedIndex))
                oDirMaster.Data_AddressD.District = Cmb_CodeDist.Text.Trim
            Else
                oDirMaster.Data_AddressD.StateId = ConstWithoutStateID
                oDirMaster.Data_AddressD.StateDetail = cmb_State.Text.Trim
                oDirMaster.Data_AddressD.District = Cmb_CodeDist.Text.Trim
                If CmbCountry.SelectedIndex >= 0 Then oDirMaster.Data_AddressD.CountryID = CInt(CmbCountry.ItemData(CmbCountry.SelectedIndex))
            End If
        End If

        oDirMaster.AddDirectorAddress()

        ' Insert returns True on success. On success, the company selection form's views are
        ' refreshed if that form exists, the fields are cleared, the list is reloaded and a
        ' confirmation is shown.
        If oDirMaster.Insert(dbconstr, BrasatiaEx) Then

            If frm_CompSelNew IsNot Nothing Then
                frm_CompSelNew.LoadMasterData()
                frm_CompSelNew.FillGridBoardrpt()
                frm_CompSelNew.FillGridBAlSheet()
            End If

            oFrmWait.Close()
            ClearData()
            GetDirecotList()

            Dim ret As DialogResult
            ret = MessageBox.Show(mgsSavedSuccesMessage, glStrTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else ' insert else end
            oFrmWait.Close()
            Dim ret As DialogResult
            ret = MessageBox.Show(BrasatiaEx.DatabaseError, glStrTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If 'insert if end
        ' Runs after either branch, so the wait form is disposed once its Close call has run.
        oFrmWait.Dispose()
        Application.DoEvents()
    End Sub
#End Region '--End Region

    ''' <summary>
    ''' Rebuilds the list view from GetDirectorList. Each row's text is DIRID, followed by the DIN,
    ''' PAN, first name and last name subitems. If the dataset has no director table, the list is
    ''' left empty.
    ''' </summary>
    Public Sub GetDirecotList()
        oDirMaster = New W23ACBLL.DirectorMaster

        Dim dsdirector As DataSet
        dsdirector = oDirMaster.GetDirectorList(dbconstr)

        lvwDetails.Items.Clear()
        Dim objitem As ListViewItem
        Dim I As Integer
        If dsdirector.Tables(CS_Table_dirMaster) IsNot Nothing Then
            ' For an empty table the bounds are 0 to -1, so no rows are added.
            For I = 0 To dsdirector.Tables(CS_Table_dirMaster).Rows.Count - 1
                objitem = lvwDetails.Items.Add(CType(dsdirector.Tables(CS_Table_dirMaster).Rows(I)("ID"), String))
                objitem.SubItems.Add(CStr(dsdirector.Tables(CS_Table_dirMaster).Rows(I)(CS_Table_DirMaster_Field_DINNO)))
                objitem.SubItems.Add(CStr(dsdirector.Tables(CS_Table_dirMaster).Rows(I)(CS_Table_DirMaster_Field_PAN)))
                objitem.SubItems.Add(CStr(dsdirector.Tables(CS_Table_dirMaster).Rows(I)(CS_Table_DirmMster_Field_FName)))
                objitem.SubItems.Add(CStr(dsdirector.Tables(CS_Table_dirMaster).Rows(I)(CS_Table_DirmMster_Field_LName)))
            Next I
        End If
        ' Sorting follows the list view's own Sorting setting, and the colouring loop below runs
        ' over the sorted items.
        lvwDetails.Sort()
        Dim lvwi As ListViewItem
        For Each lvwi In lvwDetails.Items
            ' Val returns 0 for text that does not start with a number, so such rows take the
            ' black foreground branch.
            ' The rows fill five columns: without a seventh, a row takes the black foreground branch.
            If lvwi.SubItems.Count > 6 AndAlso Val(lvwi.SubItems(6).Text) > 0 Then
                lvwi.BackColor = Color.Red
            Else
                lvwi.ForeColor = Color.Black
            End If
        Next
        oDirMaster = Nothing
    End Sub

    ''' <summary>
    ''' Also handles the upddirbtn click. Combos that have items go back to their first entry, the
    ''' date pickers show today's date but are unchecked, and Active becomes the default status.
    ''' </summary>
    Private Sub ClearData() Handles upddirbtn.Click

        'Master Tab
        txt_FName.Text = ""
        txt_Add1.Text = ""
        txt_Add2.Text = ""
        txt_City.Text = ""

        txt_DINNo.Text = "" '' clear DIN No
        cmb_State.Text = "" '' clear state
        Cmb_CodeDist.Text = ""
        ' Clearing Text and then setting SelectedIndex to -1 removes both the typed text and the
        ' list selection.
        cmb_State.SelectedIndex = -1 '' clear state
        Cmb_CodeDist.SelectedIndex = -1
        txt_Email.Text = ""
        txt_LName.Text = ""
        txt_MName.Text = ""
        txt_PAN.Text = ""
        txt_PassPortNo.Text = ""

        txt_Phone.Text = ""
        txt_Pin.Text = ""

        CountryID = 0
        slctDirectorID = 0

        txt_Website.Text = ""

        cmd_SaveComp.Text = "&Save"

        cmb_Title.SelectedIndex = -1

        ' No list fills Cmb_Gender (the screen shows gender as radio buttons): like the combos below,
        ' it goes back to its first entry only when it holds items.
        If Cmb_Gender.Items.Count > 0 Then Cmb_Gender.SelectedIndex = 0
        ' Each date picker is set to today's date first and then unchecked below, so
        ' SaveMasterData treats the birth, resignation and appointment dates as not given.
        DtpDOB.Value = Date.Now.Date
        DtpDtResignation.Value = Date.Now.Date
        DtpDtApp.Value = Date.Now.Date
        DtpDtApp.Checked = False
        DtpDOB.Checked = False
        DtpDtResignation.Checked = False
        If Cmb_DpINBasis.Items.Count > 0 Then
            Cmb_DpINBasis.SelectedIndex = 0
        End If
        If cmb_DIBOCA.Items.Count > 0 Then
            cmb_DIBOCA.SelectedIndex = 0
        End If


        txt_ActName.Text = ""
        txt_NoDirec.Text = ""
        txt_AgeLim.Text = ""
        txt_DIRIDNO.Text = ""
        txt_AgeLimAp.Text = ""

        txt_phoneCode.Text = ""
        txt_mobile.Text = ""

        txt_Add4.Text = ""
        txt_Add3.Text = ""
        txt_Fax.Text = ""
        txt_DirType.Text = ""


        If cmb_RegCont.Items.Count > 0 Then
            cmb_RegCont.SelectedIndex = 0
        End If

        rdBtn_Active.Checked = True


    End Sub

#End Region

#Region "Delete"
    ''' <summary>
    ''' Double-clicking the list only calls SaveOLD; the clicked item is not passed along.
    ''' </summary>
    Private Sub oDeleteDirector(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwDetails.DoubleClick
        SaveOLD()
    End Sub
#End Region

#End Region
End Class
