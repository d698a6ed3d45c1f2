' More members that the pieces of frm_FinancialTaggingAOC4 use and no piece declares, written from
' their callers (see also frm_FinancialTaggingAOC4.GapsValueConversions.vb). Lookups of a grid row or node search
' the form's tree grids; where the callers show only a member's shape the body is left empty with a
' one-line note. Numeric-id lookups (CaptionLanguage, ModuleReference.GetReference, getElementKey,
' the *TagCode constants) are values the code hides: plain stand-ins returning the empty value.
Partial Public Class frm_FinancialTaggingAOC4
    Private Const mpeTagCode2 As String = ""
    Private Const mpfTagCode2 As String = ""
    Private Const morTagCode4 As String = ""
    ' Codes whose amounts may be negative (hidden list; stays empty).
    Private mnt As New List(Of String)

    ' --- value helpers ---------------------------------------------------------------------

    ' VB6.Format as the code calls it (Microsoft.VisualBasic.Compatibility's VB6 module).
    Friend NotInheritable Class VB6
        ''' <summary>
        ''' Nothing and DBNull turn into empty text here, so Strings.Format only ever gets a real
        ''' value. A style such as "#,##0.00" applied to 1234.5 gives "1,234.50".
        ''' </summary>
        Public Shared Function Format(ByVal value As Object, Optional ByVal style As String = "") As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return Strings.Format(value, style)
        End Function
    End Class

    Friend NotInheritable Class clsBaseSchedule
        ''' <summary>
        ''' Unlike toMyString and drpList.GetCellValue, this conversion keeps leading and trailing
        ''' spaces. Only Nothing and DBNull are changed, and they become empty text.
        ''' </summary>
        Public Shared Function GetNullToEmptyString(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return CStr(value)
        End Function
    End Class

    Friend NotInheritable Class clsString
        ' A code as a filter literal: its text with quotes doubled.
        Public Shared Function ToAscci(ByVal value As Object, Optional ByVal style As Object = Nothing) As String
            ' A missing value gives empty text before any formatting, so a null code never reaches
            ' Strings.Format.
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            ' When a style is given, the value is formatted first and the quotes are doubled
            ' afterwards. A formatted result with an apostrophe therefore still fits inside a
            ' quoted filter. Without a style, "O'Neil" becomes "O''Neil".
            If style IsNot Nothing AndAlso CStr(style) <> "" Then Return Strings.Format(value, CStr(style)).Replace("'", "''")
            Return CStr(value).Replace("'", "''")
        End Function
    End Class

    Friend NotInheritable Class StringEnum
        Public Shared Function toMyString(ByVal value As Object) As String
            ' Nothing and DBNull give empty text, and any other value is trimmed, so "  AB "
            ' becomes "AB".
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return CStr(value).Trim
        End Function
        ' The stored text of a flag value: the value itself.
        Public Shared Function GetStringValue(ByVal value As Object) As String
            ' GetStringValue and GetStringValue__ both hand the value straight to toMyString, so
            ' they trim it and map null to empty text in the same way.
            Return toMyString(value)
        End Function
        Public Shared Function GetStringValue__(ByVal value As Object) As String
            Return toMyString(value)
        End Function
    End Class

    Friend NotInheritable Class drpList
        ''' <summary>
        ''' This is the same conversion as StringEnum.toMyString: it trims and maps Nothing or
        ''' DBNull to empty text.
        ''' </summary>
        Public Shared Function GetCellValue(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return CStr(value).Trim
        End Function
    End Class

    ' The company the records are saved for (the BLL Insert calls take the company id).
    Private ReadOnly Property CurrentUser As Integer
        Get
            ' CurrentUser, Ent_ACVariables.UserId, FormData.UserCode, Registration.getCompRegID,
            ' objWebUtil.ConnString and XBRLValidatorConfiguration_Modul.getUserID all read
            ' CLSCompny.c_CompId. Changing that value moves every one of them together.
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend NotInheritable Class Ent_ACVariables
        ''' <summary>
        ''' Despite its name, this property hands back the company id, not a user id.
        ''' </summary>
        Public Shared ReadOnly Property UserId As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        ''' <summary>
        ''' This returns the same text as XBRLValidatorConfiguration_Modul.getTitleApps, since both
        ''' read cls.AppTitle.
        ''' </summary>
        Public Shared ReadOnly Property ApplicationName As String
            Get
                Return cls.AppTitle
            End Get
        End Property
    End Class
    Friend NotInheritable Class FormData
        Public Shared ReadOnly Property UserCode As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Public Shared ReadOnly Property CompanyName As String
            Get
                ' The company name comes from CLSCompny.c_CoName, which sits beside the c_CompId
                ' that the id properties here return.
                Return CLSCompny.c_CoName
            End Get
        End Property
    End Class
    Friend NotInheritable Class Registration
        Public Shared Function getCompRegID() As Integer
            Return CLSCompny.c_CompId
        End Function
    End Class
    ' objWebUtil.ConnString is what the BLL Insert calls take as their company id.
    Friend NotInheritable Class objWebUtil
        ''' <summary>
        ''' The BLL Insert calls take this Integer in their connection-string position, so it has to
        ''' stay the company id.
        ''' </summary>
        Public Shared ReadOnly Property ConnString As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
    End Class
    Friend NotInheritable Class XBRLValidatorConfiguration_Modul
        Public Shared Function getUserID() As Integer
            Return CLSCompny.c_CompId
        End Function
        Public Shared Function getTitleApps() As String
            Return cls.AppTitle
        End Function
    End Class
    Friend NotInheritable Class AppInfo
        ' Nothing shows where the taxonomy year is kept: 0.
        Public Shared Function GetTaxonomyYear() As Integer
            Return 0
        End Function
    End Class
    Friend NotInheritable Class ModuleReference
        ' Hidden numeric-id value: stand-in.
        Public Shared Function GetReference(ByVal id As Integer) As Integer
            Return 0
        End Function
    End Class
    ' Hidden numeric-id caption: stand-in.
    Private Function CaptionLanguage(ByVal id As Integer) As String
        Return ""
    End Function
    ' Hidden numeric-id element key: stand-in.
    Private Function getElementKey(ByVal id As String) As String
        Return ""
    End Function

    ' A text as an SQL/filter string literal.
    Private Function q(ByVal value As String) As String
        ' This wraps the text in single quotes and doubles any quote inside it, so "A'B" becomes
        ' "'A''B'" and Nothing becomes the empty literal ''. FillTagEntity and FillTreeGrid build
        ' their DataTable.Select filters with it, so an account name with an apostrophe cannot end
        ' the literal early.
        Return "'" & If(value, "").Replace("'", "''") & "'"
    End Function
    ' A cell text for use inside a quoted filter literal.
    Private Function zz_mas_Rpl_Unicode(ByVal value As Object) As String
        ' Unlike q, this adds no surrounding quotes, so the caller must put the result between its
        ' own quotes. Nothing and DBNull give empty text rather than ''.
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Replace("'", "''")
    End Function
    ''' <summary>
    ''' The second argument is ignored, and the result is just the trimmed text.
    ''' </summary>
    Private Function zz_mas_convert_dk_en(ByVal value As Object, Optional ByVal unused As Object = Nothing) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Trim
    End Function
    Private Function findLabel(ByVal value As Object) As String
        ' This is the same trimmed, null-to-empty conversion as zz_mas_convert_dk_en.
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Trim
    End Function
    ' Amount text with everything but digits, the decimal point, signs, brackets and "|" dropped.
    Private Function RemoveSplCharsFromAmount(ByVal value As Object) As String
        ' A missing value gives empty text, so callers parsing the result see "" rather than an
        ' exception.
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In CStr(value)
            ' Only digits and the characters . - ( ) | survive. "1,234.50 (USD)" becomes
            ' "1234.50()", so the brackets stay even though the letters and the comma are dropped.
            If Char.IsDigit(ch) OrElse ".-()|".IndexOf(ch) >= 0 Then sb.Append(ch)
        Next
        Return sb.ToString
    End Function
    Private Function FileToByteArray(ByVal file As System.IO.FileInfo) As Byte()
        ' The whole file is read into memory at once, and File.ReadAllBytes throws if the path
        ' does not exist or cannot be read.
        Return System.IO.File.ReadAllBytes(file.FullName)
    End Function
    Private Function FileToByteArrayString(ByVal file As System.IO.FileInfo) As String
        ' The bytes are Base64-encoded, so every 3 bytes become 4 characters and the text is about
        ' a third larger than the file.
        Return Convert.ToBase64String(FileToByteArray(file))
    End Function

    ' --- grid lookups ----------------------------------------------------------------------

    ' Searches every tree grid on the form (depth first) for the first node having a cell whose
    ' trimmed text equals the trimmed key.
    Private Function FindTreeNodeByCellText(ByVal parent As Control, ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        ' A Nothing, DBNull or blank key returns Nothing before any grid is searched, so a blank
        ' key never matches cells whose text is empty.
        If key Is Nothing OrElse IsDBNull(key) Then Return Nothing
        ' The key is trimmed once here, and that trimmed text is what the node overload compares
        ' against.
        Dim wanted As String = CStr(key).Trim
        If wanted = "" Then Return Nothing
        ' Controls are visited in their Controls order, and the first grid holding a match wins. A
        ' TreeGridView is searched through its Nodes and is not treated as a container, because of
        ' the ElseIf.
        For Each ctl As Control In parent.Controls
            Dim grid As AdvancedDataGridView.TreeGridView = TryCast(ctl, AdvancedDataGridView.TreeGridView)
            If grid IsNot Nothing Then
                Dim found As AdvancedDataGridView.TreeGridNode = FindTreeNodeByCellText(grid.Nodes, wanted)
                If found IsNot Nothing Then Return found
            ElseIf ctl.HasChildren Then
                ' Nested containers get the original key, which is trimmed again at each level
                ' before any grid is reached.
                Dim found As AdvancedDataGridView.TreeGridNode = FindTreeNodeByCellText(ctl, key)
                If found IsNot Nothing Then Return found
            End If
        Next
        Return Nothing
    End Function
    Private Function FindTreeNodeByCellText(ByVal nodes As AdvancedDataGridView.TreeGridNodeCollection, ByVal wanted As String) As AdvancedDataGridView.TreeGridNode
        ' The search is depth first and pre-order. Each node's own cells are checked before its
        ' children, so a matching parent is returned before any matching descendant.
        For Each node As AdvancedDataGridView.TreeGridNode In nodes
            For Each cell As DataGridViewCell In node.Cells
                ' Cells of every column are compared, not one key column, and each value goes
                ' through CStr and Trim. A cell holding the number 100 therefore matches the key
                ' "100".
                If cell.Value IsNot Nothing AndAlso Not IsDBNull(cell.Value) AndAlso CStr(cell.Value).Trim = wanted Then Return node
            Next
            ' The search goes down only when none of the node's own cells matched.
            Dim found As AdvancedDataGridView.TreeGridNode = FindTreeNodeByCellText(node.Nodes, wanted)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' FindRow, GetNode, FindNode, FindNodeByCode, FindnoteRow and FindTreeChildrenByElementName
    ''' all run the same whole-form search. They return the first node with any cell equal to the
    ''' trimmed key, or Nothing.
    ''' </summary>
    Private Function FindRow(ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, key)
    End Function
    Private Function GetNode(ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, key)
    End Function
    Private Function FindNode(ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, key)
    End Function
    Private Function FindNodeByCode(ByVal code As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, code)
    End Function
    Private Function FindnoteRow(ByVal note As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, note)
    End Function
    Private Function FindTreeChildrenByElementName(ByVal elementName As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, elementName)
    End Function

    ' Current-year and previous-year amounts of a row: cells col and col + 1 (0 when no row).
    Private Sub GetRowAmounts(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal col As Integer, ByRef amountCY As Double, ByRef amountPY As Double)
        ' Both outputs are reset first, so a missing node leaves the caller with 0 and 0 rather
        ' than its earlier values.
        amountCY = 0
        amountPY = 0
        If node Is Nothing Then Return
        ' The previous-year amount is read from the next column. With col 1 the cells read are 1
        ' and 2, which are the cells SetRowAmounts writes. A col at the last column makes col + 1
        ' fall outside the row's Cells.
        amountCY = CellAmount(node.Cells(col).Value)
        amountPY = CellAmount(node.Cells(col + 1).Value)
    End Sub
    ' Writes the two amounts into cells 1 and 2 of the row found by its key.
    Private Sub SetRowAmounts(ByVal key As String, ByVal amountCY As Double, ByVal amountPY As Double)
        ' A key with no matching row is ignored without notice, so nothing is written and no error
        ' is raised.
        Dim node As AdvancedDataGridView.TreeGridNode = FindRow(key)
        If node Is Nothing Then Return
        ' Both cells receive Double values, which replace whatever text they held before.
        node.Cells(1).Value = amountCY
        node.Cells(2).Value = amountPY
    End Sub
    Private Shared Function CellAmount(ByVal value As Object) As Double
        ' Nothing and DBNull count as 0.
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        ' Thousands commas are removed before parsing, because Val stops at the first comma.
        Dim s As String = CStr(value).Replace(",", "").Trim
        ' A bracketed amount is read as negative, so "(1,250.00)" becomes "(1250.00)" and then
        ' -1250.
        If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
        ' Val reads only the leading number and takes only the period as a decimal point. "12abc"
        ' gives 12, and text with no leading number gives 0.
        Return Val(s)
    End Function

    ' The named cell of the current row of the first grid on the form that has such a column.
    Private Function GetListCellValue(ByVal columnName As String) As String
        ' An empty string comes back when no grid has the column, when that grid has no current
        ' row, or when the cell is Nothing or DBNull.
        Dim v As Object = FindCurrentCellValue(Me, columnName)
        If v Is Nothing OrElse IsDBNull(v) Then Return ""
        Return CStr(v)
    End Function
    Private Function FindCurrentCellValue(ByVal parent As Control, ByVal columnName As String) As Object
        For Each ctl As Control In parent.Controls
            Dim grid As DataGridView = TryCast(ctl, DataGridView)
            If grid IsNot Nothing Then
                ' Only grids that have a current row and a column of that name qualify. A grid
                ' that does not qualify is skipped, and its child controls are not searched.
                If grid.CurrentRow IsNot Nothing AndAlso grid.Columns.Contains(columnName) Then Return grid.CurrentRow.Cells(columnName).Value
            ElseIf ctl.HasChildren Then
                Dim v As Object = FindCurrentCellValue(ctl, columnName)
                ' A nested search stops only on a value that is not Nothing. A matching grid
                ' inside a container whose current cell holds Nothing therefore lets the search go
                ' on to later controls.
                If v IsNot Nothing Then Return v
            End If
        Next
        Return Nothing
    End Function

    ' Index of the first combo-box column of a grid (-1 when none), and that column.
    Private Function GetSeleComboBoxColIndex(ByVal columns As DataGridViewColumnCollection) As Integer
        For Each c As DataGridViewColumn In columns
            ' Columns are checked in collection order, and the column's own Index is returned.
            ' That can differ from its displayed position.
            If TypeOf c Is DataGridViewComboBoxColumn Then Return c.Index
        Next
        Return -1
    End Function
    Private Function GetSeleComboBoxCol(ByVal index As Integer) As AdvancedDataGridView.TreeGridColumn
        ' The index is always checked against dgv_CurrentPeriod, whatever grid
        ' GetSeleComboBoxColIndex searched. An index of -1 or one past the end gives Nothing.
        If index < 0 OrElse index >= dgv_CurrentPeriod.Columns.Count Then Return Nothing
        ' TryCast gives Nothing when the column at that index is not a TreeGridColumn, so callers
        ' must check the result before using it.
        Return TryCast(dgv_CurrentPeriod.Columns(index), AdvancedDataGridView.TreeGridColumn)
    End Function

    ' --- members the callers show only by shape ------------------------------------------------
    ' The callers show no more than the call; their bodies stay empty and the values they hand
    ' back are the type's empty value.

    Private Sub BeforeAfterID(ByVal key As String, ByRef id1 As Integer, ByRef id2 As Integer)
    End Sub
    Private Sub GetBothKeys(ByVal key As String, ByRef key1 As Integer, ByRef key2 As Integer)
    End Sub
    Private Sub GetIDs(ByVal note As String, ByRef id1 As Integer, ByRef id2 As Integer)
    End Sub
    Private Sub GetAttachmentId(ByVal key As Object, ByRef id1 As Integer, ByRef id2 As Integer)
    End Sub
    Private Sub FindParentAccountName(ByRef name As String, ByRef id1 As Integer, ByRef id2 As Integer)
    End Sub
    Private Sub setMappingForTotals(ByVal key As String, ByRef parentId As Integer, ByRef parentTotalId As Integer)
    End Sub
    Private Function GetCurrentcolumn(ByVal relation As Object) As Integer
        Return 0
    End Function
    Private Function getRowFromAcc(ByVal relation As Object) As Integer
        Return 0
    End Function
    Private Function getsheetfromacc(ByVal relation As Object) As Integer
        Return 0
    End Function
    Private Function IsValidTagCell(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal cell As Object) As Boolean
        ' This only checks that a row and a cell were given, and it does not look at their
        ' contents.
        Return node IsNot Nothing AndAlso cell IsNot Nothing
    End Function
    Private Function GetTagAction() As Integer
        Return 0
    End Function
    Private Function CheckFlowRelationship() As Object
        Return Nothing
    End Function
    Private Function Format_Amount() As Boolean
        Return False
    End Function
    Private Function Calc_Year_IncreaseBusinessDevelopmentExpenses() As Boolean
        Return False
    End Function
    Private Function aasl() As Boolean
        Return False
    End Function
    Private Function aasn() As List(Of String)
        Return New List(Of String)
    End Function
    Private Function aaso() As Boolean
        Return False
    End Function
    Private Function aast(ByVal key As Object) As String
        Return ""
    End Function
    Private Sub aasv(ByVal key As Object)
    End Sub
    Private Function mos(ByVal key As Object) As Object
        Return Nothing
    End Function
    Private Function Validation() As Boolean
        Return True
    End Function
    Private Sub DeleteNodeTag(ByVal node As AdvancedDataGridView.TreeGridNode)
    End Sub
    Private Sub tag_xbrl(ByVal row As DataGridViewRow)
    End Sub
    Private Sub set_nodevalue(ByVal node As Object, ByVal value As String)
    End Sub
    Private Sub set_nodecalculation(ByVal node As Object, ByVal value As String)
    End Sub
    Private Sub SelectTaskNode(ByVal node As Object)
    End Sub
    Private Sub LoadAheadOfBalanceSheetNote(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal code As String)
    End Sub
    Private Sub LoadValueChildenNode(ByVal node As AdvancedDataGridView.TreeGridNode)
    End Sub
    Private Sub autoscrolltonodefromtextboxBS(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal cell As Object)
    End Sub
    Private Sub tagFill(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal cell As Object)
    End Sub
    Private Sub mov(ByVal node As AdvancedDataGridView.TreeGridNode)
    End Sub
    Private Sub mow(ByVal node As AdvancedDataGridView.TreeGridNode)
    End Sub
    Private Sub mou()
    End Sub

    ' Parent-row updates after an amount cell is edited.
    Private Sub mpc(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal prevValue As Double, ByVal instantValue As Double)
    End Sub
    Private Sub mpd(Optional ByVal node As AdvancedDataGridView.TreeGridNode = Nothing, Optional ByVal prevValue As Double = 0, Optional ByVal instantValue As Double = 0)
    End Sub
    Private Sub mpe(Optional ByVal node As AdvancedDataGridView.TreeGridNode = Nothing, Optional ByVal prevValue As Double = 0, Optional ByVal instantValue As Double = 0)
    End Sub
    Private Sub mpf(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal prevValue As Double, ByVal instantValue As Double)
    End Sub
    Private Sub mpg(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal prevValue As Double, ByVal instantValue As Double, ByVal baseValue As Double, ByVal compareValue As Double)
    End Sub
    Private Sub mph(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal prevValue As Double, ByVal instantValue As Double, ByVal baseValue As Double, ByVal compareValue As Double)
    End Sub

    ' Statement-row updates (equity, OCI, BSR ...) reached from tre_TransactionBS.
    Private Sub AddBSRElementNodes(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal currentAmount As Double, ByVal previousAmount As Double, ByVal startDate As Object, ByVal endDate As Object)
    End Sub
    Private Sub AddOCIRElementNodes(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal currentAmount As Double, ByVal previousAmount As Double, ByVal startDate As Object, ByVal endDate As Object)
    End Sub
    Private Sub AddChangeequityNodes(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal currentAmount As Double, ByVal previousAmount As Double, ByVal startDate As Object, ByVal endDate As Object, ByVal flag As Boolean)
    End Sub
    Private Sub AddChangeequityAdjustmentNodes(ByVal node As AdvancedDataGridView.TreeGridNode)
    End Sub
    Private Sub AddChangeequityOtherNodes(ByVal node As AdvancedDataGridView.TreeGridNode)
    End Sub
    Private Sub AddChangeequityFinanceNodes(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal currentAmount As Double, ByVal previousAmount As Double)
    End Sub
    Private Sub AddChangeequityReserveNodes(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal currentAmount As Double, ByVal previousAmount As Double)
    End Sub
    Private Sub AddChangeequityTransactionNodes(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal currentAmount As Double, ByVal previousAmount As Double)
    End Sub
    Private Sub Addiss_shares_OutstandingNodes(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal currentAmount As Double, ByVal previousAmount As Double)
    End Sub
    Private Sub UpdateNonControllingInterestNodes(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal currentAmount As Double, ByVal previousAmount As Double)
    End Sub
    Private Sub updateDivdNodes(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal currentAmount As Double, ByVal previousAmount As Double)
    End Sub

    ' Line amounts of the _Grd1_TrGrd1 statement.
    Private Sub RetrieveLine1_Amount(ByVal node As AdvancedDataGridView.TreeGridNode, ByRef valNow As Double, ByRef valFormer As Double, ByRef valNowLiab As Double, ByRef valFormerLiab As Double, ByRef opAmt As Boolean)
    End Sub
    Private Sub RetrieveLine2_Amount(ByVal node As AdvancedDataGridView.TreeGridNode, ByRef valNow As Double, ByRef valFormer As Double, ByRef valNowLiab As Double, ByRef valFormerLiab As Double)
    End Sub
    Private Sub RetrieveLine3_Amount(ByVal node As AdvancedDataGridView.TreeGridNode, ByRef valNow As Double, ByRef valFormer As Double, ByRef valNowLiab As Double, ByRef valFormerLiab As Double)
    End Sub
    Private Sub RetrieveLine4_Amount(ByVal node As AdvancedDataGridView.TreeGridNode, ByRef valNow As Double, ByRef valFormer As Double)
    End Sub
    Private Sub RetrieveLine6_Amount(ByVal node As AdvancedDataGridView.TreeGridNode, ByRef valNow As Double, ByRef valFormer As Double)
    End Sub
    Private Sub RetrieveLine7_Amount(ByVal node As AdvancedDataGridView.TreeGridNode, ByRef valNow As Double, ByRef valFormer As Double)
    End Sub
    Private Sub RetrieveLine7_Amount_Dnumber(ByVal node As AdvancedDataGridView.TreeGridNode, ByRef valNow As Double, ByRef valFormer As Double)
    End Sub

    ' Cell tagging from trv_financial.
    Private Sub TagCells(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal columnIndex As Double, ByVal rowIndex As Double, ByVal liRowIndex As Double, ByVal liColumnIndex As Double)
    End Sub
    Private Sub TagCellsPelterix_39(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal columnIndex As Double, ByVal rowIndex As Double, ByVal liRowIndex As Double, ByVal liColumnIndex As Double)
    End Sub
    Private Sub TagCellsPelterix_40b(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal columnIndex As Double, ByVal rowIndex As Double, ByVal liRowIndex As Double, ByVal liColumnIndex As Double)
    End Sub
    Private Sub TagCellsPelterix42(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal columnIndex As Double, ByVal rowIndex As Double)
    End Sub
    Private Sub TagCellsPelterix_43(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal columnIndex As Double, ByVal rowIndex As Double)
    End Sub
    Private Sub TagCellsPelterix_44(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal columnIndex As Double, ByVal rowIndex As Double)
    End Sub
    Private Sub TagCellsPelterix_46(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal columnIndex As Double, ByVal rowIndex As Double)
    End Sub

    ' Argument-less steps (loading, binding, refreshing, enabling and rule checks).
    Private Sub AddCellBordersIFApply() : End Sub
    Private Sub ApplyComboChanges() : End Sub
    Private Sub ApplyTagColors() : End Sub
    Private Sub BindData_BalanceSheet() : End Sub
    Private Sub BindData_CashFlow() : End Sub
    Private Sub BindData_ProfitandLoss() : End Sub
    Private Sub Condition_LiquidFin_Cols() : End Sub
    Private Sub Condition_TransDisagg() : End Sub
    Private Sub Condition_TransDisagg_LPASS() : End Sub
    Private Sub Condition_TransDisagg_OpLease() : End Sub
    Private Sub Condition_TransDisagg_PayReceGntee() : End Sub
    Private Sub Condition_TransDisagg_Remun() : End Sub
    Private Sub Condition_TransDisagg_Rules() : End Sub
    Private Sub condition_TransDisagg_receivable() : End Sub
    Private Sub ControlReport() : End Sub
    Private Sub EnableDisableDatagridBalshtContextView() : End Sub
    Private Sub EnableDisableDatagridBalshtNormalViews() : End Sub
    Private Sub EnableDisableDatagridPePPView() : End Sub
    Private Sub FillGrid() : End Sub
    Private Sub FillNextSheetElements() : End Sub
    Private Sub FillPreviousSheetElements() : End Sub
    Private Sub LoadDimentionList() : End Sub
    Private Sub LoadGroupsForPePP() : End Sub
    Private Sub LoadTag() : End Sub
    Private Sub Load_ParticularTree() : End Sub
    Private Sub LoadfileInWebBrowserControl() : End Sub
    Private Sub RearrangePEPPComboView() : End Sub
    Private Sub RefreshColumnTagStatus() : End Sub
    Private Sub RefreshGridView() : End Sub
    Private Sub Retrieve_TransDisagg_Amount() : End Sub
    Private Sub Retrieve_TransDisagg_DefinedBenPlan() : End Sub
    Private Sub Retrieve_TransDisagg_Gntee() : End Sub
    Private Sub Retrieve_TransDisagg_LPA() : End Sub
    Private Sub Retrieve_TransDisagg_OpLease() : End Sub
    Private Sub Retrieve_TransDisagg_PayAble() : End Sub
    Private Sub Retrieve_TransDisagg_Receivable() : End Sub
    Private Sub Retrieve_TransDisagg_Remun() : End Sub
    Private Sub RoundOffValues() : End Sub
    Private Sub RowsTagOrNot_SummaryDataWithDifference() : End Sub
    Private Sub SetButtonStatus() : End Sub
    Private Sub SetRowColor() : End Sub
    Private Sub SetTagTypeLbl() : End Sub
    Private Sub ShowLabelAndComment() : End Sub
    Private Sub ShowPePPGroupBox() : End Sub
    Private Sub UpdateAn_Year() : End Sub
    Private Sub UpdateTagValueInGrid() : End Sub
    Private Sub Update_FinancialTaggedData() : End Sub
    Private Sub Updatesummarytagdata() : End Sub
    Private Sub bindsavedData() : End Sub
    Private Sub changetxtColor() : End Sub
    Private Sub cm_save_Click_2() : End Sub
    Private Sub dx_aocftagging_SETAWAL() : End Sub
    Private Sub enable_menuitems() : End Sub
    Private Sub fillCmb_LocType() : End Sub
    Private Sub formatTreeGridView1BS() : End Sub
    Private Sub getTaggingData() : End Sub
    Private Sub m_f6() : End Sub
    Private Sub m_f8() : End Sub
    Private Sub mpk() : End Sub
    Private Sub mpl() : End Sub
    Private Sub mpm() : End Sub
    Private Sub mpp() : End Sub
    Private Sub mpq() : End Sub
    Private Sub msubLoadValue() : End Sub
    Private Sub seekNextLevel() : End Sub
    Private Sub setrowsareTagorNot() : End Sub
    Private Sub setsx() : End Sub

    ' --- hidden-name members reached with other argument forms than the event handlers of the
    ' same name (mop, moq, mor, moy, moz, mox, mpa, mpb) ---------------------------------------
    ' mop(code): the node of the form's tree grids holding that code.
    Private Function mop(ParamArray args() As Object) As Object
        ' Only a call with exactly one String argument searches the form's tree grids. mop("X")
        ' finds the row holding "X", while mop(5) or a call with two arguments gives Nothing.
        If args.Length = 1 AndAlso TypeOf args(0) Is String Then Return FindTreeNodeByCellText(Me, args(0))
        Return Nothing
    End Function
    Private Function moq(ParamArray args() As Object) As Object
        Return Nothing
    End Function
    Private Function mor(ParamArray args() As Object) As Object
        Return Nothing
    End Function
    Private Sub moy(ParamArray args() As Object)
    End Sub
    Private Sub moz(ParamArray args() As Object)
    End Sub
    Private Sub mox(ParamArray args() As Object)
    End Sub
    Private Sub mpa(ParamArray args() As Object)
    End Sub
    Private Sub mpb(ParamArray args() As Object)
    End Sub

    ' --- names of the deposit / investment tagging (TagSelectedCell) -------------------------
    ' Column positions and marker texts of the tagged tree are values the code hides: stand-ins.
    Private Const COL_ID_AMOUNT As Integer = 0
    Private Const COL_ID_AMOUNTUSD As Integer = 0
    Private Const COL_ID_CHECKINGACCOUNT As Integer = 0
    Private Const COL_ID_CURRENTACCOUNT As Integer = 0
    Private Const COL_ID_CURRENTACCOUNTOTHERBANKS As Integer = 0
    Private Const COL_ID_CURRENTACCOUNTOTHERS As Integer = 0
    Private Const COL_ID_DEPOSITFROMBANKS As Integer = 0
    Private Const COL_ID_DEPOSITLIABILITIES As Integer = 0
    Private Const COL_ID_FIXEDINCOMENAME As Integer = 0
    Private Const COL_ID_FIXEDINCOMEREPO As Integer = 0
    Private Const COL_ID_FXSWAPNAME As Integer = 0
    Private Const COL_ID_OTHERDEPOSIT As Integer = 0
    Private Const COL_ID_PROFITRATESWAP As Integer = 0
    Private Const COL_ID_PRSFIXEDFLOATINGNAME As Integer = 0
    Private Const COL_ID_PRSFLOATINGFIXEDNAME As Integer = 0
    Private Const COL_ID_SAVINGACCOUNT As Integer = 0
    Private Const COL_ID_SKIPGROUP As Integer = 0
    Private Const COL_ID_SUBTOTALGROUP As Integer = 0
    Private Const COL_ID_SUKUKAFSLIABILITIES As Integer = 0
    Private Const COL_ID_SUKUKFVASSETS As Integer = 0
    Private Const COL_ID_SUKUKFVASSETSNAME As Integer = 0
    Private Const COL_ID_SUKUKFVLIABILITIES As Integer = 0
    Private Const COL_ID_SUKUKINVESTMENT As Integer = 0
    Private Const COL_ID_SUKUKREPOCODE As Integer = 0
    Private Const COL_ID_SUKUKREPONAME As Integer = 0
    Private Const COL_ID_SUMCURRENT As Integer = 0
    Private Const COL_ID_SUMCURRENTUSD As Integer = 0
    Private Const COL_ID_TIMEDEPOSIT As Integer = 0
    Private Const COL_ID_TOTALGROUP As Integer = 0
    Private Const FS_AFS_LIABILTY As String = ""
    Private Const FS_DEPOSIT_CHECKING_ACCOUNT As String = ""
    Private Const FS_DEPOSIT_CURRENT_ACCOUNT As String = ""
    Private Const FS_DEPOSIT_CURRENT_ACCOUNT_FROM_OTHER_BANKS As String = ""
    Private Const FS_DEPOSIT_CURRENT_ACCOUNT_OTHERS As String = ""
    Private Const FS_DEPOSIT_LIABILITIES As String = ""
    Private Const FS_DEPOSIT_LIABILITIES_DEPOSIT_FROM_BANKS As String = ""
    Private Const FS_DEPOSIT_OTHER_DEPOSIT As String = ""
    Private Const FS_DEPOSIT_SAVING_ACCOUNT As String = ""
    Private Const FS_DEPOSIT_TIME_DEPOSIT As String = ""
    Private Const FS_FIXED_INCOME_INVESTMENT_NAME_SUB As String = ""
    Private Const FS_FIXED_INCOME_INVESTMENT_WITH_REPO As String = ""
    Private Const FS_FX_SWAP_WITH_SELLING_RECEIVED_CONTRACTS_NAME As String = ""
    Private Const FS_PROFIT_RATE_SWAP_PAY_FIXED_RECEIVE_FLOATING_NAME As String = ""
    Private Const FS_PROFIT_RATE_SWAP_PAY_FLOATING_RECEIVE_FIXED_NAME As String = ""
    Private Const FS_PROFIT_RATE_SWAP_WITH_SELLING_RECEIVED_CONTRACTS As String = ""
    Private Const FS_SUKUK_INVESTMENT As String = ""
    Private Const FS_SUKUK_INVESTMENT_AVAILABLE_FOR_SALE_LIABILITIES As String = ""
    Private Const FS_SUKUK_INVESTMENT_FAIR_VALUE_ASSETS As String = ""
    Private Const FS_SUKUK_INVESTMENT_FAIR_VALUE_ASSETS_NAME As String = ""
    Private Const FS_SUKUK_INVESTMENT_FAIR_VALUE_LIABILITIES As String = ""
    Private Const FS_SUKUK_INVESTMENT_SECURED_WITH_REPO_CONTRACTS_CODE As String = ""
    Private Const FS_SUKUK_INVESTMENT_SECURED_WITH_REPO_CONTRACTS_NAME As String = ""
    Private Const MsgYesNoDeleteTagging As String = ""
    Private Const FORM_NAME As String = ""
    ' Group codes that total, sub-total or are skipped (hidden lists; stay empty).
    Private lstTotalGroups As New List(Of String)
    Private lstSubTotalGroups As New List(Of String)
    Private lstSkipGroups As New List(Of String)
    ' 0: several textboxes show the tags, otherwise one.
    Private intTextboxMode As Integer
    ' Where the tag menu was last opened.
    Private intMenuX As Integer
    Private intMenuY As Integer
    Friend NotInheritable Class modListTagType
        Public Const tagtypedetail As String = ""
    End Class
    Friend Enum EnumMode
        Delete = 3
    End Enum
    Private Function FixNullDBNull(ByVal value As Object) As String
        ' Unlike StringEnum.toMyString, this keeps surrounding spaces, and only Nothing and DBNull
        ' become empty text.
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function
    ' The number in a cell: Nothing, DBNull and non-numbers give 0.
    Private Function FixNumDBNull(ByVal value As Object, Optional ByVal kind As String = "Double") As Double
        ' The kind argument is ignored, and the result is always a Double.
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Dim d As Double
        ' Commas are removed and Double.TryParse then uses its default styles, so "1,234.5" gives
        ' 1234.5. Parentheses are not accepted, so "(50)" gives 0 here, while CellAmount turns it
        ' into -50.
        If Double.TryParse(CStr(value).Replace(",", ""), d) Then Return d
        Return 0
    End Function
    ' Saves the tag entity that FillTagEntity filled; a failed save shows the database error.
    Private Function SaveTagging() As Boolean
        ' A fresh exception object for each save keeps an earlier error from being shown again.
        ' FillTagEntity has to have filled objFinancialTagBLL.Data_finTag before this runs.
        objException = BrasatiaException.BrasatiaException.getNewObject()
        ' Insert gets the company id from CLSCompny.c_CompId. Its Boolean result decides between
        ' returning True and showing the error.
        If objFinancialTagBLL.Insert(objException, CLSCompny.c_CompId) Then Return True
        ' The database error is shown under the FORM_NAME caption, and False is returned so the
        ' caller can skip reloading.
        MessageBox.Show(objException.DatabaseError, FORM_NAME, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return False
    End Function
    ' The tag of one figure of the tree: its name, amount and form type and the element given, for
    ' the year chosen (FlagN1 1 keeps it); a figure already tagged keeps its row, so a second save updates it.
    Private Sub FillTagEntity(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal cell As Object)
        ' The tag row is found by account name (cell 0) and form type (cell 3), the layout
        ' FillTreeGrid builds. Both values go through q, so an apostrophe in a name keeps the
        ' filter valid.
        Dim tags() As DataRow = dsFinancialData.Tables(LibFinancialDetails).Select("AccountName = " & q(NullToString(node.Cells(0).Value)) & " AND FrmType = " & q(NullToString(node.Cells(3).Value)))
        With objFinancialTagBLL.Data_finTag
            ' With no saved tag the ID is 0. When several rows match, only the first one's ID is
            ' used.
            .ID = If(tags.Length > 0, CInt(tags(0)("ID")), 0)
            .AccountName = NullToString(node.Cells(0).Value)
            ' Cell 1 holds the figure's amount as FillTreeGrid placed it.
            .Amount = ParseAmount(node.Cells(1).Value)
            .FrmType = NullToString(node.Cells(3).Value)
            ' The element name comes from the cell argument, which btn_Ok_Click fills with the tag
            ' box text. It is trimmed here, so surrounding spaces are never saved.
            .ElementName = NullToString(cell).Trim
            .FYear = CurrentYear
            .FlagN1 = 1
        End With
        ' AddfinTag runs only after every field of Data_finTag is set, and SaveTagging then
        ' inserts what it added.
        objFinancialTagBLL.AddfinTag()
    End Sub
    Private Sub FillDeleteTagEntity(ByVal cell As Object)
    End Sub
    Private Sub UpdateGroupTotal(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal sum As Double, ByVal sumUSD As Double, Optional ByVal amount As Double = 0, Optional ByVal amountUSD As Double = 0)
    End Sub
    Private Sub UpdateSubGroupTotal(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal sum As Double, ByVal sumUSD As Double, Optional ByVal amount As Double = 0, Optional ByVal amountUSD As Double = 0)
    End Sub
    Private Sub UpdateParentTotal(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal sum As Double, ByVal sumUSD As Double, Optional ByVal amount As Double = 0, Optional ByVal amountUSD As Double = 0)
    End Sub
    Private Sub UpdateCurrentAccountTotal(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal sum As Double, ByVal sumUSD As Double)
    End Sub
    Private Sub UpdateSavingAccountTotal(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal sum As Double, ByVal sumUSD As Double)
    End Sub
    Private Sub UpdateDepositTotal(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal sum As Double, ByVal sumUSD As Double)
    End Sub
    Private Sub UpdateOtherBanksTotal(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal sum As Double, ByVal sumUSD As Double)
    End Sub
    Private Sub UpdateSukukTotal(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal sum As Double, ByVal sumUSD As Double)
    End Sub
    Private Sub UpdateFixedIncomeTotal(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal sum As Double, ByVal sumUSD As Double)
    End Sub
    Private Sub UpdateRepoContracts(ByVal node As AdvancedDataGridView.TreeGridNode)
    End Sub
    Private Sub UpdateSwapContracts(ByVal node As AdvancedDataGridView.TreeGridNode)
    End Sub
    Private Sub RefreshTaggedGrid() : End Sub
    Private Sub LoadDetailTagNames() : End Sub
    Private Sub LoadDetailTagValues() : End Sub
    Private Sub LoadDetailTagContexts() : End Sub
    Private Sub LoadDetailTagUnits() : End Sub
    Private Sub LoadDetailTagSummary() : End Sub
    Private Sub LoadMultipleTextboxTags() : End Sub
    Private Sub LoadSingleTextboxTags() : End Sub

    ' --- loading (Load starts BackgroundWorker1) and the tag box ----------------------------------
    ' The loaders fill the screen's controls, so the worker hands LoadAllData to the screen's thread.
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Invoke runs LoadAllData on the screen's thread and blocks the worker until it finishes.
        ' The loading therefore happens on the UI thread, and the worker only starts it.
        Me.Invoke(New MethodInvoker(AddressOf LoadAllData))
    End Sub
    ' The company's tags for the year chosen (FinancialTag).
    Private Sub LoadTagDetails()
        ' This replaces dsFinancialData as a whole. FillTreeGrid and FillTagEntity both select
        ' saved tags from it through LibFinancialDetails, so it has to be loaded before either
        ' runs.
        dsFinancialData = New W23ACBLL.FinancialTag_BLL().GetData_Compare(CurrentYear, CompanyID)
    End Sub
    ' The company's financial figures for the year chosen, of every form type (Financial_Parameters).
    Private Sub LoadFinancialDetails()
        ' The form type "AOC-4" is fixed here. FillTreeGrid reads the result's "SpecifyBreif"
        ' table, so this must run before the tree is built.
        mds_ds = New W23ACBLL.FinancialParameter_BLL().GetData("AOC-4", CurrentYear, CompanyID)
    End Sub
    ' One branch per form type, under it one row per figure: name, amount, the tag saved for it
    ' and (hidden) the form type.
    Private Sub FillTreeGrid()
        ' Clearing first means a rebuild after a save replaces the rows instead of adding a second
        ' copy of them.
        dgr_ThoMo.Nodes.Clear()
        ' Each distinct FlagC2 value gets one branch, in the order it is first seen. Rows ("Cash",
        ' BS), ("Rent", PL) and ("Bank", BS) give a BS branch holding Cash and Bank, and a PL
        ' branch holding Rent.
        Dim groups As New Dictionary(Of String, AdvancedDataGridView.TreeGridNode)
        For Each row As DataRow In mds_ds.Tables("SpecifyBreif").Rows
            Dim frmType As String = NullToString(row("FlagC2"))
            ' The branch row has only the form type, in its first cell.
            If Not groups.ContainsKey(frmType) Then groups(frmType) = dgr_ThoMo.Nodes.Add(frmType)
            ' Each figure is matched to its saved tag by name and form type, the same filter
            ' FillTagEntity uses, so a figure shows the tag it will update.
            Dim tags() As DataRow = dsFinancialData.Tables(LibFinancialDetails).Select("AccountName = " & q(NullToString(row("TagName"))) & " AND FrmType = " & q(frmType))
            ' The cells are laid out as 0 name, 1 amount, 2 saved element name (or empty text) and
            ' 3 form type. FillTagEntity reads cells 0, 1 and 3 by these positions.
            groups(frmType).Nodes.Add(row("TagName"), row("Amount"), If(tags.Length > 0, tags(0)("ElementName"), ""), frmType)
        Next
        For Each group As AdvancedDataGridView.TreeGridNode In groups.Values
            ' Branches are expanded only after all their rows are added, so every figure is
            ' visible once loading ends.
            group.Expand()
        Next
    End Sub
    ' The sheet shows the document stored for this screen and the year chosen (CmTxDo), if any.
    Private Sub LoadExcelData()
        ' The document is looked up by this screen's Name, the chosen year and the company, and
        ' read from the table "CmTxDo".
        Dim docs As DataTable = New W23ACBLL.WordDocMaster_BLL().GetData(Me.Name, CurrentYear, CompanyID).Tables("CmTxDo")
        ' With no table, no row or a DBNull document, the sheet keeps whatever it already showed.
        If docs IsNot Nothing AndAlso docs.Rows.Count > 0 AndAlso Not IsDBNull(docs.Rows(0)("Document")) Then
            ' Only the first row is used, and its bytes are decoded as UTF-8 into the sheet's
            ' XMLData. DirectCast throws if the column does not hold a Byte array.
            Spreadsheet_ThuyetMinh.XMLData = System.Text.Encoding.UTF8.GetString(DirectCast(docs.Rows(0)("Document"), Byte()))
        End If
    End Sub
    ' Ok beside the tag box saves the tag typed for the figure chosen in the tree and reads the tree again.
    Private Sub btn_Ok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Ok.Click
        ' Nothing happens when no node is current or when the current node has no Parent.
        If dgr_ThoMo.CurrentNode Is Nothing OrElse dgr_ThoMo.CurrentNode.Parent Is Nothing Then Exit Sub
        ' FillTagEntity and SaveTagging both work through objFinancialTagBLL, so the new BLL
        ' object has to be made before either of them is called.
        objFinancialTagBLL = New W23ACBLL.FinancialTag_BLL
        FillTagEntity(dgr_ThoMo.CurrentNode, WebTextBox1.Text)
        ' The screen reloads only after a successful insert. On failure SaveTagging has already
        ' shown the database error, and the tree keeps what the user saw.
        If SaveTagging() Then LoadAllData()
    End Sub
End Class
