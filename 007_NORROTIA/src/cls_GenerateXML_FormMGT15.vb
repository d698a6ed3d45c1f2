Imports System.Text
Imports W23ACBLL
Imports W23ACEntity
Imports WebControlCS
Imports System.IO


''' <summary>
''' Holds the layout and form datasets for one financial year and turns them into one XML text.
''' Validate loads both datasets through getData, then GenerateXml walks the layout rows and asks
''' the two getValue overloads for each element's content. GenerateXml reads only what getData
''' stored, so Validate must run first on the same instance; otherwise only the declaration is
''' written.
''' </summary>
Public Class cls_GenerateXML_FormMGT15
#Region "-----------Variable-----------"
    Private _ErrorSummary As ArrayList
    Private _Summary As ArrayList
    ''' <summary>
    ''' Layout rows in the BeanXmlStucture table, plus the BeanTitleMas table that the Gender lookup
    ''' reads. It is filled only by getData.
    ''' </summary>
    Private mds_XmlStructure_Form As DataSet
    ''' <summary>
    ''' Form data for miFYear and gCompanyCode: a header row in BeanMgt15, with shareholder,
    ''' director/officer and owner tables that getValue filters by keys taken from that header row
    ''' or from one another.
    ''' </summary>
    Private mds_Form_MGT15 As DataSet
    ''' <summary>
    ''' Accumulates the whole XML text. It is never cleared, so a second GenerateXml call on the
    ''' same instance appends a second declaration and document after the first and writes both to
    ''' the file.
    ''' </summary>
    Private mssStringBuilder As StringBuilder
    Private miFYear As Integer
    Public mdl_Decimal As Integer = 6
    Private xx As Integer
    Private mic_CountryCode As DataSet
#End Region
#Region "-----------Init Class-----------"
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Only this constructor creates the builder and both summary lists. GenerateXml on an instance
    ''' built with the empty constructor fails at its first Append, because mssStringBuilder is
    ''' still Nothing.
    ''' </summary>
    Public Sub New(ByVal FYear As Integer)
        mssStringBuilder = New StringBuilder
        miFYear = FYear
        _ErrorSummary = New ArrayList
        _Summary = New ArrayList
    End Sub

#End Region
#Region "-----------Property-----------"
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return _ErrorSummary
        End Get

    End Property
    Public ReadOnly Property Summary() As ArrayList
        Get
            Return _Summary
        End Get

    End Property
