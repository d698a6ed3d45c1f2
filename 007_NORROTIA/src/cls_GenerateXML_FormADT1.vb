Imports System.Text
Imports WebControlCS

''' <summary>
''' Each instance is meant to be used once. Build it with the two-argument constructor, call
''' Validate to load the datasets, then call GenerateXml a single time. Every Append method writes
''' into the same StringBuilder, and nothing ever clears it.
''' </summary>
Public Class cls_GenerateXML_FormADT1
    Private _errorSummary As ArrayList
    Private _summary As ArrayList
    ''' <summary>
    ''' Holds the layout rows that GenerateXml walks in stored order to decide what to write.
    ''' GetTagValue also reads its aafz.aazk(44) table as a lookup when it turns a code into output
    ''' text.
    ''' </summary>
    Private _dsXmlStructure As DataSet
    ''' <summary>
    ''' Holds the form values, keyed by table name. Every method that produces a value reads from
    ''' here, and a missing dataset, table or row means nothing is written for that value.
    ''' </summary>
    Private _dsFormData As DataSet
    ''' <summary>
    ''' This is the shared output buffer. GenerateXml and the Append helpers add to it in call
    ''' order, so the order of the calls is exactly the order of the written document.
    ''' </summary>
    Private _sbXml As System.Text.StringBuilder
    Private _fYear As Int32
    Public mdl_Decimal As Integer = 2
    Private _formADT1ID As Integer
    Private _dsExtra As DataSet

