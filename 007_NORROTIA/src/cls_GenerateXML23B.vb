Imports W23ACBLL
Imports WebControlCS
Imports WebControlCS.UtilHelper
Imports W23ACEntity
''' <summary>
''' Produces an XBRL instance file by walking an ordered list of tag-structure rows and filling each
''' leaf element from the company's entered data for one fiscal year. Validate must run first,
''' because it is the only caller of GetData, which loads both the structure (dset) and the company
''' data (dsData23B); if GenerateXml runs first, it writes only the root opening tag. Validate
''' records one error entry when the check table has any rows. GenerateXml then emits opening tags,
''' closing tags and leaf elements in row order, and asks the two GetFunctionVal overloads for leaf
''' values. All output accumulates in one StringBuilder that is never reset, so each instance should
''' produce one document.
''' </summary>
Public Class cls_GenerateXML23B

    Public mdl_Decimal As Integer = 0

    ''' <summary>
    ''' Holds Form23ACErrList entries added by ValidateData and is handed out by reference through
    ''' ErrorSummary; nothing here clears it, so each failing Validate call adds another entry.
    ''' </summary>
    Private m_ErrorSummary As ArrayList
    ''' <summary>
    ''' Created empty in the constructor and exposed through Summary; no code in this class adds to
    ''' it, so any content comes from callers writing through the returned reference.
    ''' </summary>
    Private m_Summary As ArrayList
    ''' <summary>
    ''' Holds the table tblXmlStructure, whose rows, in table order, decide every tag GenerateXml
    ''' writes; it stays Nothing until GetData runs.
    ''' </summary>
    Private dset As DataSet
    ''' <summary>
    ''' Holds the company's data tables (tblCheckForm23B, tblGenInfo, tblGrpElem and others) that
    ''' ValidateData checks and both GetFunctionVal overloads read values from.
    ''' </summary>
    Private dsData23B As DataSet

    ''' <summary>
    ''' Accumulates the whole document; GenerateXml only appends, so a second call on the same
    ''' instance writes the first document's text again before the new one.
    ''' </summary>
    Dim XBRLBuilder As New Text.StringBuilder()
    ''' <summary>
    ''' Fiscal year passed to both data loads in GetData; it is fixed for the life of the instance.
    ''' </summary>
    Private FYear As Integer
    ''' <summary>
    ''' Only stores the year and creates the two lists; no data is loaded until Validate is called.
    ''' </summary>
    Public Sub New(ByVal FYear As Integer)

        Me.FYear = FYear
        m_ErrorSummary = New ArrayList
        m_Summary = New ArrayList

    End Sub
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return m_ErrorSummary
        End Get
    End Property

    Public ReadOnly Property Summary() As ArrayList
        Get
            Return m_Summary
        End Get
    End Property

    ''' <summary>
    ''' Loads the structure rows for the stored year and the company's data for that year and
    ''' objClient.CompId, replacing whatever an earlier call loaded.
    ''' </summary>
    Private Sub GetData()
        Dim XmlStructureMasBLL As New W23ACBLL.XmlStructureMas_BLL
        dset = XmlStructureMasBLL.GetData_XmlStructure_Form23B(Me.FYear)
        XmlStructureMasBLL = Nothing
        Dim SBL As New W23ACBLL.Form23B_BLL
        dsData23B = SBL.GetData_Form23B_Gen(Me.FYear, objClient.CompId)
        SBL = Nothing


    End Sub


    ''' <summary>
    ''' Reloads the data on every call, so GenerateXml always works from the state loaded by the
    ''' most recent Validate; the result is simply that of ValidateData.
    ''' </summary>
    Public Function Validate() As Boolean
        GetData()

        Validate = True

        If Not ValidateData() Then
            Validate = False
        End If


    End Function
    ''' <summary>
    ''' Fails when tblCheckForm23B holds at least one row; a missing dataset or table, or an empty
    ''' table, counts as valid.
    ''' </summary>
    Private Function ValidateData() As Boolean
        ValidateData = True
        If dsData23B IsNot Nothing Then
            If dsData23B.Tables("tblCheckForm23B") IsNot Nothing Then
                If dsData23B.Tables("tblCheckForm23B").Rows.Count > 0 Then
                    ValidateData = False
                End If
            End If
        End If

        ' Exactly one error entry is added per failing call, pointing at form FORM_NAME_9_2 with a
        ' fixed message, however many rows the check table holds.
        If ValidateData = False Then
            Dim ef As New Form23ACErrList
            ef.Message = CommonModule.ERROR_DATA_AVAILABLE_IN_DB_AND_9_2_PART_A_NO_DATA_AVAILABLE_IN_SCREEN_OF_9_2
            ef.MessageType = ErrType.Err
            ef.frmName = FORM_NAME_9_2
            m_ErrorSummary.Add(ef)
        End If
    End Function

    ''' <summary>
    ''' PdfPath is used only as the destination file path; File.WriteAllText creates or overwrites
    ''' that file.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)

        ' Root element with its namespace declarations, using single-quoted attributes; nothing in
        ' this method writes the matching closing tag, so it appears only if a structure row
        ' supplies it.
        XBRLBuilder.Append(vbNewLine & "<xbrl xml:lang='en-US'  xmlns='http://www.xbrl.org/2003/instance' xmlns:Form_9-1='http://www.mca.gov.in/taxonomy/2014-02-03/in-mca-gaap' xmlns:link='http://www.xbrl.org/2003/linkbase' xmlns:xbrldi='http://xbrl.org/2006/xbrldi' xmlns:iso4217='http://www.xbrl.org/2003/iso4217' xmlns:xlink='http://www.w3.org/1999/xlink' xmlns:xsi='http://www.w3.org/2001/XMLSchema-instance'>")

        ' With no structure loaded, the loop is skipped and the file holds only the root opening
        ' tag.
        If dset IsNot Nothing Then
            If dset.Tables("tblXmlStructure") IsNot Nothing Then
                ' Column C selects the row kind: 1 writes an opening tag, 3 a closing tag, and 4 a
                ' complete leaf element; rows with any other C value write nothing. Column A holds
                ' the tag name.
                For Each dr As DataRow In dset.Tables("tblXmlStructure").Rows

                    If NullValue(dr("C"), "") = 1 Then

                        XBRLBuilder.Append(vbNewLine & "<" & NullToString(dr("A")).Trim())
                        ' When D is 1, column F is extra text placed inside the opening tag on its
                        ' own line before the closing bracket, for example attributes such as a
                        ' context reference.
                        If NullValue(dr("D"), "") = 1 Then
                            XBRLBuilder.Append(vbNewLine & NullToString(dr("F")).Trim())
                        End If

                        XBRLBuilder.Append(">")

                    ElseIf NullValue(dr("C"), "") = 3 Then

                        ' Closes a container opened by an earlier kind-1 row; correct nesting
                        ' depends entirely on the order of the structure rows.
                        XBRLBuilder.Append(vbNewLine & "</" & NullToString(dr("A")).Trim() & ">")

                    ElseIf (NullValue(dr("C"), "") = 4) Then

                        ' A leaf is written as its opening tag, then the value, then a line break
                        ' and the closing tag, so the line break becomes part of the element's
                        ' text content.
                        XBRLBuilder.Append(vbNewLine & "<" & NullToString(dr("A")).Trim())
                        If NullValue(dr("D"), "") = 1 Then
                            XBRLBuilder.Append(vbNewLine & NullToString(dr("F")).Trim())
                        End If

                        XBRLBuilder.Append(">")

                        ' D chooses the value source: 1 repeats column F (the same text placed
                        ' inside the tag above), 2 is a field lookup in a named table, and 3 is a
                        ' named value function; any other D gives an empty element.
                        If (NullValue(dr("D"), "") = 1) Then
                            XBRLBuilder.Append(NullValue(NullToString(dr("F"))))


                        ElseIf (NullValue(dr("D"), "") = 2) Then

                            XBRLBuilder.Append(NullValue(Me.GetFunctionVal(NullToString(dr("H")), NullToString(dr("F")), CInt(NullValue(dr("I"), "")), CInt(NullValue(dr("J"), "")))))

                        ElseIf (NullValue(dr("D"), "") = 3) Then

                            ' F is the function name that the single-argument overload matches
                            ' case-insensitively.
                            XBRLBuilder.Append(NullValue(System.Security.SecurityElement.Escape(Me.GetFunctionVal(NullToString(dr("F"))))))

                        End If

                        XBRLBuilder.Append(vbNewLine & "</" & NullToString(dr("A")).Trim() & ">")

                    End If
                Next
            End If
        End If
        ' Writes the accumulated builder text, including any earlier output from this instance.
        System.IO.File.WriteAllText(PdfPath, XBRLBuilder.ToString())
    End Sub

    ''' <summary>
    ''' Returns the formatted ftext of the first row in dsData23B's tblCheckForm23B whose field
    ''' column equals fvalue; the result is empty if the dataset or table is missing, if dsFunc
    ''' names any other table, if no row matches, or if fdt is outside 0 to 4.
    ''' </summary>
    Private Function GetFunctionVal(ByVal dsFunc As String, ByVal fvalue As String, ByVal fdt As Integer, ByVal ftyp As Integer) As String
        Dim functionRetVal As String = ""

        If dsData23B IsNot Nothing Then

            If dsFunc.Trim = "tblCheckForm23B".Trim Then
                If dsData23B.Tables("tblCheckForm23B") IsNot Nothing Then
                    ' fvalue is placed between single quotes in the filter expression, so it must
                    ' not itself contain a single quote, or the filter becomes invalid.
                    Dim drw() As DataRow = dsData23B.Tables("tblCheckForm23B").Select("field='" & fvalue & "'")
                    If drw.Length > 0 Then
                        ' fdt 0 gives a number with two decimals: ftext 1234.5 gives "1234.50",
                        ' and a null gives "0.00"; the decimal separator follows the current
                        ' culture.
                        If fdt = 0 Then
                            functionRetVal = CDbl(NullValue(drw(0)("ftext"), 0)).ToString("0.00")
                        ElseIf fdt = 1 Then
                            ' fdt 1 passes the text through with XML special characters escaped, without trimming.
                            functionRetVal = System.Security.SecurityElement.Escape(CStr(NullValue(drw(0)("ftext"), "")))
                        ElseIf fdt = 2 Then
                            ' fdt 2 turns a flag into checkbox text; field c91c has three states
                            ' (1 checked, 2 empty text, anything else unchecked), while every
                            ' other field has two (1 checked, anything else including null
                            ' unchecked).
                            If fvalue = "c91c" Then
                                If NullValue(drw(0)("ftext"), 0) = 1 Then
                                    functionRetVal = CHECKED_ATTR_VRT_LINE
                                ElseIf NullValue(drw(0)("ftext"), 0) = 2 Then
                                    functionRetVal = ""
                                Else
                                    functionRetVal = NOT_CHECKED_ATTR_VRT_LINE
                                End If
                            Else
                                If (NullValue(drw(0)("ftext"), 0) = 1) Then
                                    functionRetVal = CHECKED_ATTR_VRT_LINE
                                Else
                                    functionRetVal = NOT_CHECKED_ATTR_VRT_LINE
                                End If
                            End If
                        ElseIf fdt = 3 Then
                            ' fdt 3 treats ftext as a number that NumberToDate converts to a date;
                            ' zero, null or negative values leave the result empty, and the month
                            ' abbreviation in dd-MMM-yyyy follows the current culture.
                            If NullValue(drw(0)("ftext"), 0) > 0 Then
                                Dim DteValue As Date = NumberToDate(NullValue(drw(0)("ftext"), 0))
                                functionRetVal = DteValue.ToString("dd-MMM-yyyy")
                            End If
                        ElseIf fdt = 4 Then
                            ' fdt 4 rounds to a whole number with banker's rounding, so 2.5 gives
                            ' "2" and 3.5 gives "4"; null gives "0".
                            functionRetVal = CInt(NullValue(drw(0)("ftext"), 0)).ToString
                        End If
                    End If
                End If

            End If

        End If
        ' The result is always a string, and an empty string covers every miss.
        Return functionRetVal


    End Function

    ''' <summary>
    ''' Matches the trimmed, lowercased dsFunc against the case labels, which are lowercased at run
    ''' time, so "CompanyName", "companyname" and " COMPANYNAME " all select the same branch; names
    ''' with no matching label return an empty string.
    ''' </summary>
    Private Function GetFunctionVal(ByVal dsFunc As String) As String
        Dim functionRetVal As String = ""

        Select Case dsFunc.Trim().ToLower
            Case "ShowForm".Trim.ToLower
                ' Taken straight from objClient without touching the loaded data, so it works even
                ' if GetData never ran.
                functionRetVal = objClient.ShowForm
            Case "CompanyName".Trim.ToLower
                ' Company name and address come from the first row of tblGenInfo only, trimmed; a
                ' missing table or an empty table gives an empty string.
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblGenInfo") IsNot Nothing Then
                        If dsData23B.Tables("tblGenInfo").Rows.Count > 0 Then
                            functionRetVal = NullToString(dsData23B.Tables("tblGenInfo").Rows(0)("CompanyName")).Trim
                        End If
                    End If
                End If
            Case "Address".Trim.ToLower
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblGenInfo") IsNot Nothing Then
                        If dsData23B.Tables("tblGenInfo").Rows.Count > 0 Then
                            functionRetVal = NullToString(dsData23B.Tables("tblGenInfo").Rows(0)("Address")).Trim
                        End If
                    End If
                End If
            Case "strNatureCO_Id".Trim.ToLower
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblGenInfo") IsNot Nothing Then
                        If dsData23B.Tables("") IsNot Nothing Then
                            Dim dr() As DataRow = dsData23B.Tables("").Select("" & dsData23B.Tables("tblGenInfo").Rows(0)("strNatureCO_Id"))
                            If dr.Length > 0 Then
                                functionRetVal = NullToString(dr(0)(""))
                            End If
                        End If
                    End If
                End If

            ' Builds a comma-separated text. The three link texts and the string value are added
            ' only when non-blank, each followed by ", ". The numeric-value text and the yes/no
            ' text are always added with ", ", and the free text comes last without a separator.
            ' For example, with only the first link text "A" filled and the helpers returning N
            ' and Y, the result is "A, N, Y, " followed by the free text.
            Case "Others".Trim.ToLower
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblGenInfo") IsNot Nothing Then
                        If dsData23B.Tables("") IsNot Nothing Then
                            Dim dr() As DataRow = dsData23B.Tables("").Select("" & dsData23B.Tables("tblGenInfo").Rows(0)("strNatureCO_Id"))
                            If dr.Length > 0 Then
                                If NullToString(dr(0)("CFT_LNK_TXT_ID")).Trim.Length > 0 Then
                                    functionRetVal = NullToString(dr(0)("CFT_LNK_TXT_ID")).Trim() & ", "
                                End If
                                If NullToString(dr(0)("CFT_LNK_TXT_ID_1")).Trim.Length > 0 Then
                                    functionRetVal = functionRetVal & NullToString(dr(0)("CFT_LNK_TXT_ID_1")).Trim() & ", "
                                End If
                                If NullToString(dr(0)("CFT_LNK_TXT_ID_2")).Trim.Length > 0 Then
                                    functionRetVal = functionRetVal & NullToString(dr(0)("CFT_LNK_TXT_ID_2")).Trim() & ", "
                                End If
                                If NullToString(dr(0)("CFT_STR_VAL")).Trim.Length > 0 Then
                                    functionRetVal = functionRetVal & NullToString(dr(0)("CFT_STR_VAL")).Trim() & ", "
                                End If
                                functionRetVal &= GetNumValText(NullValue(dr(0)("CFT_NUM_VAL"), 0)).Trim() & ", "
                                functionRetVal &= GetYesNoText(NullValue(dr(0)("Is_DocSee_Id"), 0)).Trim() & ", "
                                functionRetVal &= NullToString(dr(0)("CFT_TXT_VAL")).Trim()
                            End If
                        End If
                    End If
                End If
            ' Two-step lookup: the first tblCheckForm23B row whose CO_SDT_FIELD is NativeLanguage
            ' supplies CFT_CON_GRP_ELM_ID (0 when null), which is matched against CFT_GRP_ELM_ID
            ' in tblGrpElem; the first match's CFT_LST_NM is returned trimmed, and any missing
            ' step leaves the result empty.
            Case "NativeLanguage".Trim.ToLower
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblCheckForm23B") IsNot Nothing Then
                        Dim dr() As DataRow = dsData23B.Tables("tblCheckForm23B").Select("CO_SDT_FIELD='NativeLanguage'")
                        If dr.Length > 0 Then
                            If dsData23B.Tables("tblGrpElem") IsNot Nothing Then
                                If dsData23B.Tables("tblGrpElem").Rows.Count > 0 Then
                                    Dim drelement() As DataRow = dsData23B.Tables("tblGrpElem").Select("CFT_GRP_ELM_ID=" & NullValue(dr(0)("CFT_CON_GRP_ELM_ID"), 0))
                                    If drelement.Length > 0 Then
                                        functionRetVal = NullToString(drelement(0)("CFT_LST_NM")).Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case ""
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblCheckForm23B") IsNot Nothing Then
                        Dim dr() As DataRow = dsData23B.Tables("tblCheckForm23B").Select("CO_SDT_FIELD='NativeLanguage'")
                        If dr.Length > 0 Then
                            If dsData23B.Tables("tblGrpElem") IsNot Nothing Then
                                If dsData23B.Tables("tblGrpElem").Rows.Count > 0 Then
                                    Dim drelement() As DataRow = dsData23B.Tables("tblGrpElem").Select("CFT_GRP_ELM_ID=" & NullValue(dr(0)("CFT_CON_GRP_ELM_ID"), 0))
                                    If drelement.Length > 0 Then
                                        functionRetVal = NullToString(drelement(0)("")).Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case ""
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblCheckForm23B") IsNot Nothing Then
                        Dim dr() As DataRow = dsData23B.Tables("tblCheckForm23B").Select("CO_SDT_FIELD='NativeLanguage'")
                        If dr.Length > 0 Then
                            If dsData23B.Tables("tblGrpElem") IsNot Nothing Then
                                If dsData23B.Tables("tblGrpElem").Rows.Count > 0 Then
                                    Dim drelement() As DataRow = dsData23B.Tables("tblGrpElem").Select("CFT_GRP_ELM_ID=" & NullValue(dr(0)("CFT_CON_GRP_ELM_ID"), 0))
                                    If drelement.Length > 0 Then
                                        functionRetVal = NullToString(drelement(0)("")).Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case ""
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblCheckForm23B") IsNot Nothing Then
                        Dim dr() As DataRow = dsData23B.Tables("tblCheckForm23B").Select("CO_SDT_FIELD='NativeLanguage'")
                        If dr.Length > 0 Then
                            If dsData23B.Tables("tblGrpElem") IsNot Nothing Then
                                If dsData23B.Tables("tblGrpElem").Rows.Count > 0 Then
                                    Dim drelement() As DataRow = dsData23B.Tables("").Select("" & NullValue(dr(0)("CFT_CON_GRP_ELM_ID"), 0))
                                    Dim elementId As Integer = CInt(NullValue(drelement(0)(""), 0))
                                    Dim drValue() As DataRow = dsData23B.Tables("").Select("" & elementId)
                                    If drValue.Length > 0 Then
                                        functionRetVal = NullToString(drValue(0)("")).Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case ""
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblCheckForm23B") IsNot Nothing Then
                        Dim dr() As DataRow = dsData23B.Tables("tblCheckForm23B").Select("CO_SDT_FIELD='NativeLanguage'")
                        If dr.Length > 0 Then
                            If dsData23B.Tables("tblGrpElem") IsNot Nothing Then
                                If dsData23B.Tables("tblGrpElem").Rows.Count > 0 Then
                                    Dim drelement() As DataRow = dsData23B.Tables("").Select("" & NullValue(dr(0)("CFT_CON_GRP_ELM_ID"), 0))
                                    Dim elementId As Integer = CInt(NullValue(drelement(0)(""), 0))
                                    Dim drValue() As DataRow = dsData23B.Tables("").Select("" & elementId)
                                    If drValue.Length > 0 Then
                                        functionRetVal = NullToString(drValue(0)("")).Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case ""
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblCheckForm23B") IsNot Nothing Then
                        Dim dr() As DataRow = dsData23B.Tables("tblCheckForm23B").Select("CO_SDT_FIELD='NativeLanguage'")
                        If dr.Length > 0 Then
                            If dsData23B.Tables("tblGrpElem") IsNot Nothing Then
                                If dsData23B.Tables("tblGrpElem").Rows.Count > 0 Then
                                    Dim drelement() As DataRow = dsData23B.Tables("").Select("" & NullValue(dr(0)("CFT_CON_GRP_ELM_ID"), 0))
                                    Dim elementId As Integer = CInt(NullValue(drelement(0)(""), 0))
                                    Dim drValue() As DataRow = dsData23B.Tables("").Select("" & elementId)
                                    If drValue.Length > 0 Then
                                        functionRetVal = NullToString(drValue(0)("CFT_LNK_TXT_ID_2")).Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case ""
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblCheckForm23B") IsNot Nothing Then
                        Dim dr() As DataRow = dsData23B.Tables("tblCheckForm23B").Select("CO_SDT_FIELD='NativeLanguage'")
                        If dr.Length > 0 Then
                            If dsData23B.Tables("tblGrpElem") IsNot Nothing Then
                                If dsData23B.Tables("tblGrpElem").Rows.Count > 0 Then
                                    Dim drelement() As DataRow = dsData23B.Tables("").Select("" & NullValue(dr(0)("CFT_CON_GRP_ELM_ID"), 0))
                                    Dim elementId As Integer = CInt(NullValue(drelement(0)(""), 0))
                                    Dim drValue() As DataRow = dsData23B.Tables("").Select("" & elementId)
                                    If drValue.Length > 0 Then
                                        functionRetVal = GetCodeText(CInt(NullValue(drValue(0)("CFT_NUM_VAL"), 0)))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case ""
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblCheckForm23B") IsNot Nothing Then
                        Dim dr() As DataRow = dsData23B.Tables("tblCheckForm23B").Select("CO_SDT_FIELD='NativeLanguage'")
                        If dr.Length > 0 Then
                            If dsData23B.Tables("tblGrpElem") IsNot Nothing Then
                                If dsData23B.Tables("tblGrpElem").Rows.Count > 0 Then
                                    Dim drelement() As DataRow = dsData23B.Tables("").Select("" & NullValue(dr(0)("CFT_CON_GRP_ELM_ID"), 0))
                                    Dim elementId As Integer = CInt(NullValue(drelement(0)(""), 0))
                                    Dim drValue() As DataRow = dsData23B.Tables("").Select("" & elementId)
                                    If drValue.Length > 0 Then
                                        functionRetVal = GetYesNoText(CInt(NullValue(drValue(0)(""), 0)))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case ""
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblCheckForm23B") IsNot Nothing Then
                        Dim dr() As DataRow = dsData23B.Tables("tblCheckForm23B").Select("CO_SDT_FIELD='NativeLanguage'")
                        If dr.Length > 0 Then
                            If dsData23B.Tables("tblGrpElem") IsNot Nothing Then
                                If dsData23B.Tables("tblGrpElem").Rows.Count > 0 Then
                                    Dim drelement() As DataRow = dsData23B.Tables("").Select("" & NullValue(dr(0)("CFT_CON_GRP_ELM_ID"), 0))
                                    Dim elementId As Integer = CInt(NullValue(drelement(0)(""), 0))
                                    Dim drValue() As DataRow = dsData23B.Tables("").Select("" & elementId)
                                    If drValue.Length > 0 Then
                                        functionRetVal = NullToString(drValue(0)("CFT_TXT_VAL"))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case ""
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblCheckForm23B") IsNot Nothing Then
                        Dim dr() As DataRow = dsData23B.Tables("tblCheckForm23B").Select("CO_SDT_FIELD='NativeLanguage'")
                        If dr.Length > 0 Then
                            If dsData23B.Tables("tblGrpElem") IsNot Nothing Then
                                If dsData23B.Tables("tblGrpElem").Rows.Count > 0 Then
                                    Dim drelement() As DataRow = dsData23B.Tables("").Select("" & NullValue(dr(0)("CFT_CON_GRP_ELM_ID"), 0))
                                    Dim elementId As Integer = CInt(NullValue(drelement(0)(""), 0))
                                    Dim drValue() As DataRow = dsData23B.Tables("").Select("" & elementId)
                                    If drValue.Length > 0 Then
                                        functionRetVal = NullToString(drValue(0)(""))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case ""
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblCheckForm23B") IsNot Nothing Then
                        Dim dr() As DataRow = dsData23B.Tables("tblCheckForm23B").Select("CO_SDT_FIELD='NativeLanguage'")
                        If dr.Length > 0 Then
                            If dsData23B.Tables("tblGrpElem") IsNot Nothing Then
                                If dsData23B.Tables("tblGrpElem").Rows.Count > 0 Then
                                    Dim drelement() As DataRow = dsData23B.Tables("tblGrpElem").Select("CFT_GRP_ELM_ID=" & NullValue(dr(0)("CFT_CON_GRP_ELM_ID"), 0))
                                    If drelement.Length > 0 Then
                                        If NullValue(drelement(0)(""), 0) = 1 Then
                                            functionRetVal = ""
                                        Else
                                            functionRetVal = ""
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case ""
                If dsData23B IsNot Nothing Then
                    If dsData23B.Tables("tblCheckForm23B") IsNot Nothing Then
                        Dim dr() As DataRow = dsData23B.Tables("tblCheckForm23B").Select("")
                        If dr.Length > 0 Then
                            If dsData23B.Tables("tblGrpElem") IsNot Nothing Then
                                If dsData23B.Tables("tblGrpElem").Rows.Count > 0 Then
                                    Dim drelement() As DataRow = dsData23B.Tables("tblGrpElem").Select("CFT_GRP_ELM_ID=" & NullValue(dr(0)("CFT_CON_GRP_ELM_ID"), 0))
                                    If drelement.Length > 0 Then
                                        functionRetVal = NullToString(drelement(0)("")).Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

        End Select


        ' functionRetVal starts as an empty string, so an unmatched name or missing data yields an
        ' empty string.
        Return functionRetVal


    End Function


End Class