#End Region
#Region "-----------Private Function-----------"
    ''' <summary>
    ''' Replaces both datasets through the BLL classes for miFYear. The form query also takes the
    ''' global gCompanyCode, so that value must be set before this runs.
    ''' </summary>
    Private Sub getData()
        Dim cXmlS As New XmlStructureMas_BLL
        mds_XmlStructure_Form = cXmlS.GetData_XmlStructure_FormMGT15(miFYear)
        cXmlS = Nothing

        Dim cFIN As New Form_MGT15_BLL
        mds_Form_MGT15 = cFIN.GetDataXML(miFYear, gCompanyCode)
        cFIN = Nothing

    End Sub
    ''' <summary>
    ''' Loads the data that GenerateXml needs and always returns False, whatever getData loaded.
    ''' </summary>
    Public Function Validate() As Boolean
        getData()

        Return _ErrorSummary.Count = 0
    End Function
    ''' <summary>
    ''' Resolves a system-lookup rule name to text. The name is trimmed and lowercased, then
    ''' compared with each Case expression in order, so the first matching case wins. An unmatched
    ''' name, or a missing table or row, leaves the empty string set on the next line.
    ''' </summary>
    Private Function getValue(ByVal BusinessRulesMas As String) As String
        getValue = ""

        Dim aDataRow() As DataRow
        Dim aDataRow2() As DataRow
        Dim aDataRow3() As DataRow
        Dim aDataRow4() As DataRow
        Dim aDataRow5() As DataRow
        Dim aDataRow6() As DataRow
        Dim aDataRow7() As DataRow


        Select Case BusinessRulesMas.Trim.ToLower
            Case mdsEntity.CompanyNumber.Trim.ToLower
                getValue = gCompanyNumber
            Case mdsEntity.IncorporationDate.Trim.ToLower
                If Not mds_Form_MGT15 Is Nothing Then
                    If Not mds_Form_MGT15.Tables(BeanMgt15) Is Nothing Then
                        If mds_Form_MGT15.Tables(BeanMgt15).Rows.Count > 0 Then
                            getValue = str(mds_Form_MGT15.Tables(BeanMgt15).Rows(0).Item(mdsEntity.IncorporationDate)).Trim

                        End If
                    End If
                End If
            Case mdsEntity.CompanyName.Trim.ToLower
                If Not mds_Form_MGT15 Is Nothing Then
                    If Not mds_Form_MGT15.Tables(BeanMgt15) Is Nothing Then
                        If mds_Form_MGT15.Tables(BeanMgt15).Rows.Count > 0 Then
                            getValue = str(mds_Form_MGT15.Tables(BeanMgt15).Rows(0).Item(mdsEntity.CompanyName)).Trim

                        End If
                    End If
                End If
            ' Finds the shareholder through a filter made of con_RowId and the HeaderID of header
            ' row 0. Only the first matching shareholder is used.
            Case mdsEntity.Nationality.Trim.ToLower
                If Not mds_Form_MGT15 Is Nothing Then
                    If Not mds_Form_MGT15.Tables(BeanMgt15) Is Nothing Then
                        If Not mds_Form_MGT15.Tables(Beanmgt15Shareholder) Is Nothing AndAlso mds_Form_MGT15.Tables(BeanMgt15).Rows.Count > 0 Then
                            aDataRow = mds_Form_MGT15.Tables(Beanmgt15Shareholder).Select(con_RowId & mds_Form_MGT15.Tables(BeanMgt15).Rows(0).Item(mdsEntity.HeaderID))
                            If aDataRow.Length > 0 Then
                                getValue = str(aDataRow(0).Item(mdsEntity.Nationality))
                            End If
                        End If
                    End If
                End If
            Case str(enmBusinessRulesMas.Share_Hold).ToLower.Trim
                ' GetStringValue is given the Individual shareholder type, so this rule never
                ' depends on the form datasets.
                getValue = GetStringValue(enmShareholderType.Individual)
            ' Builds one address line from the first shareholder linked to the header. Each
            ' non-blank street part is trimmed and followed by con_Comma. Then come the lookup
            ' results for CityMasCode and PostCodeMasCode and finally the City text. Example:
            ' Street "A", Street01 blank, Street02 "B", Street03 blank gives "A", con_Comma, "B",
            ' con_Comma, the CityMasCode lookup, con_Comma, the postcode, con_WhiteSpace, City.
            Case mdsEntity.Street.Trim.ToLower
                If Not mds_Form_MGT15 Is Nothing Then
                    If Not mds_Form_MGT15.Tables(BeanMgt15) Is Nothing AndAlso Not mds_Form_MGT15.Tables(Beanmgt15Shareholder) Is Nothing AndAlso mds_Form_MGT15.Tables(BeanMgt15).Rows.Count > 0 Then
                        aDataRow2 = mds_Form_MGT15.Tables(Beanmgt15Shareholder).Select(con_RowId & mds_Form_MGT15.Tables(BeanMgt15).Rows(0).Item(mdsEntity.HeaderID))
                        If aDataRow2.Length > 0 Then
                            If str(aDataRow2(0).Item(mdsEntity.Street)).Trim().Length > 0 Then
                                getValue = str(aDataRow2(0).Item(mdsEntity.Street)).Trim() & con_Comma
                            End If
                            If str(aDataRow2(0).Item(mdsEntity.Street01_Bil)).Trim().Length > 0 Then
                                getValue = getValue & str(aDataRow2(0).Item(mdsEntity.Street01_Bil)).Trim() & con_Comma
                            End If
                            If str(aDataRow2(0).Item(mdsEntity.Street02_Bil)).Trim().Length > 0 Then
                                getValue = getValue & str(aDataRow2(0).Item(mdsEntity.Street02_Bil)).Trim() & con_Comma
                            End If
                            If str(aDataRow2(0).Item(mdsEntity.Street03_Bil)).Trim().Length > 0 Then
                                getValue = getValue & str(aDataRow2(0).Item(mdsEntity.Street03_Bil)).Trim() & con_Comma
                            End If
                            ' Both codes pass through convertvt with con_DBNull_Int before CInt,
                            ' so a DBNull code becomes that default instead of failing the
                            ' conversion. The postcode is joined to the city by con_WhiteSpace,
                            ' not con_Comma.
                            getValue = getValue & GetCountryCode(CInt(convertvt(aDataRow2(0).Item(mdsEntity.CityMasCode), con_DBNull_Int))).Trim() & con_Comma
                            getValue = getValue & getPostalCode(CInt(convertvt(aDataRow2(0).Item(mdsEntity.PostCodeMasCode), con_DBNull_Int))).Trim() & con_WhiteSpace
                            getValue = getValue & str(aDataRow2(0).Item(mdsEntity.City)).Trim()
                        End If
                    End If
                End If
            Case mdsEntity.DateofBirth.Trim.ToLower
                If Not mds_Form_MGT15 Is Nothing Then
                    If Not mds_Form_MGT15.Tables(Beanmgt15DirectorOfficer) Is Nothing Then
                        ' Takes the first director/officer row that matches
                        ' con_Filter_DirectorOfficer. Its ApprovedValue is the owner key that the
                        ' next lookup appends to conOwner_RowId.
                        aDataRow3 = mds_Form_MGT15.Tables(Beanmgt15DirectorOfficer).Select(con_Filter_DirectorOfficer)
                        If aDataRow3.Length > 0 Then
                            If Not mds_Form_MGT15.Tables(BeanOwner) Is Nothing Then
                                If mds_Form_MGT15.Tables(BeanOwner).Rows.Count > 0 Then
                                    ' A DBNull ApprovedValue becomes con_DBNull_Int here, so the
                                    ' filter is still well formed and simply finds no owner when
                                    ' no row carries that key.
                                    aDataRow4 = mds_Form_MGT15.Tables(BeanOwner).Select(conOwner_RowId & convertvt(aDataRow3(0).Item(mdsEntity.ApprovedValue), con_DBNull_Int))
                                    If aDataRow4.Length > 0 Then
                                        If convertvt(aDataRow4(0).Item(mdsEntity.NRICNo), con_DBNull_String) <> "" Then
                                            getValue = convertvt(aDataRow4(0).Item(mdsEntity.NRICNo), con_DBNull_String).ToString.Trim
                                        Else
                                            getValue = convertvt(aDataRow4(0).Item(mdsEntity.PassportNo), con_DBNull_String).ToString.Trim
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' Follows the same officer-to-owner chain as the case above. It then looks up the
            ' owner's TitleMasCode in BeanTitleMas, which comes from the layout dataset rather
            ' than the form dataset, using the same conOwner_RowId filter prefix.
            Case mdsEntity.Gender.Trim.ToLower
                If Not mds_Form_MGT15 Is Nothing Then
                    If Not mds_Form_MGT15.Tables(Beanmgt15DirectorOfficer) Is Nothing Then
                        aDataRow5 = mds_Form_MGT15.Tables(Beanmgt15DirectorOfficer).Select(con_Filter_DirectorOfficer)
                        If aDataRow5.Length > 0 Then
                            If Not mds_Form_MGT15.Tables(BeanOwner) Is Nothing Then
                                If mds_Form_MGT15.Tables(BeanOwner).Rows.Count > 0 Then
                                    aDataRow6 = mds_Form_MGT15.Tables(BeanOwner).Select(conOwner_RowId & convertvt(aDataRow5(0).Item(mdsEntity.ApprovedValue), con_DBNull_Int))
                                    If aDataRow6.Length > 0 Then
                                        If Not mds_XmlStructure_Form.Tables(BeanTitleMas) Is Nothing Then
                                            If mds_XmlStructure_Form.Tables(BeanTitleMas).Rows.Count > 0 Then
                                                aDataRow7 = mds_XmlStructure_Form.Tables(BeanTitleMas).Select(conOwner_RowId & convertvt(aDataRow6(0).Item(mdsEntity.TitleMasCode), con_DBNull_Int))
                                                If aDataRow7.Length > 0 Then
                                                    ' The title description is trimmed and lowercased
                                                    ' before each comparison, so only lowercase
                                                    ' constants can match. The first three matches map
                                                    ' to con_TitleResult01 to 03, the next four return
                                                    ' the matched code text itself, and any other title
                                                    ' gives the empty string.
                                                    If convertvt(aDataRow7(0).Item(mdsEntity.Description), con_DBNull_String).ToString.ToLower.Trim = con_TitleCode01 Then
                                                        getValue = con_TitleResult01
                                                    ElseIf convertvt(aDataRow7(0).Item(mdsEntity.Description), con_DBNull_String).ToString.ToLower.Trim = con_TitleCode02 Then
                                                        getValue = con_TitleResult02
                                                    ElseIf convertvt(aDataRow7(0).Item(mdsEntity.Description), con_DBNull_String).ToString.ToLower.Trim = con_TitleCode03 Then
                                                        getValue = con_TitleResult03
                                                    ElseIf convertvt(aDataRow7(0).Item(mdsEntity.Description), con_DBNull_String).ToString.ToLower.Trim = con_TitleCode04 Then
                                                        getValue = con_TitleCode04
                                                    ElseIf convertvt(aDataRow7(0).Item(mdsEntity.Description), con_DBNull_String).ToString.ToLower.Trim = con_TitleCode05 Then
                                                        getValue = con_TitleCode05
                                                    ElseIf convertvt(aDataRow7(0).Item(mdsEntity.Description), con_DBNull_String).ToString.ToLower.Trim = con_TitleCode06 Then
                                                        getValue = con_TitleCode06
                                                    ElseIf convertvt(aDataRow7(0).Item(mdsEntity.Description), con_DBNull_String).ToString.ToLower.Trim = con_TitleCode07 Then
                                                        getValue = con_TitleCode07
                                                    Else
                                                        getValue = ""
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
        End Select

        Return getValue
    End Function
    ''' <summary>
    ''' Resolves a table-field element. Only the director/officer table is handled, and any other
    ''' nameTable returns the empty string. The row whose reference id is BusinessRulesMas supplies
    ''' ApprovedValue, which is rendered according to datatype. A datatype outside the five handled
    ''' ones also yields the empty string.
    ''' </summary>
    Private Function getValue(ByVal nameTable As String, ByVal BusinessRulesMas As String, ByVal datatype As Integer) As String
        getValue = ""
        If Not mds_Form_MGT15 Is Nothing Then
            If nameTable.Trim = Beanmgt15DirectorOfficer.Trim Then
                If Not mds_Form_MGT15.Tables(Beanmgt15DirectorOfficer) Is Nothing Then
                    Dim aDataRow() As DataRow
                    ' BusinessRulesMas is placed between conRef_ID and con_close as given, and it
                    ' forms the filter expression. If several rows match, only the first one
                    ' counts.
                    aDataRow = mds_Form_MGT15.Tables(Beanmgt15DirectorOfficer).Select(conRef_ID & BusinessRulesMas & con_close)
                    If aDataRow.Length > 0 Then
                        If datatype = enuDataType.NumericDataType Then
                            ' A DBNull ApprovedValue becomes con_DBNull_Dec, so a numeric element
                            ' is still written, formatted by con_Format_new, rather than left
                            ' empty.
                            Dim num_ApprovedValue As Double = convertvt(aDataRow(0).Item(mdsEntity.ApprovedValue), con_DBNull_Dec)
                            getValue = num_ApprovedValue.ToString(con_Format_new)
                        ElseIf datatype = enuDataType.StringDataType Then
                            getValue = convertvt(aDataRow(0).Item(mdsEntity.ApprovedValue), con_DBNull_String)
                        ElseIf datatype = enuDataType.BooleanDataType Then
                            ' Only codes 1 and 2 are mapped to Boolean_True and Boolean_False. Any
                            ' other code leaves the empty string.
                            If convertvt(aDataRow(0).Item(mdsEntity.ApprovedValue), con_DBNull_Int) = 1 Then
                                getValue = Boolean_True
                            ElseIf convertvt(aDataRow(0).Item(mdsEntity.ApprovedValue), con_DBNull_Int) = 2 Then
                                getValue = Boolean_False
                            End If
                        ElseIf datatype = enuDataType.Datetimetime Then
                            ' Dates are stored as numbers. A value not greater than
                            ' con_DefaultValue_Int counts as no date and leaves the element empty.
                            ' Otherwise UtilHelper.NumberToDate converts the decimal form, and the
                            ' result is formatted with con_Format_FieldValueDate_XML.
                            If convertvt(aDataRow(0).Item(mdsEntity.ApprovedValue), con_DBNull_Int) > con_DefaultValue_Int Then
                                Dim DateTmp As Date = UtilHelper.NumberToDate(convertvt(aDataRow(0).Item(mdsEntity.ApprovedValue), con_DBNull_Dec))
                                getValue = DateTmp.ToString(con_Format_FieldValueDate_XML)
                            End If

                        ElseIf datatype = enuDataType.IntegerDataType Then
                            ' CInt rounds any fractional ApprovedValue to the nearest whole
                            ' number, using banker's rounding on halves, before it is written.
                            getValue = CInt(convertvt(aDataRow(0).Item(mdsEntity.ApprovedValue), con_DBNull_Int)).ToString
                        End If
                    End If
                End If
            End If

        End If

        Return getValue
    End Function
