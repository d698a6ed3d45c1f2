Imports WebControlCS

''' <summary>
''' Holds the director, address and certificate datasets that LoadData fills and that both
''' QueryDataInCheck overloads read. Callers must use the two-argument constructor and call Validate
''' before GenerateXml: Validate is what loads the data, and only that constructor creates the text
''' builder.
''' </summary>
Public Class cls_Dir3KYC

#Region " Shared Declarations "
    ''' <summary>
    ''' Created by the two-argument constructor and handed out as-is through the ErrorSummary
    ''' property.
    ''' </summary>
    Private ValidationSummaryErrorArrayList As ArrayList
    Public mdl_Decimal As Integer = DataRef.Num.Value(738868)
    Private Summaryarraylist As ArrayList
    ''' <summary>
    ''' Builds the whole XML text in the order the structure rows are visited, and is written to
    ''' disk once at the end. It is never cleared, so a second GenerateXml call on the same instance
    ''' appends a second copy after the first.
    ''' </summary>
    Private Arrayxml As System.Text.StringBuilder
    Private Except_Exp As Integer
    Private ValidationSummaryString As String = ""
    ''' <summary>
    ''' Key passed to DirectorMaster.Getdetail. It comes from the first constructor argument.
    ''' </summary>
    Private ReferenceId As Integer
    ''' <summary>
    ''' Layout rows that drive GenerateXml. It stays Nothing until LoadData runs.
    ''' </summary>
    Private dtXmlStructure_FormDIR3KYC As DataSet
    ''' <summary>
    ''' Director tables read by both QueryDataInCheck overloads. The tables are looked up by name,
    ''' so a missing table makes the matching branch return an empty string.
    ''' </summary>
    Private ds_directormaster As DataSet
    ''' <summary>
    ''' Certificate tables read only by the three-argument QueryDataInCheck. They are keyed by
    ''' Dir3KycID, not ReferenceId.
    ''' </summary>
    Private dsCertificate_Master As DataSet
    Private DirectorMaster_BLL As W23ACBLL.DirectorMaster
    Private Certificate_Master_BLL As W23ACBLL.Certificate_Master_BLL
    ''' <summary>
    ''' The field initializer is replaced by the second argument of the two-argument constructor.
    ''' The initial value only survives when the parameterless constructor is used.
    ''' </summary>
    Private Dir3KycID As Integer = DataRef.Num.Value(738872)
#End Region

#Region " Constructors "

    ''' <summary>
    ''' Leaves Arrayxml and both lists as Nothing, so GenerateXml and the summary properties are not
    ''' usable after this constructor alone.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Creates the builder and the two lists and stores the two keys. It does not load data; that
    ''' waits for Validate.
    ''' </summary>
    Public Sub New(ByVal Formdir3ID As Integer, ByVal p2 As Integer)
        Arrayxml = New System.Text.StringBuilder
        ValidationSummaryErrorArrayList = New ArrayList
        Summaryarraylist = New ArrayList
        ReferenceId = Formdir3ID
        Dir3KycID = p2
    End Sub
#End Region

