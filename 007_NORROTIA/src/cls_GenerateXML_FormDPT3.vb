Imports System.Text
Imports WebControlCS

Public Class cls_GenerateXML_FormDPT3
    ''' <summary>
    ''' Only read back through ErrorSummary; nothing in this class ever adds an entry to it.
    ''' </summary>
    Private zsm As ArrayList
    ''' <summary>
    ''' Only read back through Summary; nothing in this class ever adds an entry to it.
    ''' </summary>
    Private zsn As ArrayList
    ''' <summary>
    ''' The XML layout for the financial year, filled by zsu(). Its structure table sets the order
    ''' and kind of every tag GenerateXml writes, and its enum table is used by the
    ''' NatureOfTransaction lookup.
    ''' </summary>
    Private zso As DataSet
    ''' <summary>
    ''' The company's stored return data, filled by zsu() for the year in zsr, the return ID in zss
    ''' and the global gCompanyID. Every field value written into the XML is read from here.
    ''' </summary>
    Private zsp As DataSet
    ''' <summary>
    ''' Built once in the constructor and never cleared, so each GenerateXml call on the same
    ''' instance appends to what earlier calls wrote.
    ''' </summary>
    Private zsq As StringBuilder
    Private zsr As Integer
    Public mdl_Decimal As Integer = 3
    ''' <summary>
    ''' The return ID that, together with zsr and gCompanyID, selects which stored return is loaded
    ''' into zsp.
    ''' </summary>
    Private zss As Integer
    Private zst As DataSet
    ''' <summary>
    ''' Creates an instance with no year, ID, builder or lists set up; only the two-argument
    ''' constructor prepares zsq, zsm and zsn.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Sets up the empty XML buffer and summary lists and stores the year and return ID. No data is
    ''' loaded until Validate runs zsu().
    ''' </summary>
    Public Sub New(ByVal FYear As Integer, ByVal DPT3ID As Integer)
        zsq = New System.Text.StringBuilder
        zsr = FYear
        zsm = New ArrayList()
        zsn = New ArrayList()
        zss = DPT3ID
    End Sub
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return zsm
        End Get
    End Property
    Public ReadOnly Property Summary() As ArrayList
        Get
            Return zsn
        End Get
    End Property

    ''' <summary>
    ''' Loads both datasets: the layout into zso and the return data into zsp. It must run before
    ''' GenerateXml. If zso is still Nothing there, the output file holds only the declaration.
    ''' </summary>
    Private Sub zsu()
        Dim XmlStructureMas_BLL As New W23ACBLL.XmlStructureMas_BLL
        zso = XmlStructureMas_BLL.GetData_XmlStructure_FormDpt3(zsr)
        XmlStructureMas_BLL = Nothing

        Dim Form_DPT3_BLL As New W23ACBLL.Form_DPT3_BLL
        zsp = Form_DPT3_BLL.GetDPT3dataXml(zsr, zss, gCompanyID)
        Form_DPT3_BLL = Nothing
    End Sub
    ''' <summary>
    ''' Loads the data through zsu() and then always returns True. It is the only shown path that
    ''' fills zso and zsp, so callers should run it before GenerateXml.
    ''' </summary>
    Public Function Validate() As Boolean
        zsu()
        Validate = True
    End Function

    ''' <summary>
    ''' Resolves computed values for layout rows whose IsXBRLField is 2. GenerateXml passes the
    ''' row's DataNameID column as DataName. Matching ignores case and surrounding spaces. A name
    ''' with no Case, or data that is missing at any level, gives an empty string. Most branches
    ''' read only the first row of MasterCodeTable.
    ''' </summary>
    Private Function zsu(ByVal DataName As String) As String
        Dim DataValue As String = ""
        Dim drs(), drs1(), drs2() As DataRow
        Select Case DataName.Trim.ToLower
            Case ACXBRLName.CompanyName.Trim.ToLower 'company Name
                DataValue = gCompanyName
            Case ACXBRLName.PAN.Trim.ToLower
                If Not zsp Is Nothing Then
                    If Not zsp.Tables(MasterCodeTable) Is Nothing Then
                        If zsp.Tables(MasterCodeTable).Rows.Count > 0 Then
                            DataValue = CheckNullString(zsp.Tables(MasterCodeTable).Rows(0).Item(ACXBRLName.PAN)).Trim
                        End If
                    End If
                End If
            Case ACXBRLName.AOA_CODE.Trim.ToLower
                If Not zsp Is Nothing Then
                    If Not zsp.Tables(MasterCodeTable) Is Nothing Then
                        If zsp.Tables(MasterCodeTable).Rows.Count > 0 Then
                            DataValue = CheckNullString(zsp.Tables(MasterCodeTable).Rows(0).Item(ACXBRLName.AOA_CODE)).Trim
                        End If
                    End If
                End If
            ' Builds a Select filter by joining the ADRID_ prefix to the master row's ADR_ID
            ' value, then returns the AddressCode of the first address row found. No match gives
            ' an empty string.
            Case ADRID.Trim.ToLower
                If Not zsp Is Nothing Then
                    If Not zsp.Tables(MasterCodeTable) Is Nothing Then
                        If Not zsp.Tables(MasterTable_ADR) Is Nothing AndAlso zsp.Tables(MasterCodeTable).Rows.Count > 0 Then
                            drs = zsp.Tables(MasterTable_ADR).Select(ADRID_ & zsp.Tables(MasterCodeTable).Rows(0).Item(ACXBRLName.ADR_ID))
                            If drs.Length > 0 Then
                                DataValue = CheckNullString(drs(0).Item(ACXBRLName.AddressCode))
                            End If
                        End If
                    End If
                End If
            Case FromDateFormat.ToLower.Trim
                DataValue = "2012"

            ' Joins the address into one block. Each non-blank address line is followed by a
            ' newline, and blank lines are skipped entirely. The state and country names come
            ' next, and bl joins the country to the PIN code. Example: Address1 "12 Main St" with
            ' Address2 to Address4 blank gives "12 Main St", newline, state, newline, country, bl,
            ' PIN.
            Case add.Trim.ToLower
                If Not zsp Is Nothing Then
                    If Not zsp.Tables(MasterCodeTable) Is Nothing Then
                        If Not zsp.Tables(MasterTable_ADR) Is Nothing AndAlso zsp.Tables(MasterCodeTable).Rows.Count > 0 Then
                            drs = zsp.Tables(MasterTable_ADR).Select(ADRID_ & zsp.Tables(MasterCodeTable).Rows(0).Item(ACXBRLName.ADR_ID))
                            If drs.Length > 0 Then
                                If CheckNullString(drs(0).Item(ACXBRLName.Address1)).Trim.Length > 0 Then
                                    DataValue = CheckNullString(drs(0).Item(ACXBRLName.Address1)).Trim & vbNewLine
                                End If
                                If CheckNullString(drs(0).Item(ACXBRLName.Address2)).Trim.Length > 0 Then
                                    DataValue = DataValue & CheckNullString(drs(0).Item(ACXBRLName.Address2)).Trim & vbNewLine
                                End If
                                If CheckNullString(drs(0).Item(ACXBRLName.Address3)).Trim.Length > 0 Then
                                    DataValue = DataValue & CheckNullString(drs(0).Item(ACXBRLName.Address3)).Trim & vbNewLine
                                End If
                                If CheckNullString(drs(0).Item(ACXBRLName.Address4)).Trim.Length > 0 Then
                                    DataValue = DataValue & CheckNullString(drs(0).Item(ACXBRLName.Address4)).Trim & vbNewLine
                                End If
                                DataValue = DataValue & GetStateName(CInt(CheckNull(drs(0).Item(ACXBRLName.State_Code), DataType_Integer))).Trim & vbNewLine
                                DataValue = DataValue & GetCountryName(CInt(CheckNull(drs(0).Item(ACXBRLName.Country_Code), DataType_Integer))).Trim & bl
                                DataValue &= CheckNullString(drs(0).Item(ACXBRLName.PINCode)).Trim
                            End If
                        End If
                    End If
                End If
            ' Two-step lookup. The first XmlName row matching DepositFilter holds, in Value_Text,
            ' the ID of a FormDPT3 row. That row's DisplayText is returned when non-empty,
            ' otherwise its FieldName. A missing row at either step leaves the result empty.
            Case ACXBRLName.ApplicableSectionCode.Trim.ToLower
                If Not zsp Is Nothing Then
                    If Not zsp.Tables(MasterTableName_XmlName) Is Nothing Then
                        drs = zsp.Tables(MasterTableName_XmlName).Select(DepositFilter)
                        If drs.Length > 0 Then
                            If Not zsp.Tables(MasterTable_FormDPT3) Is Nothing Then
                                If zsp.Tables(MasterTable_FormDPT3).Rows.Count > 0 Then
                                    drs1 = zsp.Tables(MasterTable_FormDPT3).Select(DataRecordMasterTable.FieldNameID_ & CheckNull(drs(0).Item(ACXBRLName.Value_Text), DataType_Integer))
                                    If drs1.Length > 0 Then
                                        If CheckNull(drs1(0).Item(ACXBRLName.DisplayText), DataType_String) <> "" Then
                                            DataValue = CheckNull(drs1(0).Item(ACXBRLName.DisplayText), DataType_String).ToString.Trim
                                        Else
                                            DataValue = CheckNull(drs1(0).Item(ACXBRLName.FieldName), DataType_String).ToString.Trim
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' Three-step lookup. It first finds the FormDPT3 row the same way as
            ' ApplicableSectionCode. That row's EnumID then selects an enum row in the layout
            ' dataset zso, and the enum name is mapped to the output text.
            Case ACXBRLName.NatureOfTransaction.Trim.ToLower
                If Not zsp Is Nothing Then
                    If Not zsp.Tables(MasterTableName_XmlName) Is Nothing Then
                        drs = zsp.Tables(MasterTableName_XmlName).Select(DepositFilter)
                        If drs.Length > 0 Then
                            If Not zsp.Tables(MasterTable_FormDPT3) Is Nothing Then
                                If zsp.Tables(MasterTable_FormDPT3).Rows.Count > 0 Then
                                    drs1 = zsp.Tables(MasterTable_FormDPT3).Select(DataRecordMasterTable.FieldNameID_ & CheckNull(drs(0).Item(ACXBRLName.Value_Text), DataType_Integer))
                                    If drs1.Length > 0 Then
                                        If Not zso.Tables(MasterTableName_XmlEnum) Is Nothing Then
                                            If zso.Tables(MasterTableName_XmlEnum).Rows.Count > 0 Then
                                                drs2 = zso.Tables(MasterTableName_XmlEnum).Select(DataRecordMasterTable.FieldNameID_ & CheckNull(drs1(0).Item(ACXBRLName.EnumID), DataType_Integer))
                                                If drs2.Length > 0 Then
                                                    ' The enum name is lowercased and trimmed before
                                                    ' each comparison, so a constant only matches if its
                                                    ' own text is already in that form. The first three
                                                    ' keys map to different output constants. The last
                                                    ' four return the very constant they matched. Any
                                                    ' other name gives an empty string.
                                                    If CheckNull(drs2(0).Item(ACXBRLName.EnumName), DataType_String).ToString.ToLower.Trim = ChargeBorrowingsKey Then
                                                        DataValue = ChargeBorrowings
                                                    ElseIf CheckNull(drs2(0).Item(ACXBRLName.EnumName), DataType_String).ToString.ToLower.Trim = DecreaseAuthorisedShareCapital Then
                                                        DataValue = DecreaseAuthorised
                                                    ElseIf CheckNull(drs2(0).Item(ACXBRLName.EnumName), DataType_String).ToString.ToLower.Trim = DonationKey Then
                                                        DataValue = Donation
                                                    ElseIf CheckNull(drs2(0).Item(ACXBRLName.EnumName), DataType_String).ToString.ToLower.Trim = LoanTakenReceived Then
                                                        DataValue = LoanTakenReceived
                                                    ElseIf CheckNull(drs2(0).Item(ACXBRLName.EnumName), DataType_String).ToString.ToLower.Trim = LoanorInvestRepaid Then
                                                        DataValue = LoanorInvestRepaid
                                                    ElseIf CheckNull(drs2(0).Item(ACXBRLName.EnumName), DataType_String).ToString.ToLower.Trim = MaturedInterestdeposits Then
                                                        DataValue = MaturedInterestdeposits
                                                    ElseIf CheckNull(drs2(0).Item(ACXBRLName.EnumName), DataType_String).ToString.ToLower.Trim = securitiesdeposits Then
                                                        DataValue = securitiesdeposits
                                                    Else
                                                        DataValue = ""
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
            ' Returns the stored terms text from the first master row, trimmed.
            Case ACXBRLName.Terms.Trim.ToLower
                If Not zsp Is Nothing Then
                    If Not zsp.Tables(MasterCodeTable) Is Nothing Then
                        If zsp.Tables(MasterCodeTable).Rows.Count > 0 Then
                            DataValue = CheckNullString(zsp.Tables(MasterCodeTable).Rows(0).Item(ACXBRLName.TermsAndConditions)).Trim
                        End If
                    End If
                End If
            ' Turns the AllTermsAndConditions flag into text: 1 gives "True", and any other value
            ' gives "False". An empty master table leaves the result empty.
            Case ACXBRLName.TermsDPT3.Trim.ToLower
                If Not zsp Is Nothing Then
                    If Not zsp.Tables(MasterCodeTable) Is Nothing Then
                        If zsp.Tables(MasterCodeTable).Rows.Count > 0 Then
                            If CheckNull(zsp.Tables(MasterCodeTable).Rows(0).Item(ACXBRLName.AllTermsAndConditions), DataType_Integer) = 1 Then
                                DataValue = "True"
                            Else
                                DataValue = "False"
                            End If
                        End If
                    End If
                End If
        End Select
        Return DataValue
    End Function
    ''' <summary>
    ''' Resolves stored field values for layout rows whose IsXBRLField is 2's sibling value 1. It
    ''' acts only when DataName equals MasterTableName_XmlName after trimming; unlike the
    ''' one-argument overload, this comparison is case-sensitive. The field row is found by joining
    ''' DataNameID_, the ID and FilterSuffix into a Select filter. Its Value_Text is then formatted
    ''' according to the FieldType passed in.
    ''' </summary>
    Private Function zsu(ByVal DataName As String, ByVal DataNameID As String, ByVal DataType As Integer) As String
        Dim DataValue As String = ""
        Dim drs As DataRow()
        If Not zsp Is Nothing Then
            If DataName.Trim = MasterTableName_XmlName.Trim Then
                If Not zsp.Tables(MasterTableName_XmlName) Is Nothing Then
                    drs = zsp.Tables(MasterTableName_XmlName).Select(DataNameID_ & DataNameID & FilterSuffix)
                    If drs.Length > 0 Then
                        ' Decimal fields are converted to Double and formatted with DecimalFormat,
                        ' so the number of decimals comes from that format string.
                        If DataType = CTypeDecimal Then
                            DataValue = CDbl(CheckNull(drs(0).Item(ACXBRLName.Value_Text), DataType_Decimal)).ToString(DecimalFormat)
                        ElseIf DataType = CTypeText Then
                            DataValue = CStr(CheckNull(drs(0).Item(ACXBRLName.Value_Text), DataType_String))
                        ElseIf DataType = CTypeBool Then
                            ' A boolean value matching neither CTypeBoolNo nor CTypeBoolYes leaves
                            ' the result empty.
                            If CheckNull(drs(0).Item(ACXBRLName.Value_Text), DataType_Integer) = CTypeBoolNo Then
                                DataValue = "False"
                            ElseIf CheckNull(drs(0).Item(ACXBRLName.Value_Text), DataType_Integer) = CTypeBoolYes Then
                                DataValue = "True"
                            End If
                        ElseIf DataType = CTypeDate Then
                            ' Zero or negative stored values are treated as no date and leave the
                            ' result empty. Positive values are converted by
                            ' UtilHelper.NumberToDate and written as year-month-day with dashes.
                            If CheckNull(drs(0).Item(ACXBRLName.Value_Text), DataType_Integer) > 0 Then
                                Dim dt As Date = UtilHelper.NumberToDate(CDec(CheckNull(drs(0).Item(ACXBRLName.Value_Text), DataType_Decimal)))
                                DataValue = dt.ToString("yyyy-MM-dd")
                            End If
                        ElseIf DataType = CTypeEnum Then
                            ' Enum fields are written as the plain integer code, with no mapping
                            ' to a name.
                            DataValue = CInt(CheckNull(drs(0).Item(ACXBRLName.Value_Text), DataType_Integer)).ToString
                        End If

                    End If
                End If
                ' For these two IDs, a decimal field's result is replaced by the raw text of the
                ' Value_Decimal column. This runs after the general formatting above, so it wins
                ' over the DecimalFormat output.
                If DataNameID = SectionMasterID Then
                    drs = zsp.Tables(MasterTableName_XmlName).Select(DataNameID_ & DataNameID & FilterSuffix)
                    If DataType = CTypeDecimal AndAlso drs.Length > 0 Then
                        DataValue = CStr(CheckNull(drs(0).Item(ACXBRLName.Value_Decimal), DataType_String))
                    End If
                End If
                If DataNameID = TermsID Then
                    drs = zsp.Tables(MasterTableName_XmlName).Select(DataNameID_ & DataNameID & FilterSuffix)
                    If DataType = CTypeDecimal AndAlso drs.Length > 0 Then
                        DataValue = CStr(CheckNull(drs(0).Item(ACXBRLName.Value_Decimal), DataType_String))
                    End If
                End If
            End If
        End If
        Return DataValue
    End Function
    ''' <summary>
    ''' Writes the document by walking the layout's structure rows in table order. The row order
    ''' alone decides how elements nest, and nothing here checks that open and close tags pair up.
    ''' The ClosingBracket column picks the row kind: 0 opens an element, 1 closes one, and 2 writes
    ''' a full element with its value. Rows with any other value are skipped.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)
        zsq.Append(DeclarationXmls)
        If Not zso Is Nothing Then
            Dim dr As DataRow
            If Not zso.Tables(MasterTableName_XmlStructure) Is Nothing Then
                For Each dr In zso.Tables(MasterTableName_XmlStructure).Rows
                    ' Example: a row with Name "Company", ClosingBracket 0 and Attributes 0
                    ' appends OpeningBracket, "Company" and cl. With Attributes 1, bl and the
                    ' Attribute_XmlStructure text are placed before cl.
                    If CheckNull(dr.Item(ClosingBracket), DataType_Integer) = 0 Then
                        zsq.Append(OpeningBracket & CheckNullString(dr.Item(ACXBRLName.Name)).Trim)
                        If CheckNull(dr.Item(ACXBRLName.Attributes), DataType_Integer) = 1 Then
                            zsq.Append(bl & CheckNullString(dr.Item(ACXBRLName.Attribute_XmlStructure)).Trim)
                        End If
                        zsq.Append(cl)
                    ElseIf CheckNull(dr.Item(ClosingBracket), DataType_Integer) = 1 Then
                        ' A closing row writes only the end tag, built from position and the
                        ' element name and finished with ClosingTagEnd.
                        zsq.Append(OpeningBracket & position & CheckNullString(dr.Item(ACXBRLName.Name)).Trim & ClosingTagEnd)
                    ElseIf CheckNull(dr.Item(ClosingBracket), DataType_Integer) = 2 Then
                        zsq.Append(OpeningBracket & CheckNullString(dr.Item(ACXBRLName.Name)).Trim)
                        If CheckNull(dr.Item(ACXBRLName.Attributes), DataType_Integer) = 1 Then
                            zsq.Append(bl & CheckNullString(dr.Item(ACXBRLName.Attribute_XmlStructure)).Trim)
                        End If
                        zsq.Append(cl)
                        ' The IsXBRLField column chooses the value source. 0 writes the row's
                        ' DataNameID text as it stands. 1 looks up a stored field through the
                        ' three-argument zsu using DataName, DataNameID and FieldType. 2 asks the
                        ' one-argument zsu for a computed value keyed by DataNameID.
                        If CheckNull(dr.Item(ACXBRLName.IsXBRLField), DataType_Integer) = 0 Then
                            zsq.Append(CheckNull(CheckNullString(dr.Item(ACXBRLName.DataNameID))))
                        ElseIf CheckNull(dr.Item(ACXBRLName.IsXBRLField), DataType_Integer) = 1 Then
                            zsq.Append(CheckNull(System.Security.SecurityElement.Escape(zsu(CheckNullString(dr.Item(ACXBRLName.DataName)), CheckNullString(dr.Item(ACXBRLName.DataNameID)), CInt(CheckNull(dr.Item(ACXBRLName.FieldType), DataType_Integer))))))
                        ElseIf CheckNull(dr.Item(ACXBRLName.IsXBRLField), DataType_Integer) = 2 Then
                            zsq.Append(CheckNull(System.Security.SecurityElement.Escape(zsu(CheckNullString(dr.Item(ACXBRLName.DataNameID))))))
                        End If
                        ' The end tag for a value row is finished with cl, the same text that ends
                        ' the opening tag.
                        zsq.Append(OpeningBracket & position & CheckNullString(dr.Item(ACXBRLName.Name)).Trim & cl)
                    End If


                Next
            End If
        End If

        ' Creates the file at the given path, or overwrites it, with the whole buffer. This
        ' happens even when no layout was loaded.
        System.IO.File.WriteAllText(PdfPath, zsq.ToString)
    End Sub
End Class
