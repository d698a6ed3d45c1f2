Imports W23ACBLL
Imports BrasatiaException


''' <summary>
''' Generates one DIR-12 XBRL document per instance. Construct it with a year and form id, call
''' Validate to load both datasets, then call GenerateXml or GenerateXml_New with an output path.
''' Each template row is turned into opening tags, closing tags or valued leaf elements in xmlData.
''' Two template rows expand into the repeated appointment and cessation blocks. The finished text
''' is written to disk in one call at the end.
''' </summary>
Public Class cls_GenerateXML_FormDIR12

    ''' <summary>
    ''' Both lists are created by the two-argument constructor and handed out by reference through
    ''' ErrorSummary and Summary, so callers see the same list objects this instance holds.
    ''' </summary>
    Dim lstErrorMessage As ArrayList
    Dim lstOK As ArrayList

    ''' <summary>
    ''' Structure dataset loaded by FillDataSet for the year. It supplies the template rows that
    ''' drive generation, plus the designation, change-type and state master tables that GetValue
    ''' and the detail generators look up.
    ''' </summary>
    Dim dsMain As System.Data.DataSet
    ''' <summary>
    ''' Filing dataset loaded by FillDataSet for the year, form id and machine. It holds the form
    ''' rows, company, director, appointment, cessation, other-directorship and address tables that
    ''' every value lookup reads.
    ''' </summary>
    Dim dsData As System.Data.DataSet

    ''' <summary>
    ''' Single output buffer for the whole document. It is created only in the two-argument
    ''' constructor and never cleared, so each Generate call appends to whatever earlier calls on
    ''' the same instance already wrote.
    ''' </summary>
    Dim xmlData As System.Text.StringBuilder
    Dim intYear As Integer
    Public mdl_Decimal As Integer = 2
    ''' <summary>
    ''' Form record id used as the filter value in nearly every DataTable.Select below. Appointment,
    ''' cessation and other-directorship rows are all narrowed to this one form.
    ''' </summary>
    Dim intFormID As Integer

    ''' <summary>
    ''' Read by the appointment and cessation generators to decide whether the date elements are
    ''' written. Only GenerateXml assigns it, so GenerateXml_New uses the initial empty string or
    ''' whatever an earlier GenerateXml call left.
    ''' </summary>
    Dim strCompany As String = ""

    ''' <summary>
    ''' Leaves xmlData, both lists, the year and the form id unset. Only the two-argument
    ''' constructor prepares an instance that the Generate methods can append to.
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' Prepares the output buffer and result lists and records the year and form id. FillDataSet
    ''' later passes both values to the data layer, so they must be set before Validate is called.
    ''' </summary>
    Sub New(ByVal FYear As Integer, ByVal Form32ID As Integer)
        xmlData = New System.Text.StringBuilder
        intYear = FYear
        lstErrorMessage = New ArrayList
        lstOK = New ArrayList
        intFormID = Form32ID
    End Sub

    ''' <summary>
    ''' Returns the live error list created by the constructor; it is Nothing on an instance built
    ''' with the parameterless constructor.
    ''' </summary>
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return lstErrorMessage
        End Get
    End Property

    ''' <summary>
    ''' Returns the live summary list created by the constructor, not a copy, so changes made by the
    ''' caller are seen by this instance.
    ''' </summary>
    Public ReadOnly Property Summary() As ArrayList
        Get
            Return lstOK
        End Get
    End Property

    ''' <summary>
    ''' Loads both datasets through the business layer. Every lookup and both Generate methods
    ''' depend on this having run first. Without it dsMain stays Nothing and a Generate call writes
    ''' only the XML declaration before saving the file.
    ''' </summary>
    Private Sub FillDataSet()
        ' The structure query takes only the year, so dsMain holds data shared by every form of
        ' that year.
        Dim objBllFormDIR12_Mas As New W23ACBLL.XmlStructureMas_BLL
        dsMain = objBllFormDIR12_Mas.GetData_XmlStructure_FormDIR12(intYear)
        objBllFormDIR12_Mas = Nothing

        'Method to return Particular Form DirCess Data
        Dim objBllForm23B As New W23ACBLL.Form32_BLL
        ' The filing query is keyed by year, this form id and cls.SubMachineName, so the rows
        ' returned can differ by machine for the same form.
        dsData = objBllForm23B.GetData_FormDIR12_Gen(intYear, intFormID, cls.SubMachineName)
        objBllForm23B = Nothing
    End Sub

    ''' <summary>
    ''' The only public way to run FillDataSet, so callers must call Validate before generating. It
    ''' performs no checks of its own and always returns True.
    ''' </summary>
    Public Function Validate() As Boolean
        FillDataSet()
        Validate = True
    End Function

    ''' <summary>
    ''' Resolves a template link key to one text value for a leaf element whose value type is 3.
    ''' Each case walks from dsData or dsMain to the row it needs and returns an empty string when a
    ''' dataset, table or matching row is missing. Keys that match no case also return an empty
    ''' string.
    ''' </summary>
    Private Function GetValue(ByVal strField As String) As String
        Dim result As String = ""
        ' Both the incoming key and every case constant are trimmed and lower-cased, so matching
        ' ignores case and surrounding spaces. For example, a key of " Link_X " matches a constant
        ' of "link_x".
        Select Case strField.Trim.ToLower
            Case Mas_Company_Links.Trim.ToLower
                result = cls.CompanyLink
            ' Report date, AGM date and reporting currency are all taken from the first Form32 row
            ' as text. No reformatting is done beyond trimming.
            Case Link_ADateOfReport.Trim.ToLower
                If Not dsData Is Nothing Then
                    If Not dsData.Tables(Tbl_Form32) Is Nothing Then
                        If dsData.Tables(Tbl_Form32).Rows.Count > 0 Then
                            result = cls.CheckNull(dsData.Tables(Tbl_Form32).Rows(0).Item(Link_ADateOfReport)).Trim
                        End If
                    End If
                End If
            Case Link_AnnualGeneralMeetingDate.Trim.ToLower
                If Not dsData Is Nothing Then
                    If Not dsData.Tables(Tbl_Form32) Is Nothing Then
                        If dsData.Tables(Tbl_Form32).Rows.Count > 0 Then
                            result = cls.CheckNull(dsData.Tables(Tbl_Form32).Rows(0).Item(Link_AnnualGeneralMeetingDate)).Trim
                        End If
                    End If
                End If
            ' Translates the stored radio value into the XBRL yes or no constant. Any stored value
            ' other than Rd_Yes_Radio or Rd_No_Radio leaves the result empty.
            Case Link_IsThisFirstTimeReportFiling.Trim.ToLower
                If Not dsData Is Nothing Then
                    If Not dsData.Tables(Tbl_Form32) Is Nothing Then
                        If dsData.Tables(Tbl_Form32).Rows.Count > 0 Then
                            If cls.CheckNull(dsData.Tables(Tbl_Form32).Rows(0).Item(Col_FirstTimeReportFiling)).Trim = Rd_Yes_Radio Then
                                result = K_Yes
                            ElseIf cls.CheckNull(dsData.Tables(Tbl_Form32).Rows(0).Item(Col_FirstTimeReportFiling)).Trim = Rd_No_Radio Then
                                result = K_No
                            End If
                        End If
                    End If
                End If
            Case Link_ReportingCurrency.Trim.ToLower
                If Not dsData Is Nothing Then
                    If Not dsData.Tables(Tbl_Form32) Is Nothing Then
                        If dsData.Tables(Tbl_Form32).Rows.Count > 0 Then
                            result = cls.CheckNull(dsData.Tables(Tbl_Form32).Rows(0).Item(Col_ReportingCurrency)).Trim
                        End If
                    End If
                End If
            ' Finds the company master row whose id matches the CompanyID on the first Form32 row.
            ' If several rows match, the e-mail of the first one is used.
            Case Link_CompanyEmail.Trim.ToLower
                If Not dsData Is Nothing Then
                    If Not dsData.Tables(Tbl_Form32) Is Nothing Then
                        If Not dsData.Tables(Tbl_CompanyMas) Is Nothing Then
                            Dim drCompany As DataRow()
                            drCompany = dsData.Tables(Tbl_CompanyMas).Select(K_WhereCompanyID & dsData.Tables(Tbl_Form32).Rows(0).Item(Col_CompanyID))
                            If drCompany.Length > 0 Then
                                result = cls.CheckNull(drCompany(0).Item(Col_Email))
                            End If
                        End If
                    End If
                End If
            ' Builds a one-line company address from the company master row found the same way as
            ' the e-mail.
            Case Link_CompanyAddress.Trim.ToLower
                If Not dsData Is Nothing Then
                    If Not dsData.Tables(Tbl_Form32) Is Nothing Then
                        If Not dsData.Tables(Tbl_CompanyMas) Is Nothing Then
                            Dim drCompany As DataRow()
                            drCompany = dsData.Tables(Tbl_CompanyMas).Select(K_WhereCompanyID & dsData.Tables(Tbl_Form32).Rows(0).Item(Col_CompanyID))
                            If drCompany.Length > 0 Then
                                ' Empty address lines are skipped, so separators never double up.
                                ' For example, with Address1 "A1", Address2 empty, Address3 "A3"
                                ' and Address4 empty, the result so far is "A1" & K_Comma & "A3" &
                                ' K_Comma.
                                If cls.CheckNull(drCompany(0).Item(Col_Address1)).Trim.Length > 0 Then
                                    result = cls.CheckNull(drCompany(0).Item(Col_Address1)).Trim & K_Comma
                                End If
                                If cls.CheckNull(drCompany(0).Item(Col_Address2)).Trim.Length > 0 Then
                                    result = result & cls.CheckNull(drCompany(0).Item(Col_Address2)).Trim & K_Comma
                                End If
                                If cls.CheckNull(drCompany(0).Item(Col_Address3)).Trim.Length > 0 Then
                                    result = result & cls.CheckNull(drCompany(0).Item(Col_Address3)).Trim & K_Comma
                                End If
                                If cls.CheckNull(drCompany(0).Item(Col_Address4)).Trim.Length > 0 Then
                                    result = result & cls.CheckNull(drCompany(0).Item(Col_Address4)).Trim & K_Comma
                                End If
                                ' City, state and pin are appended even when empty. City and state
                                ' names come from cls_Master lookups on the stored ids, giving
                                ' text & city & K_Comma & state & K_Space & pin.
                                result = result & cls_Master.GetCityName(CInt(cls.ChkNull(drCompany(0).Item(Col_CityID), K_Integer))).Trim & K_Comma
                                result = result & cls_Master.GetStateName(CInt(cls.ChkNull(drCompany(0).Item(Col_StateID), K_Integer))).Trim & K_Space
                                result += cls.CheckNull(drCompany(0).Item(Col_PinCode)).Trim
                            End If
                        End If
                    End If
                End If
            ' Joins the form row selected by intFormID to the director master through the form's
            ' DirectorID, using K_WhereLink. Only the first matching form row and the first
            ' matching director are used.
            Case Link_DirectorDIN.Trim.ToLower
                If Not dsData Is Nothing Then
                    If Not dsData.Tables(Tbl_FormDIR12) Is Nothing Then
                        Dim drForm As DataRow()
                        drForm = dsData.Tables(Tbl_FormDIR12).Select(K_WhereID & intFormID)
                        If drForm.Length > 0 Then
                            If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                                If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                                    Dim drDirector As DataRow()
                                    drDirector = dsData.Tables(Tbl_DirectorMas).Select(K_WhereLink & cls.ChkNull(drForm(0).Item(Col_DirectorID), K_Integer))
                                    If drDirector.Length > 0 Then
                                        ' The DIN is preferred. When it is empty, the director's
                                        ' identity number is written instead, so the element is
                                        ' filled whenever either value exists.
                                        If cls.ChkNull(drDirector(0).Item(Col_DIN), K_String) <> "" Then
                                            result = cls.ChkNull(drDirector(0).Item(Col_DIN), K_String).ToString.Trim
                                        Else
                                            result = cls.ChkNull(drDirector(0).Item(Col_DirectorIdentityNo), K_String).ToString.Trim
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' Uses a three-step lookup: form row to director in dsData, then the director's
            ' DesignationID to the designation master in dsMain. It then maps the designation name
            ' to an XBRL designation constant.
            Case Link_DirectorDesignation.Trim.ToLower
                If Not dsData Is Nothing Then
                    If Not dsData.Tables(Tbl_FormDIR12) Is Nothing Then
                        Dim drForm As DataRow()
                        drForm = dsData.Tables(Tbl_FormDIR12).Select(K_WhereID & intFormID)
                        If drForm.Length > 0 Then
                            If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                                If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                                    Dim drDirector As DataRow()
                                    drDirector = dsData.Tables(Tbl_DirectorMas).Select(K_WhereLink & cls.ChkNull(drForm(0).Item(Col_DirectorID), K_Integer))
                                    If drDirector.Length > 0 Then
                                        If Not dsMain.Tables(Tbl_DesignationMas) Is Nothing Then
                                            If dsMain.Tables(Tbl_DesignationMas).Rows.Count > 0 Then
                                                Dim drDesignation As DataRow()
                                                drDesignation = dsMain.Tables(Tbl_DesignationMas).Select(K_WhereLink & cls.ChkNull(drDirector(0).Item(Col_DesignationID), K_Integer))
                                                If drDesignation.Length > 0 Then
                                                    ' The name is lower-cased and trimmed before
                                                    ' comparison, so the K_Desig_ constants must be
                                                    ' lower-case to match. Whole-time and executive
                                                    ' director both map to Xbrl_WholeTimeDirector, and
                                                    ' any unlisted name yields an empty string.
                                                    If cls.ChkNull(drDesignation(0).Item(Col_Name), K_String).ToString.ToLower.Trim = K_Desig_Director Then
                                                        result = Xbrl_Director
                                                    ElseIf cls.ChkNull(drDesignation(0).Item(Col_Name), K_String).ToString.ToLower.Trim = K_Desig_ManagingDirector Then
                                                        result = Xbrl_ManagingDirector
                                                    ElseIf cls.ChkNull(drDesignation(0).Item(Col_Name), K_String).ToString.ToLower.Trim = K_Desig_WholeTimeDirector Or cls.ChkNull(drDesignation(0).Item(Col_Name), K_String).ToString.ToLower.Trim = K_Desig_ExecutiveDirector Then
                                                        result = Xbrl_WholeTimeDirector
                                                    ElseIf cls.ChkNull(drDesignation(0).Item(Col_Name), K_String).ToString.ToLower.Trim = K_Desig_Manager Then
                                                        result = Xbrl_Manager
                                                    ElseIf cls.ChkNull(drDesignation(0).Item(Col_Name), K_String).ToString.ToLower.Trim = K_Desig_CompanySecretary Then
                                                        result = Xbrl_CompanySecretary
                                                    Else
                                                        result = ""
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' This case and the three after it share the same lookup: the form row's ChangeTypeID
            ' is matched against the change-type master in dsMain. They differ only in which
            ' column of the first match is returned: code, description, name or section.
            Case Link_ChangeTypeCode.Trim.ToLower
                If Not dsData Is Nothing Then
                    If Not dsData.Tables(Tbl_FormDIR12) Is Nothing Then
                        Dim drForm As DataRow()
                        drForm = dsData.Tables(Tbl_FormDIR12).Select(K_WhereID & intFormID)
                        If drForm.Length > 0 Then
                            If Not dsMain.Tables(Tbl_ChangeTypeMas) Is Nothing Then
                                If dsMain.Tables(Tbl_ChangeTypeMas).Rows.Count > 0 Then
                                    Dim drChangeType As DataRow()
                                    drChangeType = dsMain.Tables(Tbl_ChangeTypeMas).Select(K_WhereLink & cls.ChkNull(drForm(0).Item(Col_ChangeTypeID), K_Integer))
                                    If drChangeType.Length > 0 Then
                                        result = cls.ChkNull(drChangeType(0).Item(Col_ChangeTypeCode), K_String).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case Link_ChangeTypeDescription.Trim.ToLower
                If Not dsData Is Nothing Then
                    If Not dsData.Tables(Tbl_FormDIR12) Is Nothing Then
                        Dim drForm As DataRow()
                        drForm = dsData.Tables(Tbl_FormDIR12).Select(K_WhereID & intFormID)
                        If drForm.Length > 0 Then
                            If Not dsMain.Tables(Tbl_ChangeTypeMas) Is Nothing Then
                                If dsMain.Tables(Tbl_ChangeTypeMas).Rows.Count > 0 Then
                                    Dim drChangeType As DataRow()
                                    drChangeType = dsMain.Tables(Tbl_ChangeTypeMas).Select(K_WhereLink & cls.ChkNull(drForm(0).Item(Col_ChangeTypeID), K_Integer))
                                    If drChangeType.Length > 0 Then
                                        result = cls.ChkNull(drChangeType(0).Item(Col_ChangeTypeDescription), K_String).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case Link_ChangeTypeName.Trim.ToLower
                If Not dsData Is Nothing Then
                    If Not dsData.Tables(Tbl_FormDIR12) Is Nothing Then
                        Dim drForm As DataRow()
                        drForm = dsData.Tables(Tbl_FormDIR12).Select(K_WhereID & intFormID)
                        If drForm.Length > 0 Then
                            If Not dsMain.Tables(Tbl_ChangeTypeMas) Is Nothing Then
                                If dsMain.Tables(Tbl_ChangeTypeMas).Rows.Count > 0 Then
                                    Dim drChangeType As DataRow()
                                    drChangeType = dsMain.Tables(Tbl_ChangeTypeMas).Select(K_WhereLink & cls.ChkNull(drForm(0).Item(Col_ChangeTypeID), K_Integer))
                                    If drChangeType.Length > 0 Then
                                        result = cls.ChkNull(drChangeType(0).Item(Col_ChangeTypeName), K_String).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' Returns the section column of the change-type row reached through the same form-row
            ' and ChangeTypeID lookup as the three cases above.
            Case Link_ChangeTypeSection.Trim.ToLower
                If Not dsMain Is Nothing Then
                    If Not dsData.Tables(Tbl_FormDIR12) Is Nothing Then
                        Dim drForm As DataRow()
                        drForm = dsData.Tables(Tbl_FormDIR12).Select(K_WhereID & intFormID)
                        If drForm.Length > 0 Then
                            If Not dsMain.Tables(Tbl_ChangeTypeMas) Is Nothing Then
                                If dsMain.Tables(Tbl_ChangeTypeMas).Rows.Count > 0 Then
                                    Dim drChangeType As DataRow()
                                    drChangeType = dsMain.Tables(Tbl_ChangeTypeMas).Select(K_WhereLink & cls.ChkNull(drForm(0).Item(Col_ChangeTypeID), K_Integer))
                                    If drChangeType.Length > 0 Then
                                        result = cls.ChkNull(drChangeType(0).Item(Col_ChangeTypeSection), K_String).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' Returns the number of appointment rows for this form as text. When there are none
            ' the result is an empty string rather than "0".
            Case Link_AppointmentCount.Trim.ToLower
                If Not dsData Is Nothing Then
                    If Not dsData.Tables(Tbl_DIR12Appointment) Is Nothing Then
                        Dim drAppointment As DataRow()
                        drAppointment = dsData.Tables(Tbl_DIR12Appointment).Select(K_WhereAppointmentFormID & intFormID)
                        If drAppointment.Length > 0 Then
                            result = CStr(drAppointment.Length)
                        End If
                    End If
                End If
            ' Counts cessation rows for this form the same way. Zero rows also give an empty
            ' string.
            Case Link_CessationCount.Trim.ToLower
                If Not dsData Is Nothing Then
                    If Not dsData.Tables(Tbl_DIR12Cessation) Is Nothing Then
                        Dim drCessation As DataRow()
                        drCessation = dsData.Tables(Tbl_DIR12Cessation).Select(K_WhereCessationFormID & intFormID)
                        If drCessation.Length > 0 Then
                            result = CStr(drCessation.Length)
                        End If
                    End If
                End If
            ' Reference number is read straight from the first form row matched by intFormID,
            ' trimmed.
            Case Link_ReferenceNo.Trim.ToLower
                If Not dsMain Is Nothing Then
                    If Not dsData.Tables(Tbl_FormDIR12) Is Nothing Then
                        Dim drForm As DataRow()
                        drForm = dsData.Tables(Tbl_FormDIR12).Select(K_WhereID & intFormID)
                        If drForm.Length > 0 Then
                            result = cls.ChkNull(drForm(0).Item(Col_ReferenceNo), K_String).ToString.Trim
                        End If
                    End If
                End If
            ' The resolution date is stored as a number and turned into a Date by NumberToDate. It
            ' is then printed with cls_Const.DateFormat.
            Case Link_ResolutionDate.Trim.ToLower
                If Not dsMain Is Nothing Then
                    If Not dsData.Tables(Tbl_FormDIR12) Is Nothing Then
                        Dim drForm As DataRow()
                        drForm = dsData.Tables(Tbl_FormDIR12).Select(K_WhereID & intFormID)
                        If drForm.Length > 0 Then
                            ' A stored value of zero, a negative value, or whatever ChkNull gives
                            ' for a null is treated as "no date", and the element is left empty
                            ' instead of being converted.
                            If cls.ChkNull(drForm(0).Item(Col_ResolutionDate), K_Integer) > 0 Then
                                Dim MDate As Date = WebControlCS.UtilHelper.NumberToDate(CDec(cls.ChkNull(drForm(0).Item(Col_ResolutionDate), K_Decimal)))
                                result = MDate.ToString(cls_Const.DateFormat)
                            End If
                        End If
                    End If
                End If
            ' Full name comes from cls.GetFullName over first, middle and last name of the
            ' director reached through the form row, as in the DIN case.
            Case Link_DirectorName.Trim.ToLower
                If Not dsMain Is Nothing Then
                    If Not dsData.Tables(Tbl_FormDIR12) Is Nothing Then
                        Dim drForm As DataRow()
                        drForm = dsData.Tables(Tbl_FormDIR12).Select(K_WhereID & intFormID)
                        If drForm.Length > 0 Then
                            If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                                If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                                    Dim drDirector As DataRow()
                                    drDirector = dsData.Tables(Tbl_DirectorMas).Select(K_WhereLink & cls.ChkNull(drForm(0).Item(Col_DirectorID), K_Integer))
                                    If drDirector.Length > 0 Then
                                        result = cls.GetFullName(CStr(cls.ChkNull(drDirector(0).Item(Col_FirstName), K_String)), CStr(cls.ChkNull(drDirector(0).Item(Col_MiddleName), K_String)), CStr(cls.ChkNull(drDirector(0).Item(Col_LastName), K_String))).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
        End Select
        ' Every path that found no data falls through with the initial empty string, so callers
        ' always receive a non-Nothing string.
        Return result
    End Function

    ''' <summary>
    ''' Value lookup for template rows whose value type is 2. The template names a structure and a
    ''' field, plus a data-type code that decides how the form row's value column is formatted.
    ''' </summary>
    Private Function GetValue(ByVal strstructure As String, ByVal strField As String, ByVal intDataType As Integer) As String
        Dim result As String = ""
        If Not dsData Is Nothing Then
            ' Only the DIR-12 form structure is served. A template row naming any other structure
            ' gets an empty string.
            If strstructure.Trim = Tbl_FormDIR12.Trim Then
                If Not dsData.Tables(Tbl_FormDIR12) Is Nothing Then
                    ' This overload selects the form row with K_WhereFormDIR12ID, whereas the
                    ' link-key overload uses K_WhereID. Both use intFormID as the value.
                    Dim drForm As DataRow() = dsData.Tables(Tbl_FormDIR12).Select(K_WhereFormDIR12ID & intFormID)
                    If drForm.Length > 0 Then
                        ' Type 1 reads the value as a number and formats it with K_AmountFormat.
                        If intDataType = 1 Then
                            Dim dblValue As Double = CDbl(cls.ChkNull(drForm(0).Item(Col_Value), K_Decimal))
                            result = dblValue.ToString(K_AmountFormat)
                        ElseIf intDataType = 2 Then
                            ' Type 2 writes the stored value as plain text, with no trimming here.
                            result = CStr(cls.ChkNull(drForm(0).Item(Col_Value), K_String))
                        ElseIf intDataType = 3 Then
                            ' Type 3 is a boolean. When the template field equals K_FlagField
                            ' exactly (case-sensitive, untrimmed), the Flag column gives K_True or
                            ' K_False. Otherwise the Value column gives Xbrl_Yes for 1 and Xbrl_No
                            ' for 0. Any other number leaves the result empty.
                            If strField = K_FlagField Then
                                If cls.ChkNull(drForm(0).Item(Col_Flag), K_Integer) = 1 Then
                                    result = K_True
                                ElseIf cls.ChkNull(drForm(0).Item(Col_Flag), K_Integer) = 0 Then
                                    result = K_False
                                End If
                            ElseIf cls.ChkNull(drForm(0).Item(Col_Value), K_Integer) = 1 Then
                                result = Xbrl_Yes
                            ElseIf cls.ChkNull(drForm(0).Item(Col_Value), K_Integer) = 0 Then
                                result = Xbrl_No
                            End If
                        ElseIf intDataType = 4 Then
                            ' Type 4 is a stored numeric date converted with NumberToDate and
                            ' printed with cls_Const.DateFormat. A value of zero or below gives an
                            ' empty string.
                            If cls.ChkNull(drForm(0).Item(Col_Value), K_Integer) > 0 Then
                                Dim MDate As Date = WebControlCS.UtilHelper.NumberToDate(CDec(cls.ChkNull(drForm(0).Item(Col_Value), K_Decimal)))
                                result = MDate.ToString(cls_Const.DateFormat)
                            End If
                        ElseIf intDataType = 5 Then
                            ' Type 5 writes the value as an integer, so any fractional part the
                            ' data layer keeps is not shown.
                            result = CInt(cls.ChkNull(drForm(0).Item(Col_Value), K_Integer)).ToString
                        ElseIf intDataType = 6 Then
                            ' Type 6 converts the same kind of numeric date but prints it with
                            ' K_DateFormatYear. It shares type 4's rule that zero or below means
                            ' empty.
                            If cls.ChkNull(drForm(0).Item(Col_Value), K_Integer) > 0 Then
                                result = WebControlCS.UtilHelper.NumberToDate(CDec(cls.ChkNull(drForm(0).Item(Col_Value), K_Decimal))).ToString(K_DateFormatYear)
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Writes the document from the general template table (Tbl_Template) and saves it to the given
    ''' path. It does not set strCompany, so appointment and cessation dates depend on any earlier
    ''' GenerateXml call on this instance.
    ''' </summary>
    Public Sub GenerateXml_New(ByVal PdfPath As String)
        ' The XML declaration is written before checking dsMain. If Validate was never called, the
        ' saved file contains only this declaration.
        xmlData.Append(XmlDefinition)
        If Not dsMain Is Nothing Then
            If Not dsMain.Tables(Tbl_Template) Is Nothing Then
                ' Template rows are processed in table order, and that order is the document
                ' order. A level-1 row opens a tag that some later level-2 row must close. No
                ' nesting check is made here, so the template must keep open and close rows
                ' balanced.
                For Each drMainTemplate As DataRow In dsMain.Tables(Tbl_Template).Rows
                    ' Level 1 opens a container. Two reserved template names expand into the full
                    ' appointment and cessation blocks instead of a single tag.
                    If cls.ChkNull(drMainTemplate.Item(Col_TOpLevel), K_Integer) = 1 Then
                        If cls.CheckNull(drMainTemplate.Item(Col_Template_Name)).ToString.Trim = K_AppointmentTemplate Then
                            GenerateAppointmentDetails()
                        ElseIf cls.CheckNull(drMainTemplate.Item(Col_Template_Name)).ToString.Trim = K_CessationTemplate Then
                            GenerateCessationDetails()
                        Else
                            ' StringBuilder.Append returns the same builder, so locals like
                            ' CompInfo only hold another reference to xmlData. The append itself
                            ' is the effect that matters.
                            Dim CompInfo As System.Text.StringBuilder = xmlData.Append(LessThan & cls.CheckNull(drMainTemplate.Item(Col_Template_Name)).Trim)
                            ' When the check column is 1, the SubItemUnderBox text is inserted
                            ' after a space inside the opening tag. This is how attributes such as
                            ' context references reach the output.
                            If cls.ChkNull(drMainTemplate.Item(Col_SubItemUnderBoxCheck), K_Integer) = 1 Then
                                Dim extraAttrib As System.Text.StringBuilder = xmlData.Append(K_Space & cls.CheckNull(drMainTemplate.Item(Col_SubItemUnderBox)).Trim)
                            End If
                            xmlData.Append(GreaterThan)
                        End If
                    ElseIf cls.ChkNull(drMainTemplate.Item(Col_TOpLevel), K_Integer) = 2 Then
                        ' Level 2 writes only a closing tag for the template name. It must follow
                        ' the level-1 row that opened the same name.
                        Dim Closing As System.Text.StringBuilder = xmlData.Append(LessThanSlash & cls.CheckNull(drMainTemplate.Item(Col_Template_Name)).Trim & GreaterThan)
                    ElseIf cls.ChkNull(drMainTemplate.Item(Col_TOpLevel), K_Integer) = 3 Then
                        ' Level 3 writes a complete leaf element. For example, a row named "X"
                        ' with check 1, attribute text "a" and value type 1 with Parent_Link "v"
                        ' produces LessThan & "X" & K_Space & "a" & GreaterThan & "v" &
                        ' LessThanSlash & "X" & GreaterThan.
                        Dim CompInfo As System.Text.StringBuilder = xmlData.Append(LessThan & cls.CheckNull(drMainTemplate.Item(Col_Template_Name)).Trim)
                        If cls.ChkNull(drMainTemplate.Item(Col_SubItemUnderBoxCheck), K_Integer) = 1 Then
                            Dim extraAttrib As System.Text.StringBuilder = xmlData.Append(K_Space & cls.CheckNull(drMainTemplate.Item(Col_SubItemUnderBox)).Trim)
                        End If
                        xmlData.Append(GreaterThan)
                        ' The value source depends on the value type. Type 1 writes Parent_Link
                        ' itself as a literal. Type 2 uses the structure/field/data-type overload
                        ' of GetValue. Type 3 passes Parent_Link as a link key to the other
                        ' overload. Any other value type gives an element with no content.
                        If cls.ChkNull(drMainTemplate.Item(Col_ValueType), K_Integer) = 1 Then
                            xmlData.Append(cls.Trim_Spaces(cls.CheckNull(drMainTemplate.Item(Col_Parent_Link))))
                        ElseIf cls.ChkNull(drMainTemplate.Item(Col_ValueType), K_Integer) = 2 Then
                            xmlData.Append(cls.Trim_Spaces(GetValue(cls.CheckNull(drMainTemplate.Item(Col_Structure)), cls.CheckNull(drMainTemplate.Item(Col_Parent_Link)), CInt(cls.ChkNull(drMainTemplate.Item(Col_DataType), K_Integer)))))
                        ElseIf cls.ChkNull(drMainTemplate.Item(Col_ValueType), K_Integer) = 3 Then
                            Dim Value As System.Text.StringBuilder = xmlData.Append(cls.Trim_Spaces(GetValue(cls.CheckNull(drMainTemplate.Item(Col_Parent_Link)))))
                        End If
                        Dim Closing As System.Text.StringBuilder = xmlData.Append(LessThanSlash & cls.CheckNull(drMainTemplate.Item(Col_Template_Name)).Trim & GreaterThan)
                    End If

                Next
            End If
        End If

        ' File.WriteAllText creates the file or overwrites an existing one at PdfPath. Errors such
        ' as a missing folder propagate to the caller.
        System.IO.File.WriteAllText(PdfPath, xmlData.ToString)

    End Sub

    ''' <summary>
    ''' Same walk as GenerateXml_New but driven by the company template table
    ''' (Tbl_Template_Company). It also records the company code first, so the appointment and
    ''' cessation blocks know whether to include their date elements.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String, ByVal strCompany As String)
        ' Must be set before the template loop, because GenerateAppointmentDetails and
        ' GenerateCessationDetails read strCompany while the loop is running.
        Me.strCompany = strCompany
        Dim XmlDef As System.Text.StringBuilder = xmlData.Append(XmlDefinition)
        If Not dsMain Is Nothing Then
            ' Only the table read differs from GenerateXml_New; the level 1, 2 and 3 handling and
            ' value types behave the same.
            If Not dsMain.Tables(Tbl_Template_Company) Is Nothing Then
                For Each drMainTemplate As DataRow In dsMain.Tables(Tbl_Template_Company).Rows
                    If cls.ChkNull(drMainTemplate.Item(Col_TOpLevel), K_Integer) = 1 Then
                        If cls.CheckNull(drMainTemplate.Item(Col_Template_Name)).ToString.Trim = K_AppointmentTemplate Then
                            GenerateAppointmentDetails()
                        ElseIf cls.CheckNull(drMainTemplate.Item(Col_Template_Name)).ToString.Trim = K_CessationTemplate Then
                            GenerateCessationDetails()
                        Else
                            Dim CompInfo As System.Text.StringBuilder = xmlData.Append(LessThan & cls.CheckNull(drMainTemplate.Item(Col_Template_Name)).Trim)
                            If cls.ChkNull(drMainTemplate.Item(Col_SubItemUnderBoxCheck), K_Integer) = 1 Then
                                Dim extraAttrib As System.Text.StringBuilder = xmlData.Append(K_Space & cls.CheckNull(drMainTemplate.Item(Col_SubItemUnderBox)).Trim)
                            End If
                            Dim Closing As System.Text.StringBuilder = xmlData.Append(GreaterThan)
                        End If
                    ElseIf cls.ChkNull(drMainTemplate.Item(Col_TOpLevel), K_Integer) = 2 Then
                        Dim Closing As System.Text.StringBuilder = xmlData.Append(LessThanSlash & cls.CheckNull(drMainTemplate.Item(Col_Template_Name)).Trim & GreaterThan)
                    ElseIf cls.ChkNull(drMainTemplate.Item(Col_TOpLevel), K_Integer) = 3 Then
                        xmlData.Append(LessThan & cls.CheckNull(drMainTemplate.Item(Col_Template_Name)).Trim)
                        If cls.ChkNull(drMainTemplate.Item(Col_SubItemUnderBoxCheck), K_Integer) = 1 Then
                            Dim extraAttrib As System.Text.StringBuilder = xmlData.Append(K_Space & cls.CheckNull(drMainTemplate.Item(Col_SubItemUnderBox)).Trim)
                        End If
                        Dim Opening As System.Text.StringBuilder = xmlData.Append(GreaterThan)
                        If cls.ChkNull(drMainTemplate.Item(Col_ValueType), K_Integer) = 1 Then
                            Dim Value As System.Text.StringBuilder = xmlData.Append(cls.Trim_Spaces(cls.CheckNull(drMainTemplate.Item(Col_Parent_Link))))
                        ElseIf cls.ChkNull(drMainTemplate.Item(Col_ValueType), K_Integer) = 2 Then
                            Dim Value As System.Text.StringBuilder = xmlData.Append(cls.Trim_Spaces(GetValue(cls.CheckNull(drMainTemplate.Item(Col_Structure)), cls.CheckNull(drMainTemplate.Item(Col_Parent_Link)), CInt(cls.ChkNull(drMainTemplate.Item(Col_DataType), K_Integer)))))
                        ElseIf cls.ChkNull(drMainTemplate.Item(Col_ValueType), K_Integer) = 3 Then
                            Dim Value As System.Text.StringBuilder = xmlData.Append(cls.Trim_Spaces(GetValue(cls.CheckNull(drMainTemplate.Item(Col_Parent_Link)))))
                        End If
                        Dim Closing As System.Text.StringBuilder = xmlData.Append(LessThanSlash & cls.CheckNull(drMainTemplate.Item(Col_Template_Name)).Trim & GreaterThan)
                    End If

                Next
            End If
        End If

        System.IO.File.WriteAllText(PdfPath, xmlData.ToString)
    End Sub

    ''' <summary>
    ''' Writes the appointment block: one item per appointment row for this form, each made of fixed
    ''' tag constants filled with values from the appointment, director and other-directorship
    ''' tables. intTotal counts the items written, and when it is zero a placeholder item with every
    ''' element empty is appended. As a result the block always carries at least one item.
    ''' </summary>
    Private Sub GenerateAppointmentDetails()
        Dim intTotal As Integer
        Dim strValue As String = ""
        intTotal = 0
        If Not dsData Is Nothing Then
            If Not dsData.Tables(Tbl_DIR12Appointment) Is Nothing Then
                ' The block opens only when at least one appointment row matches this form.
                Dim drAppointment As DataRow() = dsData.Tables(Tbl_DIR12Appointment).Select(K_WhereAppointmentFormID & intFormID)
                If drAppointment.Length > 0 Then xmlData.Append(Xml_AppointmentStart)
                For Each dr As DataRow In drAppointment
                    ' Every item begins with the same five start constants. The placeholder item
                    ' below repeats them, so changes to the item wrapper must be made in both
                    ' places.
                    xmlData.Append(Xml_ItemStart1)
                    xmlData.Append(Xml_ItemStart2)
                    xmlData.Append(Xml_ItemStart3)
                    xmlData.Append(Xml_ItemStart4)
                    xmlData.Append(Xml_ItemStart5)
                    xmlData.Append(Xml_App_DINStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            ' The appointment row's DirectorMasID is matched against the director
                            ' master with K_WhereID. Only the DIN column is written here, with no
                            ' fallback to the identity number as GetValue's DIN case has.
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drDirector(0).Item(Col_DIN), K_String))))
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_App_DINEnd)
                    xmlData.Append(Xml_App_CategoryStart)
                    ' Category text is compared exactly to Rd_No_Radio, Rd_Yes_Radio and
                    ' K_Option3, giving Xml_Category1, 2 and 3. Any other value leaves the element
                    ' empty.
                    If cls.ChkNull(dr.Item(Col_Category), K_String) = Rd_No_Radio Then
                        xmlData.Append(cls.Trim_Spaces(Xml_Category1))
                    ElseIf cls.ChkNull(dr.Item(Col_Category), K_String) = Rd_Yes_Radio Then
                        xmlData.Append(cls.Trim_Spaces(Xml_Category2))
                    ElseIf cls.ChkNull(dr.Item(Col_Category), K_String) = K_Option3 Then
                        xmlData.Append(cls.Trim_Spaces(Xml_Category3))
                    End If
                    xmlData.Append(Xml_App_CategoryEnd)
                    xmlData.Append(Xml_App_DesignationStart)
                    ' The appointment row stores a designation code. Codes 1 to 7 select the
                    ' matching XBRL designation constant, with code 1 reusing Xbrl_Director. An
                    ' unrecognised code leaves the element empty.
                    If cls.ChkNull(dr.Item(Col_Designation), K_String) = K_DesignationCode1 Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_Director))
                    ElseIf cls.ChkNull(dr.Item(Col_Designation), K_String) = K_DesignationCode2 Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_Designation2))
                    ElseIf cls.ChkNull(dr.Item(Col_Designation), K_String) = K_DesignationCode3 Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_Designation3))
                    ElseIf cls.ChkNull(dr.Item(Col_Designation), K_String) = K_DesignationCode4 Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_Designation4))
                    ElseIf cls.ChkNull(dr.Item(Col_Designation), K_String) = K_DesignationCode5 Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_Designation5))
                    ElseIf cls.ChkNull(dr.Item(Col_Designation), K_String) = K_DesignationCode6 Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_Designation6))
                    ElseIf cls.ChkNull(dr.Item(Col_Designation), K_String) = K_DesignationCode7 Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_Designation7))
                    End If
                    xmlData.Append(Xml_App_DesignationEnd)
                    ' The appointment date element pair is emitted only for K_SpecialCompany. For
                    ' any other company value the item has no date element at all, not even an
                    ' empty one.
                    If strCompany = K_SpecialCompany Then
                        xmlData.Append(Xml_App_DateStart)
                        ' The stored numeric date goes to NumberToDate with no zero check, unlike
                        ' the resolution date in GetValue.
                        Dim AppointmentDate As Date = WebControlCS.UtilHelper.NumberToDate(CDec(cls.ChkNull(dr.Item(Col_AppointmentDate), K_Decimal)))
                        Dim strAppointmentDate As String = AppointmentDate.ToString(cls_Const.DateFormat)
                        xmlData.Append(cls.Trim_Spaces(strAppointmentDate))
                        xmlData.Append(Xml_App_DateEnd)
                    End If
                    xmlData.Append(Xml_App_StatusStart)
                    ' Status codes map to the XBRL status constants. For the second code the
                    ' stored code text K_Status2 is itself written, whereas the first and third
                    ' write their Xbrl_ counterparts.
                    If cls.ChkNull(dr.Item(Col_ChangeStatus), K_String) = K_Status1 Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_Status1))
                    ElseIf cls.ChkNull(dr.Item(Col_ChangeStatus), K_String) = K_Status2 Then
                        xmlData.Append(cls.Trim_Spaces(K_Status2))
                    ElseIf cls.ChkNull(dr.Item(Col_ChangeStatus), K_String) = K_Status3 Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_Status3))
                    End If
                    xmlData.Append(Xml_App_StatusEnd)
                    xmlData.Append(Xml_App_Flag1Start)
                    ' Each of the three flags writes a flag-specific "no" constant for Rd_No_Radio
                    ' and the shared Xbrl_FlagYes for Rd_Yes_Radio. Other values leave the element
                    ' empty.
                    If cls.ChkNull(dr.Item(Col_Flag1), K_String) = Rd_No_Radio Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_Flag1No))
                    ElseIf cls.ChkNull(dr.Item(Col_Flag1), K_String) = Rd_Yes_Radio Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_FlagYes))
                    End If
                    xmlData.Append(Xml_App_Flag1End)
                    xmlData.Append(Xml_App_Flag2Start)
                    If cls.ChkNull(dr.Item(Col_Flag2), K_String) = Rd_No_Radio Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_Flag2No))
                    ElseIf cls.ChkNull(dr.Item(Col_Flag2), K_String) = Rd_Yes_Radio Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_FlagYes))
                    End If
                    xmlData.Append(Xml_App_Flag2End)
                    xmlData.Append(Xml_App_Flag3Start)
                    If cls.ChkNull(dr.Item(Col_Flag3), K_String) = Rd_No_Radio Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_Flag3No))
                    ElseIf cls.ChkNull(dr.Item(Col_Flag3), K_String) = Rd_Yes_Radio Then
                        xmlData.Append(cls.Trim_Spaces(Xbrl_FlagYes))
                    End If
                    xmlData.Append(Xml_App_Flag3End)
                    ' Two free-text fields are copied straight from the appointment row, each
                    ' followed by fixed tag constants that carry no data.
                    xmlData.Append(Xml_App_Field1Start)
                    xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(dr.Item(Col_Field1), K_String))))
                    xmlData.Append(Xml_App_Field1End)
                    xmlData.Append(Xml_App_Tag1)
                    xmlData.Append(Xml_App_Tag2)
                    xmlData.Append(Xml_App_Field2Start)
                    xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(dr.Item(Col_Field2), K_String))))
                    xmlData.Append(Xml_App_Field2End)
                    xmlData.Append(Xml_App_Tag3)
                    xmlData.Append(Xml_App_Tag4)
                    xmlData.Append(Xml_App_Tag5)
                    xmlData.Append(Xml_App_Tag6)
                    xmlData.Append(Xml_App_CountStart)
                    ' Counts other-directorship rows for this form and this appointment's
                    ' DirectorRefID. When none are found, or the table is missing or empty,
                    ' Rd_No_Radio is written in the count element instead of a number.
                    If Not dsData.Tables(Tbl_OtherDirectorship) Is Nothing Then
                        If dsData.Tables(Tbl_OtherDirectorship).Rows.Count > 0 Then
                            Dim drOther As DataRow() = dsData.Tables(Tbl_OtherDirectorship).Select(K_WhereOtherFormID & intFormID & K_AndDirectorID & cls.ChkNull(dr.Item(Col_DirectorRefID), K_Integer))
                            If drOther.Length > 0 Then
                                xmlData.Append(cls.Trim_Spaces(CStr(drOther.Length)))
                            Else
                                xmlData.Append(cls.Trim_Spaces(Rd_No_Radio))
                            End If
                        Else
                            xmlData.Append(cls.Trim_Spaces(Rd_No_Radio))
                        End If
                    Else
                        xmlData.Append(cls.Trim_Spaces(Rd_No_Radio))
                    End If
                    xmlData.Append(Xml_App_CountEnd)
                    xmlData.Append(Xml_App_Other1Start)
                    If Not dsData.Tables(Tbl_OtherDirectorship) Is Nothing Then
                        If dsData.Tables(Tbl_OtherDirectorship).Rows.Count > 0 Then
                            ' Each of the seven other-directorship elements reruns the same Select
                            ' with K_AndOtherCondition appended and takes its column from the
                            ' first match only. Even when the count above is 3, only one other
                            ' directorship's details appear.
                            Dim drOther As DataRow() = dsData.Tables(Tbl_OtherDirectorship).Select(K_WhereOtherFormID & intFormID & K_AndDirectorID & cls.ChkNull(dr.Item(Col_DirectorRefID), K_Integer) & K_AndOtherCondition)
                            If drOther.Length > 0 Then
                                xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drOther(0).Item(Col_Other1), K_String))))
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_App_Other1End)
                    xmlData.Append(Xml_App_Tag7)
                    xmlData.Append(Xml_App_Tag8)
                    xmlData.Append(Xml_App_Other2Start)
                    If Not dsData.Tables(Tbl_OtherDirectorship) Is Nothing Then
                        If dsData.Tables(Tbl_OtherDirectorship).Rows.Count > 0 Then
                            Dim drOther As DataRow() = dsData.Tables(Tbl_OtherDirectorship).Select(K_WhereOtherFormID & intFormID & K_AndDirectorID & cls.ChkNull(dr.Item(Col_DirectorRefID), K_Integer) & K_AndOtherCondition)
                            If drOther.Length > 0 Then
                                xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drOther(0).Item(Col_Other2), K_String))))
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_App_Other2End)
                    xmlData.Append(Xml_App_Other3Start)
                    If Not dsData.Tables(Tbl_OtherDirectorship) Is Nothing Then
                        If dsData.Tables(Tbl_OtherDirectorship).Rows.Count > 0 Then
                            Dim drOther As DataRow() = dsData.Tables(Tbl_OtherDirectorship).Select(K_WhereOtherFormID & intFormID & K_AndDirectorID & cls.ChkNull(dr.Item(Col_DirectorRefID), K_Integer) & K_AndOtherCondition)
                            If drOther.Length > 0 Then
                                xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drOther(0).Item(Col_Other3), K_String))))
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_App_Other3End)
                    xmlData.Append(Xml_App_Other4Start)
                    If Not dsData.Tables(Tbl_OtherDirectorship) Is Nothing Then
                        If dsData.Tables(Tbl_OtherDirectorship).Rows.Count > 0 Then
                            Dim drOther As DataRow() = dsData.Tables(Tbl_OtherDirectorship).Select(K_WhereOtherFormID & intFormID & K_AndDirectorID & cls.ChkNull(dr.Item(Col_DirectorRefID), K_Integer) & K_AndOtherCondition)
                            If drOther.Length > 0 Then
                                xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drOther(0).Item(Col_Name), K_String))))
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_App_Other4End)
                    xmlData.Append(Xml_App_Other5Start)
                    If Not dsData.Tables(Tbl_OtherDirectorship) Is Nothing Then
                        If dsData.Tables(Tbl_OtherDirectorship).Rows.Count > 0 Then
                            Dim drOther As DataRow() = dsData.Tables(Tbl_OtherDirectorship).Select(K_WhereOtherFormID & intFormID & K_AndDirectorID & cls.ChkNull(dr.Item(Col_DirectorRefID), K_Integer) & K_AndOtherCondition)
                            If drOther.Length > 0 Then
                                ' Columns 5 and 6 are read through the decimal path and then
                                ' turned to text with CStr, so they are written in the current
                                ' culture's number format.
                                xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drOther(0).Item(Col_Other5), K_Decimal))))
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_App_Other5End)
                    xmlData.Append(Xml_App_Other6Start)
                    If Not dsData.Tables(Tbl_OtherDirectorship) Is Nothing Then
                        If dsData.Tables(Tbl_OtherDirectorship).Rows.Count > 0 Then
                            Dim drOther As DataRow() = dsData.Tables(Tbl_OtherDirectorship).Select(K_WhereOtherFormID & intFormID & K_AndDirectorID & cls.ChkNull(dr.Item(Col_DirectorRefID), K_Integer) & K_AndOtherCondition)
                            If drOther.Length > 0 Then
                                xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drOther(0).Item(Col_Other6), K_Decimal))))
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_App_Other6End)
                    xmlData.Append(Xml_App_Other7Start)
                    If Not dsData.Tables(Tbl_OtherDirectorship) Is Nothing Then
                        If dsData.Tables(Tbl_OtherDirectorship).Rows.Count > 0 Then
                            Dim drOther As DataRow() = dsData.Tables(Tbl_OtherDirectorship).Select(K_WhereOtherFormID & intFormID & K_AndDirectorID & cls.ChkNull(dr.Item(Col_DirectorRefID), K_Integer) & K_AndOtherCondition)
                            If drOther.Length > 0 Then
                                xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drOther(0).Item(Col_Other7), K_String))))
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_App_Other7End)
                    ' Incremented once per completed item. The check after the loop reads it to
                    ' decide whether the placeholder is needed.
                    intTotal = intTotal + 1
                    xmlData.Append(Xml_ItemEnd)
                Next
                If intTotal > 0 Then xmlData.Append(Xml_AppointmentEnd)
            End If
        End If
        ' Reached with intTotal 0 when the appointment table is missing or has no rows for this
        ' form. The placeholder block is appended after anything already written above. Every
        ' element pair is present but empty, so the block still has the structure the template
        ' expects.
        If intTotal = 0 Then
            xmlData.Append(Xml_AppointmentStart)
            xmlData.Append(Xml_ItemStart1)
            xmlData.Append(Xml_ItemStart2)
            xmlData.Append(Xml_ItemStart3)
            xmlData.Append(Xml_ItemStart4)
            xmlData.Append(Xml_ItemStart5)
            xmlData.Append(Xml_App_DINStart)
            xmlData.Append(Xml_App_DINEnd)
            xmlData.Append(Xml_App_CategoryStart)
            xmlData.Append(Xml_App_CategoryEnd)
            xmlData.Append(Xml_App_DesignationStart)
            xmlData.Append(Xml_App_DesignationEnd)
            ' The placeholder always includes the date element pair, whatever strCompany holds.
            xmlData.Append(Xml_App_DateStart)
            xmlData.Append(Xml_App_DateEnd)
            xmlData.Append(Xml_App_StatusStart)
            xmlData.Append(Xml_App_StatusEnd)
            xmlData.Append(Xml_App_Flag1Start)
            xmlData.Append(Xml_App_Flag1End)
            xmlData.Append(Xml_App_Flag2Start)
            xmlData.Append(Xml_App_Flag2End)
            xmlData.Append(Xml_App_Flag3Start)
            xmlData.Append(Xml_App_Flag3End)
            xmlData.Append(Xml_App_Field1Start)
            xmlData.Append(Xml_App_Field1End)
            xmlData.Append(Xml_App_Tag1)
            xmlData.Append(Xml_App_Tag2)
            xmlData.Append(Xml_App_Field2Start)
            xmlData.Append(Xml_App_Field2End)
            xmlData.Append(Xml_App_Tag3)
            xmlData.Append(Xml_App_Tag4)
            xmlData.Append(Xml_App_Tag5)
            xmlData.Append(Xml_App_Tag6)
            xmlData.Append(Xml_App_CountStart)
            xmlData.Append(Xml_App_CountEnd)
            xmlData.Append(Xml_App_Other1Start)
            xmlData.Append(Xml_App_Other1End)
            xmlData.Append(Xml_App_Tag7)
            xmlData.Append(Xml_App_Tag8)
            xmlData.Append(Xml_App_Other2Start)
            xmlData.Append(Xml_App_Other2End)
            xmlData.Append(Xml_App_Other3Start)
            xmlData.Append(Xml_App_Other3End)
            xmlData.Append(Xml_App_Other4Start)
            xmlData.Append(Xml_App_Other4End)
            xmlData.Append(Xml_App_Other5Start)
            xmlData.Append(Xml_App_Other5End)
            xmlData.Append(Xml_App_Other6Start)
            xmlData.Append(Xml_App_Other6End)
            xmlData.Append(Xml_App_Other7Start)
            xmlData.Append(Xml_App_Other7End)
            xmlData.Append(Xml_ItemEnd)
            xmlData.Append(Xml_AppointmentEnd)
        End If
    End Sub

    ''' <summary>
    ''' Writes the cessation block: one item per cessation row for this form. Director name,
    ''' father's name, address, contact, birth date and designation are pulled in through repeated
    ''' lookups. A placeholder item with every element empty is appended when nothing was written,
    ''' the same way as for appointments.
    ''' </summary>
    Private Sub GenerateCessationDetails()
        Dim intTotal As Integer = 0
        If Not dsData Is Nothing Then
            If Not dsData.Tables(Tbl_DIR12Cessation) Is Nothing Then
                ' Rows are filtered with K_WhereCessationFormID and intFormID, the same filter
                ' GetValue uses for the cessation count, so the count and the number of items
                ' agree.
                Dim drCessation As DataRow() = dsData.Tables(Tbl_DIR12Cessation).Select(K_WhereCessationFormID & intFormID)
                If drCessation.Length > 0 Then xmlData.Append(Xml_CessationStart)
                For Each dr As DataRow In drCessation
                    xmlData.Append(Xml_ItemStart1)
                    xmlData.Append(Xml_ItemStart2)
                    xmlData.Append(Xml_ItemStart3)
                    xmlData.Append(Xml_ItemStart4)
                    xmlData.Append(Xml_ItemStart5)
                    xmlData.Append(Xml_Ces_Tag1)
                    xmlData.Append(Xml_Ces_Tag2)
                    xmlData.Append(Xml_Ces_IDStart)
                    ' The identity number comes from the cessation row itself, not from the
                    ' director master.
                    xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(dr.Item(Col_DirectorIdentityNo), K_String))))
                    xmlData.Append(Xml_Ces_IDEnd)
                    xmlData.Append(Xml_Ces_CategoryStart)
                    ' Only two cessation categories are recognised; any other value leaves the
                    ' category element empty.
                    If cls.ChkNull(dr.Item(Col_CessationCategory), K_String) = K_CesCategory1 Then
                        xmlData.Append(cls.Trim_Spaces(Xml_Category1))
                    ElseIf cls.ChkNull(dr.Item(Col_CessationCategory), K_String) = K_CesCategory2 Then
                        xmlData.Append(cls.Trim_Spaces(Xml_Category2))
                    End If
                    xmlData.Append(Xml_Ces_CategoryEnd)
                    xmlData.Append(Xml_Ces_DINStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            ' The DIN is read from the director master's DirectorDIN column, a
                            ' different column from the DIN column the appointment block reads.
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drDirector(0).Item(Col_DirectorDIN), K_String))))
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_DINEnd)
                    xmlData.Append(Xml_Ces_FirstNameStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drDirector(0).Item(Col_FirstName), K_String))))
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_FirstNameEnd)
                    xmlData.Append(Xml_Ces_MiddleNameStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drDirector(0).Item(Col_MiddleName), K_String))))
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_MiddleNameEnd)
                    xmlData.Append(Xml_Ces_LastNameStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drDirector(0).Item(Col_LastName), K_String))))
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_LastNameEnd)
                    xmlData.Append(Xml_Ces_FatherFirstNameStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                Dim strFatherName As String = cls.ChkNull(drDirector(0).Item(Col_FatherName), K_String).ToString
                                ' The father's name is split on single spaces and spread over
                                ' three elements, with the first token always written as the first
                                ' name. For example, "A B C" gives A, B, C. "A C" gives A, empty,
                                ' C. "A B C D" gives A, B, empty. "A  C" with two spaces splits
                                ' into A, "", C, giving an empty middle and C as last name.
                                Dim arrFatherName As Array = strFatherName.Split(" "c)
                                If arrFatherName.Length > 0 Then
                                    xmlData.Append(cls.Trim_Spaces(CStr(arrFatherName(0))))
                                End If
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_FatherFirstNameEnd)
                    xmlData.Append(Xml_Ces_FatherMiddleNameStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                Dim strFatherName As String = cls.ChkNull(drDirector(0).Item(Col_FatherName), K_String).ToString
                                Dim arrFatherName As Array = strFatherName.Split(" "c)
                                ' A middle name is written only when the split gives more than two
                                ' tokens, and it is always the second token.
                                If arrFatherName.Length > 2 Then
                                    xmlData.Append(cls.Trim_Spaces(CStr(arrFatherName(1))))
                                Else
                                    xmlData.Append(cls.Trim_Spaces(""))
                                End If
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_FatherMiddleNameEnd)
                    xmlData.Append(Xml_Ces_FatherLastNameStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                Dim strFatherName As String = cls.ChkNull(drDirector(0).Item(Col_FatherName), K_String).ToString
                                Dim arrFatherName As Array = strFatherName.Split(" "c)
                                ' The last name is taken only from a split of exactly three tokens
                                ' (third token) or two tokens (second token). One token or four
                                ' and more leave it empty.
                                If arrFatherName.Length = 3 Then
                                    xmlData.Append(cls.Trim_Spaces(CStr(arrFatherName(2))))
                                ElseIf arrFatherName.Length = 2 Then
                                    xmlData.Append(cls.Trim_Spaces(CStr(arrFatherName(1))))
                                Else
                                    xmlData.Append(cls.Trim_Spaces(""))
                                End If
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_FatherLastNameEnd)
                    xmlData.Append(Xml_Ces_Address1Start)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            ' Each address element follows the same four-step chain. The cessation
                            ' row's DirectorMasID leads to the director master. The director's
                            ' DirectorRefID leads to the first director-address link. That link's
                            ' AddressID leads to the address master, and the first row at every
                            ' step is used.
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                If Not dsData.Tables(Tbl_DirectorAddress) Is Nothing Then
                                    If dsData.Tables(Tbl_DirectorAddress).Rows.Count > 0 Then
                                        Dim drDirectorAddress As DataRow() = dsData.Tables(Tbl_DirectorAddress).Select(K_WhereDirectorID & cls.ChkNull(drDirector(0).Item(Col_DirectorRefID), K_Integer))
                                        If drDirectorAddress.Length > 0 Then
                                            If Not dsData.Tables(Tbl_AddressMas) Is Nothing Then
                                                If dsData.Tables(Tbl_AddressMas).Rows.Count > 0 Then
                                                    Dim drAddress As DataRow() = dsData.Tables(Tbl_AddressMas).Select(K_WhereID & cls.ChkNull(drDirectorAddress(0).Item(Col_AddressID), K_Integer))
                                                    If drAddress.Length > 0 Then
                                                        xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drAddress(0).Item(Col_Address1), K_String))))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_Address1End)
                    xmlData.Append(Xml_Ces_Address2Start)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                If Not dsData.Tables(Tbl_DirectorAddress) Is Nothing Then
                                    If dsData.Tables(Tbl_DirectorAddress).Rows.Count > 0 Then
                                        Dim drDirectorAddress As DataRow() = dsData.Tables(Tbl_DirectorAddress).Select(K_WhereDirectorID & cls.ChkNull(drDirector(0).Item(Col_DirectorRefID), K_Integer))
                                        If drDirectorAddress.Length > 0 Then
                                            If Not dsData.Tables(Tbl_AddressMas) Is Nothing Then
                                                If dsData.Tables(Tbl_AddressMas).Rows.Count > 0 Then
                                                    Dim drAddress As DataRow() = dsData.Tables(Tbl_AddressMas).Select(K_WhereID & cls.ChkNull(drDirectorAddress(0).Item(Col_AddressID), K_Integer))
                                                    If drAddress.Length > 0 Then
                                                        xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drAddress(0).Item(Col_Address2), K_String))))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_Address2End)
                    xmlData.Append(Xml_Ces_Address3Start)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                If Not dsData.Tables(Tbl_DirectorAddress) Is Nothing Then
                                    If dsData.Tables(Tbl_DirectorAddress).Rows.Count > 0 Then
                                        Dim drDirectorAddress As DataRow() = dsData.Tables(Tbl_DirectorAddress).Select(K_WhereDirectorID & cls.ChkNull(drDirector(0).Item(Col_DirectorRefID), K_Integer))
                                        If drDirectorAddress.Length > 0 Then
                                            If Not dsData.Tables(Tbl_AddressMas) Is Nothing Then
                                                If dsData.Tables(Tbl_AddressMas).Rows.Count > 0 Then
                                                    Dim drAddress As DataRow() = dsData.Tables(Tbl_AddressMas).Select(K_WhereID & cls.ChkNull(drDirectorAddress(0).Item(Col_AddressID), K_Integer))
                                                    If drAddress.Length > 0 Then
                                                        xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drAddress(0).Item(Col_Address3), K_String))))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_Address3End)
                    xmlData.Append(Xml_Ces_CityStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                If Not dsData.Tables(Tbl_DirectorAddress) Is Nothing Then
                                    If dsData.Tables(Tbl_DirectorAddress).Rows.Count > 0 Then
                                        Dim drDirectorAddress As DataRow() = dsData.Tables(Tbl_DirectorAddress).Select(K_WhereDirectorID & cls.ChkNull(drDirector(0).Item(Col_DirectorRefID), K_Integer))
                                        If drDirectorAddress.Length > 0 Then
                                            If Not dsData.Tables(Tbl_AddressMas) Is Nothing Then
                                                If dsData.Tables(Tbl_AddressMas).Rows.Count > 0 Then
                                                    Dim drAddress As DataRow() = dsData.Tables(Tbl_AddressMas).Select(K_WhereID & cls.ChkNull(drDirectorAddress(0).Item(Col_AddressID), K_Integer))
                                                    If drAddress.Length > 0 Then
                                                        ' The city is written as a code from
                                                        ' cls_Master.GetCityCode, whereas the company
                                                        ' address in GetValue uses GetCityName.
                                                        xmlData.Append(cls.Trim_Spaces(cls_Master.GetCityCode(CInt(cls.ChkNull(drAddress(0).Item(Col_CityID), K_Integer)))))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_CityEnd)
                    xmlData.Append(Xml_Ces_PinCodeStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                If Not dsData.Tables(Tbl_DirectorAddress) Is Nothing Then
                                    If dsData.Tables(Tbl_DirectorAddress).Rows.Count > 0 Then
                                        Dim drDirectorAddress As DataRow() = dsData.Tables(Tbl_DirectorAddress).Select(K_WhereDirectorID & cls.ChkNull(drDirector(0).Item(Col_DirectorRefID), K_Integer))
                                        If drDirectorAddress.Length > 0 Then
                                            If Not dsData.Tables(Tbl_AddressMas) Is Nothing Then
                                                If dsData.Tables(Tbl_AddressMas).Rows.Count > 0 Then
                                                    Dim drAddress As DataRow() = dsData.Tables(Tbl_AddressMas).Select(K_WhereID & cls.ChkNull(drDirectorAddress(0).Item(Col_AddressID), K_Integer))
                                                    If drAddress.Length > 0 Then
                                                        ' The pin code is read through the integer path
                                                        ' before being turned to text, so it is written as a
                                                        ' number rather than the stored text.
                                                        xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drAddress(0).Item(Col_PinCode), K_Integer))))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_PinCodeEnd)
                    xmlData.Append(Xml_Ces_StateStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                If Not dsData.Tables(Tbl_DirectorAddress) Is Nothing Then
                                    If dsData.Tables(Tbl_DirectorAddress).Rows.Count > 0 Then
                                        Dim drDirectorAddress As DataRow() = dsData.Tables(Tbl_DirectorAddress).Select(K_WhereDirectorID & cls.ChkNull(drDirector(0).Item(Col_DirectorRefID), K_Integer))
                                        If drDirectorAddress.Length > 0 Then
                                            If Not dsData.Tables(Tbl_AddressMas) Is Nothing Then
                                                If dsData.Tables(Tbl_AddressMas).Rows.Count > 0 Then
                                                    Dim drAddress As DataRow() = dsData.Tables(Tbl_AddressMas).Select(K_WhereID & cls.ChkNull(drDirectorAddress(0).Item(Col_AddressID), K_Integer))
                                                    If drAddress.Length > 0 Then
                                                        Dim strStateCode As String = ""
                                                        If Not dsMain Is Nothing Then
                                                            If Not dsMain.Tables(Tbl_StateMas) Is Nothing Then
                                                                If dsMain.Tables(Tbl_StateMas).Rows.Count > 0 Then
                                                                    ' The address's StateID is matched against the state
                                                                    ' master in dsMain, and the state code column is
                                                                    ' written. When dsMain or the table is missing, the
                                                                    ' element stays empty.
                                                                    Dim drState As DataRow() = dsMain.Tables(Tbl_StateMas).Select(K_WhereStateID & cls.ChkNull(drAddress(0).Item(Col_StateID), K_Integer))
                                                                    If drState.Length > 0 Then
                                                                        xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drState(0).Item(Col_StateCode), K_String))))
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_StateEnd)
                    xmlData.Append(Xml_Ces_PhoneStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                If Not dsData.Tables(Tbl_DirectorAddress) Is Nothing Then
                                    If dsData.Tables(Tbl_DirectorAddress).Rows.Count > 0 Then
                                        Dim drDirectorAddress As DataRow() = dsData.Tables(Tbl_DirectorAddress).Select(K_WhereDirectorID & cls.ChkNull(drDirector(0).Item(Col_DirectorRefID), K_Integer))
                                        If drDirectorAddress.Length > 0 Then
                                            If Not dsData.Tables(Tbl_AddressMas) Is Nothing Then
                                                If dsData.Tables(Tbl_AddressMas).Rows.Count > 0 Then
                                                    Dim drAddress As DataRow() = dsData.Tables(Tbl_AddressMas).Select(K_WhereID & cls.ChkNull(drDirectorAddress(0).Item(Col_AddressID), K_Integer))
                                                    If drAddress.Length > 0 Then
                                                        xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drAddress(0).Item(Col_Phone), K_String))))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_PhoneEnd)
                    xmlData.Append(Xml_Ces_MobileStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                If Not dsData.Tables(Tbl_DirectorAddress) Is Nothing Then
                                    If dsData.Tables(Tbl_DirectorAddress).Rows.Count > 0 Then
                                        Dim drDirectorAddress As DataRow() = dsData.Tables(Tbl_DirectorAddress).Select(K_WhereDirectorID & cls.ChkNull(drDirector(0).Item(Col_DirectorRefID), K_Integer))
                                        If drDirectorAddress.Length > 0 Then
                                            If Not dsData.Tables(Tbl_AddressMas) Is Nothing Then
                                                If dsData.Tables(Tbl_AddressMas).Rows.Count > 0 Then
                                                    Dim drAddress As DataRow() = dsData.Tables(Tbl_AddressMas).Select(K_WhereID & cls.ChkNull(drDirectorAddress(0).Item(Col_AddressID), K_Integer))
                                                    If drAddress.Length > 0 Then
                                                        xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drAddress(0).Item(Col_Mobile), K_String))))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_MobileEnd)
                    xmlData.Append(Xml_Ces_BirthDateStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                ' The birth date is converted without a zero check and printed
                                ' with cls_Const.DateFormat.
                                Dim BirthDate As Date = WebControlCS.UtilHelper.NumberToDate(CDec(cls.ChkNull(drDirector(0).Item(Col_DateOfBirth), K_Decimal)))
                                Dim strBirthDate As String = BirthDate.ToString(cls_Const.DateFormat)
                                xmlData.Append(cls.Trim_Spaces(strBirthDate))
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_BirthDateEnd)
                    xmlData.Append(Xml_Ces_DesignationStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                If Not dsMain.Tables(Tbl_DesignationMas) Is Nothing Then
                                    If dsMain.Tables(Tbl_DesignationMas).Rows.Count > 0 Then
                                        ' Same designation-name mapping as GetValue, but with the
                                        ' cessation-specific constants for managing and whole-time
                                        ' or executive directors. Manager and company secretary
                                        ' reuse the shared constants, and any other name writes an
                                        ' empty element.
                                        Dim drDesignation As DataRow() = dsMain.Tables(Tbl_DesignationMas).Select(K_WhereLink & cls.ChkNull(drDirector(0).Item(Col_DesignationID), K_Integer))
                                        If drDesignation.Length > 0 Then
                                            If cls.ChkNull(drDesignation(0).Item(Col_Name), K_String).ToString.ToLower.Trim = K_Desig_ManagingDirector Then
                                                xmlData.Append(cls.Trim_Spaces(Xbrl_CesManagingDirector))
                                            ElseIf cls.ChkNull(drDesignation(0).Item(Col_Name), K_String).ToString.ToLower.Trim = K_Desig_WholeTimeDirector Or cls.ChkNull(drDesignation(0).Item(Col_Name), K_String).ToString.ToLower.Trim = K_Desig_ExecutiveDirector Then
                                                xmlData.Append(cls.Trim_Spaces(Xbrl_CesWholeTimeDirector))
                                            ElseIf cls.ChkNull(drDesignation(0).Item(Col_Name), K_String).ToString.ToLower.Trim = K_Desig_Manager Then
                                                xmlData.Append(cls.Trim_Spaces(Xbrl_Manager))
                                            ElseIf cls.ChkNull(drDesignation(0).Item(Col_Name), K_String).ToString.ToLower.Trim = K_Desig_CompanySecretary Then
                                                xmlData.Append(cls.Trim_Spaces(Xbrl_CompanySecretary))
                                            Else
                                                xmlData.Append(cls.Trim_Spaces(""))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_DesignationEnd)
                    ' As in the appointment block, the cessation date element pair is written only
                    ' for K_SpecialCompany, converting the stored numeric date with no zero check.
                    If strCompany = K_SpecialCompany Then
                        xmlData.Append(Xml_Ces_CessationDateStart)
                        Dim CessationDate As Date = WebControlCS.UtilHelper.NumberToDate(CDec(cls.ChkNull(dr.Item(Col_CessationDate), K_Decimal)))
                        Dim strCessationDate As String = CessationDate.ToString(cls_Const.DateFormat)
                        xmlData.Append(cls.Trim_Spaces(strCessationDate))
                        xmlData.Append(Xml_Ces_CessationDateEnd)
                    End If
                    xmlData.Append(Xml_Ces_EmailStart)
                    If Not dsData.Tables(Tbl_DirectorMas) Is Nothing Then
                        If dsData.Tables(Tbl_DirectorMas).Rows.Count > 0 Then
                            Dim drDirector As DataRow() = dsData.Tables(Tbl_DirectorMas).Select(K_WhereID & cls.ChkNull(dr.Item(Col_DirectorMasID), K_Integer))
                            If drDirector.Length > 0 Then
                                If Not dsData.Tables(Tbl_DirectorAddress) Is Nothing Then
                                    If dsData.Tables(Tbl_DirectorAddress).Rows.Count > 0 Then
                                        Dim drDirectorAddress As DataRow() = dsData.Tables(Tbl_DirectorAddress).Select(K_WhereDirectorID & cls.ChkNull(drDirector(0).Item(Col_DirectorRefID), K_Integer))
                                        If drDirectorAddress.Length > 0 Then
                                            If Not dsData.Tables(Tbl_AddressMas) Is Nothing Then
                                                If dsData.Tables(Tbl_AddressMas).Rows.Count > 0 Then
                                                    Dim drAddress As DataRow() = dsData.Tables(Tbl_AddressMas).Select(K_WhereID & cls.ChkNull(drDirectorAddress(0).Item(Col_AddressID), K_Integer))
                                                    If drAddress.Length > 0 Then
                                                        ' The e-mail comes from the director's address
                                                        ' master row reached through the same chain as the
                                                        ' other address elements.
                                                        xmlData.Append(cls.Trim_Spaces(CStr(cls.ChkNull(drAddress(0).Item(Col_Email), K_String))))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    xmlData.Append(Xml_Ces_EmailEnd)
                    ' Counts completed cessation items so the placeholder check below knows
                    ' whether any real item was written.
                    intTotal = intTotal + 1
                    xmlData.Append(Xml_ItemEnd)
                Next
                If intTotal > 0 Then xmlData.Append(Xml_CessationEnd)
            End If
        End If
        ' Reached when the cessation table is missing or has no rows for this form. The
        ' placeholder block is appended after anything already written, with every element pair
        ' present and empty, including the cessation date pair whatever strCompany holds.
        If intTotal = 0 Then
            xmlData.Append(Xml_CessationStart)
            xmlData.Append(Xml_ItemStart1)
            xmlData.Append(Xml_ItemStart2)
            xmlData.Append(Xml_ItemStart3)
            xmlData.Append(Xml_ItemStart4)
            xmlData.Append(Xml_ItemStart5)
            xmlData.Append(Xml_Ces_Tag1)
            xmlData.Append(Xml_Ces_Tag2)
            xmlData.Append(Xml_Ces_IDStart)
            xmlData.Append(Xml_Ces_IDEnd)
            xmlData.Append(Xml_Ces_CategoryStart)
            xmlData.Append(Xml_Ces_CategoryEnd)
            xmlData.Append(Xml_Ces_DINStart)
            xmlData.Append(Xml_Ces_DINEnd)
            xmlData.Append(Xml_Ces_FirstNameStart)
            xmlData.Append(Xml_Ces_FirstNameEnd)
            xmlData.Append(Xml_Ces_MiddleNameStart)
            xmlData.Append(Xml_Ces_MiddleNameEnd)
            xmlData.Append(Xml_Ces_LastNameStart)
            xmlData.Append(Xml_Ces_LastNameEnd)
            xmlData.Append(Xml_Ces_FatherFirstNameStart)
            xmlData.Append(Xml_Ces_FatherFirstNameEnd)
            xmlData.Append(Xml_Ces_FatherMiddleNameStart)
            xmlData.Append(Xml_Ces_FatherMiddleNameEnd)
            xmlData.Append(Xml_Ces_FatherLastNameStart)
            xmlData.Append(Xml_Ces_FatherLastNameEnd)
            xmlData.Append(Xml_Ces_Address1Start)
            xmlData.Append(Xml_Ces_Address1End)
            xmlData.Append(Xml_Ces_Address2Start)
            xmlData.Append(Xml_Ces_Address2End)
            xmlData.Append(Xml_Ces_Address3Start)
            xmlData.Append(Xml_Ces_Address3End)
            xmlData.Append(Xml_Ces_CityStart)
            xmlData.Append(Xml_Ces_CityEnd)
            xmlData.Append(Xml_Ces_PinCodeStart)
            xmlData.Append(Xml_Ces_PinCodeEnd)
            xmlData.Append(Xml_Ces_StateStart)
            xmlData.Append(Xml_Ces_StateEnd)
            xmlData.Append(Xml_Ces_PhoneStart)
            xmlData.Append(Xml_Ces_PhoneEnd)
            xmlData.Append(Xml_Ces_MobileStart)
            xmlData.Append(Xml_Ces_MobileEnd)
            xmlData.Append(Xml_Ces_BirthDateStart)
            xmlData.Append(Xml_Ces_BirthDateEnd)
            xmlData.Append(Xml_Ces_DesignationStart)
            xmlData.Append(Xml_Ces_DesignationEnd)
            xmlData.Append(Xml_Ces_CessationDateStart)
            xmlData.Append(Xml_Ces_CessationDateEnd)
            xmlData.Append(Xml_Ces_EmailStart)
            xmlData.Append(Xml_Ces_EmailEnd)
            xmlData.Append(Xml_ItemEnd)
            xmlData.Append(Xml_CessationEnd)
        End If
    End Sub

End Class
