''' <summary>
''' Turns a template of tag rows into one XML text and writes it to a file. Validate must run first,
''' because it fills _FormPointer, _FormLine and _ds_CapitalStructure. Each GenerateXml_OptnN call
''' then walks one template table of _FormPointer in row order and asks GetFormLineValue or
''' GetDefaultValue for every value. All five generate methods share one StringBuilder, which is
''' never cleared, so each file should be written by a fresh instance.
''' </summary>
Public Class cls_GenerateXML_FormSH7

#Region "Variables"
    ''' <summary>
    ''' Created by the parameterised constructor and exposed through ErrorSummary; it stays Nothing
    ''' when the parameterless constructor is used.
    ''' </summary>
    Private _ErrorSummary As ArrayList
    Private _Summary As ArrayList
    ''' <summary>
    ''' Template data from the structure load. It holds the tag-row tables for each option, plus the
    ''' ShareholdFund and IncomeStatement tables that GetDefaultValue searches. It is Nothing until
    ''' Validate runs.
    ''' </summary>
    Private _FormPointer As System.Data.DataSet
    ''' <summary>
    ''' The stored filing data: the AnnualMain, ShareCompany, FSH7 line and BalanceSheet tables read
    ''' by both value methods. It is Nothing until Validate runs.
    ''' </summary>
    Private _FormLine As System.Data.DataSet
    ''' <summary>
    ''' Holds the whole output text. Every GenerateXml call appends to it, and nothing resets it, so
    ''' a second call on the same instance writes the first call's text again ahead of its own.
    ''' </summary>
    Private _sb As Text.StringBuilder
    ''' <summary>
    ''' Holds the FYear constructor argument, and is passed as the first argument of all three loads
    ''' in GetData.
    ''' </summary>
    Private _newdecimal As Integer
    Public mdl_Decimal As Integer = 5
    ''' <summary>
    ''' Holds the Form5ID constructor argument; only the filing-data load in GetData uses it.
    ''' </summary>
    Private _Yage As Integer

    ''' <summary>
    ''' Starts as an empty DataSet rather than Nothing. Before GetData runs, the ProfitLoss branch
    ''' of GetDefaultValue therefore finds no table and returns "" instead of failing.
    ''' </summary>
    Private _ds_CapitalStructure As System.Data.DataSet = New DataSet
#End Region

    ''' <summary>
    ''' Leaves _sb, _ErrorSummary and _Summary as Nothing. The GenerateXml methods append to _sb, so
    ''' they need the instance built with the other constructor.
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' Creates the output buffer and both summary lists, and keeps the year and form id for
    ''' GetData. No data is read here; loading waits until Validate is called.
    ''' </summary>
    Sub New(ByVal FYear As Integer, ByVal Form5ID As Integer)
        _sb = New Text.StringBuilder()
        _newdecimal = FYear
        _ErrorSummary = New ArrayList
        _Summary = New ArrayList
        _Yage = Form5ID
    End Sub