#Region "PROPERTIES"

    ''' <summary>
    ''' Returns the live list rather than a copy, so anything added later is seen by callers who
    ''' already hold it.
    ''' </summary>
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            ErrorSummary = Me.ValidationSummaryErrorArrayList
        End Get
    End Property
    Public ReadOnly Property Summary() As ArrayList
        Get
            Summary = Me.Summaryarraylist
        End Get
    End Property

    ''' <summary>
    ''' Fetches the layout, the director detail and the certificate detail through three separate
    ''' BLL objects. Each BLL reference is dropped right after its one call, so only the three
    ''' datasets remain as shared state.
    ''' </summary>
    Private Sub LoadData()
        Dim xmlStructureBLL As New W23ACBLL.XmlStructureMas_BLL
        dtXmlStructure_FormDIR3KYC = xmlStructureBLL.GetData_XmlStructure_FormDIR3KYC()
        xmlStructureBLL = Nothing

        DirectorMaster_BLL = New W23ACBLL.DirectorMaster
        ds_directormaster = DirectorMaster_BLL.Getdetail(ReferenceId, DataRef.AppData.XBRL)
        DirectorMaster_BLL = Nothing

        Certificate_Master_BLL = New W23ACBLL.Certificate_Master_BLL
        dsCertificate_Master = Certificate_Master_BLL.Getdetail(Dir3KycID, DataRef.AppData.XBRL)
        Certificate_Master_BLL = Nothing
    End Sub

    ''' <summary>
    ''' The returned flag is read from DataRef, not from the loaded data. The call's real effect is
    ''' LoadData, which GenerateXml depends on.
    ''' </summary>
    Public Function Validate() As Boolean
        LoadData()
        Dim brtValidate As Boolean

        brtValidate = CBool(DataRef.Num.Value(738100))

        Return brtValidate

    End Function

    ''' <summary>
    ''' Emits one piece of XML per structure row, in table order, so nesting comes entirely from the
    ''' row order. Each row's type column picks one of three kinds: an opening tag left open for the
    ''' rows that follow, a closing tag for such a node, or a complete element holding a value.
    ''' </summary>
    Public Sub GenerateXml(ByVal PdfPath As String)
        ' Header text goes first. When the structure dataset or its table is missing, only this
        ' header reaches the file, because the write at the end still runs.
        Arrayxml.Append(DataRef.Txt.Value(931160))

        If Not dtXmlStructure_FormDIR3KYC Is Nothing Then
            If Not dtXmlStructure_FormDIR3KYC.Tables(DataRef.Txt.Value(993134)) Is Nothing Then
                For Each row As DataRow In CType(dtXmlStructure_FormDIR3KYC.Tables(DataRef.Txt.Value(993134)), DataTable).Rows
                    ' Opening-only kind: the name, an optional attribute and the tag end are
                    ' written, but no closing tag. A later row of the closing kind must carry the
                    ' same element name.
                    If DataRef.Conv.ConverToString(row(DataRef.Txt.Value(918085)), DataRef.Txt.Value(220912)) = DataRef.Num.Value(738104) Then ''element type
                        Dim wElem As System.Text.StringBuilder = Arrayxml.Append(DataRef.Txt.Value(3104) & DataRef.Conv.TrimAll(row(DataRef.Txt.Value(918023))).Trim())  '''element name 
                        ' The attribute text from the row is added only when its flag column
                        ' matches. Otherwise the tag has the bare element name.
                        If DataRef.Conv.ConverToString(row(DataRef.Txt.Value(931268)), DataRef.Txt.Value(220912)) = DataRef.Num.Value(738112) Then '''' property isattrib
                            Dim w As System.Text.StringBuilder = Arrayxml.Append(DataRef.Txt.Value(1620) & DataRef.Conv.TrimAll(row(DataRef.Txt.Value(931297))).Trim())
                        End If
                        Dim w11 As System.Text.StringBuilder = Arrayxml.Append(DataRef.Txt.Value(931318))

                    ElseIf DataRef.Conv.ConverToString(row(DataRef.Txt.Value(918085)), DataRef.Txt.Value(220912)) = DataRef.Num.Value(738120) Then '''' property node
                        ' Closing kind: writes the closing marker, the trimmed element name and
                        ' the tag end. It checks nothing against the tags opened earlier, so a
                        ' mismatched row order produces mismatched tags.
                        Dim w As System.Text.StringBuilder = Arrayxml.Append(DataRef.Txt.Value(931323) & DataRef.Conv.TrimAll(row(DataRef.Txt.Value(918023))).Trim() & DataRef.Txt.Value(931318))

                    ElseIf DataRef.Conv.ConverToString(row(DataRef.Txt.Value(918085)), DataRef.Txt.Value(220912)) = DataRef.Num.Value(738128) Then '''' property element

                        ' Complete-element kind: opens the tag the same way as the opening-only
                        ' kind, then writes the value and the closing tag.
                        Arrayxml.Append(DataRef.Txt.Value(3104) & DataRef.Conv.TrimAll(row(DataRef.Txt.Value(918023))).Trim())  '''element name

                        If DataRef.Conv.ConverToString(row(DataRef.Txt.Value(931268)), DataRef.Txt.Value(220912)) = DataRef.Num.Value(738136) Then '''' property isattrib
                            Dim w As System.Text.StringBuilder = Arrayxml.Append(DataRef.Txt.Value(1620) & DataRef.Conv.TrimAll(row(DataRef.Txt.Value(931297))).Trim())
                        End If

                        Dim w11 As System.Text.StringBuilder = Arrayxml.Append(DataRef.Txt.Value(931318))

                        ' A source column chooses where the value comes from: literal text stored
                        ' in the structure row, a typed lookup through the three-argument
                        ' QueryDataInCheck, or a composed value through the two-argument one. Any
                        ' other source value writes no text, giving an empty element.
                        If DataRef.Conv.ConverToString(row(DataRef.Txt.Value(931328)), DataRef.Txt.Value(220912)) = DataRef.Num.Value(738144) Then
                            ' The literal is written only when its text is longer than the
                            ' threshold. Shorter text leaves the element empty.
                            If DataRef.Conv.ConverToString(row(DataRef.Txt.Value(993169)), DataRef.Txt.Value(244065)).ToString().Length > DataRef.Num.Value(738152) Then
                                Dim w111 As System.Text.StringBuilder = Arrayxml.Append(DataRef.Conv.ConverToString(CStr(row(DataRef.Txt.Value(993169)))))
                            End If
                        ElseIf DataRef.Conv.ConverToString(row(DataRef.Txt.Value(931328)), DataRef.Txt.Value(220912)) = DataRef.Num.Value(738156) Then
                            ' The table name, the column name and a type code go to the
                            ' three-argument overload. The type code is parsed with CInt, so
                            ' non-numeric text in that column raises InvalidCastException and
                            ' stops the whole file.
                            Dim w111 As System.Text.StringBuilder = Arrayxml.Append(System.Security.SecurityElement.Escape(CStr(DataRef.Conv.ConverToString(Me.QueryDataInCheck(DataRef.Conv.TrimAll(row(DataRef.Txt.Value(931380))), DataRef.Conv.TrimAll(row(DataRef.Txt.Value(931353))), CInt(DataRef.Conv.ConverToString(row(DataRef.Txt.Value(305494)), DataRef.Txt.Value(220912))))))))
                        ElseIf DataRef.Conv.ConverToString(row(DataRef.Txt.Value(931328)), DataRef.Txt.Value(220912)) = DataRef.Num.Value(738164) Then
                            ' The two-argument overload decides by column name alone and builds
                            ' values joined from several fields.
                            Arrayxml.Append(System.Security.SecurityElement.Escape(CStr(DataRef.Conv.ConverToString(Me.QueryDataInCheck(DataRef.Conv.TrimAll(row(DataRef.Txt.Value(931380))), DataRef.Conv.TrimAll(row(DataRef.Txt.Value(931353))))))))
                        End If
                        ' The closing tag is written whatever the value was, so a missing value
                        ' gives an empty element rather than dropping it.
                        Dim w112 As System.Text.StringBuilder = Arrayxml.Append(DataRef.Txt.Value(931323) & DataRef.Conv.TrimAll(row(DataRef.Txt.Value(918023))).Trim() & DataRef.Txt.Value(931318))

                    End If
                Next
            End If
        End If

        ' File.WriteAllText replaces any existing file at the path and writes UTF-8 without a
        ' byte-order mark.
        System.IO.File.WriteAllText(PdfPath, Arrayxml.ToString)
    End Sub

    ''' <summary>
    ''' Builds composite values from the director tables, choosing by column name. A name that
    ''' matches no case, or a dataset or table that is absent, returns an empty string.
    ''' </summary>
    Private Function QueryDataInCheck(ByVal Tname As String, ByVal ColumnName As String) As String
        Dim Tvalue As String = ""
        Select Case ColumnName.Trim()
            Case DataRef.Txt.Value(992964).Trim()
                If Not ds_directormaster Is Nothing Then
                    If Not ds_directormaster.Tables(Tname) Is Nothing AndAlso ds_directormaster.Tables(Tname).Rows.Count > 0 Then
                        ' Joins three name columns through DataRef.Conv.JoinName. The second and
                        ' third are lowered and trimmed, while the first is passed as stored.
                        Tvalue = DataRef.Conv.JoinName(DataRef.Conv.ConverToString(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738180))(DataRef.Txt.Value(244054)), DataRef.Txt.Value(244065)).ToString(), DataRef.Conv.ConverToString(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738184))(DataRef.Txt.Value(244068)), DataRef.Txt.Value(244065)).ToString().ToLower().Trim(), DataRef.Conv.ConverToString(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738188))(DataRef.Txt.Value(244079)), DataRef.Txt.Value(244065)).ToString().ToLower().Trim())
                    End If
                End If
            Case DataRef.Txt.Value(992991).Trim()
                If Not ds_directormaster Is Nothing Then
                    If Not ds_directormaster.Tables(Tname) Is Nothing AndAlso ds_directormaster.Tables(Tname).Rows.Count > 0 Then
                        Tvalue = DataRef.Conv.ConverToString(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738200))(DataRef.Txt.Value(288080)), DataRef.Txt.Value(244065)).ToString()
                    End If
                End If
            Case DataRef.Txt.Value(283355).Trim()
                If Not ds_directormaster Is Nothing Then
                    If Not ds_directormaster.Tables(Tname) Is Nothing AndAlso ds_directormaster.Tables(Tname).Rows.Count > 0 Then
                        Tvalue = DataRef.Conv.ConverToString(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738212))(DataRef.Txt.Value(283355)), DataRef.Txt.Value(244065)).ToString()
                    End If
                End If
            ' Builds one address string. Four optional parts are appended only when they are
            ' non-blank after TrimAll, then three more are always appended. The code adds no
            ' separators, so any spacing must already be in the stored values.
            Case DataRef.Txt.Value(993030).Trim()
                If Not ds_directormaster Is Nothing Then
                    If Not ds_directormaster.Tables(DataRef.Txt.Value(291466)) Is Nothing Then
                        If Not ds_directormaster.Tables(Tname) Is Nothing AndAlso ds_directormaster.Tables(Tname).Rows.Count > 0 Then
                            If DataRef.Conv.TrimAll(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738224))(DataRef.Txt.Value(403171))).Trim().Length > DataRef.Num.Value(738228) Then
                                Tvalue = DataRef.Conv.ConverToString(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738232))(DataRef.Txt.Value(403171)), DataRef.Txt.Value(244065)).ToString()
                            End If
                            If DataRef.Conv.TrimAll(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738236))(DataRef.Txt.Value(403182))).Trim().Length > DataRef.Num.Value(738240) Then
                                Tvalue += DataRef.Conv.ConverToString(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738244))(DataRef.Txt.Value(403182)), DataRef.Txt.Value(244065)).ToString()
                            End If
                            If DataRef.Conv.TrimAll(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738248))(DataRef.Txt.Value(403193))).Trim().Length > DataRef.Num.Value(738252) Then
                                Tvalue += DataRef.Conv.ConverToString(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738256))(DataRef.Txt.Value(403193)), DataRef.Txt.Value(244065)).ToString()
                            End If
                            If DataRef.Conv.TrimAll(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738260))(DataRef.Txt.Value(357634))).Trim().Length > DataRef.Num.Value(738264) Then
                                Tvalue += DataRef.Conv.ConverToString(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738268))(DataRef.Txt.Value(357634)), DataRef.Txt.Value(244065)).ToString()
                            End If
                            ' These last three parts are appended even when blank, unlike the four
                            ' above.
                            Tvalue += DataRef.Conv.ConverToString(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738272))(DataRef.Txt.Value(245097)), DataRef.Txt.Value(244065)).ToString()
                            Tvalue += DataRef.Conv.ConverToString(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738276))(DataRef.Txt.Value(406104)), DataRef.Txt.Value(244065)).ToString()
                            Tvalue += DataRef.Conv.ConverToString(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738280))(DataRef.Txt.Value(403202)), DataRef.Txt.Value(244065)).ToString()
                        End If
                    End If
                End If
        End Select
        ' Stays empty when no case matched.
        Return Tvalue
    End Function

    ''' <summary>
    ''' Typed lookup that dispatches first on the table name, then on the type code, then on the
    ''' column name. It reads from DtS, which points at the chosen table. Every path that matches
    ''' nothing, including an unknown table, returns an empty string.
    ''' </summary>
    Private Function QueryDataInCheck(ByVal Tname As String, ByVal ColumnName As String, ByVal SQLDBType As Integer) As String
        Dim DtS As DataTable
        Dim Tvaluep As String : Tvaluep = ""
        DtS = New DataTable

        Dim dict As Double
        Dim pos() As String

        Dim ddd As Date
        Dim Tint As Integer
        Dim dd As Date

        Select Case Tname.Trim()

            Case DataRef.Txt.Value(291497).Trim()
                If Not ds_directormaster Is Nothing Then
                    If Not ds_directormaster.Tables(DataRef.Txt.Value(291497)) Is Nothing Then
                        ' Row access below needs the table to be non-empty beyond the count
                        ' threshold. Otherwise the value stays empty instead of throwing on a
                        ' missing row.
                        If ds_directormaster.Tables(DataRef.Txt.Value(291497)).Rows.Count > DataRef.Num.Value(738292) Then
                            DtS = ds_directormaster.Tables(DataRef.Txt.Value(291497))
                            If SQLDBType = DataRef.Num.Value(738296) Then
                                If ColumnName = DataRef.Txt.Value(284750) Then
                                    ' One column is mapped to a label through Check_Value. Its
                                    ' stored number must parse as an integer, or CInt throws.
                                    Tvaluep = Me.Check_Value(CInt(DataRef.Conv.ConverToString(ds_directormaster.Tables(Tname).Rows(DataRef.Num.Value(738308))(ColumnName), DataRef.Txt.Value(244065)))).Trim()
                                Else
                                    ' Other columns of this type are read as numbers, with the
                                    ' fallback text for empty cells, then formatted with the
                                    ' format string from DataRef.
                                    dict = CDbl(DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738312))(ColumnName), DataRef.Txt.Value(244543)))
                                    Tvaluep = dict.ToString(DataRef.Txt.Value(722990))
                                End If
                            ElseIf SQLDBType = DataRef.Num.Value(738316) Then
                                If ColumnName = DataRef.Txt.Value(288080) Then
                                    ' Splits the stored text on one character. The number of parts
                                    ' decides which part is returned, and for one count two parts
                                    ' are joined with a separator text. Any other count leaves the
                                    ' value empty.
                                    pos = DataRef.Conv.TrimAll(DtS.Rows(DataRef.Num.Value(738328))(ColumnName)).Split(ChrW(DataRef.Num.Value(738340)))
                                    If pos.Length = DataRef.Num.Value(738344) Then
                                        Tvaluep = pos(DataRef.Num.Value(738348))
                                    ElseIf pos.Length = DataRef.Num.Value(738352) Then
                                        Tvaluep = pos(DataRef.Num.Value(738356))
                                    ElseIf pos.Length = DataRef.Num.Value(738360) Then
                                        Tvaluep = pos(DataRef.Num.Value(738364))
                                    ElseIf pos.Length = DataRef.Num.Value(738368) Then
                                        Tvaluep = pos(DataRef.Num.Value(738372)) & DataRef.Txt.Value(2480) & pos(DataRef.Num.Value(738376))
                                    End If
                                ElseIf ColumnName = DataRef.Txt.Value(683005) Then
                                    ' This column is returned lowered and trimmed.
                                    Tvaluep = DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738388))(ColumnName), DataRef.Txt.Value(244065)).ToString().ToLower().Trim()
                                ElseIf ColumnName = DataRef.Txt.Value(683065) Then
                                    ' The stored value is passed through
                                    ' DataRef.Masters.EncryptPan before trimming, so the XML holds
                                    ' that function's output instead of the stored text.
                                    Tvaluep = DataRef.Masters.EncryptPan(CStr(DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738400))(ColumnName), DataRef.Txt.Value(244065)))).Trim()
                                ElseIf ColumnName = DataRef.Txt.Value(284750) Then
                                    Tvaluep = Me.Check_Value(CInt(DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738412))(ColumnName), DataRef.Txt.Value(244065)))).Trim()
                                ElseIf ColumnName = "" Then
                                    Tvaluep = ""
                                Else
                                    Tvaluep = DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738424))(ColumnName), DataRef.Txt.Value(244065)).ToString().Trim()
                                End If

                            ElseIf SQLDBType = DataRef.Num.Value(738428) Then
                                ' Flag type: the yes or no text depends on the length of a
                                ' different column, not on ColumnName itself. Any other column
                                ' name for this type returns empty.
                                If ColumnName = DataRef.Txt.Value(993186) Then
                                    If DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738440))(DataRef.Txt.Value(682948)), DataRef.Txt.Value(220912)).ToString().Length > DataRef.Num.Value(738444) Then
                                        Tvaluep = DataRef.Txt.Value(406724)
                                    Else
                                        Tvaluep = DataRef.Txt.Value(406731)
                                    End If
                                End If
                            ElseIf SQLDBType = DataRef.Num.Value(738448) Then
                                ' The stored text is compared with a number, so Visual Basic
                                ' converts it to Double first. Text that is not numeric throws,
                                ' and values at or below the threshold give an empty date.
                                If DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738452))(ColumnName), DataRef.Txt.Value(220912)) > DataRef.Num.Value(738456) Then
                                    ' The stored number is turned into a date by
                                    ' UtilHelper.NumberToDate and then formatted with the first
                                    ' date pattern.
                                    ddd = UtilHelper.NumberToDate(CDec(DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738464))(ColumnName), DataRef.Txt.Value(244543))))
                                    Tvaluep = ddd.ToString(DataRef.Txt.Value(912492))
                                End If
                            ElseIf SQLDBType = DataRef.Num.Value(738468) Then
                                ' Going through Integer normalises the text. For example, "007"
                                ' becomes 7 and is written as "7", and "2.5" becomes 2 through
                                ' CInt's round-half-to-even.
                                Tint = CInt(DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738472))(ColumnName), DataRef.Txt.Value(220912)))
                                Tvaluep = Tint.ToString()
                            ElseIf SQLDBType = DataRef.Num.Value(738476) Then
                                ' Same threshold rule as the earlier date type, but formatted with
                                ' a second date pattern.
                                If DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738480))(ColumnName), DataRef.Txt.Value(220912)) > DataRef.Num.Value(738484) Then
                                    dd = UtilHelper.NumberToDate(CDec(DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738492))(ColumnName), DataRef.Txt.Value(244543))))
                                    Tvaluep = dd.ToString(DataRef.Txt.Value(284774))
                                End If
                            End If

                        End If
                    End If
                End If
            ' Address table branch. It handles only one type code, so every other code returns
            ' empty.
            Case DataRef.Txt.Value(291466).Trim()
                If Not ds_directormaster Is Nothing Then
                    If Not ds_directormaster.Tables(DataRef.Txt.Value(291466)) Is Nothing Then
                        If ds_directormaster.Tables(DataRef.Txt.Value(291466)).Rows.Count > DataRef.Num.Value(738504) Then
                            DtS = ds_directormaster.Tables(DataRef.Txt.Value(291466))
                            If SQLDBType = DataRef.Num.Value(738508) Then
                                If ColumnName = DataRef.Txt.Value(993213) Then
                                    Dim st As String
                                    st = ""
                                    ' The country name is looked up from a different column
                                    ' holding the country id, whatever ColumnName says.
                                    Tvaluep = Me.GetCountaryCodeNamebyId(CInt(DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738520))(DataRef.Txt.Value(803900)), DataRef.Txt.Value(244065)))).ToString().Trim()
                                ElseIf ColumnName = DataRef.Txt.Value(803900) Then
                                    ' The stored id is resolved to a name through
                                    ' DataRef.Masters.GroupNameByID.
                                    Tvaluep = DataRef.Masters.GroupNameByID(CInt(DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738532))(ColumnName), DataRef.Txt.Value(244065)))).ToString().Trim()
                                ElseIf ColumnName.Trim().ToLower() = DataRef.Txt.Value(993234).Trim().ToLower() Then
                                    ' The column name is compared case-insensitively. The mobile
                                    ' code is read through the same country id column used for the
                                    ' country name.
                                    Tvaluep = Me.GetCountaryMobCodebyId(CInt(DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738544))(DataRef.Txt.Value(803900)), DataRef.Txt.Value(244065)))).ToString().Trim()
                                ElseIf ColumnName = DataRef.Txt.Value(284763) Then
                                    Tvaluep = DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738556))(ColumnName), DataRef.Txt.Value(244065))
                                ElseIf ColumnName.Trim().ToLower() = DataRef.Txt.Value(683138).Trim().ToLower() Then
                                    Tvaluep = DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738568))(ColumnName), DataRef.Txt.Value(244065))
                                ElseIf ColumnName.Trim().ToLower() = DataRef.Txt.Value(245097).Trim().ToLower() Then
                                    ' The stored state id is replaced by its name from
                                    ' DataRef.Masters.StateNameByID.
                                    Tvaluep = DataRef.Masters.StateNameByID(CInt(DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738580))(ColumnName), DataRef.Txt.Value(244065)))).Trim()
                                ElseIf ColumnName = "" Then
                                    Tvaluep = ""
                                Else
                                    Tvaluep = DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738592))(ColumnName), DataRef.Txt.Value(244065)).ToString().Trim()
                                End If
                            End If
                        End If
                    End If
                End If
            ' Third director table. One type code resolves group and state names as in the address
            ' branch, and another turns three flag columns into the yes or no texts.
            Case DataRef.Txt.Value(689317).Trim()
                If Not ds_directormaster Is Nothing Then
                    If Not ds_directormaster.Tables(DataRef.Txt.Value(689317)) Is Nothing Then
                        If ds_directormaster.Tables(DataRef.Txt.Value(689317)).Rows.Count > DataRef.Num.Value(738604) Then
                            DtS = ds_directormaster.Tables(DataRef.Txt.Value(689317))
                            If SQLDBType = DataRef.Num.Value(738608) Then
                                If ColumnName = DataRef.Txt.Value(332614) Then
                                    Tvaluep = DataRef.Masters.GroupNameByID(CInt(DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738620))(ColumnName), DataRef.Txt.Value(244065)))).ToString().Trim()
                                ElseIf ColumnName.Trim().ToLower() = DataRef.Txt.Value(245097).Trim().ToLower() Then
                                    Tvaluep = DataRef.Masters.StateNameByID(CInt(DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738632))(ColumnName), DataRef.Txt.Value(244065)))).Trim()
                                ElseIf ColumnName = "" Then
                                    Tvaluep = ""
                                Else
                                    Tvaluep = DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738644))(ColumnName), DataRef.Txt.Value(244065)).ToString().Trim()
                                End If
                            ElseIf SQLDBType = DataRef.Num.Value(738648) Then
                                If ColumnName = DataRef.Txt.Value(689371) Then
                                    ' The cell is compared with two numbers. A value equal to
                                    ' neither leaves the flag empty, not "no".
                                    If DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738660))(ColumnName), DataRef.Txt.Value(220912)) = DataRef.Num.Value(738664) Then
                                        Tvaluep = DataRef.Txt.Value(406724)
                                    ElseIf DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738672))(ColumnName), DataRef.Txt.Value(220912)) = DataRef.Num.Value(738676) Then
                                        Tvaluep = DataRef.Txt.Value(406731)
                                    End If
                                ElseIf ColumnName = DataRef.Txt.Value(689399) Then
                                    If DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738692))(ColumnName), DataRef.Txt.Value(220912)) = DataRef.Num.Value(738696) Then
                                        Tvaluep = DataRef.Txt.Value(406724)
                                    ElseIf DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738704))(ColumnName), DataRef.Txt.Value(220912)) = DataRef.Num.Value(738708) Then
                                        Tvaluep = DataRef.Txt.Value(406731)
                                    End If
                                ElseIf ColumnName = DataRef.Txt.Value(689426) Then
                                    If DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738724))(ColumnName), DataRef.Txt.Value(220912)) = DataRef.Num.Value(738728) Then
                                        Tvaluep = DataRef.Txt.Value(406724)
                                    ElseIf DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738736))(ColumnName), DataRef.Txt.Value(220912)) = DataRef.Num.Value(738740) Then
                                        Tvaluep = DataRef.Txt.Value(406731)
                                    End If
                                ElseIf ColumnName = "" Then
                                    Tvaluep = ""
                                Else
                                    ' Any column other than the three flags gives empty for this
                                    ' type.
                                    Tvaluep = ""
                                End If
                            End If
                        End If
                    End If
                End If
            ' Certificate branch, reading dsCertificate_Master rather than the director dataset.
            ' Only one type code is handled, and any other explicitly returns empty.
            Case DataRef.Txt.Value(267321).Trim()
                If Not dsCertificate_Master Is Nothing Then
                    If Not dsCertificate_Master.Tables(DataRef.Txt.Value(267321)) Is Nothing Then
                        If dsCertificate_Master.Tables(DataRef.Txt.Value(267321)).Rows.Count > DataRef.Num.Value(738764) Then
                            DtS = dsCertificate_Master.Tables(DataRef.Txt.Value(267321))
                            If SQLDBType = DataRef.Num.Value(738768) Then
                                If ColumnName.Trim().ToLower() = DataRef.Txt.Value(422221).Trim().ToLower() Then
                                    ' These four named columns are copied without trimming. All
                                    ' other columns in the final Else are trimmed.
                                    Tvaluep = DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738780))(ColumnName), DataRef.Txt.Value(244065))
                                ElseIf ColumnName.Trim().ToLower() = DataRef.Txt.Value(692146).Trim().ToLower() Then
                                    Tvaluep = DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738792))(ColumnName), DataRef.Txt.Value(244065))
                                ElseIf ColumnName.Trim().ToLower() = DataRef.Txt.Value(691730).Trim().ToLower() Then
                                    Tvaluep = DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738804))(ColumnName), DataRef.Txt.Value(244065))
                                ElseIf ColumnName.Trim().ToLower() = DataRef.Txt.Value(244634).Trim().ToLower() Then
                                    Tvaluep = DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738816))(ColumnName), DataRef.Txt.Value(244065))
                                ElseIf ColumnName = "" Then
                                    Tvaluep = ""
                                Else
                                    Tvaluep = DataRef.Conv.ConverToString(DtS.Rows(DataRef.Num.Value(738828))(ColumnName), DataRef.Txt.Value(244065)).ToString().Trim()
                                End If
                            Else
                                Tvaluep = ""
                            End If
                        End If
                    End If
                End If
        End Select
        ' Drops only the local reference. The table itself still belongs to its dataset.
        DtS = Nothing
        Return Tvaluep
    End Function

    ''' <summary>
    ''' Subtracts a base number and maps offsets 0, 1 and 2 to three fixed texts. For example, nld
    ''' equal to base + 2 gives the third text, and any other offset, including a negative one,
    ''' returns an empty string.
    ''' </summary>
    Private Function Check_Value(ByVal nld As Integer) As String
        Dim Valuesetting As String = ""
        Select Case (nld - DataRef.Num.Value(738832))
            Case 0
                Valuesetting = DataRef.Txt.Value(993116)
            Case 1
                Valuesetting = DataRef.Txt.Value(993125)
            Case 2
                Valuesetting = DataRef.Txt.Value(792741)
        End Select
        Return Valuesetting
    End Function

    ''' <summary>
    ''' Builds a DataTable.Select filter by appending the id to a fixed text and reads the code
    ''' column from a selected row. A null country table or no match returns an empty string.
    ''' </summary>
    Public Function GetCountaryMobCodebyId(ByVal Id As Integer) As String
        Dim CounMobCode As String = ""
        If Not DataRef.AppData.CountryTable Is Nothing Then
            Dim StIdth() As DataRow = DataRef.AppData.CountryTable.Select(DataRef.Txt.Value(861211) & Id)
            If StIdth.Length > DataRef.Num.Value(738836) Then
                CounMobCode = DataRef.Conv.TrimAll(StIdth(DataRef.Num.Value(738840))(DataRef.Txt.Value(366679))).Trim()
                ' One code value, compared lowercased and trimmed, is replaced by a substitute
                ' text. This substitute is the only thing that differs from
                ' GetCountaryCodeNamebyId.
                If CounMobCode.ToString().Trim().ToLower() = DataRef.Txt.Value(993263) Then CounMobCode = DataRef.Txt.Value(993274)
            End If
        End If
        Return CounMobCode
    End Function
    ''' <summary>
    ''' Same filter, same row and same column as GetCountaryMobCodebyId, but the special code value
    ''' is replaced by a different substitute text.
    ''' </summary>
    Public Function GetCountaryCodeNamebyId(ByVal Id As Integer) As String
        Dim CounMobCode As String = ""
        If Not DataRef.AppData.CountryTable Is Nothing Then
            Dim StIdth() As DataRow = DataRef.AppData.CountryTable.Select(DataRef.Txt.Value(861211) & Id)
            If StIdth.Length > DataRef.Num.Value(738852) Then
                CounMobCode = DataRef.Conv.TrimAll(StIdth(DataRef.Num.Value(738856))(DataRef.Txt.Value(366679))).Trim()
                If CounMobCode.ToString().Trim().ToLower() = DataRef.Txt.Value(993263) Then CounMobCode = DataRef.Txt.Value(687141)
            End If
        End If
        Return CounMobCode
    End Function
#End Region
End Class
