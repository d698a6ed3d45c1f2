Imports System.IO
Imports WebControlCS
Public Class cls_GenerateXML_FormCHG4
#Region "  Private Variable(s)  "
    ''' <summary>
    ''' Lists returned by the ErrorSummary and Summary properties; only the two-argument constructor
    ''' creates them, so after the parameterless constructor both properties return Nothing.
    ''' </summary>
    Private mdl_ErrorSummary, mdl_Summary As ArrayList
    ''' <summary>
    ''' mds_XMLStructure supplies the ordered element rows that drive GenerateXml, and mds_Data
    ''' supplies the filing values; both stay Nothing until GetData runs through Validate.
    ''' </summary>
    Private mds_XMLStructure, mds_Data As DataSet
    ''' <summary>
    ''' Accumulates the whole XBRL text and is never cleared, so calling GenerateXml twice on one
    ''' instance writes the first document's text followed by the second's.
    ''' </summary>
    Private mdl_XBRL As Text.StringBuilder
    ''' <summary>
    ''' Financial year passed to both loaders and used to filter the F_YEAR rows in GetFieldValue.
    ''' </summary>
    Private mdl_FYear As Integer
    Public mdl_Decimal As Integer = 0
    ''' <summary>
    ''' Passed to the data loader and used as the Com_ID filter when getContent picks a value row.
    ''' </summary>
    Private mdl_Form17_ID As Integer
#End Region

#Region "  Construstor   " 
    ''' <summary>
    ''' Creates none of the builder or lists, so GenerateXml called on an instance built this way
    ''' fails on its first Append.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Only this constructor prepares the state that Validate and GenerateXml depend on.
    ''' </summary>
    Public Sub New(ByVal FYear As Integer, ByVal Form17ID As Integer)
        mdl_XBRL = New Text.StringBuilder
        mdl_FYear = FYear
        mdl_ErrorSummary = New ArrayList
        mdl_Summary = New ArrayList
        mdl_Form17_ID = Form17ID
    End Sub
#End Region


#Region "  Properite   "
    Public ReadOnly Property ErrorSummary() As ArrayList 'This Function Return Valide and invalide Fileds Information.
        Get
            Return mdl_ErrorSummary
        End Get
    End Property

    Public ReadOnly Property Summary() As ArrayList 'This Function Return Sun of Amount 
        Get
            Return mdl_Summary
        End Get
    End Property
