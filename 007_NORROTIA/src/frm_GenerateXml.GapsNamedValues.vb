' Members that frm_GenerateXml uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class frm_GenerateXml
    ''' <summary>
    ''' The con and cons names are Strings and the clm_ and clm names are Integers. A DataRow or
    ''' grid cell read with a String goes by column name, and one read with an Integer goes by
    ''' position. Swapping a name for its Integer partner therefore changes how the lookup is made,
    ''' not just what it finds.
    ''' </summary>
    Private Const conXMLDATA As String = ""
    Private Const conquestionId As String = ""
    Private Const cons_QueID As String = ""
    Private Const clm_Code As Integer = 0
    Private Const conCode As String = ""
    Private Const cond As String = ""
    Private Const conTitle As String = ""
    Private Const conSubTitle As String = ""
    Private Const clm_Question As Integer = 0
    Private Const conAnstype As String = ""
    Private Const clm_AnsType As Integer = 0
    ''' <summary>
    ''' cons_ansId is an Integer, unlike the other cons_ names, so indexing with it selects by
    ''' position rather than by name.
    ''' </summary>
    Private Const cons_ansId As Integer = 0
    Private Const conGenInfoNew As String = ""
    Private Const cons_ModuleID As String = ""
    Private Const clm_Yes As Integer = 0
    Private Const clmPercent As Integer = 0
    Private Const clmPermanent_ID As Integer = 0
    Private Const conAuditor_XMLData As String = ""
    Private Const clm_Name As Integer = 0
    Private Const conName As String = ""
    Private Const conPartnerId As String = ""
    Private Const clm_Email As Integer = 0
    Private Const cons_Partner As String = ""
    Private Const clm_PartnerData As Integer = 0
    Private Const conPartnerData As String = ""
    Private Const clm_MemberData As Integer = 0
    Private Const conMemberData As String = ""
    Private Const clm_ID As Integer = 0
    Private Const conAuditorData As String = ""
    Private Const clmChar_ID As Integer = 0
    Private Const cons_Data As String = ""
    Private Const clm_Permanent_ID As Integer = 0
    Private Const conDesignation As String = ""
    Private Const cons_ID As String = ""
    Private Const cons_DesignationData As String = ""
    ''' <summary>
    ''' The two e-mail names are kept apart so that each can be read on its own.
    ''' </summary>
    Private Const PEmail As String = ""
    Private Const MEmail As String = ""
    Private Const conOposition As String = ""
    Private Const conOppositionMember As String = ""
    Private Const conID As String = ""
    Private Const cons_MemberType As String = ""
    Private Const cons_Yes As String = ""
    ''' <summary>
    ''' These are compile-time constants, so every use sees the same fixed value. Nothing at run
    ''' time can point them at another grid or module.
    ''' </summary>
    Private Const Update_GridValidation As String = ""
    Private Const ModuleID As String = ""
    ''' <summary>
    ''' Load_Date matches a label's Tag against DescriptionId in the "Report" table of jmb, and the
    ''' combo loader jmf takes a label the same way. A label's Tag therefore decides which saved
    ''' entry its partner control is loaded from. With no Tag, the select matches no row and the
    ''' partner is left as it was.
    ''' </summary>
    Friend WithEvents IsCompanyAddressSame As New Label
    Friend WithEvents addfield As New Label
    Friend WithEvents addfieldtxt As New TextBox
    Friend WithEvents DESC_P_B As New Label
    Friend WithEvents DESC_P_Btxt As New TextBox
    Friend WithEvents Is_Audited As New Label
    ''' <summary>
    ''' Because this is a Const, the report identifier cannot follow the report being worked on;
    ''' every read gives the same value.
    ''' </summary>
    Private Const CurrentReportID As String = ""
    Friend WithEvents NodalOfficerName As New Label
    Friend WithEvents NodalOfficerNametxt As New TextBox
    Friend WithEvents NodalOfficerDesignation As New Label
    Friend WithEvents NodalOfficerDesignationtxt As New TextBox
    Friend WithEvents TelNo As New Label
    Friend WithEvents TelNotxt As New TextBox
    Friend WithEvents NameAddresstxt As New TextBox
    Friend WithEvents NodalOfficerEmail As New Label
    Friend WithEvents NodalOfficerEmailtxt As New TextBox
    Friend WithEvents PrincipalBusiness As New Label
    Friend WithEvents PrincipalBusinesstxt As New TextBox
    Friend WithEvents PrincipalOffice As New Label
    Friend WithEvents PrincipalOfficetxt As New TextBox
    Friend WithEvents CompanyAddress As New Label
    Friend WithEvents CompanyAddresstxt As New TextBox
    Friend WithEvents AddressofOfficefilingtheForm As New Label
    Friend WithEvents AddressofOfficefilingtheFormtxt As New TextBox
    Friend WithEvents AuditorsName As New Label
    Friend WithEvents AuditorsNametxt As New TextBox
    Friend WithEvents AuditorsAddress As New Label
    Friend WithEvents AuditorsAddresstxt As New TextBox
    Friend WithEvents NameDSC As New Label
    Friend WithEvents NameDSCtxt As New TextBox
    Friend WithEvents PanOfDSC As New Label
    Friend WithEvents PanOfDSCtxt As New TextBox
    Friend WithEvents Passwordforrpt As New Label
    Friend WithEvents Passwordfortxt As New TextBox
    Friend WithEvents ConfirmPassword As New Label
    Friend WithEvents ConfirmPasswordtxt As New TextBox
    Friend WithEvents SerialNo As New Label
    Friend WithEvents SerialNotxt As New TextBox
    Friend WithEvents CertificateFilePath As New Label
    Friend WithEvents CertificateFilePathtxt As New TextBox
    Friend WithEvents VerificationCode As New Label
    Friend WithEvents VerificationCodetxt As New TextBox
    Friend WithEvents Udin As New Label
    Friend WithEvents Udintxt As New TextBox
    Friend WithEvents DirPANDSC As New Label
    Friend WithEvents DirPANDSCTxt As New TextBox
    Friend WithEvents NameofDirector As New Label
    Friend WithEvents NameofDirectortxt As New TextBox
    Friend WithEvents DirectorDIN As New Label
    Friend WithEvents DirectorDINtxt As New TextBox
    Friend WithEvents DirectorECompany As New Label
    Friend WithEvents DirectorECompanytxt As New TextBox
    Friend WithEvents CompAddDirectorECompany As New Label
    Friend WithEvents CompAddDirectorECompanytxt As New TextBox
    ''' <summary>
    ''' Despite their names, the date fields here are TextBoxes. Their entries are read through Text
    ''' as strings, not as Date values.
    ''' </summary>
    Friend WithEvents Frm_Date As New Label
    Friend WithEvents Frm_DateDateTimePicker As New TextBox
    Friend WithEvents To_Date As New Label
    Friend WithEvents To_DateDateTimePicker As New TextBox
    Friend WithEvents BSDate As New Label
    Friend WithEvents BSDateDateTimePicker As New TextBox
    Friend WithEvents Caption As New Label
    Friend WithEvents Captiontxt As New TextBox
    Friend WithEvents Periods_Covered As New Label
    Friend WithEvents Periods_Coveredtxt As New TextBox
    Friend WithEvents TxtAmountRounding As New Label
    Friend WithEvents TxtAmountRoundingtxt As New TextBox
    Friend WithEvents PlaceofSigning As New Label
    Friend WithEvents PlaceofSignTxt As New TextBox
    Friend WithEvents DateofSigning As New Label
    Friend WithEvents DateofSigntxt As New TextBox
    ''' <summary>
    ''' These tab pages belong to no TabControl. Controls added to them stay out of any visible
    ''' layout, as the other controls here do.
    ''' </summary>
    Friend WithEvents tbpgTaxonomyDetails As New TabPage
    Friend WithEvents tbpgCGPrinciple As New TabPage
    Friend WithEvents tbpgStandaloneCG As New TabPage
    Friend WithEvents tbpgSignatoryDetails As New TabPage
    Friend WithEvents lblperiod_from As New Label
    Friend WithEvents lblperiod_to As New Label
    Friend WithEvents lblexist As New Label
    ''' <summary>
    ''' A DateTimePicker's Value starts at the moment the form is created. An unset picker therefore
    ''' reads as that date and time, never as an empty value.
    ''' </summary>
    Friend WithEvents dtp_exist As New DateTimePicker
    Friend WithEvents lblboard_form As New Label
    Friend WithEvents dtpboard_form As New DateTimePicker
    Friend WithEvents lblDirDate As New Label
    Friend WithEvents dtp_DirDate As New DateTimePicker
    Friend WithEvents lbldate_egmDate As New Label
    Friend WithEvents lblpreviousparentyear As New Label
    Friend WithEvents lblming_fromdate As New Label
    Friend WithEvents lbltermination_date As New Label
    Friend WithEvents lblLastFinancialYearEnding As New Label
    Friend WithEvents lblpreviousfinancialyear As New Label
    Friend WithEvents lblauditorSignDate As New Label
    Friend WithEvents dtp_auditorSignDate As New DateTimePicker
    Friend WithEvents lblCompanyname As New Label
    Friend WithEvents lblCIN As New Label
    Friend WithEvents lblCompanyBrandName As New Label
    Friend WithEvents lblPan_No As New Label
    Friend WithEvents lblWebsiteURL As New Label
    Friend WithEvents lblCsName As New Label
    Friend WithEvents lblsrn As New Label
    Friend WithEvents lblCompanyWebsite As New Label
    Friend WithEvents lblAudRno As New Label
    Friend WithEvents lblzCompanyEmail As New Label
    Friend WithEvents txtCompanyEmail As New TextBox
    Friend WithEvents lblQualification As New Label
    Friend WithEvents txtQualification As New TextBox
    Friend WithEvents lblDocType As New Label
    Friend WithEvents txtDocType As New TextBox
    Friend WithEvents lblDirectorName As New Label
    ''' <summary>
    ''' jmf takes its combo ByRef. When a WithEvents field is passed that way, the result is written
    ''' back through the field's setter, so any Handles clauses move to a combo that jmf replaces.
    ''' </summary>
    Friend WithEvents cmb_DirectorName As New WebControl.WebCombo
    Friend WithEvents lblDesignation As New Label
    Friend WithEvents cmb_Designation As New WebControl.WebCombo
    Friend WithEvents lbllisted As New Label
    Friend WithEvents lblboard As New Label
    Friend WithEvents lblsignng_SameAuditor As New Label
    Friend WithEvents lblAudCont2 As New Label
    ''' <summary>
    ''' Radio buttons clear one another only when they share a parent container, and these have
    ''' none. Checking one of a pair does not uncheck the other, so each button's Checked value
    ''' holds only what it was last set to.
    ''' </summary>
    Friend WithEvents rdo_ContinueExisting As New RadioButton
    Friend WithEvents rdo_NewAppointment As New RadioButton
    Friend WithEvents lblbalance_paidup As New Label
    Friend WithEvents radbalance_paidupYes As New RadioButton
    Friend WithEvents radbalance_paidupno As New RadioButton
    Friend WithEvents lbl_srn_Auditor As New Label
    Friend WithEvents lblpagination As New Label
    Friend WithEvents Rdo_PaginationYes As New RadioButton
    Friend WithEvents Rdo_PaginationNo As New RadioButton
    Friend WithEvents lblMCASignStatus As New Label
    Friend WithEvents rdo_MCA_signed_Yes As New RadioButton
    Friend WithEvents lbl_Audremarks As New Label
    Friend WithEvents Radio_remarks_yes As New RadioButton
    Friend WithEvents Radio_remarks_no As New RadioButton
    ''' <summary>
    ''' These fiscal-year, month and schedule names are Strings, so they serve as table or column
    ''' names in lookups, not as positions.
    ''' </summary>
    Private Const strfiscaltable As String = ""
    Private Const strmonth_name As String = ""
    Private Const strfiscalid As String = ""
    Private Const strSchedule11Table As String = ""
    Private Const system_pubClassValue_CS As String = ""
    ''' <summary>
    ''' The brackets only escape the names as identifiers. Callers must qualify each text with the
    ''' class name, for example R23ACXBRL_RES.RES_SaveSuccess.
    ''' </summary>
    Private NotInheritable Class R23ACXBRL_RES
        Friend Const [RES_Application_MSgHeader] As String = ""
        Friend Const [RES_SaveSuccess] As String = ""
        Friend Const [RES_strNo] As String = ""
        Friend Const [RES_strYes] As String = ""
    End Class
    ''' <summary>
    ''' Each of these classes holds a single String Index. Passed to a DataGridView row's Cells, a
    ''' String selects the column by name, whereas a column's own Index property would be an Integer
    ''' position.
    ''' </summary>
    Private NotInheritable Class colCGDate
        Friend Const [Index] As String = ""
    End Class
    Private NotInheritable Class colStandaloneValue
        Friend Const [Index] As String = ""
    End Class
    Private NotInheritable Class colChk
        Friend Const [Index] As String = ""
    End Class
    Private NotInheritable Class colChkCG
        Friend Const [Index] As String = ""
    End Class
    Private NotInheritable Class colFrQrt1
        Friend Const [Index] As String = ""
    End Class
    ''' <summary>
    ''' One constant per named check, read as opcn and the member name. They are Strings, so each
    ''' can stand as message text or as a key.
    ''' </summary>
    Private NotInheritable Class opcn
        Friend Const [CheckBod20] As String = ""
        Friend Const [checkCGAuditDate20] As String = ""
        Friend Const [checkCGMeetingDate20] As String = ""
        Friend Const [checkFloatQ1odateA20] As String = ""
        Friend Const [Checklastauditdate20] As String = ""
        Friend Const [checkStandaloneTdate20] As String = ""
        Friend Const [checkStandaloneValue20] As String = ""
        Friend Const [CheckTdate320] As String = ""
        Friend Const [CheckTdateAY20] As String = ""
        Friend Const [checkTdateCGDate20] As String = ""
        Friend Const [ChkAtleastOne20] As String = ""
        Friend Const [ChkAtleastonecheck20] As String = ""
        Friend Const [ChkAtleastonecheckCG20] As String = ""
        Friend Const [ChkAtleastOneStandalone20] As String = ""
        Friend Const [chkAuditorFirmRegNo20] As String = ""
        Friend Const [chkAuditorName20] As String = ""
        Friend Const [chkCGAuditDate20] As String = ""
        Friend Const [chkCGCertificateNo20] As String = ""
        Friend Const [chkCGMeetingDate20] As String = ""
        Friend Const [chkCGMeetingToDate20] As String = ""
        Friend Const [chkCGReportDate20] As String = ""
        Friend Const [chkDesignation20] As String = ""
        Friend Const [ChkFrDt20] As String = ""
        Friend Const [Chklastauditdate20] As String = ""
        Friend Const [Chklastauditdate2Msg20] As String = ""
        Friend Const [Chklastauditdateedit20] As String = ""
        Friend Const [ChklastListingdate20] As String = ""
        Friend Const [ChkListDt20] As String = ""
        Friend Const [chkPlace20] As String = ""
        Friend Const [chkSignatory20] As String = ""
        Friend Const [chkSignatoryName20] As String = ""
        Friend Const [chkSignDate20] As String = ""
        Friend Const [chkstandalone20] As String = ""
        Friend Const [chkStandaloneNo20] As String = ""
        Friend Const [ChkToDt20] As String = ""
    End Class

    ' A database value: as text ("" for a null) when the type is "String", else as a number (0 for
    ' a null or a value that is no number).
    Private Function ReturnField(ByVal value As Object, Optional ByVal type As String = "Integer") As Object
        ' Nothing and DBNull are both treated as missing before ToString is called. Calling
        ' ToString on Nothing would throw, so this test must come first.
        Dim isNull As Boolean = value Is Nothing OrElse IsDBNull(value)
        ' Only the exact text "String" takes the text path. Any other type, including the default
        ' "Integer", takes the numeric path.
        If type = "String" Then
            If isNull Then Return ""
            Return value.ToString
        End If
        ' IsNumeric guards CDbl, so text such as "abc" gives 0 instead of throwing. The numeric
        ' path returns a Double, not a rounded Integer: ReturnField("12.5") gives 12.5, and
        ' ReturnField("abc") gives 0.
        If isNull OrElse Not IsNumeric(value) Then Return 0
        Return CDbl(value)
    End Function
End Class
