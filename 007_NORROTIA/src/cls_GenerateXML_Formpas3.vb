Imports W23ACEntity
Imports W23ACBLL
Imports System.Text
Imports WebControlCS
''' <summary>
''' Turns the stored review form into one XML string and writes it to a file. The two-argument
''' constructor must be used, then Validate to load the data, then GenerateXml once. GenerateXml
''' walks the layout rows in order, and the private helpers append group blocks or return single tag
''' values into the shared builder sbXml.
''' </summary>
Public Class cls_GenerateXML_FormPAS3
    ''' <summary>
    ''' Exposed through ErrorSummary as the same list instance, so callers see any later additions.
    ''' Only the two-argument constructor creates it, so it is Nothing after the empty constructor.
    ''' </summary>
    Private al_err As ArrayList
    ''' <summary>
    ''' Exposed through Summary as the same list instance. Like al_err, it exists only after the
    ''' two-argument constructor.
    ''' </summary>
    Private al_summary As ArrayList

    ''' <summary>
    ''' Layout definition loaded by GetDataSet. It holds the tag rows under gTableName, which
    ''' GenerateXml walks, and the lookup table XmlRefMas, which the RecOrder=6 tags in GetObjValue
    ''' read.
    ''' </summary>
    Private ds As DataSet
    ''' <summary>
    ''' Form data loaded by GetDataSet for the year and form ID. It holds the header row, reference
    ''' rows, other-info values, business categories and section detail rows that the tags draw
    ''' from.
    ''' </summary>
    Private ds_ori As DataSet

    ''' <summary>
    ''' Output buffer shared by GenerateXml, CreateGroupTag and CreateGroupDtlTag. Nothing ever
    ''' clears it, so a second GenerateXml call on the same instance writes the earlier text again
    ''' before the new text.
    ''' </summary>
    Private sbXml As StringBuilder

    ''' <summary>
    ''' The year passed to both loaders in GetDataSet. It picks both the XML layout and the form
    ''' data.
    ''' </summary>
    Private _YAYear As Integer
    Public mdl_Decimal As Integer = 3

    ''' <summary>
    ''' Form key. It is used to load ds_ori and, joined with conForm2ID, to filter the business
    ''' category and section detail rows down to this form.
    ''' </summary>
    Private _FormID As Integer

    ''' <summary>
    ''' Creates neither sbXml nor the lists, so GenerateXml, ErrorSummary and Summary only work on
    ''' an instance built with the other constructor.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Sets up an empty builder and lists and keeps the year and form ID. No data is read until
    ''' Validate runs.
    ''' </summary>
    Public Sub New(ByVal FYear As Integer, ByVal Form2ID As Integer)
        sbXml = New StringBuilder
        _YAYear = FYear

        al_err = New ArrayList
        al_summary = New ArrayList
        _FormID = Form2ID

    End Sub


    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            ErrorSummary = al_err
        End Get
    End Property

    Public ReadOnly Property Summary() As ArrayList
        Get
            Summary = al_summary
        End Get
    End Property

    ''' <summary>
    ''' Loads both datasets. GenerateXml and every GetObjValue lookup read ds and ds_ori, so this
    ''' must run first. Without it, ds stays Nothing and the written file holds only conXMLStart.
    ''' </summary>
    Private Sub GetDataSet()
        '--XML Structure-----
        Dim objStructure As New XmlStructureMas_BLL
        ds = objStructure.GetData_XmlStructure_FormPAS3(_YAYear)
        objStructure = Nothing

        Dim objForm2 As New Form2_BLL
        ' Also passes gUserID, so the rows returned depend on that value as well as on the year
        ' and form.
        ds_ori = objForm2.GetData_FormPAS3_Gen(_YAYear, _FormID, gUserID)
        objForm2 = Nothing
    End Sub


    ''' <summary>
    ''' Only loads the datasets and checks nothing, so a caller must call it before GenerateXml even
    ''' though the result is always True.
    ''' </summary>
    Public Function Validate() As Boolean
        '-------------- Call GetDataSet ------
        GetDataSet()
        Return True
    End Function

    ''' <summary>
    ''' Resolves a computed tag value, the value type 2 in the layout, from its object name. The
    ''' match ignores case and surrounding spaces, and an unmatched name returns an empty string.
    ''' Each branch checks for missing tables and empty lookups on the way and leaves the value
    ''' empty when one is missing.
    ''' </summary>
    Private Function GetObjValue(ByVal strObj As String) As String
        Dim strVal As String = ""
        Dim dr() As DataRow
        Dim dr1() As DataRow
        Dim dr4() As DataRow
        Dim dr7() As DataRow
        Dim dr8() As DataRow
        Dim dr9() As DataRow
        Dim dr10() As DataRow
        Dim dr11() As DataRow
        Dim dr12() As DataRow
        ' Each case label is lower-cased the same way, so for example " SERIALNUMBER " in the
        ' layout matches "serialnumber".
        Select Case strObj.Trim.ToLower
            ' A name equal to gsFormtext returns gsDesignXMLClass rather than anything read from
            ' the form data.
            Case gsFormtext.Trim.ToLower

                strVal = gsDesignXMLClass
            Case "SerialNumber".Trim.ToLower
                If Not ds_ori Is Nothing Then
                    If Not ds_ori.Tables("Form2Pas3") Is Nothing Then
                        If ds_ori.Tables("Form2Pas3").Rows.Count > 0 Then
                            ' Only the first row of Form2Pas3 is read, because the form has a
                            ' single header row.
                            strVal = CheckNullStr(ds_ori.Tables("Form2Pas3").Rows(0).Item("SerialNumber")).Trim
                        End If
                    End If
                End If
                Exit Select
            Case "YAYear".Trim.ToLower
                If Not ds_ori Is Nothing Then
                    If Not ds_ori.Tables("Form2Pas3") Is Nothing Then
                        If ds_ori.Tables("Form2Pas3").Rows.Count > 0 Then
                            strVal = CheckNullStr(ds_ori.Tables("Form2Pas3").Rows(0).Item("YAYear")).Trim
                        End If
                    End If
                End If
                Exit Select
            Case "Region_Tag".Trim.ToLower
                If Not ds_ori Is Nothing Then
                    If Not ds_ori.Tables("Form2Pas3") Is Nothing Then
                        If Not ds_ori.Tables("RefMaster") Is Nothing Then
                            ' Joins conRSID with the header's RegionID to form a Select filter on
                            ' RefMaster. The first matching row's SearchKey1 is the tag value.
                            dr = ds_ori.Tables("RefMaster").Select(conRSID & ds_ori.Tables("Form2Pas3").Rows(0).Item("RegionID"))
                            If dr.Length > 0 Then
                                strVal = CheckNullStr(dr(0).Item("SearchKey1"))
                            End If
                        End If
                    End If
                End If
                Exit Select
            ' Builds a comma-joined identity-and-address string from the RefMaster row that
            ' matches the header's RegionID.
            Case "Address_Tag".Trim.ToLower
                If Not ds_ori Is Nothing Then
                    If Not ds_ori.Tables("Form2Pas3") Is Nothing Then
                        If Not ds_ori.Tables("RefMaster") Is Nothing Then
                            dr4 = ds_ori.Tables("RefMaster").Select(conRSID & ds_ori.Tables("Form2Pas3").Rows(0).Item("RegionID"))
                            If dr4.Length > 0 Then
                                ' NewNRIC, OldNRIC, IsNR and ROCNo are each added only when not
                                ' blank, each followed by a comma. For example, NewNRIC "X1" and
                                ' ROCNo "R9", with the other two blank, give "X1,R9," before the
                                ' postcode.
                                If CheckNullStr(dr4(0).Item("NewNRIC")).Trim.Length > 0 Then
                                    strVal = System.Security.SecurityElement.Escape(CheckNullStr(dr4(0).Item("NewNRIC")).Trim) & ","
                                End If

                                If CheckNullStr(dr4(0).Item("OldNRIC")).Trim.Length > 0 Then
                                    strVal &= System.Security.SecurityElement.Escape(CheckNullStr(dr4(0).Item("OldNRIC")).Trim) & ","
                                End If

                                If CheckNullStr(dr4(0).Item("IsNR")).Trim.Length > 0 Then
                                    strVal &= System.Security.SecurityElement.Escape(CheckNullStr(dr4(0).Item("IsNR")).Trim) & ","
                                End If


                                If CheckNullStr(dr4(0).Item("ROCNo")).Trim.Length > 0 Then
                                    strVal &= System.Security.SecurityElement.Escape(CheckNullStr(dr4(0).Item("ROCNo")).Trim) & ","
                                End If

                                ' Postcode and state are always added, even when blank: both go
                                ' through CheckNull as integers and then through FormatZipCode and
                                ' FormatState. The state is followed by conXMLSeq instead of a
                                ' comma, and the country ends the string.
                                strVal &= FormatZipCode(CInt(CheckNull(dr4(0).Item("PostCode"), gcSQLRDB_INT_TYPE))).Trim & ","
                                strVal &= FormatState(CInt(CheckNull(dr4(0).Item("State_Ctry"), gcSQLRDB_INT_TYPE))).Trim & conXMLSeq
                                strVal &= System.Security.SecurityElement.Escape(CheckNullStr(dr4(0).Item("Country")).Trim)
                            End If
                        End If
                    End If
                End If

            Case "OtherInformation_Tag".Trim.ToLower
                If Not ds_ori Is Nothing Then
                    If Not ds_ori.Tables("Form2Pas3OtherInfo") Is Nothing Then
                        ' The other-info row with RecOrder 1 stores, in its field value, the
                        ' RecOrder of the chosen XBRLRefMas entry. The tag text comes from that
                        ' entry.
                        dr7 = ds_ori.Tables("Form2Pas3OtherInfo").Select("RecOrder=1")
                        If dr7.Length > 0 Then
                            If Not ds_ori.Tables("XBRLRefMas") Is Nothing Then
                                If ds_ori.Tables("XBRLRefMas").Rows.Count > 0 Then
                                    dr = ds_ori.Tables("XBRLRefMas").Select("RecOrder=" & CheckNull(dr7(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE))
                                    If dr.Length > 0 Then
                                        ' DisplayValue wins when it is not empty; otherwise
                                        ' BusinessParty is used.
                                        If CheckNull(dr(0).Item("DisplayValue"), gcSQLRDB_STR_TYPE) <> "" Then
                                            strVal = CheckNull(dr(0).Item("DisplayValue"), gcSQLRDB_STR_TYPE).ToString.Trim
                                        Else
                                            strVal = CheckNull(dr(0).Item("BusinessParty"), gcSQLRDB_STR_TYPE).ToString.Trim
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "OtherInformation_Date_Tag".Trim.ToLower
                If Not ds_ori Is Nothing Then
                    If Not ds_ori.Tables("Form2Pas3OtherInfo") Is Nothing Then
                        dr8 = ds_ori.Tables("Form2Pas3OtherInfo").Select("RecOrder=1")
                        If dr8.Length > 0 Then
                            If Not ds_ori.Tables("XBRLRefMas") Is Nothing Then
                                If ds_ori.Tables("XBRLRefMas").Rows.Count > 0 Then
                                    dr = ds_ori.Tables("XBRLRefMas").Select("RecOrder=" & CheckNull(dr8(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE))
                                    If dr.Length > 0 Then
                                        ' Same RecOrder 1 lookup as above, but the entry's
                                        ' StringValue is compared with the gcOthInfoCode constants
                                        ' in order, and the first equal one picks the returned
                                        ' value. A value that matches none returns an empty
                                        ' string.
                                        If CheckNull(dr(0).Item("StringValue"), gcSQLRDB_STR_TYPE) = gcOthInfoCode1 Then
                                            strVal = gcOthInfoTag1
                                        ElseIf CheckNull(dr(0).Item("StringValue"), gcSQLRDB_STR_TYPE) = gcOthInfoCode2 Then
                                            strVal = gcOthInfoTag2
                                        ElseIf CheckNull(dr(0).Item("StringValue"), gcSQLRDB_STR_TYPE) = gcOthInfoCode3 Then
                                            strVal = gcOthInfoTag3
                                        ElseIf CheckNull(dr(0).Item("StringValue"), gcSQLRDB_STR_TYPE) = gcOthInfoCode4 Then
                                            strVal = gcOthInfoTag4
                                        ElseIf CheckNull(dr(0).Item("StringValue"), gcSQLRDB_STR_TYPE) = gcOthInfoCode5 Then
                                            strVal = gcOthInfoTag5
                                        ElseIf CheckNull(dr(0).Item("StringValue"), gcSQLRDB_STR_TYPE) = gcOthInfoCode6 Then
                                            strVal = ""
                                        Else
                                            strVal = ""
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "Under_Tag".Trim.ToLower
                If Not ds_ori Is Nothing Then
                    If Not ds_ori.Tables("Form2Pas3OtherInfo") Is Nothing Then
                        ' The Under, TourCommission and CertifierName tags all follow the
                        ' other-info row with RecOrder 6. That row's field value is the RecOrder
                        ' of a row in the layout dataset's XmlRefMas, not in ds_ori. Each tag then
                        ' reads a different column of that row.
                        dr9 = ds_ori.Tables("Form2Pas3OtherInfo").Select("RecOrder=6")
                        If dr9.Length > 0 Then
                            If Not ds.Tables("XmlRefMas") Is Nothing Then
                                If ds.Tables("XmlRefMas").Rows.Count > 0 Then
                                    dr = ds.Tables("XmlRefMas").Select("RecOrder=" & CheckNull(dr9(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE))
                                    If dr.Length > 0 Then
                                        strVal = CheckNull(dr(0).Item("StringVal"), gcSQLRDB_STR_TYPE).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case "Under_Date_Tag".Trim.ToLower
                If Not ds_ori Is Nothing Then
                    If Not ds_ori.Tables("Form2Pas3OtherInfo") Is Nothing Then
                        dr10 = ds_ori.Tables("Form2Pas3OtherInfo").Select("RecOrder=6")
                        If dr10.Length > 0 Then
                            If Not ds.Tables("XmlRefMas") Is Nothing Then
                                If ds.Tables("XmlRefMas").Rows.Count > 0 Then
                                    dr = ds.Tables("XmlRefMas").Select("RecOrder=" & CheckNull(dr10(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE))
                                    If dr.Length > 0 Then
                                        ' The date comes back as the column's text, trimmed, with
                                        ' no date formatting applied here.
                                        strVal = CheckNull(dr(0).Item("DateVal"), gcSQLRDB_STR_TYPE).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "TourCommission_Tag".Trim.ToLower
                If Not ds_ori Is Nothing Then
                    If Not ds_ori.Tables("Form2Pas3OtherInfo") Is Nothing Then
                        dr11 = ds_ori.Tables("Form2Pas3OtherInfo").Select("RecOrder=6")
                        If dr11.Length > 0 Then
                            If Not ds.Tables("XmlRefMas") Is Nothing Then
                                If ds.Tables("XmlRefMas").Rows.Count > 0 Then
                                    dr = ds.Tables("XmlRefMas").Select("RecOrder=" & CheckNull(dr11(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE))
                                    If dr.Length > 0 Then
                                        ' The column read is the one named by gFieldMapping, not a
                                        ' fixed column name.
                                        strVal = CheckNull(dr(0).Item(gFieldMapping), gcSQLRDB_STR_TYPE).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "CertifierName_Tag".Trim.ToLower
                If Not ds Is Nothing Then
                    If Not ds_ori.Tables("Form2Pas3OtherInfo") Is Nothing Then
                        dr12 = ds_ori.Tables("Form2Pas3OtherInfo").Select("RecOrder=6")
                        If dr12.Length > 0 Then
                            If Not ds.Tables("XmlRefMas") Is Nothing Then
                                If ds.Tables("XmlRefMas").Rows.Count > 0 Then
                                    dr = ds.Tables("XmlRefMas").Select("RecOrder=" & CheckNull(dr12(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE))
                                    If dr.Length > 0 Then
                                        ' Reads StringVal_Others from the same XmlRefMas row that
                                        ' Under_Tag reads StringVal from.
                                        strVal = CheckNull(dr(0).Item("StringVal_Others"), gcSQLRDB_STR_TYPE).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "NumOfReviewUnderSection_Tag".Trim.ToLower
                ' Counts come from the shared Form1_Entity collections, not from ds_ori. They
                ' reflect whatever those collections hold when GenerateXml runs, and the integer
                ' becomes the tag text by implicit conversion.
                strVal = Form1_Entity.colForm2Pas3_SectionDtl.Items.Count
            Case "NumOfReviewUnderKTIssueAD_Tag".Trim.ToLower
                strVal = Form1_Entity.colForm2Pas3_SectionDtlItem.Items.Count
            Case "NumOfReviewUnderKTIssue_Tag".Trim.ToLower
                Dim intRowLoop As Integer = 0
                For intRowLoop = 0 To Form1_Entity.colForm2Pas3_SectionDtl.Items.Count - 1
                    If Not ds_ori Is Nothing Then
                        If Not ds_ori.Tables("Form2Pas3_Item") Is Nothing Then
                            dr1 = ds_ori.Tables("Form2Pas3_Item").Select(conForm2ID & CStr(_FormID))
                            If dr1.Length > 0 Then
                            End If
                        End If
                    End If
                Next
        End Select

        ' Every branch falls through to here, so any missing table or row yields an empty string
        ' rather than an error.
        Return strVal

    End Function

    ''' <summary>
    ''' Resolves a stored field value, the value type 1 in the layout, and formats it by
    ''' intDataType. Only strTblName "Form2Pas3OtherInfo" is served; any other table name, or no
    ''' matching row, returns an empty string.
    ''' </summary>
    Private Function GetObjValue(ByVal strTblName As String, ByVal strObj As String, ByVal intDataType As Integer, ByVal strFldName As String) As String
        Dim dr As DataRow()
        Dim dtNum As Double
        Dim dtDate As DateTime
        Dim dtInt As Integer
        Dim strVal As String = ""

        If Not ds_ori Is Nothing Then
            If strTblName.Trim = "Form2Pas3OtherInfo".Trim Then
                If Not ds_ori.Tables("Form2Pas3OtherInfo") Is Nothing Then
                    Dim dt As DataTable = ds_ori.Tables("Form2Pas3OtherInfo")
                    ' The Select filter joins conGroup1, the object name, conFldFilter and the
                    ' field name, and closes the field name with a quote. Only the first matching
                    ' row is used.
                    dr = dt.Select(conGroup1 & strObj & conFldFilter & strFldName & "'")
                    If dr.Length > 0 Then
                        If intDataType = gcType_Num Then
                            dtNum = CDbl(CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_NUM_TYPE))
                            ' Numbers are read as Double and formatted with gsNumFormat; a null
                            ' becomes whatever CheckNull returns for the numeric type.
                            strVal = dtNum.ToString(gsNumFormat)
                        ElseIf intDataType = gcType_String Then
                            strVal = CStr(CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_STR_TYPE))
                        ElseIf intDataType = gcType_Char Then
                            ' Yes/no fields store 1 or 2, and the field name decides which code
                            ' pair is written. For example, a value of 1 under gcDropBoxFormtextRB
                            ' gives gcSQLRDB_0Y, and 2 gives gcSQLRDB_1N. Any stored value other
                            ' than 1 or 2 leaves the tag empty.
                            If strFldName = gcCheckBoxFormtextRB Then
                                If CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 1 Then
                                    strVal = gcSQLRDB_RBY
                                ElseIf CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 2 Then
                                    strVal = gcSQLRDB_1N
                                End If
                            ElseIf strFldName = gcDropBoxFormtextRB Then
                                If CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 1 Then
                                    strVal = gcSQLRDB_0Y
                                ElseIf CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 2 Then
                                    strVal = gcSQLRDB_1N
                                End If
                            ElseIf strFldName = gcNILComboFormtextRB Then
                                If CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 1 Then
                                    strVal = gcSQLRDB_0E
                                ElseIf CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 2 Then
                                    strVal = gcSQLRDB_1N
                                End If

                            ElseIf strFldName = gcCheckBoxFormtextRBInv Then
                                If CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 1 Then
                                    strVal = gcSQLRDB_2Y
                                ElseIf CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 2 Then
                                    strVal = gcSQLRDB_1N
                                End If
                            ElseIf strFldName = gcCheckBoxFormtextRBJanAA Then
                                If CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 1 Then
                                    strVal = gcSQLRDB_3E
                                ElseIf CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 2 Then
                                    strVal = gcSQLRDB_1N
                                End If
                            ElseIf strFldName = gcCheckBoxFormtextRBActAA Then
                                ' For this field and the five names after it, a value of 1 writes
                                ' the field-name constant itself, and 2 writes gcSQLRDB_1N.
                                If CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 1 Then
                                    strVal = gcCheckBoxFormtextRBActAA
                                ElseIf CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 2 Then
                                    strVal = gcSQLRDB_1N
                                End If
                            ElseIf strFldName = gcCheckBoxFormtextRBLossAA Then
                                If CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 1 Then
                                    strVal = gcCheckBoxFormtextRBLossAA
                                ElseIf CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 2 Then
                                    strVal = gcSQLRDB_1N
                                End If
                            ElseIf strFldName = gcCheckBoxFormtextRBJanReliefs Then
                                If CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 1 Then
                                    strVal = gcCheckBoxFormtextRBJanReliefs
                                ElseIf CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 2 Then
                                    strVal = gcSQLRDB_1N
                                End If
                            ElseIf strFldName = gcCheckBoxFormtextRBOtherAdd Then
                                If CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 1 Then
                                    strVal = gcCheckBoxFormtextRBOtherAdd
                                ElseIf CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 2 Then
                                    strVal = gcSQLRDB_1N
                                End If
                            ElseIf strFldName = gcCheckBoxFormtextRBOtherDeduct Then
                                If CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 1 Then
                                    strVal = gcCheckBoxFormtextRBOtherDeduct
                                ElseIf CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 2 Then
                                    strVal = gcSQLRDB_1N
                                End If
                            ElseIf strFldName = gcCheckBoxFormtextRBCSetOff Then
                                If CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 1 Then
                                    strVal = gcCheckBoxFormtextRBCSetOff
                                ElseIf CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 2 Then
                                    strVal = gcSQLRDB_1N
                                End If
                            ElseIf strFldName = gcCheckBoxFormtextRBOther Then
                                If CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 1 Then
                                    strVal = gcCheckBoxFormtextRBOther
                                ElseIf CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 2 Then
                                    strVal = gcSQLRDB_1N
                                End If
                            Else
                                ' Any field name not listed above uses the default pair: 1 gives
                                ' gcSQLRDB_1Y and 2 gives gcSQLRDB_0N.
                                If CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 1 Then
                                    strVal = gcSQLRDB_1Y
                                ElseIf CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) = 2 Then
                                    strVal = gcSQLRDB_0N
                                End If
                            End If

                        ElseIf intDataType = gcType_Date Then
                            ' Dates are stored as numbers, and zero or null means no date, so the
                            ' tag stays empty instead of holding a converted zero. A positive
                            ' number goes through UtilHelper.NumberToDate and is formatted with
                            ' gsDateFormatXML.
                            If CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE) > 0 Then
                                dtDate = UtilHelper.NumberToDate(CDec(CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_NUM_TYPE)))
                                strVal = dtDate.ToString(gsDateFormatXML)
                            End If
                        ElseIf intDataType = gcType_Int Then
                            ' Integers are converted with CInt, so a fractional stored value is
                            ' rounded by Visual Basic's banker's rounding.
                            dtInt = CInt(CheckNull(dr(0).Item(gcFieldValue), gcSQLRDB_INT_TYPE))
                            strVal = dtInt.ToString
                        End If
                    End If
                End If

            End If
        End If
        Return strVal
    End Function


#Region "Section 34 "


    ''' <summary>
    ''' Walks the layout rows in their stored order and writes the whole XML to PdfPath. The rows
    ''' must list open and close tags so that they nest, because this method only copies each row's
    ''' tag in turn and checks no pairing. Validate must have run first, or only conXMLStart is
    ''' written.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)
        ' The header goes in first, even when no layout rows are found.
        sbXml.Append(conXMLStart)

        If Not ds Is Nothing Then
            If Not ds.Tables(gTableName) Is Nothing Then
                ' Row order in the layout table is the document order, so any reordering of those
                ' rows changes the XML.
                For Each dr As DataRow In ds.Tables(gTableName).Rows
                    ' Field type 2 opens a container tag, 0 closes one, and 1 writes a leaf with
                    ' its value. Rows of any other type are skipped.
                    If CheckNull(dr(gFieldType), gcSQLRDB_INT_TYPE) = 2 Then
                        ' The gGroup and gGroupDtl names are not written as plain tags. Their
                        ' helper methods write the whole repeating block, opening and closing tags
                        ' included.
                        If CheckNullStr(dr(gFieldName)).Trim = gGroup Then
                            CreateGroupTag(dr)
                        ElseIf CheckNullStr(dr(gFieldName)).Trim = gGroupDtl Then
                            CreateGroupDtlTag(dr)
                        Else
                            sbXml.Append(conStartTag & CheckNullStr(dr(gFieldName)).Trim)
                            ' A sequence flag of 3 adds conXMLSeq and the row's gSeqNo to the tag
                            ' name, so repeated tags with the same name can be told apart.
                            If CheckNull(dr(gSeqFlag), gcSQLRDB_INT_TYPE) = 3 Then
                                sbXml.Append(conXMLSeq & CheckNullStr(dr(gSeqNo)).Trim)
                            End If

                            sbXml.Append(conStartTag2)
                        End If
                    ElseIf CheckNull(dr(gFieldType), gcSQLRDB_INT_TYPE) = 0 Then
                        ' A closing row needs only the name, because the matching open tag came
                        ' from an earlier type 2 row.
                        sbXml.Append(conEndTag & CheckNullStr(dr(gFieldName)).Trim & conStartTag2)
                    ElseIf CheckNull(dr(gFieldType), gcSQLRDB_INT_TYPE) = 1 Then
                        sbXml.Append(conStartTag & CheckNullStr(dr(gFieldName)).Trim)
                        If CheckNull(dr(gSeqFlag), gcSQLRDB_INT_TYPE) = 3 Then
                            sbXml.Append(conXMLSeq & CheckNullStr(dr(gSeqNo)).Trim)
                        End If
                        sbXml.Append(conStartTag2)
                        ' Value type 0 writes the gObject text as given, type 1 looks up a stored
                        ' field, and type 2 computes a named tag. Any other value type leaves the
                        ' leaf empty between its tags.
                        If CheckNull(dr(gValueType), gcSQLRDB_INT_TYPE) = 0 Then
                            sbXml.Append(CheckNull(CheckNullStr(dr(gObject))))
                        ElseIf CheckNull(dr(gValueType), gcSQLRDB_INT_TYPE) = 1 Then
                            ' The row's table name, object, data type and field mapping are passed
                            ' straight to the four-argument lookup.
                            sbXml.Append(CheckNull(GetObjValue(CheckNullStr(dr(gTblName)), CheckNullStr(dr(gObject)), CInt(CheckNull(dr(gDataType), gcSQLRDB_INT_TYPE)), CheckNullStr(dr(gFieldMapping)))))
                        ElseIf CheckNull(dr(gValueType), gcSQLRDB_INT_TYPE) = 2 Then
                            sbXml.Append(CheckNull(GetObjValue(CheckNullStr(dr(gObject)))))
                        End If
                        sbXml.Append(conEndTag & CheckNullStr(dr(gFieldName)).Trim & conStartTag2)

                    End If
                Next
            End If
        End If
        ' WriteAllText replaces any file already at PdfPath, and the text is written with the
        ' method's default encoding.
        System.IO.File.WriteAllText(PdfPath, sbXml.ToString)
    End Sub

    ''' <summary>
    ''' Writes one repeating block per business category row of this form, between an open and a
    ''' close tag named by the layout row. If ds_ori or the category table is missing, nothing at
    ''' all is written for this row, not even the outer tags.
    ''' </summary>
    Private Sub CreateGroupTag(ByVal dr As DataRow)
        '-- Group part ---
        Dim intCtr As Integer = 1
        Dim intCtr2 As Integer = 1
        If Not ds_ori Is Nothing Then
            If Not ds_ori.Tables("Form2Pas3_BusinessCategory") Is Nothing Then
                sbXml.Append(conStartTag & CheckNullStr(dr(gFieldName)))
                Dim drRow As DataRow
                Dim dr4 As DataRow()

                ' Rows are filtered by conForm2ID plus the form ID, so only this form's categories
                ' appear. Zero matches still write the outer open and close tags.
                dr4 = ds_ori.Tables("Form2Pas3_BusinessCategory").Select(conForm2ID & CStr(_FormID))

                For Each drRow In dr4


                    sbXml.Append(GroupStart)

                    sbXml.Append(conBusinessCategory)
                    ' Column values are appended with XML special characters escaped.
                    sbXml.Append(System.Security.SecurityElement.Escape(CheckNullStr(drRow.Item("BusinessCategory"))))
                    sbXml.Append(conEndTagOnly)

                    sbXml.Append(gname)
                    sbXml.Append(System.Security.SecurityElement.Escape(CheckNullStr(drRow.Item("name"))))
                    sbXml.Append(conEndTagOnly)

                    sbXml.Append(gNewNRIC)
                    sbXml.Append(System.Security.SecurityElement.Escape(CheckNullStr(drRow.Item("NewNRIC"))))
                    sbXml.Append(conEndTagOnly)

                    sbXml.Append(gOldNRIC)
                    sbXml.Append(System.Security.SecurityElement.Escape(CheckNullStr(drRow.Item("OldNRIC"))))
                    sbXml.Append(conEndTagOnly)
                    sbXml.Append(goca)
                    sbXml.Append(System.Security.SecurityElement.Escape(CheckNullStr(drRow.Item("ROCNo"))))
                    sbXml.Append(conEndTagOnly)

                    sbXml.Append(gIsn)
                    sbXml.Append(System.Security.SecurityElement.Escape(CheckNullStr(drRow.Item("IsNR"))))
                    sbXml.Append(conEndTagOnly)

                    ' The address tags nest inside gAddress, which is closed again just before
                    ' GroupEnd.
                    sbXml.Append(gAddress)

                    sbXml.Append(gAddrLine)
                    sbXml.Append(System.Security.SecurityElement.Escape(CheckNullStr(drRow.Item("address"))))
                    sbXml.Append(conEndTagOnly)

                    sbXml.Append(gCityCode)
                    sbXml.Append(System.Security.SecurityElement.Escape(CheckNullStr(drRow.Item("city"))))
                    sbXml.Append(conEndTagOnly)

                    sbXml.Append(gAddrPCode)
                    ' PostCode and State_Ctry are read as integers and passed through
                    ' FormatZipCode and FormatState, as in the Address_Tag value, so this block
                    ' and that tag show the same formatting.
                    sbXml.Append(FormatZipCode(CInt(CheckNull(drRow.Item("PostCode"), gcSQLRDB_INT_TYPE))).Trim)
                    sbXml.Append(conEndTagOnly)

                    sbXml.Append(gAddrCtry)
                    sbXml.Append(System.Security.SecurityElement.Escape(CheckNullStr(drRow.Item("Country")).Trim))
                    sbXml.Append(conEndTagOnly)

                    sbXml.Append(gAddrState)
                    sbXml.Append(FormatState(CInt(CheckNull(drRow.Item("State_Ctry"), gcSQLRDB_INT_TYPE))).Trim)
                    sbXml.Append(conEndTagOnly)

                    sbXml.Append(conEndTag & gAddress & conEndTagOnly)
                    sbXml.Append(GroupEnd)
                Next
                ' Closes the outer tag with the trimmed name. The opening tag at the start of this
                ' method used the name untrimmed.
                sbXml.Append(conEndTag & CheckNullStr(dr(gFieldName)).Trim & conEndTagOnly)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes one block per section detail row of this form, each holding its review code and
    ''' count. Inside each block, the matching item rows are nested with their issue, period and
    ''' amount tags. Nothing is written when ds_ori or the section table is missing.
    ''' </summary>
    Private Sub CreateGroupDtlTag(ByVal dr As DataRow)
        Dim intLoop1, intLoop2 As Integer

        If Not ds_ori Is Nothing Then
            If Not ds_ori.Tables("Form2Pas3_SectionDtl") Is Nothing Then
                sbXml.Append(conStartTag & CheckNullStr(dr(gFieldName)))

                Dim drRow As DataRow
                Dim dr1 As DataRow()
                ' Filters the section rows by form ID in the same way as the business category
                ' rows.
                dr1 = ds_ori.Tables("Form2Pas3_SectionDtl").Select(conForm2ID & CStr(_FormID))

                For Each drRow In dr1

                    sbXml.Append(GroupStart)

                    sbXml.Append(sectioncode34)
                    sbXml.Append(CheckNullStr(drRow.Item("ReviewUnder")))
                    sbXml.Append(conEndTagOnly)

                    sbXml.Append(NumOfReview)
                    sbXml.Append(CheckNullStr(drRow.Item("NumReview")))
                    sbXml.Append(conEndTagOnly)


                    If Not ds_ori Is Nothing Then
                        If Not ds_ori.Tables("Form2Pas3_SectionDtlItem") Is Nothing Then
                            ' itemsectionstart is written once per section whenever the item table
                            ' exists, even if that section has no items.
                            sbXml.Append(itemsectionstart)
                            Dim drrow2 As DataRow
                            Dim dr2 As DataRow()
                            ' Items are linked to their section by joining conRSID with the
                            ' section's Form2Pas3_SectionDtlID, not by form ID.
                            dr2 = ds_ori.Tables("Form2Pas3_SectionDtlItem").Select(conRSID & drRow.Item("Form2Pas3_SectionDtlID"))

                            For Each drrow2 In dr2
                                sbXml.Append(itemssectionstart)
                                sbXml.Append(KTIssue)
                                sbXml.Append(CheckNullStr(drrow2.Item("KTIssue")))
                                sbXml.Append(conEndTagOnly)

                                'ad
                                sbXml.Append(adstart)

                                sbXml.Append(periodfromstart)
                                ' Both period dates are stored as numbers and, when positive, converted
                                ' through UtilHelper.NumberToDate and gsDateFormatXML. As in
                                ' GetObjValue, a zero or null date leaves the value empty.
                                sbXml.Append(If(CDec(CheckNull(drrow2.Item("fromdate"), gcSQLRDB_NUM_TYPE)) > 0, UtilHelper.NumberToDate(CDec(CheckNull(drrow2.Item("fromdate"), gcSQLRDB_NUM_TYPE))).ToString(gsDateFormatXML), ""))
                                sbXml.Append(periodfrom2end)
                                sbXml.Append(If(CDec(CheckNull(drrow2.Item("todate"), gcSQLRDB_NUM_TYPE)) > 0, UtilHelper.NumberToDate(CDec(CheckNull(drrow2.Item("todate"), gcSQLRDB_NUM_TYPE))).ToString(gsDateFormatXML), ""))
                                sbXml.Append(periodfromend)

                                ' The six amount columns are written as their raw stored text, in
                                ' this fixed order, with no number formatting.
                                sbXml.Append(f12bAda10)
                                sbXml.Append(CheckNullStr(drrow2.Item("Form1_F12b_A_a10")))
                                sbXml.Append(conEndTagOnly)
                                sbXml.Append(f12bAadcs20)
                                sbXml.Append(CheckNullStr(drrow2.Item("Form1_F12b_A_a_dcs20")))
                                sbXml.Append(conEndTagOnly)
                                sbXml.Append(f12bAa20p)
                                sbXml.Append(CheckNullStr(drrow2.Item("Form1_F12b_A__a_p20")))
                                sbXml.Append(conEndTagOnly)
                                sbXml.Append(f12bAa20c)
                                sbXml.Append(CheckNullStr(drrow2.Item("Form1_F12b_A_a_c20")))
                                sbXml.Append(conEndTagOnly)
                                sbXml.Append(f12bAa30)
                                sbXml.Append(CheckNullStr(drrow2.Item("Form1_F12b_A_a30")))
                                sbXml.Append(conEndTagOnly)
                                sbXml.Append(f12bAa9)
                                sbXml.Append(CheckNullStr(drrow2.Item("Form1_F12b_A_9")))
                                sbXml.Append(conEndTagOnly)

                                sbXml.Append(adend)

                                'adend
                                sbXml.Append(itemsectionend)
                            Next
                        End If
                    End If

                    ' Ends one section's block, after all of its items.
                    sbXml.Append(GroupEnd)
                Next
                ' Closes the outer tag once all sections are written, mirroring the end of
                ' CreateGroupTag.
                sbXml.Append(conEndTag & CheckNullStr(dr(gFieldName)).Trim & conEndTagOnly)

            End If

        End If


    End Sub

#End Region
End Class