#Region " Property "

    ''' <summary>
    ''' This constructor leaves the builder, lists, year and ID unset, so only instances built with
    ''' the two-argument constructor can run GenerateXml.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' The year selects both the layout and the form data in LoadData, and FormADT1ID picks which
    ''' form's data is loaded.
    ''' </summary>
    Public Sub New(ByVal FYear As Int32, ByVal FormADT1ID As Integer)
        Me._sbXml = New System.Text.StringBuilder
        Me._fYear = FYear
        Me._errorSummary = New ArrayList()
        Me._summary = New ArrayList()
        Me._formADT1ID = FormADT1ID
    End Sub

    ''' <summary>
    ''' Returns the list object itself rather than a copy, so callers see any entries added later.
    ''' </summary>
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return Me._errorSummary
        End Get
    End Property

    Public ReadOnly Property Summary() As ArrayList
        Get
            Return Me._summary
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Loads the layout for the year, then the form data for the year, the form ID and the
    ''' module-level mdl_CompanyCode. Calling it again replaces both datasets.
    ''' </summary>
    Private Sub LoadData()
        Dim Obj_XmlStructureMas_BLL As New W23ACBLL.XmlStructureMas_BLL
        Me._dsXmlStructure = Obj_XmlStructureMas_BLL.GetData_XmlStructure_FormADT1(Me._fYear)
        Obj_XmlStructureMas_BLL = Nothing
        Dim Obj_FormADT1_BLL As New W23ACBLL.FormADT1_BLL
        Me._dsFormData = Obj_FormADT1_BLL.GetFrom_ADT1xml(_fYear, _formADT1ID, mdl_CompanyCode)
        Obj_FormADT1_BLL = Nothing
    End Sub
    ''' <summary>
    ''' Only loads the data. GenerateXml depends on this having run first: without a layout dataset
    ''' it writes just its opening text.
    ''' </summary>
    Public Function Validate() As Boolean
        Call LoadData()
        Return Me._errorSummary.Count = 0
    End Function
    ''' <summary>
    ''' Maps a layout tag name to its value. The first case whose label matches decides the result,
    ''' and a name that matches no case returns an empty string.
    ''' </summary>
    Private Function GetTagValue(ByVal XmlTagName As String) As String
        Dim _fn As String = ""
        Dim _DrowArray As DataRow()
        ' Both the incoming name and each case label are trimmed and lowercased, so the match
        ' ignores letter case and surrounding spaces on both sides.
        Select Case XmlTagName.Trim.ToLower
            Case aafz.aazk(189).Trim.ToLower
                _fn = _emptystring
            Case aafz.aazk(215).Trim.ToLower
                ' Cases that read the form record take only the first row of the aafz.aazk(206)
                ' table, so a single form record feeds these values.
                If Me._dsFormData IsNot Nothing Then
                    If Me._dsFormData.Tables(aafz.aazk(206)) IsNot Nothing Then
                        If Me._dsFormData.Tables(aafz.aazk(206)).Rows.Count > 0 Then
                            _fn = ae.aazp(Me._dsFormData.Tables(aafz.aazk(206)).Rows(0).Item(aafz.aazk(215))).Trim
                        End If
                    End If
                End If
            Case aafz.aazk(190).Trim.ToLower
                If Me._dsFormData IsNot Nothing Then
                    If Me._dsFormData.Tables(aafz.aazk(206)) IsNot Nothing Then
                        If Me._dsFormData.Tables(aafz.aazk(206)).Rows.Count > 0 Then
                            _fn = ae.aazp(Me._dsFormData.Tables(aafz.aazk(206)).Rows(0).Item(aafz.aazk(190))).Trim
                        End If
                    End If
                End If
            Case aafz.aazk(213).Trim.ToLower
                If Me._dsFormData IsNot Nothing Then
                    If Me._dsFormData.Tables(aafz.aazk(206)) IsNot Nothing Then
                        If Me._dsFormData.Tables(aafz.aazk(206)).Rows.Count > 0 AndAlso Me._dsFormData.Tables(aafz.aazk(267)) IsNot Nothing Then
                            ' The filter joins the looked-up prefix with the record's
                            ' aafz.aazk(17) value, so only rows tied to that record match. Only
                            ' the first match is used.
                            _DrowArray = Me._dsFormData.Tables(aafz.aazk(267)).Select(aafz.aazk(191) & Me._dsFormData.Tables(aafz.aazk(206)).Rows(0).Item(aafz.aazk(17)))
                            If _DrowArray.Length > 0 Then
                                _fn = ae.aazp(_DrowArray(0).Item(aafz.aazk(208)))
                            End If
                        End If
                    End If
                End If
            Case aafz.aazk(216).ToLower.Trim
                ' Returns fixed text with no data lookup.
                _fn = aafz.aazk(500)
            Case aafz.aazk(212).Trim.ToLower
                If Me._dsFormData IsNot Nothing Then
                    If Me._dsFormData.Tables(aafz.aazk(206)) IsNot Nothing Then
                        If Me._dsFormData.Tables(aafz.aazk(206)).Rows.Count > 0 AndAlso Me._dsFormData.Tables(aafz.aazk(267)) IsNot Nothing Then
                            _DrowArray = Me._dsFormData.Tables(aafz.aazk(267)).Select(aafz.aazk(191) & Me._dsFormData.Tables(aafz.aazk(206)).Rows(0).Item(aafz.aazk(17)))
                            If _DrowArray.Length > 0 Then
                                ' Each of the four leading parts is added only when non-empty, and
                                ' each brings its own trailing aafz.aazk(60) separator. Blank
                                ' parts therefore leave no doubled separators. With parts "A", "",
                                ' "C", "D", the result begins A, sep, C, sep, D, sep.
                                If ae.aazp(_DrowArray(0).Item(aafz.aazk(209))).Trim.Length > 0 Then
                                    _fn = ae.aazp(_DrowArray(0).Item(aafz.aazk(209))).Trim & aafz.aazk(60)
                                End If
                                If ae.aazp(_DrowArray(0).Item(aafz.aazk(210))).Trim.Length > 0 Then
                                    _fn = _fn & ae.aazp(_DrowArray(0).Item(aafz.aazk(210))).Trim & aafz.aazk(60)
                                End If
                                If ae.aazp(_DrowArray(0).Item(aafz.aazk(211))).Trim.Length > 0 Then
                                    _fn = _fn & ae.aazp(_DrowArray(0).Item(aafz.aazk(211))).Trim & aafz.aazk(60)
                                End If
                                If ae.aazp(_DrowArray(0).Item(aafz.aazk(192))).Trim.Length > 0 Then
                                    _fn = _fn & ae.aazp(_DrowArray(0).Item(aafz.aazk(192))).Trim & aafz.aazk(60)
                                End If
                                ' The two coded columns are always added, even when every optional
                                ' part was blank. Each is converted to an integer, passed through
                                ' dv.vpb and dv.vpg, then followed by a separator. The
                                ' aafz.aazk(501) separator comes before the final column.
                                _fn = _fn & dv.vpb(CInt(ae.vxv(_DrowArray(0).Item(aafz.aazk(214)), aafz.aazk(57)))).Trim & aafz.aazk(60)
                                _fn = _fn & dv.vpg(CInt(ae.vxv(_DrowArray(0).Item(aafz.aazk(269)), aafz.aazk(57)))).Trim & aafz.aazk(501)
                                _fn = _fn & ae.aazp(_DrowArray(0).Item(aafz.aazk(271))).Trim
                            End If
                        End If
                    End If
                End If
            ' The value is the row count of the aafz.aazk(83) table converted to text, so three
            ' rows give "3". A missing table leaves it empty.
            Case aafz.aazk(218).ToLower.Trim
                If Me._dsFormData IsNot Nothing Then
                    If Me._dsFormData.Tables(aafz.aazk(83)) IsNot Nothing Then
                        _fn = Me._dsFormData.Tables(aafz.aazk(83)).Rows.Count
                    End If
                End If
            Case aafz.aazk(224).Trim.ToLower
                ' This is a two-step lookup. The first aafz.aazk(58) row matching aafz.aazk(272)
                ' supplies a numeric key from its aafz.aazk(12) column, and that key selects a row
                ' of the aafz.aazk(24) table. Any missing table or row leaves the result empty.
                If Me._dsFormData IsNot Nothing Then
                    If Me._dsFormData.Tables(aafz.aazk(58)) IsNot Nothing Then
                        _DrowArray = Me._dsFormData.Tables(aafz.aazk(58)).Select(aafz.aazk(272))
                        If _DrowArray.Length > 0 Then
                            If Me._dsFormData.Tables(aafz.aazk(24)) IsNot Nothing Then
                                If Me._dsFormData.Tables(aafz.aazk(24)).Rows.Count > 0 Then
                                    Dim _DrowArray1 = Me._dsFormData.Tables(aafz.aazk(24)).Select(aafz.aazk(29) & ae.vxv(_DrowArray(0).Item(aafz.aazk(12)), aafz.aazk(57)))
                                    If _DrowArray1.Length > 0 Then
                                        ' The aafz.aazk(133) column is preferred. The code falls
                                        ' back to aafz.aazk(502) only when the first is empty.
                                        If ae.vxv(_DrowArray1(0).Item(aafz.aazk(133)), aafz.aazk(415)) <> "" Then
                                            _fn = ae.vxv(_DrowArray1(0).Item(aafz.aazk(133)), aafz.aazk(415)).ToString.Trim
                                        Else
                                            _fn = ae.vxv(_DrowArray1(0).Item(aafz.aazk(502)), aafz.aazk(415)).ToString.Trim
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' This follows the same key chain as the previous case to reach an aafz.aazk(24) row.
            ' That row's aafz.aazk(14) value then selects a row in the layout dataset's
            ' aafz.aazk(44) table.
            Case aafz.aazk(85).Trim.ToLower
                If Me._dsFormData IsNot Nothing Then
                    If Me._dsFormData.Tables(aafz.aazk(58)) IsNot Nothing Then
                        Dim _DrowArray1 = Me._dsFormData.Tables(aafz.aazk(58)).Select(aafz.aazk(272))
                        If _DrowArray1.Length > 0 Then
                            If Me._dsFormData.Tables(aafz.aazk(24)) IsNot Nothing Then
                                If Me._dsFormData.Tables(aafz.aazk(24)).Rows.Count > 0 Then
                                    Dim _DrowArray2 = Me._dsFormData.Tables(aafz.aazk(24)).Select(aafz.aazk(29) & ae.vxv(_DrowArray1(0).Item(aafz.aazk(12)), aafz.aazk(57)))
                                    If _DrowArray2.Length > 0 Then
                                        If Me._dsXmlStructure.Tables(aafz.aazk(44)) IsNot Nothing Then
                                            If Me._dsXmlStructure.Tables(aafz.aazk(44)).Rows.Count > 0 Then
                                                Dim _DrowArray3 = Me._dsXmlStructure.Tables(aafz.aazk(44)).Select(aafz.aazk(29) & ae.vxv(_DrowArray2(0).Item(aafz.aazk(14)), aafz.aazk(57)))
                                                If _DrowArray3.Length > 0 Then
                                                    ' The looked-up aafz.aazk(40) text is lowercased,
                                                    ' trimmed and compared with fixed texts in order.
                                                    ' Two different texts, aafz.aazk(121) and
                                                    ' aafz.aazk(129), share one output, and any unlisted
                                                    ' text yields an empty string.
                                                    If ae.vxv(_DrowArray3(0).Item(aafz.aazk(40)), aafz.aazk(415)).ToString.ToLower.Trim = aafz.aazk(107) Then
                                                        _fn = aafz.aazk(82)
                                                    ElseIf ae.vxv(_DrowArray3(0).Item(aafz.aazk(40)), aafz.aazk(415)).ToString.ToLower.Trim = aafz.aazk(130) Then
                                                        _fn = aafz.aazk(88)
                                                    ElseIf ae.vxv(_DrowArray3(0).Item(aafz.aazk(40)), aafz.aazk(415)).ToString.ToLower.Trim = aafz.aazk(121) Or ae.vxv(_DrowArray3(0).Item(aafz.aazk(40)), aafz.aazk(415)).ToString.ToLower.Trim = aafz.aazk(129) Then
                                                        _fn = aafz.aazk(94)
                                                    ElseIf ae.vxv(_DrowArray3(0).Item(aafz.aazk(40)), aafz.aazk(415)).ToString.ToLower.Trim = aafz.aazk(122) Then
                                                        _fn = aafz.aazk(106)
                                                    ElseIf ae.vxv(_DrowArray3(0).Item(aafz.aazk(40)), aafz.aazk(415)).ToString.ToLower.Trim = aafz.aazk(123) Then
                                                        _fn = aafz.aazk(111)
                                                    Else
                                                        _fn = ""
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
            Case aafz.aazk(39).Trim.ToLower
                If Me._dsFormData IsNot Nothing Then
                    If Me._dsFormData.Tables(aafz.aazk(58)) IsNot Nothing Then
                        ' The first row matching aafz.aazk(135) is read as a numeric code. The
                        ' values 1 and 2 map to two fixed texts, and every other value, zero
                        ' included, gives an empty string.
                        Dim _DrowArray3 = Me._dsFormData.Tables(aafz.aazk(58)).Select(aafz.aazk(135))
                        If _DrowArray3.Length > 0 Then
                            If ae.vxv(_DrowArray3(0).Item(aafz.aazk(12)), aafz.aazk(57)) = 1 Then
                                _fn = aafz.aazk(38)
                            ElseIf ae.vxv(_DrowArray3(0).Item(aafz.aazk(12)), aafz.aazk(57)) = 2 Then
                                _fn = aafz.aazk(134)
                            Else
                                _fn = ""
                            End If
                        End If
                    End If
                End If
        End Select

        Return _fn
    End Function

    ''' <summary>
    ''' Returns one formatted value from the form data. Only the table named by aafz.aazk(58) is
    ''' handled, so any other tname, a missing table or no matching row returns an empty string.
    ''' </summary>
    Private Function GetColumnValue(ByVal tname As String, ByVal colname As String, ByVal _dataType As Integer) As String
        Dim _fn As String = ""
        If Me._dsFormData IsNot Nothing Then
            If tname.Trim = aafz.aazk(58).Trim Then
                If Me._dsFormData.Tables(aafz.aazk(58)) IsNot Nothing Then
                    ' The column name is spliced between two fixed texts to form the row filter.
                    ' Only the first matching row is read, always from its aafz.aazk(12) column.
                    Dim _DrowArray3 = Me._dsFormData.Tables(aafz.aazk(58)).Select(aafz.aazk(95) & colname & aafz.aazk(503))
                    If _DrowArray3.Length > 0 Then
                        ' The data type codes are: 0 is a number formatted with aafz.aazk(137), 1
                        ' is the stored text, 2 is a code of 1 or 2 mapped to two fixed texts, 3
                        ' is a stored number turned into a date, and 4 is a whole number. Any
                        ' other code returns an empty string.
                        If _dataType = 0 Then
                            Dim _decimalVal As Double = CType(ae.vxv(_DrowArray3(0).Item(aafz.aazk(12)), aafz.aazk(35)), Double)
                            _fn = _decimalVal.ToString(aafz.aazk(137))
                        ElseIf _dataType = 1 Then
                            _fn = ae.vxv(_DrowArray3(0).Item(aafz.aazk(12)), aafz.aazk(415))
                        ElseIf _dataType = 2 Then
                            ' A code other than 1 or 2 leaves the result empty.
                            If ae.vxv(_DrowArray3(0).Item(aafz.aazk(12)), aafz.aazk(57)) = 1 Then
                                _fn = aafz.aazk(22)
                            ElseIf ae.vxv(_DrowArray3(0).Item(aafz.aazk(12)), aafz.aazk(57)) = 2 Then
                                _fn = aafz.aazk(26)
                            End If
                        ElseIf _dataType = 3 Then
                            ' A zero or negative number counts as no date and gives an empty
                            ' string instead of a converted date.
                            If ae.vxv(_DrowArray3(0).Item(aafz.aazk(12)), aafz.aazk(57)) > 0 Then
                                Dim _dtTemp As Date = UtilHelper.NumberToDate(CType(ae.vxv(_DrowArray3(0).Item(aafz.aazk(12)), aafz.aazk(35)), Decimal))
                                _fn = _dtTemp.ToString(aafz.aazk(2))
                            End If
                        ElseIf _dataType = 4 Then
                            ' CInt rounds any fractional value, with halves going to the even
                            ' number, so a stored 2.5 is written as 2.
                            _fn = CInt(ae.vxv(_DrowArray3(0).Item(aafz.aazk(12)), aafz.aazk(57))).ToString()
                        End If
                    End If
                End If

            End If
        End If
        Return _fn
    End Function

    ''' <summary>
    ''' Walks the layout rows in stored order and writes each one according to its aafz.aazk(75)
    ''' kind code. The finished text then goes to PdfPath.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)
        ' The fixed opening text is written first, so it reaches the file even when no layout was
        ' loaded.
        Dim _sbStart As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(140))
        If Me._dsXmlStructure IsNot Nothing Then
            If Me._dsXmlStructure.Tables(aafz.aazk(19)) IsNot Nothing Then
                For Each drRow As DataRow In Me._dsXmlStructure.Tables(aafz.aazk(19)).Rows
                    ' Kind 1 writes the row's tag name with an optional attribute and no value.
                    ' Two reserved names are the exception: they hand off to the repeating
                    ' appointment and period blocks instead.
                    If ae.vxv(drRow.Item(aafz.aazk(75)), aafz.aazk(57)) = 1 Then
                        If ae.vxv(drRow.Item(aafz.aazk(32)), aafz.aazk(415)).ToString.Trim = aafz.aazk(18) Then
                            Call AppendAppointmentNodes()
                        ElseIf ae.vxv(drRow.Item(aafz.aazk(32)), aafz.aazk(415)).ToString.Trim = aafz.aazk(36) Then
                            Call AppendPeriodNodes()
                        Else
                            Dim _sbMas As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(68) & ae.aazp(drRow.Item(aafz.aazk(32))).Trim)
                            ' The attribute text from aafz.aazk(51) is added only when the row's
                            ' aafz.aazk(48) flag is 1.
                            If ae.vxv(drRow.Item(aafz.aazk(48)), aafz.aazk(57)) = 1 Then
                                _sbXml.Append(aafz.aazk(501) & ae.aazp(drRow.Item(aafz.aazk(51))).Trim)
                            End If
                            Dim _sb As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(69))
                        End If
                    ElseIf ae.vxv(drRow.Item(aafz.aazk(75)), aafz.aazk(57)) = 2 Then
                        ' Kind 2 writes only the tag name between two fixed fragments, with no
                        ' attribute or value.
                        _sbXml.Append(aafz.aazk(3) & ae.aazp(drRow.Item(aafz.aazk(32))).Trim & aafz.aazk(76))
                    ElseIf ae.vxv(drRow.Item(aafz.aazk(75)), aafz.aazk(57)) = 3 Then
                        ' Kind 3 writes a full tag: the name, an optional attribute, the value,
                        ' then the name again inside a second fragment.
                        Dim _sbg As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(68) & ae.aazp(drRow.Item(aafz.aazk(32))).Trim)
                        If ae.vxv(drRow.Item(aafz.aazk(48)), aafz.aazk(57)) = 1 Then
                            Dim _sbAttr As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(501) & ae.aazp(drRow.Item(aafz.aazk(51))).Trim)
                        End If

                        _sbXml.Append(aafz.aazk(69))
                        ' The aafz.aazk(77) code picks the value source. Code 1 uses the literal
                        ' text in aafz.aazk(78). Code 2 calls GetColumnValue with table, column
                        ' and data type taken from the row. Code 3 calls GetTagValue with the name
                        ' in aafz.aazk(78). Any other code leaves the tag empty.
                        If ae.vxv(drRow.Item(aafz.aazk(77)), aafz.aazk(57)) = 1 Then
                            Dim _sbValue1 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(ae.aazp(drRow.Item(aafz.aazk(78)))))
                        ElseIf ae.vxv(drRow.Item(aafz.aazk(77)), aafz.aazk(57)) = 2 Then
                            Dim _sbValue2 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(GetColumnValue(ae.aazp(drRow.Item(aafz.aazk(56))), ae.aazp(drRow.Item(aafz.aazk(78))), CInt(ae.vxv(drRow.Item(aafz.aazk(305)), aafz.aazk(57))))))
                        ElseIf ae.vxv(drRow.Item(aafz.aazk(77)), aafz.aazk(57)) = 3 Then
                            _sbXml.Append(ae.vxv(GetTagValue(ae.aazp(drRow.Item(aafz.aazk(78))))))
                        End If
                        Dim _sbClose As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(3) & ae.aazp(drRow.Item(aafz.aazk(32))).Trim & aafz.aazk(69))
                    End If
                Next
            End If
        End If
        ' File.WriteAllText creates or overwrites the file and writes UTF-8 without a byte order
        ' mark.
        System.IO.File.WriteAllText(PdfPath, _sbXml.ToString)
    End Sub

    ''' <summary>
    ''' Writes one period block per row of the aafz.aazk(83) table. Each block holds numbered slots
    ''' filled from that row's detail rows, padded with empty slots up to five.
    ''' </summary>
    Private Sub AppendPeriodNodes()
        Dim _counter As Integer
        Dim drRow As DataRow
        Dim _DrowArray As DataRow(), _DrowArray1 As DataRow()
        Dim _index As Integer
        Dim _decFrom As Decimal
        Dim _dtFrom As Date
        Dim _decTo As Decimal
        Dim _dtTo As Date
        Dim _blank As Integer
        If Me._dsFormData IsNot Nothing Then
            If Me._dsFormData.Tables(aafz.aazk(83)) IsNot Nothing Then
                ' The wrapper opens only when the table exists, so a missing table writes nothing
                ' at all.
                Dim _sbStart As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(520))
                For Each drRow In Me._dsFormData.Tables(aafz.aazk(83)).Rows
                    ' The counter restarts for each parent row, so slot numbers begin at 1 within
                    ' every block.
                    _counter = 0
                    Dim _sb1 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(155))
                    _sbXml.Append(aafz.aazk(151))
                    Dim _sb2 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(250))
                    _sbXml.Append(aafz.aazk(145))
                    Dim _sb3 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(136))
                    If Me._dsFormData IsNot Nothing Then
                        If Me._dsFormData.Tables(aafz.aazk(504)) IsNot Nothing Then
                            _DrowArray = Me._dsFormData.Tables(aafz.aazk(504)).Select(aafz.aazk(505) & ae.vxv(drRow.Item(aafz.aazk(17)), aafz.aazk(57)))
                        End If
                    End If
                    If Me._dsFormData IsNot Nothing Then
                        If Me._dsFormData.Tables(aafz.aazk(504)) IsNot Nothing Then
                            ' Detail rows are the aafz.aazk(504) rows whose parent key equals this
                            ' row's aafz.aazk(17) value. GetDetailCount uses the same filter, so
                            ' the count in the appointment block matches the slots filled here.
                            _DrowArray1 = Me._dsFormData.Tables(aafz.aazk(504)).Select(aafz.aazk(505) & ae.vxv(drRow.Item(aafz.aazk(17)), aafz.aazk(57)))
                            For _index = 0 To _DrowArray1.Length - 1
                                _counter = _counter + 1
                                ' Each slot's fragments carry the slot number, so the second
                                ' detail row writes its fragments with 2 inserted.
                                Dim _sb4 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(521) & _counter & aafz.aazk(76))
                                Dim _sb5 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(522) & _counter & aafz.aazk(76))
                                ' The text part is written only when non-empty, and each date only
                                ' when its stored number is positive. A slot can therefore appear
                                ' with just its two numbered opening fragments.
                                If ae.vxv(_DrowArray1(_index).Item(aafz.aazk(523)), aafz.aazk(415)).ToString.Trim.Length > 0 Then
                                    _sbXml.Append(aafz.aazk(524) & _counter & aafz.aazk(76))
                                    _sbXml.Append(ae.vxv(CStr(ae.vxv(_DrowArray1(_index).Item(aafz.aazk(523)), aafz.aazk(415)))))
                                    Dim _sb6 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(525) & _counter & aafz.aazk(76))
                                End If
                                If ae.vxv(_DrowArray1(_index).Item(aafz.aazk(526)), aafz.aazk(35)) > 0 Then
                                    _decFrom = CDec(ae.vxv(_DrowArray1(_index).Item(aafz.aazk(526)), aafz.aazk(35)))
                                    ' UtilHelper.NumberToDate turns the stored number into a date,
                                    ' which is written in the aafz.aazk(2) format used throughout
                                    ' this class.
                                    _dtFrom = UtilHelper.NumberToDate(_decFrom)
                                    Dim _sb7 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(527) & _counter & aafz.aazk(76))
                                    Dim _sb8 As System.Text.StringBuilder = _sbXml.Append(_dtFrom.Date.ToString(aafz.aazk(2)))
                                    Dim _sb9 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(528) & _counter & aafz.aazk(76))
                                End If
                                If ae.vxv(_DrowArray1(_index).Item(aafz.aazk(529)), aafz.aazk(35)) > 0 Then
                                    _decTo = CDec(ae.vxv(_DrowArray1(_index).Item(aafz.aazk(529)), aafz.aazk(35)))
                                    _dtTo = UtilHelper.NumberToDate(_decTo)
                                    Dim _sb10 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(530) & _counter & aafz.aazk(76))
                                    _sbXml.Append(_dtTo.Date.ToString(aafz.aazk(2)))
                                    Dim _sb11 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(531) & _counter & aafz.aazk(76))
                                End If
                            Next
                            ' Pads the remaining slots with empty fragments up to five. With two
                            ' details, slots 3 to 5 are empty. With more than five details the
                            ' loop runs zero times, so there is no padding and every detail still
                            ' gets a slot.
                            For _blank = _counter + 1 To 5
                                Dim _sb12 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(521) & _blank & aafz.aazk(76))
                                _sbXml.Append(aafz.aazk(522) & _blank & aafz.aazk(76))
                                Dim _sb13 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(524) & _blank & aafz.aazk(76))
                                Dim _sb14 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(525) & _blank & aafz.aazk(76))
                                Dim _sb15 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(527) & _blank & aafz.aazk(76))
                                Dim _sb16 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(528) & _blank & aafz.aazk(76))
                                Dim _sb17 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(530) & _blank & aafz.aazk(76))
                                Dim _sb18 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(531) & _blank & aafz.aazk(76))
                            Next
                        End If
                    End If
                    ' These closing fragments are written even when the detail table is missing,
                    ' so every parent row ends with the same four fragments.
                    _sbXml.Append(aafz.aazk(97))
                    _sbXml.Append(aafz.aazk(23))
                    Dim _sb19 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(518))
                    Dim _sb20 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(519))
                Next
                ' The closing wrapper follows the last block and is written even when the table
                ' has no rows.
                Dim _sbEnd As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(532))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts the detail rows belonging to ParentID, using the same filter as AppendPeriodNodes.
    ''' Returns 0 when the dataset or table is missing or no row matches.
    ''' </summary>
    Private Function GetDetailCount(ByVal ParentID As Integer) As Integer
        Dim i As Integer = 0
        If Me._dsFormData IsNot Nothing Then
            If Me._dsFormData.Tables(aafz.aazk(504)) IsNot Nothing Then
                Dim _DrowArray As DataRow() = Me._dsFormData.Tables(aafz.aazk(504)).Select(aafz.aazk(505) & ParentID)
                i = _DrowArray.Length
            End If
        End If
        Return i
    End Function

    ''' <summary>
    ''' Appends a fixed sequence of fragments with no data. Their order here is their order in the
    ''' output.
    ''' </summary>
    Private Sub AppendHeaderNodes()
        _sbXml.Append(aafz.aazk(231))
        Dim _sb1 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(236))
        Dim _sb2 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(235))
        Dim _sb3 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(232))
        _sbXml.Append(aafz.aazk(233))
        Dim _sb5 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(230))
        Dim _sb6 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(506))
        Dim _sb7 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(229))
        Dim _sb8 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(234))
        _sbXml.Append(aafz.aazk(507))
    End Sub

    ''' <summary>
    ''' Writes one auditor section for DetailID. If the ID matches no aafz.aazk(70) row, nothing is
    ''' written, and the caller's surrounding fragments enclose an empty section.
    ''' </summary>
    Private Sub AppendAuditorDetails(ByVal DetailID As Integer)
        If Me._dsFormData IsNot Nothing Then
            If Me._dsFormData.Tables(aafz.aazk(70)) IsNot Nothing Then
                Dim _secondName As String, _firstName As String
                Dim _DrowArray As DataRow() = Me._dsFormData.Tables(aafz.aazk(70)).Select(aafz.aazk(169) & DetailID)
                If _DrowArray.Length > 0 Then
                    _sbXml.Append(aafz.aazk(148))
                    ' A type code of 1 or 2 selects one of two fixed texts. Any other code writes
                    ' nothing between the fragments.
                    If ae.vxv(_DrowArray(0).Item(aafz.aazk(451)), aafz.aazk(57)) = 1 Then
                        Dim _sb As System.Text.StringBuilder = _sbXml.Append(ae.vxv(aafz.aazk(38)))
                    ElseIf ae.vxv(_DrowArray(0).Item(aafz.aazk(451)), aafz.aazk(57)) = 2 Then
                        Dim _sb1 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(aafz.aazk(134)))
                    Else
                        _sbXml.Append("")
                    End If
                    Dim _sb3 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(186))
                    Dim _sb4 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(193))
                    Dim _sb5 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(CStr(ae.vxv(_DrowArray(0).Item(aafz.aazk(502)), aafz.aazk(415)))))
                    Dim _sb6 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(508))
                    _sbXml.Append(aafz.aazk(195))
                    Dim _sb7 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(CStr(ae.vxv(_DrowArray(0).Item(aafz.aazk(198)), aafz.aazk(415)))))
                    Dim _sb8 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(509))
                    _sbXml.Append(aafz.aazk(510))
                    _sbXml.Append(ae.vxv(CStr(ae.vxv(_DrowArray(0).Item(aafz.aazk(511)), aafz.aazk(415)))))
                    _sbXml.Append(aafz.aazk(512))
                    ' The address comes from the aafz.aazk(49) table, matched on the auditor row's
                    ' aafz.aazk(427) value. Only the first match is used; without a match the
                    ' whole address part is left out.
                    Dim _DrowArray1 As DataRow() = Me._dsFormData.Tables(aafz.aazk(49)).Select(aafz.aazk(47) & ae.vxv(_DrowArray(0).Item(aafz.aazk(427)), aafz.aazk(57)))
                    If _DrowArray1.Length > 0 Then
                        _sbXml.Append(aafz.aazk(199))
                        Dim _sb10 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(CStr(ae.vxv(_DrowArray1(0).Item(aafz.aazk(209)), aafz.aazk(415)))))
                        Dim _sb11 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(45))
                        Dim _sb12 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(513))
                        Dim _sb13 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(CStr(ae.vxv(_DrowArray1(0).Item(aafz.aazk(210)), aafz.aazk(415)))))
                        _sbXml.Append(aafz.aazk(514))
                        Dim _sb14 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(239))
                        Dim _sb15 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(CStr(ae.vxv(_DrowArray1(0).Item(aafz.aazk(211)), aafz.aazk(415)))))
                        Dim _sb16 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(240))
                        _sbXml.Append(aafz.aazk(202))
                        Dim _secondCode As Integer
                        ' The two coded columns are converted to integers and passed through
                        ' dv.vpf and dv.vpg. Their results are written in place of the raw codes.
                        Dim _firstCode As Integer = CInt(ae.vxv(_DrowArray1(0).Item(aafz.aazk(214)), aafz.aazk(57)))
                        _firstName = dv.vpf(_firstCode)
                        Dim _sb17 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(_firstName))
                        Dim _sb18 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(203))
                        Dim _sb19 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(204))
                        _secondCode = CInt(ae.vxv(_DrowArray1(0).Item(aafz.aazk(269)), aafz.aazk(57)))
                        _secondName = dv.vpg(_secondCode)
                        Dim _sb20 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(_secondName))
                        Dim _sb21 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(205))
                        Dim _sb22 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(20))
                        _sbXml.Append(ae.vxv(CStr(ae.vxv(_DrowArray1(0).Item(aafz.aazk(271)), aafz.aazk(415)))))
                        Dim _sb23 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(21))
                        Dim _sb24 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(515))
                        _sbXml.Append(ae.vxv(CStr(ae.vxv(_DrowArray1(0).Item(aafz.aazk(208)), aafz.aazk(415)))))
                        Dim _sb25 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(516))
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes one appointment block per aafz.aazk(83) row. Each block combines the row's own
    ''' fields, the auditor section for its aafz.aazk(74) value and the detail count from
    ''' GetDetailCount.
    ''' </summary>
    Private Sub AppendAppointmentNodes()
        ' Counts the blocks written, so the code after the loop knows whether any row produced
        ' output.
        Dim _decNode As Integer = 0
        If Me._dsFormData IsNot Nothing Then
            If Me._dsFormData.Tables(aafz.aazk(83)) IsNot Nothing AndAlso Me._dsFormData.Tables(aafz.aazk(83)).Rows.Count > 0 Then
                Dim _sb As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(112))
                For Each ise As DataRow In Me._dsFormData.Tables(aafz.aazk(83)).Rows
                    _decNode = _decNode + 1
                    Dim _sb1 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(155))
                    _sbXml.Append(aafz.aazk(151))
                    _sbXml.Append(aafz.aazk(250))
                    _sbXml.Append(aafz.aazk(145))
                    Dim _sb5 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(136))

                    ' This call must sit between the opening fragments and the date fragments,
                    ' because it writes the auditor section inline into the shared builder.
                    Call AppendAuditorDetails(CInt(ae.vxv(ise.Item(aafz.aazk(74)), aafz.aazk(57))))


                    _sbXml.Append(aafz.aazk(15))
                    ' The first date is written when its stored value's text is non-empty. The
                    ' second date, below, is written only when its number is positive.
                    If ae.vxv(ise.Item(aafz.aazk(10)), aafz.aazk(415)).ToString.Trim.Length > 0 Then
                        Dim _dtTemp As Date = UtilHelper.NumberToDate(CType(ae.vxv(ise.Item(aafz.aazk(10)), aafz.aazk(35)), Decimal))
                        Dim _sb7 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(_dtTemp.ToString(aafz.aazk(2))))
                    End If
                    Dim _sb8 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(99))
                    Dim _sb9 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(517))
                    If ae.vxv(ise.Item(aafz.aazk(27)), aafz.aazk(35)) > 0 Then
                        Dim _dtTemp As Date = UtilHelper.NumberToDate(CType(ae.vxv(ise.Item(aafz.aazk(27)), aafz.aazk(35)), Decimal))
                        Dim _sb10 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(_dtTemp.ToString(aafz.aazk(2))))
                    End If
                    Dim _sb11 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(179))
                    _sbXml.Append(aafz.aazk(149))
                    Dim _sb13 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(CStr(ae.vxv(ise.Item(aafz.aazk(28)), aafz.aazk(415)))))
                    _sbXml.Append(aafz.aazk(102))
                    Dim _sb15 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(180))
                    ' Val reads the leading number of the text. A value of 1 writes aafz.aazk(22);
                    ' every other value, blank included, writes aafz.aazk(26).
                    Dim _sb16 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(CStr(IIf(Val(ae.vxv(ise.Item(aafz.aazk(30)), aafz.aazk(57))) = 1, aafz.aazk(22), aafz.aazk(26)))))
                    Dim _sb17 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(181))
                    _sbXml.Append(aafz.aazk(110))
                    ' Writes how many detail rows belong to this appointment. These are the same
                    ' rows AppendPeriodNodes turns into numbered slots.
                    Dim _sb20 As System.Text.StringBuilder = _sbXml.Append(ae.vxv(CStr(Me.GetDetailCount(CInt(ae.vxv(ise.Item(aafz.aazk(17)), aafz.aazk(57)))))))
                    _sbXml.Append(aafz.aazk(156))
                    _sbXml.Append(aafz.aazk(97))
                    Dim _sb23 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(23))
                    Dim _sb24 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(518))
                    Dim _sb25 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(519))
                Next
                ' Closes the wrapper opened above. It is written only when the table has rows.
                Dim _sbEnd As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(313))
            End If
        End If
        ' Runs when no appointment row was written, because the dataset, the table or its rows are
        ' absent. It appends a block of fixed fragments with no values. With an empty table, this
        ' block is the only wrapper written.
        If _decNode = 0 Then
            Dim _sb As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(112))
            Dim _sb1 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(155))
            Dim _sb2 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(151))
            Dim _sb3 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(250))
            Dim _sb4 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(136))
            _sbXml.Append(aafz.aazk(148))
            Dim _sb5 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(186))
            Dim _sb6 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(193))
            _sbXml.Append(aafz.aazk(508))
            Dim _sb7 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(195))
            Dim _sb8 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(509))
            Dim _sb9 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(510))
            Dim _sb10 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(512))
            Dim _sb11 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(199))
            Dim _sb12 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(45))
            Dim _sb13 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(513))
            Dim _sb14 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(514))
            Dim _sb15 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(239))
            _sbXml.Append(aafz.aazk(240))
            Dim _sb16 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(202))
            Dim _sb17 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(203))
            Dim _sb18 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(204))
            _sbXml.Append(aafz.aazk(205))
            Dim _sb19 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(20))
            Dim _sb20 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(21))
            Dim _sb21 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(515))
            Dim _sb22 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(516))
            Dim _sb23 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(99))
            Dim _sb24 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(517))
            Dim _sb25 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(179))
            _sbXml.Append(aafz.aazk(149))
            Dim _sb26 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(102))
            Dim _sb27 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(180))
            Dim _sb28 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(181))
            Dim _sb29 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(110))
            Dim _sb30 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(156))
            _sbXml.Append(aafz.aazk(97))
            _sbXml.Append(aafz.aazk(23))
            Dim _sb31 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(518))
            Dim _sb32 As System.Text.StringBuilder = _sbXml.Append(aafz.aazk(519))
            _sbXml.Append(aafz.aazk(313))
        End If
    End Sub
End Class