#End Region
#Region "  Private Function   "
    ''' <summary>
    ''' Fills both datasets. GenerateXml, GetFieldValue and getContent find nothing to read until
    ''' this has run.
    ''' </summary>
    Private Sub GetData() 'This Function Return XML Structure information required XML genration and Form17 Data genration.
        Dim ObjXmlStructureMas As New W23ACBLL.XmlStructureMas_BLL
        mds_XMLStructure = ObjXmlStructureMas.GetData_XmlStructure_FormCHG4(mdl_FYear)
        ObjXmlStructureMas = Nothing

        Dim ObjForm17_BLL As New W23ACBLL.Form17_BLL
        mds_Data = ObjForm17_BLL.GetData_FormCHG4_Gen(mdl_FYear, mdl_Form17_ID, SESS_VslNo)
        ObjForm17_BLL = Nothing
    End Sub

    ''' <summary>
    ''' Loads the data through GetData, so it must be called before GenerateXml. True when the error
    ''' list is empty.
    ''' </summary>
    Public Function Validate() As Boolean
        GetData()
        Return mdl_ErrorSummary.Count = 0
    End Function

    ''' <summary>
    ''' Returns True only when the first structure row whose ELEMENT_VAL equals EleVal has a blank
    ''' or null ATTRIBUTE_ID. A missing dataset, a missing table or no matching row all give False.
    ''' </summary>
    Private Function NullCheck(ByVal EleVal As Integer) As Boolean 'This Function used for Validatin Attribute ID 
        NullCheck = False
        If Not mds_XMLStructure Is Nothing Then
            If Not mds_XMLStructure.Tables(0) Is Nothing Then
                Dim _DataRow() As DataRow = mds_XMLStructure.Tables(0).Select("ELEMENT_VAL=" & EleVal)
                If _DataRow.Length > 0 Then
                    If NullToString(_DataRow(0)("ATTRIBUTE_ID")).Trim.Length = 0 Then
                        NullCheck = True
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' The name and every case label are trimmed and lower-cased, so matching ignores case and
    ''' surrounding spaces. An unmatched name, or a missing table or row, returns an empty string.
    ''' </summary>
    Private Function GetFieldValue(ByVal FieldName As String) As String 'This Functin Return DataSource Valu as Per Requirement.
        Dim _ReturnValue As String = ""

        Select Case FieldName.Trim.ToLower
            Case "entityidentifiercode".Trim.ToLower  'Form17 Registration Number
                _ReturnValue = "I53020A"

            Case "dateofshippingregistrationforcontinuationofregistrationofship".Trim.ToLower  'Date of Shipping Registration for continuation of registration of Ship
                If Not mds_XMLStructure.Tables("XML_Structure_MAS") Is Nothing Then
                    If Not mds_Data.Tables("Form17_CHG4") Is Nothing Then
                        ' Takes the filing row for the current financial year. Its STEP_ID then
                        ' selects a structure row by ELEMENT_VAL, and that row's ATTRIBUTE_ID
                        ' becomes the value.
                        Dim _dr() As DataRow = mds_Data.Tables("Form17_CHG4").Select("F_YEAR=" & mdl_FYear)
                        If _dr.Length > 0 AndAlso NullToString(_dr(0)("STEP_ID")).Trim.Length > 0 Then
                            Dim _dr1() As DataRow = mds_XMLStructure.Tables("XML_Structure_MAS").Select("ELEMENT_VAL=" & NullToValue(_dr(0)("STEP_ID"), ""))
                            If _dr1.Length > 0 Then
                                _ReturnValue = NullToString(_dr1(0)("ATTRIBUTE_ID")).Trim
                            End If
                        End If
                    End If
                End If
            Case "Form17RegNo".Trim.ToLower  'Form17 Registration Number
                _ReturnValue = GCN
            Case "typeOfPeriodicalDbr".Trim.ToLower  'Type of Periodical of Drawing back List
                If Not mds_Data.Tables("Form17_CHG4") Is Nothing Then
                    If mds_Data.Tables("Form17_CHG4").Rows.Count > 0 Then
                        _ReturnValue = NullToString(mds_Data.Tables("Form17_CHG4").Rows(0)("TypeOfPeriodicalDbr")).Trim
                    End If
                End If
            Case "IssueDateOfDrawBakeListDbr".Trim.ToLower  ' Issue Date of Draw Bake List
                If Not mds_Data.Tables("Form17_CHG4") Is Nothing Then
                    If mds_Data.Tables("Form17_CHG4").Rows.Count > 0 Then
                        _ReturnValue = NullToString(mds_Data.Tables("Form17_CHG4").Rows(0)("IssueDateOfDrawBakeListDbr")).Trim
                    End If
                End If
            Case "OwnerNameDetails_CHG4".Trim.ToLower   ' Owner Name & Address
                If Not mds_Data Is Nothing Then
                    If Not mds_Data.Tables("Form17_CHG4") Is Nothing Then
                        If Not mds_Data.Tables("Form17_Org") Is Nothing AndAlso mds_Data.Tables("Form17_CHG4").Rows.Count > 0 Then
                            ' Joins the filing row to the organisation table: the CompanyName
                            ' column of the first Form17_CHG4 row holds the Com_ID to match.
                            Dim _CompanyName() As DataRow = mds_Data.Tables("Form17_Org").Select("Com_ID=" & mds_Data.Tables("Form17_CHG4").Rows(0)("CompanyName"))
                            If _CompanyName.Length > 0 Then
                                _ReturnValue = NullToString(_CompanyName(0)("Com_Name")).Trim
                            End If
                        End If
                    End If
                End If
            Case "ShipRegNoInStrOfRegOfShipping".Trim.ToLower   ' Ship Reg No
                If Not mds_Data Is Nothing Then
                    If Not mds_Data.Tables("Form17_CHG4") Is Nothing Then
                        If mds_Data.Tables("Form17_CHG4").Rows.Count > 0 Then
                            _ReturnValue = NullToString(mds_Data.Tables("Form17_CHG4").Rows(0)("ShipRegNoInStrOfRegOfShipping")).Trim
                        End If
                    End If
                End If
            Case "OwnerAddrDetailsOfShipping_CHG4".Trim.ToLower  ' Owner Address Detail Of Shipping
                If Not mds_Data Is Nothing Then
                    If Not mds_Data.Tables("Form17_CHG4") Is Nothing Then
                        If Not mds_Data.Tables("Form17_Org") Is Nothing AndAlso mds_Data.Tables("Form17_CHG4").Rows.Count > 0 Then
                            Dim _drr() As DataRow = mds_Data.Tables("Form17_Org").Select("Com_ID=" & mds_Data.Tables("Form17_CHG4").Rows(0)("CompanyName"))
                            If _drr.Length > 0 Then
                                ' Blank address lines are skipped together with their dash. The
                                ' pin code and country are always appended. For example, lines
                                ' "A", blank, "C" and blank give "A-C-", then the pin, "-", the
                                ' country, "," and CountryCode.
                                If NullToString(_drr(0)("Com_Address1")).Trim.Length > 0 Then _ReturnValue = NullToString(_drr(0)("Com_Address1")).Trim & "-"
                                If NullToString(_drr(0)("Com_Address2")).Trim.Length > 0 Then _ReturnValue = _ReturnValue & NullToString(_drr(0)("Com_Address2")).Trim & "-"
                                If NullToString(_drr(0)("Com_Address3")).Trim.Length > 0 Then _ReturnValue = _ReturnValue & NullToString(_drr(0)("Com_Address3")).Trim & "-"
                                If NullToString(_drr(0)("Com_Address4")).Trim.Length > 0 Then _ReturnValue = _ReturnValue & NullToString(_drr(0)("Com_Address4")).Trim & "-"
                                _ReturnValue = _ReturnValue & CStr(FillPinCodes(NullToValue(_drr(0)("Com_PinCode")))).Trim & "-"
                                _ReturnValue = _ReturnValue & CStr(FillCountryCodes(NullToValue(_drr(0)("Com_Country")))).Trim & ","
                                _ReturnValue = _ReturnValue & NullToString(_drr(0)("CountryCode")).Trim
                            End If
                        End If
                    End If
                End If
            Case "Comments".Trim.ToLower
                If Not mds_Data Is Nothing Then
                    If Not mds_Data.Tables("Form17_CHG4") Is Nothing Then
                        If mds_Data.Tables("Form17_CHG4").Rows.Count > 0 Then  'Comments
                            _ReturnValue = NullToString(mds_Data.Tables("Form17_CHG4").Rows(0)("Comments")).Trim
                        End If
                    End If
                End If
            Case "ExplanatoryDetailsAddInf_CHG4".Trim.ToLower  'Application
                If Not mds_Data Is Nothing Then
                    If Not mds_Data.Tables("Form17_CHG4") Is Nothing Then
                        If Not mds_Data.Tables("Form17_Explanation") Is Nothing Then
                            ' Looks up the explanation for the current year, then keeps its
                            ' TextInXML value only if a structure row has that ELEMENT_VAL. The
                            ' value returned is that same ELEMENT_VAL, so an unmatched value
                            ' yields an empty string.
                            Dim _drExT() As DataRow = mds_Data.Tables("Form17_Explanation").Select("F_YEAR=" & mdl_FYear)
                            If _drExT.Length > 0 Then
                                If Not mds_XMLStructure.Tables("XML_Structure_MAS") Is Nothing Then
                                    If mds_XMLStructure.Tables("XML_Structure_MAS").Rows.Count > 0 Then
                                        Dim _drStrText() As DataRow = mds_XMLStructure.Tables("XML_Structure_MAS").Select("ELEMENT_VAL=" & NullToValue(_drExT(0)("TextInXML")))
                                        If _drStrText.Length > 0 Then
                                            _ReturnValue = NullToValue(_drStrText(0)("ELEMENT_VAL"))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
        End Select
        Return _ReturnValue
    End Function

    ''' <summary>
    ''' Reads one filing value. The Form17_CHG4 row is chosen by Com_ID equal to mdl_Form17_ID and
    ''' EQUIP_NO equal to Field. FieldType decides both the column read and its formatting, and any
    ''' other entity name or type gives an empty string.
    ''' </summary>
    Private Function getContent(ByVal Form17Entity As String, ByVal Field As String, ByVal FieldType As Integer) As String
        Dim _Res As String = ""

        If Not mds_Data Is Nothing Then
            If Form17Entity.Trim = "Form17_CHG4".Trim Then
                If Not mds_Data.Tables("Form17_CHG4") Is Nothing Then
                    Dim _dr() As DataRow = mds_Data.Tables("Form17_CHG4").Select("Com_ID=" & mdl_Form17_ID & " And EQUIP_NO='" & Field & "'")
                    If _dr.Length > 0 Then
                        If FieldType = 1 Then 'Numeric
                            ' A null amount becomes 0. "F2" always gives two decimals in the
                            ' current culture, for example 1234.5 becomes "1234.50".
                            Dim amount As Double = NullToValue(_dr(0)("VALUE_AMOUNT"), 0)
                            _Res = amount.ToString("F2")
                        ElseIf FieldType = 2 Then 'Character
                            _Res = NullToValue(_dr(0)("VALUE_CHAR"), "")
                        ElseIf FieldType = 3 Then 'BOOLEAN
                            ' VALUE_INT 0 maps to the yes or true constant and 1 maps to the no or
                            ' false constant; any other value leaves the result empty. Only
                            ' CHG4_03 uses the Yes/No codes, and every other field uses the
                            ' True/False values.
                            If Field = CHG4_03 Then
                                If NullToValue(_dr(0)("VALUE_INT"), 0) = 0 Then
                                    _Res = YesCode
                                ElseIf NullToValue(_dr(0)("VALUE_INT"), 0) = 1 Then
                                    _Res = NoCode
                                End If
                            ElseIf Field <> CHG4_03 Then
                                If NullToValue(_dr(0)("VALUE_INT"), 0) = 0 Then
                                    _Res = TrueValue
                                ElseIf NullToValue(_dr(0)("VALUE_INT"), 0) = 1 Then
                                    _Res = FalseValue
                                End If
                            End If
                        ElseIf FieldType = 4 Then 'Date
                            ' VALUE_INT acts only as a presence flag here; the date itself is
                            ' built from VALUE_AMOUNT. A flag of 0 or null leaves the element
                            ' empty.
                            If NullToValue(_dr(0)("VALUE_INT"), 0) > 0 Then
                                Dim DateVal As DateTime = UtilHelper.NumberToDate(NullToValue(_dr(0)("VALUE_AMOUNT"), 0))
                                _Res = DateVal.ToString(FORMAT_DATE)
                            End If
                        ElseIf FieldType = 5 Then 'Integer
                            ' A null integer is written as "0", not left empty.
                            _Res = NullToValue(_dr(0)("VALUE_INT"), 0).ToString
                        ElseIf FieldType = 6 Then 'Year
                            If NullToValue(_dr(0)("VALUE_INT"), 0) > 0 Then
                                Dim DateVal As DateTime = UtilHelper.NumberToDate(NullToValue(_dr(0)("VALUE_AMOUNT"), 0))
                                _Res = DateVal.ToString(FORMAT_YEAR)
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Return _Res
    End Function
#End Region
#Region "  Public Function   "
    ''' <summary>
    ''' Walks the structure rows in table order, and that order alone determines nesting. A row with
    ''' ATTRIBUTE_ID 1 opens a container element and a row with 2 closes it, so the rows must pair
    ''' up. A row with 3 writes a complete element holding its value, and rows with any other ID are
    ''' skipped.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)
        mdl_XBRL.Append("<xbrli:xbrl xmlns:xbrli=""http://www.xbrl.org/2003/instance"">")
        If Not mds_XMLStructure Is Nothing Then
            If Not mds_XMLStructure.Tables("XML_Structure_MAS") Is Nothing Then
                For Each _dr As DataRow In mds_XMLStructure.Tables("XML_Structure_MAS").Rows
                    If NullToValue(_dr("ATTRIBUTE_ID")) = 1 Then

                        mdl_XBRL.Append("<" & String.Concat(GCN, ":") & NullToString(_dr("ATTRIBUTE_VAL")).Trim)
                        ' When ADD_ATTRIBUTE is 1, the context reference and the row's extra
                        ' attribute text are placed inside the opening tag, before it is closed.
                        If (NullToValue(_dr("ADD_ATTRIBUTE")) = 1) Then
                            mdl_XBRL.Append(String.Concat(SO & CTXRefID & EC & " ", NullToString(_dr("ADD_ADTRIBUTE_VAL")).Trim))
                        End If
                        mdl_XBRL.Append(SC)

                    ElseIf NullToValue(_dr("ATTRIBUTE_ID")) = 2 Then
                        mdl_XBRL.Append(String.Concat(EOTS & GCN & CNS, NullToString(_dr("ATTRIBUTE_VAL")).Trim, SC))

                    ElseIf NullToValue(_dr("ATTRIBUTE_ID")) = 3 Then

                        mdl_XBRL.Append("<" & String.Concat(GCN, ":") & NullToString(_dr("ATTRIBUTE_VAL")).Trim)
                        If NullToValue(_dr("ADD_ATTRIBUTE")) = 1 Then
                            mdl_XBRL.Append(String.Concat(SO & CTXRefID & EC & " ", NullToString(_dr("ADD_ADTRIBUTE_VAL")).Trim))
                        End If
                        mdl_XBRL.Append(EC)
                        ' XBRL_ELEMENT_TYPE picks the source of the value: 1 reads a stored value
                        ' through getContent, and 2 computes one through GetFieldValue. Any other
                        ' type leaves the element empty.
                        If NullToValue(_dr("XBRL_ELEMENT_TYPE")) = 1 Then
                            mdl_XBRL.Append(NullToValue(System.Security.SecurityElement.Escape(getContent(NullToString(_dr("Form17EntityTableName")), NullToString(_dr("Form17VariableName")), NullToString(_dr("Form17VariableType"))))))
                        ElseIf NullToValue(_dr("XBRL_ELEMENT_TYPE")) = 2 Then
                            mdl_XBRL.Append(NullToValue(System.Security.SecurityElement.Escape(GetFieldValue(NullToString(_dr("FieldNameForDataField"))))))
                        End If
                        ' The closing tag repeats the same prefix and element name as the opening
                        ' tag.
                        mdl_XBRL.Append(String.Concat(EOT & GCN & CNS, NullToString(_dr("ATTRIBUTE_VAL")).Trim, EC))
                    End If
                Next
            End If
        End If
        mdl_XBRL.Append("</xbrli:xbrl>")
        ' Writes the accumulated text to the given path and replaces any existing file there.
        File.WriteAllText(PdfPath, mdl_XBRL.ToString)
    End Sub
#End Region
End Class
