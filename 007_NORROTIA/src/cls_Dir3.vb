''' <summary>
''' Keeps the loaded layout and the director details between calls, so use it in this order: build
''' it with a form id, call Validate, then call GenerateXml. Only the id constructor creates the
''' string builder and the lists, so GenerateXml on an instance from the empty constructor fails at
''' its first Append.
''' </summary>
Public Class cls_Dir3
    ' Declare class level variables
    Dim errorSummaryList As ArrayList
    Dim summaryList As ArrayList
    ''' <summary>
    ''' Holds the layout rows of the XmlStructureInfo table, which GenerateXml reads in order; it
    ''' stays Nothing until LoadData runs.
    ''' </summary>
    Dim xmlStructureData As DataSet
    ''' <summary>
    ''' Holds the director details by table name; GetDirectorValue and GetSheetValue pick a table
    ''' using the Datasource text of the layout row.
    ''' </summary>
    Dim directorData As DataSet
    ''' <summary>
    ''' Builds up the whole document and is never cleared, so a second GenerateXml call on the same
    ''' instance writes the first output again, followed by the new one.
    ''' </summary>
    Dim xmlContent As System.Text.StringBuilder
    Dim recordCount As Integer
    Public mdl_Decimal As Integer = 3
    ''' <summary>
    ''' Set only by the id constructor and passed to Getdetail.
    ''' </summary>
    Dim directorFormId As Integer
    Dim currentValue As String = ""
    Dim directorMaster As W23ACBLL.DirectorMaster

    ' Default contructor for instance of the class
    Public Sub New()
        ' Do nothing
    End Sub
    ''' <summary>
    ''' Only stores Formdir3ID here; the details are fetched later, in LoadData.
    ''' </summary>
    Public Sub New(ByVal Formdir3ID As Integer)
        ' Create instances of class members
        xmlContent = New System.Text.StringBuilder

        ' Create instances of arraylist
        errorSummaryList = New ArrayList
        summaryList = New ArrayList

        directorFormId = Formdir3ID
    End Sub
    ''' <summary>
    ''' Returns the list instance the constructor created, not a copy; no method of this class adds
    ''' to this list or to Summary, so both stay empty unless a caller fills them.
    ''' </summary>
    ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return errorSummaryList
        End Get
    End Property
    ReadOnly Property Summary() As ArrayList
        Get
            Return summaryList
        End Get
    End Property
    ''' <summary>
    ''' Fetches the node layout, then the details for directorFormId and for the financial year held
    ''' in WinTax.gblFinancialYear when this runs; both business objects are dropped straight after,
    ''' so directorMaster is Nothing once this returns.
    ''' </summary>
    Private Sub LoadData()
        Dim xmlBll As New W23ACBLL.XmlStructureMas_BLL
        ' Get XML format for the form
        xmlStructureData = xmlBll.GetData_XmlStructure_FormDIR3()
        xmlBll = Nothing

        directorMaster = New W23ACBLL.DirectorMaster
        directorData = directorMaster.Getdetail(directorFormId, WinTax.gblFinancialYear)
        directorMaster = Nothing
    End Sub
    ''' <summary>
    ''' Its only work is LoadData, so it must run before GenerateXml; it always returns True.
    ''' </summary>
    Public Function Validate() As Boolean

        ' Load the form structure and the director details
        LoadData()

        Return True
    End Function
    ''' <summary>
    ''' Walks the layout rows in table order and emits one fragment per row. File.WriteAllText then
    ''' creates or overwrites PdfPath with the text. If no layout was loaded, the file holds only
    ''' the opening root tag.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)
        ' This procedure creates an XML output from the data saved in the database

        ' Initialize a string builder to hold the content
        xmlContent.Append("<xbrl>")

        ' Generate an XML for form entries

        If xmlStructureData IsNot Nothing Then
            If xmlStructureData.Tables("XmlStructureInfo") IsNot Nothing Then
                ' Process the content depending on the data
                For Each row As DataRow In xmlStructureData.Tables("XmlStructureInfo").Rows
                    ' XmlBinding decides the fragment: 1 opens an element, 2 closes one, 3 writes
                    ' a whole element with its value, and any other value writes nothing. Opens
                    ' and closes come from separate rows, so nesting comes out right only when
                    ' each 1 row is followed later by its matching 2 row.
                    If GeneralUtilities.CheckNull(row.Item("XmlBinding"), "0") = 1 Then
                        xmlContent.Append("<" & GeneralUtilities.NullToString(row.Item("XmlNodeName")).Trim)
                        ' When UseContextId is 1, the ContextId text follows the node name inside
                        ' the opening tag.
                        If GeneralUtilities.CheckNull(row.Item("UseContextId"), "0") = 1 Then
                            xmlContent.Append(" =" & GeneralUtilities.NullToString(row.Item("ContextId")).Trim)
                        End If
                        xmlContent.Append(">")

                    ElseIf GeneralUtilities.CheckNull(row.Item("XmlBinding"), "0") = 2 Then
                        xmlContent.Append("</" & GeneralUtilities.NullToString(row.Item("XmlNodeName")).Trim & ">")

                    ElseIf GeneralUtilities.CheckNull(row.Item("XmlBinding"), "0") = 3 Then
                        xmlContent.Append("<" & GeneralUtilities.NullToString(row.Item("XmlNodeName")).Trim)
                        If GeneralUtilities.CheckNull(row.Item("UseContextId"), "0") = 1 Then
                            xmlContent.Append(" =" & GeneralUtilities.NullToString(row.Item("ContextId")).Trim)
                        End If
                        xmlContent.Append(">")

                        ' DataSouceType picks the value source: 0 writes the DataSourceField text
                        ' as a literal, 3 leaves the element empty, 1 goes to GetDirectorValue and
                        ' 2 goes to GetSheetValue; any other value also leaves the element empty.
                        If GeneralUtilities.CheckNull(row.Item("DataSouceType"), "0") = 0 Then
                            xmlContent.Append(GeneralUtilities.CheckNull(GeneralUtilities.NullToString(row.Item("DataSourceField"))))
                        ElseIf GeneralUtilities.CheckNull(row.Item("DataSouceType"), "0") = 3 Then

                        ElseIf GeneralUtilities.CheckNull(row.Item("DataSouceType"), "0") = 1 Then
                            xmlContent.Append(GeneralUtilities.CheckNull(GetDirectorValue(GeneralUtilities.NullToString(row.Item("Datasource")), GeneralUtilities.NullToString(row.Item("DataSourceField")))))
                        ElseIf GeneralUtilities.CheckNull(row.Item("DataSouceType"), "0") = 2 Then
                            ' DataSourceFormat goes through CInt, so a non-numeric entry throws
                            ' before GetSheetValue is called.
                            xmlContent.Append(GeneralUtilities.CheckNull(GetSheetValue(GeneralUtilities.NullToString(row.Item("Datasource")), GeneralUtilities.NullToString(row.Item("DataSourceField")), CInt(GeneralUtilities.CheckNull(row.Item("DataSourceFormat"), "0")))))

                        End If

                        ' Closes the type 3 element using the same trimmed name as its opening
                        ' tag.
                        xmlContent.Append("</" & GeneralUtilities.NullToString(row.Item("XmlNodeName")).Trim & ">")

                    End If

                Next

            End If
        End If

        ' Write content to XBRL file
        System.IO.File.WriteAllText(PdfPath, xmlContent.ToString)
    End Sub
    ''' <summary>
    ''' Builds a value from fixed row positions of the SheetName table. RowTag is matched after
    ''' trimming and is case-sensitive; tags other than the four listed return an empty string. The
    ''' table needs at least as many rows as the highest index a case reads, or the row access
    ''' throws.
    ''' </summary>
    Private Function GetDirectorValue(ByVal SheetName As String, ByVal RowTag As String) As String
        Dim value As String = ""
        Select Case RowTag.Trim

            Case "Name".Trim
                If directorData IsNot Nothing Then
                    If directorData.Tables("FormDirector3") IsNot Nothing Then
                        ' Passes DirectorMasID from row 0, the lower-cased trimmed Roledesc from
                        ' row 4 and the gender from row 2 to CheckforBlanksFinal.
                        value = GeneralUtilities.CheckforBlanksFinal(GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item("DirectorMasID"), "").ToString, GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(4).Item("Roledesc"), "").ToString.ToLower.Trim, GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(2).Item("gender"), "").ToString.ToLower.Trim)
                    End If
                End If
            Case "Designation".Trim
                If directorData IsNot Nothing Then
                    If directorData.Tables("FormDirector3") IsNot Nothing Then
                        value = GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(6).Item("StartDate"), "").ToString
                    End If
                End If


            Case "Pan".Trim
                If directorData IsNot Nothing Then
                    If directorData.Tables("FormDirector3") IsNot Nothing Then
                        value = GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(1).Item("Pan"), "").ToString
                    End If
                End If
            Case "ExpectedAddate".Trim
                If directorData IsNot Nothing Then
                    If directorData.Tables("FormDirector") IsNot Nothing Then
                        If directorData.Tables("FormDirector") IsNot Nothing Then
                            ' Joins fields from rows 16, 17, 18, 11, 14, 25 and 21 with no
                            ' separator, so birth day 12, month 05 and year 1980 start the value
                            ' as "12051980". Day, month, year and city are added only when they
                            ' are not blank after trimming; phone, email and country are always
                            ' appended.
                            If GeneralUtilities.NullToString(directorData.Tables(SheetName).Rows(16).Item("DirectorMasDob")).Trim.Length > 0 Then
                                value = GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(16).Item("DirectorMasDob"), "").ToString
                            End If
                            If GeneralUtilities.NullToString(directorData.Tables(SheetName).Rows(17).Item("DirectorMasbirthMonth")).Trim.Length > 0 Then
                                value += GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(17).Item("DirectorMasbirthMonth"), "").ToString
                            End If
                            If GeneralUtilities.NullToString(directorData.Tables(SheetName).Rows(18).Item("DirectorMasbirthYear")).Trim.Length > 0 Then
                                value += GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(18).Item("DirectorMasbirthYear"), "").ToString
                            End If

                            If GeneralUtilities.NullToString(directorData.Tables(SheetName).Rows(11).Item("city")).Trim.Length > 0 Then
                                value += GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(11).Item("city"), "").ToString
                            End If
                            value += GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(14).Item("officephone"), "").ToString
                            value += GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(25).Item("email"), "").ToString
                            value += GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(21).Item("obcountry"), "").ToString
                        End If
                    End If
                End If


        End Select
        Return value
    End Function
    ''' <summary>
    ''' Reads RowTag from row 0 of the SheetName table and formats it by InsertFormat. A missing
    ''' table, an empty table or an unknown format code gives an empty string.
    ''' </summary>
    Private Function GetSheetValue(ByVal SheetName As String, ByVal RowTag As String, ByVal InsertFormat As Integer) As String
        Dim value As String = ""
        If directorData IsNot Nothing Then
            If directorData.Tables(SheetName) IsNot Nothing Then
                If directorData.Tables(SheetName).Rows.Count > 0 Then
                    If InsertFormat = 1 Then
                        ' Format 1 writes the number with two decimals and group separators in the
                        ' current culture, so 1234.5 becomes "1,234.50" under an English culture.
                        Dim num As Double = CDbl(GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item(RowTag), "0"))
                        value = num.ToString("N2")
                    ElseIf InsertFormat = 2 Then
                        ' StartDate splits the stored text on "/" and keeps the middle part of
                        ' three ("15/08/2020" gives "08"), the first part of two, the whole text
                        ' of one, or for four parts "a/b/c/d" gives "d/c". Five or more parts
                        ' leave it empty.
                        If RowTag = "StartDate" Then
                            Dim Dt() As String = GeneralUtilities.NullToString(directorData.Tables(SheetName).Rows(0).Item(RowTag)).Split("/"c)
                            If Dt.Length = 3 Then
                                value = Dt(1)
                            ElseIf Dt.Length = 2 Then
                                value = Dt(0)

                            ElseIf Dt.Length = 1 Then
                                value = Dt(0)
                            ElseIf Dt.Length = 4 Then
                                value = Dt(3) & "/" & Dt(2)
                            End If
                        ElseIf RowTag = "EndDate" Then
                            ' EndDate is built from the StartDate column too: three parts give an
                            ' empty string, two give the second part ("08/2020" gives "2020"), one
                            ' gives the whole text and four give the fourth part.
                            Dim Dt() As String = GeneralUtilities.NullToString(directorData.Tables(SheetName).Rows(0).Item("StartDate")).Split("/"c)
                            If Dt.Length = 3 Then
                                value = ""
                            ElseIf Dt.Length = 2 Then
                                value = Dt(1)

                            ElseIf Dt.Length = 1 Then
                                value = Dt(0)
                            ElseIf Dt.Length = 4 Then
                                value = Dt(3)
                            End If

                        ElseIf RowTag = "Category" Then
                            ' Category also reads StartDate, and only one part or four parts give
                            ' a value: the whole text or the fourth part.
                            Dim Dt() As String = GeneralUtilities.NullToString(directorData.Tables(SheetName).Rows(0).Item("StartDate")).Split("/"c)
                            If Dt.Length = 3 Then
                                value = ""
                            ElseIf Dt.Length = 2 Then
                                value = ""

                            ElseIf Dt.Length = 1 Then
                                value = Dt(0)
                            ElseIf Dt.Length = 4 Then
                                value = Dt(3)
                            End If

                        ElseIf RowTag = "Natureofinterest" Then
                            value = GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item(RowTag), "").ToString.ToLower.Trim
                        ElseIf RowTag = "StateCode" Then
                            value = CommonFunctions.GetStateName(CStr(GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item(RowTag), ""))).Trim
                        ElseIf RowTag = "IsIndian" Then
                            ' GetIndicatorValue turns 1 into "yes", 2 into "no" and anything else
                            ' into an empty string; a stored value that CInt cannot convert, such
                            ' as empty text, throws.
                            value = GetIndicatorValue(CInt(GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item(RowTag), ""))).Trim
                        ElseIf RowTag = "officephone" Then
                            ' Treats officephone as a numeric code and writes the description from
                            ' GetCodeDescription in place of the stored value.
                            value = CommonFunctions.GetCodeDescription(CInt(GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item(RowTag), ""))).Trim
                        ElseIf RowTag = "Country" Then
                            value = CommonFunctions.GetCountryName(CInt(GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item(RowTag), ""))).ToString.Trim
                        Else
                            ' Any other tag is written as stored, trimmed.
                            value = GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item(RowTag), "").ToString.Trim
                        End If
                    ElseIf InsertFormat = 3 Then
                        ' Format 3 turns 1 into "true" and 2 into "false"; any other value,
                        ' including 0, gives an empty string.
                        If GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item(RowTag), "0") = 1 Then
                            value = "true"
                        ElseIf GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item(RowTag), "0") = 2 Then
                            value = "false"
                        End If
                    ElseIf InsertFormat = 4 Then
                        ' Format 4 passes the stored number to NumberToDate and writes an ISO date
                        ' such as "2020-08-15"; zero or a negative value leaves it empty.
                        If GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item(RowTag), "0") > 0 Then
                            Dim dtValue As Date = WebControlCS.UtilHelper.NumberToDate(CDec(GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item(RowTag), "0")))
                            value = dtValue.ToString("yyyy-MM-dd")
                        End If
                    ElseIf InsertFormat = 5 Then
                        ' Format 5 uses CInt, which rounds halves to even, so 2.5 becomes "2" and
                        ' 3.5 becomes "4".
                        Dim intValue As Integer = CInt(GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item(RowTag), "0"))
                        value = intValue.ToString
                    ElseIf InsertFormat = 6 Then
                        ' Format 6 does the same conversion in day/month/year order; the "/" in
                        ' the pattern is the culture's date separator, so some cultures print
                        ' another character.
                        If GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item(RowTag), "0") > 0 Then
                            Dim dateValue As Date = WebControlCS.UtilHelper.NumberToDate(CDec(GeneralUtilities.CheckNull(directorData.Tables(SheetName).Rows(0).Item(RowTag), "0")))
                            value = dateValue.ToString("dd/MM/yyyy")
                        End If
                    End If

                End If
            End If
        End If
        Return value
    End Function

    ''' <summary>
    ''' Maps a variable name to its placeholder token, case-sensitively; FinancialYear and
    ''' ReportDate map to themselves and any unlisted name gives an empty string.
    ''' </summary>
    Private Function GetFieldName(ByVal VariableName As String) As String
        ' This function returns the string representing the field to be replaced based on the
        ' variable name passed

        Dim strReturn As String = ""
        Select Case VariableName
            Case "Name"

                strReturn = "@NM"
            Case "Designation"

                strReturn = "@DS"

            Case "pan"
                strReturn = "@PN"
            Case "ExpectedAddate"
                strReturn = "@ED"
            Case "CompanyName"
                strReturn = "@CN"
            Case "Cin"
                strReturn = "@CI"
            Case "FinancialYear"
                strReturn = "FinancialYear"
            Case "ReportDate"
                strReturn = "ReportDate"
            Case "Address"
                strReturn = "@AD"

        End Select

        Return strReturn
    End Function

    ''' <summary>
    ''' Turns the 1/2 flag stored for yes/no answers into text; 3 and any other value give an empty
    ''' string.
    ''' </summary>
    Private Function GetIndicatorValue(ByVal IndicatorFlag As Integer) As String
        ' This function returns the value for the constant
        Dim value As String = ""
        Select Case IndicatorFlag
            Case 1
                value = "yes"
            Case 2
                value = "no"
            Case 3
                value = ""

        End Select
        Return value
    End Function

End Class
