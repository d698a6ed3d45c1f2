Imports W23ACBLL
Public Class cls_GenerateXML_FormGNL3
    Private itmErrorList As ArrayList
    Private itmSummary As ArrayList
    ''' <summary>
    ''' Layout dataset for the year set in the constructor. GenerateXml walks its TN_XMLGenXml rows
    ''' to emit tags. The designation, presenter and country master tables used by the lookups below
    ''' also come from here.
    ''' </summary>
    Private dstFormGNL3XML As DataSet
    ''' <summary>
    ''' Entered data for the one form identified by intFormGNL3ID. It holds the TN_Total officer
    ''' rows and the member, member-address-link, member-address, deed-per-type and company-address
    ''' tables. Every value written between tags is read from here or from the two master datasets.
    ''' </summary>
    Private dstFormGNL3XML_Data As DataSet

    ''' <summary>
    ''' Accumulates the whole output document in emission order. Only the two-argument constructor
    ''' creates it, and nothing clears it, so each instance should generate one file.
    ''' </summary>
    Private sbGenXML As System.Text.StringBuilder
    ''' <summary>
    ''' Year passed both to the layout query and to the form-data query, so layout and data always
    ''' come from the same year.
    ''' </summary>
    Private intyear As Integer
    Public mdl_Decimal As Integer = 2
    ''' <summary>
    ''' Form key used in the TN_Total row filter in GenerateXML_FormGNL3_Completion and
    ''' GetMemberCount, and passed to the form-data query.
    ''' </summary>
    Private intFormGNL3ID As Integer
    Private intJournalListCount As Integer
    ''' <summary>
    ''' Per-block flag reset at the start of each officer block. It holds DesigVal_Others only when
    ''' that officer's designation code matched none of the known codes, and the Other Designation
    ''' tag reads it later in the same block.
    ''' </summary>
    Private strCompletion As String
    ''' <summary>
    ''' Counts officer blocks whose MemberName was non-empty while GenerateXML_FormGNL3_Completion
    ''' ran. The capacity and shareholding cases of SetTextIntoFormGNL3Structure read it, so their
    ''' output depends on whether the officer block was already emitted.
    ''' </summary>
    Private intFormGNL3_MemberNo As Integer = 0
    ''' <summary>
    ''' Country master loaded separately from the layout. The Country tag falls back to it when the
    ''' member address carries no country name.
    ''' </summary>
    Private dstCountry As New DataSet
    ''' <summary>
    ''' Incremented by GetMemberCount once per matching officer row and never reset, so repeated
    ''' calls keep adding.
    ''' </summary>
    Private intFormGNL3_MemberTakenUpNo As Integer = 0

    ''' <summary>
    ''' Leaves sbGenXML and the lists unset, so an instance built this way cannot run GenerateXml.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Stores the year and form key and creates the builder and lists. No data is read until
    ''' Validate calls LoadXMLData.
    ''' </summary>
    Public Sub New(ByVal FYear As Integer, ByVal FormGNL3ID As Integer)
        sbGenXML = New System.Text.StringBuilder
        intyear = FYear
        itmErrorList = New ArrayList()
        itmSummary = New ArrayList()
        intFormGNL3ID = FormGNL3ID
    End Sub

    ''' <summary>
    ''' Returns the list instance the class holds, not a copy, so callers see later additions.
    ''' </summary>
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return itmErrorList
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as ErrorSummary: the held list instance is handed out directly.
    ''' </summary>
    Public ReadOnly Property Summary() As ArrayList
        Get
            Return itmSummary
        End Get
    End Property

    ''' <summary>
    ''' Fills the three datasets. It must run before GenerateXml, because every lookup there reads
    ''' these fields and GenerateXml does no loading of its own.
    ''' </summary>
    Private Sub LoadXMLData()

        Dim objXmlStructure_BLL As New XmlStructureMas_BLL

        ' Layout depends only on the year, so one layout serves every form of that year.
        dstFormGNL3XML = objXmlStructure_BLL.GetData_XmlStructure_FormGNL3(intyear)
        ' Country master used by the Country tag's fallback lookup by country code.
        dstCountry = objXmlStructure_BLL.GetData_CountryCodeMaster()
        objXmlStructure_BLL = Nothing

        Dim objFormGNL3_BLL As New FormGNL3_BLL
        ' Entered data for this year and form. VGC is passed through as it stands.
        dstFormGNL3XML_Data = objFormGNL3_BLL.GetData_FormGNL3_Gen(intyear, intFormGNL3ID, VGC)
        objFormGNL3_BLL = Nothing
    End Sub

    ''' <summary>
    ''' The only public entry point that loads data. It always returns True once LoadXMLData
    ''' returns, so its result carries no check outcome, and it has to be called before GenerateXml.
    ''' </summary>
    Public Function Validate() As Boolean
        Call LoadXMLData()

        Validate = True

    End Function
    ''' <summary>
    ''' Computes the value of a calculated field: GenerateXml passes the layout row's FieldValue as
    ''' Type. It returns an empty string when Type matches no case, or when a table or lookup row
    ''' along a case's chain is missing.
    ''' </summary>
    Private Function SetTextIntoFormGNL3Structure(ByVal Type As String) As String
        SetTextIntoFormGNL3Structure = ""
        ' Both sides are trimmed and lowercased, so "OrgType " and "orgtype" select the same case.
        Select Case Type.Trim.ToLower
            Case XMLDataType.NoofFormGNL3.Trim.ToLower
                ' Counts every row in TN_Total, not only rows filtered by intFormGNL3ID as the
                ' officer blocks are. The Integer is converted to text on return.
                SetTextIntoFormGNL3Structure = dstFormGNL3XML_Data.Tables(TN_Total).Rows.Count

            Case XMLDataType.FormNoCode.Trim.ToLower
                ' Returns VF3 as it stands, with no data lookup.
                SetTextIntoFormGNL3Structure = VF3

            ' Reads OrgType from the first row of the completior table; any further rows are
            ' ignored.
            Case XMLDataType.OrgType.Trim.ToLower
                If Not dstFormGNL3XML_Data Is Nothing Then
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_TotalCompletior) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_TotalCompletior).Rows.Count > 0 Then
                            SetTextIntoFormGNL3Structure = ConWebDB(dstFormGNL3XML_Data.Tables(TN_FormGNL3_TotalCompletior).Rows(0).Item(XMLDataType.OrgType)).Trim
                        End If
                    End If
                End If
            ' Same first-row read as OrgType, but of the TotalNoofMember_TUC column.
            Case XMLDataType.TotalNoofMember_TUC.Trim.ToLower
                If Not dstFormGNL3XML_Data Is Nothing Then
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_TotalCompletior) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_TotalCompletior).Rows.Count > 0 Then
                            SetTextIntoFormGNL3Structure = ConWebDB(dstFormGNL3XML_Data.Tables(TN_FormGNL3_TotalCompletior).Rows(0).Item(XMLDataType.TotalNoofMember_TUC)).Trim
                        End If
                    End If
                End If

            ' Builds a one-line company address. Each non-empty Address1 to Address4 is followed
            ' by Addr_Separator, then the state name and Addr_Separator, then the country code,
            ' NA_Value and the post code.
            Case XMLDataType.CompletiorAddress.Trim.ToLower
                If Not dstFormGNL3XML_Data Is Nothing Then
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_TotalCompletior) Is Nothing Then
                        If Not dstFormGNL3XML_Data.Tables(TN_CompanyAddress) Is Nothing AndAlso dstFormGNL3XML_Data.Tables(TN_FormGNL3_TotalCompletior).Rows.Count > 0 Then
                            ' The address key comes from the first completior row and is
                            ' concatenated straight into the Select filter. Only the first
                            ' matching address row is used.
                            Dim drAddress As DataRow() = dstFormGNL3XML_Data.Tables(TN_CompanyAddress).Select(Filter_AddressID & dstFormGNL3XML_Data.Tables(TN_FormGNL3_TotalCompletior).Rows(0).Item(XMLDataType.AddressID))
                            If drAddress.Length > 0 Then
                                ' Example: Address1 "A", Address2 empty, Address3 "C", Address4
                                ' empty gives "A", separator, "C", separator, then the state part.
                                ' Empty lines add neither text nor a separator.
                                If ConWebDB(drAddress(0).Item(XMLDataType.Address1)).Trim.Length > 0 Then
                                    SetTextIntoFormGNL3Structure = ConWebDB(drAddress(0).Item(XMLDataType.Address1)).Trim & Addr_Separator
                                End If
                                If ConWebDB(drAddress(0).Item(XMLDataType.Address2)).Trim.Length > 0 Then
                                    SetTextIntoFormGNL3Structure = SetTextIntoFormGNL3Structure & ConWebDB(drAddress(0).Item(XMLDataType.Address2)).Trim & Addr_Separator
                                End If
                                If ConWebDB(drAddress(0).Item(XMLDataType.Address3)).Trim.Length > 0 Then
                                    SetTextIntoFormGNL3Structure = SetTextIntoFormGNL3Structure & ConWebDB(drAddress(0).Item(XMLDataType.Address3)).Trim & Addr_Separator
                                End If
                                If ConWebDB(drAddress(0).Item(XMLDataType.Address4)).Trim.Length > 0 Then
                                    SetTextIntoFormGNL3Structure = SetTextIntoFormGNL3Structure & ConWebDB(drAddress(0).Item(XMLDataType.Address4)).Trim & Addr_Separator
                                End If
                                ' GetStateName receives the StateID converted to Integer. Unlike
                                ' the address lines, the state and its separator are appended even
                                ' when the name is empty.
                                SetTextIntoFormGNL3Structure = SetTextIntoFormGNL3Structure & GetStateName(CInt(ChkDBNull(drAddress(0).Item(XMLDataType.StateID), DBType_Num))).Trim & Addr_Separator
                                ' The country code and post code are joined with NA_Value rather
                                ' than Addr_Separator, so the post code always sits in the last
                                ' segment.
                                SetTextIntoFormGNL3Structure = SetTextIntoFormGNL3Structure & GetCountryCode(CInt(ChkDBNull(drAddress(0).Item(XMLDataType.CountryID), DBType_Num))).Trim & NA_Value
                                SetTextIntoFormGNL3Structure &= ConWebDB(drAddress(0).Item(XMLDataType.PostCode)).Trim
                            End If
                        End If
                    End If
                End If

            ' Uses the same completior-to-address lookup as CompletiorAddress, but returns
            ' EmailID.
            Case XMLDataType.CompletiorEmail.Trim.ToLower
                If Not dstFormGNL3XML_Data Is Nothing Then
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_TotalCompletior) Is Nothing Then
                        If Not dstFormGNL3XML_Data.Tables(TN_CompanyAddress) Is Nothing AndAlso dstFormGNL3XML_Data.Tables(TN_FormGNL3_TotalCompletior).Rows.Count > 0 Then
                            Dim drAddress As DataRow() = dstFormGNL3XML_Data.Tables(TN_CompanyAddress).Select(Filter_AddressID & dstFormGNL3XML_Data.Tables(TN_FormGNL3_TotalCompletior).Rows(0).Item(XMLDataType.AddressID))
                            If drAddress.Length > 0 Then
                                ' Unlike the neighbouring cases, the email is returned without
                                ' Trim.
                                SetTextIntoFormGNL3Structure = ConWebDB(drAddress(0).Item(XMLDataType.EmailID))
                            End If
                        End If
                    End If
                End If

            ' Resolves a member through the deed-per-type table: the row matched by
            ' Filter_MemberField stores the member's ID in SpecialValueAttr.
            Case XMLDataType.OAIMemberName.Trim.ToLower
                If Not dstFormGNL3XML_Data Is Nothing Then
                    If Not dstFormGNL3XML_Data.Tables(TN_DtlDeedPerType) Is Nothing Then
                        Dim drField As DataRow() = dstFormGNL3XML_Data.Tables(TN_DtlDeedPerType).Select(Filter_MemberField)
                        If drField.Length > 0 Then
                            If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                                If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                                    ' SpecialValueAttr of the first matching field row becomes the
                                    ' Filter_ID key into the current-member table.
                                    Dim drMember As DataRow() = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(drField(0).Item(XMLDataType.SpecialValueAttr), DBType_Num))
                                    If drMember.Length > 0 Then
                                        ' MemberName wins when non-empty; otherwise OfficerName is
                                        ' returned, trimmed.
                                        If ChkDBNull(drMember(0).Item(XMLDataType.MemberName), DBType_Str) <> "" Then
                                            SetTextIntoFormGNL3Structure = ChkDBNull(drMember(0).Item(XMLDataType.MemberName), DBType_Str).ToString.Trim
                                        Else
                                            SetTextIntoFormGNL3Structure = ChkDBNull(drMember(0).Item(XMLDataType.OfficerName), DBType_Str).ToString.Trim
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' Maps the selected member's designation to one of four output values. Members are
            ' chosen the same way as in OAIMemberName.
            Case XMLDataType.OAIDesignation.Trim.ToLower
                If Not dstFormGNL3XML_Data Is Nothing Then
                    If Not dstFormGNL3XML_Data.Tables(TN_DtlDeedPerType) Is Nothing Then
                        Dim drField As DataRow() = dstFormGNL3XML_Data.Tables(TN_DtlDeedPerType).Select(Filter_MemberField)
                        If drField.Length > 0 Then
                            If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                                If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                                    Dim drMember As DataRow() = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(drField(0).Item(XMLDataType.SpecialValueAttr), DBType_Num))
                                    If drMember.Length > 0 Then
                                        If Not dstFormGNL3XML.Tables(TN_DesignationMas) Is Nothing Then
                                            If dstFormGNL3XML.Tables(TN_DesignationMas).Rows.Count > 0 Then
                                                ' The designation master lives in the layout
                                                ' dataset, not in the form data, and is keyed by the
                                                ' member row's DesignationID.
                                                Dim drDesig As DataRow() = dstFormGNL3XML.Tables(TN_DesignationMas).Select(Filter_ID & ChkDBNull(drMember(0).Item(XMLDataType.DesignationID), DBType_Num))
                                                If drDesig.Length > 0 Then
                                                    ' The master code is lowercased and trimmed before
                                                    ' comparison, so a DesigCode constant can only match
                                                    ' if it is itself lowercase with no surrounding
                                                    ' spaces.
                                                    If ChkDBNull(drDesig(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_1 Then
                                                        SetTextIntoFormGNL3Structure = DesigVal_1
                                                    ElseIf ChkDBNull(drDesig(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_2 Then
                                                        SetTextIntoFormGNL3Structure = DesigVal_2
                                                    ElseIf ChkDBNull(drDesig(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_3 Then
                                                        SetTextIntoFormGNL3Structure = DesigVal_3
                                                    ElseIf ChkDBNull(drDesig(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_4 Or ChkDBNull(drDesig(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_5 Then
                                                        SetTextIntoFormGNL3Structure = DesigVal_4
                                                    Else
                                                        SetTextIntoFormGNL3Structure = ""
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

            ' The lodger is the presenter whose ID is stored in SpecialValueAttr of the
            ' deed-per-type row matched by Filter_PresenterField. LodgerICNo, LodgerCountry and
            ' LodgerDesignation reuse this chain with a different column.
            Case XMLDataType.LodgerName.Trim.ToLower
                If Not dstFormGNL3XML_Data Is Nothing Then
                    If Not dstFormGNL3XML_Data.Tables(TN_DtlDeedPerType) Is Nothing Then
                        Dim drField As DataRow() = dstFormGNL3XML_Data.Tables(TN_DtlDeedPerType).Select(Filter_PresenterField)
                        If drField.Length > 0 Then
                            If Not dstFormGNL3XML.Tables(TN_PresenterMas) Is Nothing Then
                                If dstFormGNL3XML.Tables(TN_PresenterMas).Rows.Count > 0 Then
                                    ' Presenter rows come from the layout dataset's
                                    ' TN_PresenterMas, keyed by Filter_ID. Only the first match is
                                    ' used.
                                    Dim drPresenter As DataRow() = dstFormGNL3XML.Tables(TN_PresenterMas).Select(Filter_ID & ChkDBNull(drField(0).Item(XMLDataType.SpecialValueAttr), DBType_Num))
                                    If drPresenter.Length > 0 Then
                                        SetTextIntoFormGNL3Structure = ChkDBNull(drPresenter(0).Item(XMLDataType.PresenterName), DBType_Str).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' Same presenter resolution as LodgerName; returns PresenterICNo, trimmed.
            Case XMLDataType.LodgerICNo.Trim.ToLower
                If Not dstFormGNL3XML_Data Is Nothing Then
                    If Not dstFormGNL3XML_Data.Tables(TN_DtlDeedPerType) Is Nothing Then
                        Dim drField As DataRow() = dstFormGNL3XML_Data.Tables(TN_DtlDeedPerType).Select(Filter_PresenterField)
                        If drField.Length > 0 Then
                            If Not dstFormGNL3XML.Tables(TN_PresenterMas) Is Nothing Then
                                If dstFormGNL3XML.Tables(TN_PresenterMas).Rows.Count > 0 Then
                                    Dim drPresenter As DataRow() = dstFormGNL3XML.Tables(TN_PresenterMas).Select(Filter_ID & ChkDBNull(drField(0).Item(XMLDataType.SpecialValueAttr), DBType_Num))
                                    If drPresenter.Length > 0 Then
                                        SetTextIntoFormGNL3Structure = ChkDBNull(drPresenter(0).Item(XMLDataType.PresenterICNo), DBType_Str).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' Returns the presenter row's own CountryName text, trimmed. No country master lookup
            ' is made.
            Case XMLDataType.LodgerCountry.Trim.ToLower
                If Not dstFormGNL3XML_Data Is Nothing Then
                    If Not dstFormGNL3XML_Data.Tables(TN_DtlDeedPerType) Is Nothing Then
                        Dim drField As DataRow() = dstFormGNL3XML_Data.Tables(TN_DtlDeedPerType).Select(Filter_PresenterField)
                        If drField.Length > 0 Then
                            If Not dstFormGNL3XML.Tables(TN_PresenterMas) Is Nothing Then
                                If dstFormGNL3XML.Tables(TN_PresenterMas).Rows.Count > 0 Then
                                    Dim drPresenter As DataRow() = dstFormGNL3XML.Tables(TN_PresenterMas).Select(Filter_ID & ChkDBNull(drField(0).Item(XMLDataType.SpecialValueAttr), DBType_Num))
                                    If drPresenter.Length > 0 Then
                                        SetTextIntoFormGNL3Structure = ChkDBNull(drPresenter(0).Item(XMLDataType.CountryName), DBType_Str).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' Returns PresenterDesignation of the presenter resolved as in LodgerName. The outer
            ' guard tests dstFormGNL3XML, while the tables below it come from both datasets.
            Case XMLDataType.LodgerDesignation.Trim.ToLower
                If Not dstFormGNL3XML Is Nothing Then
                    If Not dstFormGNL3XML_Data.Tables(TN_DtlDeedPerType) Is Nothing Then
                        Dim drField As DataRow() = dstFormGNL3XML_Data.Tables(TN_DtlDeedPerType).Select(Filter_PresenterField)
                        If drField.Length > 0 Then
                            If Not dstFormGNL3XML.Tables(TN_PresenterMas) Is Nothing Then
                                If dstFormGNL3XML.Tables(TN_PresenterMas).Rows.Count > 0 Then
                                    Dim drPresenter As DataRow() = dstFormGNL3XML.Tables(TN_PresenterMas).Select(Filter_ID & ChkDBNull(drField(0).Item(XMLDataType.SpecialValueAttr), DBType_Num))
                                    If drPresenter.Length > 0 Then
                                        SetTextIntoFormGNL3Structure = ChkDBNull(drPresenter(0).Item(XMLDataType.PresenterDesignation), DBType_Str).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' Depends on how many officers with a MemberName were written before this field. With
            ' 1 it returns NA_Value; with 2 or more, Y_Value; with 0, neither branch runs and the
            ' result is empty.
            Case XMLDataType.OAICapacity_Complete.Trim.ToLower 'Completion
                If intFormGNL3_MemberNo = 1 Then
                    SetTextIntoFormGNL3Structure = NA_Value
                ElseIf intFormGNL3_MemberNo >= 2 Then
                    SetTextIntoFormGNL3Structure = Y_Value
                End If

            ' Returns Y_Value for 2 or more counted members and NA_Value otherwise. For example, a
            ' count of 1 gives NA_Value and 3 gives Y_Value.
            Case XMLDataType.OAICapacity_TakenUp.Trim.ToLower 'Taken Up
                If intFormGNL3_MemberNo >= 2 Then
                    SetTextIntoFormGNL3Structure = Y_Value
                Else
                    SetTextIntoFormGNL3Structure = NA_Value
                End If

            ' The reverse of TakenUp for a single member: exactly 1 counted member gives Y_Value,
            ' while 0 or 2 and above give NA_Value.
            Case XMLDataType.CCOShareHoldingType_Subscribed.Trim.ToLower  'Subscription
                If intFormGNL3_MemberNo = 1 Then
                    SetTextIntoFormGNL3Structure = Y_Value
                Else
                    SetTextIntoFormGNL3Structure = NA_Value
                End If
        End Select
    End Function
    ''' <summary>
    ''' Walks the officer rows of this form. Each pass overwrites the result with that row's
    ''' FormMemPerNo and bumps intFormGNL3_MemberTakenUpNo, so the value returned comes from the
    ''' last matching row. It is 0 when no row matches or the member table is empty.
    ''' </summary>
    Private Function GetMemberCount() As Integer
        GetMemberCount = 0
        Dim dr As DataRow
        ' The filter joins two names into a column name and compares it with the form key, for
        ' example "<column> = 42" when intFormGNL3ID is 42.
        For Each dr In dstFormGNL3XML_Data.Tables(TN_Total).Select(XMLDataType.DtlOfficeHolderTypeinCIN & FormGNLIDB & " = " & intFormGNL3ID)
            If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                    GetMemberCount = CInt(ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                    intFormGNL3_MemberTakenUpNo = intFormGNL3_MemberTakenUpNo + 1
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Reads a stored value for a data-sourced field. Type must equal TN_DtlDeedPerType after
    ''' trimming, TypeID is the field identifier matched via Filter_FieldID, and FieldNo selects the
    ''' output format. Anything unmatched returns an empty string.
    ''' </summary>
    Private Function GenerateXMLDataLocal(ByVal Type As String, ByVal TypeID As String, ByVal FieldNo As Integer) As String
        GenerateXMLDataLocal = ""
        If Not dstFormGNL3XML_Data Is Nothing Then
            ' Only the deed-per-type table is supported. Any other table name from the layout
            ' yields an empty value.
            If Type.Trim = TN_DtlDeedPerType.Trim Then
                If Not dstFormGNL3XML_Data.Tables(TN_DtlDeedPerType) Is Nothing Then
                    Dim drFound As DataRow()

                    ' TypeID is concatenated inside a quoted filter closed by Str_Quote. Only the
                    ' first matching row's SpecialValueAttr is formatted.
                    drFound = dstFormGNL3XML_Data.Tables(TN_DtlDeedPerType).Select(Filter_FieldID & TypeID & Str_Quote)

                    If drFound.Length > 0 Then
                        ' DataType_Int is formatted with two decimals despite its name: 1500
                        ' becomes "1500.00" and 2.5 becomes "2.50".
                        If FieldNo = DataType_Int Then
                            Dim iCapital As Double = CDbl(ChkDBNull(drFound(0).Item(XMLDataType.SpecialValueAttr), DBType_Dec))
                            GenerateXMLDataLocal = iCapital.ToString("0.00")

                        ElseIf FieldNo = DataType_String Then
                            ' String fields are returned as stored, without trimming.
                            GenerateXMLDataLocal = CStr(ChkDBNull(drFound(0).Item(XMLDataType.SpecialValueAttr), DBType_Str))
                        ElseIf FieldNo = DataType_Boolean Then
                            ' 1 maps to Y_Value and 0 to N_Value. Any other number produces an
                            ' empty string.
                            If ChkDBNull(drFound(0).Item(XMLDataType.SpecialValueAttr), DBType_Num) = 1 Then
                                GenerateXMLDataLocal = Y_Value
                            ElseIf ChkDBNull(drFound(0).Item(XMLDataType.SpecialValueAttr), DBType_Num) = 0 Then
                                GenerateXMLDataLocal = N_Value
                            End If
                        ElseIf FieldNo = DataType_Date Then
                            ' Dates are stored as numbers and converted by NumberToDate. A value
                            ' not above ValZero writes nothing rather than a date.
                            If ChkDBNull(drFound(0).Item(XMLDataType.SpecialValueAttr), DBType_Num) > ValZero Then
                                Dim ndate As System.DateTime = WebControlCS.UtilHelper.NumberToDate(CDec(ChkDBNull(drFound(0).Item(XMLDataType.SpecialValueAttr), DBType_Dec)))
                                GenerateXMLDataLocal = ndate.ToString(MyDateFormat_ddMMyyyySlash)
                            End If
                        ElseIf FieldNo = DataType_Integer Then
                            ' CInt rounds half to even when the stored number has a fraction, so
                            ' 2.5 becomes "2" and 3.5 becomes "4".
                            GenerateXMLDataLocal = CInt(ChkDBNull(drFound(0).Item(XMLDataType.SpecialValueAttr), DBType_Num)).ToString
                        ElseIf FieldNo = DataType_ActiveDateFromat Then  'Date Format for Active Console
                            If ChkDBNull(drFound(0).Item(XMLDataType.SpecialValueAttr), DBType_Num) > ValZero Then
                                Dim nNdate As System.DateTime = WebControlCS.UtilHelper.NumberToDate(CDec(ChkDBNull(drFound(0).Item(XMLDataType.SpecialValueAttr), DBType_Dec)))
                                GenerateXMLDataLocal = nNdate.ToString(idtFrmt_yyyyMMdd)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Writes one numbered block of fixed tags per officer row of this form, then pads with empty
    ''' blocks. Each value is found by the same chain: officer row, to member row by FormMemPerNo,
    ''' to address link by MemberID, to address by AddressMasID, then master tables. Residential
    ''' values captured earlier in a block are reused by its service-address tags, so the section
    ''' order inside the loop must stay as it is.
    ''' </summary>
    Private Sub GenerateXML_FormGNL3_Completion()
        Dim intListCount As Integer
        ' These strings carry the residential address, state, country, phone and fax forward to
        ' the service-address tags of the same block. They are declared outside the loop, cleared
        ' at the start of each block and set only when a lookup succeeds.
        Dim strAddress3 As String = "", strCountry As String = "", strFax As String = "", strAddress1 As String = "", strAddress2 As String = ""
        Dim strICNo As String, strCountryName As String
        Dim strPostCode As String = "", strStateCode As String = "", strPhone As String = ""
        ' Counts blocks written so far, real and padded, and drives the padding loop.
        Dim intPageNoAdd As Integer = 0
        strICNo = ""
        ' Block numbers start at 1. Every tag in a block is suffixed with this number, so block
        ' 2's tags all carry "2".
        intListCount = 1

        If Not dstFormGNL3XML_Data Is Nothing Then
            If Not dstFormGNL3XML_Data.Tables(TN_Total) Is Nothing Then
                Dim dr As DataRow
                Dim drMember As DataRow()
                Dim drLink As DataRow()
                Dim drAddress As DataRow()
                Dim drMas As DataRow()
                Dim strDate As String
                Dim dtDate As System.DateTime
                Dim intStateID As Integer
                Dim strPhoneNo As String
                Dim strMobile As String
                ' Only officer rows whose form key column equals intFormGNL3ID are emitted, in the
                ' order Select returns them.
                For Each dr In dstFormGNL3XML_Data.Tables(TN_Total).Select(XMLDataType.DtlOfficeHolderTypeinCIN & FormGNLIDB & " = " & intFormGNL3ID)
                    ' Cleared so that an unknown designation in one block does not set Other
                    ' Designation in the next.
                    strCompletion = ""
                    strICNo = ""
                    strAddress1 = ""
                    strAddress2 = ""
                    strAddress3 = ""
                    strStateCode = ""
                    strCountry = ""
                    strPostCode = ""
                    strPhone = ""
                    strFax = ""

                    ' The block opens with the numbered Row_Dedi_Pagenotation tag whose content is
                    ' the new or update marker, closed by Tag_Type_End.
                    sbGenXML.Append(Row_Dedi_Pagenotation & intListCount & End_Dedi)
                    ' A FormGNL3Ver_CIN equal to Form_New writes Val_New; every other value,
                    ' including an unset one, writes Val_Update.
                    If ChkDBNull(dr.Item(XMLDataType.FormGNL3Ver_CIN), DBType_Num) = Form_New Then '1 = New
                        sbGenXML.Append(ConXMLText(Val_New))
                    Else
                        sbGenXML.Append(ConXMLText(Val_Update))
                    End If
                    sbGenXML.Append(Tag_Type_End & intListCount & End_Dedi)

                    'Name
                    sbGenXML.Append(Tag_Name_Start & intListCount & End_Dedi)
                    ' Each section writes its opening and closing tags unconditionally. When a
                    ' table is missing or a lookup finds no row, the tags are left empty, so every
                    ' block keeps the same tag sequence.
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            ' The officer row's FormMemPerNo is the key into the current-member
                            ' table, and only the first matching member row is used.
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                If ChkDBNull(drMember(0).Item(XMLDataType.MemberName), DBType_Str) <> "" Then
                                    sbGenXML.Append(ConXMLText(CStr(ChkDBNull(drMember(0).Item(XMLDataType.MemberName), DBType_Str))))
                                    ' Only officers written under MemberName are counted. One
                                    ' shown by the OfficerName fallback leaves
                                    ' intFormGNL3_MemberNo unchanged, which later affects the
                                    ' capacity fields.
                                    intFormGNL3_MemberNo = intFormGNL3_MemberNo + 1
                                Else
                                    sbGenXML.Append(ConXMLText(CStr(ChkDBNull(drMember(0).Item(XMLDataType.OfficerName), DBType_Str))))
                                End If
                            End If
                        End If
                    End If
                    sbGenXML.Append(Tag_Name_End & intListCount & End_Dedi)

                    'Identification No
                    sbGenXML.Append(Tag_IDNo_Start & intListCount & End_Dedi)
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                ' The ID text is new IC, old IC and passport, each non-empty part
                                ' except the last followed by NA_Value. Starting from an empty
                                ' strICNo, new IC "A1", no old IC and passport "P9" give "A1",
                                ' NA_Value, "P9".
                                If ChkDBNull(drMember(0).Item(XMLDataType.ICNew), DBType_Str).ToString.Trim.Length > 0 Then
                                    strICNo = ChkDBNull(drMember(0).Item(XMLDataType.ICNew), DBType_Str).ToString.Trim & NA_Value
                                End If
                                If ChkDBNull(drMember(0).Item(XMLDataType.ICOld), DBType_Str).ToString.Trim.Length > 0 Then
                                    strICNo = strICNo & ChkDBNull(drMember(0).Item(XMLDataType.ICOld), DBType_Str).ToString.Trim & NA_Value
                                End If
                                If ChkDBNull(drMember(0).Item(XMLDataType.PassportNo), DBType_Str).ToString.Trim.Length > 0 Then
                                    strICNo &= ChkDBNull(drMember(0).Item(XMLDataType.PassportNo), DBType_Str).ToString.Trim
                                End If
                                sbGenXML.Append(ConXMLText(strICNo))
                            End If
                        End If
                    End If
                    sbGenXML.Append(Tag_IDNo_End & intListCount & End_Dedi)

                    'Designation
                    sbGenXML.Append(Tag_Designation_Start & intListCount & End_Dedi)
                    ' The designation code comes from the layout dataset's master via the member's
                    ' DesignationID. This mapping is wider than the one in
                    ' SetTextIntoFormGNL3Structure: it uses DesigVal_2Full for code 2 and also
                    ' knows codes 6 to 10.
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                If Not dstFormGNL3XML.Tables(TN_DesignationMas) Is Nothing Then
                                    If dstFormGNL3XML.Tables(TN_DesignationMas).Rows.Count > 0 Then
                                        drMas = dstFormGNL3XML.Tables(TN_DesignationMas).Select(Filter_ID & ChkDBNull(drMember(0).Item(XMLDataType.DesignationID), DBType_Num))
                                        If drMas.Length > 0 Then
                                            ' As with the calculated designation, the code is
                                            ' lowercased and trimmed, so the DesigCode constants
                                            ' must be lowercase to match.
                                            If ChkDBNull(drMas(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_1 Then
                                                sbGenXML.Append(ConXMLText(DesigVal_1))
                                            ElseIf ChkDBNull(drMas(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_2 Then
                                                sbGenXML.Append(ConXMLText(DesigVal_2Full))
                                            ElseIf ChkDBNull(drMas(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_3 Then
                                                sbGenXML.Append(ConXMLText(DesigVal_3))
                                            ElseIf ChkDBNull(drMas(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_4 Or ChkDBNull(drMas(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_5 Then
                                                sbGenXML.Append(ConXMLText(DesigVal_4))
                                            ElseIf ChkDBNull(drMas(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_6 Then
                                                sbGenXML.Append(ConXMLText(DesigVal_6))
                                            ElseIf ChkDBNull(drMas(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_7 Then
                                                sbGenXML.Append(ConXMLText(DesigVal_7))
                                            ElseIf ChkDBNull(drMas(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_8 Then
                                                sbGenXML.Append(ConXMLText(DesigVal_8))
                                            ElseIf ChkDBNull(drMas(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_9 Then
                                                sbGenXML.Append(ConXMLText(DesigVal_9))
                                            ElseIf ChkDBNull(drMas(0).Item(XMLDataType.DesignationCode), DBType_Str).ToString.ToLower.Trim = DesigCode_10 Then
                                                sbGenXML.Append(ConXMLText(DesigVal_10))
                                            Else
                                                ' A code outside the known set writes
                                                ' DesigVal_Others and sets strCompletion, which the
                                                ' Other Designation tag just below tests.
                                                sbGenXML.Append(ConXMLText(DesigVal_Others))
                                                strCompletion = DesigVal_Others
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    sbGenXML.Append(Tag_Designation_End & intListCount & End_Dedi)

                    'Other Designation
                    sbGenXML.Append(Tag_OtherDesig_Start & intListCount & End_Dedi)
                    ' Val_OtherDesignation is written only when this block's designation fell into
                    ' DesigVal_Others; otherwise the tag gets an empty escaped string.
                    If strCompletion = DesigVal_Others Then
                        sbGenXML.Append(ConXMLText(Val_OtherDesignation))
                    Else
                        sbGenXML.Append(ConXMLText(""))
                    End If
                    sbGenXML.Append(Tag_OtherDesig_End & intListCount & End_Dedi)

                    'Date
                    sbGenXML.Append(Tag_AppointDate_Start & intListCount & End_Dedi)
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                ' AppointDate is tested as text first; a non-empty value is then
                                ' read as a number, converted by NumberToDate and written in the
                                ' MyDateFormat_ddMMyyyySlash format.
                                If ChkDBNull(drMember(0).Item(XMLDataType.AppointDate), DBType_Str) <> "" Then
                                    dtDate = WebControlCS.UtilHelper.NumberToDate(CDec(ChkDBNull(drMember(0).Item(XMLDataType.AppointDate), DBType_Dec)))
                                    strDate = dtDate.ToString(MyDateFormat_ddMMyyyySlash)
                                    sbGenXML.Append(ConXMLText(strDate))
                                End If
                            End If
                        End If
                    End If
                    sbGenXML.Append(Tag_AppointDate_End & intListCount & End_Dedi)

                    'Nationality
                    sbGenXML.Append(Tag_Nationality_Start & intListCount & End_Dedi)
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                ' Nationality is written as stored in the member row, with no
                                ' master lookup.
                                sbGenXML.Append(ConXMLText(CStr(ChkDBNull(drMember(0).Item(XMLDataType.Nationality), DBType_Str))))
                            End If
                        End If
                    End If
                    sbGenXML.Append(Tag_Nationality_End & intListCount & End_Dedi)

                    'Country
                    sbGenXML.Append(Tag_Country_Start & intListCount & End_Dedi)
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                ' The Country tag resolves the member's address through the link
                                ' table. It prefers the address row's CountryName text and falls
                                ' back to a country master lookup only when that text is blank.
                                If Not dstFormGNL3XML_Data.Tables(TN_MemberAddressLink) Is Nothing Then
                                    If dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Rows.Count > 0 Then
                                        drLink = dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Select(Filter_MemberID & ChkDBNull(drMember(0).Item(XMLDataType.MemberID), DBType_Num))
                                        If drLink.Length > 0 Then
                                            If Not dstFormGNL3XML_Data.Tables(TN_MemberAddress) Is Nothing Then
                                                If dstFormGNL3XML_Data.Tables(TN_MemberAddress).Rows.Count > 0 Then
                                                    drAddress = dstFormGNL3XML_Data.Tables(TN_MemberAddress).Select(Filter_ID & ChkDBNull(drLink(0).Item(XMLDataType.AddressMasID), DBType_Num))
                                                    If drAddress.Length > 0 Then
                                                        strCountryName = CStr(ChkDBNull(drAddress(0).Item(XMLDataType.CountryName), DBType_Str))
                                                        If strCountryName.Trim.Length > 0 Then
                                                            sbGenXML.Append(ConXMLText(strCountryName))
                                                        ElseIf Not dstCountry Is Nothing Then
                                                            If Not dstCountry.Tables(TN_CountryMas) Is Nothing Then
                                                                If dstCountry.Tables(TN_CountryMas).Rows.Count > 0 Then
                                                                    ' The fallback turns CountryID into a code with
                                                                    ' GetCountryCode, then finds that code in dstCountry
                                                                    ' with a quoted filter and writes CountryDesc. If
                                                                    ' nothing matches, the tag stays empty.
                                                                    drMas = dstCountry.Tables(TN_CountryMas).Select(Filter_CountryCode & GetCountryCode(CInt(ChkDBNull(drAddress(0).Item(XMLDataType.CountryID), DBType_Num))) & Str_Quote)
                                                                    If drMas.Length > 0 Then
                                                                        sbGenXML.Append(ConXMLText(CStr(ChkDBNull(drMas(0).Item(XMLDataType.CountryDesc), DBType_Str))))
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
                    sbGenXML.Append(Tag_Country_End & intListCount & End_Dedi)

                    'Resident
                    sbGenXML.Append(Tag_Resident_Start & intListCount & End_Dedi)
                    ' An IsResident equal to Flag_Yes writes Val_ResidentYes; any other value
                    ' writes Val_ResidentNo.
                    If ChkDBNull(dr.Item(XMLDataType.IsResident), DBType_Num) = Flag_Yes Then
                        sbGenXML.Append(ConXMLText(Val_ResidentYes))
                    Else
                        sbGenXML.Append(ConXMLText(Val_ResidentNo))
                    End If
                    sbGenXML.Append(Tag_Resident_End & intListCount & End_Dedi)

                    sbGenXML.Append(Tag_Info_Start & intListCount & End_Dedi)
                    ' MemberInfo comes straight from the officer row, not from the member table.
                    sbGenXML.Append(ConXMLText(CStr(ChkDBNull(dr.Item(XMLDataType.MemberInfo), DBType_Str))))
                    sbGenXML.Append(Tag_Info_End & intListCount & End_Dedi)

                    'Address 1
                    sbGenXML.Append(Tag_Addr1_Start & intListCount & End_Dedi)
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                If Not dstFormGNL3XML_Data.Tables(TN_MemberAddressLink) Is Nothing Then
                                    If dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Rows.Count > 0 Then
                                        drLink = dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Select(Filter_MemberID & ChkDBNull(drMember(0).Item(XMLDataType.MemberID), DBType_Num))
                                        If drLink.Length > 0 Then
                                            If Not dstFormGNL3XML_Data.Tables(TN_MemberAddress) Is Nothing Then
                                                If dstFormGNL3XML_Data.Tables(TN_MemberAddress).Rows.Count > 0 Then
                                                    drAddress = dstFormGNL3XML_Data.Tables(TN_MemberAddress).Select(Filter_ID & ChkDBNull(drLink(0).Item(XMLDataType.AddressMasID), DBType_Num))
                                                    If drAddress.Length > 0 Then
                                                        ' Kept in strAddress1 so that SvcAddr1 can repeat it
                                                        ' when the service address is flagged as the same.
                                                        strAddress1 = CStr(ChkDBNull(drAddress(0).Item(XMLDataType.Address1), DBType_Str))
                                                        sbGenXML.Append(ConXMLText(strAddress1))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    sbGenXML.Append(Tag_Addr1_End & intListCount & End_Dedi)

                    'Address 2
                    sbGenXML.Append(Tag_Addr2_Start & intListCount & End_Dedi)
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                If Not dstFormGNL3XML_Data.Tables(TN_MemberAddressLink) Is Nothing Then
                                    If dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Rows.Count > 0 Then
                                        drLink = dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Select(Filter_MemberID & ChkDBNull(drMember(0).Item(XMLDataType.MemberID), DBType_Num))
                                        If drLink.Length > 0 Then
                                            If Not dstFormGNL3XML_Data.Tables(TN_MemberAddress) Is Nothing Then
                                                If dstFormGNL3XML_Data.Tables(TN_MemberAddress).Rows.Count > 0 Then
                                                    drAddress = dstFormGNL3XML_Data.Tables(TN_MemberAddress).Select(Filter_ID & ChkDBNull(drLink(0).Item(XMLDataType.AddressMasID), DBType_Num))
                                                    If drAddress.Length > 0 Then
                                                        ' Kept in strAddress2 for the same-address service
                                                        ' copy.
                                                        strAddress2 = CStr(ChkDBNull(drAddress(0).Item(XMLDataType.Address2), DBType_Str))
                                                        sbGenXML.Append(ConXMLText(strAddress2))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    sbGenXML.Append(Tag_Addr2_End & intListCount & End_Dedi)

                    'Address 3
                    sbGenXML.Append(Tag_Addr3_Start & intListCount & End_Dedi)
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                If Not dstFormGNL3XML_Data.Tables(TN_MemberAddressLink) Is Nothing Then
                                    If dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Rows.Count > 0 Then
                                        drLink = dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Select(Filter_MemberID & ChkDBNull(drMember(0).Item(XMLDataType.MemberID), DBType_Num))
                                        If drLink.Length > 0 Then
                                            If Not dstFormGNL3XML_Data.Tables(TN_MemberAddress) Is Nothing Then
                                                If dstFormGNL3XML_Data.Tables(TN_MemberAddress).Rows.Count > 0 Then
                                                    drAddress = dstFormGNL3XML_Data.Tables(TN_MemberAddress).Select(Filter_ID & ChkDBNull(drLink(0).Item(XMLDataType.AddressMasID), DBType_Num))
                                                    If drAddress.Length > 0 Then
                                                        ' Kept in strAddress3 for the same-address service
                                                        ' copy.
                                                        strAddress3 = CStr(ChkDBNull(drAddress(0).Item(XMLDataType.Address3), DBType_Str))
                                                        sbGenXML.Append(ConXMLText(strAddress3))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    sbGenXML.Append(Tag_Addr3_End & intListCount & End_Dedi)

                    'State
                    sbGenXML.Append(Tag_State_Start & intListCount & End_Dedi)
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                If Not dstFormGNL3XML_Data.Tables(TN_MemberAddressLink) Is Nothing Then
                                    If dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Rows.Count > 0 Then
                                        drLink = dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Select(Filter_MemberID & ChkDBNull(drMember(0).Item(XMLDataType.MemberID), DBType_Num))
                                        If drLink.Length > 0 Then
                                            If Not dstFormGNL3XML_Data.Tables(TN_MemberAddress) Is Nothing Then
                                                If dstFormGNL3XML_Data.Tables(TN_MemberAddress).Rows.Count > 0 Then
                                                    drAddress = dstFormGNL3XML_Data.Tables(TN_MemberAddress).Select(Filter_ID & ChkDBNull(drLink(0).Item(XMLDataType.AddressMasID), DBType_Num))
                                                    If drAddress.Length > 0 Then
                                                        ' The StateID is converted by GetStateCode, and the
                                                        ' code is kept in strStateCode for SvcState.
                                                        intStateID = CInt(ChkDBNull(drAddress(0).Item(XMLDataType.StateID), DBType_Num))
                                                        strStateCode = GetStateCode(intStateID)
                                                        sbGenXML.Append(ConXMLText(strStateCode))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    sbGenXML.Append(Tag_State_End & intListCount & End_Dedi)

                    'Address Country
                    sbGenXML.Append(Tag_AddrCountry_Start & intListCount & End_Dedi)
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                If Not dstFormGNL3XML_Data.Tables(TN_MemberAddressLink) Is Nothing Then
                                    If dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Rows.Count > 0 Then
                                        drLink = dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Select(Filter_MemberID & ChkDBNull(drMember(0).Item(XMLDataType.MemberID), DBType_Num))
                                        If drLink.Length > 0 Then
                                            If Not dstFormGNL3XML_Data.Tables(TN_MemberAddress) Is Nothing Then
                                                If dstFormGNL3XML_Data.Tables(TN_MemberAddress).Rows.Count > 0 Then
                                                    drAddress = dstFormGNL3XML_Data.Tables(TN_MemberAddress).Select(Filter_ID & ChkDBNull(drLink(0).Item(XMLDataType.AddressMasID), DBType_Num))
                                                    If drAddress.Length > 0 Then
                                                        If Not dstFormGNL3XML.Tables(TN_CountryMas) Is Nothing Then
                                                            If dstFormGNL3XML.Tables(TN_CountryMas).Rows.Count > 0 Then
                                                                ' The address country is looked up in the layout
                                                                ' dataset's country master by CountryID, not in
                                                                ' dstCountry. Its description is kept in strCountry
                                                                ' for SvcCountry.
                                                                drMas = dstFormGNL3XML.Tables(TN_CountryMas).Select(Filter_CountryID & ChkDBNull(drAddress(0).Item(XMLDataType.CountryID), DBType_Num))
                                                                If drMas.Length > 0 Then
                                                                    strCountry = CStr(ChkDBNull(drMas(0).Item(XMLDataType.CountryDesc), DBType_Str))
                                                                    sbGenXML.Append(ConXMLText(strCountry))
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
                    sbGenXML.Append(Tag_AddrCountry_End & intListCount & End_Dedi)

                    'Post Code
                    sbGenXML.Append(Tag_PostCode_Start & intListCount & End_Dedi)
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                If Not dstFormGNL3XML_Data.Tables(TN_MemberAddressLink) Is Nothing Then
                                    If dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Rows.Count > 0 Then
                                        drLink = dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Select(Filter_MemberID & ChkDBNull(drMember(0).Item(XMLDataType.MemberID), DBType_Num))
                                        If drLink.Length > 0 Then
                                            If Not dstFormGNL3XML_Data.Tables(TN_MemberAddress) Is Nothing Then
                                                If dstFormGNL3XML_Data.Tables(TN_MemberAddress).Rows.Count > 0 Then
                                                    drAddress = dstFormGNL3XML_Data.Tables(TN_MemberAddress).Select(Filter_ID & ChkDBNull(drLink(0).Item(XMLDataType.AddressMasID), DBType_Num))
                                                    If drAddress.Length > 0 Then
                                                        ' Kept in strPostCode for SvcPostCode when the
                                                        ' service address is the same.
                                                        strPostCode = CStr(ChkDBNull(drAddress(0).Item(XMLDataType.PostCode), DBType_Str))
                                                        sbGenXML.Append(ConXMLText(strPostCode))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    sbGenXML.Append(Tag_PostCode_End & intListCount & End_Dedi)

                    'Phone
                    sbGenXML.Append(Tag_Phone_Start & intListCount & End_Dedi)
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                If Not dstFormGNL3XML_Data.Tables(TN_MemberAddressLink) Is Nothing Then
                                    If dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Rows.Count > 0 Then
                                        drLink = dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Select(Filter_MemberID & ChkDBNull(drMember(0).Item(XMLDataType.MemberID), DBType_Num))
                                        If drLink.Length > 0 Then
                                            If Not dstFormGNL3XML_Data.Tables(TN_MemberAddress) Is Nothing Then
                                                If dstFormGNL3XML_Data.Tables(TN_MemberAddress).Rows.Count > 0 Then
                                                    drAddress = dstFormGNL3XML_Data.Tables(TN_MemberAddress).Select(Filter_ID & ChkDBNull(drLink(0).Item(XMLDataType.AddressMasID), DBType_Num))
                                                    If drAddress.Length > 0 Then
                                                        strPhoneNo = ""
                                                        ' Three cases: an empty number gives "". An empty
                                                        ' code, or one equal to Val_NoCode, gives the number
                                                        ' alone. Otherwise the result is code,
                                                        ' Phone_Separator, number; for example "03" and
                                                        ' "1234567" give "03", separator, "1234567".
                                                        If drAddress(0).Item(XMLDataType.PhoneNo).ToString.Trim.Length = 0 Then
                                                            strPhoneNo = ""
                                                        ElseIf (drAddress(0).Item(XMLDataType.Code).ToString.Trim = Val_NoCode Or drAddress(0).Item(XMLDataType.Code).ToString.Trim.Length = 0) And drAddress(0).Item(XMLDataType.PhoneNo).ToString.Trim.Length > 0 Then
                                                            strPhoneNo = CStr(ChkDBNull(drAddress(0).Item(XMLDataType.PhoneNo), DBType_Str))
                                                        ElseIf (drAddress(0).Item(XMLDataType.Code).ToString.Trim = Val_NoCode) = False And drAddress(0).Item(XMLDataType.Code).ToString.Trim.Length > 0 And drAddress(0).Item(XMLDataType.PhoneNo).ToString.Trim.Length > 0 Then
                                                            strPhoneNo = CStr(ChkDBNull(drAddress(0).Item(XMLDataType.Code), DBType_Str) & Phone_Separator & ChkDBNull(drAddress(0).Item(XMLDataType.PhoneNo), DBType_Str))
                                                        End If
                                                        ' Kept in strPhone so that SvcPhone repeats exactly
                                                        ' the formatted text written here.
                                                        strPhone = strPhoneNo
                                                        sbGenXML.Append(ConXMLText(strPhoneNo))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    sbGenXML.Append(Tag_Phone_End & intListCount & End_Dedi)

                    'Fax
                    sbGenXML.Append(Tag_Fax_Start & intListCount & End_Dedi)
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                If Not dstFormGNL3XML_Data.Tables(TN_MemberAddressLink) Is Nothing Then
                                    If dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Rows.Count > 0 Then
                                        drLink = dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Select(Filter_MemberID & ChkDBNull(drMember(0).Item(XMLDataType.MemberID), DBType_Num))
                                        If drLink.Length > 0 Then
                                            If Not dstFormGNL3XML_Data.Tables(TN_MemberAddress) Is Nothing Then
                                                If dstFormGNL3XML_Data.Tables(TN_MemberAddress).Rows.Count > 0 Then
                                                    drAddress = dstFormGNL3XML_Data.Tables(TN_MemberAddress).Select(Filter_ID & ChkDBNull(drLink(0).Item(XMLDataType.AddressMasID), DBType_Num))
                                                    If drAddress.Length > 0 Then
                                                        ' Kept in strFax for SvcFax.
                                                        strFax = CStr(ChkDBNull(drAddress(0).Item(XMLDataType.Fax), DBType_Str))
                                                        sbGenXML.Append(ConXMLText(strFax))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    sbGenXML.Append(Tag_Fax_End & intListCount & End_Dedi)

                    'Email
                    sbGenXML.Append(Tag_Email_Start & intListCount & End_Dedi)
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                If Not dstFormGNL3XML_Data.Tables(TN_MemberAddressLink) Is Nothing Then
                                    If dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Rows.Count > 0 Then
                                        drLink = dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Select(Filter_MemberID & ChkDBNull(drMember(0).Item(XMLDataType.MemberID), DBType_Num))
                                        If drLink.Length > 0 Then
                                            If Not dstFormGNL3XML_Data.Tables(TN_MemberAddress) Is Nothing Then
                                                If dstFormGNL3XML_Data.Tables(TN_MemberAddress).Rows.Count > 0 Then
                                                    drAddress = dstFormGNL3XML_Data.Tables(TN_MemberAddress).Select(Filter_ID & ChkDBNull(drLink(0).Item(XMLDataType.AddressMasID), DBType_Num))
                                                    If drAddress.Length > 0 Then
                                                        ' The residential email is not carried forward.
                                                        ' SvcEmail always reads its own column from the
                                                        ' officer row.
                                                        sbGenXML.Append(ConXMLText(CStr(ChkDBNull(drAddress(0).Item(XMLDataType.EmailID), DBType_Str))))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    sbGenXML.Append(Tag_Email_End & intListCount & End_Dedi)

                    'Mobile
                    sbGenXML.Append(Tag_Mobile_Start & intListCount & End_Dedi)
                    If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                        If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                            drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                            If drMember.Length > 0 Then
                                If Not dstFormGNL3XML_Data.Tables(TN_MemberAddressLink) Is Nothing Then
                                    If dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Rows.Count > 0 Then
                                        drLink = dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Select(Filter_MemberID & ChkDBNull(drMember(0).Item(XMLDataType.MemberID), DBType_Num))
                                        If drLink.Length > 0 Then
                                            If Not dstFormGNL3XML_Data.Tables(TN_MemberAddress) Is Nothing Then
                                                If dstFormGNL3XML_Data.Tables(TN_MemberAddress).Rows.Count > 0 Then
                                                    drAddress = dstFormGNL3XML_Data.Tables(TN_MemberAddress).Select(Filter_ID & ChkDBNull(drLink(0).Item(XMLDataType.AddressMasID), DBType_Num))
                                                    If drAddress.Length > 0 Then
                                                        strMobile = ""
                                                        ' Same shape as the phone rule but without the
                                                        ' Val_NoCode test. An empty MobileCode gives the
                                                        ' number alone, and an empty number gives "".
                                                        If drAddress(0).Item(XMLDataType.MobileNo).ToString.Trim.Length = 0 Then
                                                            strMobile = ""
                                                        ElseIf drAddress(0).Item(XMLDataType.MobileCode).ToString.Trim.Length = 0 And drAddress(0).Item(XMLDataType.MobileNo).ToString.Trim.Length > 0 Then
                                                            strMobile = CStr(ChkDBNull(drAddress(0).Item(XMLDataType.MobileNo), DBType_Str))
                                                        ElseIf drAddress(0).Item(XMLDataType.MobileCode).ToString.Trim.Length > 0 And drAddress(0).Item(XMLDataType.MobileNo).ToString.Trim.Length > 0 Then
                                                            strMobile = CStr(ChkDBNull(drAddress(0).Item(XMLDataType.MobileCode), DBType_Str) & Phone_Separator & ChkDBNull(drAddress(0).Item(XMLDataType.MobileNo), DBType_Str))
                                                        End If
                                                        sbGenXML.Append(ConXMLText(strMobile))
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    sbGenXML.Append(Tag_Mobile_End & intListCount & End_Dedi)

                    'Service address same as above
                    sbGenXML.Append(Tag_SameAddr_Start & intListCount & End_Dedi)
                    ' SameAddress equal to Flag_Yes writes Y_Value; anything else writes N_Value.
                    ' The same flag decides every service tag below.
                    If ChkDBNull(dr.Item(XMLDataType.SameAddress), DBType_Num) = Flag_Yes Then
                        sbGenXML.Append(ConXMLText(Y_Value))
                    Else
                        sbGenXML.Append(ConXMLText(N_Value))
                    End If
                    sbGenXML.Append(Tag_SameAddr_End & intListCount & End_Dedi)

                    sbGenXML.Append(Tag_SvcAddr1_Start & intListCount & End_Dedi)
                    ' With the flag set, the service lines repeat the residential strings captured
                    ' above in this block. Without it, they come from the officer row's SvcAddress
                    ' columns.
                    If ChkDBNull(dr.Item(XMLDataType.SameAddress), DBType_Num) = Flag_Yes Then
                        sbGenXML.Append(ConXMLText(strAddress1))
                    Else
                        sbGenXML.Append(ConXMLText(CStr(ChkDBNull(dr.Item(XMLDataType.SvcAddress1), DBType_Str))))
                    End If
                    sbGenXML.Append(Tag_SvcAddr1_End & intListCount & End_Dedi)

                    sbGenXML.Append(Tag_SvcAddr2_Start & intListCount & End_Dedi)
                    If ChkDBNull(dr.Item(XMLDataType.SameAddress), DBType_Num) = Flag_Yes Then
                        sbGenXML.Append(ConXMLText(strAddress2))
                    Else
                        sbGenXML.Append(ConXMLText(CStr(ChkDBNull(dr.Item(XMLDataType.SvcAddress2), DBType_Str))))
                    End If
                    sbGenXML.Append(Tag_SvcAddr2_End & intListCount & End_Dedi)

                    sbGenXML.Append(Tag_SvcAddr3_Start & intListCount & End_Dedi)
                    If ChkDBNull(dr.Item(XMLDataType.SameAddress), DBType_Num) = Flag_Yes Then
                        sbGenXML.Append(ConXMLText(strAddress3))
                    Else
                        sbGenXML.Append(ConXMLText(CStr(ChkDBNull(dr.Item(XMLDataType.SvcAddress3), DBType_Str))))
                    End If
                    sbGenXML.Append(Tag_SvcAddr3_End & intListCount & End_Dedi)

                    sbGenXML.Append(Tag_SvcState_Start & intListCount & End_Dedi)
                    If ChkDBNull(dr.Item(XMLDataType.SameAddress), DBType_Num) = Flag_Yes Then
                        sbGenXML.Append(ConXMLText(strStateCode))
                    Else
                        ' A separate service state is stored as a name and converted with
                        ' GetStateCodeByName. A same address reuses the state code already
                        ' resolved.
                        sbGenXML.Append(ConXMLText(GetStateCodeByName(CStr(ChkDBNull(dr.Item(XMLDataType.SvcState), DBType_Str)))))
                    End If
                    sbGenXML.Append(Tag_SvcState_End & intListCount & End_Dedi)

                    sbGenXML.Append(Tag_SvcCountry_Start & intListCount & End_Dedi)
                    ' A same address repeats strCountry. Otherwise Val_HomeCountry is written only
                    ' when SvcCountry equals HomeCountry_ID, and the tag is left empty for any
                    ' other country.
                    If ChkDBNull(dr.Item(XMLDataType.SameAddress), DBType_Num) = Flag_Yes Then
                        sbGenXML.Append(ConXMLText(strCountry))
                    ElseIf ChkDBNull(dr.Item(XMLDataType.SvcCountry), DBType_Num) = HomeCountry_ID Then
                        sbGenXML.Append(ConXMLText(Val_HomeCountry))
                    End If
                    sbGenXML.Append(Tag_SvcCountry_End & intListCount & End_Dedi)

                    sbGenXML.Append(Tag_SvcCountryCode_Start & intListCount & End_Dedi)
                    ' With the flag set, the residential address chain is walked again to write
                    ' the master's CountryCode. Without it, the officer row's SvcCountry ID is
                    ' converted to its country code with GetCountryCode.
                    If ChkDBNull(dr.Item(XMLDataType.SameAddress), DBType_Num) = Flag_Yes Then
                        If Not dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember) Is Nothing Then
                            If dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Rows.Count > 0 Then
                                drMember = dstFormGNL3XML_Data.Tables(TN_FormGNL3_DtlCurMember).Select(Filter_ID & ChkDBNull(dr.Item(XMLDataType.FormMemPerNo), DBType_Num))
                                If drMember.Length > 0 Then
                                    If Not dstFormGNL3XML_Data.Tables(TN_MemberAddressLink) Is Nothing Then
                                        If dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Rows.Count > 0 Then
                                            drLink = dstFormGNL3XML_Data.Tables(TN_MemberAddressLink).Select(Filter_MemberID & ChkDBNull(drMember(0).Item(XMLDataType.MemberID), DBType_Num))
                                            If drLink.Length > 0 Then
                                                If Not dstFormGNL3XML_Data.Tables(TN_MemberAddress) Is Nothing Then
                                                    If dstFormGNL3XML_Data.Tables(TN_MemberAddress).Rows.Count > 0 Then
                                                        drAddress = dstFormGNL3XML_Data.Tables(TN_MemberAddress).Select(Filter_ID & ChkDBNull(drLink(0).Item(XMLDataType.AddressMasID), DBType_Num))
                                                        If drAddress.Length > 0 Then
                                                            If Not dstFormGNL3XML.Tables(TN_CountryMas) Is Nothing Then
                                                                If dstFormGNL3XML.Tables(TN_CountryMas).Rows.Count > 0 Then
                                                                    drMas = dstFormGNL3XML.Tables(TN_CountryMas).Select(Filter_CountryID & ChkDBNull(drAddress(0).Item(XMLDataType.CountryID), DBType_Num))
                                                                    If drMas.Length > 0 Then
                                                                        sbGenXML.Append(ConXMLText(CStr(ChkDBNull(drMas(0).Item(XMLDataType.CountryCode), DBType_Str))))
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
                    Else
                        sbGenXML.Append(ConXMLText(GetCountryCode(CInt(ChkDBNull(dr.Item(XMLDataType.SvcCountry), DBType_Num))).Trim))
                    End If
                    sbGenXML.Append(Tag_SvcCountryCode_End & intListCount & End_Dedi)

                    sbGenXML.Append(Tag_SvcPostCode_Start & intListCount & End_Dedi)
                    If ChkDBNull(dr.Item(XMLDataType.SameAddress), DBType_Num) = Flag_Yes Then
                        ' A same address repeats strPostCode; otherwise SvcPostCode comes from the
                        ' officer row.
                        sbGenXML.Append(ConXMLText(strPostCode))
                    Else
                        sbGenXML.Append(ConXMLText(CStr(ChkDBNull(dr.Item(XMLDataType.SvcPostCode), DBType_Str))))
                    End If
                    sbGenXML.Append(Tag_SvcPostCode_End & intListCount & End_Dedi)

                    sbGenXML.Append(Tag_SvcPhone_Start & intListCount & End_Dedi)
                    If ChkDBNull(dr.Item(XMLDataType.SameAddress), DBType_Num) = Flag_Yes Then
                        ' A same address repeats the formatted strPhone; otherwise SvcPhone is
                        ' written as stored, without the code-joining rule.
                        sbGenXML.Append(ConXMLText(strPhone))
                    Else
                        sbGenXML.Append(ConXMLText(CStr(ChkDBNull(dr.Item(XMLDataType.SvcPhone), DBType_Str))))
                    End If
                    sbGenXML.Append(Tag_SvcPhone_End & intListCount & End_Dedi)

                    sbGenXML.Append(Tag_SvcFax_Start & intListCount & End_Dedi)
                    If ChkDBNull(dr.Item(XMLDataType.SameAddress), DBType_Num) = Flag_Yes Then
                        ' A same address repeats strFax; otherwise SvcFax comes from the officer
                        ' row.
                        sbGenXML.Append(ConXMLText(strFax))
                    Else
                        sbGenXML.Append(ConXMLText(CStr(ChkDBNull(dr.Item(XMLDataType.SvcFax), DBType_Str))))
                    End If
                    sbGenXML.Append(Tag_SvcFax_End & intListCount & End_Dedi)

                    sbGenXML.Append(Tag_SvcEmail_Start & intListCount & End_Dedi)
                    ' Written from the officer row regardless of the same-address flag.
                    sbGenXML.Append(ConXMLText(CStr(ChkDBNull(dr.Item(XMLDataType.SvcEmail), DBType_Str))))
                    sbGenXML.Append(Tag_SvcEmail_End & intListCount & End_Dedi)

                    ' Two tag pairs are always written empty, keeping the block's tag sequence
                    ' fixed.
                    sbGenXML.Append(Tag_Blank1_Start & intListCount & End_Dedi)
                    sbGenXML.Append(Tag_Blank1_End & intListCount & End_Dedi)

                    sbGenXML.Append(Tag_Blank2_Start & intListCount & End_Dedi)
                    sbGenXML.Append(Tag_Blank2_End & intListCount & End_Dedi)

                    sbGenXML.Append(Tag_SuppInfo_Start & intListCount & End_Dedi)
                    ' SuppInfo comes from the officer row and closes the block.
                    sbGenXML.Append(ConXMLText(CStr(ChkDBNull(dr.Item(XMLDataType.SuppInfo), DBType_Str))))
                    sbGenXML.Append(Tag_SuppInfo_End & intListCount & End_Dedi)

                    ' Both counters advance together for every real block, so after three officers
                    ' the next block number is 4 and intPageNoAdd is 3.
                    intListCount = intListCount + 1
                    intPageNoAdd = intPageNoAdd + 1
                Next
                ' Padding runs only when fewer blocks than FormData_Datatrow_Total were written,
                ' and only when the officer table exists.
                If intPageNoAdd < FormData_Datatrow_Total Then

                    ' The loop stops on exact equality with FormData_Datatrow_End, appending one
                    ' empty block per pass. After three real blocks, the first padded block is
                    ' numbered 4.
                    While Not intPageNoAdd = FormData_Datatrow_End
                        ' Padded blocks repeat the real block's tag sequence with nothing between
                        ' the tags, not even the new or update marker.
                        sbGenXML.Append(Row_Dedi_Pagenotation & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Type_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Name_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Name_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_IDNo_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_IDNo_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Designation_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Designation_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_OtherDesig_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_OtherDesig_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_AppointDate_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_AppointDate_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Nationality_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Nationality_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Country_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Country_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Resident_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Resident_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Info_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Info_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Addr1_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Addr1_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Addr2_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Addr2_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Addr3_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Addr3_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_State_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_State_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_AddrCountry_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_AddrCountry_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_PostCode_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_PostCode_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Phone_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Phone_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Fax_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Fax_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Email_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Email_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Mobile_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Mobile_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SameAddr_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SameAddr_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcAddr1_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcAddr1_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcAddr2_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcAddr2_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcAddr3_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcAddr3_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcState_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcState_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcCountry_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcCountry_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcCountryCode_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcCountryCode_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcPostCode_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcPostCode_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcPhone_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcPhone_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcFax_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcFax_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcEmail_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SvcEmail_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Blank1_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Blank1_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Blank2_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_Blank2_End & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SuppInfo_Start & intListCount & End_Dedi)
                        sbGenXML.Append(Tag_SuppInfo_End & intListCount & End_Dedi)

                        ' Keeps numbering continuous into the next padded block and moves the
                        ' counter toward FormData_Datatrow_End.
                        intListCount = intListCount + 1
                        intPageNoAdd = intPageNoAdd + 1
                    End While
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Emits the document by walking the layout rows in table order after Start_FormData. Each row
    ''' opens a container, closes one, or writes a complete field, and the officer blocks are
    ''' inserted where the layout names ValWFormUc. Validate must run first: without it the layout
    ''' is Nothing and only Start_FormData reaches the file.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)
        ' Appends to whatever sbGenXML already holds, so a second call on the same instance writes
        ' the earlier output again.
        sbGenXML.Append(Start_FormData)
        Dim dr As DataRow

        If Not dstFormGNL3XML Is Nothing Then
            If Not dstFormGNL3XML.Tables(TN_XMLGenXml) Is Nothing Then
                ' Row order in TN_XMLGenXml is the tag order of the output, and it decides which
                ' calculated fields run after the officer blocks have updated
                ' intFormGNL3_MemberNo.
                For Each dr In dstFormGNL3XML.Tables(TN_XMLGenXml).Rows
                    ' A row flagged fld_chk_IsRow opens a container; its matching close comes from
                    ' a later fld_chk_IsGenXml row.
                    If ChkDBNull(dr.Item(XMLDataType.New_fld_chk_CIN), DBType_Num) = fld_chk_IsRow Then
                        ' The row whose trimmed BusiName equals ValWFormUc is replaced by the
                        ' whole officer section, and no opening tag is written for it here.
                        If ConWebDB(dr.Item(XMLDataType.BusiName_CIN)).Trim = ValWFormUc Then
                            GenerateXML_FormGNL3_Completion()
                        Else
                            ' Opening tag text is Start_Dedi plus the trimmed BusiName. It is left
                            ' open so that an attribute can follow before End_Dedi.
                            sbGenXML.Append(Start_Dedi & ConWebDB(dr.Item(XMLDataType.BusiName_CIN)).Trim)
                            ' When XMLMemPerNo equals fld_chk_Row1, NA_Value and the trimmed
                            ' XMLAttribute are appended inside the opening tag.
                            If ChkDBNull(dr.Item(XMLDataType.XMLMemPerNo_CIN), DBType_Num) = fld_chk_Row1 Then
                                sbGenXML.Append(NA_Value & ConWebDB(dr.Item(XMLDataType.XMLAttribute_CIN)).Trim)
                            End If
                            sbGenXML.Append(End_Dedi)
                        End If

                    ElseIf ChkDBNull(dr.Item(XMLDataType.New_fld_chk_CIN), DBType_Num) = fld_chk_IsGenXml Then
                        ' A row flagged fld_chk_IsGenXml only closes the element named by its
                        ' BusiName.
                        sbGenXML.Append(Close_Dedi & ConWebDB(dr.Item(XMLDataType.BusiName_CIN)).Trim & End_Dedi)

                    ElseIf ChkDBNull(dr.Item(XMLDataType.New_fld_chk_CIN), DBType_Num) = fld_chk_IsField Then
                        ' A row flagged fld_chk_IsField writes a complete element: opening tag
                        ' with optional attribute, the value, then the closing tag.
                        sbGenXML.Append(Start_Dedi & ConWebDB(dr.Item(XMLDataType.BusiName_CIN)).Trim)
                        If ChkDBNull(dr.Item(XMLDataType.XMLMemPerNo_CIN), DBType_Num) = fld_chk_Row1 Then
                            sbGenXML.Append(NA_Value & ConWebDB(dr.Item(XMLDataType.XMLAttribute_CIN)).Trim)
                        End If
                        sbGenXML.Append(End_Dedi)
                        ' fld_src_Fixed writes the layout's FieldValue text as the value.
                        If ChkDBNull(dr.Item(XMLDataType.ValueSource_CIN), DBType_Num) = fld_src_Fixed Then
                            sbGenXML.Append(ConXMLText(ConWebDB(dr.Item(XMLDataType.FieldValue_CIN))))
                        ElseIf ChkDBNull(dr.Item(XMLDataType.ValueSource_CIN), DBType_Num) = fld_src_Data Then
                            ' fld_src_Data passes TableName as Type and FieldValue as the field
                            ' identifier, and the row's Code column becomes the format selector.
                            sbGenXML.Append(ConXMLText(GenerateXMLDataLocal(ConWebDB(dr.Item(XMLDataType.TableName_CIN)), ConWebDB(dr.Item(XMLDataType.FieldValue_CIN)), CInt(ChkDBNull(dr.Item(XMLDataType.Code), DBType_Num)))))
                        ElseIf ChkDBNull(dr.Item(XMLDataType.ValueSource_CIN), DBType_Num) = fld_src_Calc Then
                            ' fld_src_Calc uses FieldValue as the key into
                            ' SetTextIntoFormGNL3Structure. A value source matching none of the
                            ' three sources leaves the element empty.
                            sbGenXML.Append(ConXMLText(SetTextIntoFormGNL3Structure(ConWebDB(dr.Item(XMLDataType.FieldValue_CIN)))))
                        End If
                        ' The closing tag is written even when the value is empty, so every field
                        ' row yields a balanced element.
                        sbGenXML.Append(Close_Dedi & ConWebDB(dr.Item(XMLDataType.BusiName_CIN)).Trim & End_Dedi)
                    End If
                Next
            End If
        End If

        ' The whole buffer is written at once to the path given as PdfPath. File.WriteAllText
        ' creates or overwrites the file and uses UTF-8 without a byte order mark.
        System.IO.File.WriteAllText(PdfPath, sbGenXML.ToString)

    End Sub

End Class
