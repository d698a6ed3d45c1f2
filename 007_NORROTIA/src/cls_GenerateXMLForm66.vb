Imports System.IO
Imports System.Text

Public Class cls_GenerateXMLForm66

    ''' <summary>
    ''' Collects Form23ACErrList entries added by Check_NoElement; callers read it through
    ''' ErrorSummary after Validate returns False.
    ''' </summary>
    Private zErrSummary As ArrayList
    ''' <summary>
    ''' Returned as-is by Summary; it starts empty in the constructor.
    ''' </summary>
    Private zChkSummary As ArrayList
    ''' <summary>
    ''' Tag layout rows for the year, filled by Load_Data; GenerateXml walks its StrXForm66 table in
    ''' row order to emit the output.
    ''' </summary>
    Private zds_XmlStructure As DataSet
    ''' <summary>
    ''' Company figures and lookup tables (element, type, company, address, category) filled by
    ''' Load_Data; every value lookup in this class reads from it.
    ''' </summary>
    Private zds_InputData As DataSet
    ''' <summary>
    ''' Output buffer created only in the constructor and emptied at the start of each GenerateXml
    ''' call, so each saved file holds only that call's output.
    ''' </summary>
    Private zFormData As StringBuilder
    Private zFYear As Integer
    Private zds_RefData As DataSet
    ''' <summary>
    ''' Scale setting chosen by Get_DecimalCount; keeps ConDefaultDec when the type table is
    ''' missing, empty or matches none of the listed symbols.
    ''' </summary>
    Public mdl_Decimal As Integer = SubRSREGIS.ConDefaultDec

    ''' <summary>
    ''' Only prepares the buffer, year and lists; no data is read until Validate runs Load_Data.
    ''' </summary>
    Public Sub New(ByVal FYear As Integer)
        zFormData = New StringBuilder
        zFYear = FYear
        zErrSummary = New ArrayList
        zChkSummary = New ArrayList
    End Sub

    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return zErrSummary
        End Get
    End Property

    Public ReadOnly Property Summary() As ArrayList
        Get
            Return zChkSummary
        End Get
    End Property

    ''' <summary>
    ''' Both loads use zFYear, and Get_DecimalCount must come after the input load because it reads
    ''' the type table from zds_InputData.
    ''' </summary>
    Private Sub Load_Data()
        'Load Structure
        Dim obj_BL_Str As New W23ACBLL.XmlStructureMas_BLL
        zds_XmlStructure = obj_BL_Str.GetData_XmlStructure_Form66(zFYear)
        obj_BL_Str = Nothing

        'Load Data
        Dim obj_BL_data As New W23ACBLL.XMLData66_BLL
        ' WinConstants.NeverChnage is passed unchanged to the data layer as the second argument.
        zds_InputData = obj_BL_data.GetData_Form66_Gen(zFYear, WinConstants.NeverChnage)
        obj_BL_data = Nothing

        Get_DecimalCount()
    End Sub

    ''' <summary>
    ''' Must be called before GenerateXml, because it is the only caller of Load_Data; each call
    ''' reloads both datasets and resets mdl_Decimal from the new data.
    ''' </summary>
    Public Function Validate() As Boolean
        Load_Data()

        ' The result depends only on whether any element rows exist; other tables are not checked
        ' here.
        Validate = True

        If Not Check_NoElement() Then
            Validate = False
        End If

    End Function

    Private Function Check_NoElement() As Boolean
        ' Starts False and becomes True only when the dataset exists, has a table named
        ' StrElement, and that table holds at least one row.
        Check_NoElement = False
        If zds_InputData IsNot Nothing Then
            ' DataTableCollection's string indexer returns Nothing for a missing table name, so
            ' this test covers a dataset without that table.
            If zds_InputData.Tables(SubRSREGIS.StrElement) IsNot Nothing Then
                If zds_InputData.Tables(SubRSREGIS.StrElement).Rows.Count > 0 Then
                    Check_NoElement = True
                End If
            End If
        End If
        ' One error entry is added per failed check, so calling Validate twice on empty data
        ' leaves two entries in zErrSummary.
        If Not Check_NoElement Then
            Dim objSummary As New Form23ACErrList
            objSummary.Message = SubRSREGIS.Strings1_0
            objSummary.MessageType = SubRSREGIS.TwoConst
            objSummary.frmName = SubRSREGIS.Str_AnnexureA
            zErrSummary.Add(objSummary)
        End If
    End Function

    ''' <summary>
    ''' Reads only the first row of the type table and compares its symbol value against six
    ''' constants; the first match wins and later branches are not tested.
    ''' </summary>
    Private Sub Get_DecimalCount()
        If zds_InputData IsNot Nothing Then
            If zds_InputData.Tables(SubRSREGIS.StrType) IsNot Nothing Then
                If zds_InputData.Tables(SubRSREGIS.StrType).Rows.Count > 0 Then
                    ' The Or here evaluates both comparisons, so the symbol is converted twice
                    ' even when the first comparison already matches.
                    If JOConvert(zds_InputData.Tables(SubRSREGIS.StrType).Rows(0).Item(SubRSREGIS.StrSymbol), SubRSREGIS.TypeNumber) = SubRSREGIS.StrVal0 Or _
                                JOConvert(zds_InputData.Tables(SubRSREGIS.StrType).Rows(0).Item(SubRSREGIS.StrSymbol), SubRSREGIS.TypeNumber) = SubRSREGIS.StrVal2 Then
                        mdl_Decimal = SubRSREGIS.ConstNeverChng
                    ElseIf JOConvert(zds_InputData.Tables(SubRSREGIS.StrType).Rows(0).Item(SubRSREGIS.StrSymbol), SubRSREGIS.TypeNumber) = SubRSREGIS.StrVal5 Then
                        mdl_Decimal = SubRSREGIS.StrNos
                    ElseIf JOConvert(zds_InputData.Tables(SubRSREGIS.StrType).Rows(0).Item(SubRSREGIS.StrSymbol), SubRSREGIS.TypeNumber) = SubRSREGIS.StrVal8 Then
                        mdl_Decimal = SubRSREGIS.ConThousand
                    ElseIf JOConvert(zds_InputData.Tables(SubRSREGIS.StrType).Rows(0).Item(SubRSREGIS.StrSymbol), SubRSREGIS.TypeNumber) = SubRSREGIS.StrVal11 Then
                        mdl_Decimal = SubRSREGIS.ConLakhs
                    ElseIf JOConvert(zds_InputData.Tables(SubRSREGIS.StrType).Rows(0).Item(SubRSREGIS.StrSymbol), SubRSREGIS.TypeNumber) = SubRSREGIS.StrVal14 Then
                        mdl_Decimal = SubRSREGIS.ConCrore
                    ElseIf JOConvert(zds_InputData.Tables(SubRSREGIS.StrType).Rows(0).Item(SubRSREGIS.StrSymbol), SubRSREGIS.TypeNumber) = SubRSREGIS.StrVal17 Then
                        mdl_Decimal = SubRSREGIS.Constsix
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the header, then one fragment per structure row, then saves the buffer to the given
    ''' path; without a prior Validate the structure dataset is Nothing and only the header is
    ''' written.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)
        'Write Header
        zFormData.Length = 0
        Dim sb As StringBuilder = zFormData.Append(SubRSREGIS.Str_Header)

        'Add Form
        If zds_XmlStructure IsNot Nothing Then
            If zds_XmlStructure.Tables(SubRSREGIS.StrXForm66) IsNot Nothing Then
                For Each dr_form As DataRow In zds_XmlStructure.Tables(SubRSREGIS.StrXForm66).Rows

                    ' Each row is classified by its row-type value: heading, block or element;
                    ' rows whose type matches none of the three add nothing to the output.
                    If JOConvert(dr_form(SubRSREGIS.StrRowType), SubRSREGIS.TypeNumber) = SubRSREGIS.CheckON Then 'Heading
                        Dim sbHeading As StringBuilder = zFormData.Append(SubRSREGIS.Str_Val + JONullToStr(dr_form(SubRSREGIS.StrCaption)).Trim())

                        ' List headings get a second caption after Str_Sep before the tag is
                        ' closed; other headings close straight after the first caption.
                        If JOConvert(dr_form(SubRSREGIS.strElemtype), SubRSREGIS.TypeNumber) = SubRSREGIS.CheckON Then 'Only for List
                            Dim sbLabel As StringBuilder = zFormData.Append(SubRSREGIS.Str_Sep + JONullToStr(dr_form(SubRSREGIS.StrCaption2)).Trim())
                        End If

                        ' Heading rows write only this opening part; the loop writes no matching
                        ' end for them.
                        Dim sbClose As StringBuilder = zFormData.Append(SubRSREGIS.Str_Close)

                    ElseIf JOConvert(dr_form(SubRSREGIS.StrRowType), SubRSREGIS.TypeNumber) = SubRSREGIS.StrVal1 Then 'Block
                        'Adds to XML
                        Dim sbBlock As StringBuilder = zFormData.Append(SubRSREGIS.Str_BlockStart + JONullToStr(dr_form(SubRSREGIS.StrCaption)).Trim() + SubRSREGIS.Str_Close)

                    ElseIf JOConvert(dr_form(SubRSREGIS.StrRowType), SubRSREGIS.TypeNumber) = SubRSREGIS.StrVal2 Then 'Element
                        ' Element output is opening text, an optional second caption, Str_Close,
                        ' the value, then the same Str_BlockStart-caption-Str_Close text that a
                        ' block row writes.
                        Dim sbElement As StringBuilder = zFormData.Append(SubRSREGIS.Str_Val + JONullToStr(dr_form(SubRSREGIS.StrCaption)).Trim())

                        ' Elements compare against StrVal3 here, while headings use CheckON for
                        ' the same list check.
                        If JOConvert(dr_form(SubRSREGIS.strElemtype), SubRSREGIS.TypeNumber) = SubRSREGIS.StrVal3 Then 'Only for List
                            zFormData.Append(SubRSREGIS.Str_Sep + JONullToStr(dr_form(SubRSREGIS.StrCaption2)).Trim())
                        End If

                        zFormData.Append(SubRSREGIS.Str_Close)

                        ' The input type picks the value source: a constant taken from the row
                        ' itself, a figure from the company data, or a special key; any other
                        ' input type writes no value between the open and close parts.
                        If JOConvert(dr_form(SubRSREGIS.strInputType), SubRSREGIS.TypeNumber) = SubRSREGIS.StrVal4 Then
                            Dim sbConst As StringBuilder = zFormData.Append(JoCvtNonDateXMLConst(JONullToStr(dr_form(SubRSREGIS.strValues))))
                        ElseIf JOConvert(dr_form(SubRSREGIS.strInputType), SubRSREGIS.TypeNumber) = SubRSREGIS.StrVal5 Then
                            ' The row's sub-sheet id, value key, data-scale and decimal columns
                            ' are passed through; the data-scale column chooses how GetEntityValue
                            ' formats the figure.
                            Dim sbEntity As StringBuilder = zFormData.Append(JoCvtNonDateXMLConst(GetEntityValue(JONullToStr(dr_form(SubRSREGIS.StrSubSheetId)), JONullToStr(dr_form(SubRSREGIS.strValues)), CInt(JOConvert(dr_form(SubRSREGIS.strdatascale), SubRSREGIS.TypeNumber)), CInt(JOConvert(dr_form(SubRSREGIS.StrDec), SubRSREGIS.TypeNumber)))))
                        ElseIf JOConvert(dr_form(SubRSREGIS.strInputType), SubRSREGIS.TypeNumber) = SubRSREGIS.StrVal6 Then
                            Dim sbSpecial As StringBuilder = zFormData.Append(JoCvtNonDateXMLConst(GetSpecialValue(JONullToStr(dr_form(SubRSREGIS.strValues)))))
                        End If
                        ' Closes the element using the trimmed first caption, so the caption must
                        ' be the same text that opened it.
                        Dim sbEnd As StringBuilder = zFormData.Append(SubRSREGIS.Str_BlockStart + JONullToStr(dr_form(SubRSREGIS.StrCaption)).Trim() + SubRSREGIS.Str_Close)
                    End If
                Next
            End If
        End If

        'Write to File
        File.WriteAllText(PdfPath, zFormData.ToString())
    End Sub

    ''' <summary>
    ''' Returns an empty string unless the sub-sheet id names the element table and a row matches
    ''' the key; StrType selects currency, text, flag, date or integer formatting of the first
    ''' matching row's value.
    ''' </summary>
    Private Function GetEntityValue(ByVal StrSubSheetId As String, ByVal strValues As String, ByVal StrType As Integer, ByVal StrDec As Integer) As String
        Dim st As String = ""
        If zds_InputData IsNot Nothing Then
            ' Both sides are trimmed, so stray spaces in the layout's sub-sheet id still match.
            If StrSubSheetId.Trim() = SubRSREGIS.StrElement.Trim() Then
                If zds_InputData.Tables(SubRSREGIS.StrElement) IsNot Nothing Then
                    ' The filter text is built by inserting strValues between StrEntityId and
                    ' StrSingle_Q, so the key is placed inside the row-filter expression as given.
                    Dim drEntity() As DataRow = zds_InputData.Tables(SubRSREGIS.StrElement).Select(SubRSREGIS.StrEntityId + strValues + SubRSREGIS.StrSingle_Q)
                    If drEntity.Length > 0 Then
                        If StrType = SubRSREGIS.OneConst Then

                            'Currency
                            Dim dblData As Double = CDbl(JOConvert(drEntity(0).Item(SubRSREGIS.StrDataValue), SubRSREGIS.TypeCurrency))
                            ' Currency values are read as Double and formatted with
                            ' StrNumberFormat, so the number's look comes from that format string.
                            st = dblData.ToString(SubRSREGIS.StrNumberFormat)
                        ElseIf StrType = SubRSREGIS.StrVal2 Then
                            st = CStr(JOConvert(drEntity(0).Item(SubRSREGIS.StrDataValue), SubRSREGIS.TypeString))
                        ElseIf StrType = SubRSREGIS.StrVal3 Then
                            ' Any value equal to CheckON yields Str_1; every other value,
                            ' including zero or an empty cell, yields Str_2.
                            If JOConvert(drEntity(0).Item(SubRSREGIS.StrDataValue), SubRSREGIS.TypeNumber) = SubRSREGIS.CheckON Then
                                st = SubRSREGIS.Str_1
                            Else
                                st = SubRSREGIS.Str_2
                            End If
                        ElseIf StrType = SubRSREGIS.StrVal4 Then
                            ' Dates are stored as numbers; zero or negative values skip the
                            ' conversion and leave an empty string.
                            If JOConvert(drEntity(0).Item(SubRSREGIS.StrDataValue), SubRSREGIS.TypeNumber) > 0 Then
                                Dim dt As DateTime = WebControlCS.UtilHelper.NumberToDate(CDec(JOConvert(drEntity(0).Item(SubRSREGIS.StrDataValue), SubRSREGIS.TypeCurrency)))
                                st = dt.ToString(SubRSREGIS.StrDateFormat)
                            End If

                        ElseIf StrType = SubRSREGIS.StrVal5 Then
                            ' The value is converted with CInt, so any fractional part is rounded
                            ' away before it is written.
                            st = CInt(JOConvert(drEntity(0).Item(SubRSREGIS.StrDataValue), SubRSREGIS.TypeNumber)).ToString()
                        End If
                    End If
                End If
            End If
        End If
        Return st

    End Function

    ''' <summary>
    ''' The key is trimmed and lower-cased and compared the same way against each known key, so the
    ''' layout's case and padding do not matter; an unknown key returns an empty string.
    ''' </summary>
    Private Function GetSpecialValue(ByVal strKey As String) As String
        Dim strRet As String = ""
        Dim strCheck As String = strKey.Trim().ToLower()
        If strCheck = SubRSREGIS.StrKeySoftware.Trim().ToLower() Then
            ' The software name comes from WinConstants, not from the loaded data.
            strRet = WinConstants.SoftwareName
        ElseIf strCheck = SubRSREGIS.StrCIN.Trim().ToLower() Then
            If zds_InputData IsNot Nothing Then
                If zds_InputData.Tables(SubRSREGIS.StrCompany) IsNot Nothing Then
                    If zds_InputData.Tables(SubRSREGIS.StrCompany).Rows.Count > 0 Then
                        ' Only the first company row is used, and its value is trimmed.
                        strRet = JONullToStr(zds_InputData.Tables(SubRSREGIS.StrCompany).Rows(0).Item(SubRSREGIS.StrCIN)).Trim()
                    End If
                End If
            End If
        ElseIf strCheck = SubRSREGIS.StrCompanyName.Trim().ToLower() Then
            If zds_InputData IsNot Nothing Then
                If zds_InputData.Tables(SubRSREGIS.StrCompany) IsNot Nothing Then
                    If zds_InputData.Tables(SubRSREGIS.StrCompany).Rows.Count > 0 Then
                        strRet = JONullToStr(zds_InputData.Tables(SubRSREGIS.StrCompany).Rows(0).Item(SubRSREGIS.StrCompanyName)).Trim()
                    End If
                End If
            End If
        ElseIf strCheck = SubRSREGIS.StrKeyContact.Trim().ToLower() Then
            If zds_InputData IsNot Nothing Then
                If zds_InputData.Tables(SubRSREGIS.StrCompany) IsNot Nothing AndAlso zds_InputData.Tables(SubRSREGIS.StrCompany).Rows.Count > 0 Then
                    If zds_InputData.Tables(SubRSREGIS.StrAddress) IsNot Nothing Then
                        ' Address rows are matched by appending the first company row's id to
                        ' StrCompanyIdFilter; the first match's contact is returned untrimmed.
                        Dim drContact() As DataRow = zds_InputData.Tables(SubRSREGIS.StrAddress).Select(SubRSREGIS.StrCompanyIdFilter & zds_InputData.Tables(SubRSREGIS.StrCompany).Rows(0).Item(SubRSREGIS.StrCompanyId))
                        If drContact.Length > 0 Then
                            strRet = JONullToStr(drContact(0).Item(SubRSREGIS.StrContact))
                        End If
                    End If
                End If
            End If
        ElseIf strCheck = SubRSREGIS.StrKeyStartDate.Trim().ToLower() Then
            If zds_InputData IsNot Nothing Then
                If zds_InputData.Tables(SubRSREGIS.StrElement) IsNot Nothing Then
                    ' Start and end dates come from the first element row matching a fixed filter
                    ' and are stored as numbers converted with NumberToDate, as in GetEntityValue.
                    Dim drStart() As DataRow = zds_InputData.Tables(SubRSREGIS.StrElement).Select(SubRSREGIS.StrStartDateFilter)
                    If drStart.Length > 0 Then
                        ' Unlike GetEntityValue's date branch, there is no check for a zero or
                        ' negative value before NumberToDate is called.
                        Dim dtStart As DateTime = WebControlCS.UtilHelper.NumberToDate(CDec(JOConvert(drStart(0).Item(SubRSREGIS.StrDataValue), SubRSREGIS.TypeCurrency)))
                        strRet = dtStart.ToString(SubRSREGIS.StrDateFormat)
                    End If
                End If
            End If
        ElseIf strCheck = SubRSREGIS.StrKeyCategory.Trim().ToLower() Then
            If zds_InputData IsNot Nothing Then
                If zds_InputData.Tables(SubRSREGIS.StrElement) IsNot Nothing Then
                    ' Category lookup is two-step: the filtered element row supplies a category
                    ' id, which is then matched against the category table.
                    Dim drElement() As DataRow = zds_InputData.Tables(SubRSREGIS.StrElement).Select(SubRSREGIS.StrCategoryFilter)
                    If drElement.Length > 0 Then
                        If zds_InputData.Tables(SubRSREGIS.StrCategory) IsNot Nothing Then
                            If zds_InputData.Tables(SubRSREGIS.StrCategory).Rows.Count > 0 Then
                                Dim drCategory() As DataRow = zds_InputData.Tables(SubRSREGIS.StrCategory).Select(SubRSREGIS.StrCategoryIdFilter & JOConvert(drElement(0).Item(SubRSREGIS.StrCategoryId), SubRSREGIS.TypeNumber))
                                If drCategory.Length > 0 Then
                                    strRet = JONullToStr(drCategory(0).Item(SubRSREGIS.StrName)).Trim()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf strCheck = SubRSREGIS.StrKeyCategoryType.Trim().ToLower() Then
            If zds_InputData IsNot Nothing Then
                If zds_InputData.Tables(SubRSREGIS.StrElement) IsNot Nothing Then
                    Dim drElement() As DataRow = zds_InputData.Tables(SubRSREGIS.StrElement).Select(SubRSREGIS.StrCategoryFilter)
                    If drElement.Length > 0 Then
                        If zds_InputData.Tables(SubRSREGIS.StrCategory) IsNot Nothing Then
                            If zds_InputData.Tables(SubRSREGIS.StrCategory).Rows.Count > 0 Then
                                Dim drCategory() As DataRow = zds_InputData.Tables(SubRSREGIS.StrCategory).Select(SubRSREGIS.StrCategoryIdFilter & JOConvert(drElement(0).Item(SubRSREGIS.StrCategoryId), SubRSREGIS.TypeNumber))
                                If drCategory.Length > 0 Then
                                    ' Shares the category lookup with the previous branch but
                                    ' returns GetTypeText's mapping of the category type instead
                                    ' of the name.
                                    strRet = GetTypeText(CInt(JOConvert(drCategory(0).Item(SubRSREGIS.StrCategoryType), SubRSREGIS.TypeNumber)))
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf strCheck = SubRSREGIS.StrKeyEndDate.Trim().ToLower() Then
            If zds_InputData IsNot Nothing Then
                If zds_InputData.Tables(SubRSREGIS.StrElement) IsNot Nothing Then
                    Dim drEnd() As DataRow = zds_InputData.Tables(SubRSREGIS.StrElement).Select(SubRSREGIS.StrEndDateFilter)
                    If drEnd.Length > 0 Then
                        Dim dtEnd As DateTime = WebControlCS.UtilHelper.NumberToDate(CDec(JOConvert(drEnd(0).Item(SubRSREGIS.StrDataValue), SubRSREGIS.TypeCurrency)))
                        strRet = dtEnd.ToString(SubRSREGIS.StrDateFormat)
                    End If
                End If
            End If
        ElseIf strCheck = SubRSREGIS.StrKeyAddress.Trim().ToLower() Then
            If zds_InputData IsNot Nothing Then
                If zds_InputData.Tables(SubRSREGIS.StrCompany) IsNot Nothing AndAlso zds_InputData.Tables(SubRSREGIS.StrCompany).Rows.Count > 0 Then
                    If zds_InputData.Tables(SubRSREGIS.StrAddress) IsNot Nothing Then
                        Dim drAddress() As DataRow = zds_InputData.Tables(SubRSREGIS.StrAddress).Select(SubRSREGIS.StrCompanyIdFilter & zds_InputData.Tables(SubRSREGIS.StrCompany).Rows(0).Item(SubRSREGIS.StrCompanyId))
                        If drAddress.Length > 0 Then
                            If JONullToStr(drAddress(0).Item(SubRSREGIS.StrAddress1)).Trim().Length > 0 Then
                                strRet = JONullToStr(drAddress(0).Item(SubRSREGIS.StrAddress1)).Trim() & SubRSREGIS.StrComma
                            End If
                            If JONullToStr(drAddress(0).Item(SubRSREGIS.StrAddress2)).Trim().Length > 0 Then
                                strRet = strRet & JONullToStr(drAddress(0).Item(SubRSREGIS.StrAddress2)).Trim() & SubRSREGIS.StrComma
                            End If
                            If JONullToStr(drAddress(0).Item(SubRSREGIS.StrAddress3)).Trim().Length > 0 Then
                                strRet = strRet & JONullToStr(drAddress(0).Item(SubRSREGIS.StrAddress3)).Trim() & SubRSREGIS.StrComma
                            End If
                            If JONullToStr(drAddress(0).Item(SubRSREGIS.StrCity)).Trim().Length > 0 Then
                                strRet = strRet & JONullToStr(drAddress(0).Item(SubRSREGIS.StrCity)).Trim() & SubRSREGIS.StrComma
                            End If
                            ' State and country names are always appended, even when empty,
                            ' followed by StrComma and then Str_Sep before the trimmed pin code.
                            strRet = strRet & GetStateName(CInt(JOConvert(drAddress(0).Item(SubRSREGIS.StrStateId), SubRSREGIS.TypeNumber))).Trim() & SubRSREGIS.StrComma
                            strRet = strRet & GetCountryName(CInt(JOConvert(drAddress(0).Item(SubRSREGIS.StrCountryId), SubRSREGIS.TypeNumber))).Trim() & SubRSREGIS.Str_Sep
                            strRet &= JONullToStr(drAddress(0).Item(SubRSREGIS.StrPinCode)).Trim()
                        End If
                    End If
                End If
            End If
        End If
        Return strRet
    End Function

    ''' <summary>
    ''' Maps four category-type codes to text constants; any other code, including zero, returns an
    ''' empty string.
    ''' </summary>
    Private Function GetTypeText(ByVal intType As Integer) As String
        Dim strRet As String = ""
        Select Case intType
            Case SubRSREGIS.StrVal4
                strRet = SubRSREGIS.Str_Path
            Case SubRSREGIS.StrVal5
                strRet = SubRSREGIS.Str_SrNoblockagePut
            Case SubRSREGIS.StrVal6
                strRet = SubRSREGIS.Flase
            Case SubRSREGIS.StrVal7
                strRet = SubRSREGIS.Str_DataType
        End Select
        Return strRet
    End Function
End Class
