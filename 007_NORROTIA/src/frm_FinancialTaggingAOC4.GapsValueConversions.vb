' Members that frm_FinancialTaggingAOC4 uses and no piece declares, written from their callers.
' The named table, column, key and caption values below are values the code hides behind names:
' plain stand-ins holding an empty value (0 or "").
Partial Public Class frm_FinancialTaggingAOC4
    ' The keys of the content, dimension and facial-item lists (frm_FinancialTaggingAOC4.SettingsLoading.vb) only
    ' need to differ from one another: each holds its own name.
    Private intCurYear As Integer
    ''' <summary>
    ''' intPrevYear, like intCurYear above it, is an instance field with no initializer, so it holds
    ''' 0 until a method of the form assigns it. Code that reads it before then gets 0 as the year.
    ''' </summary>
    Private intPrevYear As Integer
    ''' <summary>
    ''' Holds Nothing until a method assigns a DataSet to it, so reading its Tables before then
    ''' raises a NullReferenceException. Every part of the partial class shares this one instance.
    ''' </summary>
    Private dsFinancialData As DataSet
    ''' <summary>
    ''' Each Const here is fixed at compile time and copied into every place that uses it, so none
    ''' can be changed from settings or data at run time. Giving a table, column or caption a
    ''' different value means editing it here and rebuilding.
    ''' </summary>
    Private Const strTable_name As String = ""
    Private Const the_Fields As String = ""
    Private Const strTagMapID As String = ""
    Private Const CMas_validate As Integer = 0
    Private Const CMas_ID As Integer = 0
    Private Const strTable_name_f As String = ""
    Private Const strPOB As String = ""
    Private Const AutociteColumn As Integer = 0
    Private Const strAutocite_tagmapid_dk As String = ""
    Private Const gDataBase As String = ""
    Private Const gstr_MessageBoxCaption As String = ""
    Private Const ddl_tagtypeall As String = ""
    Private Const mnl As Integer = 0
    Private Const mnm As Integer = 0
    Private Const mnj As String = ""
    Private Const mnk As String = ""
    Private Const mny As String = ""
    Private Const mpaTagCode3 As Integer = 0
    Private Const mpaTagCode4 As Integer = 0
    Private Const mnx As String = ""
    Private Const mpdTagCode3 As Integer = 0
    Private Const mpdTagCode4 As Integer = 0
    Private Const mpbTagCode2 As Integer = 0
    Private Const mpbTagCode3 As Integer = 0
    Private Const mpbTagCode4 As Integer = 0
    Private Const mpbTagCode5 As Integer = 0
    Private Const mpbTagCode6 As Integer = 0
    Private Const mpbTagCode1 As Integer = 0
    Private Const mxj As String = ""
    Private Const moe As String = ""
    Private Const mof As String = ""
    Private Const mpeTagCode6 As Integer = 0
    Private Const mob As String = ""
    Private Const moi As String = ""
    Private Const mog As String = ""
    Private Const mon As String = ""
    Private Const morTagCode6 As Integer = 0
    Private Const morTagCode7 As Integer = 0
    Private Const Amendmentkey As String = ""
    Private Const GenElement29 As String = ""
    Private Const AOFlagF3 As String = ""
    Private Const GenNewLable29 As Integer = 0
    Private Const GenNewValue29 As Integer = 0
    Private Const GenOldValue29 As Integer = 0
    Private Const GenSheetSrNo As Integer = 0
    Private Const GenAmount29 As Integer = 0
    Private Const GenHead29 As Integer = 0
    Private Const GenSubHead29 As Integer = 0
    Private Const GenNotes29 As Integer = 0
    Private Const GenSno29 As Integer = 0
    Private Const ClmIndexCY As Integer = 0
    Private Const ClmIndexPY As Integer = 0
    Private Const ClmIndexLabel As Integer = 0
    ''' <summary>
    ''' Because this is a Const Boolean set to False, an If that tests it always takes its False
    ''' branch. The same holds for IsViewContent below.
    ''' </summary>
    Private Const TagAlterNetColor As Boolean = False
    Private Const DefaultFormWidth As Integer = 0
    Private Const DefaultFormHeight As Integer = 0
    Private Const PreviousYear As Integer = 0
    Private Const MinYear As Integer = 0
    Private Const TagCurrentYear As Integer = 0
    Private Const TagPreviousYear As Integer = 0
    Private Const YearLimit As Integer = 0
    Private Const IsViewContent As Boolean = False
    Private Const PCV765StartYear As Integer = 0
    ' The table the data layer returns for the tags (FinancialTag) and the filter on its year column.
    Private Const LibFinancialDetails As String = "FinancialTag"
    ''' <summary>
    ''' These three hold the same text ending in "= ", so a filter is complete only once a year is
    ''' appended, e.g. FD_Year &amp; intCurYear. With no quotes around it, the year is compared as a
    ''' number.
    ''' </summary>
    Private Const FD_Year As String = "FYear = "
    Private Const FD_Year2 As String = "FYear = "
    Private Const ZeroLength As Integer = 0
    Private Const FD_Year3 As String = "FYear = "
    ''' <summary>
    ''' Each column-name constant from here to FinancialTag_PercentForDecimal holds its own
    ''' identifier as text. A DataTable column lookup through one of them succeeds only when the
    ''' table has a column of that name.
    ''' </summary>
    Private Const FinancialTag_ContentNo As String = "FinancialTag_ContentNo"
    Private Const FinancialTag_ContentRef As String = "FinancialTag_ContentRef"
    Private Const FinancialTag_ContentNameEng As String = "FinancialTag_ContentNameEng"
    Private Const FinancialTag_ContentNameBM As String = "FinancialTag_ContentNameBM"
    Private Const FinancialTag_MAI_Level As String = "FinancialTag_MAI_Level"
    Private Const FinancialTag_Section As String = "FinancialTag_Section"
    Private Const FinancialTag_SectionCode As String = "FinancialTag_SectionCode"
    Private Const FinancialTag_Dimension As String = "FinancialTag_Dimension"
    Private Const FinancialTag_FinancialItem_Eng As String = "FinancialTag_FinancialItem_Eng"
    Private Const FinancialTag_DisplayNameEng As String = "FinancialTag_DisplayNameEng"
    Private Const FinancialTag_DisplayNameCts As String = "FinancialTag_DisplayNameCts"
    Private Const FinancialTag_DisplayNameBM As String = "FinancialTag_DisplayNameBM"
    Private Const FinancialTag_SortOrder As String = "FinancialTag_SortOrder"
    Private Const FinancialTag_ContentID_N1 As String = "FinancialTag_ContentID_N1"
    Private Const FinancialTag_ElementID_N1 As String = "FinancialTag_ElementID_N1"
    Private Const FinancialTag_ElementName_N1 As String = "FinancialTag_ElementName_N1"
    Private Const FinancialTag_DataType_N1 As String = "FinancialTag_DataType_N1"
    Private Const FinancialTag_PreferenceLabel_N1 As String = "FinancialTag_PreferenceLabel_N1"
    Private Const FinancialTag_AccountType_N1 As String = "FinancialTag_AccountType_N1"
    Private Const FinancialTag_AbstractInd_N1 As String = "FinancialTag_AbstractInd_N1"
    Private Const DisplayLabelChangeYear As Integer = 0
    Private Const FinancialTag_DisplayLabel_N1 As String = "FinancialTag_DisplayLabel_N1"
    Private Const FinancialTag_DisplayLabelold_N1 As String = "FinancialTag_DisplayLabelold_N1"
    Private Const FinancialTag_SNNo_N1 As String = "FinancialTag_SNNo_N1"
    Private Const FinancialTag_ERNo_N1 As String = "FinancialTag_ERNo_N1"
    Private Const FinancialTag_ElementID_DIM As String = "FinancialTag_ElementID_DIM"
    Private Const FinancialTag_ElementName_DIM As String = "FinancialTag_ElementName_DIM"
    ''' <summary>
    ''' The four AOC_Dimension constants with numbers in their names also hold their own identifiers
    ''' as their text, like the FinancialTag column names above.
    ''' </summary>
    Private Const AOC_Dimension2107 As String = "AOC_Dimension2107"
    Private Const AOC_DimensionAB200827_NAME As String = ""
    Private Const AOC_Dimension2109 As String = "AOC_Dimension2109"
    Private Const AOC_DimensionABL200827_NAME As String = ""
    Private Const AOC_Dimension2007 As String = "AOC_Dimension2007"
    Private Const AOC_Dimension2009 As String = "AOC_Dimension2009"
    Private Const FinancialTag_HiddenInfo As String = "FinancialTag_HiddenInfo"
    Private Const FinancialTag_LinkInfo As String = "FinancialTag_LinkInfo"
    Private Const FinancialTag_SmallNoSingleDecimal As String = "FinancialTag_SmallNoSingleDecimal"
    Private Const FinancialTag_SmallNo2Decimal As String = "FinancialTag_SmallNo2Decimal"
    Private Const FinancialTag_SmallNo8DigitDecimal As String = "FinancialTag_SmallNo8DigitDecimal"
    Private Const FinancialTag_Text As String = "FinancialTag_Text"
    Private Const FinancialTag_AmountDecimal As String = "FinancialTag_AmountDecimal"
    Private Const FinancialTag_PercentForDecimal As String = "FinancialTag_PercentForDecimal"
    Private Const LibAutofillDetails As String = ""
    Private Const AF_Column As String = ""
    Private Const AF_Row As String = ""
    Private Const AF_Sheet As String = ""
    Private Const AF_Max As Integer = 0
    ''' <summary>
    ''' Unlike the constants around them, these two flags are mutable fields that start False. They
    ''' last as long as the form instance, so once a method sets one it stays set until some code
    ''' clears it.
    ''' </summary>
    Private blnFootNoteSaved As Boolean = False
    Private blnTagDataSaved As Boolean = False
    Private Const FinanceYearCount As Integer = 0
    Private Const colFYear As String = ""
    Private Const TableNames_AOC4 As String = ""
    Private Const colFlagN1 As String = ""
    Private Const colNoteAmount As String = ""
    Private Const Transaction As String = ""
    Private Const _APP_ERROR As String = ""
    Private Const StatementCol3SubTotal As Integer = 0
    Private Const StatementCol3Total As Integer = 0
    Private Const lblIsNotForXBRL As String = ""
    Private Const itemsStyle_Tag As String = ""
    Private Const grwFinancialTagClassName As String = ""
    Private Const grwFinancialTagYear As String = ""
    Private Const StatementCol3Item As Integer = 0
    Private Const egElment As Integer = 0
    Private Const egcol2_L As Integer = 0
    Private Const egcol_L As Integer = 0
    Private Const mycon As String = ""
    Private Const msobjecktname As String = ""
    Private Const egAbstrat As Integer = 0
    Private Const contWPreced As Integer = 0
    Private Const contWPreceElement As Integer = 0
    Private Const contWActual As Integer = 0
    Private Const contWActualElement As Integer = 0
    Private Const gnUser As String = ""
    Private Const gc_stTitle As String = ""
    Private Const strUser As String = ""
    Private Const strAppTitle As String = ""
    Private Const Table2 As String = ""
    Private Const Table3 As String = ""
    Private Const Const_Table_PrevYear As String = ""
    Private Const Const_Module_Desc As String = ""
    Private Const Const_Semicolon As String = ""
    Private Const Const_MessageDelSelec As String = ""
    Private Const Const_Table_Two_Y As String = ""
    Private Const Const_msg_Select_company As String = ""
    Private Const Const_Cancel_Column As String = ""
    Private Const tb_FinancialTag As String = ""
    Private Const gc_f2 As Integer = 0
    Private Const gc_ColumnCurrentAmount As Integer = 0
    Private Const gc_ColumnPreviousAmount As Integer = 0
    Private Const tb_AheadOfBalanceSheet_NoteAnchor As String = ""
    Private Const gc_ColumnCode As Integer = 0
    Private Const gc_ColumnValue As Integer = 0
    Private Const gc_ColumnCodePrevious As Integer = 0
    Private Const gc_ColumnValuePrevious As Integer = 0
    Private Const gc_Myriad_Web As String = ""
    Private Const tb_Presentation As String = ""
    Private Const gc_ColumnDescription As Integer = 0
    Private Const gc_ColumnItemID As Integer = 0
    Private Const gc_ColumnTag As Integer = 0
    Private Const gc_ColumnNote As Integer = 0
    Private Const gc_ImageIndexItem As Integer = 0
    Private Const dgrid_refresh_false As String = ""
    Private Const GL_MessageBox_Header As String = ""

    ' An amount typed or shown in a cell as a number: a null or blank gives 0, thousands commas
    ' and spaces are dropped, and a figure in brackets is negative, e.g. "(1,250.50)" gives -1250.5.
    Private Function ParseAmount(ByVal value As Object) As Double
        ' Nothing and DBNull both give 0, so an empty cell adds nothing to a total.
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        ' Boxed numbers of these five types skip the text path and are converted directly. Other
        ' types, such as Short or Byte, fall through to the text parsing below. A Decimal is
        ' narrowed to Double here, so digits beyond Double's precision are lost.
        If TypeOf value Is Double OrElse TypeOf value Is Decimal OrElse TypeOf value Is Integer OrElse TypeOf value Is Long OrElse TypeOf value Is Single Then Return CDbl(value)
        ' Every comma and space is removed, not just thousands separators, so "1, 2 3" becomes
        ' "123". Trim then drops any remaining leading and trailing whitespace, such as tabs.
        Dim text As String = value.ToString.Replace(",", "").Replace(" ", "").Trim
        ' Text that was empty, or held only commas and spaces, gives 0 here before any bracket
        ' check.
        If text = "" Then Return 0
        ' Only a value wrapped in both brackets counts as negative. "(500" keeps its bracket, and
        ' Val then reads it as 0.
        Dim negative As Boolean = text.StartsWith("(") AndAlso text.EndsWith(")")
        ' Substring strips exactly one character at each end, so "()" leaves an empty string that
        ' Val reads as 0.
        If negative Then text = text.Substring(1, text.Length - 2)
        ' Val reads the longest leading number and ignores the rest, always taking "." as the
        ' decimal mark whatever the culture. So "12.5abc" gives 12.5 and "abc" gives 0 rather than
        ' an exception.
        Dim result As Double = Val(text)
        ' A sign inside the brackets is flipped a second time: "(-5)" gives -5 from Val and then
        ' 5.
        Return If(negative, -result, result)
    End Function

    ''' <summary>
    ''' This and the next seven functions return ParseAmount's result unchanged. A change to
    ''' ParseAmount therefore changes all of them at once, along with MyGetCurrency, ToDecimal,
    ''' ToInt, NoThouDS and ConvCurrency.
    ''' </summary>
    Private Function GetReqDoubleValue(ByVal value As Object) As Double
        Return ParseAmount(value)
    End Function

    Private Function GetDoubleValue(ByVal value As Object) As Double
        Return ParseAmount(value)
    End Function

    Private Function MyGetDouble(ByVal value As Object) As Double
        Return ParseAmount(value)
    End Function

    Private Function CVal2(ByVal value As Object) As Double
        Return ParseAmount(value)
    End Function

    Private Function convertAmount(ByVal value As Object) As Double
        Return ParseAmount(value)
    End Function

    Private Function calnul(ByVal value As Object) As Double
        Return ParseAmount(value)
    End Function

    Private Function aasu(ByVal value As Object) As Double
        Return ParseAmount(value)
    End Function

    ''' <summary>
    ''' Takes a String rather than an Object; a Nothing string still gives 0 through ParseAmount's
    ''' null check.
    ''' </summary>
    Private Function CurrConvert(ByVal value As String) As Double
        Return ParseAmount(value)
    End Function

    ' The amount of a cell value; the format text names how it is shown and does not change it.
    Private Function MyGetCurrency(ByVal value As Object, ByVal format As String) As Double
        Return ParseAmount(value)
    End Function

    ''' <summary>
    ''' The value passes through Double first, so it carries only Double's precision. CDec raises an
    ''' OverflowException for magnitudes beyond the Decimal range.
    ''' </summary>
    Private Function ToDecimal(ByVal value As Object) As Decimal
        Return CDec(ParseAmount(value))
    End Function

    ''' <summary>
    ''' CInt rounds halves to the even neighbour: "(1,250.50)" gives -1250.5 and then -1250, 2.5
    ''' gives 2 and 3.5 gives 4. Values outside the Integer range raise an OverflowException.
    ''' </summary>
    Private Function ToInt(ByVal value As Object) As Integer
        Return CInt(ParseAmount(value))
    End Function

    ' The first number in a text, e.g. "Note 12: 4,500.00" with "Amount" gives 4500 (the kind
    ' "Amount" lets thousands commas and a decimal part belong to it); 0 when there is none.
    Private Function SearchNumberInString(ByVal value As Object, ByVal kind As String) As Double
        Dim text As String = NullToString(value)
        ' With "Amount" the pattern also takes brackets and a decimal part, so "Total (4,500.00)"
        ' matches "(4,500.00)" and gives -4500. Any other kind takes only an optional minus and
        ' digits, so "Item 3.75" gives 3. The kind is compared with "=", so under the default
        ' binary comparison "amount" selects the digits-only pattern.
        Dim pattern As String = If(kind = "Amount", "-?\(?[0-9][0-9,]*(\.[0-9]+)?\)?", "-?[0-9]+")
        ' Regex.Match returns the leftmost match, so the first number in the text wins: "Note 12:
        ' 4,500.00" gives 12, not the later amount.
        Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(text, pattern)
        If Not m.Success Then Return 0
        ' The matched text goes through ParseAmount, which drops its commas and turns a bracketed
        ' match negative. A match such as "-5" gives -5 through Val.
        Return ParseAmount(m.Value)
    End Function

    ' An amount as plain text with no thousands separators, e.g. 1250.5 or "1,250.50" gives "1250.5".
    Private Function NoThouDS(ByVal value As Object) As String
        ' CStr formats the Double with the current culture, so the decimal mark follows the
        ' machine's regional setting. A whole amount has no decimal part: "1,250.00" gives "1250".
        Return CStr(ParseAmount(value))
    End Function

    ''' <summary>
    ''' CStr uses the current culture here as well, so the decimal mark in the text follows the
    ''' regional setting rather than always being a dot.
    ''' </summary>
    Private Function GetStringfromDouble(ByVal value As Double) As String
        Return CStr(value)
    End Function

    ' A cell or field value as text; "" for a null.
    Private Function otm(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    ''' <summary>
    ''' HideNul, GetStringfromUnknown, MyGetStr and CleanNumeric return NullToString's result
    ''' unchanged, like otm. CleanNumeric strips no characters itself.
    ''' </summary>
    Private Function HideNul(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Private Function GetStringfromUnknown(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Private Function MyGetStr(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Private Function CleanNumeric(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    ''' <summary>
    ''' Adds only a Trim of leading and trailing whitespace on top of NullToString's text.
    ''' </summary>
    Private Function gf_TrimStr(ByVal value As Object) As String
        Return NullToString(value).Trim
    End Function

    ' A value or, for a null, the default.
    Private Function NulVal(ByVal value As Object, Optional ByVal defaultValue As Object = 0) As Object
        ' With no default given, a null returns the boxed Integer 0, not a Double. The result's
        ' type then depends on whether the caller passed a default.
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        ' Any non-null value, including an empty string or 0, comes back as it was passed.
        Return value
    End Function

    ' Text placed between single quotes in a DataTable filter: its quotes are doubled.
    Private Function FixQuote(ByVal value As Object) As String
        ' Only single quotes are handled: "Men's" becomes "Men''s". The quotes that enclose the
        ' value in the filter are not added here, so the caller must write them.
        Return NullToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Gives the same result as FixQuote for any input.
    ''' </summary>
    Private Function SearchSQLExp(ByVal value As Object) As String
        Return NullToString(value).Replace("'", "''")
    End Function

    ' The column of the financial-tag table that holds the named field.
    Private Function TBL_finantialTag_fld(ByVal fieldName As String) As String
        ' The name comes back unchanged, so callers must already pass the column's own name.
        Return fieldName
    End Function

    ' Text for an XML element: markup characters and characters beyond ASCII become decimal
    ' character references, e.g. "R&D" gives "R&#38;D".
    Private Function ConvertSpecialCharToXmlDecimal(ByVal value As Object) As String
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In NullToString(value)
            ' Besides the five XML markup characters, every character above code 127 is escaped
            ' using its UTF-16 code from AscW. So "é" becomes "&#233;" and "<" becomes "&#60;".
            ' Characters from 0 to 127 other than these five, control characters included, are
            ' copied as they are.
            If ch = "&"c OrElse ch = "<"c OrElse ch = ">"c OrElse ch = """"c OrElse ch = "'"c OrElse AscW(ch) > 127 Then
                ' The reference is decimal, not hexadecimal, so the apostrophe becomes "&#39;" and
                ' the double quote "&#34;".
                sb.Append("&#" & AscW(ch) & ";")
            Else
                sb.Append(ch)
            End If
        Next
        Return sb.ToString
    End Function
    ''' <summary>
    ''' These nested classes hold only constants, so callers can write qualified names such as
    ''' clsSpreadSheetSchedulesBLL.EnumSpreadSheetScheduleName.Annexuredetails. Being Private and
    ''' NotInheritable, they are visible only inside this form and cannot be derived from. The
    ''' square brackets around member names only escape the identifier and do not change it.
    ''' </summary>
    Private NotInheritable Class clsSpreadSheetSchedulesBLL
        Friend NotInheritable Class EnumSpreadSheetScheduleName
            Friend Const [Annexuredetails] As String = ""
        End Class
    End Class
    Private NotInheritable Class cls_Nt_PrsItems
        Friend Const [DatasetID] As String = ""
        Friend Const [MaxDatasetID] As String = ""
        Friend Const [PreitemID] As String = ""
    End Class
    Private NotInheritable Class cls_Nt_AheadOfBalanceSheet_NoteAnchor
        Friend Const [AHERE_Code] As String = ""
        Friend Const [Amount] As String = ""
    End Class
    Private NotInheritable Class cls_Nt_FinancialTag
        Friend Const [Account_Code] As String = ""
        Friend Const [DatasetID] As String = ""
        Friend Const [LabelAmount] As String = ""
        Friend Const [LabelValue] As String = ""
    End Class
    Private NotInheritable Class ColumnFinstTagging
        Friend Const [Element] As String = ""
        Friend Const [ElementID] As String = ""
        Friend Const [values] As String = ""
    End Class
    Private NotInheritable Class CommonMessages
        Friend Const [Only_Numbbers_Allowed] As String = ""
    End Class
    Private NotInheritable Class cls_Nt_Account
        Friend Const [Description] As String = ""
    End Class
    ''' <summary>
    ''' Status, TreeNodeType and enumReportingFS are classes of Integer constants, not Enums. Their
    ''' members compare and convert as plain Integers, with no type check against other Integer
    ''' values.
    ''' </summary>
    Private NotInheritable Class Status
        Friend Const [RunningText] As Integer = 0
    End Class
    Private NotInheritable Class TreeNodeType
        Friend Const [Parent] As Integer = 0
        Friend Const [Root] As Integer = 0
    End Class
    Private NotInheritable Class enumReportingFS
        Friend Const [SS] As Integer = 0
    End Class
    ''' <summary>
    ''' These form-level TreeGridNode fields from the AdvancedDataGridView library start as Nothing
    ''' and are shared by every method of the partial class. A method that assigns a general-purpose
    ''' one such as Row, tn or aNode replaces whatever another method left there.
    ''' </summary>
    Private FinaDividen_TreeNode As AdvancedDataGridView.TreeGridNode
    Private Furboardmeetingr_TreeNode As AdvancedDataGridView.TreeGridNode
    Private OtherCurrentGovernmentsales33_TreeNode As AdvancedDataGridView.TreeGridNode
    Private ProfitandLossCurrentperiod As AdvancedDataGridView.TreeGridNode
    Private ProfitandLossStatement As AdvancedDataGridView.TreeGridNode
    Private ProvisionTax_TreeNode As AdvancedDataGridView.TreeGridNode
    Private Row As AdvancedDataGridView.TreeGridNode
    Private Row2 As AdvancedDataGridView.TreeGridNode
    Private SumRow As AdvancedDataGridView.TreeGridNode
    Private TempRow As AdvancedDataGridView.TreeGridNode
    Private TemppdgvRow As AdvancedDataGridView.TreeGridNode
    Private Transfer_TreeNode As AdvancedDataGridView.TreeGridNode
    Private aNode As AdvancedDataGridView.TreeGridNode
    Private amountransfrom_TreeNode As AdvancedDataGridView.TreeGridNode
    Private as_TreeNode As AdvancedDataGridView.TreeGridNode
    Private auditCashTreeNode As AdvancedDataGridView.TreeGridNode
    Private auditbalanceTreeNode As AdvancedDataGridView.TreeGridNode
    Private auditprofitTreeNode As AdvancedDataGridView.TreeGridNode
    Private boardmeetingbalanceTreeNode As AdvancedDataGridView.TreeGridNode
    Private boardmeetingcashTreeNode As AdvancedDataGridView.TreeGridNode
    Private boardmeetingprofitTreeNode As AdvancedDataGridView.TreeGridNode
    Private ceobalanceTreeNode As AdvancedDataGridView.TreeGridNode
    Private ceocashTreeNode As AdvancedDataGridView.TreeGridNode
    Private ceoprofitTreeNode As AdvancedDataGridView.TreeGridNode
    Private chilren_node As AdvancedDataGridView.TreeGridNode
    ''' <summary>
    ''' A TreeGridColumn, the only column among these node fields; it too is Nothing until assigned.
    ''' </summary>
    Private columnResolution As AdvancedDataGridView.TreeGridColumn
    Private debitNode As AdvancedDataGridView.TreeGridNode
    Private dgn As AdvancedDataGridView.TreeGridNode
    Private dgv1 As AdvancedDataGridView.TreeGridNode
    Private dgv2 As AdvancedDataGridView.TreeGridNode
    Private dgvrow As AdvancedDataGridView.TreeGridNode
    Private divide_TreeNode As AdvancedDataGridView.TreeGridNode
    Private faminorTreeNode As AdvancedDataGridView.TreeGridNode
    Private firstNode As AdvancedDataGridView.TreeGridNode
    Private fun As AdvancedDataGridView.TreeGridNode
    Private g As AdvancedDataGridView.TreeGridNode
    Private g1 As AdvancedDataGridView.TreeGridNode
    Private gr As AdvancedDataGridView.TreeGridNode
    Private gstSettledAtOthers_TreeNode As AdvancedDataGridView.TreeGridNode
    Private mCAcashTreeNode As AdvancedDataGridView.TreeGridNode
    Private mcabalanceTreeNode As AdvancedDataGridView.TreeGridNode
    Private mcaprofitTreeNode As AdvancedDataGridView.TreeGridNode
    Private nandn_TreeNode As AdvancedDataGridView.TreeGridNode
    Private otherdeductions_TreeNode As AdvancedDataGridView.TreeGridNode
    Private pdgvrow As AdvancedDataGridView.TreeGridNode
    Private pdgvrow1 As AdvancedDataGridView.TreeGridNode
    Private pdgvrow2 As AdvancedDataGridView.TreeGridNode
    Private pdgvrow3 As AdvancedDataGridView.TreeGridNode
    Private remainDetail_TreeNode As AdvancedDataGridView.TreeGridNode
    Private soa41_TreeNode As AdvancedDataGridView.TreeGridNode
    Private taxRecs_TreeNode As AdvancedDataGridView.TreeGridNode
    Private taxondividendTreeNode As AdvancedDataGridView.TreeGridNode
    Private tn As AdvancedDataGridView.TreeGridNode
    Private tn1 As AdvancedDataGridView.TreeGridNode
    Private tn2 As AdvancedDataGridView.TreeGridNode
    Private tn3 As AdvancedDataGridView.TreeGridNode
    Private tn4 As AdvancedDataGridView.TreeGridNode
    Private totalL As AdvancedDataGridView.TreeGridNode
    Private totalS_TreeNode As AdvancedDataGridView.TreeGridNode
    Private total_TreeNode As AdvancedDataGridView.TreeGridNode
    Private totalaj_TreeNode As AdvancedDataGridView.TreeGridNode
    Private totalas_wf_TreeNode As AdvancedDataGridView.TreeGridNode
    Private totaltS_TreeNode As AdvancedDataGridView.TreeGridNode
    Private ts_TreeNode As AdvancedDataGridView.TreeGridNode
    ''' <summary>
    ''' Grid column positions used as Integer indexes, not as column names, so they must match the
    ''' column order of the grid they are used with.
    ''' </summary>
    Private Const DgvAOCElementNameCol As Integer = 0
    Private Const DgvAOCElementType As Integer = 0
    Private Const DgvAOCACol As Integer = 0
    Private Const DgvAOCCY As Integer = 0
    Private Const DgvAOCPY As Integer = 0

    ' A value shown in a currency cell as its amount (see ParseAmount).
    Private Function ConvCurrency(ByVal value As Object) As Double
        Return ParseAmount(value)
    End Function
    ' Category keys and their texts: values the code hides, plain stand-ins ("").
    Private NotInheritable Class eStr
        Friend Const [DefaultValue] As String = ""
        Friend Const [KonsolBiayaKeuanganKonversi] As String = ""
        Friend Const [KonsolEkuitasKonversiMatauangAsing] As String = ""
        Friend Const [KonsolLabaRugiEntitasNonAsosiasiSebelumPajak] As String = ""
        Friend Const [KonsolLabaRugiEntitasNonAsosiasiSesudahPajak] As String = ""
        Friend Const [KonsolPendapatanKomprehensifLainNonAsosiasiBersihPajak] As String = ""
        Friend Const [KonsolPendapatanKomprehensifLainNonAsosiasiSebelumPajak] As String = ""
        Friend Const [Pa] As String = ""
        Friend Const [Pb] As String = ""
        Friend Const [Pc] As String = ""
        Friend Const [Pd] As String = ""
        Friend Const [Pe] As String = ""
        Friend Const [Pf] As String = ""
        Friend Const [Pg] As String = ""
        ''' <summary>
        ''' Rr ignores its key and returns the same empty text for every key, so no caller can tell
        ''' one key from another by its result.
        ''' </summary>
        Friend Shared Function Rr(ByVal key As String) As String
            Return ""
        End Function
        ' A cell value, or the default for a null.
        Friend Shared Function NullToValue(ByVal value As Object, ByVal defaultValue As Object) As Object
            ' Same null test as NulVal, but Shared and with no default. It can be called as
            ' eStr.NullToValue without a form instance, and the caller always supplies the
            ' fallback.
            If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
            Return value
        End Function
        ' A cell value as text; "" for a null.
        Friend Shared Function aib(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            ' A non-null value uses its own ToString, so a number is formatted with the current
            ' culture.
            Return value.ToString
        End Function
    End Class
End Class