#End Region

#Region "-----------Public Function-----------"
    ''' <summary>
    ''' Writes the declaration, then makes one pass over the layout rows in table order. Nesting
    ''' comes only from that order, because start and end rows are emitted on their own and nothing
    ''' checks that they pair up. If the layout dataset or its table is missing, the file holds only
    ''' the declaration.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)


        mssStringBuilder.Append(xmlDeclaration) 'append ข้อมูล ภาษา encoding... 20130328 #6309

        If Not mds_XmlStructure_Form Is Nothing Then
            If Not mds_XmlStructure_Form.Tables(BeanXmlStucture) Is Nothing Then 'ถ้ามี
                Dim aDataRow As DataRow
                For Each aDataRow In mds_XmlStructure_Form.Tables(BeanXmlStucture).Rows
                    If convertvt(aDataRow(mdsEntity.ElementType), con_DBNull_Int) = con_Element_Tag_start Then 'ElementType is Tag start
                        ' A start row opens its tag and may add the row's PropertyName text inside
                        ' it, but it writes no content. Its matching end row must come later in
                        ' the table.
                        mssStringBuilder.Append("<" & str(aDataRow(mdsEntity.ElementTag)).Trim) 'append Tag start
                        'ถ้าเป็น property
                        If convertvt(aDataRow(mdsEntity.DataType), con_DBNull_Int) = con_Element_Property Then  'DataType is Property
                            mssStringBuilder.Append(" " & str(aDataRow(mdsEntity.PropertyName)).Trim)
                        End If
                        mssStringBuilder.Append(con_Element_Tag_end)     'append Tag end

                    ElseIf convertvt(aDataRow(mdsEntity.ElementType), con_DBNull_Int) = con_ElementType_Tag_end Then 'ElementType is Tag end
                        mssStringBuilder.Append("</" & str(aDataRow(mdsEntity.ElementTag)).Trim & con_Element_Close_end) 'append Tag end
                    ElseIf convertvt(aDataRow(mdsEntity.ElementType), con_DBNull_Int) = con_Element_Data Then 'ElementType is data
                        mssStringBuilder.Append("<" & str(aDataRow(mdsEntity.ElementTag)).Trim)     'append Tag start
                        'ถ้าเป็น property
                        If convertvt(aDataRow(mdsEntity.DataType), con_DBNull_Int) = con_Element_Property Then  'DataType is Property
                            mssStringBuilder.Append(" " & str(aDataRow(mdsEntity.PropertyName)).Trim)
                        End If
                        mssStringBuilder.Append(con_Element_Tag_end)     'append Tag end
                        ' FillDataType chooses the content source. Fixed rows copy DataMapFieldID
                        ' as literal text. Table-field rows pass TableName, DataMapFieldID and
                        ' DataTypeMasCode to the three-argument getValue. System-lookup rows pass
                        ' DataMapFieldID to the one-argument getValue. Any other FillDataType
                        ' writes the tags with nothing between them.
                        If convertvt(aDataRow(mdsEntity.FillDataType), con_DBNull_Int) = con_Datatype_Fixvalue Then

                            mssStringBuilder.Append(convertvt(str(aDataRow(mdsEntity.DataMapFieldID)))) 'append ตัวแปร @ 20130510
                        ElseIf convertvt(aDataRow(mdsEntity.FillDataType), con_DBNull_Int) = con_Datatype_TableFild Then
                            ' DataTypeMasCode goes through convertvt with con_DBNull_Int before
                            ' CInt, so a blank type code reaches getValue as that default and,
                            ' unless it equals a handled type, produces empty content.
                            mssStringBuilder.Append(convertvt(System.Security.SecurityElement.Escape(getValue(str(aDataRow(mdsEntity.TableName)), str(aDataRow(mdsEntity.DataMapFieldID)), CInt(convertvt(aDataRow(mdsEntity.DataTypeMasCode), con_DBNull_Int))))))
                        ElseIf convertvt(aDataRow(mdsEntity.FillDataType), con_DBNull_Int) = con_Datatype_SystemLookup Then

                            mssStringBuilder.Append(convertvt(System.Security.SecurityElement.Escape(getValue(str(aDataRow(mdsEntity.DataMapFieldID)))))) 'append ตัวแปร @ 20130510
                        End If
                        ' A data row closes with con_Element_Tag_end, while a separate end row
                        ' closes with con_Element_Close_end.
                        mssStringBuilder.Append("</" & str(aDataRow(mdsEntity.ElementTag)).Trim & con_Element_Tag_end)
                    End If
                Next
            End If
        End If
        ' WriteAllText creates the file or overwrites an existing one at PdfPath. With no encoding
        ' given, it writes UTF-8 without a byte order mark.
        System.IO.File.WriteAllText(PdfPath, mssStringBuilder.ToString) 'เขียน stringbuidler ลงไฟล์ @ 20130510
    End Sub
#End Region
End Class
