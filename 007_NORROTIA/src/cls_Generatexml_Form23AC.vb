Imports System.Text
Imports System.IO
Imports Brasatia.Web.WebUtil23AC
Imports W23ACEntity
Imports W23ACBLL
Imports WebControlCS.UtilHelper
''' <summary>
''' Holds one filing year's data for checking and XBRL output. Validate loads three datasets and
''' runs every section check. It fills ErrorSummary with blocking errors and Summary with advisory
''' notes and echoed values. GenerateXml then walks the field-layout table to build the instance
''' document in sbXbrl and write it to disk. GenerateXml reads only what Validate loaded, so
''' Validate must run first on the same instance.
''' </summary>
Public Class cls_Generatexml_Form23AC
    ''' <summary>
    ''' Buffer for the whole XBRL document. Every emitting helper appends to it in call order, and
    ''' nothing in the class clears it, so the element order in the file is exactly the order of the
    ''' Append calls made since construction.
    ''' </summary>
    Dim sbXbrl As New StringBuilder
    ''' <summary>
    ''' Filing year and the year before it. The financial checks and value sums filter rows by
    ''' appending one of these to a year filter, e.g. yearc 2017 compares 2017 rows against 2016
    ''' rows.
    ''' </summary>
    Dim yearc As Integer
    Dim yearp As Integer
    ''' <summary>
    ''' Company-level data loaded by GetValidationData: company info, company detail and the XBRL
    ''' field layout. GenerateXml iterates its field-layout table to decide every element it writes,
    ''' and GetCompanyName and GetFieldText read company names and details from it.
    ''' </summary>
    Dim dsCompanymaster As System.Data.DataSet
    ''' <summary>
    ''' Form-section data for the year: balance sheet, audit status, general flags, board report,
    ''' charges, fixed assets, directors, income detail and decimal settings. Nearly every check and
    ''' emitter reads from it, and it is Nothing until Validate has run.
    ''' </summary>
    Dim dsvalidate As System.Data.DataSet
    ''' <summary>
    ''' Layout rows carrying account codes, row sequence and current/previous tag names.
    ''' AppendFinancialValues and ChkCurrentYearBalSht iterate them, and they are loaded alongside
    ''' dsvalidate for the same year and user.
    ''' </summary>
    Dim dsdetailDSC As System.Data.DataSet
    Dim strFAC As String
    ''' <summary>
    ''' Blocking problems. Each entry carries frmName so the caller can point the user at the
    ''' section to fix.
    ''' </summary>
    Private objErrorList As System.Collections.ArrayList
    ''' <summary>
    ''' Advisory notes and echoed figures shown even when validation passes. The last-return warning
    ''' from ChkCurrentYearBalSht also lands here rather than in the error list.
    ''' </summary>
    Private objsuccessList As System.Collections.ArrayList
    ''' <summary>
    ''' Power-of-ten exponent chosen by decimalsetting. AppendFinancialValues multiplies each summed
    ''' value by 10 raised to its absolute value, so 0 leaves values unchanged and -3 multiplies by
    ''' 1000.
    ''' </summary>
    Public mdl_Decimal As Integer = 0
    ''' <summary>
    ''' Fixes the filing year for the instance and derives the previous year as FYear - 1, e.g. 2016
    ''' gives 2015. The two lists are created once here and are only ever appended to afterwards.
    ''' </summary>
    Public Sub New(ByVal FYear As Integer)
        yearc = FYear
        yearp = FYear - 1
        objErrorList = New System.Collections.ArrayList
        objsuccessList = New System.Collections.ArrayList
    End Sub
    ''' <summary>
    ''' Returns the live error list rather than a snapshot, so entries added by a later Validate
    ''' call on the same instance appear in a list the caller already holds.
    ''' </summary>
    Public ReadOnly Property ErrorSummary() As System.Collections.ArrayList
        Get
            ErrorSummary = objErrorList
        End Get
    End Property
    ''' <summary>
    ''' Same live-list behaviour as ErrorSummary, for the advisory notes and echoed values.
    ''' </summary>
    Public ReadOnly Property Summary() As System.Collections.ArrayList
        Get
            Summary = objsuccessList
        End Get
    End Property
    ''' <summary>
    ''' Loads the three datasets for yearc and then derives mdl_Decimal. The decimal step must
    ''' follow the dsvalidate load because it reads that dataset's file-path table.
    ''' </summary>
    Private Sub GetValidationData()
        Dim objCompany As New W23ACBLL.CompanyMaster
        dsCompanymaster = objCompany.GetData_GenerateXml_Form23AC(yearc)
        objCompany = Nothing

        Dim xmlobj As New XMLdata_BLL
        dsvalidate = xmlobj.GetData_Form23AC_Gen(yearc, UserID)
        xmlobj = Nothing
        Dim objpre As New Presentation_BLL
        dsdetailDSC = objpre.GetdataPDFGeneration(emForm23AC, yearc, UserID)
        objpre = Nothing
        decimalsetting() ''to set decimal value given by user
    End Sub
    ''Decimal value set as per user selection
    Private Sub decimalsetting()
        If dsvalidate IsNot Nothing Then
            If dsvalidate.Tables(tbl_filepath) IsNot Nothing Then
                If dsvalidate.Tables(tbl_filepath).Rows.Count > cZero Then

                    ' Or evaluates both sides, so rows 3 and 4 are always read, and either being 1
                    ' gives -5. Example: rows 3 to 5 not 1 and row 6 equal to 1 also gives -5,
                    ' reached through the later branch.
                    If vChkNull(dsvalidate.Tables(tbl_filepath).Rows(3)(tbl_Pvalue)) = 1 Or vChkNull(dsvalidate.Tables(tbl_filepath).Rows(4)(tbl_Pvalue)) = 1 Then
                        mdl_Decimal = -5
                    ElseIf vChkNull(dsvalidate.Tables(tbl_filepath).Rows(5)(tbl_Pvalue)) = 1 Then
                        mdl_Decimal = -3
                    ElseIf vChkNull(dsvalidate.Tables(tbl_filepath).Rows(6)(tbl_Pvalue)) = 1 Then
                        mdl_Decimal = -5
                    ElseIf vChkNull(dsvalidate.Tables(tbl_filepath).Rows(7)(tbl_Pvalue)) = 1 Then
                        mdl_Decimal = -2
                    ElseIf vChkNull(dsvalidate.Tables(tbl_filepath).Rows(8)(tbl_Pvalue)) = 1 Then
                        mdl_Decimal = -7
                    ElseIf vChkNull(dsvalidate.Tables(tbl_filepath).Rows(11)(tbl_Pvalue)) = 1 Then
                        mdl_Decimal = -6
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs every section check without stopping at the first failure, so one call collects all
    ''' errors. The result is True only if every check that ran returned True. Both lists are
    ''' appended to and not cleared, so calling Validate twice on one instance repeats every
    ''' message.
    ''' </summary>
    Public Function Validate() As Boolean
        GetValidationData()
        Validate = True

        If ChkChargeCount() = False Then
            Validate = False
        End If
        ' AndAlso skips the financial summary check entirely before 2016, so earlier years neither
        ' fail on it nor receive its notes.
        If yearc >= 2016 AndAlso ChkFinancialSummary() = False Then
            Validate = False
        End If
        If ChkBalnceSheet() = False Then
            Validate = False
        End If
        If ChkAuditStatus() = False Then
            Validate = False
        End If
        If yearc >= 2016 Then
            If ChkGeneralDetail() = False Then
                Validate = False
            End If
        End If
        If ChkCompanyMaster() = False Then
            Validate = False
        End If
        If ChkFixAssets() = False Then
            Validate = False
        End If
        If ChkDirLong() = False Then
            Validate = False
        End If
        If ChkDirShort() = False Then
            Validate = False
        End If
        ' A False here also makes Validate fail, although clsStatementOfPandL writes nothing to
        ' ErrorSummary on that path.
        If clsStatementOfPandL() = False Then
            Validate = False
        End If

        ' Runs last, after all section checks, so any modified-last-year warning is appended after
        ' the section notes in Summary.
        Dim blnLastReturn As Boolean = ValidatedataWithLastreturn()
    End Function
    ''' <summary>
    ''' Passes as soon as the balance-sheet table has any row; the three key lookups below only echo
    ''' values into Summary and cannot fail the check. Only the first matching row's CUValue is
    ''' shown, formatted like 1234.5 -&gt; 1,234.50, and a missing key adds no note.
    ''' </summary>
    Private Function ChkBalnceSheet() As Boolean
        ChkBalnceSheet = False
        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23ACBalanceSheet)) Then
                If dsvalidate.Tables(tbl_form23ACBalanceSheet).Rows.Count > cZero Then
                    ChkBalnceSheet = True
                    Dim cYear As Double
                    Dim Quary1() As Data.DataRow

                    Quary1 = dsvalidate.Tables(tbl_form23ACBalanceSheet).Select("Cc_Glcm='" & Glcm_Fixed_Asset_Intangible_Component_Total & "'")

                    cYear = 0
                    If Quary1.Length > 0 Then
                        cYear = vChkNull(Quary1(0)("CUValue"), "D")
                        Dim obj As New Form23ACErrList
                        obj.Message = "Please enter balance of current year in (Details of fixed asset component intangible component )"
                        obj.MessageType = cZero
                        obj.CYear = cYear.ToString("#,##0.00")
                        objsuccessList.Add(obj)
                    End If

                    Quary1 = dsvalidate.Tables(tbl_form23ACBalanceSheet).Select("Cc_Glcm='" & Glcm_Fixed_Asset_Bio_Ptlnt_Total & "'")

                    cYear = 0
                    If Quary1.Length > 0 Then
                        cYear = vChkNull(Quary1(0)("CUValue"), "D")
                        Dim obj As New Form23ACErrList
                        obj.Message = "Please enter balance of current year in (Details of fixed asset component bio-plant )"
                        obj.MessageType = cZero
                        obj.CYear = cYear.ToString("#,##0.00")
                        objsuccessList.Add(obj)
                    End If

                    Quary1 = dsvalidate.Tables(tbl_form23ACBalanceSheet).Select("Cc_Glcm='" & Glcm_Anticipated_Amt_Upcoming_Prd & "'")
                    cYear = 0
                    If Quary1.Length > 0 Then
                        cYear = vChkNull(Quary1(0)("CUValue"), "D")
                        Dim obj As New Form23ACErrList
                        obj.Message = "Please enter anticipated amout to be invested in next year and the year after year   "
                        obj.MessageType = cZero
                        obj.CYear = cYear.ToString("#,##0.00")
                        objsuccessList.Add(obj)
                    End If

                End If
            End If
        End If
        ' Reached for a missing dataset, a missing table or an empty table alike. All three give
        ' the same error, tagged with the balance-sheet form so the caller can route the user
        ' there.
        If ChkBalnceSheet = False Then
            Dim obj As New Form23ACErrList
            obj.Message = "Error when export to XML, You have not complete Form23AC Balance Sheet Part correctly. "
            obj.MessageType = cZero
            obj.frmName = frm23ACBalanceSheet
            Dim i As Integer = objErrorList.Add(obj)
        End If
    End Function
    ''' <summary>
    ''' Same pattern as the balance-sheet check: any row in the audit-status table passes. The
    ''' recommendation row, if present, is echoed with both its current and previous values.
    ''' </summary>
    Private Function ChkAuditStatus() As Boolean
        ChkAuditStatus = False
        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23FIAuditSts)) Then
                If dsvalidate.Tables(tbl_form23FIAuditSts).Rows.Count > cZero Then
                    ChkAuditStatus = True
                    Dim cYear, pYear As Double
                    Dim Quary() As Data.DataRow = dsvalidate.Tables(tbl_form23FIAuditSts).Select("Cc_Glcm='" & GlCM_Current_Year_Auditor_Recommendation & "'")
                    cYear = 0.0
                    pYear = 0.0
                    If Quary.Length > cZero Then
                        cYear = vChkNull(Quary(0)(cValue), "D")
                        pYear = vChkNull(Quary(0)(pValue), "D")
                        Dim obj As New Form23ACErrList
                        obj.Message = "Auditor's Recommendation for current year is required."
                        obj.MessageType = cZero
                        obj.CYear = cYear.ToString("#,##0.00")
                        obj.PYear = pYear.ToString("#,##0.00")
                        objsuccessList.Add(obj)
                    End If
                End If
            End If
        End If

        If ChkAuditStatus = False Then
            Dim obj As New Form23ACErrList
            obj.Message = "Error when export to XML, You have not complete Form23AC Audit Status correctly."
            obj.MessageType = cZero
            obj.frmName = frm23ACAuditStatus
            Dim i As Integer = objErrorList.Add(obj)
        End If
    End Function
    ''' <summary>
    ''' The general flag row decides the outcome. Value 1 passes only when the detail table has
    ''' rows, and then adds the flag note, a header note and four counts of detail rows matched by
    ''' flt_Detail1 to flt_Detail4. Value 2 passes with a No note. Any other value, or no flag row,
    ''' fails. Example: flag 1 with an empty detail table adds the Yes note to Summary yet still
    ''' fails with msg_DetailErr.
    ''' </summary>
    Private Function ChkGeneralDetail() As Boolean
        ChkGeneralDetail = False
        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23ACGeneral)) Then
                Dim drGeneral() As DataRow = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_GenDetail)
                If drGeneral.Length > cZero Then
                    If vChkNull(drGeneral(0)(tbl_value)) = 1 Then
                        Dim objError As New Form23ACErrList
                        objError.Message = msg_GenDetail
                        objError.MessageType = cZero
                        objError.CYear = strYes
                        objsuccessList.Add(objError)
                        If dsvalidate.Tables(tbl_form23ACDetail) IsNot Nothing Then
                            If dsvalidate.Tables(tbl_form23ACDetail).Rows.Count > cZero Then
                                ChkGeneralDetail = True
                                objError = New Form23ACErrList
                                objError.Message = msg_Detail
                                objError.MessageType = cZero
                                objError.CYear = ""
                                objsuccessList.Add(objError)
                                Dim drDetail() As DataRow = dsvalidate.Tables(tbl_form23ACDetail).Select(flt_Detail1)
                                objError = New Form23ACErrList
                                objError.Message = msg_Detail1
                                objError.MessageType = cZero
                                ' Counts go into CYear as plain integers, e.g. three matching rows
                                ' give 3, and zero matches still add a note reading 0.
                                objError.CYear = CStr(drDetail.Length)
                                objsuccessList.Add(objError)
                                drDetail = dsvalidate.Tables(tbl_form23ACDetail).Select(flt_Detail2)
                                objError = New Form23ACErrList
                                objError.Message = msg_Detail2
                                objError.MessageType = cZero
                                objError.CYear = CStr(drDetail.Length)
                                objsuccessList.Add(objError)
                                drDetail = dsvalidate.Tables(tbl_form23ACDetail).Select(flt_Detail3)
                                objError = New Form23ACErrList
                                objError.Message = msg_Detail3
                                objError.MessageType = cZero
                                objError.CYear = CStr(drDetail.Length)
                                objsuccessList.Add(objError)
                                drDetail = dsvalidate.Tables(tbl_form23ACDetail).Select(flt_Detail4)
                                objError = New Form23ACErrList
                                objError.Message = msg_Detail4
                                objError.MessageType = cZero
                                objError.CYear = CStr(drDetail.Length)
                                objsuccessList.Add(objError)
                            End If
                        End If
                    ElseIf vChkNull(drGeneral(0)(tbl_value)) = 2 Then
                        Dim objError As New Form23ACErrList
                        objError.Message = msg_GenDetail
                        objError.MessageType = cZero
                        objError.CYear = strNo
                        objsuccessList.Add(objError)
                        ChkGeneralDetail = True
                    End If
                End If
            End If
        End If
        If ChkGeneralDetail = False Then
            Dim obj As New Form23ACErrList
            obj.Message = msg_DetailErr
            obj.MessageType = cZero
            obj.frmName = frm23ACGenDetail
            objErrorList.Add(obj)
        End If
    End Function
    ''' <summary>
    ''' Compares the number of charges declared on the first board-report row with the number of
    ''' charge rows actually entered. A missing table counts as 0 on its side, so a year with
    ''' neither table passes (0 = 0). A declared 3 with 2 rows entered fails with msg_ChargeErr.
    ''' </summary>
    Private Function ChkChargeCount() As Boolean
        Dim nCount As Integer = 0
        Dim nRows As Integer = 0
        ChkChargeCount = False
        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23ACBrdRpt)) Then
                If dsvalidate.Tables(tbl_form23ACBrdRpt).Rows.Count > cZero Then
                    nCount = CInt(vChkNull(dsvalidate.Tables(tbl_form23ACBrdRpt).Rows(0)(cNoOfRecord)))
                End If
            End If
            If Not IsNothing(dsvalidate.Tables(tbl_form23ACAuditChar)) Then
                nRows = dsvalidate.Tables(tbl_form23ACAuditChar).Rows.Count
            End If
        End If
        If nCount = nRows Then
            ChkChargeCount = True
        End If
        If ChkChargeCount = False Then
            Dim obj As New Form23ACErrList
            obj.Message = msg_ChargeErr
            obj.MessageType = cZero
            obj.frmName = frm23ACChargeDetail
            Dim i As Integer = objErrorList.Add(obj)
        End If
    End Function
    ''' <summary>
    ''' Checks dsCompanymaster rather than dsvalidate; any company-info row passes. GetCompanyName
    ''' later reads the same table to resolve group names, so an empty table here would also leave
    ''' those names blank in the XML.
    ''' </summary>
    Private Function ChkCompanyMaster() As Boolean
        ChkCompanyMaster = False
        If Not IsNothing(dsCompanymaster) Then
            If Not IsNothing(dsCompanymaster.Tables(tbl_CompanyInfo)) Then
                If dsCompanymaster.Tables(tbl_CompanyInfo).Rows.Count > cZero Then
                    ChkCompanyMaster = True
                End If
            End If
        End If
        If ChkCompanyMaster = False Then
            Dim obj As New Form23ACErrList
            obj.Message = msg_CompanyErr
            obj.MessageType = cZero
            obj.frmName = frm23ACCompany
            Dim i As Integer = objErrorList.Add(obj)
        End If
    End Function
    ''function to validate Statment of profit and loss data 
    Private Function clsStatementOfPandL() As Boolean
        ' Passes when the income-detail table has rows, and adds one general note in that case.
        ' Each income row flagged FromLastPandL = 1 is joined to the fixed-asset row whose Cc_Glcm
        ' equals its Ftr value. A note is then added with the asset's joined address parts, its
        ' name and the date from the income row's tbl_form23IncomeDetail column.
        clsStatementOfPandL = False
        If Not IsNothing(dsvalidate) Then
            Dim objError As Form23ACErrList
            objError = New Form23ACErrList
            If dsvalidate.Tables(tbl_form23IncomeDetail) IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23IncomeDetail).Rows.Count > cZero Then
                    clsStatementOfPandL = True
                    objError = New Form23ACErrList
                    objError.Message = "All the columns of income Detail are not validated. Please check."
                    objError.MessageType = cZero
                    objError.CYear = ""
                    objsuccessList.Add(objError)
                End If

                ' Runs even when the table is empty, with no iterations, and independently of
                ' whether the summary note above was added.
                For Each drIncomeDetail As DataRow In dsvalidate.Tables(tbl_form23IncomeDetail).Rows
                    If vChkNull(drIncomeDetail("FromLastPandL")) = 1 Then

                        If dsvalidate.Tables(tbl_form23FixAsets) IsNot Nothing Then
                            If dsvalidate.Tables(tbl_form23FixAsets).Rows.Count > cZero Then
                                Dim fixassetrws() As DataRow = dsvalidate.Tables(tbl_form23FixAsets).Select("Cc_Glcm=" & vChkNull(drIncomeDetail(Ftr)))
                                If fixassetrws.Length > cZero Then
                                    objError = New Form23ACErrList
                                    ' Chkincome_noofreturn joins the three address parts with
                                    ' spaces, skipping empty ones, so an asset with no address
                                    ' gives a bare message prefix.
                                    objError.Message = "Please enter the balance of permanent balance for " & Me.Chkincome_noofreturn(CStr(vChkNull(fixassetrws(0)(col_Address1), cTypeStr)), CStr(vChkNull(fixassetrws(0)(col_Address2), cTypeStr)), CStr(vChkNull(fixassetrws(0)(col_Address3), cTypeStr)))
                                    objError.CYear = CStr(vChkNull(fixassetrws(0)(col_Name), cTypeStr))
                                    objError.MessageType = cZero
                                    objError.PYear = NumberToDateString(drIncomeDetail(tbl_form23IncomeDetail))
                                    objsuccessList.Add(objError)
                                End If

                            End If
                        End If

                    End If
                Next
            End If
            ' Independent of the income-detail section and of the result. When the flt_IncomeKey
            ' flag is 1 and an income-date row exists, that date is echoed to Summary.
            If dsvalidate.Tables(tbl_form23ACGeneral) IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACGeneral).Rows.Count > cZero Then
                    Dim drKey() As DataRow = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_IncomeKey)
                    If drKey.Length > 0 AndAlso vChkNull(drKey(0)(tbl_value)) = 1 Then
                        Dim drDate() As DataRow = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_IncomeDate)
                        If drDate.Length > cZero Then
                            objError = New Form23ACErrList
                            objError.Message = msg_IncomeDate
                            objError.MessageType = cZero
                            objError.CYear = NumberToDateString(vChkNull(drDate(0)(tbl_value), cTypeStr))
                            objsuccessList.Add(objError)
                        End If
                    End If
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Joins non-empty parts, each followed by one space, so the result keeps a trailing space.
    ''' Example: "Plot 4", "", "Ring Road" gives "Plot 4 Ring Road ", and three empty parts give "".
    ''' </summary>
    Private Function Chkincome_noofreturn(ByVal title As String, ByVal header As String, ByVal footer As String) As String
        Chkincome_noofreturn = ""
        If title <> "" Then
            Chkincome_noofreturn = title & " "
        End If
        If header <> "" Then
            Chkincome_noofreturn = Chkincome_noofreturn & header & " "
        End If
        If footer <> "" Then
            Chkincome_noofreturn = Chkincome_noofreturn & footer & " "
        End If
    End Function
    ''' <summary>
    ''' Passes when the fixed-asset table has any row. Both the fixed-asset and tax blocks in
    ''' GenerateXml look assets up in this table by index, so an empty table leaves those blocks
    ''' without names or addresses.
    ''' </summary>
    Private Function ChkFixAssets() As Boolean
        ChkFixAssets = False
        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23FixAsets)) Then
                If dsvalidate.Tables(tbl_form23FixAsets).Rows.Count > cZero Then
                    ChkFixAssets = True
                End If
            End If
        End If
        If ChkFixAssets = False Then
            Dim obj As New Form23ACErrList
            obj.Message = msg_FixAssetErr
            obj.MessageType = cZero
            obj.frmName = tbl_form23FixAsets
            Dim i As Integer = objErrorList.Add(obj)
        End If
    End Function
    ''' <summary>
    ''' Passes when the long director table has rows. AdtRpntDirectLongRow reads each director's
    ''' full details from this table by index.
    ''' </summary>
    Private Function ChkDirLong() As Boolean
        ChkDirLong = False
        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23DirLong)) Then
                If dsvalidate.Tables(tbl_form23DirLong).Rows.Count > cZero Then
                    ChkDirLong = True
                End If
            End If
        End If
        If ChkDirLong = False Then
            Dim obj As New Form23ACErrList
            obj.Message = msg_DirLongErr
            obj.MessageType = cZero
            obj.frmName = tbl_form23DirLong
            Dim i As Integer = objErrorList.Add(obj)
        End If
    End Function
    ''' <summary>
    ''' The short director table drives the director loop in AdtRpntDirectLongCurOther, one block
    ''' per row, so it must hold a row for every director to be reported.
    ''' </summary>
    Private Function ChkDirShort() As Boolean
        ChkDirShort = False
        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23DirShort)) Then
                If dsvalidate.Tables(tbl_form23DirShort).Rows.Count > cZero Then
                    ChkDirShort = True
                End If
            End If
        End If
        If ChkDirShort = False Then
            Dim obj As New Form23ACErrList
            obj.Message = msg_DirShortErr
            obj.MessageType = cZero
            obj.frmName = tbl_form23DirShort
            Dim i As Integer = objErrorList.Add(obj)
        End If
    End Function
    ''' <summary>
    ''' Requires current and previous year rows under flt_Fin01, then requires each year's flt_Fin01
    ''' sum to equal its flt_Fin02 sum. Example: 2017 sums of 500,000 and 500,000 differ by 0 and
    ''' pass, but 500,000 against 499,000 leaves 1,000 and reports msg_FinMismatch. The pairwise
    ''' checks and echoed totals run only after that. When IsNewSchema is False the function returns
    ''' False without adding any error.
    ''' </summary>
    Private Function ChkFinancialSummary() As Boolean
        ChkFinancialSummary = False
        If IsNewSchema() Then
            If Not IsNothing(dsvalidate) Then
                If Not IsNothing(dsvalidate.Tables(tbl_form23BalanceSheet)) Then
                    ' Any exception from Select or Compute is swallowed. The result stays at
                    ' whatever it was when the exception hit, and no error is added for it.
                    Try
                        ' Repeats the caller's year test, so the branch always runs when called
                        ' from Validate; a direct call for an earlier year returns False with no
                        ' message.
                        If yearc >= 2016 Then
                            Dim drCurrent() As DataRow = dsvalidate.Tables(tbl_form23BalanceSheet).Select(flt_Fin01 & yearc)
                            Dim drPrevious() As DataRow = dsvalidate.Tables(tbl_form23BalanceSheet).Select(flt_Fin01 & yearp)
                            ' And evaluates both counts; missing rows in either year report
                            ' msg_FinMissing rather than a mismatch.
                            If drCurrent.Length > 0 And drPrevious.Length > 0 Then
                                Dim nCurDiff As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin01 & yearc), "D"))
                                nCurDiff = nCurDiff - vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin02 & yearc), "D")
                                Dim nPrevDiff As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin01 & yearp), "D"))
                                nPrevDiff = nPrevDiff - vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin02 & yearp), "D")
                                ' The sums are Doubles compared with =, so the two sides must
                                ' match exactly; a difference of 0.01 fails.
                                If nCurDiff = 0 And nPrevDiff = 0 Then
                                    ChkFinancialSummary = True
                                    Dim objFin As Form23ACErrList
                                    Dim nCY3 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin03 & yearc), "D"))
                                    Dim nPY3 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin03 & yearp), "D"))
                                    Dim nCY4 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin04 & yearc), "D"))
                                    Dim nPY4 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin04 & yearp), "D"))
                                    ' Each pair check fails if the second total exceeds the first
                                    ' in either year, e.g. a current flt_Fin04 of 120 against
                                    ' flt_Fin03 of 100; equal totals pass. A failed pair adds its
                                    ' own error but does not stop later pairs or the echoed
                                    ' totals, so one run can report all four.
                                    If nCY4 > nCY3 Or nPY4 > nPY3 Then
                                        objFin = New Form23ACErrList
                                        objFin.Message = msg_FinErr1
                                        objFin.MessageType = cZero
                                        objFin.frmName = frm23ACFinancial
                                        objErrorList.Add(objFin)
                                        ChkFinancialSummary = False
                                    End If
                                    Dim nCY5 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin05 & yearc), "D"))
                                    Dim nPY5 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin05 & yearp), "D"))
                                    Dim nCY6 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin06 & yearc), "D"))
                                    Dim nPY6 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin06 & yearp), "D"))
                                    If nCY6 > nCY5 Or nPY6 > nPY5 Then
                                        objFin = New Form23ACErrList
                                        objFin.Message = msg_FinErr2
                                        objFin.MessageType = cZero
                                        objFin.frmName = frm23ACFinancial
                                        Dim i As Integer = objErrorList.Add(objFin)
                                        ChkFinancialSummary = False
                                    End If
                                    Dim nCY7 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin07 & yearc), "D"))
                                    Dim nPY7 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin07 & yearp), "D"))
                                    Dim nCY8 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin08 & yearc), "D"))
                                    Dim nPY8 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin08 & yearp), "D"))
                                    If nCY8 > nCY7 Or nPY8 > nPY7 Then
                                        objFin = New Form23ACErrList
                                        objFin.Message = msg_FinErr3
                                        objFin.MessageType = cZero
                                        objFin.frmName = frm23ACFinancial
                                        objErrorList.Add(objFin)
                                        ChkFinancialSummary = False
                                    End If
                                    Dim nCY9 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin09 & yearc), "D"))
                                    Dim nPY9 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin09 & yearp), "D"))
                                    Dim nCY10 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin10 & yearc), "D"))
                                    Dim nPY10 As Double = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin10 & yearp), "D"))
                                    If nCY10 > nCY9 Or nPY10 > nPY9 Then
                                        objFin = New Form23ACErrList
                                        objFin.Message = msg_FinErr4
                                        objFin.MessageType = cZero
                                        objFin.frmName = frm23ACFinancial
                                        Dim i As Integer = objErrorList.Add(objFin)
                                        ChkFinancialSummary = False
                                    End If

                                    ' The echoed totals are added to Summary whether or not a pair
                                    ' check failed. flt_Fin03, 05, 07, 08 and 09 are compared but
                                    ' never echoed.
                                    Dim nCurYear, nPrevYear As Double
                                    nCurYear = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin01 & yearc), "D"))
                                    nPrevYear = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin01 & yearp), "D"))
                                    objFin = New Form23ACErrList
                                    objFin.Message = msg_Fin01
                                    objFin.MessageType = cZero
                                    objFin.CYear = nCurYear.ToString("#,##0.00")
                                    objFin.PYear = nPrevYear.ToString("#,##0.00")
                                    objsuccessList.Add(objFin)

                                    nCurYear = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin02 & yearc), "D"))
                                    nPrevYear = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin02 & yearp), "D"))
                                    objFin = New Form23ACErrList
                                    objFin.Message = msg_Fin02
                                    objFin.MessageType = cZero
                                    objFin.CYear = nCurYear.ToString("#,##0.00")
                                    objFin.PYear = nPrevYear.ToString("#,##0.00")
                                    objsuccessList.Add(objFin)

                                    nCurYear = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin04 & yearc), "D"))
                                    nPrevYear = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin04 & yearp), "D"))
                                    objFin = New Form23ACErrList
                                    objFin.Message = msg_Fin04
                                    objFin.MessageType = cZero
                                    objFin.CYear = nCurYear.ToString("#,##0.00")
                                    objFin.PYear = nPrevYear.ToString("#,##0.00")
                                    objsuccessList.Add(objFin)

                                    nCurYear = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin06 & yearc), "D"))
                                    nPrevYear = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin06 & yearp), "D"))
                                    objFin = New Form23ACErrList
                                    objFin.Message = msg_Fin06
                                    objFin.MessageType = cZero
                                    objFin.CYear = nCurYear.ToString("#,##0.00")
                                    objFin.PYear = nPrevYear.ToString("#,##0.00")
                                    objsuccessList.Add(objFin)

                                    nCurYear = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin11 & yearc), "D"))
                                    nPrevYear = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin11 & yearp), "D"))
                                    objFin = New Form23ACErrList
                                    objFin.Message = msg_Fin11
                                    objFin.MessageType = cZero
                                    objFin.CYear = nCurYear.ToString("#,##0.00")
                                    objFin.PYear = nPrevYear.ToString("#,##0.00")
                                    objsuccessList.Add(objFin)

                                    nCurYear = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin12 & yearc), "D"))
                                    nPrevYear = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin12 & yearp), "D"))
                                    objFin = New Form23ACErrList
                                    objFin.Message = msg_Fin12
                                    objFin.MessageType = cZero
                                    objFin.CYear = nCurYear.ToString("#,##0.00")
                                    objFin.PYear = nPrevYear.ToString("#,##0.00")
                                    objsuccessList.Add(objFin)

                                    nCurYear = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin10 & yearc), "D"))
                                    nPrevYear = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute(cmp_SumValue, flt_Fin10 & yearp), "D"))
                                    objFin = New Form23ACErrList
                                    objFin.Message = msg_Fin10
                                    objFin.MessageType = cZero
                                    objFin.CYear = nCurYear.ToString("#,##0.00")
                                    objFin.PYear = nPrevYear.ToString("#,##0.00")
                                    objsuccessList.Add(objFin)
                                Else
                                    Dim objMismatch As New Form23ACErrList
                                    objMismatch.Message = msg_FinMismatch
                                    objMismatch.MessageType = cZero
                                    objMismatch.frmName = frm23ACFinancial
                                    objErrorList.Add(objMismatch)
                                End If
                            Else
                                Dim objMissing As New Form23ACErrList
                                objMissing.Message = msg_FinMissing
                                objMissing.MessageType = cZero
                                objMissing.frmName = frm23ACFinancial
                                objErrorList.Add(objMissing)
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                Else
                    Dim objMissing As New Form23ACErrList
                    objMissing.Message = msg_FinMissing
                    objMissing.MessageType = cZero
                    objMissing.frmName = frm23ACFinancial
                    objErrorList.Add(objMissing)
                End If
            Else
                Dim objMissing As New Form23ACErrList
                objMissing.Message = msg_FinMissing
                objMissing.MessageType = cZero
                objMissing.frmName = frm23ACFinancial
                objErrorList.Add(objMissing)
            End If
        End If
    End Function
    ''' <summary>
    ''' Walks the field-layout rows in table order and writes XML for each by its GLTP_CD. Code 1
    ''' writes an opening tag and may inject a repeating block after it, and code 2 writes a closing
    ''' tag. Code 3 writes a complete leaf whose text comes from ValueType: 1 empty, 2
    ''' GetTableValue, 3 GetFieldText. Other codes are ignored, so nesting depends entirely on the
    ''' layout pairing code 1 and code 2 rows.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)
        Dim drRows() As DataRow
        Dim nCnt As Integer
        ' strxbrl starts the document. Because sbXbrl is not reset, a second GenerateXml call on
        ' the same instance writes the first document again ahead of the second.
        sbXbrl.Append(strxbrl)
        If Not IsNothing(dsCompanymaster) Then
            If Not IsNothing(dsCompanymaster.Tables(tbl_XbrlFields)) Then
                For Each dr As DataRow In dsCompanymaster.Tables(tbl_XbrlFields).Rows

                    ' When the flt_PrevYear flag is 1, the profit row is dropped whatever its
                    ' GLTP_CD.
                    If vChkNull(dr(tbl_Field_Name), cTypeStr).ToString.Trim = "Profit for the period/Year" Then
                        drRows = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_PrevYear)
                        If drRows.Length > 0 AndAlso vChkNull(drRows(0)(tbl_value)) = 1 Then
                            Continue For
                        End If
                    End If

                    If vChkNull(dr(tbl_GLTP_CD)) = 1 Then
                        If vChkNull(dr(tbl_Field_Name), cTypeStr).ToString.Trim = "Extraordinary Item" Then
                            ' The count element is written before the Extraordinary Item opening
                            ' tag, and only when BeforBoardAppSecRet returns more than 0; the
                            ' charge register itself goes inside the tag below.
                            nCnt = BeforBoardAppSecRet()
                            If nCnt > 0 Then
                                sbXbrl.Append("<SeparatelyDisclosedItemsOthersDetailsAbstract xsi:nil=""false"">" & nCnt & "</SeparatelyDisclosedItemsOthersDetailsAbstract>")
                            End If
                        End If
                        sbXbrl.Append("<" & ChkNullStr(dr(tbl_Field_Name)).Trim)
                        If vChkNull(dr(tbl_IsAttribute)) = 1 Then
                            sbXbrl.Append(" " & ChkNullStr(dr(tbl_Attribute)).Trim)
                        End If
                        sbXbrl.Append(">")
                        ' Several code-1 rows act as anchors: after their opening tag is written,
                        ' the matching helper appends its repeating blocks, and a later code-2 row
                        ' must close the tag.
                        If vChkNull(dr(tbl_Field_Name), cTypeStr).ToString.Trim = key_FixAsset Then
                            AudtrRptFxAsetIntgblCmpnt()
                        End If
                        If vChkNull(dr(tbl_Field_Name), cTypeStr).ToString.Trim = "Extraordinary Item" Then
                            AdtRpntChargeRegesterCharge()
                        End If
                        If vChkNull(dr(tbl_Field_Name), cTypeStr).ToString.Trim = key_DirLong Then
                            AdtRpntDirectLongCurOther()
                        End If
                        If vChkNull(dr(tbl_Field_Name), cTypeStr).ToString.Trim = key_TaxFixAsset Then
                            getTaxFixAsetIntgblCmpnt()
                        End If
                    ElseIf vChkNull(dr(tbl_GLTP_CD)) = 2 Then
                        ' The abstract row closes its own tag between two fixed fragments and is
                        ' then followed by the 36-fragment abstract block.
                        If vChkNull(dr(tbl_Field_Name), cTypeStr).ToString.Trim = key_Abstract Then
                            sbXbrl.Append(xbrl_AbstractOpen)
                            sbXbrl.Append("</" & ChkNullStr(dr(tbl_Field_Name)).Trim & ">")
                            sbXbrl.Append(xbrl_AbstractStart)
                            AppendAbstractBlock()
                        Else
                            sbXbrl.Append("</" & ChkNullStr(dr(tbl_Field_Name)).Trim & ">")
                        End If
                    ElseIf vChkNull(dr(tbl_GLTP_CD)) = 3 Then
                        ' These two rows are written only under the new schema. Or evaluates both
                        ' name tests, and AndAlso skips the schema check when neither name
                        ' matches.
                        If (ChkNullStr(dr(tbl_Field_Name)).Trim = key_Skip Or ChkNullStr(dr(tbl_Field_Name)).Trim = "Profit for the period/Year") AndAlso Not IsNewSchema() Then
                            Continue For
                        End If
                        sbXbrl.Append("<" & ChkNullStr(dr(tbl_Field_Name)).Trim)
                        If vChkNull(dr(tbl_IsAttribute)) = 1 Then
                            sbXbrl.Append(" " & ChkNullStr(dr(tbl_Attribute)).Trim)
                        End If
                        sbXbrl.Append(">")
                        ' ValueType 1 writes nothing between the tags, producing an empty element
                        ' with any attribute kept.
                        If vChkNull(dr(tbl_ValueType)) = 1 Then
                        ElseIf vChkNull(dr(tbl_ValueType)) = 2 Then
                            ' col_Type and col_Index supply GetTableValue's value type and column
                            ' selector, and the result is escaped by hndlSpecialChars before it is
                            ' appended.
                            sbXbrl.Append(hndlSpecialChars(Me.GetTableValue(ChkNullStr(dr(tbl_TableName)), ChkNullStr(dr(tbl_KeyName)), CInt(vChkNull(dr(col_Type))), CInt(vChkNull(dr(col_Index))))))
                        ElseIf vChkNull(dr(tbl_ValueType)) = 3 Then
                            sbXbrl.Append(hndlSpecialChars(Me.GetFieldText(ChkNullStr(dr(tbl_KeyName)))))
                            ' When the financial flag reads Yes, the leaf is closed early and the
                            ' per-account financial tags follow it, skipping the normal close
                            ' below; No leaves a plain leaf.
                            If IsNewSchema() Then
                                If ChkNullStr(dr(tbl_KeyName)).Trim.ToLower = key_Financial.ToLower Then
                                    If hndlSpecialChars(Me.GetFieldText(ChkNullStr(dr(tbl_KeyName)))) = strYes Then
                                        sbXbrl.Append("</" & ChkNullStr(dr(tbl_Field_Name)).Trim & ">")
                                        AppendFinancialValues()
                                        Continue For
                                    End If
                                End If
                            End If
                            ' For the audit-report key the Yes/No text is followed by the
                            ' auditor-report fragment. Continue For then skips the closing line
                            ' below, so this row writes no closing tag of its own.
                            If ChkNullStr(dr(tbl_KeyName)).Trim.ToLower = key_AuditRep.ToLower Then
                                BeforBoardAppAudtrRep()
                                Continue For
                            End If
                        End If
                        sbXbrl.Append("</" & ChkNullStr(dr(tbl_Field_Name)).Trim & ">")
                    End If
                Next
            End If
        End If
        ' The whole document is built in memory first, so nothing reaches PdfPath if an earlier
        ' step throws. File.WriteAllText creates or overwrites the file as UTF-8 text.
        File.WriteAllText(PdfPath, sbXbrl.ToString())
    End Sub
    ''' <summary>
    ''' Writes the fixed abstract fragments strictly in numbered order. The sequence has no data
    ''' dependency, and its order is what ends up in the file.
    ''' </summary>
    Private Sub AppendAbstractBlock()
        sbXbrl.Append(xbrl_Abstract01)
        sbXbrl.Append(xbrl_Abstract02)
        sbXbrl.Append(xbrl_Abstract03)
        sbXbrl.Append(xbrl_Abstract04)
        sbXbrl.Append(xbrl_Abstract05)
        sbXbrl.Append(xbrl_Abstract06)
        sbXbrl.Append(xbrl_Abstract07)
        sbXbrl.Append(xbrl_Abstract08)
        sbXbrl.Append(xbrl_Abstract09)
        sbXbrl.Append(xbrl_Abstract10)
        sbXbrl.Append(xbrl_Abstract11)
        sbXbrl.Append(xbrl_Abstract12)
        sbXbrl.Append(xbrl_Abstract13)
        sbXbrl.Append(xbrl_Abstract14)
        sbXbrl.Append(xbrl_Abstract15)
        sbXbrl.Append(xbrl_Abstract16)
        sbXbrl.Append(xbrl_Abstract17)
        sbXbrl.Append(xbrl_Abstract18)
        sbXbrl.Append(xbrl_Abstract19)
        sbXbrl.Append(xbrl_Abstract20)
        sbXbrl.Append(xbrl_Abstract21)
        sbXbrl.Append(xbrl_Abstract22)
        sbXbrl.Append(xbrl_Abstract23)
        sbXbrl.Append(xbrl_Abstract24)
        sbXbrl.Append(xbrl_Abstract25)
        sbXbrl.Append(xbrl_Abstract26)
        sbXbrl.Append(xbrl_Abstract27)
        sbXbrl.Append(xbrl_Abstract28)
        sbXbrl.Append(xbrl_Abstract29)
        sbXbrl.Append(xbrl_Abstract30)
        sbXbrl.Append(xbrl_Abstract31)
        sbXbrl.Append(xbrl_Abstract32)
        sbXbrl.Append(xbrl_Abstract33)
        sbXbrl.Append(xbrl_Abstract34)
        sbXbrl.Append(xbrl_Abstract35)
        sbXbrl.Append(xbrl_Abstract36)
    End Sub
    ''' <summary>
    ''' Always writes xbrl_AudRepOpen. The three child elements follow only when the first
    ''' board-report row's cChkStatus is 1 and the general table exists. A missing flt_AudRep row
    ''' gives an empty element, not an omitted one, and no closing fragment is written here.
    ''' </summary>
    Private Sub BeforBoardAppAudtrRep()
        sbXbrl.Append(xbrl_AudRepOpen)
        Dim Nature_Of_Security As String
        Dim Nature_Of_Security1 As String = ""
        Nature_Of_Security = ""
        Dim Nature_Of_Security2 As String = ""
        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23ACBrdRpt)) Then
                If dsvalidate.Tables(tbl_form23ACBrdRpt).Rows.Count > cZero Then
                    If vChkNull(dsvalidate.Tables(tbl_form23ACBrdRpt).Rows(cZero)(cChkStatus)) = 1 Then

                        If dsvalidate.Tables(tbl_form23ACGeneral) IsNot Nothing Then
                            Dim row() As DataRow = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_AudRep1)
                            If row.Length > cZero Then
                                Nature_Of_Security = ChkNullStr(row(cZero)(tbl_value))
                            End If
                            Dim row1() As DataRow = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_AudRep2)
                            If row1.Length > cZero Then
                                Nature_Of_Security1 = ChkNullStr(row1(cZero)(tbl_value))
                            End If
                            Dim row2() As DataRow = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_AudRep3)
                            If row2.Length > cZero Then
                                Nature_Of_Security2 = ChkNullStr(row2(cZero)(tbl_value))
                            End If
                            sbXbrl.Append("<EmpDisabilityAct xsi:nil=""false"">" & hndlSpecialChars(Nature_Of_Security) & "</EmpDisabilityAct>")
                            sbXbrl.Append("<EmpDisabilityCmnts xsi:nil=""false"">" & hndlSpecialChars(Nature_Of_Security1) & "</EmpDisabilityCmnts>")
                            sbXbrl.Append("<PlaceOfSig xsi:nil=""false"">" & hndlSpecialChars(Nature_Of_Security2) & "</PlaceOfSig>")
                        End If
                    End If

                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Writes one director block per short-table row, in row order, using each row's index and
    ''' relation to look up details, then pads with blank template blocks. The padding loop runs
    ''' from the short-table row count up to cThird inclusive, so n rows add cThird - n + 1 blank
    ''' blocks and none once n exceeds cThird. A row whose index has no long-table match writes
    ''' nothing but still counts toward n.
    ''' </summary>
    Private Sub AdtRpntDirectLongCurOther()
        Dim nIdx As Integer
        Dim strRelation As String

        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23DirShort)) Then
                For Each drdirector As DataRow In dsvalidate.Tables(tbl_form23DirShort).Rows
                    nIdx = CInt(vChkNull(drdirector(col_DirIdx)))
                    strRelation = ChkNullStr(drdirector(col_Relation))
                    AdtRpntDirectLongRow(nIdx, strRelation)
                Next
            End If
        End If

        ' Padding blocks use the nine template fragments only, with no name, address or relation
        ' values.
        For no As Integer = dsvalidate.Tables(tbl_form23DirShort).Rows.Count To cThird
            sbXbrl.Append(xbrl_Dir01)
            sbXbrl.Append(xbrl_Dir02)
            sbXbrl.Append(xbrl_Dir03)
            sbXbrl.Append(xbrl_Dir04)
            sbXbrl.Append(xbrl_Dir05)
            sbXbrl.Append(xbrl_Dir06)
            sbXbrl.Append(xbrl_Dir07)
            sbXbrl.Append(xbrl_Dir08)
            sbXbrl.Append(xbrl_Dir09)
        Next
    End Sub
    ''' <summary>
    ''' Finds the long-table row with the given index and writes its block. Person name, address,
    ''' state, country and PIN come through the mapping table to the person master, and stay empty
    ''' when either lookup misses. Any exception is swallowed, possibly after part of a block has
    ''' been appended.
    ''' </summary>
    Private Sub AdtRpntDirectLongRow(ByVal idx As Integer, ByVal strRelation As String)
        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23DirLong)) Then
                Try
                    Dim strAddr, strCountry, strFName, strPin, strLName, strState As String
                    Dim drDir() As DataRow = dsvalidate.Tables(tbl_form23DirLong).Select(flt_Idx & idx)
                    If drDir.Length > cZero Then
                        Dim dr As DataRow = drDir(0)
                        strFName = ""
                        strLName = ""
                        strAddr = ""
                        strState = ""
                        strCountry = ""
                        strPin = ""
                        If dsvalidate.Tables(tbl_DirMapping) IsNot Nothing Then
                            Dim drMap() As DataRow = dsvalidate.Tables(tbl_DirMapping).Select(flt_DirMapping & vChkNull(dr(tbl_glcm_cd)))
                            If drMap.Length > cZero Then
                                Dim drPerson() As DataRow = dsvalidate.Tables(tbl_PersonMaster).Select(flt_Code & vChkNull(drMap(0)(col_PersonCode)))
                                If drPerson.Length > cZero Then
                                    strFName = ChkNullStr(drPerson(0)(col_FName)).Trim
                                    strLName = ChkNullStr(drPerson(0)(col_LName)).Trim
                                    strAddr = ChkNullStr(drPerson(0)(col_Addr3)).Trim
                                    strPin = ChkNullStr(drPerson(0)(col_Pin)).Trim
                                    ' Nationality 1 uses a state code and strDefaultCountry. Any
                                    ' other value uses the stored state name and a country looked
                                    ' up from the director row's own nationality, not the person
                                    ' row's.
                                    If vChkNull(drPerson(0)(col_Nationality)) = 1 Then
                                        strState = GetStateCode(CInt(vChkNull(drPerson(0)(col_State))))
                                        strCountry = strDefaultCountry
                                    Else
                                        strState = ChkNullStr(drPerson(0)(col_StateName)).Trim
                                        strCountry = GetCountryName(CInt(vChkNull(dr(col_Nationality))))
                                    End If
                                End If
                            End If
                        End If
                        sbXbrl.Append(xbrl_Dir01)
                        ' Director type 1 writes only the type fragment; any other type also
                        ' writes description and remark elements.
                        If vChkNull(dr(col_DirType)) = 1 Then
                            sbXbrl.Append(xbrl_DirType1)
                        Else
                            sbXbrl.Append(xbrl_DirType2)
                            sbXbrl.Append(xbrl_DirDescOpen & hndlSpecialChars(ChkNullStr(dr(col_Desc))) & xbrl_DirDescClose)
                            sbXbrl.Append(xbrl_DirRemarkOpen & hndlSpecialChars(ChkNullStr(dr(col_Remark))) & xbrl_DirRemarkClose)
                        End If
                        sbXbrl.Append(xbrl_DirNameOpen & hndlSpecialChars(ChkNullStr(dr(col_DirName))) & xbrl_DirNameClose)
                        sbXbrl.Append(xbrl_DirDesigOpen & hndlSpecialChars(ChkNullStr(dr(col_Designation))) & xbrl_DirDesigClose)
                        sbXbrl.Append(xbrl_DirDinOpen & hndlSpecialChars(ChkNullStr(dr(col_Din))) & xbrl_DirDinClose)
                        sbXbrl.Append(xbrl_Dir02)
                        sbXbrl.Append(xbrl_Dir03)
                        sbXbrl.Append(xbrl_FNameOpen & hndlSpecialChars(strFName) & xbrl_FNameClose)
                        sbXbrl.Append(xbrl_LNameOpen & hndlSpecialChars(strLName) & xbrl_LNameClose)
                        sbXbrl.Append(xbrl_Dir05)
                        sbXbrl.Append(xbrl_AddrOpen & hndlSpecialChars(strAddr.Trim) & xbrl_AddrClose)
                        sbXbrl.Append(xbrl_StateOpen & hndlSpecialChars(strState.Trim) & xbrl_StateClose)
                        sbXbrl.Append(xbrl_CountryOpen & hndlSpecialChars(strCountry.Trim) & xbrl_CountryClose)
                        sbXbrl.Append(xbrl_PinOpen & hndlSpecialChars(strPin.Trim) & xbrl_PinClose)
                        sbXbrl.Append(xbrl_Dir08)
                        sbXbrl.Append(xbrl_RelationOpen & hndlSpecialChars(strRelation) & xbrl_RelationClose)
                        sbXbrl.Append(xbrl_Dir09)
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the declared record count from the first board-report row only when its cChkNull
    ''' flag is 1; otherwise, or with no data, returns 0. Example: flag 1 and cNoOfRecord 4 return
    ''' 4, while flag 0 with cNoOfRecord 4 returns 0.
    ''' </summary>
    Private Function BeforBoardAppSecRet() As Integer
        Dim cnt As Integer = 0
        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23ACBrdRpt)) Then
                If dsvalidate.Tables(tbl_form23ACBrdRpt).Rows.Count > cZero Then
                    If vChkNull(dsvalidate.Tables(tbl_form23ACBrdRpt).Rows(cZero)(cChkNull)) = 1 Then
                        cnt = CInt(vChkNull(dsvalidate.Tables(tbl_form23ACBrdRpt).Rows(cZero)(cNoOfRecord)))
                    End If
                End If
            End If
        End If
        Return cnt
    End Function
    ''' <summary>
    ''' A count above 0 implies the board-report table has a row, so the inner guards always pass
    ''' and exactly one charge open/close pair is always written. Charge rows are listed only when
    ''' cChkStatus is also 1; otherwise the pair is empty.
    ''' </summary>
    Private Sub AdtRpntChargeRegesterCharge()
        Dim dtTo, dtFrom As Date
        If BeforBoardAppSecRet() > 0 Then
            If Not IsNothing(dsvalidate) Then
                If Not IsNothing(dsvalidate.Tables(tbl_form23ACBrdRpt)) Then
                    If dsvalidate.Tables(tbl_form23ACBrdRpt).Rows.Count > cZero Then
                        If vChkNull(dsvalidate.Tables(tbl_form23ACBrdRpt).Rows(cZero)(cChkStatus)) = 1 Then
                            sbXbrl.Append(xbrl_ChargeOpen)
                            If dsvalidate.Tables(tbl_form23ACAuditChar).Rows.Count > cZero Then
                                For Each drChargReg As DataRow In dsvalidate.Tables(tbl_form23ACAuditChar).Rows
                                    sbXbrl.Append(xbrl_ChargeIdOpen & ChkNullStr(drChargReg(col_Srno)).Trim & xbrl_ChargeIdClose)
                                    sbXbrl.Append(xbrl_ChargeHolderOpen & hndlSpecialChars(ChkNullStr(drChargReg(col_ChargeHolder))).Trim & xbrl_ChargeHolderClose)
                                    sbXbrl.Append(xbrl_ChargeAmtOpen & ChkNullStr(drChargReg(col_Desc)).Trim & xbrl_ChargeAmtClose)
                                    ' Period type 1 writes from/to dates converted from their
                                    ' stored numbers with DateFormat; type 2 and every other value
                                    ' write one of two fixed nil fragments.
                                    If vChkNull(drChargReg(col_PeriodType)) = 1 Then
                                        sbXbrl.Append(xbrl_PeriodOpen)
                                        dtFrom = NumberToDate(CDec(vChkNull(drChargReg(col_FromDate), "D")))
                                        dtTo = NumberToDate(CDec(vChkNull(drChargReg(col_ToDate), "D")))
                                        sbXbrl.Append(xbrl_FromDateOpen & dtFrom.ToString(DateFormat) & xbrl_FromDateClose)
                                        sbXbrl.Append(xbrl_ToDateOpen & dtTo.ToString(DateFormat) & xbrl_ToDateClose)
                                    ElseIf vChkNull(drChargReg(col_PeriodType)) = 2 Then
                                        sbXbrl.Append(xbrl_PeriodNil1)
                                    Else
                                        sbXbrl.Append(xbrl_PeriodNil2)
                                    End If
                                Next
                            End If
                            sbXbrl.Append(xbrl_ChargeClose)
                        Else
                            sbXbrl.Append(xbrl_ChargeOpen)
                            sbXbrl.Append(xbrl_ChargeClose)
                        End If
                    End If
                End If
            End If
        Else
            sbXbrl.Append(xbrl_ChargeOpen)
            sbXbrl.Append(xbrl_ChargeClose)
        End If
    End Sub
    ''' <summary>
    ''' Writes one fixed-asset block per income row matched by flt_FixAsset, dated from that row,
    ''' then pads with empty blocks from the match count up to cThird inclusive. value counts
    ''' matched income rows whether or not FxAstIntgblCmpnt finds the asset, so a missed lookup
    ''' still reduces the padding.
    ''' </summary>
    Private Sub AudtrRptFxAsetIntgblCmpnt()
        Dim value As Integer = cZero
        Dim drAsset() As DataRow
        Dim dtEvent As Date
        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23IncomeDetail)) Then
                drAsset = dsvalidate.Tables(tbl_form23IncomeDetail).Select(flt_FixAsset)
                For Each dr As DataRow In drAsset
                    ' The event date comes from the income row's tbl_form23IncomeDetail column,
                    ' and the asset index from its Ftr column.
                    dtEvent = NumberToDate(CDec(vChkNull(dr(tbl_form23IncomeDetail), "D")))
                    Me.FxAstIntgblCmpnt(CInt(vChkNull(dr(Ftr))), dtEvent)
                    value += 1
                Next
            End If
        End If
        For no As Integer = value To cThird
            sbXbrl.Append(xbrl_FixAssetOpen)
            sbXbrl.Append(xbrl_FixAssetClose)
        Next
    End Sub
    ''' <summary>
    ''' Builds the address from three parts, adding a space only after a non-empty first or second
    ''' part. Example: "12 Main", "", "Pune" gives "12 Main Pune". The group text comes from
    ''' GetCompanyName, not GetGrpDesc, and the date is the event date passed in by the caller.
    ''' </summary>
    Private Sub FxAstIntgblCmpnt(ByVal idx As Integer, ByVal minterval As Date)
        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23FixAsets)) Then
                Dim strGrp, strAddress As String
                Dim drFix() As DataRow = dsvalidate.Tables(tbl_form23FixAsets).Select(flt_Idx & idx)
                If drFix.Length > cZero Then
                    Dim dr As DataRow = drFix(0)
                    strAddress = ""
                    strGrp = Me.GetCompanyName(CInt(vChkNull(dr(col_GrpCode))))
                    strAddress = IIf(ChkNullStr(dr(col_Address1)).Trim.Length > 0, ChkNullStr(dr(col_Address1)).Trim & " ", "")
                    strAddress = strAddress & IIf(ChkNullStr(dr(col_Address2)).Trim.Length > 0, ChkNullStr(dr(col_Address2)).Trim & " ", "")
                    strAddress &= ChkNullStr(dr(col_Address3)).ToString.Trim
                    sbXbrl.Append(xbrl_FixAssetOpen)
                    sbXbrl.Append(xbrl_FxNameOpen & ChkNullStr(dr(col_Name)).Trim & xbrl_FxNameClose)
                    sbXbrl.Append(xbrl_FxGrpOpen & hndlSpecialChars(strGrp.Trim) & xbrl_FxGrpClose)
                    sbXbrl.Append(xbrl_FxAddrOpen & hndlSpecialChars(strAddress.Trim) & xbrl_FxAddrClose)
                    sbXbrl.Append(xbrl_FxDateOpen & minterval.ToString(DateFormat) & xbrl_FxDateClose)
                    sbXbrl.Append(xbrl_FixAssetClose)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the trimmed company name for the code, or "" when the dataset, table or row is
    ''' missing.
    ''' </summary>
    Private Function GetCompanyName(ByVal nCode As Integer) As String
        Dim strName As String = ""
        If Not IsNothing(dsCompanymaster) Then
            If Not IsNothing(dsCompanymaster.Tables(tbl_CompanyInfo)) Then
                Dim drComp() As DataRow = dsCompanymaster.Tables(tbl_CompanyInfo).Select(flt_Code & nCode)
                If drComp.Length > cZero Then
                    strName = ChkNullStr(drComp(0)(col_CompName)).Trim
                End If
            End If
        End If
        Return strName
    End Function
    ''' <summary>
    ''' Same selection and lookup as the fixed-asset block, but with flt_TaxFixAsset and the tax
    ''' fragments. There is no padding, so zero matches write nothing.
    ''' </summary>
    Private Sub getTaxFixAsetIntgblCmpnt()
        Dim value As Integer = cZero
        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23IncomeDetail)) Then
                Dim drAsset() As DataRow = dsvalidate.Tables(tbl_form23IncomeDetail).Select(flt_TaxFixAsset)
                Dim dtEvent As Date
                For Each dr As DataRow In drAsset
                    dtEvent = NumberToDate(CDec(vChkNull(dr(tbl_form23IncomeDetail), "D")))
                    Me.chktaxFixAstIntgblCmpnt(CInt(vChkNull(dr(Ftr))), dtEvent)
                    value += 1
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirrors FxAstIntgblCmpnt with the tax open/close, name and date fragments. The group and
    ''' address fragments are shared with the fixed-asset block.
    ''' </summary>
    Private Sub chktaxFixAstIntgblCmpnt(ByVal idx As Integer, ByVal minterval As Date)
        If Not IsNothing(dsvalidate) Then
            If Not IsNothing(dsvalidate.Tables(tbl_form23FixAsets)) Then
                Dim strGrp, strAddress As String
                Dim drFix() As DataRow = dsvalidate.Tables(tbl_form23FixAsets).Select(flt_Idx & idx)
                If drFix.Length > cZero Then
                    Dim dr As DataRow = drFix(0)
                    strAddress = ""
                    strGrp = Me.GetCompanyName(CInt(vChkNull(dr(col_GrpCode))))
                    strAddress = IIf(ChkNullStr(dr(col_Address1)).Trim.Length > 0, ChkNullStr(dr(col_Address1)).Trim & " ", "")
                    strAddress = strAddress & IIf(ChkNullStr(dr(col_Address2)).Trim.Length > 0, ChkNullStr(dr(col_Address2)).Trim & " ", "")
                    strAddress &= ChkNullStr(dr(col_Address3)).ToString.Trim
                    sbXbrl.Append(xbrl_TaxOpen)
                    sbXbrl.Append(xbrl_TaxNameOpen & ChkNullStr(dr(col_Name)).Trim & xbrl_TaxNameClose)
                    sbXbrl.Append(xbrl_FxGrpOpen & hndlSpecialChars(strGrp.Trim) & xbrl_FxGrpClose)
                    sbXbrl.Append(xbrl_FxAddrOpen & hndlSpecialChars(strAddress.Trim) & xbrl_FxAddrClose)
                    sbXbrl.Append(xbrl_TaxDateOpen & minterval.ToString(DateFormat) & xbrl_TaxDateClose)
                    sbXbrl.Append(xbrl_TaxClose)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps group codes 1 to 4 to their text; any other code, including 0, gives "".
    ''' </summary>
    Private Function GetGrpDesc(ByVal nGrp As Integer) As String
        Dim strDesc As String = ""
        Select Case nGrp
            Case 1
                strDesc = strGrp1
            Case 2
                strDesc = strGrp2
            Case 3
                strDesc = strGrp3
            Case 4
                strDesc = strGrp4
        End Select
        Return strDesc
    End Function
    ''' <summary>
    ''' Matches the key, trimmed and lower-cased, against each key constant in turn, so the first
    ''' equal constant wins and an unknown key returns "". Fixed-asset keys follow the flt_FxKey
    ''' row's col_RefIdx into the fixed-asset table. Company keys follow the flt_CompKey row into
    ''' company detail, and most flags read the first board-report row.
    ''' </summary>
    Private Function GetFieldText(ByVal strKeyName As String) As String
        Dim strText As String = ""
        Dim strKey As String = strKeyName.Trim.ToLower
        If strKey = key_FxName.Trim.ToLower Then
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACGeneral) IsNot Nothing Then
                    Dim drKey() As DataRow = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_FxKey)
                    If drKey.Length > 0 Then
                        If dsvalidate.Tables(tbl_form23FixAsets) IsNot Nothing Then
                            If dsvalidate.Tables(tbl_form23FixAsets).Rows.Count > 0 Then
                                Dim drFix() As DataRow = dsvalidate.Tables(tbl_form23FixAsets).Select(flt_Idx & vChkNull(drKey(0)(col_RefIdx)))
                                If drFix.Length > 0 Then
                                    strText = ChkNullStr(drFix(0)(col_Name)).Trim
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf strKey = key_FxGrp.Trim.ToLower Then
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACGeneral) IsNot Nothing Then
                    Dim drKey() As DataRow = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_FxKey)
                    If drKey.Length > 0 Then
                        If dsvalidate.Tables(tbl_form23FixAsets) IsNot Nothing Then
                            If dsvalidate.Tables(tbl_form23FixAsets).Rows.Count > 0 Then
                                Dim drFix() As DataRow = dsvalidate.Tables(tbl_form23FixAsets).Select(flt_Idx & vChkNull(drKey(0)(col_RefIdx)))
                                If drFix.Length > 0 Then
                                    strText = Me.GetGrpDesc(CInt(vChkNull(drFix(0)(col_GrpCode))))
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf strKey = key_Comp1.Trim.ToLower Then
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACGeneral) IsNot Nothing Then
                    Dim drKey() As DataRow = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_CompKey)
                    If drKey.Length > 0 Then
                        If dsCompanymaster.Tables(tbl_CompanyDetail) IsNot Nothing Then
                            If dsCompanymaster.Tables(tbl_CompanyDetail).Rows.Count > 0 Then
                                Dim drComp() As DataRow = dsCompanymaster.Tables(tbl_CompanyDetail).Select(flt_Idx & vChkNull(drKey(0)(col_RefIdx)))
                                If drComp.Length > 0 Then
                                    strText = vChkNull(drComp(0)(col_Comp1), cTypeStr).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf strKey = key_Comp2.Trim.ToLower Then
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACGeneral) IsNot Nothing Then
                    Dim drKey() As DataRow = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_CompKey)
                    If drKey.Length > 0 Then
                        If dsCompanymaster.Tables(tbl_CompanyDetail) IsNot Nothing Then
                            If dsCompanymaster.Tables(tbl_CompanyDetail).Rows.Count > 0 Then
                                Dim drComp() As DataRow = dsCompanymaster.Tables(tbl_CompanyDetail).Select(flt_Idx & vChkNull(drKey(0)(col_RefIdx)))
                                If drComp.Length > 0 Then
                                    strText = vChkNull(drComp(0)(col_Comp2), cTypeStr).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf strKey = key_Comp3.Trim.ToLower Then
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACGeneral) IsNot Nothing Then
                    Dim drKey() As DataRow = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_CompKey)
                    If drKey.Length > 0 Then
                        If dsCompanymaster.Tables(tbl_CompanyDetail) IsNot Nothing Then
                            If dsCompanymaster.Tables(tbl_CompanyDetail).Rows.Count > 0 Then
                                Dim drComp() As DataRow = dsCompanymaster.Tables(tbl_CompanyDetail).Select(flt_Idx & vChkNull(drKey(0)(col_RefIdx)))
                                If drComp.Length > 0 Then
                                    strText = vChkNull(drComp(0)(col_Comp3), cTypeStr).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf strKey = key_Category.Trim.ToLower Then
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACBrdRpt) IsNot Nothing Then
                    If dsvalidate.Tables(tbl_form23ACBrdRpt).Rows.Count > 0 Then
                        ' Category text comes from the first board-report row's col_Type passed
                        ' through GetCategoryName.
                        strText = GetCategoryName(CInt(vChkNull(dsvalidate.Tables(tbl_form23ACBrdRpt).Rows(0)(col_Type))))
                    End If
                End If
            End If
        ElseIf strKey = key_UserName.Trim.ToLower Then
            ' The user name is returned as is and does not depend on any dataset.
            strText = CurrentUserName
        ElseIf strKey = col_Info1.Trim.ToLower Then
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACBrdRpt) IsNot Nothing Then
                    If dsvalidate.Tables(tbl_form23ACBrdRpt).Rows.Count > 0 Then
                        strText = ChkNullStr(dsvalidate.Tables(tbl_form23ACBrdRpt).Rows(0)(col_Info1)).Trim
                    End If
                End If
            End If
        ElseIf strKey = col_Info2.Trim.ToLower Then
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACBrdRpt) IsNot Nothing Then
                    If dsvalidate.Tables(tbl_form23ACBrdRpt).Rows.Count > 0 Then
                        strText = ChkNullStr(dsvalidate.Tables(tbl_form23ACBrdRpt).Rows(0)(col_Info2)).Trim
                    End If
                End If
            End If
        ElseIf strKey = key_RegOffice.Trim.ToLower Then
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACBrdRpt) IsNot Nothing Then
                    If dsvalidate.Tables(tbl_Office) IsNot Nothing Then
                        Dim drOffice() As DataRow = dsvalidate.Tables(tbl_Office).Select(flt_Office & dsvalidate.Tables(tbl_form23ACBrdRpt).Rows(0)(tbl_glcm_cd))
                        If drOffice.Length > 0 Then
                            strText = ChkNullStr(drOffice(0)(col_OfficeName))
                        End If
                    End If
                End If
            End If
        ElseIf strKey = key_AuditRep.Trim.ToLower Then
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACBrdRpt) IsNot Nothing Then
                    If dsvalidate.Tables(tbl_form23ACBrdRpt).Rows.Count > 0 Then
                        If vChkNull(dsvalidate.Tables(tbl_form23ACBrdRpt).Rows(0)(cChkStatus)) = 1 Then
                            strText = strYes
                        Else
                            strText = strNo
                        End If
                    End If
                End If
            End If
        ElseIf strKey = key_ChkNull.Trim.ToLower Then
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACBrdRpt) IsNot Nothing Then
                    If dsvalidate.Tables(tbl_form23ACBrdRpt).Rows.Count > 0 Then
                        If vChkNull(dsvalidate.Tables(tbl_form23ACBrdRpt).Rows(0)(cChkNull)) = 1 Then
                            strText = strYes
                        Else
                            strText = strNo
                        End If
                    End If
                End If
            End If
        ElseIf strKey = key_Always.Trim.ToLower Then
            ' This key always yields Yes, whatever the data.
            strText = strYes
        ElseIf strKey = key_Financial.Trim.ToLower Then
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACBrdRpt) IsNot Nothing Then
                    If dsvalidate.Tables(tbl_form23ACBrdRpt).Rows.Count > 0 Then
                        ' The financial flag reuses the col_Index column of the board-report row.
                        ' GenerateXml relies on this Yes to inject AppendFinancialValues.
                        If vChkNull(dsvalidate.Tables(tbl_form23ACBrdRpt).Rows(0)(col_Index)) = 1 Then
                            strText = strYes
                        Else
                            strText = strNo
                        End If
                    End If
                End If
            End If
        ElseIf strKey = key_DueDate.Trim.ToLower Then
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACGeneral) IsNot Nothing Then
                    Dim drDue() As DataRow = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_DueDate)
                    If drDue.Length > 0 Then
                        Dim dtDue As Date = NumberToDate(CDec(vChkNull(drDue(0)(tbl_value), "D")))
                        ' The due date is the stored date plus cDueDays, formatted with
                        ' DateFormat; no flt_DueDate row gives "".
                        dtDue = dtDue.AddDays(cDueDays)
                        strText = dtDue.ToString(DateFormat)
                    End If
                End If
            End If
        ElseIf strKey = key_DirCount.Trim.ToLower Then
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23DirLong) IsNot Nothing Then
                    If dsvalidate.Tables(tbl_form23DirLong).Rows.Count > 0 Then
                        strText = CStr(dsvalidate.Tables(tbl_form23DirLong).Rows.Count)
                    End If
                End If
            End If
        ElseIf strKey = key_Address.Trim.ToLower Then
            ' Joins the non-empty address lines and city, each followed by strSep. State and
            ' country are always appended even if they resolve to empty, and the text ends with a
            ' space and the PIN. Example: lines "A", "" and "C" with city "X" give A, C, X and the
            ' state each followed by strSep, then the country, a space and the PIN.
            If dsvalidate IsNot Nothing Then
                If dsvalidate.Tables(tbl_form23ACBrdRpt) IsNot Nothing Then
                    If dsvalidate.Tables(tbl_Office) IsNot Nothing Then
                        Dim drOffice() As DataRow = dsvalidate.Tables(tbl_Office).Select(flt_Office & dsvalidate.Tables(tbl_form23ACBrdRpt).Rows(0)(tbl_glcm_cd))
                        If drOffice.Length > 0 Then
                            If ChkNullStr(drOffice(0)(col_Addr1)).Trim.Length > 0 Then
                                strText = ChkNullStr(drOffice(0)(col_Addr1)).Trim & strSep
                            End If
                            If ChkNullStr(drOffice(0)(col_Addr2)).Trim.Length > 0 Then
                                strText = strText & ChkNullStr(drOffice(0)(col_Addr2)).Trim & strSep
                            End If
                            If ChkNullStr(drOffice(0)(col_Addr3)).Trim.Length > 0 Then
                                strText = strText & ChkNullStr(drOffice(0)(col_Addr3)).Trim & strSep
                            End If
                            If ChkNullStr(drOffice(0)(col_City)).Trim.Length > 0 Then
                                strText = strText & ChkNullStr(drOffice(0)(col_City)).Trim & strSep
                            End If
                            strText = strText & GetStateName(CInt(vChkNull(drOffice(0)(col_State)))).Trim & strSep
                            strText = strText & GetCountryName(CInt(vChkNull(drOffice(0)(col_Country)))).Trim & " "
                            strText &= ChkNullStr(drOffice(0)(col_Pin)).Trim
                        End If
                    End If
                End If
            End If
        End If
        Return strText
    End Function
    ''' <summary>
    ''' Dispatches on table name; each branch reads the first row whose key matches and formats it
    ''' by value type, and unmatched tables, keys or types return "". Type 1 formats differently per
    ''' table. The general table gives CStr of the Double, so 1234.5 becomes "1234.5", while the
    ''' balance sheet and audit tables give "#,##0.00", so "1,234.50".
    ''' </summary>
    Private Function GetTableValue(ByVal strTable As String, ByVal strKey As String, ByVal nValueType As Integer, ByVal nColIdx As Integer) As String
        Dim strValue As String = ""
        If dsvalidate IsNot Nothing Then
            If strTable.Trim = tbl_form23ACGeneral.Trim Then
                If dsvalidate.Tables(tbl_form23ACGeneral) IsNot Nothing Then
                    Dim drGen() As DataRow = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_GenKey & strKey & "'")
                    If drGen.Length > 0 Then
                        If nValueType = 1 Then
                            Dim nValue As Double = CDbl(vChkNull(drGen(0)(tbl_value), "D"))
                            strValue = CStr(nValue)
                        ElseIf nValueType = 2 Then
                            strValue = CStr(vChkNull(drGen(0)(tbl_value), cTypeStr))
                        ElseIf nValueType = 3 Then
                            If vChkNull(drGen(0)(tbl_value)) = 1 Then
                                strValue = strYes
                            Else
                                strValue = strNo
                            End If
                        ElseIf nValueType = 4 Then
                            ' Type 4 treats a stored value of 0 or less as no date and returns "".
                            If vChkNull(drGen(0)(tbl_value)) > 0 Then
                                strValue = NumberToDate(CDec(vChkNull(drGen(0)(tbl_value), "D"))).ToString(DateFormat)
                            End If
                        ElseIf nValueType = 5 Then
                            ' Type 5 goes through CInt, which rounds halves to even: 2.5 gives 2
                            ' and 3.5 gives 4.
                            Dim nNumber As Integer = CInt(vChkNull(drGen(0)(tbl_value)))
                            strValue = nNumber.ToString
                        End If
                    End If
                End If
            End If
            If strTable.Trim = tbl_form23ACBalanceSheet.Trim Then
                If dsvalidate.Tables(tbl_form23ACBalanceSheet) IsNot Nothing Then
                    Dim drBal() As DataRow = dsvalidate.Tables(tbl_form23ACBalanceSheet).Select("Cc_Glcm='" & strKey & "'")
                    If drBal.Length > 0 Then
                        ' On the balance sheet, value type 4 returns "" because its branch is
                        ' empty.
                        If nValueType = 1 Then
                            Dim nValue As Double = CDbl(vChkNull(drBal(0)("CUValue"), "D"))
                            strValue = nValue.ToString("#,##0.00")
                        ElseIf nValueType = 2 Then
                            strValue = CStr(vChkNull(drBal(0)(col_Desc), cTypeStr))
                        ElseIf nValueType = 3 Then
                            If vChkNull(drBal(0)("CUValue")) = 1 Then
                                strValue = strYes
                            Else
                                strValue = strNo
                            End If
                        ElseIf nValueType = 4 Then
                        ElseIf nValueType = 5 Then
                            strValue = CInt(vChkNull(drBal(0)("CUValue"))).ToString
                        End If
                    End If
                End If
            End If
            If strTable.Trim = tbl_form23FIAuditSts.Trim Then
                If dsvalidate.Tables(tbl_form23FIAuditSts) IsNot Nothing Then
                    Dim drAudit() As DataRow = dsvalidate.Tables(tbl_form23FIAuditSts).Select("Cc_Glcm='" & strKey & "'")
                    ' Audit status supports only value type 1. nColIdx 1, 2 and 3 pick the
                    ' current, previous and total columns, and anything else returns "".
                    If drAudit.Length > 0 AndAlso nValueType = 1 Then
                        If nColIdx = 1 Then
                            Dim nValue As Double = CDbl(vChkNull(drAudit(0)(cValue), "D"))
                            strValue = nValue.ToString("#,##0.00")
                        ElseIf nColIdx = 2 Then
                            Dim nValue As Double = CDbl(vChkNull(drAudit(0)(pValue), "D"))
                            strValue = nValue.ToString("#,##0.00")
                        ElseIf nColIdx = 3 Then
                            Dim nValue As Double = CDbl(vChkNull(drAudit(0)(cTotValue), "D"))
                            strValue = nValue.ToString("#,##0.00")
                        End If
                    End If
                End If
            End If
            ' Detail lookups return the description whatever the value type.
            If strTable.Trim = tbl_form23ACDetail.Trim Then
                If dsvalidate.Tables(tbl_form23ACDetail) IsNot Nothing Then
                    Dim drDetail() As DataRow = dsvalidate.Tables(tbl_form23ACDetail).Select("Cc_Glcm='" & strKey & "'")
                    If drDetail.Length > 0 Then
                        strValue = CStr(vChkNull(drDetail(0)(col_Desc), cTypeStr))
                    End If
                End If
            End If
        End If
        Return strValue
    End Function
    ''' <summary>
    ''' For every DSC layout row with IsValue = 1, writes a current-year and a previous-year element
    ''' named by the row's tag columns. Each value is the year's CUValue sum for the row's account,
    ''' scaled by 10^|mdl_Decimal| and formatted "#,##0.00". Example: mdl_Decimal -5 and a sum of
    ''' 2.5 give 250,000.00. The previous-year element carries a value only when the flt_PrevYear
    ''' flag is 1; otherwise it is written with xbrl_NilBody.
    ''' </summary>
    Private Sub AppendFinancialValues()
        Dim drPrev() As DataRow
        Dim blnPrevYear As Boolean = False
        drPrev = dsvalidate.Tables(tbl_form23ACGeneral).Select(flt_PrevYear)
        If drPrev.Length > 0 Then
            If vChkNull(drPrev(0)(tbl_value)) = 1 Then
                blnPrevYear = True
            End If
        End If
        Dim nCurValue, nPrevValue As Double
        ' Rows with IsValue other than 1 write nothing, and accounts with no balance-sheet rows
        ' for a year write 0.00.
        For Each drDSC As DataRow In dsdetailDSC.Tables(tbl_Form23ACDSC).Rows
            If vChkNull(drDSC(col_IsValue)) = 1 Then
                nCurValue = 0
                nPrevValue = 0
                If dsvalidate IsNot Nothing Then
                    If dsvalidate.Tables(tbl_form23BalanceSheet) IsNot Nothing Then
                        ' An exception leaves any value not yet computed at 0, so a failure on the
                        ' previous year still writes the current value.
                        Try
                            ' flt_Year completes the filter after the account code, with the year
                            ' appended.
                            Dim drCur() As DataRow = dsvalidate.Tables(tbl_form23BalanceSheet).Select("Glcm_CD='" & ChkSingleQuote(ChkNullStr(drDSC(tbl_glcm_cd))).Trim & flt_Year & yearc)
                            If drCur.Length > 0 Then
                                nCurValue = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute("SUM(CUValue)", "Glcm_CD='" & ChkSingleQuote(ChkNullStr(drDSC(tbl_glcm_cd))).Trim & flt_Year & yearc), "D"))
                                ' Scaling runs after summation; with mdl_Decimal 0 the factor is
                                ' 10^0 = 1.
                                nCurValue *= Math.Pow(10, Math.Abs(mdl_Decimal))
                            End If
                            Dim drPrevYear() As DataRow = dsvalidate.Tables(tbl_form23BalanceSheet).Select("Glcm_CD='" & ChkSingleQuote(ChkNullStr(drDSC(tbl_glcm_cd))).Trim & flt_Year & yearp)
                            If drPrevYear.Length > 0 Then
                                nPrevValue = CDbl(vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute("SUM(CUValue)", "Glcm_CD='" & ChkSingleQuote(ChkNullStr(drDSC(tbl_glcm_cd))).Trim & flt_Year & yearp), "D"))
                                nPrevValue *= Math.Pow(10, Math.Abs(mdl_Decimal))
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    ' Written only inside the dsvalidate IsNot Nothing branch, so with no dataset
                    ' nothing is written for the row.
                    sbXbrl.Append("<" & ChkNullStr(drDSC(col_CYTag)).Trim & ">" & nCurValue.ToString("#,##0.00") & "</" & ChkNullStr(drDSC(col_CYTag)).Trim & ">")
                    If blnPrevYear Then
                        sbXbrl.Append("<" & ChkNullStr(drDSC(col_PYTag)).Trim & ">" & nPrevValue.ToString("#,##0.00") & "</" & ChkNullStr(drDSC(col_PYTag)).Trim & ">")
                    Else
                        sbXbrl.Append("<" & ChkNullStr(drDSC(col_PYTag)).Trim & xbrl_NilBody & ChkNullStr(drDSC(col_PYTag)).Trim & ">")
                    End If
                End If
            End If
        Next
    End Sub
    ''validate data from last return
    Public Function ValidatedataWithLastreturn() As Boolean
        ' Compares against the last return only when the check-modify table has rows; otherwise it
        ' returns False without adding a warning. Though Public, it depends on the datasets loaded
        ' by Validate.
        ValidatedataWithLastreturn = False
        If dsvalidate.Tables(tbl_GenC_checkmodifybs) IsNot Nothing Then
            If dsvalidate.Tables(tbl_GenC_checkmodifybs).Rows.Count > cZero Then
                ValidatedataWithLastreturn = ChkCurrentYearBalSht()
            End If
        End If

    End Function
    ''verify current year balancesheet data with latest retun data
    Private Function ChkCurrentYearBalSht() As Boolean
        ' Starts True and turns False on the first account whose previous-year sum differs from
        ' the last-return sum. It stays True when the last-return table is missing.
        ChkCurrentYearBalSht = True

        If dsvalidate.Tables(tbl_Form23ACyrbysh) IsNot Nothing Then
            Dim nvalue_cy1 As Double = 0
            Dim nvalue_cy2 As Double = 0

            ' Only DSC rows with Glcm_ROW_SEQ '1' or '12' are compared, sorted by that column.
            Dim Quary() As Data.DataRow = dsdetailDSC.Tables(tbl_Form23ACDSC).Select("Glcm_ROW_SEQ = '12' OR Glcm_ROW_SEQ = '1'", "Glcm_ROW_SEQ")

            For Each drowz As Data.DataRow In Quary
                ' An exception in either Compute skips that account rather than failing the
                ' comparison.
                Try
                    nvalue_cy1 = vChkNull(dsvalidate.Tables(tbl_form23BalanceSheet).Compute("SUM(CUValue)", "Glcm_CD='" & ChkSingleQuote(drowz(tbl_glcm_cd)).Trim & "' AND Glcm_Year=" & yearp), "D")
                Catch ex As Exception
                    Continue For
                End Try
                Try
                    nvalue_cy2 = vChkNull(dsvalidate.Tables(tbl_Form23ACyrbysh).Compute("SUM(CUValue)", "Glcm_CD='" & ChkSingleQuote(drowz(tbl_glcm_cd)).Trim & "'"), "D")
                Catch ex As Exception
                    Continue For
                End Try
                ' Compares the two-decimal formatted strings, so differences below the second
                ' decimal vanish. 100.004 and 100.001 both format as 100.00 and match, while
                ' 100.00 and 100.01 do not.
                If nvalue_cy1.ToString("#,##0.00") <> nvalue_cy2.ToString("#,##0.00") Then
                    ChkCurrentYearBalSht = False
                    Exit For
                End If
            Next
        End If
        ' The mismatch is recorded as a warning in Summary, not ErrorSummary, and is tagged with
        ' the last-year balance-sheet form.
        If ChkCurrentYearBalSht = False Then
            Dim objerr As New Form23ACErrList
            objerr.Message = "Warning: The Reports detected that you have modified the last financial year results. Please review modified information and take appropriate action"
            objerr.MessageType = cZero
            objerr.frmName = frm23ACLastYearBS
            Dim i As Integer = objsuccessList.Add(objerr)

        End If
    End Function

End Class
