Imports WebControlCS

Partial Public Class frm_GenerateXml
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wait form shown while Save runs; Save creates a new one on each call and disposes it at the
    ''' end.
    ''' </summary>
    Dim frmWaitObj As frm_wait
    ''' <summary>
    ''' Business-layer object that collects one entry per AddGeneralInfo call. Save creates it, the
    ''' Add_Info_To_Entity overloads fill its Data_GeneralInfo, and Save releases it after Insert.
    ''' </summary>
    Dim GeneralInfo_BLLObj As W23ACBLL.GeneralInfo_BLL
    Dim obj_BrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Copied unchanged into every entry's Fyear, as C1 is into FlagC1.
    ''' </summary>
    Dim FY As Integer
    Dim C1 As String
    ''' <summary>
    ''' Set True only after a successful Insert, before Refresh_Report_Status runs.
    ''' </summary>
    Dim Is_Report_Saved As Boolean

#Region "Save Data"
    ''' <summary>
    ''' Runs whenever rdoSameAsAbove changes, so toggling that option saves the whole form.
    ''' </summary>
    Private Sub Save() Handles rdoSameAsAbove.CheckedChanged
        frmWaitObj = New frm_wait
        frmWaitObj.Show()
        ' Lets the wait form paint before the blocking work below.
        Application.DoEvents()

        ' Must come before every Add_Info_To_Entity call, because each overload writes to this
        ' object's Data_GeneralInfo.
        GeneralInfo_BLLObj = New W23ACBLL.GeneralInfo_BLL
        obj_BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        'Nodal
        Add_Info_To_Entity(NodalOfficerName, NodalOfficerNametxt)
        Add_Info_To_Entity(NodalOfficerDesignation, NodalOfficerDesignationtxt)
        Add_Info_To_Entity(TelNo, TelNotxt)
        Add_Info_To_Entity(NameAddress, NameAddresstxt)
        Add_Info_To_Entity(NodalOfficerEmail, NodalOfficerEmailtxt)
        'Principal Business
        Add_Info_To_Entity(PrincipalBusiness, PrincipalBusinesstxt)
        Add_Info_To_Entity(PrincipalOffice, PrincipalOfficetxt)
        'Company Address
        Add_Info_To_Entity(CompanyAddress, CompanyAddresstxt)
        'Address Filling
        Add_Info_To_Entity(AddressofOfficefilingtheForm, AddressofOfficefilingtheFormtxt)
        'Particular for Audited
        If rdoYes.Checked Then
            ' Auditor name and address are collected only when rdoYes is checked; otherwise they
            ' are left out of this save.
            Add_Info_To_Entity(AuditorsName, AuditorsNametxt)
            Add_Info_To_Entity(AuditorsAddress, AuditorsAddresstxt)
        End If
        'DSC Dtls 
        Add_Info_To_Entity(NameDSC, NameDSCtxt)
        ' The CType casts pick the TextBox overload. Each control's Tag must convert to an integer
        ' ID, and each label's Tag supplies the element name.
        Add_Info_To_Entity(PanOfDSC, CType(PanOfDSCtxt, TextBox))
        Add_Info_To_Entity(Passwordforrpt, CType(Passwordfortxt, TextBox))
        Add_Info_To_Entity(ConfirmPassword, CType(ConfirmPasswordtxt, TextBox))
        If CredentialText.Enabled Then
            ' Serial number, certificate path and verification code are collected only while
            ' CredentialText is enabled.
            Add_Info_To_Entity(SerialNo, CType(SerialNotxt, TextBox))
            Add_Info_To_Entity(CertificateFilePath, CType(CertificateFilePathtxt, TextBox))
            Add_Info_To_Entity(VerificationCode, VerificationCodetxt)
        End If

        Add_Info_To_Entity(Udin, CType(Udintxt, TextBox))
        Add_Info_To_Entity(DirPANDSC, CType(DirPANDSCTxt, TextBox))
        Add_Info_To_Entity(NameofDirector, CType(NameofDirectortxt, TextBox))
        Add_Info_To_Entity(DirectorDIN, CType(DirectorDINtxt, TextBox))
        Add_Info_To_Entity(DirectorECompany, CType(DirectorECompanytxt, TextBox))
        Add_Info_To_Entity(CompAddDirectorECompany, CType(CompAddDirectorECompanytxt, TextBox))

        'Particular for satementss eg. Params Cashflow Balance sheet etc
        Add_Info_To_Entity(Frm_Date, Frm_DateDateTimePicker)
        ' Date pickers store UtilHelper.DateToNumber of their value, and only when the picker is
        ' checked.
        Add_Info_To_Entity(To_Date, To_DateDateTimePicker)
        'Particular for Balance sheet  Params
        Add_Info_To_Entity(BSDate, BSDateDateTimePicker)

        'Commom parameters
        Add_Info_To_Entity(Caption, Captiontxt)
        Add_Info_To_Entity(Periods_Covered, Periods_Coveredtxt)
        Add_Info_To_Entity(TxtAmountRounding, TxtAmountRoundingtxt)

        Add_Info_To_Entity(PlaceofSigning, PlaceofSignTxt)
        Add_Info_To_Entity(DateofSigning, DateofSigntxt)

        ' Radio entries store RES_strYes when checked and RES_strNo otherwise, both for this
        ' same-as-above choice and for Is_Audited below.
        Add_Info_To_Entity(IsCompanyAddressSame, rdoSameAsAbove)
        Add_Info_To_Entity(addfield, addfieldtxt)
        Add_Info_To_Entity(DESC_P_B, DESC_P_Btxt)

        Add_Info_To_Entity(Is_Audited, rdoYes)

        ' These three calls run after all general entries have been collected and before Insert.
        Save_Statement_Params()
        Save_Notes_Info()
        Save_Schedule_Info()

        ' Insert writes the collected entries for CurrentReportID. On False, obj_BrasatiaException
        ' supplies the DatabaseError text that is shown.
        If GeneralInfo_BLLObj.Insert(CurrentReportID, obj_BrasatiaException) Then
            frmWaitObj.Close()
            ' The wait form closes first, then the grid and report status refresh, and only then
            ' does the success message appear.
            fill_grid()
            Is_Report_Saved = True
            Refresh_Report_Status()
            Application.DoEvents()
            MessageBox.Show(R23ACXBRL_RES.RES_SaveSuccess, R23ACXBRL_RES.RES_Application_MSgHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frmWaitObj.Close()
            Application.DoEvents()
            Dim DBError As DialogResult
            DBError = MessageBox.Show(obj_BrasatiaException.DatabaseError, R23ACXBRL_RES.RES_Application_MSgHeader, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        GeneralInfo_BLLObj = Nothing
        frmWaitObj.Dispose()
        Application.DoEvents()

    End Sub

    Private Sub Add_Info_To_Entity(ByVal LabelObj As Label, ByVal DTPickerObj As DateTimePicker)
        ' CInt throws if the picker's Tag is not numeric.
        GeneralInfo_BLLObj.Data_GeneralInfo.ID = CInt(DTPickerObj.Tag)
        If (DTPickerObj.Checked = True) Then
            ' The date is stored as a number string, not as formatted text.
            GeneralInfo_BLLObj.Data_GeneralInfo.Data = CStr(UtilHelper.DateToNumber(DTPickerObj.Value))
        End If
        GeneralInfo_BLLObj.Data_GeneralInfo.Fyear = FY
        GeneralInfo_BLLObj.Data_GeneralInfo.Elementname = CStr(LabelObj.Tag)
        GeneralInfo_BLLObj.Data_GeneralInfo.FlagC1 = C1
        GeneralInfo_BLLObj.AddGeneralInfo()

    End Sub

    Private Sub Add_Info_To_Entity(ByVal LabelObj As Label, ByVal NewTextBoxObj As TextBox)
        GeneralInfo_BLLObj.Data_GeneralInfo.ID = CInt(NewTextBoxObj.Tag)
        ' The text is stored as typed, including an empty string.
        GeneralInfo_BLLObj.Data_GeneralInfo.Data = NewTextBoxObj.Text
        GeneralInfo_BLLObj.Data_GeneralInfo.Fyear = FY
        GeneralInfo_BLLObj.Data_GeneralInfo.Elementname = CStr(LabelObj.Tag)
        GeneralInfo_BLLObj.Data_GeneralInfo.FlagC1 = C1
        GeneralInfo_BLLObj.AddGeneralInfo()
    End Sub

    Private Sub Add_Info_To_Entity(ByVal LabelObj As Label, ByVal RadioBtn As RadioButton)
        ' For example, with rdoYes checked the Is_Audited entry gets Data = RES_strYes.
        GeneralInfo_BLLObj.Data_GeneralInfo.ID = CInt(RadioBtn.Tag)
        If (RadioBtn.Checked = True) Then
            GeneralInfo_BLLObj.Data_GeneralInfo.Data = CStr(R23ACXBRL_RES.RES_strYes)
        Else
            GeneralInfo_BLLObj.Data_GeneralInfo.Data = CStr(R23ACXBRL_RES.RES_strNo)
        End If
        GeneralInfo_BLLObj.Data_GeneralInfo.Fyear = FY
        GeneralInfo_BLLObj.Data_GeneralInfo.Elementname = CStr(LabelObj.Tag)
        GeneralInfo_BLLObj.Data_GeneralInfo.FlagC1 = C1
        GeneralInfo_BLLObj.AddGeneralInfo()

    End Sub

#End Region


End Class
