Imports System.Text
Imports NORROTIA.W23ACReports_BLL
Imports System.IO
Imports WebControlCS.UtilHelper
Imports System.Data

''' <summary>
''' Turns one year's stored form data into an XML file in two steps on one instance. Validate loads
''' the template and the data into the two DataSet fields and records error entries. GenerateXml
''' then walks the template's Header rows and writes the file. GenerateXml never loads data itself,
''' so Validate must run first on the same instance.
''' </summary>
Public Class cls_Generatexml_Form20B
    Public mdl_Decimal As Integer = 2
    ''' <summary>
    ''' Output buffer shared by GenerateXml, Gen_NOA and Gen_OtherNOA. It is never cleared, so a
    ''' second GenerateXml call on the same instance appends to the earlier text and the file then
    ''' holds both.
    ''' </summary>
    Dim sb As New System.Text.StringBuilder
    ''' <summary>
    ''' Year given to the constructor and passed to both loads in loadData.
    ''' </summary>
    Dim yr As Integer
    ''' <summary>
    ''' Template DataSet. The order of rows in its Header table is the order of the XML, and it also
    ''' holds the report-type and code-master lookup tables.
    ''' </summary>
    Dim ds_InputXML As DataSet
    ''' <summary>
    ''' Form data DataSet for the year. The getValue, GetValue and Gen_* methods read every
    ''' filled-in value from it.
    ''' </summary>
    Dim ds As DataSet

    Dim x As String
    ''' <summary>
    ''' Error entries added by the validate_* checks and exposed through ErrorSummary.
    ''' </summary>
    Private arrErrList As ArrayList
    Private arrSummary As ArrayList
    ''' <summary>
    ''' Only stores the year and creates empty lists. No data is read until Validate calls loadData.
    ''' </summary>
    Public Sub New(ByVal FYear As Integer)
        yr = FYear
        arrErrList = New ArrayList
        arrSummary = New ArrayList
    End Sub
    ''' <summary>
    ''' Returns the live list, not a copy, and entries pile up across repeated Validate calls on one
    ''' instance.
    ''' </summary>
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return arrErrList
        End Get
    End Property
    Public ReadOnly Property Summary() As ArrayList
        Get
            Return arrSummary
        End Get
    End Property
    ''' <summary>
    ''' Fills ds_InputXML with the year's tag template and ds with the year's form data. Each call
    ''' replaces both fields, and Validate is the only caller.
    ''' </summary>
    Private Sub loadData()
        Dim mas_Bll As W23ACBLL.XmlStructureMas_BLL = New W23ACBLL.XmlStructureMas_BLL
        ds_InputXML = mas_Bll.GetData_XmlStructure_Form20B(yr)
        mas_Bll = Nothing

        Dim data_bll As W23ACBLL.XMLdata_BLL = New W23ACBLL.XMLdata_BLL
        ' The data is always requested in AOPConsolidated mode, whatever the year.
        ds = data_bll.GetData_Form20B_Gen(yr, EnumCoMode.AOPConsolidated)

        data_bll = Nothing


    End Sub
    ''' <summary>
    ''' Writes the XML to PdfPath. If Validate has not loaded the template, ds_InputXML is Nothing
    ''' and the file holds only the opening body tag.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)
        Dim psb As System.Text.StringBuilder
        ' Append returns the same StringBuilder, so psb and sb are one buffer and every write
        ' lands in sb.
        psb = sb.Append("<body>" & vbCrLf)

        If ds_InputXML IsNot Nothing Then


            If ds_InputXML.Tables("XMLStructureMas_20B") IsNot Nothing Then
                ' Each Header row is one step of output, and rows are handled strictly in table
                ' order, so opening and closing rows must be ordered correctly in the template.
                For Each dr As DataRow In ds_InputXML.Tables("XMLStructureMas_20B").Rows

                    ' An empty type defaults to "0", which matches none of the branches, so that
                    ' row writes nothing. A tWebGrid row opens a container tag and leaves it open.
                    If nvl(dr(col_FORM20B_xWtHeadType), "0") = tWebGrid Then
                        psb = sb.Append("<" & NvlS(dr(col_FORM20B_xID)).Trim())
                        ' A flag of 1 copies the stored attribute text into the opening tag, after
                        ' a space.
                        If nvl(dr(col_FORM20B_xRowAttribute), "0") = 1 Then
                            psb = sb.Append(" " & NvlS(dr(col_FORM20B_wRowAttribute)).Trim())
                        End If

                        psb = sb.Append(">")
                        ' These two container IDs get their repeated child blocks written right
                        ' after the opening tag. The closing tag comes from a later tNormal row.
                        If nvl(dr(col_FORM20B_xID), " ").ToString.Trim = "NatureOfActivitiesDetails" Then
                            Gen_NOA()
                        End If
                        If nvl(dr(col_FORM20B_xID), " ").ToString.Trim = "OtherNatureOfActivitiesDetails" Then
                            Gen_OtherNOA()
                        End If
                    ElseIf nvl(dr(col_FORM20B_xWtHeadType), "0") = tNormal Then
                        sb.Append("</" & NvlS(dr(col_FORM20B_xID)).Trim() & ">")

                    ElseIf nvl(dr(col_FORM20B_xWtHeadType), "0") = 3 Then
                        ' When the switch stored under sequence "5" of the general table reads
                        ' "false", Continue For drops the whole element, tags included. A missing
                        ' switch row yields "" rather than "false", so the element is kept.
                        If NvlS(dr(col_FORM20B_xID)).Trim() = "DetailsOfApprovalGranted" Or NvlS(dr(col_FORM20B_xID)).Trim() = "DetailsOfApprovalApplied" Then
                            If getValue(tbl_FORM20B_general, "5", Int_Switch, 0) = "false" Then
                                Continue For
                            End If
                        End If
                        ' The same gating as above, using the switch at sequence "9".
                        If NvlS(dr(col_FORM20B_xID)).Trim() = "DetailsOfOtherApproval" Then
                            If getValue(tbl_FORM20B_general, "9", Int_Switch, 0) = "false" Then
                                Continue For
                            End If
                        End If
                        sb.Append("<" & NvlS(dr(col_FORM20B_xID)).Trim())
                        If nvl(dr(col_FORM20B_xRowAttribute), "0") = 1 Then
                            psb = sb.Append(" " & NvlS(dr(col_FORM20B_wRowAttribute)).Trim())
                        End If
                        psb = sb.Append(">")
                        ' XmlDataType 1 writes the template's own xValue as a literal. Type 2
                        ' reads a table cell by sequence, and type 3 resolves a named value. Any
                        ' other type leaves the element empty.
                        If nvl(dr(col_FORM20B_XmlDataType), "0") = 1 Then
                            psb = sb.Append(EWXMLFixValue(NvlS(dr(col_FORM20B_xValue))))
                        ElseIf nvl(dr(col_FORM20B_XmlDataType), "0") = 2 Then
                            ' Visual Basic names are case-insensitive, so getValue and GetValue
                            ' are overloads of one name. This four-argument call selects the table
                            ' lookup and the one-argument call below selects the named lookup.
                            psb = sb.Append(EWXMLFixValue(getValue(NvlS(dr(col_FORM20B_xTable)), NvlS(dr(col_FORM20B_xValue)), CInt(nvl(dr(col_FORM20B_DataType), "0")), CInt(nvl(dr(col_FORM20B_Precision), "0")))))
                        ElseIf nvl(dr(col_FORM20B_XmlDataType), "0") = 3 Then
                            psb = sb.Append(EWXMLFixValue(GetValue(NvlS(dr(col_FORM20B_xValue)))))
                        End If
                        psb = sb.Append("</" & NvlS(dr(col_FORM20B_xID)).Trim() & ">")
                    End If
                Next
            End If


        End If
        psb = sb.Append("</body>" & vbCrLf)
        ' Writes the whole accumulated buffer as text, replacing any existing file at PdfPath.
        System.IO.File.WriteAllText(PdfPath, sb.ToString())
    End Sub

    ''' <summary>
    ''' Reads one cell, picked by table name and sequence, and formats it by DataType. It returns ""
    ''' when ds, the table or the row is missing, or when no branch matches the table name or type.
    ''' </summary>
    Private Function getValue(ByVal TableName As String, _
            ByVal Sequence As String, ByVal DataType As Integer, ByVal precision As Integer) As String
        Dim l_datavalue As String = ""
        If ds IsNot Nothing Then

            If TableName.Trim = tbl_FORM20B_general.Trim Then

                If ds.Tables(tbl_FORM20B_general) IsNot Nothing Then

                    ' Sequence is matched as a quoted string, and only the first matching row is
                    ' read.
                    Dim row() As DataRow = ds.Tables(tbl_FORM20B_general).Select(col_FORM20B_Seq & "='" & Sequence & "'")
                    If row.Length > 0 Then

                        If DataType = Int_Decimal Then
                            ' Converts to Double and formats with "0", which rounds to a whole
                            ' number. For example, 1234.56 becomes "1235" and a null becomes "0".
                            l_datavalue = CType(nvl(row(0)(col_FORM20B_extme), "0.00"), Double).ToString("0")

                        ElseIf DataType = Int_Char Then
                            l_datavalue = CType(nvl(row(0)(col_FORM20B_extme), " "), String)

                        ElseIf DataType = Int_Switch Then
                            ' Only a stored 1 gives "true". Null, which defaults to "0", or any
                            ' other value gives "false".
                            If (nvl(row(0)(col_FORM20B_extme), "0")) = 1 Then
                                l_datavalue = "true"
                            Else
                                l_datavalue = "false"
                            End If

                        ElseIf DataType = Int_Date Then
                            ' A date is produced only for a positive stored number, converted by
                            ' NumberToDate and written as yyyy-MM-dd. Null or 0 leaves "".
                            If nvl(row(0)(col_FORM20B_extme), "0") > 0 Then
                                Dim dt As Date = NumberToDate(CDec(nvl(row(0)(col_FORM20B_extme), "0.00")))
                                l_datavalue = dt.ToString("yyyy-MM-dd")
                            End If
                        ElseIf DataType = Int_Integer Then
                            ' CInt rounds halves to even, so 2.5 becomes "2" and 3.5 becomes "4".
                            ' The "D" format adds no separators.
                            Dim iv As Integer = CInt(nvl(row(0)(col_FORM20B_extme), "0"))
                            l_datavalue = iv.ToString("D")
                        End If
                    End If

                End If
            End If
            ' The additional-info table keeps its numbers in col_FORM20B_valer, not in
            ' col_FORM20B_extme.
            If TableName.Trim = tbl_FORM20B_addl_info.Trim Then

                If ds.Tables(tbl_FORM20B_addl_info) IsNot Nothing Then

                    Dim row() As DataRow = ds.Tables(tbl_FORM20B_addl_info).Select(col_FORM20B_Seq & "='" & Sequence & "'")
                    If row.Length > 0 Then
                        If DataType = Int_Decimal Then
                            l_datavalue = CType(nvl(row(0)(col_FORM20B_valer), "0.00"), Double).ToString("0")

                        ElseIf DataType = Int_Char Then

                        ElseIf DataType = Int_Switch Then
                            If (nvl(row(0)(col_FORM20B_valer), "0")) = 1 Then
                                l_datavalue = "true"
                            Else
                                l_datavalue = "false"
                            End If

                        ElseIf DataType = Int_Date Then

                        ElseIf DataType = Int_Integer Then
                            Dim iv As Integer = CInt(nvl(row(0)(col_FORM20B_valer), "0"))
                            l_datavalue = iv.ToString("D")

                        End If
                    End If

                End If
            End If
            ' In the summary-details table, Char values come from col_FORM20B_valchar and every
            ' numeric type from col_FORM20B_valer.
            If TableName.Trim = tbl_FORM20B_summ_Details.Trim Then

                If ds.Tables(tbl_FORM20B_summ_Details) IsNot Nothing Then

                    Dim row() As DataRow = ds.Tables(tbl_FORM20B_summ_Details).Select(col_FORM20B_Seq & "='" & Sequence & "'")
                    If row.Length > 0 Then
                        If DataType = Int_Decimal Then
                            l_datavalue = CType(nvl(row(0)(col_FORM20B_valer), "0.00"), Double).ToString("0")

                        ElseIf DataType = Int_Char Then
                            l_datavalue = CType(nvl(row(0)(col_FORM20B_valchar), " "), String)

                        ElseIf DataType = Int_Switch Then
                            If (nvl(row(0)(col_FORM20B_valer), "0")) = 1 Then
                                l_datavalue = "true"
                            Else
                                l_datavalue = "false"
                            End If

                        ElseIf DataType = Int_Date Then
                        ElseIf DataType = Int_Integer Then
                            l_datavalue = CInt(nvl(row(0)(col_FORM20B_valer), "0")).ToString
                        End If
                    End If

                End If
            End If
        End If
        Return l_datavalue

    End Function
    ''' <summary>
    ''' Resolves a value by a fixed key name. Each Case returns one derived value from ds,
    ''' ds_InputXML or a constant.
    ''' </summary>
    Private Function GetValue(ByVal lvcCol As String) As String
        GetValue = ""
        ' Both the key and each Case literal are trimmed and lower-cased, so matching ignores case
        ' and outer spaces. A key with no Case returns "".
        Select Case lvcCol.Trim.ToLower
            Case "Version".Trim.ToLower
                GetValue = EntityXMLVersion
            Case "CompanyRegisteredAddress_AddressLine1".Trim.ToLower
                If ds IsNot Nothing Then
                    ' Only the first row of register_address is used for every address key.
                    If ds.Tables(register_address) IsNot Nothing Then
                        If ds.Tables(register_address).Rows.Count > 0 Then
                            GetValue = NvlS(ds.Tables(register_address).Rows(0)("CompanyRegisteredAddress_AddressLine1")).Trim
                        End If
                    End If
                End If

            Case "CompanyRegisteredAddress_AddressLine2".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(register_address) IsNot Nothing Then
                        If ds.Tables(register_address).Rows.Count > 0 Then
                            GetValue = NvlS(ds.Tables(register_address).Rows(0)("CompanyRegisteredAddress_AddressLine2")).Trim
                        End If
                    End If
                End If
            Case "CompanyRegisteredAddress_AddressLine3".Trim.ToLower

                If ds IsNot Nothing Then
                    If ds.Tables(register_address) IsNot Nothing Then
                        If ds.Tables(register_address).Rows.Count > 0 Then
                            ' A non-blank stored third line wins. Otherwise the result is one of
                            ' two fixed values, chosen by the first address line.
                            If NvlS(ds.Tables(register_address).Rows(0)(col_reg_add3)).Trim.Length > 0 Then
                                GetValue = NvlS(ds.Tables(register_address).Rows(0)(col_reg_add3)).Trim
                            Else
                                Dim l_add As Object = NvlS(ds.Tables(register_address).Rows(0)("CompanyRegisteredAddress_AddressLine1")).Trim
                                ' ToUpper makes the "C/O" prefix test case-insensitive, so "c/o
                                ' Smith" picks cReg_add and any other start picks cCorp_add.
                                If l_add.ToUpper.StartsWith("C/O") Then
                                    GetValue = cReg_add
                                Else
                                    GetValue = cCorp_add
                                End If
                            End If

                        End If
                    End If
                End If

            Case "CompanyRegisteredAddress_City".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(register_address) IsNot Nothing Then
                        If ds.Tables(register_address).Rows.Count > 0 Then
                            ' A stored flag of 1 gives "Yes". Null or any other value gives "No".
                            If nvl(ds.Tables(register_address).Rows(0)(col_reg_addflag), "0") = 1 Then
                                GetValue = "Yes"
                            Else
                                GetValue = "No"
                            End If
                        End If
                    End If
                End If

            ' This key and the keys that follow look up the registered address's city id in the
            ' city list and return one column of the first matching row. They differ only in which
            ' column, or which name lookup, they return.
            Case "CompanyRegisteredAddress_State".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(register_address) IsNot Nothing AndAlso ds.Tables(register_address).Rows.Count > 0 AndAlso Not IsDBNull(ds.Tables(register_address).Rows(0)(col_reg_add_city)) Then
                        If ds.Tables(Tbl_city_List) IsNot Nothing Then
                            ' The filter is numeric and unquoted. For a city id of 42 it reads
                            ' col_form_citylist_cit_id=42.
                            Dim row() As DataRow = ds.Tables(Tbl_city_List).Select(col_form_citylist_cit_id & "=" & ds.Tables(register_address).Rows(0)(col_reg_add_city))
                            If row.Length > 0 Then
                                GetValue = NvlS(row(0)(col_form_citylist_cit_name))
                            End If
                        End If
                    End If
                End If
            Case "CompanyRegisteredAddress_PIN".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(register_address) IsNot Nothing AndAlso ds.Tables(register_address).Rows.Count > 0 AndAlso Not IsDBNull(ds.Tables(register_address).Rows(0)(col_reg_add_city)) Then
                        If ds.Tables(Tbl_city_List) IsNot Nothing Then
                            Dim row() As DataRow = ds.Tables(Tbl_city_List).Select(col_form_citylist_cit_id & "=" & ds.Tables(register_address).Rows(0)(col_reg_add_city))
                            If row.Length > 0 Then
                                GetValue = NvlS(row(0)(col_form_citylist_cit_pin))
                            End If
                        End If
                    End If
                End If
            Case "ReportingPeriod_StartDate".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(register_address) IsNot Nothing AndAlso ds.Tables(register_address).Rows.Count > 0 AndAlso Not IsDBNull(ds.Tables(register_address).Rows(0)(col_reg_add_city)) Then
                        If ds.Tables(Tbl_city_List) IsNot Nothing Then
                            Dim row() As DataRow = ds.Tables(Tbl_city_List).Select(col_form_citylist_cit_id & "=" & ds.Tables(register_address).Rows(0)(col_reg_add_city))
                            If row.Length > 0 Then
                                GetValue = NvlS(row(0)(col_form_citylist_cit_dist))
                            End If
                        End If
                    End If
                End If
            Case "ReportingPeriod_EndDate".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(register_address) IsNot Nothing AndAlso ds.Tables(register_address).Rows.Count > 0 AndAlso Not IsDBNull(ds.Tables(register_address).Rows(0)(col_reg_add_city)) Then
                        If ds.Tables(Tbl_city_List) IsNot Nothing Then
                            Dim row() As DataRow = ds.Tables(Tbl_city_List).Select(col_form_citylist_cit_id & "=" & ds.Tables(register_address).Rows(0)(col_reg_add_city))
                            If row.Length > 0 Then
                                GetValue = NvlS(row(0)(col_form_citylist_cit_std))
                            End If
                        End If
                    End If
                End If
            Case "WhetherCompliesWith_ICDSRequirements_Income-TaxAct1961_MoreThanOnePage".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(register_address) IsNot Nothing AndAlso ds.Tables(register_address).Rows.Count > 0 AndAlso Not IsDBNull(ds.Tables(register_address).Rows(0)(col_reg_add_city)) Then
                        If ds.Tables(Tbl_city_List) IsNot Nothing Then
                            Dim row() As DataRow = ds.Tables(Tbl_city_List).Select(col_form_citylist_cit_id & "=" & ds.Tables(register_address).Rows(0)(col_reg_add_city))
                            If row.Length > 0 Then
                                ' The row's state id, or 0 when null, is turned into a name by
                                ' GetStateName.
                                GetValue = GetStateName(CInt(nvl(row(0)(col_form_citylist_state_id), "0"))).Trim
                            End If
                        End If
                    End If
                End If
            Case "PId_2019-04-01_I1".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(register_address) IsNot Nothing AndAlso ds.Tables(register_address).Rows.Count > 0 AndAlso Not IsDBNull(ds.Tables(register_address).Rows(0)(col_reg_add_city)) Then
                        If ds.Tables(Tbl_city_List) IsNot Nothing Then
                            Dim row() As DataRow = ds.Tables(Tbl_city_List).Select(col_form_citylist_cit_id & "=" & ds.Tables(register_address).Rows(0)(col_reg_add_city))
                            If row.Length > 0 Then
                                ' The row's country id, or 0 when null, is turned into a name by
                                ' GetCountryName.
                                GetValue = GetCountryName(CInt(nvl(row(0)(col_form_citylist_country_id), "0"))).Trim
                            End If
                        End If
                    End If
                End If
            Case "PId_2020-03-31_I2-I3".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(register_address) IsNot Nothing AndAlso ds.Tables(register_address).Rows.Count > 0 AndAlso Not IsDBNull(ds.Tables(register_address).Rows(0)(col_reg_add_city)) Then
                        If ds.Tables(Tbl_city_List) IsNot Nothing Then
                            Dim row() As DataRow = ds.Tables(Tbl_city_List).Select(col_form_citylist_cit_id & "=" & ds.Tables(register_address).Rows(0)(col_reg_add_city))
                            If row.Length > 0 Then
                                GetValue = NvlS(row(0)(col_form_citylist_cit_taluka))
                            End If
                        End If
                    End If
                End If
            Case "PId_2020-03-31_I2-I3".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(register_address) IsNot Nothing Then
                        If ds.Tables(Tbl_city_List) IsNot Nothing Then
                            Dim row() As DataRow = ds.Tables(Tbl_city_List).Select(col_form_citylist_cit_id & "=" & ds.Tables(register_address).Rows(0)(col_reg_add_city))
                            If row.Length > 0 Then
                                GetValue = NvlS(row(0)(col_form_citylist_cit_taluka))
                            End If
                        End If
                    End If
                End If
            ' These two keys always yield an empty string.
            Case "PId_2019-04-01".Trim.ToLower
                GetValue = ""
            Case "PId_2020-03-31".Trim.ToLower
                GetValue = ""
            Case "PId_Prev_3-years_2017-04-01_I1".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(tbl_FORM20B_NOA) IsNot Nothing Then
                        ' Counts the NOA rows selected by Abbr_NOA, the same selection Gen_NOA
                        ' walks. Three rows give "3", none gives "0", and a missing table gives
                        ' "".
                        Dim row() As DataRow = ds.Tables(tbl_FORM20B_NOA).Select(col_FORM20B_abbr & "=" & Abbr_NOA)
                        If row.Length > 0 Then
                            GetValue = CStr(row.Length)
                        Else
                            GetValue = "0"
                        End If
                    End If
                End If

            Case "PId_Prev_3-years_2018-03-31_I2-I3".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(tbl_FORM20B_NOA) IsNot Nothing Then
                        ' The same count for rows selected by Abbr_OtherNOA, the selection
                        ' Gen_OtherNOA walks.
                        Dim row() As DataRow = ds.Tables(tbl_FORM20B_NOA).Select(col_FORM20B_abbr & "=" & Abbr_OtherNOA)
                        If row.Length > 0 Then
                            GetValue = CStr(row.Length)
                        Else
                            GetValue = "0"
                        End If
                    End If
                End If

            Case "WhetherCompliesWith_ICDSRequirements_Income-TaxAct1961".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(tbl_FORM20B_general) IsNot Nothing Then
                        ' The general row with sequence '21' holds an id in col_FORM20B_NOAID.
                        ' That id picks an OtherNOA row whose type id getApprovalType turns into
                        ' text.
                        Dim row() As DataRow = ds.Tables(tbl_FORM20B_general).Select(col_FORM20B_Seq & "='21'")
                        If row.Length > 0 Then
                            If ds.Tables(tbl_FORM20B_OtherNOA) IsNot Nothing Then
                                If ds.Tables(tbl_FORM20B_OtherNOA).Rows.Count > 0 Then
                                    Dim rowNOA() As DataRow = ds.Tables(tbl_FORM20B_OtherNOA).Select(col_FORM20B_ID & "=" & nvl(row(0)(col_FORM20B_NOAID), "0"))
                                    If rowNOA.Length > 0 Then
                                        GetValue = getApprovalType(CInt(nvl(rowNOA(0)(col_FORM20B_typeid), "0")))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case "PrincipalNatureCode".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(tbl_FORM20B_general) IsNot Nothing Then
                        Dim row() As DataRow = ds.Tables(tbl_FORM20B_general).Select(col_FORM20B_Seq & "='21'")
                        If row.Length > 0 Then
                            If ds.Tables(tbl_FORM20B_OtherNOA) IsNot Nothing Then
                                If ds.Tables(tbl_FORM20B_OtherNOA).Rows.Count > 0 Then
                                    ' The same '21' lookup as above, returning the matched row's
                                    ' nature code instead of its approval text.
                                    Dim rowNOA() As DataRow = ds.Tables(tbl_FORM20B_OtherNOA).Select(col_FORM20B_ID & "=" & nvl(row(0)(col_FORM20B_NOAID), "0"))
                                    If rowNOA.Length > 0 Then
                                        GetValue = NvlS(rowNOA(0)(col_FORM20B_wcode)).Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case "ReportType_Code".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(tbl_FORM20B_general) IsNot Nothing Then
                        ' The id stored under sequence '22' is looked up in the report-type table
                        ' of ds_InputXML, the template set, not ds.
                        Dim row() As DataRow = ds.Tables(tbl_FORM20B_general).Select(col_FORM20B_Seq & "='22'")
                        If row.Length > 0 Then
                            If ds_InputXML.Tables(tbl_FORM20B_major_ReportType) IsNot Nothing Then
                                If ds_InputXML.Tables(tbl_FORM20B_major_ReportType).Rows.Count > 0 Then
                                    Dim rowRpt() As DataRow = ds_InputXML.Tables(tbl_FORM20B_major_ReportType).Select(col_FORM20B_ID & "=" & nvl(row(0)(col_FORM20B_NOAID), "0"))
                                    If rowRpt.Length > 0 Then
                                        ' The three ReportType keys share this lookup and return
                                        ' the type, description and code columns respectively,
                                        ' each trimmed.
                                        GetValue = nvl(rowRpt(0)(col_FORM20B_major_repttype), " ").ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case "ReportType_Description".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(tbl_FORM20B_general) IsNot Nothing Then
                        Dim row() As DataRow = ds.Tables(tbl_FORM20B_general).Select(col_FORM20B_Seq & "='22'")
                        If row.Length > 0 Then
                            If ds_InputXML.Tables(tbl_FORM20B_major_ReportType) IsNot Nothing Then
                                If ds_InputXML.Tables(tbl_FORM20B_major_ReportType).Rows.Count > 0 Then
                                    Dim rowRpt() As DataRow = ds_InputXML.Tables(tbl_FORM20B_major_ReportType).Select(col_FORM20B_ID & "=" & nvl(row(0)(col_FORM20B_NOAID), "0"))
                                    If rowRpt.Length > 0 Then
                                        GetValue = nvl(rowRpt(0)(col_FORM20B_major_reptdesc), " ").ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case "ReportType_Abbreviation".Trim.ToLower
                If ds IsNot Nothing Then
                    If ds.Tables(tbl_FORM20B_general) IsNot Nothing Then
                        Dim row() As DataRow = ds.Tables(tbl_FORM20B_general).Select(col_FORM20B_Seq & "='22'")
                        If row.Length > 0 Then
                            If ds_InputXML.Tables(tbl_FORM20B_major_ReportType) IsNot Nothing Then
                                If ds_InputXML.Tables(tbl_FORM20B_major_ReportType).Rows.Count > 0 Then
                                    Dim rowRpt() As DataRow = ds_InputXML.Tables(tbl_FORM20B_major_ReportType).Select(col_FORM20B_ID & "=" & nvl(row(0)(col_FORM20B_NOAID), "0"))
                                    If rowRpt.Length > 0 Then
                                        GetValue = nvl(rowRpt(0)(col_FORM20B_major_reptcode), " ").ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

        End Select

    End Function

    ''' <summary>
    ''' Maps approval type ids 1 to 4 to their display text. Any other id, including 0 for a null,
    ''' returns "".
    ''' </summary>
    Private Function getApprovalType(ByVal lvcType As Integer) As String
        Dim l_datavalue As String = ""
        Select Case lvcType
            Case 1
                l_datavalue = "Approval Granted"
            Case 2
                l_datavalue = "Approval Applied"
            Case 3
                l_datavalue = "Approval Rejected"
            Case 4
                l_datavalue = "Approval Not Required"
        End Select

        Return l_datavalue
    End Function
    ''' <summary>
    ''' Loads the data and runs both checks. The checks sit in separate Ifs, so both always run and
    ''' both errors can be recorded in one call. The result is True only when neither check fails.
    ''' </summary>
    Public Function Validate() As Boolean
        loadData()
        Dim l_bRes As Boolean = True
        If Not validate_Summary_Details() Then
            l_bRes = False

        End If
        If Not validate_MoreThanOne() Then
            l_bRes = False

        End If
        Return l_bRes
    End Function


    ''' <summary>
    ''' Passes when the summary-details table exists and has at least one row. On failure it adds
    ''' one error entry tagged with that table's name in frmName.
    ''' </summary>
    Private Function validate_Summary_Details() As Boolean

        Dim l_bRes As Boolean = False
        If ds IsNot Nothing Then
            If ds.Tables(tbl_FORM20B_summ_Details) IsNot Nothing Then
                If ds.Tables(tbl_FORM20B_summ_Details).Rows.Count > 0 Then
                    l_bRes = True
                End If
            End If
        End If

        If Not l_bRes Then
            Dim obj As New Form23ACErrList
            obj.Message = "Form20B_CA:More than  one record can be entered, in the application"
            obj.MessageType = ErrorType.ErrorMessages
            obj.frmName = tbl_FORM20B_summ_Details
            arrErrList.Add(obj)

        End If
        Return l_bRes
    End Function
    ''' <summary>
    ''' Passes when the additional-info table has at least one row. On failure it adds one error
    ''' entry tagged with that table's name.
    ''' </summary>
    Private Function validate_MoreThanOne() As Boolean

        Dim l_bRes As Boolean = False
        If ds IsNot Nothing Then
            If ds.Tables(tbl_FORM20B_addl_info) IsNot Nothing Then
                If ds.Tables(tbl_FORM20B_addl_info).Rows.Count > 0 Then
                    l_bRes = True
                End If
            End If
        End If

        If Not l_bRes Then
            Dim obj As New Form23ACErrList
            obj.Message = "Form20B_CA: More than one Code Applicable (Additional Information) can be entered, in the application"
            obj.MessageType = ErrorType.ErrorMessages
            obj.frmName = tbl_FORM20B_addl_info
            arrErrList.Add(obj)

        End If
        Return l_bRes
    End Function
    ''' <summary>
    ''' Writes one NatureOfActivities block for each NOA row selected by Abbr_NOA that has a
    ''' matching OtherNOA record. The blocks go into sb inside the container tag GenerateXml has
    ''' just opened.
    ''' </summary>
    Private Sub Gen_NOA()
        Dim l_rowcnt As Int32 = 0
        Dim l_CoSeq As String, l_temp As String
        If ds IsNot Nothing Then
            If ds.Tables(tbl_FORM20B_NOA) IsNot Nothing Then
                ' The Abbr_NOA value is placed in the filter unquoted.
                Dim row() As DataRow = ds.Tables(tbl_FORM20B_NOA).Select(col_FORM20B_abbr & "=" & Abbr_NOA)
                Dim l_dtApproval As DateTime
                Dim l_dtValid As DateTime
                For Each dr As DataRow In row
                    ' The approval date comes from col_FORM20B_val1 through NumberToDate, with
                    ' 0.00 used when null. It is worked out before the match check.
                    l_dtApproval = NumberToDate(CDec(nvl(dr(col_FORM20B_val1), "0.00")))

                    If ds.Tables(tbl_FORM20B_OtherNOA) IsNot Nothing Then
                        ' The NOA row's col_FORM20B_val holds the OtherNOA id. With no match, this
                        ' row writes nothing.
                        Dim rowNOA() As DataRow = ds.Tables(tbl_FORM20B_OtherNOA).Select(col_FORM20B_ID & "=" & nvl(dr(col_FORM20B_val), "0"))
                        If rowNOA.Length > 0 Then

                            l_temp = ""


                            ' The type id is turned into a name from the template's code master
                            ' and written as EntitySerialNumberFromDomain.
                            l_CoSeq = getMasterName(CInt(nvl(rowNOA(0)(col_FORM20B_typeid), "0")))
                            ' The description joins the two optional parts, each followed by a
                            ' space only when non-blank, and then the main part. For example, "A",
                            ' blank and "C" give "A C".
                            l_temp = CStr(IIf(NvlS(rowNOA(0)(col_FORM20B_othercosno1)).Trim.Length > 0, NvlS(rowNOA(0)(col_FORM20B_othercosno1)).Trim & " ", ""))
                            l_temp &= IIf(NvlS(rowNOA(0)(col_FORM20B_othercosno2)).Trim.Length > 0, NvlS(rowNOA(0)(col_FORM20B_othercosno2)).Trim & " ", "")
                            l_temp += NvlS(rowNOA(0)(col_FORM20B_othercosno)).ToString.Trim
                            sb.Append("<NatureOfActivities>" & vbCrLf)
                            sb.Append("<NatureCode>" & NvlS(rowNOA(0)(col_FORM20B_wcode)).Trim & "</NatureCode>" & vbCrLf)
                            sb.Append("<NatureDescription> " & EWXMLFixValue(l_temp.Trim) & "</NatureDescription>" & vbCrLf)
                            ' Every written block states that approval was granted.
                            sb.Append("<WhetherApprovalGranted>Yes</WhetherApprovalGranted>" & vbCrLf)
                            sb.Append("<EntitySerialNumberFromDomain> " & EWXMLFixValue(l_CoSeq.Trim) & "</EntitySerialNumberFromDomain>" & vbCrLf)
                            sb.Append("<ApprovalGrantedDate>" & l_dtApproval.ToString("yyyy-MM-dd") & "</ApprovalGrantedDate>" & vbCrLf)
                            ' The approval number and the other-approval source are written
                            ' XML-escaped, with "0.00" when null.
                            sb.Append("<ApprovalGrantedNumber> " & EWXMLFixValue(CStr(nvl(dr(col_FORM20B_approvno), "0.00"))) & "</ApprovalGrantedNumber>" & ChrW(13) & vbLf)
                            sb.Append("<OtherApprovalReceivedFrom> " & EWXMLFixValue(CStr(nvl(dr(col_FORM20B_otherapp), "0.00"))) & "</OtherApprovalReceivedFrom>" & ChrW(13) & vbLf)
                            ' A stored 1 marks the approval as renewed and adds a valid-up-to date
                            ' from col_FORM20B_val3. Otherwise the date element is still written,
                            ' empty, so each block has the same shape.
                            If nvl(dr(col_FORM20B_val2), "0.00") = 1 Then
                                sb.Append("<WhetherApprovalRenewed>Yes</WhetherApprovalRenewed>" & vbCrLf)
                                l_dtValid = NumberToDate(CDec(nvl(dr(col_FORM20B_val3), "0.00")))
                                sb.Append("<ApprovalValidUptoDate>" & l_dtValid.ToString("yyyy-MM-dd") & "</ApprovalValidUptoDate>" & vbCrLf)
                            Else
                                sb.Append("<WhetherApprovalRenewed>No</WhetherApprovalRenewed>" & vbCrLf)
                                sb.Append("<ApprovalValidUptoDate></ApprovalValidUptoDate>" & vbCrLf)
                            End If

                            sb.Append("</NatureOfActivities>" & vbCrLf)
                        End If


                    End If
                    l_rowcnt = l_rowcnt + 1
                Next
            End If
        End If

    End Sub
    ''' <summary>
    ''' Follows the same selection and matching as Gen_NOA, but uses Abbr_OtherNOA and writes
    ''' OtherNatureOfActivities blocks.
    ''' </summary>
    Private Sub Gen_OtherNOA()
        Dim l_rowcnt As Int32 = 0
        Dim l_CoSeq As String, l_temp As String
        If ds IsNot Nothing Then
            If ds.Tables(tbl_FORM20B_NOA) IsNot Nothing Then
                Dim row() As DataRow = ds.Tables(tbl_FORM20B_NOA).Select(col_FORM20B_abbr & "=" & Abbr_OtherNOA)
                Dim l_dtApproval As DateTime
                Dim l_dtValid As DateTime
                For Each dr As DataRow In row
                    l_dtApproval = NumberToDate(CDec(nvl(dr(col_FORM20B_val1), "0.00")))

                    If ds.Tables(tbl_FORM20B_OtherNOA) IsNot Nothing Then
                        Dim rowNOA() As DataRow = ds.Tables(tbl_FORM20B_OtherNOA).Select(col_FORM20B_ID & "=" & nvl(dr(col_FORM20B_val), "0"))
                        If rowNOA.Length > 0 Then

                            l_temp = ""

                            l_CoSeq = getMasterName(CInt(nvl(rowNOA(0)(col_FORM20B_typeid), "0")))
                            l_temp = CStr(IIf(NvlS(rowNOA(0)(col_FORM20B_othercosno1)).Trim.Length > 0, NvlS(rowNOA(0)(col_FORM20B_othercosno1)).Trim & " ", ""))
                            l_temp &= IIf(NvlS(rowNOA(0)(col_FORM20B_othercosno2)).Trim.Length > 0, NvlS(rowNOA(0)(col_FORM20B_othercosno2)).Trim & " ", "")
                            l_temp += NvlS(rowNOA(0)(col_FORM20B_othercosno)).ToString.Trim
                            sb.Append("<OtherNatureOfActivities>" & vbCrLf)
                            sb.Append("<NatureCode>" & NvlS(rowNOA(0)(col_FORM20B_wcode)).Trim & "</NatureCode>" & vbCrLf)
                            sb.Append("<NatureDescription> " & EWXMLFixValue(l_temp.Trim) & "</NatureDescription>" & vbCrLf)
                            sb.Append("<WhetherApprovalGranted>Yes</WhetherApprovalGranted>" & vbCrLf)
                            ' Here the code-master name is written as ApprovalGrantedAuthority
                            ' rather than as a serial number.
                            sb.Append("<ApprovalGrantedAuthority> " & EWXMLFixValue(l_CoSeq.Trim) & "</ApprovalGrantedAuthority>" & vbCrLf)
                            sb.Append("<ApprovalGrantedDate>" & l_dtApproval.ToString("yyyy-MM-dd") & "</ApprovalGrantedDate>" & vbCrLf)
                            ' The valid-up-to date is always written from col_FORM20B_val3, and
                            ' the renewed flag is always No, whatever the row holds.
                            l_dtValid = NumberToDate(CDec(nvl(dr(col_FORM20B_val3), "0.00")))
                            sb.Append("<ApprovalValidUptoDate>" & l_dtValid.ToString("yyyy-MM-dd") & "</ApprovalValidUptoDate>" & vbCrLf)
                            sb.Append("<WhetherApprovalRenewed>No</WhetherApprovalRenewed>" & vbCrLf)
                            sb.Append("</OtherNatureOfActivities>" & vbCrLf)
                        End If

                    End If
                    l_rowcnt = l_rowcnt + 1
                Next
            End If
        End If

    End Sub
    ''' <summary>
    ''' Looks up a code id in the template's code master and returns its trimmed name. It returns ""
    ''' when the template, the table or a matching row is missing.
    ''' </summary>
    Private Function getMasterName(ByVal lvcCode As Integer) As String
        Dim l_datavalue As String = ""
        If ds_InputXML IsNot Nothing Then
            If ds_InputXML.Tables(tbl_FORM20B_CodeMaster) IsNot Nothing Then
                Dim row() As DataRow = ds_InputXML.Tables(tbl_FORM20B_CodeMaster).Select(col_FORM20B_CodeID & "=" & lvcCode)
                If row.Length > 0 Then
                    l_datavalue = NvlS(row(0)(col_FORM20B_CodeName)).Trim
                End If
            End If
        End If
        Return l_datavalue
    End Function
End Class
