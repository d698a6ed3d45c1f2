Imports System.Text
Imports System.IO
Imports W23ACBLL
Imports WebControlCS

''' <summary>
''' Writes the Form 23ACA XML and validates its source data. Validate must run before
''' GenerateXml, because only Validate (through FetchAllData) loads the datasets that the writer
''' reads. Validation results collect in ErrorSummary and Summary. GenerateXml walks the layout
''' rows in table order and appends the markup to one StringBuilder, then writes that text to
''' disk in a single call.
''' </summary>
Public Class cls_Generatexml_Form23ACA

    ''' <summary>
    ''' Created once in the constructor and never cleared. Every Append from GenerateXml and its
    ''' helpers lands here, so a second GenerateXml call on the same instance writes the earlier
    ''' text again, followed by the new text.
    ''' </summary>
    Dim _strBuilder As StringBuilder
    ''' <summary>
    ''' The financial year given to the constructor. It picks the layout year, the data to load,
    ''' and the year filters applied to PL_GR_DTL.
    ''' </summary>
    Dim _nCurrYear As Integer
    ''' <summary>
    ''' Always one less than _nCurrYear. It filters the previous-year rows of PL_GR_DTL in
    ''' validation and in presentation output.
    ''' </summary>
    Dim _nPrevYear As Integer
    ''' <summary>
    ''' The element layout, one row per XML step. It also supplies the AUDITOR_INFO table that
    ''' the FIRSTNAME, SURNAME and DESIGNATION keys read.
    ''' </summary>
    Dim _dsxmlstructmas As DataSet
    ''' <summary>
    ''' The form's figures, split into named tables such as Form23ACA, PL_GR, PL_GR_DTL,
    ''' PL_TABLE5_dtl, CAP_ACC_STRU and Audit. Nearly every getter tests it for Nothing, because
    ''' it stays Nothing until FetchAllData has run.
    ''' </summary>
    Dim _dsB_xmldata As DataSet
    ''' <summary>
    ''' Presentation rows fetched under the key FORM_23ACA. Create_PresentationData turns each
    ''' flagged row into one or two amount elements.
    ''' </summary>
    Dim _dsPresentationdata As DataSet
    Dim _lang As String
    ''' <summary>
    ''' Holds Form23ACErrList entries that carry a frmName. These point the user to the input
    ''' form to correct, for example P_L_STRU when the income-structure data cannot be read.
    ''' </summary>
    Dim _ErrorSummary As ArrayList
    ''' <summary>
    ''' Holds Form23ACErrList entries with CYear and optionally PYear figures, for the user to
    ''' compare. Entries are only ever added, so repeated Validate calls add further entries.
    ''' </summary>
    Dim _Summary As ArrayList
    ''' <summary>
    ''' The power of ten that Create_PresentationData multiplies amounts by, through
    ''' Math.Pow(10, Abs(mdl_Decimal)). It starts at 0, which gives a factor of 1. fetchMdlUnit
    ''' replaces it only when MDL_CURRENCY holds one of the mapped codes.
    ''' </summary>
    Public mdl_Decimal As Integer
    Private _nIsFix As Boolean

    ''' <summary>
    ''' Stores the year pair and creates empty collections. No data is loaded here. For FYear
    ''' 2016, _nPrevYear becomes 2015 and mdl_Decimal is 0 until fetchMdlUnit runs.
    ''' </summary>
    Public Sub New(ByVal FYear As Integer)
        mdl_Decimal = 0
        _strBuilder = New StringBuilder
        _nCurrYear = FYear
        _nPrevYear = FYear - 1
        _ErrorSummary = New ArrayList
        _Summary = New ArrayList
    End Sub
    ''' <summary>
    ''' Returns the list instance itself, not a copy, so a caller holding it sees entries that
    ''' later calls add.
    ''' </summary>
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return _ErrorSummary
        End Get
    End Property
    ''' <summary>
    ''' Like ErrorSummary, this is the live list. Read it after Validate to get the figures that
    ''' CheckWithFormDtl and validationSec1 collected.
    ''' </summary>
    Public ReadOnly Property Summary() As ArrayList
        Get
            Return _Summary
        End Get
    End Property
    ''' <summary>
    ''' Loads all three datasets and then derives mdl_Decimal. fetchMdlUnit has to come last,
    ''' because it reads the Audit table of _dsB_xmldata, which is filled here.
    ''' </summary>
    Private Sub FetchAllData()

        Dim oclsXmlStructure As New XmlStructureMas_BLL

        ' The layout year is capped at 2014: any year from 2015 on reuses the 2014 layout. For
        ' example, FY 2017 loads the 2014 structure and FY 2013 loads its own.
        If _nCurrYear >= 2015 Then
            _dsxmlstructmas = oclsXmlStructure.GetData_XmlStructure_Form23ACA(2014)
        Else
            _dsxmlstructmas = oclsXmlStructure.GetData_XmlStructure_Form23ACA(_nCurrYear)
        End If

        oclsXmlStructure = Nothing

        Dim bll As Presentation_BLL
        Dim oclsXmlBl As XMLdata_BLL
        oclsXmlBl = New XMLdata_BLL

        ' The figures are always fetched for the real year, even when the layout year was
        ' capped above.
        _dsB_xmldata = oclsXmlBl.GetData_Form23ACA_Gen(_nCurrYear, GlobFlag)

        oclsXmlBl = Nothing

        bll = New Presentation_BLL
        ' The presentation rows use the same year and GlobFlag as the data fetch, so both
        ' datasets describe the same filing.
        _dsPresentationdata = bll.GetdataPDFGeneration("FORM_23ACA", _nCurrYear, GlobFlag)
        bll = Nothing
        fetchMdlUnit()

    End Sub
    ''' <summary>
    ''' Maps MDL_CURRENCY from the first Audit row to an exponent. Codes 1 and 2 give 3, code 3
    ''' gives 5, code 4 gives 4, code 5 gives 5, code 6 gives 7 and code 7 gives 6. Any other
    ''' code, a missing table or an empty table leaves mdl_Decimal as it was.
    ''' </summary>
    Private Sub fetchMdlUnit()

        If Not _dsB_xmldata Is Nothing Then
            If Not _dsB_xmldata.Tables("Audit") Is Nothing Then
                If _dsB_xmldata.Tables("Audit").Rows.Count > 0 Then
                    ' Each branch calls UtilsDecimal again on the same cell, so the first
                    ' matching code wins. For example, code 6 sets mdl_Decimal to 7, and
                    ' presentation amounts are then multiplied by 10,000,000.
                    If UtilsDecimal(_dsB_xmldata.Tables("Audit").Rows(0)("MDL_CURRENCY"), "BOOL") = 1 Or UtilsDecimal(_dsB_xmldata.Tables("Audit").Rows(0)("MDL_CURRENCY"), "BOOL") = 2 Then
                        mdl_Decimal = 3
                    ElseIf UtilsDecimal(_dsB_xmldata.Tables("Audit").Rows(0)("MDL_CURRENCY"), "BOOL") = 3 Then
                        mdl_Decimal = 5
                    ElseIf UtilsDecimal(_dsB_xmldata.Tables("Audit").Rows(0)("MDL_CURRENCY"), "BOOL") = 4 Then
                        mdl_Decimal = 4
                    ElseIf UtilsDecimal(_dsB_xmldata.Tables("Audit").Rows(0)("MDL_CURRENCY"), "BOOL") = 5 Then
                        mdl_Decimal = 5
                    ElseIf UtilsDecimal(_dsB_xmldata.Tables("Audit").Rows(0)("MDL_CURRENCY"), "BOOL") = 6 Then
                        mdl_Decimal = 7
                    ElseIf UtilsDecimal(_dsB_xmldata.Tables("Audit").Rows(0)("MDL_CURRENCY"), "BOOL") = 7 Then
                        mdl_Decimal = 6
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Drives the output from the layout rows in their table order, so the table's order alone
    ''' decides nesting. Every opening row needs a matching closing row later on. If Validate
    ''' has not run, the layout is Nothing and the file holds only the XML declaration.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)

        ' The declaration is appended before any check, so the file always starts with it,
        ' even when no layout is available.
        _strBuilder.Append("<?xml version=""1.0"" encoding=""utf-8""?>")
        If Not _dsxmlstructmas Is Nothing Then
            If Not _dsxmlstructmas.Tables("xmlstructure_mas") Is Nothing Then

                Dim dr_form As DataRow
                Dim drl() As DataRow
                ' XML_DATA_TYPE chooses the action for each row: 1 opens an element, 2 closes
                ' one, and 3 writes a complete element with a value. Rows with any other type
                ' add nothing.
                For Each dr_form In _dsxmlstructmas.Tables("xmlstructure_mas").Rows
                    ' Deduction34a is skipped when the B04 row of Form23ACA has FY_CUR equal
                    ' to 1. This is the same test Create_PresentationData uses to decide
                    ' whether to write previous-year amounts.
                    If UtilsDecimal(dr_form.Item("XML_ELE_NAME"), "TEXT").ToString.Trim() = "Deduction34a" Then
                        drl = _dsB_xmldata.Tables("Form23ACA").Select("GR_ID = 'B04'")
                        If drl.Length > 0 AndAlso UtilsDecimal(drl(0)("FY_CUR"), "BOOL") = 1 Then
                            Continue For
                        End If
                    End If
                    If UtilsDecimal(dr_form.Item("XML_DATA_TYPE"), "BOOL") = 1 Then
                        ' ProfitGains is not opened from the layout. Create_B01_8 writes whole
                        ' ProfitGains blocks, including their closing tags.
                        If UtilsDecimal(dr_form.Item("XML_ELE_NAME"), "TEXT").ToString.Trim() = "ProfitGains" Then
                            Create_B01_8()
                        Else
                            ' The element name and the optional attribute text are trimmed and
                            ' appended as stored, and the tag is closed with a bare '>'.
                            _strBuilder.Append("<" & NullToString(dr_form.Item("XML_ELE_NAME")).Trim())
                            If UtilsDecimal(dr_form.Item("HAS_ATTR"), "BOOL") = 1 Then
                                _strBuilder.Append(" " & NullToString(dr_form.Item("XML_ATTR")).Trim())
                            End If
                            _strBuilder.Append(">")
                        End If
                    ElseIf UtilsDecimal(dr_form.Item("XML_DATA_TYPE"), "BOOL") = 2 Then
                        ' Closing the period element is the hook for the fixed Audit block, so
                        ' that block always follows the period element's closing tag.
                        If UtilsDecimal(dr_form.Item("XML_ELE_NAME"), "TEXT").ToString.Trim() = "period" Then
                            _strBuilder.Append("")
                            _strBuilder.Append("</" & NullToString(dr_form.Item("XML_ELE_NAME")).Trim() & ">")
                            _strBuilder.Append("")
                            Create_B02_Audit()
                        Else
                            _strBuilder.Append("</" & NullToString(dr_form.Item("XML_ELE_NAME")).Trim() & ">")
                        End If
                    ElseIf UtilsDecimal(dr_form.Item("XML_DATA_TYPE"), "BOOL") = 3 Then
                        ' When GetIsFix returns False, these four value elements are left out
                        ' entirely. Continue moves past the opening tag as well, so no
                        ' unmatched tag is written.
                        If (NullToString(dr_form.Item("XML_ELE_NAME")).Trim() = "Audit" Or NullToString(dr_form.Item("XML_ELE_NAME")).Trim() = "PartA-BS" Or NullToString(dr_form.Item("XML_ELE_NAME")).Trim() = "Deduction34a" Or NullToString(dr_form.Item("XML_ELE_NAME")).Trim() = "PartA-OI") AndAlso Not GetIsFix() Then
                            Continue For
                        End If
                        _strBuilder.Append("<" & NullToString(dr_form.Item("XML_ELE_NAME")).Trim())
                        If UtilsDecimal(dr_form.Item("HAS_ATTR"), "BOOL") = 1 Then
                            _strBuilder.Append(" " & NullToString(dr_form.Item("XML_ATTR")).Trim())
                        End If
                        _strBuilder.Append(">")
                        ' XML_DATA_TYPE_SUB chooses the value source. Sub-type 1 writes the
                        ' XMLSTRBOOL text literally. Sub-type 2 looks up a dataset cell
                        ' through GetDBData. Sub-type 3 asks GetDBValue for the key held in
                        ' XMLSTRBOOL. Any other sub-type writes an empty element.
                        If UtilsDecimal(dr_form.Item("XML_DATA_TYPE_SUB"), "BOOL") = 1 Then
                            _strBuilder.Append(UtilsDecimal(NullToString(dr_form.Item("XMLSTRBOOL"))))
                        ElseIf UtilsDecimal(dr_form.Item("XML_DATA_TYPE_SUB"), "BOOL") = 2 Then
                            ' For GetDBData, XMLSTRDEC_BASIS_AY names the table, XMLSTRBOOL is
                            ' the row filter, the NAVRATION_ROW value is the format type, and
                            ' NAVRATION_COL chooses the column.
                            _strBuilder.Append(UtilsDecimal(GetDBData(NullToString(dr_form.Item("XMLSTRDEC_BASIS_AY")), NullToString(dr_form.Item("XMLSTRBOOL")), CInt(UtilsDecimal(dr_form.Item("XMLSTRDEC_NAVRATION_ROW"), "BOOL")), CInt(UtilsDecimal(dr_form.Item("XMLSTRDEC_NAVRATION_COL"), "BOOL")))))
                        ElseIf UtilsDecimal(dr_form.Item("XML_DATA_TYPE_SUB"), "BOOL") = 3 Then
                            _strBuilder.Append(UtilsDecimal(GetDBValue(NullToString(dr_form.Item("XMLSTRBOOL")))))
                            ' When the GET_IsFic key returns "true" and GetIsFix also holds,
                            ' the presentation amounts are written right after this element.
                            If GetIsFix() Then
                                If NullToString(dr_form.Item("XMLSTRBOOL")).Trim().ToLower() = "GET_IsFic".ToLower() Then
                                    If UtilsDecimal(GetDBValue(NullToString(dr_form.Item("XMLSTRBOOL")))) = "true" Then
                                        ' The closing tag is written here, before the amounts,
                                        ' and Continue then skips the closing append below.
                                        ' Without the Continue, the element would be closed
                                        ' twice.
                                        _strBuilder.Append("</" & NullToString(dr_form.Item("XML_ELE_NAME")).Trim() & ">")
                                        Create_PresentationData()
                                        Continue For
                                    End If
                                End If
                            End If
                        End If
                        ' This is the normal closing tag for every type-3 row that did not
                        ' take the GET_IsFic path.
                        _strBuilder.Append("</" & NullToString(dr_form.Item("XML_ELE_NAME")).Trim() & ">")
                    End If
                Next
            End If
        End If

        ' The whole document is written in one call, which replaces any existing file at
        ' PdfPath.
        File.WriteAllText(PdfPath, _strBuilder.ToString)
    End Sub
    ''' <summary>
    ''' Writes a fixed block of currency-unit label elements, followed by the Sign Date value.
    ''' Only the date depends on the data: GetDBValue derives it from FY_CUR of the Form23ACA
    ''' rows.
    ''' </summary>
    Private Sub Create_B02_Audit()
        _strBuilder.Append("<Audit>")
        _strBuilder.Append("<MDL_CURRENCY>Thousand</MDL_CURRENCY>")
        _strBuilder.Append("<MDL_CURRENCY2>Thousands</MDL_CURRENCY2>")
        _strBuilder.Append("<MDL_CURRENCY3>Hundred Thousand</MDL_CURRENCY3>")
        _strBuilder.Append("<MDL_CURRENCY4>Ten Thousand</MDL_CURRENCY4>")
        _strBuilder.Append("<MDL_CURRENCY5>Lakhs</MDL_CURRENCY5>")
        _strBuilder.Append("<MDL_CURRENCY6>Crore</MDL_CURRENCY6>")
        _strBuilder.Append("<MDL_CURRENCY7>Ten Lakhs</MDL_CURRENCY7>")
        _strBuilder.Append("")
        _strBuilder.Append("")
        _strBuilder.Append("")
        _strBuilder.Append("")
        _strBuilder.Append("")
        _strBuilder.Append("")
        ' If Form23ACA is missing or has no rows, GetDBValue returns an empty string, and the
        ' block is written without a date.
        _strBuilder.Append(UtilsDecimal(GetDBValue("Sign Date")))
        _strBuilder.Append("")
        _strBuilder.Append("")
        _strBuilder.Append("")
        _strBuilder.Append("")
        _strBuilder.Append("")
        _strBuilder.Append("")
        _strBuilder.Append("")
        _strBuilder.Append("")
        _strBuilder.Append("</Audit>")
    End Sub

    ''' <summary>
    ''' Writes one ProfitGains block for each data row, with the current and previous amounts
    ''' formatted with C_EURO. npyear counts the blocks that were written.
    ''' </summary>
    Private Sub Create_B01_8()
        Dim npyear As Integer = 0
        Dim currAmt, prevAmt As Double
        Dim dr_decimal As DataRow
        If Not _dsB_xmldata Is Nothing Then
            If Not _dsB_xmldata.Tables("") Is Nothing Then

                For Each dr_decimal In _dsB_xmldata.Tables("").Rows
                    _strBuilder.Append("<ProfitGains>")
                    ' Both amounts go through UtilsDecimal in DECIMAL mode before CDbl, so the
                    ' cells are converted by that helper and not by a direct cast.
                    currAmt = CDbl(UtilsDecimal(dr_decimal.Item("CURR_YR_AMT"), "DECIMAL"))
                    prevAmt = CDbl(UtilsDecimal(dr_decimal.Item("PREV_YR_AMT"), "DECIMAL"))
                    _strBuilder.Append("<natureOfIncome>" & UtilsDecimal(NullToString(dr_decimal.Item("NATURE_INCOME")).Trim()) & "</natureOfIncome>")
                    _strBuilder.Append("<sectionCode2007>" & UtilsDecimal(NullToString(dr_decimal.Item("SCHEDULE_SECTION")).Trim()) & "</sectionCode2007>")
                    ' StartDate receives the current-year amount and EndDate receives the
                    ' previous-year amount, each formatted with C_EURO.
                    _strBuilder.Append("<StartDate>" & currAmt.ToString(C_EURO) & "</StartDate>")
                    _strBuilder.Append("<Loss>" & UtilsDecimal(NullToString(dr_decimal.Item("PREV_AMT")).Trim()) & "</Loss>")
                    _strBuilder.Append("<Expenditure>" & UtilsDecimal(NullToString(dr_decimal.Item("CURR_AMT")).Trim()) & "</Expenditure>")
                    _strBuilder.Append("<EndDate>" & prevAmt.ToString(C_EURO) & "</EndDate>")
                    _strBuilder.Append("</ProfitGains>")
                    npyear = npyear + 1
                Next

            End If
        End If
        ' When no row was written, an empty ProfitGains pair is appended, so the element is
        ' present in the output even with no data.
        If npyear = 0 Then
            _strBuilder.Append("<ProfitGains>")
            _strBuilder.Append("</ProfitGains>")
        End If
    End Sub

    ''' <summary>
    ''' Loads the data and runs both checks. Both checks always run, even when the first one
    ''' fails, so the two summary lists fill completely. The result is False if either check
    ''' returns False.
    ''' </summary>
    Public Function Validate() As Boolean
        FetchAllData()
        Dim oSuccess As Boolean = True
        ' CheckWithFormDtl acts only when GetIsFix returns True. Otherwise it returns True and
        ' adds nothing.
        If Not CheckWithFormDtl() Then oSuccess = False
        ' validationSec1 adds the B01 and B04 figures from PL_GR to Summary when those rows
        ' exist.
        If Not validationSec1() Then oSuccess = False
        Return oSuccess
    End Function
    ''' <summary>
    ''' Compares the PL_GR_DTL totals across the two years. When rows exist for both years, it
    ''' adds seven summary entries of current and previous sums. When either year has no rows,
    ''' or a table is missing, it adds an Income-Structure error instead.
    ''' </summary>
    Private Function CheckWithFormDtl() As Boolean
        Dim Success As Boolean = True

        If GetIsFix() Then
            If _dsB_xmldata IsNot Nothing Then
                If _dsB_xmldata.Tables("PL_GR_DTL") IsNot Nothing Then
                    Try

                        ' Years before 2012 pass without any check or message.
                        If _nCurrYear >= 2012 Then
                            Dim ldrcurrYear As DataRow() = _dsB_xmldata.Tables("PL_GR_DTL").Select("FORM_AY = " & CStr(_nCurrYear))
                            Dim ldrPrevyear As DataRow() = _dsB_xmldata.Tables("PL_GR_DTL").Select("FORM_AY = " & CStr(_nPrevYear))
                            Dim ld_cur As Double
                            Dim oErrorlist As Form23ACErrList
                            Dim ld_prev As Double

                            ' Both year filters must match at least one row. If either is
                            ' empty, the else branch reports P_L_STRU and Success stays True.
                            If ldrcurrYear.Length > 0 And ldrPrevyear.Length > 0 Then
                                ' On this path the function reports False, and the user gets
                                ' the totals in Summary to reconcile.
                                Success = False
                                ld_cur = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("Sum(CURR_AMT)", "" & CStr(_nCurrYear)), "DECIMAL"))
                                ld_prev = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("Sum(CURR_AMT)", "" & CStr(_nPrevYear)), "DECIMAL"))
                                oErrorlist = New Form23ACErrList
                                ' Only this first entry carries a message. The following six
                                ' entries carry figures under an empty message.
                                oErrorlist.Message = "Total of Current Year column should match with Item 3 of Part B of Form"
                                oErrorlist.MessageType = 0
                                oErrorlist.CYear = ld_cur.ToString(C_EURO)
                                oErrorlist.PYear = ld_prev.ToString(C_EURO)
                                _Summary.Add(oErrorlist)

                                ld_cur = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("Sum(CURR_AMT)", "" & CStr(_nCurrYear)), "DECIMAL"))
                                ld_prev = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("Sum(CURR_AMT)", "" & CStr(_nPrevYear)), "DECIMAL"))
                                oErrorlist = New Form23ACErrList
                                oErrorlist.Message = ""
                                oErrorlist.MessageType = 0
                                oErrorlist.CYear = ld_cur.ToString(C_EURO)
                                oErrorlist.PYear = ld_prev.ToString(C_EURO)
                                _Summary.Add(oErrorlist)

                                ld_cur = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("Sum(CURR_AMT)", "" & CStr(_nCurrYear)), "DECIMAL"))
                                ld_prev = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("Sum(CURR_AMT)", "" & CStr(_nPrevYear)), "DECIMAL"))
                                oErrorlist = New Form23ACErrList
                                oErrorlist.Message = ""
                                oErrorlist.MessageType = 0
                                oErrorlist.CYear = ld_cur.ToString(C_EURO)
                                oErrorlist.PYear = ld_prev.ToString(C_EURO)
                                _Summary.Add(oErrorlist)

                                ld_cur = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("Sum(CURR_AMT)", "" & CStr(_nCurrYear)), "DECIMAL"))
                                ld_prev = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("Sum(CURR_AMT)", "" & CStr(_nPrevYear)), "DECIMAL"))
                                oErrorlist = New Form23ACErrList
                                oErrorlist.Message = ""
                                oErrorlist.MessageType = 0
                                oErrorlist.CYear = ld_cur.ToString(C_EURO)
                                oErrorlist.PYear = ld_prev.ToString(C_EURO)
                                _Summary.Add(oErrorlist)

                                ' This entry sums CURR_AMT with an explicit FORM_AY filter for
                                ' each year, from rows whose FORM_AY matches that year.
                                ld_cur = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("Sum(CURR_AMT)", "FORM_AY = " & CStr(_nCurrYear)), "DECIMAL"))
                                ld_prev = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("Sum(CURR_AMT)", "FORM_AY = " & CStr(_nPrevYear)), "DECIMAL"))
                                oErrorlist = New Form23ACErrList
                                oErrorlist.Message = ""
                                oErrorlist.MessageType = 0
                                oErrorlist.CYear = ld_cur.ToString(C_EURO)
                                oErrorlist.PYear = ld_prev.ToString(C_EURO)
                                _Summary.Add(oErrorlist)

                                ld_cur = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("Sum(CURR_AMT)", "" & CStr(_nCurrYear)), "DECIMAL"))
                                ld_prev = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("Sum(CURR_AMT)", "" & CStr(_nPrevYear)), "DECIMAL"))
                                oErrorlist = New Form23ACErrList
                                oErrorlist.Message = ""
                                oErrorlist.MessageType = 0
                                oErrorlist.CYear = ld_cur.ToString(C_EURO)
                                oErrorlist.PYear = ld_prev.ToString(C_EURO)
                                _Summary.Add(oErrorlist)

                                ld_cur = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("Sum(CURR_AMT)", "" & CStr(_nCurrYear)), "DECIMAL"))
                                ld_prev = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("Sum(CURR_AMT)", "" & CStr(_nPrevYear)), "DECIMAL"))
                                oErrorlist = New Form23ACErrList
                                oErrorlist.Message = ""
                                oErrorlist.MessageType = 0
                                oErrorlist.CYear = ld_cur.ToString(C_EURO)
                                oErrorlist.PYear = ld_prev.ToString(C_EURO)
                                _Summary.Add(oErrorlist)
                            Else
                                Dim oErrList As New Form23ACErrList
                                oErrList.Message = "Please check Income-Structure data"
                                oErrList.MessageType = 0
                                oErrList.frmName = "P_L_STRU"
                                _ErrorSummary.Add(oErrList)
                            End If
                        Else
                            Success = True
                        End If

                    Catch ex As Exception
                    End Try
                Else
                    Dim oErrorlist As New Form23ACErrList
                    oErrorlist.Message = "Please check Income-Structure data"
                    oErrorlist.MessageType = 0
                    oErrorlist.frmName = "P_L_STRU"
                    _ErrorSummary.Add(oErrorlist)
                End If
            Else
                Dim oErrorlist As New Form23ACErrList
                oErrorlist.Message = "Please check Income-Structure data"
                oErrorlist.MessageType = 0
                oErrorlist.frmName = "P_L_STRU"
                _ErrorSummary.Add(oErrorlist)
            End If
        End If

        Return Success
    End Function

    ''' <summary>
    ''' Adds the first B01 and B04 rows of PL_GR to Summary. Each entry carries only CYear,
    ''' formatted with C_EURO. A missing or empty PL_GR table adds nothing.
    ''' </summary>
    Private Function validationSec1() As Boolean
        Dim Success As Boolean = True

        If Not _dsB_xmldata Is Nothing Then
            If Not _dsB_xmldata.Tables("PL_GR") Is Nothing Then
                If _dsB_xmldata.Tables("PL_GR").Rows.Count > 0 Then
                    Success = True
                    Dim decCurrent As Double
                    ' Only the first matching row is read. Further rows with DESC_ID B01 are
                    ' ignored.
                    Dim ldrl() As DataRow = _dsB_xmldata.Tables("PL_GR").Select("DESC_ID = 'B01'")
                    decCurrent = 0
                    If ldrl.Length > 0 Then
                        decCurrent = CDbl(UtilsDecimal(ldrl(0).Item("CURR_AMT"), "DECIMAL"))
                        Dim oErrorlist As New Form23ACErrList
                        oErrorlist.Message = "Total Income as per Profit and loss account should be greater than zero"
                        oErrorlist.MessageType = 0
                        oErrorlist.CYear = decCurrent.ToString(C_EURO)
                        _Summary.Add(oErrorlist)
                    End If
                    ' decCurrent is reset before each lookup, so a missing B04 row cannot
                    ' carry over the B01 amount.
                    ldrl = _dsB_xmldata.Tables("PL_GR").Select("DESC_ID = 'B04'")
                    decCurrent = 0
                    If ldrl.Length > 0 Then
                        decCurrent = CDbl(UtilsDecimal(ldrl(0).Item("CURR_AMT"), "DECIMAL"))
                        Dim oErrorlist As New Form23ACErrList
                        oErrorlist.Message = "Net Profit and loss of business"
                        oErrorlist.MessageType = 0
                        oErrorlist.CYear = decCurrent.ToString(C_EURO)
                        _Summary.Add(oErrorlist)
                    End If

                End If

            End If
        End If
        If Not Success Then
            Dim oErrorlist As New Form23ACErrList
            oErrorlist.Message = "Schedular 2-Profit and loss for AY:2012-13 cannot be blank. Either of checkbox has to be selected in case of Individual and Hindu Undivided Family "
            oErrorlist.MessageType = 0
            oErrorlist.frmName = "PL_GR"
            _ErrorSummary.Add(oErrorlist)
        End If

        Return Success
    End Function
    Private Function Cheksectionread() As Boolean
        Dim Success As Boolean = True

        If Not _dsB_xmldata Is Nothing Then
            If Not _dsB_xmldata.Tables("PL_TABLE5_dtl") Is Nothing Then
                If _dsB_xmldata.Tables("PL_GR").Rows.Count > 0 Then
                    Success = True
                    Dim decCurrent, decprev As Double
                    Dim astLD() As DataRow = _dsB_xmldata.Tables("PL_TABLE5_dtl").Select("Schedule_Sec_id = '5'")
                    decCurrent = 0
                    decprev = 0
                    If astLD.Length > 0 Then
                        decCurrent = CDbl(UtilsDecimal(astLD(0).Item("FY_CUR_IN_PARENT_CUR"), "DECIMAL"))
                        decprev = CDbl(UtilsDecimal(astLD(0).Item("FY_PRE_IN_PARENT_CUR"), "DECIMAL"))
                        Dim oErrorlist As New Form23ACErrList
                        oErrorlist.Message = "Less: Exempted Income as per section"
                        oErrorlist.MessageType = 0
                        oErrorlist.CYear = decCurrent.ToString(C_EURO)
                        oErrorlist.PYear = decprev.ToString(C_EURO)
                        _Summary.Add(oErrorlist)
                    End If
                    astLD = _dsB_xmldata.Tables("PL_TABLE5_dtl").Select("Schedule_Sec_id = '6'")
                    decCurrent = 0
                    decprev = 0
                    If astLD.Length > 0 Then
                        decCurrent = CDbl(UtilsDecimal(astLD(0).Item("FY_CUR_IN_PARENT_CUR"), "DECIMAL"))
                        decprev = CDbl(UtilsDecimal(astLD(0).Item("FY_PRE_IN_PARENT_CUR"), "DECIMAL"))
                        Dim oErrorlist As New Form23ACErrList
                        oErrorlist.Message = "Income chargeable under the head ""Profit and gains of business or profession"""
                        oErrorlist.MessageType = 0
                        oErrorlist.CYear = decCurrent.ToString(C_EURO)
                        oErrorlist.PYear = decprev.ToString(C_EURO)
                        _Summary.Add(oErrorlist)
                    End If

                End If

            End If
        End If
        If Not Success Then
            Dim oErrorlist As New Form23ACErrList
            oErrorlist.Message = "Schedular 5-Computation of Total Income for AY:2012-13 cannot be blank. Either of checkbox has to be selected in case of Individual and Hindu Undivided Family "
            oErrorlist.MessageType = 0
            oErrorlist.frmName = "PL_TABLE5_dtl"
            _ErrorSummary.Add(oErrorlist)
        End If

        Return Success
    End Function

