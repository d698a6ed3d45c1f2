Imports System.IO
Imports System.Text
Public Class cls_GenerateXML_FormCHG1
    ''' <summary>
    ''' Created only by the two-argument constructor and handed out through ErrorSummary, so an
    ''' instance built with the parameterless constructor reports Nothing here.
    ''' </summary>
    Dim mErrorSummary As ArrayList
    Dim mSummary As ArrayList
    ''' <summary>
    ''' Layout rows for the financial year, loaded by LoadData; each row's onum, onum1, onum2,
    ''' R_NAME, G_NAME, B_NAME and FieldType decide which element the generate methods write next
    ''' and where its content comes from.
    ''' </summary>
    Dim mStructureDS As DataSet
    ''' <summary>
    ''' Stored answers for the year and form id; its "a4030" table holds one row per MethodName with
    ''' DATA_INT and DATA_CHR values, and the other lookups in this class read the first matching
    ''' row.
    ''' </summary>
    Dim mDataDS As DataSet
    ''' <summary>
    ''' Output buffer, created only by the two-argument constructor and never cleared, so one
    ''' instance should produce one file; a second generate call would write the first document
    ''' again in front of the second.
    ''' </summary>
    Dim mXml As StringBuilder
    Dim mFYear As Integer
    Public mdl_Decimal As Integer
    ''' <summary>
    ''' Form id passed with the year to the data query in LoadData; it is not used anywhere else in
    ''' this class.
    ''' </summary>
    Dim mForm8ID As Integer

    ''' <summary>
    ''' Sets only the decimal count; without the buffer, lists and year, the generate methods fail
    ''' at their first Append, so output needs the two-argument constructor.
    ''' </summary>
    Sub New()
        mdl_Decimal = 2
    End Sub

    ''' <summary>
    ''' Prepares the buffer and summary lists and stores the keys, but loads nothing; Validate must
    ''' run before either generate method to fill the two datasets.
    ''' </summary>
    Sub New(ByVal FYear As Integer, ByVal Form8ID As Integer)
        mdl_Decimal = 2
        mXml = New StringBuilder
        mFYear = FYear
        mErrorSummary = New ArrayList
        mSummary = New ArrayList
        mForm8ID = Form8ID
    End Sub

    ''' <summary>
    ''' Returns the list itself, not a copy, so callers that change it change the instance's list.
    ''' </summary>
    Public ReadOnly Property ErrorSummary As ArrayList
        Get
            Return mErrorSummary
        End Get
    End Property

    Public ReadOnly Property Summary As ArrayList
        Get
            Return mSummary
        End Get
    End Property

    ''' <summary>
    ''' Fills both datasets from the business layer: the layout depends only on the year, the
    ''' answers on the year and form id. Every lookup in GetNodeValue, GetFieldValue and the Append
    ''' methods reads these fields, so this must run before generation; if it has not, the generate
    ''' methods find no layout and write a file holding only the XML declaration.
    ''' </summary>
    Private Sub LoadData()
        Dim objXmlStructure As New W23ACBLL.XmlStructureMas_BLL
        mStructureDS = objXmlStructure.GetData_XmlStructure_FormCHG1(mFYear)
        ' Clearing the local only drops this method's reference; the loaded DataSet stays
        ' reachable through mStructureDS.
        objXmlStructure = Nothing

        Dim objbl As New W23ACBLL.Form8_BLL
        mDataDS = objbl.GetData_FormCHG1_Gen(mFYear, mForm8ID, vvs)
        objbl = Nothing
    End Sub

    ''' <summary>
    ''' Always returns True; its real effect is the load, and calling it again replaces both
    ''' datasets with fresh copies.
    ''' </summary>
    Public Function Validate() As Boolean
        LoadData()
        Return True
    End Function

    ''' <summary>
    ''' Maps a layout key to text for leaf rows whose onum2 is 5. Each Case label is trimmed and
    ''' lowercased just like NodeName, so " A1000 " matches "a1000". Most cases read only the first
    ''' row of a table or the first row a filter returns, and every null or missing-table check
    ''' leaves the result as the empty string rather than raising.
    ''' </summary>
    Private Function GetNodeValue(ByVal NodeName As String) As String
        Dim rslt As String = ""
        Select Case NodeName.Trim.ToLower
            ' Needs no data; the value comes from vwx as it stands.
            Case "a0000".Trim.ToLower      ''00 Company Defined ID
                rslt = vwx
            Case "a1000".Trim.ToLower      ''01 Company Registration Number
                ' Three guards in a row: no dataset, no table or no rows all yield the empty
                ' string; otherwise only the first row is read and trimmed.
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("") Is Nothing Then
                        If mDataDS.Tables("").Rows.Count > 0 Then
                            rslt = aazp(mDataDS.Tables("").Rows(0)("a1000")).Trim
                        End If
                    End If
                End If
            Case "a1055".Trim.ToLower         ''04 Company Name
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("") Is Nothing Then
                        If mDataDS.Tables("").Rows.Count > 0 Then
                            rslt = aazp(mDataDS.Tables("").Rows(0)("a1055")).Trim
                        End If
                    End If
                End If
            Case "a5010a1000".Trim.ToLower        ''05 Change Person's Full Name
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("") Is Nothing Then
                        If mDataDS.Tables("").Rows.Count > 0 Then
                            ' The filter is built from the first row's company_id without quotes,
                            ' so a company_id of 42 gives "company_id=42" and Select compares it
                            ' as a number.
                            Dim mdl_FilterStr As String = ("company_id=" & mDataDS.Tables("").Rows(0)("company_id"))
                            Dim D1 As DataRow() = mDataDS.Tables("").Select(mdl_FilterStr)
                            If D1.Length > 0 Then
                                ' Only the first matching row is used; if several rows share the
                                ' company_id, the rest are ignored.
                                rslt = aazp(D1(0)("Full_Name"))
                            End If
                        End If
                    End If
                End If
            Case "a5010a3007".Trim.ToLower        ''06 Change Person's Residential/Contact Phone Num
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("") Is Nothing Then
                        If mDataDS.Tables("").Rows.Count > 0 Then
                            Dim mdl_FilterStr As String = ("company_id=" & mDataDS.Tables("").Rows(0)("company_id"))
                            Dim D1 As DataRow() = mDataDS.Tables("").Select(mdl_FilterStr)
                            If D1.Length > 0 Then
                                ' Joins up to four contact numbers, each trimmed and followed by
                                ' seven spaces, skipping empty ones; for example "123" and an
                                ' office number "456" with the other two empty give "123       456
                                ' " before the trailing parts are added.
                                If aazp(D1(0)("Contact_No_1")).Trim.Length > 0 Then
                                    ' The first number assigns while the later ones append, which
                                    ' still works when it is empty because rslt starts as the
                                    ' empty string.
                                    rslt = aazp(D1(0)("Contact_No_1")).Trim & "       "
                                End If
                                If aazp(D1(0)("Contact_No_2")).Trim.Length > 0 Then
                                    rslt &= aazp(D1(0)("Contact_No_2")).Trim & "       "
                                End If
                                If aazp(D1(0)("Contact_No_3")).Trim.Length > 0 Then
                                    rslt &= aazp(D1(0)("Contact_No_3")).Trim & "       "
                                End If
                                If aazp(D1(0)("Office_No")).Trim.Length > 0 Then
                                    rslt &= aazp(D1(0)("Office_No")).Trim & "       "
                                End If
                                ' The same integer goes through vpb and then vpg; only the vpb
                                ' part gets the seven-space separator, so the vpg text and the
                                ' last column run together with nothing between them.
                                rslt &= vpb(CInt(vxv(D1(0)(""), ""))).Trim & "       "
                                rslt &= vpg(CInt(vxv(D1(0)(""), ""))).Trim & ""
                                rslt &= aazp(D1(0)("")).Trim
                            End If
                        End If
                    End If
                End If
            ' Two-hop lookup: the DATA_INT of the first "a4030" row becomes an unquoted FieldName
            ' filter on a second data table, and a column of that table's first match is returned
            ' trimmed; DATA_INT 7 gives the filter "FieldName=7".
            Case "b2000.b2013".Trim.ToLower
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("a4030") Is Nothing Then
                        Dim D1 As DataRow() = mDataDS.Tables("a4030").Select("")
                        If D1.Length > 0 Then
                            If Not mDataDS.Tables("") Is Nothing Then
                                If mDataDS.Tables("").Rows.Count > 0 Then
                                    Dim D2 As DataRow() = mDataDS.Tables("").Select("FieldName=" & vxv(D1(0)("DATA_INT"), ""))
                                    If D2.Length > 0 Then
                                        If vxv(D2(0)(""), "") <> "" Then
                                            rslt = vxv(D2(0)(""), "").ToString.Trim
                                        Else
                                            rslt = vxv(D2(0)(""), "").ToString.Trim
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' Three hops: the "a4030" DATA_INT selects a row in a data table, a column of that row
            ' becomes the FieldName filter on a layout table, and the If chain below turns that
            ' layout row's value into the result, with only the first branch whose test holds
            ' assigning rslt.
            Case "b2000.b2012".Trim.ToLower
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("a4030") Is Nothing Then
                        Dim D1 As DataRow() = mDataDS.Tables("a4030").Select("")
                        If D1.Length > 0 Then
                            If Not mDataDS.Tables("") Is Nothing Then
                                If mDataDS.Tables("").Rows.Count > 0 Then
                                    Dim D2 As DataRow() = mDataDS.Tables("").Select("FieldName=" & vxv(D1(0)("DATA_INT"), ""))
                                    If D2.Length > 0 Then
                                        ' Only the table is checked here, not mStructureDS itself,
                                        ' so this case relies on LoadData having already set the
                                        ' layout dataset.
                                        If Not mStructureDS.Tables("") Is Nothing Then
                                            If mStructureDS.Tables("").Rows.Count > 0 Then
                                                Dim D3 As DataRow() = mStructureDS.Tables("").Select("FieldName=" & vxv(D2(0)(""), ""))
                                                If D3.Length > 0 Then
                                                    If vxv(D3(0)(""), "").ToString.ToLower.Trim = "" Then
                                                        rslt = ""
                                                    ElseIf vxv(D3(0)(""), "").ToString.ToLower.Trim = "" Then
                                                        rslt = ""
                                                    ElseIf vxv(D3(0)(""), "").ToString.ToLower.Trim = "" Or vxv(D3(0)(""), "").ToString.ToLower.Trim = "" Then
                                                        rslt = ""
                                                    ElseIf vxv(D3(0)(""), "").ToString.ToLower.Trim = "" Or vxv(D3(0)(""), "").ToString.ToLower.Trim = "" Then
                                                        rslt = ""
                                                    ElseIf vxv(D3(0)(""), "").ToString.ToLower.Trim = "" Or vxv(D3(0)(""), "").ToString.ToLower.Trim = "" Then
                                                        rslt = ""
                                                    ElseIf vxv(D3(0)(""), "").ToString.ToLower.Trim = "" Then
                                                        rslt = ""
                                                    Else
                                                        rslt = ""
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
            ' Two hops from the answers into the layout: the first "a4030" row's DATA_INT picks a
            ' layout row by FieldName and one of its columns is returned trimmed; no layout match
            ' leaves the empty string.
            Case "f0000".Trim.ToLower
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("a4030") Is Nothing Then
                        Dim D1 As DataRow() = mDataDS.Tables("a4030").Select("")
                        If D1.Length > 0 Then
                            If Not mStructureDS.Tables("") Is Nothing Then
                                If mStructureDS.Tables("").Rows.Count > 0 Then
                                    Dim D2 As DataRow() = mStructureDS.Tables("").Select("FieldName=" & vxv(D1(0)("DATA_INT"), ""))
                                    If D2.Length > 0 Then
                                        rslt = vxv(D2(0)(""), "").ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' Same two-hop lookup as f0000: answer DATA_INT to layout FieldName, first match only.
            Case "vvz1".Trim.ToLower
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("a4030") Is Nothing Then
                        Dim D1 As DataRow() = mDataDS.Tables("a4030").Select("")
                        If D1.Length > 0 Then
                            If Not mStructureDS.Tables("") Is Nothing Then
                                If mStructureDS.Tables("").Rows.Count > 0 Then
                                    Dim D2 As DataRow() = mStructureDS.Tables("").Select("FieldName=" & vxv(D1(0)("DATA_INT"), ""))
                                    If D2.Length > 0 Then
                                        rslt = vxv(D2(0)(""), "").ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' Same two-hop lookup as f0000, kept as its own case so its layout column can differ.
            Case "vvz2".Trim.ToLower
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("a4030") Is Nothing Then
                        Dim D1 As DataRow() = mDataDS.Tables("a4030").Select("")
                        If D1.Length > 0 Then
                            If Not mStructureDS.Tables("") Is Nothing Then
                                If mStructureDS.Tables("").Rows.Count > 0 Then
                                    Dim D2 As DataRow() = mStructureDS.Tables("").Select("FieldName=" & vxv(D1(0)("DATA_INT"), ""))
                                    If D2.Length > 0 Then
                                        rslt = vxv(D2(0)(""), "").ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "".Trim.ToLower
                If Not mStructureDS Is Nothing Then
                    If Not mDataDS.Tables("a4030") Is Nothing Then
                        Dim D1 As DataRow() = mDataDS.Tables("a4030").Select("")
                        If D1.Length > 0 Then
                            If Not mStructureDS.Tables("") Is Nothing Then
                                If mStructureDS.Tables("").Rows.Count > 0 Then
                                    Dim D2 As DataRow() = mStructureDS.Tables("").Select("FieldName=" & vxv(D1(0)("DATA_INT"), ""))
                                    If D2.Length > 0 Then
                                        rslt = vxv(D2(0)(""), "").ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "".Trim.ToLower
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("a4030") Is Nothing Then
                        Dim D1 As DataRow() = mDataDS.Tables("a4030").Select("")
                        If D1.Length > 0 Then
                            ' CInt throws if the value cannot be read as a number, and nothing in
                            ' this class catches it, so one bad stored value stops the whole
                            ' generation before the file is written.
                            rslt = vpf(CInt(vxv(D1(0)("DATA_INT"), "")))
                        End If
                    End If
                End If
            Case "".Trim.ToLower
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("a4030") Is Nothing Then
                        Dim D1 As DataRow() = mDataDS.Tables("a4030").Select("")
                        If D1.Length > 0 Then
                            Dim code As String = ""
                            ' The code produced by vpg is spliced into the layout filter, so
                            ' whatever text vpg returns has to be valid filter-expression syntax
                            ' for Select to run.
                            code = vpg(CInt(vxv(D1(0)("DATA_INT"), "")))
                            If Not mStructureDS.Tables("") Is Nothing Then
                                If mStructureDS.Tables("").Rows.Count > 0 Then
                                    Dim D2 As DataRow() = mStructureDS.Tables("").Select("" & code & "")
                                    If D2.Length > 0 Then
                                        rslt = vxv(D2(0)(""), "").ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "".Trim.ToLower
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("a4030") Is Nothing Then
                        Dim D1 As DataRow() = mDataDS.Tables("a4030").Select("")
                        If D1.Length > 0 Then
                            ' Returns the vpg result directly, without any layout lookup.
                            rslt = vpg(CInt(vxv(D1(0)("DATA_INT"), "")))
                        End If
                    End If
                End If
            Case "".Trim.ToLower
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("a4030") Is Nothing Then
                        Dim D1 As DataRow() = mDataDS.Tables("a4030").Select("")
                        If D1.Length > 0 Then
                            If Not mStructureDS.Tables("") Is Nothing Then
                                If mStructureDS.Tables("").Rows.Count > 0 Then
                                    ' DATA_INT is concatenated straight into the filter text, so
                                    ' the stored value itself must complete a valid expression.
                                    Dim D2 As DataRow() = mStructureDS.Tables("").Select("" & vxv(D1(0)("DATA_INT"), ""))
                                    If D2.Length > 0 Then
                                        rslt = vxv(D2(0)(""), "").ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case "".Trim.ToLower
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("a4030") Is Nothing Then
                        Dim D1 As DataRow() = mDataDS.Tables("a4030").Select("")
                        If D1.Length > 0 Then
                            If Not mStructureDS.Tables("") Is Nothing Then
                                If mStructureDS.Tables("").Rows.Count > 0 Then
                                    ' Same direct-concatenation lookup as the previous case,
                                    ' reading the first layout match only.
                                    Dim D2 As DataRow() = mStructureDS.Tables("").Select("" & vxv(D1(0)("DATA_INT"), ""))
                                    If D2.Length > 0 Then
                                        rslt = vxv(D2(0)(""), "").ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' Writes a row count as text: an empty table gives "0", while a missing table or
            ' dataset gives the empty string.
            Case "i0000".ToLower.Trim
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("") Is Nothing Then
                        rslt = CStr(mDataDS.Tables("").Rows.Count)
                    End If
                End If
            ' Same count rule as i0000, so both nodes report how many rows the table holds.
            Case "j0000".ToLower.Trim
                If Not mDataDS Is Nothing Then
                    If Not mDataDS.Tables("") Is Nothing Then
                        rslt = CStr(mDataDS.Tables("").Rows.Count)
                    End If
                End If
        End Select
        ' Unknown keys fall through every Case and return the empty string, which the generate
        ' methods write as an empty element.
        Return rslt
    End Function

    ''' <summary>
    ''' Formats one stored answer for leaf rows whose onum2 is 4, where the layout supplies R_NAME
    ''' as NodeName, G_NAME as t, FieldType as n and B_NAME as FldName. Only NodeName "a4030" is
    ''' handled; any other node, a missing table, no matching row or an n outside 5, 10, 15, 20, 25
    ''' and 30 all give the empty string.
    ''' </summary>
    Private Function GetFieldValue(ByVal NodeName As String, ByVal t As String, ByVal n As Integer, ByVal FldName As String) As String
        Dim rslt As String = ""
        If Not mDataDS Is Nothing Then
            If NodeName.Trim = "a4030".Trim Then
                If Not mDataDS.Tables("a4030") Is Nothing Then
                    Dim D1 As DataRow()
                    ' The filter text is built by plain concatenation of t, and only the first row
                    ' Select returns is used.
                    D1 = mDataDS.Tables("a4030").Select("MethodName=" & t & "")
                    If D1.Length > 0 Then

                        If n = 5 Then
                            ' Renders DATA_INT with exactly two decimals, so 1234.5 becomes
                            ' "1234.50"; the decimal separator follows the current culture.
                            rslt = CDbl(vxv(D1(0)("DATA_INT"), "")).ToString("0.00")
                        ElseIf n = 10 Then
                            ' Returns the stored value unchanged apart from string conversion.
                            rslt = CStr(vxv(D1(0)("DATA_INT"), ""))
                        ElseIf n = 15 Then
                            ' Code-to-label mapping for a2023: 1 and 2 map to the two labels, and
                            ' any other code leaves the empty string.
                            If t = "a2023" Then
                                If vxv(D1(0)("DATA_INT"), "") = 1 Then
                                    rslt = "Public Company"
                                ElseIf vxv(D1(0)("DATA_INT"), "") = 2 Then
                                    rslt = "Private Company Limited by Shares"
                                End If
                            ElseIf t = "a2021" Then
                                ' Same code-to-label mapping for a2021, again with other codes
                                ' giving the empty string.
                                If vxv(D1(0)("DATA_INT"), "") = 1 Then
                                    rslt = "Major Shareholders' Particulars"
                                ElseIf vxv(D1(0)("DATA_INT"), "") = 2 Then
                                    rslt = "Share Capital Particulars"
                                End If
                            ElseIf t = "a2062" And FldName = "" Then
                                rslt = CStr(vxv(D1(0)(""), ""))
                            ElseIf t = "" And FldName = "" Then
                                rslt = CStr(vxv(D1(0)(""), ""))
                            ElseIf t = "" And FldName = "" Then
                                rslt = CStr(vxv(D1(0)(""), ""))
                            ElseIf t = "" And FldName = "" Then
                                rslt = CStr(vxv(D1(0)(""), ""))
                            ElseIf t = "" And FldName = "" Then
                                rslt = CStr(vxv(D1(0)(""), ""))
                            ElseIf t = "" And FldName = "" Then
                                rslt = CStr(vxv(D1(0)(""), ""))
                            ElseIf t = "" And FldName = "" Then
                                rslt = CStr(vxv(D1(0)(""), ""))
                            ElseIf t = "" And FldName = "" Then
                                rslt = CStr(vxv(D1(0)(""), ""))
                            ElseIf t = "" And FldName = "" Then
                                rslt = CStr(vxv(D1(0)(""), ""))
                            ElseIf t = "" And FldName = "" Then
                                rslt = CStr(vxv(D1(0)(""), ""))
                            ElseIf t = "" And FldName = "" Then
                                rslt = CStr(vxv(D1(0)(""), ""))
                            ElseIf t = "" And FldName = "" Then
                                rslt = CStr(vxv(D1(0)(""), ""))
                            ElseIf t = "" And FldName = "" Then
                                rslt = CStr(vxv(D1(0)(""), ""))
                            ElseIf t = "" And FldName = "" Then
                                rslt = CStr(vxv(D1(0)(""), ""))
                            ElseIf vxv(D1(0)("DATA_INT"), "") = 1 Then
                                rslt = "Concurred"
                            ElseIf vxv(D1(0)("DATA_INT"), "") = 2 Then
                                rslt = "Not Concurred"
                            End If
                        ElseIf n = 20 Then
                            ' Zero or negative values produce no date; a positive number is turned
                            ' into a date by NumberToDate and written as two-digit day,
                            ' abbreviated month name and four-digit year with no separators, the
                            ' month name following the current culture.
                            If vxv(D1(0)("DATA_INT"), "") > 0 Then
                                rslt = WebControlCS.UtilHelper.NumberToDate(CDec(vxv(D1(0)("DATA_INT"), ""))).ToString("ddMMMyyyy")
                            End If
                        ElseIf n = 25 Then
                            ' CInt rounds halves to even, so 2.5 becomes "2" and 3.5 becomes "4".
                            rslt = CInt(vxv(D1(0)("DATA_INT"), "")).ToString
                        ElseIf n = 30 Then
                            ' Same positive-only rule as the n = 20 branch, but written as day,
                            ' month and year joined by hyphens.
                            If vxv(D1(0)("DATA_INT"), "") > 0 Then
                                Dim mdl_Date As DateTime = WebControlCS.UtilHelper.NumberToDate(CDec(vxv(D1(0)("DATA_INT"), "")))
                                rslt = mdl_Date.ToString("dd-MM-yyyy")
                            End If
                        End If

                    End If
                End If

            End If

        End If
        Return rslt
    End Function

    ''' <summary>
    ''' Writes the declaration and then walks the layout rows in their stored order: onum 1 opens an
    ''' element or inserts a generated block, onum 3 writes a whole leaf element, onum 4 closes an
    ''' element, and any other onum is skipped. Nesting comes entirely from the order of these rows.
    ''' The file is written even when no layout was loaded, holding just the declaration.
    ''' </summary>
    Public Sub GenerateXml_Creation(ByVal PdfPath As String)
        mXml.Append("<?xml version='1.0'?>")
        If Not mStructureDS Is Nothing Then
            If Not mStructureDS.Tables("") Is Nothing Then
                For Each D1 As DataRow In mStructureDS.Tables("").Rows
                    If vxv(D1("onum"), "") = 1 Then
                        ' Special R_NAME values swap the plain opening tag for a generated
                        ' section; AppendForm and AppendCoreForm close form8, data and form
                        ' themselves, so the layout rows around them must not close those again.
                        If (vxv(D1("R_NAME"), "").ToString.Trim = "1003") And GetFieldValue(aazp("a4030"), aazp("b2"), 5, "") = "" Then
                            AppendForm(mDataDS)
                        ElseIf (vxv(D1("R_NAME"), "").ToString.Trim = "1003") And GetFieldValue(aazp("a4030"), aazp("b2"), 5, "") = "" Then
                            AppendCoreForm(mDataDS)
                        ElseIf vxv(D1("R_NAME"), "").ToString.Trim = "1010" Then
                            AppendTransactions()
                        ElseIf vxv(D1("R_NAME"), "").ToString.Trim = "i0000" Then
                            AppendStatusHistory()
                        Else
                            ' Opens the element named by R_NAME; when onum1 is 1 the s4030 text is
                            ' appended with no separator, so it must carry its own leading space:
                            ' R_NAME "form8" with s4030 " version='1.0'" gives "<form8
                            ' version='1.0'>".
                            mXml.Append("<" & aazp(D1("R_NAME")).Trim)
                            If vxv(D1("onum1"), "") = 1 Then
                                mXml.Append("" & aazp(D1("s4030")).Trim)
                            End If
                            mXml.Append(">")
                        End If
                    ElseIf vxv(D1("onum"), "") = 4 Then
                        ' Closing rows only emit the end tag; pairing it with the right opening
                        ' row depends on the layout order.
                        mXml.Append("</" & aazp(D1("R_NAME")).Trim & ">")
                    ElseIf vxv(D1("onum"), "") = 3 Then
                        ' Leaf rows open, fill and close in one step, so they never need a
                        ' matching onum 4 row.
                        mXml.Append("<" & aazp(D1("R_NAME")).Trim)
                        If vxv(D1("onum1"), "") = 1 Then
                            mXml.Append("" & aazp(D1("s4030")).Trim)
                        End If
                        mXml.Append(">")
                        If vxv(D1("onum2"), "") = 3 Then
                            ' onum2 3 writes the layout's own G_NAME text through vxv, onum2 4
                            ' reads a formatted answer, onum2 5 a node value; any other onum2
                            ' leaves the element empty.
                            mXml.Append(vxv(aazp(D1("G_NAME"))))
                        ElseIf vxv(D1("onum2"), "") = 4 Then
                            ' FieldType picks the format branch in GetFieldValue; CInt throws if
                            ' it is not numeric, which ends generation before the file is written.
                            mXml.Append(vxv(GetFieldValue(aazp(D1("R_NAME")), aazp(D1("G_NAME")), CInt(vxv(D1("FieldType"), "")), aazp(D1("B_NAME")))))
                        ElseIf vxv(D1("onum2"), "") = 5 Then
                            mXml.Append(vxv(GetNodeValue(aazp(D1("G_NAME")))))
                        End If
                        mXml.Append("</" & aazp(D1("R_NAME")).Trim & ">")

                    End If
                Next

            End If

        End If
        ' WriteAllText replaces any existing file at the path and writes UTF-8 without a
        ' byte-order mark, which matches the declaration's default encoding.
        File.WriteAllText(PdfPath, mXml.ToString)
    End Sub

    ''' <summary>
    ''' Same walk as GenerateXml_Creation except that onum 2 rows take the place of onum 1 rows, so
    ''' opening rows meant for the other mode are skipped, and "1010" is the special name tested
    ''' first. Closing and leaf rows are handled identically in both modes.
    ''' </summary>
    Public Sub GenerateXml_Modification(ByVal PdfPath As String)
        mXml.Append("<?xml version='1.0'?>")
        If Not mStructureDS Is Nothing Then
            If Not mStructureDS.Tables("") Is Nothing Then
                For Each D1 As DataRow In mStructureDS.Tables("").Rows
                    If vxv(D1("onum"), "") = 2 Then
                        If (vxv(D1("R_NAME"), "").ToString.Trim = "1010") And GetFieldValue(aazp("a4030"), aazp("b2"), 5, "") = "" Then
                            AppendForm(mDataDS)
                        ElseIf (vxv(D1("R_NAME"), "").ToString.Trim = "1010") And GetFieldValue(aazp("a4030"), aazp("b2"), 5, "") = "" Then
                            AppendCoreForm(mDataDS)
                        ElseIf vxv(D1("R_NAME"), "").ToString.Trim = "1010" Then
                            ' Reached only when neither of the two tests above holds for a "1010"
                            ' row, and then the transaction section is written in place of an
                            ' opening tag.
                            AppendTransactions()
                        ElseIf vxv(D1("R_NAME"), "").ToString.Trim = "i0000" Then
                            ' The status history is inserted as a complete element, so the layout
                            ' needs no closing row for it.
                            AppendStatusHistory()
                        Else
                            mXml.Append("<" & aazp(D1("R_NAME")).Trim)
                            If vxv(D1("onum1"), "") = 1 Then
                                mXml.Append("" & aazp(D1("s4030")).Trim)
                            End If
                            mXml.Append(">")
                        End If
                    ElseIf vxv(D1("onum"), "") = 4 Then
                        mXml.Append("</" & aazp(D1("R_NAME")).Trim & ">")
                    ElseIf vxv(D1("onum"), "") = 3 Then
                        mXml.Append("<" & aazp(D1("R_NAME")).Trim)
                        If vxv(D1("onum1"), "") = 1 Then
                            mXml.Append("" & aazp(D1("s4030")).Trim)
                        End If
                        mXml.Append(">")
                        If vxv(D1("onum2"), "") = 3 Then
                            mXml.Append(vxv(aazp(D1("G_NAME"))))
                        ElseIf vxv(D1("onum2"), "") = 4 Then
                            mXml.Append(vxv(GetFieldValue(aazp(D1("R_NAME")), aazp(D1("G_NAME")), CInt(vxv(D1("FieldType"), "")), aazp(D1("B_NAME")))))
                        ElseIf vxv(D1("onum2"), "") = 5 Then
                            mXml.Append(vxv(GetNodeValue(aazp(D1("G_NAME")))))
                        End If
                        mXml.Append("</" & aazp(D1("R_NAME")).Trim & ">")

                    End If
                Next

            End If

        End If
        ' Overwrites the target just as the creation output does, including when no layout rows
        ' were found.
        File.WriteAllText(PdfPath, mXml.ToString)
    End Sub

    ''1st Method for all Change form except CHG2,CHG5
    Private Sub AppendForm(ByVal ds As DataSet)
        ' Writes a fixed sequence of elements, each filled from DATA_CHR of the first "a4030" row
        ' whose MethodName equals a quoted literal; a missing row leaves that element empty, and a
        ' missing table appends nothing at all. The keys are looked up one by one, so their order
        ' in the table does not matter, only their presence.
        If Not ds Is Nothing Then
            If Not ds.Tables("a4030") Is Nothing Then
                mXml.Append("<presenter>")
                Dim D1 As DataRow()
                ' The MethodName is quoted, so Select compares it as text; a value stored with
                ' different case or extra spaces would not match and the element would stay empty.
                D1 = ds.Tables("a4030").Select("MethodName='a4038'")
                If D1.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D1(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</presenter>")
                mXml.Append("<registration><registration_no>")
                Dim D2 As DataRow()
                D2 = ds.Tables("a4030").Select("MethodName='a4018'")
                If D2.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D2(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</registration_no>")
                mXml.Append("<registration_name>")
                Dim D3 As DataRow()
                D3 = ds.Tables("a4030").Select("MethodName='a4015'")
                If D3.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D3(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</registration_name></registration>")
                mXml.Append("<company><company_id>")
                Dim D4 As DataRow()
                D4 = ds.Tables("a4030").Select("MethodName='a2260'")
                If D4.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D4(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</company_id>")
                mXml.Append("<company_registration_number>")
                Dim D5 As DataRow()
                D5 = ds.Tables("a4030").Select("MethodName='a1000'")
                If D5.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D5(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</company_registration_number>")
                mXml.Append("<company_name>")
                Dim D6 As DataRow()
                D6 = ds.Tables("a4030").Select("MethodName='a1055'")
                If D6.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D6(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</company_name>")
                mXml.Append("<company_type>")
                Dim D7 As DataRow()
                D7 = ds.Tables("a4030").Select("MethodName='a2023'")
                If D7.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D7(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</company_type></company>")
                ' Element names are written exactly as spelled in these literals, and changing a
                ' spelling changes the output the reader of this file receives.
                mXml.Append("<incorporaton_day>")
                Dim D8 As DataRow()
                D8 = ds.Tables("a4030").Select("MethodName='a1935'")
                If D8.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D8(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</incorporaton_day>")
                mXml.Append("<incorporaton_month>")
                Dim D9 As DataRow()
                D9 = ds.Tables("a4030").Select("MethodName='a1934'")
                If D9.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D9(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</incorporaton_month>")
                mXml.Append("<incorporaton_year>")
                Dim D10 As DataRow()
                D10 = ds.Tables("a4030").Select("MethodName='a1936'")
                If D10.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D10(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</incorporaton_year>")
                mXml.Append("<business_code>")
                Dim D11 As DataRow()
                D11 = ds.Tables("a4030").Select("MethodName='a5133'")
                If D11.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D11(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</business_code>")
                mXml.Append("<part_int>")
                Dim D12 As DataRow()
                D12 = ds.Tables("a4030").Select("")
                If D12.Length > 0 Then
                    ' This value goes through vpe before being written, unlike its neighbours,
                    ' which are written as stored.
                    mXml.Append(vxv(vpe(CStr(vxv(D12(0)("DATA_CHR"), "")))))
                End If
                mXml.Append("</part_int>")
                mXml.Append("<business_nature>")
                Dim D13 As DataRow()
                D13 = ds.Tables("a4030").Select("http://webservice.example/")
                If D13.Length > 0 Then
                    ' DATA_CHR is converted with CInt before vpb, so a non-numeric stored value
                    ' throws here instead of producing an empty element.
                    mXml.Append(vxv(vpb(CInt(vxv(D13(0)("DATA_CHR"), "")))))
                End If
                mXml.Append("</business_nature>")
                mXml.Append("<members>")
                Dim D14 As DataRow()
                D14 = ds.Tables("a4030").Select("MethodName='a5000'")
                If D14.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D14(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</members>")
                mXml.Append("<share_capital>")
                Dim D15 As DataRow()
                D15 = ds.Tables("a4030").Select("MethodName='vvz4'")
                If D15.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D15(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</share_capital>")
                mXml.Append("<currency>")
                Dim D16 As DataRow()
                D16 = ds.Tables("a4030").Select("MethodName='vvz5'")
                If D16.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D16(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</currency>")
                mXml.Append("<director>")
                Dim D17 As DataRow()
                D17 = ds.Tables("a4030").Select("MethodName='a5010a1000'")
                If D17.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D17(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</director>")
                ' These elements are always written empty, whatever the answers hold.
                mXml.Append("<director_address></director_address>")
                mXml.Append("<director_rcp_number></director_rcp_number>")
                mXml.Append("<securityholder></securityholder>")
                mXml.Append("<securityholder_address></securityholder_address>")
                mXml.Append("<effective_date></effective_date>")
                mXml.Append("<concurrance_code></concurrance_code>")
                mXml.Append("<concurrance_date></concurrance_date>")
                mXml.Append("<name></name>")
                mXml.Append("<contact_number></contact_number>")
                mXml.Append("<date></date>")
                mXml.Append("<custom_filing_member_id>")
                mXml.Append("</custom_filing_member_id>")
                ' Closes three elements this method never opens; the output is well formed only if
                ' earlier layout rows opened form, data and form8 in that order.
                mXml.Append("</form8>")
                mXml.Append("</data>")
                mXml.Append("</form>")
            End If
        End If
    End Sub

    ''Core Method
    Private Sub AppendCoreForm(ByVal ds As DataSet)
        ' Follows the same first-match lookup as AppendForm, but several of the same MethodName
        ' keys land in different elements here: a5133 fills secretary instead of business_code,
        ' a5000 fills auditor instead of members, and the last value comes from a5038a8000 instead
        ' of a5010a1000.
        If Not ds Is Nothing Then
            If Not ds.Tables("a4030") Is Nothing Then
                mXml.Append("<presenter>")
                Dim D1 As DataRow()
                D1 = ds.Tables("a4030").Select("MethodName='a4038'")
                If D1.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D1(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</presenter>")
                mXml.Append("")
                mXml.Append("")
                mXml.Append("")
                mXml.Append("")
                mXml.Append("")
                mXml.Append("")
                mXml.Append("")
                mXml.Append("")
                mXml.Append("")
                mXml.Append("")
                mXml.Append("")
                mXml.Append("")
                mXml.Append("")
                mXml.Append("")
                mXml.Append("")
                mXml.Append("<registration><registration_no>")
                Dim D2 As DataRow()
                D2 = ds.Tables("a4030").Select("MethodName='a4018'")
                If D2.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D2(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</registration_no>")
                mXml.Append("<registration_name>")
                Dim D3 As DataRow()
                D3 = ds.Tables("a4030").Select("MethodName='a4015'")
                If D3.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D3(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</registration_name></registration>")
                mXml.Append("<company><company_id>")
                Dim D4 As DataRow()
                D4 = ds.Tables("a4030").Select("MethodName='a2260'")
                If D4.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D4(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</company_id>")
                mXml.Append("<company_registration_number>")
                Dim D5 As DataRow()
                D5 = ds.Tables("a4030").Select("MethodName='a1000'")
                If D5.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D5(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</company_registration_number>")
                mXml.Append("<company_name>")
                Dim D6 As DataRow()
                D6 = ds.Tables("a4030").Select("MethodName='a1055'")
                If D6.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D6(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</company_name>")
                mXml.Append("<company_type>")
                Dim D7 As DataRow()
                D7 = ds.Tables("a4030").Select("MethodName='a2023'")
                If D7.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D7(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</company_type></company>")
                mXml.Append("<incorporaton_day>")
                Dim D8 As DataRow()
                D8 = ds.Tables("a4030").Select("MethodName='a1935'")
                If D8.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D8(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</incorporaton_day>")
                mXml.Append("<incorporaton_month>")
                Dim D9 As DataRow()
                D9 = ds.Tables("a4030").Select("MethodName='a1934'")
                If D9.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D9(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</incorporaton_month>")
                mXml.Append("<incorporaton_year>")
                Dim D10 As DataRow()
                D10 = ds.Tables("a4030").Select("MethodName='a1936'")
                If D10.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D10(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</incorporaton_year>")
                mXml.Append("<secretary>")
                Dim D11 As DataRow()
                ' The key is the same one AppendForm uses for business_code, so changing what
                ' a5133 stores changes both outputs.
                D11 = ds.Tables("a4030").Select("MethodName='a5133'")
                If D11.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D11(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</secretary>")
                mXml.Append("<secretary_address>")
                Dim D12 As DataRow()
                D12 = ds.Tables("a4030").Select("")
                If D12.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D12(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</secretary_address>")
                mXml.Append("<secretary_rcp_number>")
                Dim D13 As DataRow()
                D13 = ds.Tables("a4030").Select("http://webservice.example/")
                If D13.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D13(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</secretary_rcp_number>")
                mXml.Append("<auditor>")
                Dim D14 As DataRow()
                D14 = ds.Tables("a4030").Select("MethodName='a5000'")
                If D14.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D14(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</auditor>")
                mXml.Append("<auditor_address>")
                Dim D15 As DataRow()
                D15 = ds.Tables("a4030").Select("MethodName='vvz4'")
                If D15.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D15(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("</auditor_address>")
                mXml.Append("")
                Dim D16 As DataRow()
                D16 = ds.Tables("a4030").Select("MethodName='vvz5'")
                If D16.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D16(0)("DATA_CHR"), ""))))
                End If
                mXml.Append("")
                mXml.Append("")
                Dim D17 As DataRow()
                ' This is the only key read here that AppendForm does not use.
                D17 = ds.Tables("a4030").Select("MethodName='a5038a8000'")
                If D17.Length > 0 Then
                    mXml.Append(vxv(CStr(vxv(D17(0)("DATA_CHR"), ""))))
                End If
                ' Closes form8, data and form in one append, so the same layout rule as AppendForm
                ' applies: those three must already be open.
                mXml.Append("</form8></data></form>")
            End If
        End If
    End Sub

    ''Core Method 1
    Private Sub AppendTransactions()
        ' count records how many data rows were written, and it alone decides whether the
        ' placeholder block at the end is added.
        Dim count As Integer = 0
        If Not mDataDS Is Nothing Then
            If Not mDataDS.Tables("") Is Nothing AndAlso mDataDS.Tables("").Rows.Count > 0 Then
                ' The opening tag, including its name and version attributes, is a fixed literal.
                mXml.Append("<form method='XML' name='Form_CH_REG_CHG2_CHG5 mdl' version='1.0'>")

                For Each D1 As DataRow In mDataDS.Tables("").Rows
                    mXml.Append("")
                    mXml.Append("")
                    mXml.Append("")
                    mXml.Append("")
                    mXml.Append("")
                    mXml.Append("<keyin_staff_id>")
                    ' Each row contributes its values in a fixed element order; rows are written
                    ' in the table's own order.
                    mXml.Append(vxv(CStr(vxv(D1(""), ""))))
                    mXml.Append("</keyin_staff_id>")
                    mXml.Append("<keyin_fee>")
                    mXml.Append(vxv(CStr(vxv(D1(""), ""))))
                    mXml.Append("</keyin_fee>")
                    mXml.Append("")
                    mXml.Append("")
                    mXml.Append("")
                    mXml.Append("")
                    count = count + 1
                Next

                ' Appended after the loop, closing the form opened above.
                mXml.Append("</form>")
            End If
        End If
        ' With no rows written, a single form holding empty keyin_staff_id and keyin_fee elements
        ' is written so the section is never missing from the output.
        If count = 0 Then
            mXml.Append("<form method='XML' name='Form_CH_REG_CHG2_CHG5 mdl' version='1.0'>")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("<keyin_staff_id>")
            mXml.Append("</keyin_staff_id>")
            mXml.Append("<keyin_fee>")
            mXml.Append("</keyin_fee>")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("</form>")
        End If
    End Sub

    Private Sub AppendStatusHistory()
        ' Same counting pattern as AppendTransactions: count decides whether the empty placeholder
        ' history is written.
        Dim count As Integer = 0
        If Not mDataDS Is Nothing Then
            If Not mDataDS.Tables("") Is Nothing AndAlso mDataDS.Tables("").Rows.Count > 0 Then
                mXml.Append("<status_history>")
                ' Each row adds its fields in a fixed order; all values pass through CStr and vxv,
                ' so the text written depends on what vxv returns for each stored value.
                For Each D1 As DataRow In mDataDS.Tables("").Rows
                    mXml.Append("")
                    mXml.Append("")
                    mXml.Append("")
                    mXml.Append("")
                    mXml.Append("")
                    mXml.Append("<pay_autonum>")
                    mXml.Append(vxv(CStr(vxv(D1(""), ""))))
                    mXml.Append("</pay_autonum>")
                    mXml.Append("<data_type>")
                    mXml.Append(vxv(CStr(vxv(D1(""), ""))))
                    mXml.Append("</data_type>")
                    mXml.Append("<pan>")
                    mXml.Append(vxv(CStr(vxv(D1(""), ""))))
                    mXml.Append("</pan>")
                    mXml.Append("<k8_autonum>")
                    mXml.Append(vxv(CStr(vxv(D1(""), ""))))
                    mXml.Append("</k8_autonum>")
                    mXml.Append("<file_id>")
                    mXml.Append(vxv(CStr(vxv(D1(""), ""))))
                    mXml.Append("</file_id>")
                    mXml.Append("<date_of_action>")
                    mXml.Append(vxv(CStr(vxv(D1(""), ""))))
                    mXml.Append("</date_of_action>")
                    mXml.Append("")
                    mXml.Append(vxv(CStr(vxv(D1(""), ""))))
                    mXml.Append("")
                    mXml.Append("")
                    mXml.Append(vxv(CStr(vxv(D1(""), ""))))
                    mXml.Append("")
                    mXml.Append("")
                    mXml.Append("")
                    mXml.Append("")
                    mXml.Append("")
                    count = count + 1
                Next
                mXml.Append("</status_history>")
            End If
        End If
        ' With no rows written, one status_history element with every child element empty is
        ' appended, keeping the section present in the output.
        If count = 0 Then
            mXml.Append("<status_history>")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("<pay_autonum>")
            mXml.Append("</pay_autonum>")
            mXml.Append("<data_type>")
            mXml.Append("</data_type>")
            mXml.Append("<pan>")
            mXml.Append("</pan>")
            mXml.Append("<k8_autonum>")
            mXml.Append("</k8_autonum>")
            mXml.Append("<file_id>")
            mXml.Append("</file_id>")
            mXml.Append("<date_of_action>")
            mXml.Append("</date_of_action>")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("")
            mXml.Append("</status_history>")
        End If
    End Sub
End Class