#Region "Property"
    ''' <summary>
    ''' Returns the list object itself, so a caller that adds to or clears it changes the list this
    ''' instance holds.
    ''' </summary>
    Public ReadOnly Property ErrorSummary() As ArrayList
        Get
            Return _ErrorSummary
        End Get
    End Property
    ''' <summary>
    ''' Like ErrorSummary, this hands out the instance's own list.
    ''' </summary>
    Public ReadOnly Property Summary() As ArrayList
        Get
            Return _Summary
        End Get
    End Property
#End Region

#Region "Function"
    ''' <summary>
    ''' Fills the three data fields from the business layer, replacing whatever they held, so a
    ''' repeated call reloads rather than merges. The template load takes only the year. The filing
    ''' and capital-structure loads also take the global ANNSUP_PARA, and the capital-structure load
    ''' also names the FSH7 table.
    ''' </summary>
    Private Sub GetData()

        Dim f_BLL As New W23ACBLL.XmlStructureMas_BLL()
        ' The template load: it supplies both the tag-row tables and the lookup tables used later
        ' by GetDefaultValue.
        _FormPointer = f_BLL.GetData_XmlStructure_FormSH7(_newdecimal)
        f_BLL = Nothing

        Dim f_BLL_ As New W23ACBLL.Form5_BLL()
        ' The filing load is the only one that also uses _Yage, so the form id narrows only this
        ' data set.
        _FormLine = f_BLL_.GetData_FormSH7_Gen(_newdecimal, _Yage, ANNSUP_PARA)
        f_BLL_ = Nothing

        Dim CapitalStructure As New W23ACBLL.CapitalStructure_BLL
        ' Kept in its own field because GetDefaultValue reads the ProfitLoss anchor from this data
        ' set, not from _FormLine.
        _ds_CapitalStructure = CapitalStructure.GetData(_newdecimal, ANNSUP_PARA, gc_PoRFSH7_Table)

    End Sub

    ''' <summary>
    ''' Only loads data: it checks nothing and always returns True. It must still be called before
    ''' any GenerateXml method. Without it, _FormPointer is Nothing and the written file holds only
    ''' cstr_Anchor.
    ''' </summary>
    Public Function Validate() As Boolean
        GetData()
        Validate = True
    End Function

    ''' <summary>
    ''' Resolves one anchor name to its value. The first matching branch wins, and an unknown name
    ''' gives "". Each branch checks its data set and tables for Nothing before reading, and leaves
    ''' "" whenever a needed row is missing.
    ''' </summary>
    Private Function GetDefaultValue(ByVal ColumnName As String) As String
        GetDefaultValue = ""
        ' The name is trimmed and lower-cased, and each anchor constant is treated the same way
        ' before comparing. The match therefore ignores case and surrounding spaces: " SigDate "
        ' and "sigdate" resolve alike.
        Dim ColumnName_Lower As String = ColumnName.Trim.ToLower
        If ColumnName_Lower = gc_PorFSH7_Anchor_BilanceSheet_SigDate.Trim.ToLower Then
            ' The first signature date needs no data lookup; it is the global cstr_CurrentDate.
            GetDefaultValue = cstr_CurrentDate
        ElseIf ColumnName_Lower = gc_PorFSH7_Anchor_BilanceSheet_SigDate1.Trim.ToLower Then
            If Not _FormLine Is Nothing Then
                If Not _FormLine.Tables(gc_PoR5AnnualMain_Table) Is Nothing Then
                    If _FormLine.Tables(gc_PoR5AnnualMain_Table).Rows.Count > 0 Then
                        ' Reads only the first AnnualMain row, using the anchor constant itself as
                        ' the column name. A null cell becomes "" through NullToString before
                        ' trimming.
                        GetDefaultValue = NullToString(_FormLine.Tables(gc_PoR5AnnualMain_Table).Rows(0).Item(gc_PorFSH7_Anchor_BilanceSheet_SigDate1)).Trim
                    End If
                End If
            End If
        ElseIf ColumnName_Lower = gc_PorFSH7_Anchor_BilanceSheet_SigDate2.Trim.ToLower Then
            If Not _FormLine Is Nothing Then
                If Not _FormLine.Tables(gc_PoR5AnnualMain_Table) Is Nothing Then
                    If _FormLine.Tables(gc_PoR5AnnualMain_Table).Rows.Count > 0 Then
                        ' Same guard chain as the branch above, but the column comes from
                        ' gc_PoR5AnnualMain_SigDate2 rather than from the anchor name.
                        GetDefaultValue = NullToString(_FormLine.Tables(gc_PoR5AnnualMain_Table).Rows(0).Item(gc_PoR5AnnualMain_SigDate2)).Trim
                    End If
                End If
            End If
        ElseIf ColumnName_Lower = gc_PoRFSH7_Anchor_Bais1_Cliaddr.Trim.ToLower Then
            If Not _FormLine Is Nothing Then
                If Not _FormLine.Tables(gc_PoR5AnnualMain_Table) Is Nothing Then
                    If Not _FormLine.Tables(gc_PoR5ShareCompany_Table) Is Nothing AndAlso _FormLine.Tables(gc_PoR5AnnualMain_Table).Rows.Count > 0 Then
                        ' Finds the ShareCompany rows for the client by appending the first
                        ' AnnualMain row's ClientID to the gc_Filter_ClientID text. Rows(0) is
                        ' read only when AnnualMain holds at least one row. Only the first
                        ' matching ShareCompany row is used.
                        Dim yr_0() As DataRow = _FormLine.Tables(gc_PoR5ShareCompany_Table).Select(gc_Filter_ClientID & _FormLine.Tables(gc_PoR5AnnualMain_Table).Rows(0).Item(gc_ClientID))
                        If yr_0.Length > 0 Then
                            GetDefaultValue = NullToString(yr_0(0).Item(gc_PoRFSH7_Anchor_Bais_Cliaddr))
                        End If
                    End If
                End If
            End If
        ElseIf ColumnName_Lower = gc_PoRFSH7_Anchor_Bais1_City.Trim.ToLower Then
            If Not _FormLine Is Nothing Then
                If Not _FormLine.Tables(gc_PoR5AnnualMain_Table) Is Nothing Then
                    If Not _FormLine.Tables(gc_PoR5ShareCompany_Table) Is Nothing AndAlso _FormLine.Tables(gc_PoR5AnnualMain_Table).Rows.Count > 0 Then
                        ' Same client lookup as the branch above; the address text is then
                        ' assembled piece by piece from that one row.
                        Dim yr_0() As DataRow = _FormLine.Tables(gc_PoR5ShareCompany_Table).Select(gc_Filter_ClientID & _FormLine.Tables(gc_PoR5AnnualMain_Table).Rows(0).Item(gc_ClientID))
                        If yr_0.Length > 0 Then
                            ' Quarter, Floor, Unit and chi_quar are each added, followed by a
                            ' comma, only when non-empty after trimming, so blank parts leave no
                            ' empty slots. For Quarter "A", Floor "", Unit "3" and chi_quar "",
                            ' the text so far is "A,3,".
                            If NullToString(yr_0(0).Item(gc_PoRFSH7_Anchor_Bais1_Quarter)).Trim.Length > 0 Then
                                GetDefaultValue = NullToString(yr_0(0).Item(gc_PoRFSH7_Anchor_Bais1_Quarter)).Trim & ","
                            End If
                            If NullToString(yr_0(0).Item(gc_PoRFSH7_Anchor_Bais1_Floor)).Trim.Length > 0 Then
                                GetDefaultValue = GetDefaultValue & NullToString(yr_0(0).Item(gc_PoRFSH7_Anchor_Bais1_Floor)).Trim & ","
                            End If
                            If NullToString(yr_0(0).Item(gc_PoRFSH7_Anchor_Bais1_Unit)).Trim.Length > 0 Then
                                GetDefaultValue = GetDefaultValue & NullToString(yr_0(0).Item(gc_PoRFSH7_Anchor_Bais1_Unit)).Trim & ","
                            End If
                            If NullToString(yr_0(0).Item(gc_PoRFSH7_Anchor_Bais1_chi_quar)).Trim.Length > 0 Then
                                GetDefaultValue = GetDefaultValue & NullToString(yr_0(0).Item(gc_PoRFSH7_Anchor_Bais1_chi_quar)).Trim & ","
                            End If
                            ' The district and region descriptions are always added, even when
                            ' empty. The text continues with the district text and a comma, then
                            ' the region text and cstr_ResTwo, then the IND value. A null Prv or
                            ' Prv_dist passes through CheckNull with cstr_Decimal before CInt.
                            GetDefaultValue = GetDefaultValue & GetDistrictDesc(CInt(CheckNull(yr_0(0).Item(gc_PoRFSH7_Anchor_Bais1_Prv), cstr_Decimal))).Trim & ","
                            GetDefaultValue = GetDefaultValue & GetRegionDesc(CInt(CheckNull(yr_0(0).Item(gc_PoRFSH7_Anchor_Bais1_Prv_dist), cstr_Decimal))).Trim & cstr_ResTwo
                            GetDefaultValue &= NullToString(yr_0(0).Item(gc_PoRFSH7_Anchor_Bais1_IND)).Trim
                        End If
                    End If
                End If
            End If
        ElseIf ColumnName_Lower = gc_PoRFSH7_Anchor_Bal_Cur.Trim.ToLower Then
            If Not _FormLine Is Nothing Then
                If Not _FormLine.Tables(gc_PoRFSH7_Table) Is Nothing Then
                    ' Uses the first FSH7 row matching gc_PoR_ShareCapital_HasReportData_Zero.
                    ' That row's CoYr value is appended to cstr_FilterOneColAnd to pick the
                    ' BalanceSheet row. The next three branches repeat this two-step lookup.
                    Dim yr_0() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_PoR_ShareCapital_HasReportData_Zero)
                    If yr_0.Length > 0 Then
                        If Not _FormLine.Tables(gc_PoR5BalanceSheet_Table) Is Nothing Then
                            If _FormLine.Tables(gc_PoR5BalanceSheet_Table).Rows.Count > 0 Then
                                Dim yr_1() As DataRow = _FormLine.Tables(gc_PoR5BalanceSheet_Table).Select(cstr_FilterOneColAnd & CheckNull(yr_0(0).Item(gc_CoYr), cstr_Decimal))
                                If yr_1.Length > 0 Then
                                    ' Prefers Item_Desc, and falls back to Item_Code when the
                                    ' description comes back as an empty string.
                                    If CheckNull(yr_1(0).Item(gc_Item_Desc), cstr_5DictItmDataType) <> "" Then
                                        GetDefaultValue = CheckNull(yr_1(0).Item(gc_Item_Desc), cstr_5DictItmDataType).ToString.Trim
                                    Else
                                        GetDefaultValue = CheckNull(yr_1(0).Item(gc_Item_Code), cstr_5DictItmDataType).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf ColumnName_Lower = gc_PoRFSH7_Anchor_Bal_Pre.Trim.ToLower Then
            If Not _FormLine Is Nothing Then
                If Not _FormLine.Tables(gc_PoRFSH7_Table) Is Nothing Then
                    Dim yr_0() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_PoR_ShareCapital_HasReportData_Zero)
                    If yr_0.Length > 0 Then
                        If Not _FormLine.Tables(gc_PoR5BalanceSheet_Table) Is Nothing Then
                            If _FormLine.Tables(gc_PoR5BalanceSheet_Table).Rows.Count > 0 Then
                                Dim yr_1() As DataRow = _FormLine.Tables(gc_PoR5BalanceSheet_Table).Select(cstr_FilterOneColAnd & CheckNull(yr_0(0).Item(gc_CoYr), cstr_Decimal))
                                If yr_1.Length > 0 Then
                                    ' Joins up to three lines. cstr_ResTwo follows Line1 and Line2
                                    ' only when each is non-empty, and Line3 gets no separator.
                                    ' For Line1 "X", Line2 "" and Line3 "Z", the result is "X",
                                    ' then cstr_ResTwo, then "Z".
                                    If CheckNull(yr_1(0).Item(gc_Item_Line1), cstr_5DictItmDataType).ToString.Trim.Length > 0 Then
                                        GetDefaultValue = CheckNull(yr_1(0).Item(gc_Item_Line1), cstr_5DictItmDataType).ToString.Trim & cstr_ResTwo
                                    End If
                                    If CheckNull(yr_1(0).Item(gc_Item_Line2), cstr_5DictItmDataType).ToString.Trim.Length > 0 Then
                                        GetDefaultValue = GetDefaultValue & CheckNull(yr_1(0).Item(gc_Item_Line2), cstr_5DictItmDataType).ToString.Trim & cstr_ResTwo
                                    End If
                                    If CheckNull(yr_1(0).Item(gc_Item_Line3), cstr_5DictItmDataType).ToString.Trim.Length > 0 Then
                                        GetDefaultValue &= CheckNull(yr_1(0).Item(gc_Item_Line3), cstr_5DictItmDataType).ToString.Trim
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf ColumnName_Lower = gc_PoRFSH7_Anchor_Bal_Cur1.Trim.ToLower Then
            If Not _FormLine Is Nothing Then
                If Not _FormLine.Tables(gc_PoRFSH7_Table) Is Nothing Then
                    Dim yr_0() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_PoR_ShareCapital_HasReportData_Zero)
                    If yr_0.Length > 0 Then
                        If Not _FormLine.Tables(gc_PoR5BalanceSheet_Table) Is Nothing Then
                            If _FormLine.Tables(gc_PoR5BalanceSheet_Table).Rows.Count > 0 Then
                                Dim yr_1() As DataRow = _FormLine.Tables(gc_PoR5BalanceSheet_Table).Select(cstr_FilterOneColAnd & CheckNull(yr_0(0).Item(gc_CoYr), cstr_Decimal))
                                If yr_1.Length > 0 Then
                                    ' Third step: the BalanceSheet row's Item_TypeID is appended
                                    ' to cstr_FilterOneColAnd to pick a row from the template's
                                    ' ShareholdFund table, not from the filing data.
                                    If Not _FormPointer.Tables(gc_PoR5ShareholdFund_Table) Is Nothing Then
                                        If _FormPointer.Tables(gc_PoR5ShareholdFund_Table).Rows.Count > 0 Then
                                            Dim yr_2() As DataRow = _FormPointer.Tables(gc_PoR5ShareholdFund_Table).Select(cstr_FilterOneColAnd & CheckNull(yr_1(0).Item(gc_Item_TypeID), cstr_Decimal))
                                            If yr_2.Length > 0 Then
                                                ' The stored TypeDesc is lower-cased and trimmed
                                                ' before every comparison, so each cstr_TypeDesc
                                                ' constant can match only if it is itself lower
                                                ' case. Desc3 and Desc4 both give cstr_TypeCode3,
                                                ' and any other description gives "".
                                                If CheckNull(yr_2(0).Item(gc_Item_TypeDesc), cstr_5DictItmDataType).ToString.ToLower.Trim = cstr_TypeDesc1 Then
                                                    GetDefaultValue = cstr_TypeCode1
                                                ElseIf CheckNull(yr_2(0).Item(gc_Item_TypeDesc), cstr_5DictItmDataType).ToString.ToLower.Trim = cstr_TypeDesc2 Then
                                                    GetDefaultValue = cstr_TypeCode2
                                                ElseIf CheckNull(yr_2(0).Item(gc_Item_TypeDesc), cstr_5DictItmDataType).ToString.ToLower.Trim = cstr_TypeDesc3 Or CheckNull(yr_2(0).Item(gc_Item_TypeDesc), cstr_5DictItmDataType).ToString.ToLower.Trim = cstr_TypeDesc4 Then
                                                    GetDefaultValue = cstr_TypeCode3
                                                ElseIf CheckNull(yr_2(0).Item(gc_Item_TypeDesc), cstr_5DictItmDataType).ToString.ToLower.Trim = cstr_TypeDesc5 Then
                                                    GetDefaultValue = cstr_TypeCode4
                                                ElseIf CheckNull(yr_2(0).Item(gc_Item_TypeDesc), cstr_5DictItmDataType).ToString.ToLower.Trim = cstr_TypeDesc6 Then
                                                    GetDefaultValue = cstr_TypeCode5
                                                Else
                                                    GetDefaultValue = ""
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
        ElseIf ColumnName_Lower = gc_PoRFSH7_Anchor_Bal_Pre1.Trim.ToLower Then
            If Not _FormLine Is Nothing Then
                If Not _FormLine.Tables(gc_PoRFSH7_Table) Is Nothing Then
                    Dim yr_0() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_PoR_ShareCapital_HasReportData_Zero)
                    If yr_0.Length > 0 Then
                        If Not _FormLine.Tables(gc_PoR5BalanceSheet_Table) Is Nothing Then
                            If _FormLine.Tables(gc_PoR5BalanceSheet_Table).Rows.Count > 0 Then
                                Dim yr_1() As DataRow = _FormLine.Tables(gc_PoR5BalanceSheet_Table).Select(cstr_FilterOneColAnd & CheckNull(yr_0(0).Item(gc_CoYr), cstr_Decimal))
                                If yr_1.Length > 0 Then
                                    If Not _FormPointer.Tables(gc_PoR5ShareholdFund_Table) Is Nothing Then
                                        If _FormPointer.Tables(gc_PoR5ShareholdFund_Table).Rows.Count > 0 Then
                                            ' Same chain as the branch above, but the
                                            ' ShareholdFund row is chosen with the
                                            ' gc_Filter_TypeID filter text, and the raw TypeDesc
                                            ' is returned instead of a mapped code.
                                            Dim yr_2() As DataRow = _FormPointer.Tables(gc_PoR5ShareholdFund_Table).Select(gc_Filter_TypeID & CheckNull(yr_1(0).Item(gc_Item_TypeID), cstr_Decimal))
                                            If yr_2.Length > 0 Then
                                                GetDefaultValue = CStr(CheckNull(yr_2(0).Item(gc_Item_TypeDesc), cstr_5DictItmDataType))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf ColumnName_Lower = gc_PoRFSH7_Anchor_IncomeStatement_CurStart.Trim.ToLower Then
            If Not _FormLine Is Nothing Then
                If Not _FormLine.Tables(gc_PoRFSH7_Table) Is Nothing Then
                    ' The four income-statement anchors take CoYr from the first FSH7 row matching
                    ' gc_PoR_ShareholdFund_HasReportData_Zero, and look it up in the template's
                    ' IncomeStatement table. They differ only in the column returned, Col1 to
                    ' Col4.
                    Dim yr_0() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_PoR_ShareholdFund_HasReportData_Zero)
                    If yr_0.Length > 0 Then
                        If Not _FormPointer.Tables(gc_PoR5IncomeStatement_Table) Is Nothing Then
                            If _FormPointer.Tables(gc_PoR5IncomeStatement_Table).Rows.Count > 0 Then
                                Dim yr_1() As DataRow = _FormPointer.Tables(gc_PoR5IncomeStatement_Table).Select(cstr_FilterOneColAnd & CheckNull(yr_0(0).Item(gc_CoYr), cstr_Decimal))
                                If yr_1.Length > 0 Then
                                    ' Only the first matching IncomeStatement row is read; extra
                                    ' matches are ignored.
                                    GetDefaultValue = CheckNull(yr_1(0).Item(gc_IncomeStatement_Col1), cstr_5DictItmDataType).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf ColumnName_Lower = gc_PoRFSH7_Anchor_IncomeStatement_PreStart.Trim.ToLower Then
            If Not _FormLine Is Nothing Then
                If Not _FormLine.Tables(gc_PoRFSH7_Table) Is Nothing Then
                    Dim yr_0() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_PoR_ShareholdFund_HasReportData_Zero)
                    If yr_0.Length > 0 Then
                        If Not _FormPointer.Tables(gc_PoR5IncomeStatement_Table) Is Nothing Then
                            If _FormPointer.Tables(gc_PoR5IncomeStatement_Table).Rows.Count > 0 Then
                                Dim yr_1() As DataRow = _FormPointer.Tables(gc_PoR5IncomeStatement_Table).Select(cstr_FilterOneColAnd & CheckNull(yr_0(0).Item(gc_CoYr), cstr_Decimal))
                                If yr_1.Length > 0 Then
                                    GetDefaultValue = CheckNull(yr_1(0).Item(gc_IncomeStatement_Col2), cstr_5DictItmDataType).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf ColumnName_Lower = gc_PoRFSH7_Anchor_IncomeStatement_CurEnd.Trim.ToLower Then
            If Not _FormLine Is Nothing Then
                If Not _FormLine.Tables(gc_PoRFSH7_Table) Is Nothing Then
                    Dim yr_0() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_PoR_ShareholdFund_HasReportData_Zero)
                    If yr_0.Length > 0 Then
                        If Not _FormPointer.Tables(gc_PoR5IncomeStatement_Table) Is Nothing Then
                            If _FormPointer.Tables(gc_PoR5IncomeStatement_Table).Rows.Count > 0 Then
                                Dim yr_1() As DataRow = _FormPointer.Tables(gc_PoR5IncomeStatement_Table).Select(cstr_FilterOneColAnd & CheckNull(yr_0(0).Item(gc_CoYr), cstr_Decimal))
                                If yr_1.Length > 0 Then
                                    GetDefaultValue = CheckNull(yr_1(0).Item(gc_IncomeStatement_Col3), cstr_5DictItmDataType).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf ColumnName_Lower = gc_PoRFSH7_Anchor_IncomeStatement_PreEnd.Trim.ToLower Then
            If Not _FormPointer Is Nothing Then
                If Not _FormLine.Tables(gc_PoRFSH7_Table) Is Nothing Then
                    Dim yr_0() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_PoR_ShareholdFund_HasReportData_Zero)
                    If yr_0.Length > 0 Then
                        If Not _FormPointer.Tables(gc_PoR5IncomeStatement_Table) Is Nothing Then
                            If _FormPointer.Tables(gc_PoR5IncomeStatement_Table).Rows.Count > 0 Then
                                Dim yr_1() As DataRow = _FormPointer.Tables(gc_PoR5IncomeStatement_Table).Select(cstr_FilterOneColAnd & CheckNull(yr_0(0).Item(gc_CoYr), cstr_Decimal))
                                If yr_1.Length > 0 Then
                                    GetDefaultValue = CheckNull(yr_1(0).Item(gc_IncomeStatement_Col4), cstr_5DictItmDataType).ToString.Trim
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf ColumnName_Lower = gc_PoRFSH7_Anchor_ProfitLoss_Conpany.Trim.ToLower Then
            If Not _ds_CapitalStructure Is Nothing Then
                If Not _ds_CapitalStructure.Tables(gc_PoR5AnnualMain_Table) Is Nothing Then
                    If _ds_CapitalStructure.Tables(gc_PoR5AnnualMain_Table).Rows.Count > 0 Then
                        ' Takes ShareCompany from the first AnnualMain row of the
                        ' capital-structure data. CheckNull with cstr_Cur replaces a null before
                        ' CStr turns the value into text.
                        GetDefaultValue = CStr(CheckNull(_ds_CapitalStructure.Tables(gc_PoR5AnnualMain_Table).Rows(0).Item(gc_ShareCompany), cstr_Cur))
                    End If
                End If
            End If
        ElseIf ColumnName_Lower = gc_PoRFSH7_Anchor_register_date.Trim.ToLower Then
            If Not _FormLine Is Nothing Then
                If Not _FormLine.Tables(gc_PoRFSH7_Table) Is Nothing Then
                    ' Picks the first FSH7 row matching gc_PoR_RegisterType_Filter, and reads its
                    ' CoYr value as a register type code.
                    Dim yr_0() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_PoR_RegisterType_Filter)
                    If yr_0.Length > 0 Then
                        ' Codes 1 to 3 map to fixed constants. Any other code, including whatever
                        ' CheckNull gives for a null cell, is passed through CInt to
                        ' GetRegisterTypeDesc.
                        If CheckNull(yr_0(0).Item(gc_CoYr), cstr_Decimal) = cstr_1 Then
                            GetDefaultValue = cstr_RegType1
                        ElseIf CheckNull(yr_0(0).Item(gc_CoYr), cstr_Decimal) = cstr_2 Then
                            GetDefaultValue = cstr_RegType2
                        ElseIf CheckNull(yr_0(0).Item(gc_CoYr), cstr_Decimal) = cstr_3 Then
                            GetDefaultValue = cstr_RegType3
                        Else
                            GetDefaultValue = GetRegisterTypeDesc(CInt(CheckNull(yr_0(0).Item(gc_CoYr), cstr_Decimal)))
                        End If
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Reads one stored form value and formats it by kind. Only a TableName equal to
    ''' gc_PoRFSH7_Table after trimming is handled; any other name, a missing table, or no row for
    ''' FieldName gives "". Decm selects the format among cstr_Dec, cstr_CStr, cstr_Chk,
    ''' cstr_DateTime, cstr_Int and cstr_CurrentT, and any other Decm value also gives "".
    ''' </summary>
    Private Function GetFormLineValue(ByVal TableName As String, ByVal FieldName As String, ByVal Decm As Integer, ByVal AmdID As String) As String
        GetFormLineValue = ""
        If Not _FormLine Is Nothing Then
            If TableName.Trim = gc_PoRFSH7_Table.Trim Then
                If Not _FormLine.Tables(gc_PoRFSH7_Table) Is Nothing Then
                    ' Collects every row for the field by placing FieldName between gc_Amd_No_ and
                    ' gc_Num_Apos. When a field has several rows and no AmdID branch below
                    ' applies, only the first row is used.
                    Dim N_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & gc_Num_Apos)
                    If N_Rows.Length > 0 Then
                        If Decm = cstr_Dec Then
                            ' For the 40 table with either contribution AmdID, the search narrows
                            ' to the row that also carries that AmdID. If that row is missing, the
                            ' result stays "" and the first N_Rows row is not used instead.
                            If FieldName = gc_PoRFSH7_40_Table And AmdID = gc_PoRFSH7_DEN_Contributions_fr_shareholders Then
                                Dim Amd_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & cstr_AndColAns & AmdID & gc_Num_Apos)
                                If Amd_Rows.Length > 0 Then
                                    ' A null CoYr passes through CheckNull with cstr_Cur, then the
                                    ' value is converted to Double and formatted with
                                    ' cstr_Form_Dollars.
                                    Dim y As Double = CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_Cur)
                                    GetFormLineValue = y.ToString(cstr_Form_Dollars)
                                End If
                            ElseIf FieldName = gc_PoRFSH7_40_Table And AmdID = gc_PoRFSH7_Contributions_fr_sholders Then
                                Dim Amd_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & cstr_AndColAns & AmdID & gc_Num_Apos)
                                If Amd_Rows.Length > 0 Then
                                    Dim y As Double = CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_Cur)
                                    GetFormLineValue = y.ToString(cstr_Form_Dollars)
                                End If
                            Else
                                ' Every other field under cstr_Dec formats the first row's CoYr
                                ' the same way, without looking at AmdID.
                                Dim y As Double = CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Cur)
                                GetFormLineValue = y.ToString(cstr_Form_Dollars)
                            End If
                        ElseIf Decm = cstr_CStr Then
                            ' Six AmdIDs of the 41 table are each read as text from their own row.
                            ' Any other field or AmdID falls through to the first N_Rows row as
                            ' text.
                            If FieldName = gc_PoRFSH7_41_Table And AmdID = gc_PoRFSH7_41_Amd1 Then
                                Dim Amd_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & cstr_AndColAns & AmdID & gc_Num_Apos)
                                If Amd_Rows.Length > 0 Then
                                    GetFormLineValue = CStr(CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_5DictItmDataType))
                                End If
                            ElseIf FieldName = gc_PoRFSH7_41_Table And AmdID = gc_PoRFSH7_41_Amd2 Then
                                Dim Amd_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & cstr_AndColAns & AmdID & gc_Num_Apos)
                                If Amd_Rows.Length > 0 Then
                                    GetFormLineValue = CStr(CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_5DictItmDataType))
                                End If
                            ElseIf FieldName = gc_PoRFSH7_41_Table And AmdID = gc_PoRFSH7_41_Amd3 Then
                                Dim Amd_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & cstr_AndColAns & AmdID & gc_Num_Apos)
                                If Amd_Rows.Length > 0 Then
                                    GetFormLineValue = CStr(CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_5DictItmDataType))
                                End If
                            ElseIf FieldName = gc_PoRFSH7_41_Table And AmdID = gc_PoRFSH7_41_Amd4 Then
                                Dim Amd_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & cstr_AndColAns & AmdID & gc_Num_Apos)
                                If Amd_Rows.Length > 0 Then
                                    GetFormLineValue = CStr(CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_5DictItmDataType))
                                End If
                            ElseIf FieldName = gc_PoRFSH7_41_Table And AmdID = gc_PoRFSH7_41_Amd5 Then
                                Dim Amd_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & cstr_AndColAns & AmdID & gc_Num_Apos)
                                If Amd_Rows.Length > 0 Then
                                    GetFormLineValue = CStr(CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_5DictItmDataType))
                                End If
                            ElseIf FieldName = gc_PoRFSH7_41_Table And AmdID = gc_PoRFSH7_41_Amd6 Then
                                Dim Amd_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & cstr_AndColAns & AmdID & gc_Num_Apos)
                                If Amd_Rows.Length > 0 Then
                                    GetFormLineValue = CStr(CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_5DictItmDataType))
                                End If
                            Else
                                ' The fallback text case: CheckNull with cstr_5DictItmDataType
                                ' replaces a null, and CStr returns the first row's CoYr as it
                                ' stands.
                                GetFormLineValue = CStr(CheckNull(N_Rows(0).Item(gc_CoYr), cstr_5DictItmDataType))
                            End If
                        ElseIf Decm = cstr_Chk Then
                            ' Each choice field maps the stored number to a fixed text. Field1
                            ' knows 1 to 5, Field3 knows 1 to 3, and Field2, Field4 and Field5
                            ' know 1 and 2. Any other stored value leaves "".
                            If FieldName = gc_PoRFSH7_Chk_Field1 Then
                                If CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_1 Then
                                    GetFormLineValue = cstr_Chk1_Text1
                                ElseIf CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_2 Then
                                    GetFormLineValue = cstr_Chk1_Text2
                                ElseIf CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_3 Then
                                    GetFormLineValue = cstr_Chk1_Text3
                                ElseIf CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_4 Then
                                    GetFormLineValue = cstr_Chk1_Text4
                                ElseIf CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_5 Then
                                    GetFormLineValue = cstr_Chk1_Text5
                                End If
                            ElseIf FieldName = gc_PoRFSH7_Chk_Field2 Then
                                If CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_1 Then
                                    GetFormLineValue = cstr_Chk2_Text1
                                ElseIf CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_2 Then
                                    GetFormLineValue = cstr_Chk2_Text2
                                End If
                            ElseIf FieldName = gc_PoRFSH7_Chk_Field3 Then
                                If CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_1 Then
                                    GetFormLineValue = cstr_Chk3_Text1
                                ElseIf CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_2 Then
                                    GetFormLineValue = cstr_Chk3_Text2
                                ElseIf CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_3 Then
                                    GetFormLineValue = cstr_Chk3_Text3
                                End If
                            ElseIf FieldName = gc_PoRFSH7_Chk_Field4 Then
                                If CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_1 Then
                                    GetFormLineValue = cstr_Chk4_Text1
                                ElseIf CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_2 Then
                                    GetFormLineValue = cstr_Chk4_Text2
                                End If
                            ElseIf FieldName = gc_PoRFSH7_Chk_Field5 Then
                                If CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_1 Then
                                    GetFormLineValue = cstr_Chk5_Text1
                                ElseIf CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_2 Then
                                    GetFormLineValue = cstr_Chk5_Text2
                                End If
                            ElseIf FieldName = gc_PoRFSH7_41_Table And AmdID = gc_PoRFSH7_41_Opt1 Then
                                Dim Amd_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & cstr_AndColAns & AmdID & gc_Num_Apos)
                                If Amd_Rows.Length > 0 Then
                                    If CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_1 Then
                                        GetFormLineValue = gc_PoRFSH7_41_Opt1
                                    ElseIf CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_2 Then
                                        GetFormLineValue = cstr_Opt_None
                                    End If
                                End If
                            ElseIf FieldName = gc_PoRFSH7_41_Table And AmdID = gc_PoRFSH7_41_Opt2 Then
                                Dim Amd_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & cstr_AndColAns & AmdID & gc_Num_Apos)
                                If Amd_Rows.Length > 0 Then
                                    If CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_1 Then
                                        GetFormLineValue = gc_PoRFSH7_41_Opt2
                                    ElseIf CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_2 Then
                                        GetFormLineValue = cstr_Opt_None
                                    End If
                                End If
                            ElseIf FieldName = gc_PoRFSH7_41_Table And AmdID = gc_PoRFSH7_41_Opt3 Then
                                Dim Amd_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & cstr_AndColAns & AmdID & gc_Num_Apos)
                                If Amd_Rows.Length > 0 Then
                                    If CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_1 Then
                                        GetFormLineValue = gc_PoRFSH7_41_Opt3
                                    ElseIf CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_2 Then
                                        GetFormLineValue = cstr_Opt_None
                                    End If
                                End If
                            ElseIf FieldName = gc_PoRFSH7_41_Table And AmdID = gc_PoRFSH7_41_Opt4 Then
                                Dim Amd_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & cstr_AndColAns & AmdID & gc_Num_Apos)
                                If Amd_Rows.Length > 0 Then
                                    If CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_1 Then
                                        GetFormLineValue = gc_PoRFSH7_41_Opt4
                                    ElseIf CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_2 Then
                                        GetFormLineValue = cstr_Opt_None
                                    End If
                                End If
                            ElseIf FieldName = gc_PoRFSH7_41_Table And AmdID = gc_PoRFSH7_41_Opt5 Then
                                Dim Amd_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & cstr_AndColAns & AmdID & gc_Num_Apos)
                                If Amd_Rows.Length > 0 Then
                                    If CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_1 Then
                                        GetFormLineValue = gc_PoRFSH7_41_Opt5
                                    ElseIf CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_2 Then
                                        GetFormLineValue = cstr_Opt_None
                                    End If
                                End If
                            ElseIf FieldName = gc_PoRFSH7_41_Table And AmdID = gc_PoRFSH7_41_Opt6 Then
                                Dim Amd_Rows() As DataRow = _FormLine.Tables(gc_PoRFSH7_Table).Select(gc_Amd_No_ & FieldName & cstr_AndColAns & AmdID & gc_Num_Apos)
                                If Amd_Rows.Length > 0 Then
                                    If CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_1 Then
                                        GetFormLineValue = gc_PoRFSH7_41_Opt6
                                    ElseIf CheckNull(Amd_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_2 Then
                                        GetFormLineValue = cstr_Opt_None
                                    End If
                                End If
                            ElseIf CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_1 Then
                                GetFormLineValue = cstr_Chk3_Text1
                            ElseIf CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) = cstr_2 Then
                                GetFormLineValue = cstr_Chk3_Text2
                            End If
                        ElseIf Decm = cstr_DateTime Then
                            ' Zero, negative or null stored numbers give "" instead of a date.
                            ' Positive ones are converted by NumberToDate and formatted with
                            ' cstr_Form_Datetime.
                            If CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) > 0 Then
                                Dim myDate As Date = WebControlCS.UtilHelper.NumberToDate(CDec(CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Cur)))
                                GetFormLineValue = myDate.ToString(cstr_Form_Datetime)
                            End If
                        ElseIf Decm = cstr_Int Then
                            ' The CheckNull result is converted to Integer on assignment. A
                            ' fractional value is rounded with halves going to the even number, so
                            ' 2.5 gives 2 and 3.5 gives 4.
                            Dim myDec As Integer = CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal)
                            GetFormLineValue = myDec.ToString
                        ElseIf Decm = cstr_CurrentT Then
                            ' Same guard and conversion as the date case; only the format string
                            ' differs, cstr_Form_Time.
                            If CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Decimal) > 0 Then
                                Dim myTime As Date = WebControlCS.UtilHelper.NumberToDate(CDec(CheckNull(N_Rows(0).Item(gc_CoYr), cstr_Cur)))
                                GetFormLineValue = myTime.ToString(cstr_Form_Time)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function

#End Region

#Region "GenerateXML Option 1"
    ''' <summary>
    ''' Builds the text for the rows of gc_PoRFSH7_Opt1_Table and creates or overwrites the file at
    ''' PdfPath with the whole buffer. The four other GenerateXml methods repeat this code and
    ''' differ only in the template table they read, so a change to the tag logic must be made in
    ''' all five.
    ''' </summary>
    Sub GenerateXml_Optn1(ByVal PdfPath As String)

        ' Output always starts with cstr_Anchor, so a file is written even when the template table
        ' is missing or empty.
        _sb.Append(cstr_Anchor)


        If Not _FormPointer Is Nothing Then
            If Not _FormPointer.Tables(gc_PoRFSH7_Opt1_Table) Is Nothing Then
                ' Rows are emitted in the table's row order, so that order decides the sequence
                ' and nesting of tags. Rows whose Pointer is not 1, 2 or 3 add nothing.
                For Each drPoint As DataRow In _FormPointer.Tables(gc_PoRFSH7_Opt1_Table).Rows
                    ' Pointer 1 writes cstr_ResOne and the Id, then cstr_ResTwo and If_Value when
                    ' If is 1, then cstr_Resend. This opens a tag that a later Pointer 2 row has
                    ' to close.
                    If CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_1 Then
                        _sb.Append(cstr_ResOne & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim)
                        If CheckNull(drPoint.Item(gc_PoRFSH7_If), cstr_Decimal) = cstr_1 Then
                            _sb.Append(cstr_ResTwo & NullToString(drPoint.Item(gc_PoRFSH7_If_Value)).Trim)
                        End If
                        _sb.Append(cstr_Resend)
                    ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_2 Then
                        ' Pointer 2 writes cstr_ResUcbracket, the Id and cstr_Resend, closing what
                        ' an earlier Pointer 1 row with the same Id opened.
                        _sb.Append(cstr_ResUcbracket & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim & cstr_Resend)
                    ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_3 Then
                        ' Pointer 3 writes the same opening as Pointer 1, then the value, then the
                        ' same closing as Pointer 2, so one row gives one complete tag.
                        _sb.Append(cstr_ResOne & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim)
                        If CheckNull(drPoint.Item(gc_PoRFSH7_If), cstr_Decimal) = cstr_1 Then
                            _sb.Append(cstr_ResTwo & NullToString(drPoint.Item(gc_PoRFSH7_If_Value)).Trim)
                        End If
                        _sb.Append(cstr_Resend)
                        ' ValueWay picks the source. 1 copies StaticValue as text. 2 asks
                        ' GetFormLineValue, with StaticValue as the field name, Formatnum as the
                        ' format kind and amdid for the narrower search. 3 asks GetDefaultValue,
                        ' with StaticValue as the anchor name. Any other ValueWay leaves the tag
                        ' empty.
                        If CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_1 Then
                            _sb.Append(EscapeXml(NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue))))
                        ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_2 Then
                            ' The value is escaped with EscapeXml before appending, because stored
                            ' text is placed between the tag markers as it stands.
                            _sb.Append(EscapeXml(GetFormLineValue(NullToString(drPoint.Item(gc_FormLineTableName)), NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue)), CheckNull(drPoint.Item(gc_PoRFSH7_DOL_Formatnum), cstr_Decimal), NullToString(drPoint.Item(gc_formlinedata_amdid)))))
                        ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_3 Then
                            _sb.Append(EscapeXml(GetDefaultValue(NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue)))))
                        End If
                        _sb.Append(cstr_ResUcbracket & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim & cstr_Resend)
                    End If
                Next
            End If
        End If
        'Write the string to a file.
        System.IO.File.WriteAllText(PdfPath, _sb.ToString)

    End Sub
#End Region

#Region "GenerateXml_Optn2"

    ''' <summary>
    ''' Same walk as GenerateXml_Optn1, reading gc_PoRFSH7_Opt2_Table instead. The file at PdfPath
    ''' receives everything in _sb, including text left by earlier calls on this instance.
    ''' </summary>
    Sub GenerateXml_Optn2(ByVal PdfPath As String)

        ' cstr_Anchor is appended again on each call, so a reused instance writes it once per call
        ' made.
        _sb.Append(cstr_Anchor)

        If Not _FormPointer Is Nothing Then
            If Not _FormPointer.Tables(gc_PoRFSH7_Opt2_Table) Is Nothing Then
                ' When the template has no Opt2 table, the file holds only cstr_Anchor plus
                ' anything already in _sb.
                For Each drPoint As DataRow In _FormPointer.Tables(gc_PoRFSH7_Opt2_Table).Rows
                    If CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_1 Then
                        _sb.Append(cstr_ResOne & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim)
                        If CheckNull(drPoint.Item(gc_PoRFSH7_If), cstr_Decimal) = cstr_1 Then
                            _sb.Append(cstr_ResTwo & NullToString(drPoint.Item(gc_PoRFSH7_If_Value)).Trim)
                        End If
                        _sb.Append(cstr_Resend)
                    ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_2 Then
                        _sb.Append(cstr_ResUcbracket & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim & cstr_Resend)
                    ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_3 Then
                        ' A Pointer 3 row gives one complete tag; Pointer 1 and 2 rows rely on
                        ' their order in this table to open and close tags that wrap others.
                        _sb.Append(cstr_ResOne & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim)
                        If CheckNull(drPoint.Item(gc_PoRFSH7_If), cstr_Decimal) = cstr_1 Then
                            _sb.Append(cstr_ResTwo & NullToString(drPoint.Item(gc_PoRFSH7_If_Value)).Trim)
                        End If
                        _sb.Append(cstr_Resend)
                        If CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_1 Then
                            _sb.Append(EscapeXml(NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue))))
                        ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_2 Then
                            ' GetFormLineValue returns "" for any FormLineTableName other than
                            ' gc_PoRFSH7_Table, which leaves an empty tag here.
                            _sb.Append(EscapeXml(GetFormLineValue(NullToString(drPoint.Item(gc_FormLineTableName)), NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue)), CheckNull(drPoint.Item(gc_PoRFSH7_DOL_Formatnum), cstr_Decimal), NullToString(drPoint.Item(gc_formlinedata_amdid)))))
                        ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_3 Then
                            ' Anchor names are matched ignoring case and surrounding spaces, and
                            ' an unknown name also leaves an empty tag.
                            _sb.Append(EscapeXml(GetDefaultValue(NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue)))))
                        End If
                        _sb.Append(cstr_ResUcbracket & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim & cstr_Resend)
                    End If
                Next
            End If
        End If
        'Write the string to a file.
        System.IO.File.WriteAllText(PdfPath, _sb.ToString)

    End Sub
#End Region

#Region "GenerateXml_Optn3"
    ''' <summary>
    ''' Same walk as GenerateXml_Optn1 over gc_PoRFSH7_Opt3_Table; the output file is created or
    ''' overwritten, never appended to.
    ''' </summary>
    Sub GenerateXml_Optn3(ByVal PdfPath As String)

        _sb.Append(cstr_Anchor)

        If Not _FormPointer Is Nothing Then
            If Not _FormPointer.Tables(gc_PoRFSH7_Opt3_Table) Is Nothing Then
                ' Each row is handled once, in stored order; no sorting happens here.
                For Each drPoint As DataRow In _FormPointer.Tables(gc_PoRFSH7_Opt3_Table).Rows
                    If CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_1 Then
                        _sb.Append(cstr_ResOne & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim)
                        If CheckNull(drPoint.Item(gc_PoRFSH7_If), cstr_Decimal) = cstr_1 Then
                            _sb.Append(cstr_ResTwo & NullToString(drPoint.Item(gc_PoRFSH7_If_Value)).Trim)
                        End If
                        _sb.Append(cstr_Resend)
                    ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_2 Then
                        _sb.Append(cstr_ResUcbracket & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim & cstr_Resend)
                    ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_3 Then
                        _sb.Append(cstr_ResOne & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim)
                        If CheckNull(drPoint.Item(gc_PoRFSH7_If), cstr_Decimal) = cstr_1 Then
                            _sb.Append(cstr_ResTwo & NullToString(drPoint.Item(gc_PoRFSH7_If_Value)).Trim)
                        End If
                        _sb.Append(cstr_Resend)
                        ' Static text from StaticValue is escaped too, so template text containing
                        ' markup characters is written as literal text.
                        If CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_1 Then
                            _sb.Append(EscapeXml(NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue))))
                        ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_2 Then
                            ' Formatnum is read through CheckNull with cstr_Decimal and compared
                            ' against the format constants inside GetFormLineValue; a value
                            ' matching none of them gives an empty tag.
                            _sb.Append(EscapeXml(GetFormLineValue(NullToString(drPoint.Item(gc_FormLineTableName)), NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue)), CheckNull(drPoint.Item(gc_PoRFSH7_DOL_Formatnum), cstr_Decimal), NullToString(drPoint.Item(gc_formlinedata_amdid)))))
                        ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_3 Then
                            _sb.Append(EscapeXml(GetDefaultValue(NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue)))))
                        End If
                        _sb.Append(cstr_ResUcbracket & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim & cstr_Resend)
                    End If
                Next
            End If
        End If
        'Write the string to a file.
        System.IO.File.WriteAllText(PdfPath, _sb.ToString)

    End Sub

#End Region

#Region "GenerateXml_Optn4"
    ''' <summary>
    ''' Same walk as GenerateXml_Optn1 over gc_PoRFSH7_Opt4_Table, sharing _sb with every other
    ''' generate method on this instance.
    ''' </summary>
    Sub GenerateXml_Optn4(ByVal PdfPath As String)

        _sb.Append(cstr_Anchor)


        If Not _FormPointer Is Nothing Then
            If Not _FormPointer.Tables(gc_PoRFSH7_Opt4_Table) Is Nothing Then
                ' If _FormPointer was never loaded, this loop is skipped entirely and only
                ' cstr_Anchor reaches the file.
                For Each drPoint As DataRow In _FormPointer.Tables(gc_PoRFSH7_Opt4_Table).Rows
                    If CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_1 Then
                        _sb.Append(cstr_ResOne & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim)
                        If CheckNull(drPoint.Item(gc_PoRFSH7_If), cstr_Decimal) = cstr_1 Then
                            _sb.Append(cstr_ResTwo & NullToString(drPoint.Item(gc_PoRFSH7_If_Value)).Trim)
                        End If
                        _sb.Append(cstr_Resend)
                    ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_2 Then
                        _sb.Append(cstr_ResUcbracket & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim & cstr_Resend)
                    ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_3 Then
                        _sb.Append(cstr_ResOne & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim)
                        If CheckNull(drPoint.Item(gc_PoRFSH7_If), cstr_Decimal) = cstr_1 Then
                            _sb.Append(cstr_ResTwo & NullToString(drPoint.Item(gc_PoRFSH7_If_Value)).Trim)
                        End If
                        _sb.Append(cstr_Resend)
                        If CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_1 Then
                            _sb.Append(EscapeXml(NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue))))
                        ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_2 Then
                            _sb.Append(EscapeXml(GetFormLineValue(NullToString(drPoint.Item(gc_FormLineTableName)), NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue)), CheckNull(drPoint.Item(gc_PoRFSH7_DOL_Formatnum), cstr_Decimal), NullToString(drPoint.Item(gc_formlinedata_amdid)))))
                        ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_3 Then
                            ' Anchors answered by GetDefaultValue can draw on _FormLine, the
                            ' template lookup tables or _ds_CapitalStructure, so all three loads
                            ' from Validate matter here.
                            _sb.Append(EscapeXml(GetDefaultValue(NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue)))))
                        End If
                        _sb.Append(cstr_ResUcbracket & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim & cstr_Resend)
                    End If
                Next
            End If
        End If
        'Write the string to a file.
        System.IO.File.WriteAllText(PdfPath, _sb.ToString)

    End Sub
#End Region


#Region "GenerateXml_Optn5"
    ''' <summary>
    ''' Same walk as GenerateXml_Optn1 over gc_PoRFSH7_Opt5_Table; as in every option, a row's
    ''' Pointer decides whether it opens, closes or fully writes a tag.
    ''' </summary>
    Sub GenerateXml_Optn5(ByVal PdfPath As String)

        _sb.Append(cstr_Anchor)

        If Not _FormPointer Is Nothing Then
            If Not _FormPointer.Tables(gc_PoRFSH7_Opt5_Table) Is Nothing Then
                ' The table's row order alone fixes the output order, so inserting a template row
                ' changes where its tag appears in the file.
                For Each drPoint As DataRow In _FormPointer.Tables(gc_PoRFSH7_Opt5_Table).Rows
                    If CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_1 Then
                        _sb.Append(cstr_ResOne & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim)
                        If CheckNull(drPoint.Item(gc_PoRFSH7_If), cstr_Decimal) = cstr_1 Then
                            _sb.Append(cstr_ResTwo & NullToString(drPoint.Item(gc_PoRFSH7_If_Value)).Trim)
                        End If
                        _sb.Append(cstr_Resend)
                    ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_2 Then
                        _sb.Append(cstr_ResUcbracket & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim & cstr_Resend)
                    ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_Pointer), cstr_Decimal) = cstr_3 Then
                        _sb.Append(cstr_ResOne & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim)
                        If CheckNull(drPoint.Item(gc_PoRFSH7_If), cstr_Decimal) = cstr_1 Then
                            _sb.Append(cstr_ResTwo & NullToString(drPoint.Item(gc_PoRFSH7_If_Value)).Trim)
                        End If
                        _sb.Append(cstr_Resend)
                        If CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_1 Then
                            _sb.Append(EscapeXml(NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue))))
                        ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_2 Then
                            ' GetFormLineValue formats the stored number according to Formatnum,
                            ' as money, text, choice text, date, integer or time, and returns ""
                            ' when no row exists for the field.
                            _sb.Append(EscapeXml(GetFormLineValue(NullToString(drPoint.Item(gc_FormLineTableName)), NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue)), CheckNull(drPoint.Item(gc_PoRFSH7_DOL_Formatnum), cstr_Decimal), NullToString(drPoint.Item(gc_formlinedata_amdid)))))
                        ElseIf CheckNull(drPoint.Item(gc_PoRFSH7_ValueWay), cstr_Decimal) = cstr_3 Then
                            _sb.Append(EscapeXml(GetDefaultValue(NullToString(drPoint.Item(gc_PoRFSH7_DOL_StaticValue)))))
                        End If
                        ' The closing uses the same trimmed Id as the opening, so the value sits
                        ' between a matching pair for this row.
                        _sb.Append(cstr_ResUcbracket & NullToString(drPoint.Item(gc_PoRFSH7_Id)).Trim & cstr_Resend)
                    End If
                Next
            End If
        End If
        'Write the string to a file.
        System.IO.File.WriteAllText(PdfPath, _sb.ToString)

    End Sub
#End Region

End Class