#Region "Common Get Functions for XML Generation"

    ''' <summary>
    ''' Returns the text for one layout key. The key is matched after trimming and lower-casing,
    ''' so GET_PAN and get_pan hit the same case. An unknown key, or a key whose data is
    ''' missing, returns an empty string.
    ''' </summary>
    Private Function GetDBValue(ByVal strBasis_AY As String) As String
        Dim strDBValue As String = ""

        Select Case strBasis_AY.Trim.ToLower
            ' Each of the four unit keys returns "Thousand" only in its one listed year. In
            ' every other year it returns an empty string.
            Case "currency".Trim.ToLower
                If _nCurrYear = 2011 Then
                    strDBValue = "Thousand"
                End If
            Case "hundred thousand".Trim.ToLower
                If _nCurrYear = 2013 Then
                    strDBValue = "Thousand"
                End If
            Case "lakh".Trim.ToLower
                If _nCurrYear = 2015 Then
                    strDBValue = "Thousand"
                End If
            Case "crore".Trim.ToLower
                If _nCurrYear = 2016 Then
                    strDBValue = "Thousand"
                End If
            Case "STATE_NAME".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("Form23ACA") Is Nothing Then
                        Dim drl() As DataRow = _dsB_xmldata.Tables("Form23ACA").Select("")
                        If drl.Length > 0 Then
                            If Not _dsB_xmldata.Tables("") Is Nothing Then
                                If _dsB_xmldata.Tables("").Rows.Count > 0 Then
                                    Dim drState() As DataRow = _dsB_xmldata.Tables("").Select(CStr("" & UtilsDecimal(drl(0)("STATE_ID"), "BOOL")))
                                    If drState.Length > 0 Then
                                        strDBValue = NullToString(drState(0)("")).Trim()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "GET_COU".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("Form23ACA") Is Nothing Then
                        Dim drl() As DataRow = _dsB_xmldata.Tables("Form23ACA").Select("")
                        If drl.Length > 0 Then
                            If Not _dsB_xmldata.Tables("") Is Nothing Then
                                If _dsB_xmldata.Tables("").Rows.Count > 0 Then
                                    Dim drState() As DataRow = _dsB_xmldata.Tables("").Select(CStr("" & UtilsDecimal(drl(0)("STATE_ID"), "BOOL")))
                                    If drState.Length > 0 Then
                                        strDBValue = GetStatusText(CInt(UtilsDecimal(drState(0)("RES_STATUS_ID"), "BOOL")))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' Converts the XMLSTRDEC_NAVRATION_ROW value of the first CAP_ACC_STRU row to text
            ' with UtilShared.YearNumberToYearString.
            Case "grossTotIncome".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("CAP_ACC_STRU") Is Nothing Then
                        If _dsB_xmldata.Tables("CAP_ACC_STRU").Rows.Count > 0 Then
                            strDBValue = UtilShared.YearNumberToYearString(CInt(UtilsDecimal(_dsB_xmldata.Tables("CAP_ACC_STRU").Rows(0)("XMLSTRDEC_NAVRATION_ROW"), "BOOL")))
                        End If
                    End If
                End If
            ' Returns the global GlobPAN unchanged. It does not depend on the loaded datasets.
            Case "GET_PAN".Trim.ToLower
                strDBValue = GlobPAN
            Case "CityOrTownOrDistrict".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("CAP_ACC_STRU") Is Nothing Then
                        If _dsB_xmldata.Tables("CAP_ACC_STRU").Rows.Count > 0 Then
                            strDBValue = NullToString(_dsB_xmldata.Tables("CAP_ACC_STRU").Rows(0)("CityOrTownOrDistrict")).Trim()
                        End If
                    End If
                End If
            Case "FormNumber".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("CAP_ACC_STRU") Is Nothing Then
                        If _dsB_xmldata.Tables("CAP_ACC_STRU").Rows.Count > 0 Then
                            strDBValue = NullToString(_dsB_xmldata.Tables("CAP_ACC_STRU").Rows(0)("FormNumber")).Trim()
                        End If
                    End If
                End If
            ' The auditor name and designation keys read AUDITOR_INFO from the layout dataset,
            ' not from the figures dataset. They use STATE_ID of the first Form23ACA row to
            ' build the filter.
            Case "FIRSTNAME".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("Form23ACA") Is Nothing Then
                        Dim drl() As DataRow = _dsB_xmldata.Tables("Form23ACA").Select("")
                        If drl.Length > 0 Then
                            If Not _dsxmlstructmas.Tables("AUDITOR_INFO") Is Nothing Then
                                If _dsxmlstructmas.Tables("AUDITOR_INFO").Rows.Count > 0 Then
                                    Dim drAudit() As DataRow = _dsxmlstructmas.Tables("AUDITOR_INFO").Select(CStr("" & UtilsDecimal(drl(0)("STATE_ID"), "BOOL")))
                                    If drAudit.Length > 0 Then
                                        strDBValue = UtilsDecimal(drAudit(0)("FIRST_NM"), "TEXT").ToString.Trim()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "SURNAME".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("Form23ACA") Is Nothing Then
                        Dim drl() As DataRow = _dsB_xmldata.Tables("Form23ACA").Select("")
                        If drl.Length > 0 Then
                            If Not _dsxmlstructmas.Tables("AUDITOR_INFO") Is Nothing Then
                                If _dsxmlstructmas.Tables("AUDITOR_INFO").Rows.Count > 0 Then
                                    Dim drAudit() As DataRow = _dsxmlstructmas.Tables("AUDITOR_INFO").Select(CStr("" & UtilsDecimal(drl(0)("STATE_ID"), "BOOL")))
                                    If drAudit.Length > 0 Then
                                        strDBValue = UtilsDecimal(drAudit(0)("PRE_NM"), "TEXT").ToString.Trim()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "DESIGNATION".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("Form23ACA") Is Nothing Then
                        Dim drl() As DataRow = _dsB_xmldata.Tables("Form23ACA").Select("")
                        If drl.Length > 0 Then
                            If Not _dsxmlstructmas.Tables("AUDITOR_INFO") Is Nothing Then
                                If _dsxmlstructmas.Tables("AUDITOR_INFO").Rows.Count > 0 Then
                                    Dim drAudit() As DataRow = _dsxmlstructmas.Tables("AUDITOR_INFO").Select(CStr("" & UtilsDecimal(drl(0)("STATE_ID"), "BOOL")))
                                    If drAudit.Length > 0 Then
                                        strDBValue = UtilsDecimal(drAudit(0)("DESIGNATION_MAS_ID"), "TEXT").ToString.Trim()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' Returns "true" only when IS_BANKING of the first CAP_ACC_STRU row gives 1 under
            ' UtilsDecimal BOOL. Any other value gives "false". A missing or empty table gives
            ' an empty string.
            Case "XMLSTR_BANKING_COMPANY".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("CAP_ACC_STRU") Is Nothing Then
                        If _dsB_xmldata.Tables("CAP_ACC_STRU").Rows.Count > 0 Then
                            If UtilsDecimal(_dsB_xmldata.Tables("CAP_ACC_STRU").Rows(0)("IS_BANKING"), "BOOL") = 1 Then
                                strDBValue = "true"
                            Else
                                strDBValue = "false"
                            End If
                        End If
                    End If
                End If
            Case "XMLSTR_GET_BOOLYES".Trim.ToLower
                strDBValue = "true"
            ' GenerateXml compares this result with "true" to decide whether to write
            ' presentation amounts. An empty or missing CAP_ACC_STRU table therefore
            ' suppresses them.
            Case "GET_IsFic".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("CAP_ACC_STRU") Is Nothing Then
                        If _dsB_xmldata.Tables("CAP_ACC_STRU").Rows.Count > 0 Then
                            If UtilsDecimal(_dsB_xmldata.Tables("CAP_ACC_STRU").Rows(0)("XMLSTRDEC_NAVRATION_COL"), "BOOL") = 1 Then
                                strDBValue = "true"
                            Else
                                strDBValue = "false"
                            End If
                        End If
                    End If
                End If
            ' Converts FY_CUR of the first Form23ACA row to a date and moves it back one day.
            ' The result is one day earlier than the date the Sign Date key gives for the same
            ' row.
            Case "Present Date".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("Form23ACA") Is Nothing Then
                        Dim drl() As DataRow = _dsB_xmldata.Tables("Form23ACA").Select("")
                        If drl.Length > 0 Then
                            Dim dtPresentYear As Date = UtilHelper.NumberToDate(CDec(UtilsDecimal(drl(0)("FY_CUR"), "DECIMAL")))
                            dtPresentYear = dtPresentYear.AddDays(-1)
                            strDBValue = dtPresentYear.ToString(C_PRES_DT)
                        End If
                    End If
                End If
            ' Sign Date, GENERATION DATE and GET_PERIOD_START_DATE all format the same FY_CUR
            ' date with C_PRES_DT, so they return identical text.
            Case "Sign Date".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("Form23ACA") Is Nothing Then
                        Dim drl() As DataRow = _dsB_xmldata.Tables("Form23ACA").Select("")
                        If drl.Length > 0 Then
                            Dim dt As Date = UtilHelper.NumberToDate(CDec(UtilsDecimal(drl(0)("FY_CUR"), "DECIMAL")))
                            strDBValue = dt.ToString(C_PRES_DT)
                        End If
                    End If
                End If
            Case "GENERATION DATE".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("Form23ACA") Is Nothing Then
                        Dim drl() As DataRow = _dsB_xmldata.Tables("Form23ACA").Select("")
                        If drl.Length > 0 Then
                            Dim dt As Date = UtilHelper.NumberToDate(CDec(UtilsDecimal(drl(0)("FY_CUR"), "DECIMAL")))
                            strDBValue = dt.ToString(C_PRES_DT)
                        End If
                    End If
                End If
            Case "GET_PERIOD_START_DATE".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("Form23ACA") Is Nothing Then
                        Dim drl() As DataRow = _dsB_xmldata.Tables("Form23ACA").Select("")
                        If drl.Length > 0 Then
                            Dim dt As Date = UtilHelper.NumberToDate(CDec(UtilsDecimal(drl(0)("FY_CUR"), "DECIMAL")))
                            strDBValue = dt.ToString(C_PRES_DT)
                        End If
                    End If
                End If
            Case "GET_ToPeriodDec".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("Form23ACA") Is Nothing Then
                        Dim drl() As DataRow = _dsB_xmldata.Tables("Form23ACA").Select("")
                        If drl.Length > 0 Then
                            Dim dt As Date = UtilHelper.NumberToDate(CDec(UtilsDecimal(drl(0)("FY_CUR"), "DECIMAL")))
                            strDBValue = dt.ToString(C_PRES_DT)
                        End If
                    End If
                End If
            Case "GET_ToPeriodDec".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("Form23ACA") Is Nothing Then
                        Dim drl() As DataRow = _dsB_xmldata.Tables("Form23ACA").Select("")
                        If drl.Length > 0 Then
                            Dim dt As Date = UtilHelper.NumberToDate(CDec(UtilsDecimal(drl(0)("FY_CUR"), "DECIMAL")))
                            strDBValue = dt.ToString(C_PRES_DT)
                        End If
                    End If
                End If
            Case "FindAYperiodDtl_Rows_count".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("") Is Nothing Then
                        If _dsB_xmldata.Tables("").Rows.Count > 0 Then
                            strDBValue = CStr(_dsB_xmldata.Tables("").Rows.Count)
                        End If
                    End If
                End If
            Case "GET_City_NAME".Trim.ToLower
                If Not _dsB_xmldata Is Nothing Then
                    If Not _dsB_xmldata.Tables("CAP_ACC_STRU") Is Nothing Then
                        If Not _dsB_xmldata.Tables("APPLICANT_DTL") Is Nothing AndAlso _dsB_xmldata.Tables("CAP_ACC_STRU").Rows.Count > 0 Then
                            Dim drAddr() As DataRow = _dsB_xmldata.Tables("APPLICANT_DTL").Select(CStr("" & _dsB_xmldata.Tables("CAP_ACC_STRU").Rows(0)("DESC_ID")))
                            If drAddr.Length > 0 Then
                                If NullToString(drAddr(0)("")).Trim().Length > 0 Then
                                    strDBValue = NullToString(drAddr(0)("")).Trim() & ""
                                End If
                                If NullToString(drAddr(0)("")).Trim().Length > 0 Then
                                    strDBValue = strDBValue & NullToString(drAddr(0)("")).Trim() & ""
                                End If
                                If NullToString(drAddr(0)("")).Trim().Length > 0 Then
                                    strDBValue = strDBValue & NullToString(drAddr(0)("")).Trim() & ""
                                End If
                                If NullToString(drAddr(0)("")).Trim().Length > 0 Then
                                    strDBValue = strDBValue & NullToString(drAddr(0)("")).Trim() & ""
                                End If
                                strDBValue = strDBValue & UtilShared.GetStateName(CInt(UtilsDecimal(drAddr(0)(""), "BOOL"))).Trim() & ""
                                strDBValue = strDBValue & UtilShared.GetCountryName(CInt(UtilsDecimal(drAddr(0)(""), "BOOL"))).Trim() & " "
                                strDBValue &= NullToString(drAddr(0)("")).Trim()
                            End If
                        End If
                    End If
                End If
        End Select
        Return strDBValue
    End Function

    ''' <summary>
    ''' Maps a residential status code to its label: 1 is Individual, 2 is HUF, 3 is Firm and 4
    ''' is AOP. Any other code gives an empty string.
    ''' </summary>
    Private Function GetStatusText(ByVal nStatus As Integer) As String
        Dim strStatus As String = ""
        Select Case nStatus
            Case 1
                strStatus = "Individual"
            Case 2
                strStatus = "HUF"
            Case 3
                strStatus = "Firm"
            Case 4
                strStatus = "AOP"
        End Select
        Return strStatus
    End Function

    ''' <summary>
    ''' Reads the first row of the named table that matches strRefId and formats one cell
    ''' according to nType. Only Form23ACA, PL_GR and PL_TABLE5_dtl are handled. Any other name,
    ''' no matching row, or an unhandled nType returns an empty string.
    ''' </summary>
    Private Function GetDBData(ByVal strdsName As String, ByVal strRefId As String, ByVal nType As Integer, ByVal nCol As Integer) As String
        Dim strVal As String = ""
        If _dsB_xmldata IsNot Nothing Then
            If strdsName.Trim = "Form23ACA".Trim Then
                If _dsB_xmldata.Tables("Form23ACA") IsNot Nothing Then
                    Dim dr() As DataRow = _dsB_xmldata.Tables("Form23ACA").Select("" & strRefId & "")
                    If dr.Length > 0 Then
                        ' For Form23ACA, every format reads FY_CUR. Type 1 gives a number, 2
                        ' raw text, 3 true or false, 4 a date and 5 an integer.
                        If nType = 1 Then
                            Dim dVal As Double = CDbl(UtilsDecimal(dr(0)("FY_CUR"), "DECIMAL"))
                            strVal = dVal.ToString("")
                        ElseIf nType = 2 Then
                            strVal = CStr(UtilsDecimal(dr(0)("FY_CUR"), "TEXT"))
                        ElseIf nType = 3 Then
                            If UtilsDecimal(dr(0)("FY_CUR"), "BOOL") = 1 Then
                                strVal = "true"
                            Else
                                strVal = "false"
                            End If
                        ElseIf nType = 4 Then
                            ' A date is produced only for a positive value. Zero or less
                            ' leaves the element empty instead of converting it to a date.
                            If UtilsDecimal(dr(0)("FY_CUR"), "BOOL") > 0 Then
                                Dim dtVal As Date = UtilHelper.NumberToDate(CDec(UtilsDecimal(dr(0)("FY_CUR"), "DECIMAL")))
                                strVal = dtVal.ToString(C_PRES_DT)
                            End If
                        ElseIf nType = 5 Then
                            Dim nVal As Integer = CInt(UtilsDecimal(dr(0)("FY_CUR"), "BOOL"))
                            strVal = nVal.ToString()
                        End If
                    End If
                End If
            End If
            ' The three table checks are separate Ifs, but the names differ, so at most one of
            ' them fills strVal.
            If strdsName.Trim = "PL_GR".Trim Then
                If _dsB_xmldata.Tables("PL_GR") IsNot Nothing Then
                    Dim dr() As DataRow = _dsB_xmldata.Tables("PL_GR").Select("" & strRefId & "")
                    If dr.Length > 0 Then
                        If nType = 1 Then
                            Dim dVal As Double = CDbl(UtilsDecimal(dr(0)("CURR_AMT"), "DECIMAL"))
                            strVal = dVal.ToString(C_EURO)
                        ElseIf nType = 2 Then
                            strVal = CStr(UtilsDecimal(dr(0)("NATURE_INCOME"), "TEXT"))
                        ElseIf nType = 3 Then
                            If UtilsDecimal(dr(0)("CURR_AMT"), "BOOL") = 1 Then
                                strVal = "true"
                            ElseIf UtilsDecimal(dr(0)("CURR_AMT"), "BOOL") = 0 Then
                                strVal = "false"
                            End If
                        ElseIf nType = 4 Then
                            Dim dVal As Double = CDbl(UtilsDecimal(dr(0)("CURR_AMT"), "DECIMAL"))
                            strVal = dVal.ToString(C_EURO)
                        ElseIf nType = 5 Then
                            strVal = CInt(UtilsDecimal(dr(0)("CURR_AMT"), "BOOL")).ToString()
                        End If
                    End If
                End If
            End If
            ' PL_TABLE5_dtl supports only type 1. nCol 1 reads the current-year column and
            ' nCol 2 the previous-year column. Any other nCol returns an empty string.
            If strdsName.Trim = "PL_TABLE5_dtl".Trim Then
                If _dsB_xmldata.Tables("PL_TABLE5_dtl") IsNot Nothing Then
                    Dim dr() As DataRow = _dsB_xmldata.Tables("PL_TABLE5_dtl").Select("" & strRefId & "")
                    If dr.Length > 0 AndAlso nType = 1 Then
                        If nCol = 1 Then
                            Dim dVal As Double = CDbl(UtilsDecimal(dr(0)("FY_CUR_IN_PARENT_CUR"), "DECIMAL"))
                            strVal = dVal.ToString("")
                        ElseIf nCol = 2 Then
                            strVal = CDbl(UtilsDecimal(dr(0)("FY_PRE_IN_PARENT_CUR"), "DECIMAL")).ToString("")
                        End If
                    End If
                End If
            End If
        End If
        Return strVal
    End Function

    ''' <summary>
    ''' Writes the amount elements for each flagged presentation row. Each amount is summed from
    ''' PL_GR_DTL for one year and scaled by the power of ten in mdl_Decimal. The previous-year
    ''' element is written only when the B04 row of Form23ACA has FY_CUR equal to 1.
    ''' </summary>
    Private Sub Create_PresentationData()
        Dim drl() As DataRow
        ' bHasPrevYear is read from the same B04 flag that makes GenerateXml skip
        ' Deduction34a.
        Dim bHasPrevYear As Boolean = False
        drl = _dsB_xmldata.Tables("Form23ACA").Select("GR_ID = 'B04'")
        If drl.Length > 0 Then
            If UtilsDecimal(drl(0)("FY_CUR"), "BOOL") = 1 Then
                bHasPrevYear = True
            End If
        End If
        Dim dr_pres As DataRow
        Dim currAmt, prevAmt As Double
        Dim drCurr(), drPrev() As DataRow
        For Each dr_pres In _dsPresentationdata.Tables("").Rows
            If UtilsDecimal(dr_pres(""), "BOOL") = 1 Then
                ' Both amounts are reset for every row. A lookup that finds nothing, or that
                ' throws, writes 0, not the previous row's value.
                currAmt = 0
                prevAmt = 0
                If _dsB_xmldata IsNot Nothing Then
                    If _dsB_xmldata.Tables("PL_GR_DTL") IsNot Nothing Then
                        Try
                            drCurr = _dsB_xmldata.Tables("PL_GR_DTL").Select("" & CleanString(NullToString(dr_pres("DESC_ID"))).Trim() & "" & CStr(_nCurrYear))
                            If drCurr.Length > 0 Then
                                currAmt = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("", "" & CleanString(NullToString(dr_pres("DESC_ID"))).Trim() & "" & CStr(_nCurrYear)), "DECIMAL"))
                                If CleanString(NullToString(dr_pres("DESC_ID"))).Trim() = "" Or CleanString(NullToString(dr_pres("DESC_ID"))).Trim() = "" Then
                                    currAmt = currAmt
                                Else
                                    ' The factor is 10 to the absolute value of mdl_Decimal.
                                    ' For example, a sum of 12.5 with mdl_Decimal 3 becomes
                                    ' 12500. With mdl_Decimal left at 0, amounts pass through
                                    ' unchanged.
                                    currAmt *= Math.Pow(10, Math.Abs(mdl_Decimal))
                                End If
                            End If
                            drPrev = _dsB_xmldata.Tables("PL_GR_DTL").Select("" & CleanString(NullToString(dr_pres("DESC_ID"))).Trim() & "" & CStr(_nPrevYear))
                            If drPrev.Length > 0 Then
                                prevAmt = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("", "" & CleanString(NullToString(dr_pres("DESC_ID"))).Trim() & "" & CStr(_nPrevYear)), "DECIMAL"))
                                If CleanString(NullToString(dr_pres("DESC_ID"))).Trim() = "" Or CleanString(NullToString(dr_pres("DESC_ID"))).Trim() = "" Then
                                    prevAmt = prevAmt
                                Else
                                    ' The previous-year sum is scaled by the same factor, so
                                    ' both years use the same unit.
                                    prevAmt *= Math.Pow(10, Math.Abs(mdl_Decimal))
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    _strBuilder.Append("<" & NullToString(dr_pres("")).Trim() & ">" & currAmt.ToString(C_EURO) & "</" & NullToString(dr_pres("")).Trim() & ">")
                    ' When the B04 flag is set, a second element carries the scaled
                    ' previous-year amount, formatted with C_EURO like the current-year
                    ' amount.
                    If bHasPrevYear Then
                        _strBuilder.Append("<" & NullToString(dr_pres("")).Trim() & ">" & prevAmt.ToString(C_EURO) & "</" & NullToString(dr_pres("")).Trim() & ">")
                    Else
                        _strBuilder.Append("<" & NullToString(dr_pres("")).Trim() & "" & NullToString(dr_pres("")).Trim() & ">")
                    End If
                End If
            End If
        Next
    End Sub

    Private Function FormatabcTable() As Boolean
        Dim IsSuccess As Boolean = True
        If _nCurrYear > 2014 Then
            If Not _dsB_xmldata.Tables("Form10CCA") Is Nothing Then
                Dim drl() As DataRow = _dsB_xmldata.Tables("Form10CCA").Select("XMLSTR_BANKING_COMPANY = 'Yes'")
                If drl.Length > 0 Then
                    IsSuccess = HasPartBDetailsA()
                End If
            End If
        End If
        Return IsSuccess
    End Function

    Private Function HasPartBDetailsA() As Boolean
        Dim bStatus As Boolean = True
        Dim dCurr, dPrev As Double
        Dim drl() As DataRow
        Dim dr As DataRow
        If _dsB_xmldata.Tables("Form10CCA") IsNot Nothing Then
            dCurr = 0
            dPrev = 0
            drl = _dsPresentationdata.Tables("").Select("", "")
            For Each dr In drl
                Try
                    dCurr = CDbl(UtilsDecimal(_dsB_xmldata.Tables("PL_GR_DTL").Compute("", "" & CleanString(dr("DESC_ID")).Trim() & "" & CStr(_nPrevYear)), "DECIMAL"))
                Catch ex As Exception
                    Continue For
                End Try
                Try
                    dPrev = CDbl(UtilsDecimal(_dsB_xmldata.Tables("Form10CCA").Compute("", "" & CleanString(dr("DESC_ID")).Trim() & ""), "DECIMAL"))
                Catch ex As Exception
                    Continue For
                End Try
                If dCurr.ToString(C_EURO) <> dPrev.ToString(C_EURO) Then
                    bStatus = False
                    Exit For
                End If
            Next
        End If
        If Not bStatus Then
            Dim oErrorlist As New Form23ACErrList
            oErrorlist.Message = ""
            oErrorlist.MessageType = 0
            oErrorlist.frmName = ""
            _ErrorSummary.Add(oErrorlist)
        End If
        Return bStatus
    End Function

#End Region

End Class
