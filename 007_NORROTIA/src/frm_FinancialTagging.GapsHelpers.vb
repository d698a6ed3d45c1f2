' Members that the pieces of frm_FinancialTagging use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_FinancialTagging
    ''' <summary>
    ''' Shared fields hold one value for the whole run, read and written by every instance of the
    ''' form. A field with no initializer starts as Nothing. CStr of Nothing gives "", and Nothing
    ''' used where a number is wanted counts as 0.
    ''' </summary>
    Friend NotInheritable Class e_admin
        Public Shared cellcolumnname As Object = "C"
        Public Shared SHEETINDEX As Object = "S"
        Public Shared openingbract As Object
        Public Shared replacenegationsign As Object
        Public Shared ConversionUnit As Object
        Public Shared commanFromat2 As Object = "."
        Public Shared startfourdigit As Object
        Public Shared starttwodigit As Object
        Public Shared todefault As Object
        Public Shared tendefault As Object
        Public Shared startindex As Object
        Public Shared tenDefault2 As Object
        Public Shared t1 As Object = 1
        Public Shared CELLID As Object = "R"
        Public Shared colorcheck As Object
        Public Shared defaultaccountheadpresentlimit As Object
        Public Shared accountheadMissing As Object
        Public Shared DirectoryName As Object
        Public Shared SelectFile As Object
        Public Shared FilterOption As Object
        ' The separator before a picked file's name: the paths the Open dialog gives here use this machine's.
        Public Shared filenamestartindex As Object = IO.Path.DirectorySeparatorChar
        Public Shared TableName_WordDocMaster As Object = "CmTxDo"
        Public Shared MessageBoxHeading As Object
        Public Shared MessageSelectExcelFile As Object
        Public Shared novalue As Object = 0
        Public Shared FileName As Object = "DocName"
        ''' <summary>
        ''' The extension is lower-case with its leading dot. ExcelFile.ToUpper below holds the same
        ''' extension in capitals.
        ''' </summary>
        Public Shared ExcelExtension As Object = ".xls"
        ''' <summary>
        ''' This is a single backslash, the Windows path separator. filenamestartindex, by contrast,
        ''' takes the separator of the machine running the code.
        ''' </summary>
        Public Shared DocumentFolder As Object = "\"
        Public Shared documentIndex As Object = "Document"
        Public Shared IndexNumber As Object = "ID"
        Public Shared DefaultIndexValue As Object = 0
        ''' <summary>
        ''' The nested classes let callers write e_admin.ExcelFile.ToUpper or
        ''' e_admin.PDFFIle.ToUpper. Each holds one upper-case extension with its dot.
        ''' </summary>
        Public NotInheritable Class ExcelFile
            Public Shared ToUpper As Object = ".XLS"
        End Class
        Public NotInheritable Class PDFFIle
            Public Shared ToUpper As Object = ".PDF"
        End Class
    End Class
    ''' <summary>
    ''' Only args(0) is read and further arguments are ignored. CStr formats numbers with the
    ''' current culture, so 12.5 gives "12,5" under a culture whose decimal mark is a comma. Spaces
    ''' inside or around the text are kept as they are.
    ''' </summary>
    Friend Function clear_space(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    ''' <summary>
    ''' These are shared Object fields with no initializer. Each reads as Nothing until some code
    ''' assigns it, and the value set is then seen by every instance of the form.
    ''' </summary>
    Friend NotInheritable Class colIndex
        Public Shared prevYearValue As Object
        Public Shared currentYearValue As Object
        Public Shared costCode As Object
    End Class
    Friend NotInheritable Class WV
        Public Shared Function getFormatedEmptyAmount(ParamArray args() As Object) As Double
            ' Number in a value: Nothing, DBNull and blank give 0; thousands separators are dropped and
            ' an amount in brackets is negative.
            If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
            ' Commas are removed before the trim, so "1,234.50" becomes "1234.50" and Val reads
            ' 1234.5. Val drops whatever follows the number, so "12 kg" gives 12 and "abc" gives
            ' 0.
            Dim s As String = CStr(args(0)).Replace(",", "").Trim
            ' Only a value wrapped in brackets at both ends counts as negative. "(2000)" gives
            ' -2000, while "(2000" keeps its bracket, which Val cannot read, so it gives 0.
            If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
            Return Val(s)
        End Function
        ''' <summary>
        ''' Checker(x) gives x back unchanged and Checker() gives Nothing. No check is made on the
        ''' value.
        ''' </summary>
        Public Shared Function Checker(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function aq(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend NotInheritable Class c
        Public Shared Col_Amount As Object
        Public Shared Col_ClosingBalance As Object
        Public Shared Col_Element_Name As Object
        Public Shared Col_DuplicateValue As Object
    End Class
    ''' <summary>
    ''' jbn(node) gives the same node object back. A result handed on to jbo is therefore a tree
    ''' node only when the argument was one; otherwise jbo returns zeros.
    ''' </summary>
    Friend Function jbn(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend NotInheritable Class CEnvi
        ''' <summary>
        ''' Val ignores spaces between digits, so "1 000" gives 1000. A number written with a
        ''' decimal comma, such as "2,5", loses its comma and reads as 25.
        ''' </summary>
        Public Shared Function convtoNumeric(ParamArray args() As Object) As Double
            ' Number in a value: Nothing, DBNull and blank give 0; thousands separators are dropped and
            ' an amount in brackets is negative.
            If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
            Dim s As String = CStr(args(0)).Replace(",", "").Trim
            If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
            Return Val(s)
        End Function
        ''' <summary>
        ''' FillTagValues and the double-click handler build their Select filters with this. An
        ''' element name "it's" becomes "it''s", which the filter reads back as the single quote it
        ''' was.
        ''' </summary>
        Public Shared Function convSingleQuat(ParamArray args() As Object) As String
            ' Text with each single quote doubled, for a filter or SQL literal.
            If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
            Return CStr(args(0)).Replace("'", "''")
        End Function
        ''' <summary>
        ''' A Boolean True gives "True", and a Date gives its text in the current culture. No
        ''' trimming is done.
        ''' </summary>
        Public Shared Function GetValueFromNormal(ParamArray args() As Object) As String
            ' Text of a value: Nothing and DBNull give "".
            If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
            Return CStr(args(0))
        End Function
    End Class
    ' The node of the form's tree grids whose cell text equals the key (first match), or Nothing.
    Friend Function GetChildNodeByName(ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, key)
    End Function
    ''' <summary>
    ''' Both fields start as Nothing. Joined into a text with &amp;, a field that is still Nothing
    ''' adds nothing to the text.
    ''' </summary>
    Friend NotInheritable Class gConst
        Public Shared Quote As Object
        Public Shared Equal_To As Object
    End Class
    Friend NotInheritable Class CommonBLL
        ''' <summary>
        ''' The result is a Double, not a Decimal. "0.1" is read by Val as the Double nearest to
        ''' 0.1.
        ''' </summary>
        Public Shared Function GetDecimalValue(ParamArray args() As Object) As Double
            ' Number in a value: Nothing, DBNull and blank give 0; thousands separators are dropped and
            ' an amount in brackets is negative.
            If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
            Dim s As String = CStr(args(0)).Replace(",", "").Trim
            If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
            Return Val(s)
        End Function
        ' A grid cell value as stored: Nothing and DBNull give "".
        Public Shared Function DatabaseValue(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return CStr(value)
        End Function
        ''' <summary>
        ''' SQLValue(x) gives x unchanged, with no quoting or escaping. The quote-doubling helpers
        ''' such as EscapeFilterValue do that work.
        ''' </summary>
        Public Shared Function SQLValue(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    ''' <summary>
    ''' The double-click handler reads the sheet's active cell through this. A cell showing
    ''' "(1,250)" is stored as the tag amount -1250, and an empty cell as 0.
    ''' </summary>
    Friend Function get_DoubleValue(ParamArray args() As Object) As Double
        ' Number in a value: Nothing, DBNull and blank give 0; thousands separators are dropped and
        ' an amount in brackets is negative.
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
        Dim s As String = CStr(args(0)).Replace(",", "").Trim
        If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
        Return Val(s)
    End Function
    Friend NotInheritable Class GridColumnCode
        Public Shared xbrlAmountTwo As Object
        Public Shared xbrlqName1 As Object
        Public Shared xbrlAmountone As Object
        Public Shared xbrlxbrlqName As Object
    End Class
    ''' <summary>
    ''' Val accepts an exponent, so "1.5E3" gives 1500. A value in brackets with a comma, such as
    ''' "(3,000)", gives -3000.
    ''' </summary>
    Friend Function aeconvert(ParamArray args() As Object) As Double
        ' Number in a value: Nothing, DBNull and blank give 0; thousands separators are dropped and
        ' an amount in brackets is negative.
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
        Dim s As String = CStr(args(0)).Replace(",", "").Trim
        If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
        Return Val(s)
    End Function
    ''' <summary>
    ''' No trimming or validation is done, so "  abc " comes back exactly as typed, spaces included.
    ''' </summary>
    Friend Function StringEnteredByUser(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    Friend Function ReturnStringFromNullString(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    ''' <summary>
    ''' A value that is already numeric is turned into text by CStr first. Under a culture whose
    ''' decimal mark is a comma, 1.5 becomes "1,5"; the comma is then removed and Val reads 15.
    ''' </summary>
    Friend Function cellValue(ParamArray args() As Object) As Double
        ' Number in a value: Nothing, DBNull and blank give 0; thousands separators are dropped and
        ' an amount in brackets is negative.
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
        Dim s As String = CStr(args(0)).Replace(",", "").Trim
        If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
        Return Val(s)
    End Function
    Friend NotInheritable Class ClsStr
        Public Shared Function ReturnNumber(ParamArray args() As Object) As Double
            ' Number in a value: Nothing, DBNull and blank give 0; thousands separators are dropped and
            ' an amount in brackets is negative.
            If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
            Dim s As String = CStr(args(0)).Replace(",", "").Trim
            If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
            Return Val(s)
        End Function
    End Class
    Friend FinancialTaggingTable As Object
    ''' <summary>
    ''' GetColumnsTag(a, b) gives a. The second and later arguments are never read.
    ''' </summary>
    Friend Function GetColumnsTag(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend StrColumn_TagCode As Object
    Friend COLUMN_LABEL As Object
    Friend FinancialTaggingColname_OriginalYear As Object
    Friend COL_MAPELEMENTNAME As Object
    ''' <summary>
    ''' There are nine shared column holders, and each stays Nothing until assigned. Being Shared,
    ''' an assignment made from one form instance is seen by all instances.
    ''' </summary>
    Friend NotInheritable Class C_GCOL
        Public Shared Col_D As Object
        Public Shared Col_O As Object
        Public Shared Col_K As Object
        Public Shared Col_C As Object
        Public Shared Col_G As Object
        Public Shared Col_E As Object
        Public Shared Col_H As Object
        Public Shared Col_J As Object
        Public Shared Col_I As Object
    End Class
    Friend FinancialTaggingColname_Amount As Object
    ''' <summary>
    ''' Zero and One are Shared fields, not constants. An assignment anywhere changes them for every
    ''' later reader in every instance.
    ''' </summary>
    Friend NotInheritable Class WINFORMS
        Public Shared Zero As Integer = 0
        Public Shared One As Integer = 1
    End Class
    ''' <summary>
    ''' Blank input gives 0: "   " trims to "", which Val reads as 0. A plain "-42" keeps its sign
    ''' through Val.
    ''' </summary>
    Friend Function AmountField(ParamArray args() As Object) As Double
        ' Number in a value: Nothing, DBNull and blank give 0; thousands separators are dropped and
        ' an amount in brackets is negative.
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
        Dim s As String = CStr(args(0)).Replace(",", "").Trim
        If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
        Return Val(s)
    End Function
    ''' <summary>
    ''' These are plain Integer fields. NONE reads 0 and THREE reads 3 until something assigns a new
    ''' value.
    ''' </summary>
    Friend NotInheritable Class FVT
        Public Shared NONE As Integer = 0
        Public Shared THREE As Integer = 3
    End Class
    ''' <summary>
    ''' Nesting lets callers write WIA_Common.clsString.GetString(value). Both helpers take exactly
    ''' one argument.
    ''' </summary>
    Friend NotInheritable Class WIA_Common
        Public NotInheritable Class clsString
            ' A cell value as text: Nothing and DBNull give "".
            Public Shared Function GetString(ByVal value As Object) As String
                If value Is Nothing OrElse IsDBNull(value) Then Return ""
                Return CStr(value)
            End Function
            ' A text put between quotes in a filter or SQL literal: each quote doubled.
            Public Shared Function CStrSql(ByVal value As Object) As String
                If value Is Nothing OrElse IsDBNull(value) Then Return ""
                Return CStr(value).Replace("'", "''")
            End Function
        End Class
    End Class
    Friend mPrviousYear As Object
    Friend mCurrentYear As Object
    Friend NotInheritable Class tConstant
        Public Shared tElementInserted As Object
        Public Shared tAccountKey As Object
        Public Shared tElementName As Object
        Public Shared tAccountID As Object
        Public Shared tFinTag_FlagN2N1 As Object
        Public Shared tFinTag_TaxonomyID As Object
    End Class
    Friend CF2_COL As Object
    Friend CF1_COL As Object
    ''' <summary>
    ''' This is a field, not a Const, so it cannot initialise a Const. Any code in the program can
    ''' change it, and all later readers then see the new value.
    ''' </summary>
    Friend Integer_0 As Integer = 0
    ' The node of the form's tree grids whose cell text equals the key (first match), or Nothing.
    Friend Function get_SelectedRowNode(ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, key)
    End Function
    ' The node of the form's tree grids whose cell text equals the key (first match), or Nothing.
    Friend Function FindNodeNew(ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, key)
    End Function
    Friend Function get_SelectedRoleName(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ''' <summary>
    ''' Signs inside the brackets combine: "(-5)" gives -(-5), which is 5. "()" leaves an empty
    ''' text, which gives 0.
    ''' </summary>
    Friend Function getformatedamount(ParamArray args() As Object) As Double
        ' Number in a value: Nothing, DBNull and blank give 0; thousands separators are dropped and
        ' an amount in brackets is negative.
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
        Dim s As String = CStr(args(0)).Replace(",", "").Trim
        If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
        Return Val(s)
    End Function
    ' The node of the form's tree grids whose cell text equals the key (first match), or Nothing.
    Friend Function AccessNodeFromHierarchy(ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, key)
    End Function
    ''' <summary>
    ''' Val keeps a leading minus, so "-1,000" gives -1000. A trailing minus, as in "1000-", is
    ''' dropped by Val and gives 1000.
    ''' </summary>
    Friend Function TakeNumberValue(ParamArray args() As Object) As Double
        ' Number in a value: Nothing, DBNull and blank give 0; thousands separators are dropped and
        ' an amount in brackets is negative.
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
        Dim s As String = CStr(args(0)).Replace(",", "").Trim
        If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
        Return Val(s)
    End Function
    Friend NotInheritable Class ModuleValue
        Public Shared FALSE_VALUE As Object
        Public Shared TRUE_VALUE As Object
        Public Shared CONST_DURATION As Object
    End Class
    Friend Function ConvertValue(ParamArray args() As Object) As Object
        ' Value converted to the kind the second argument names ("String"/"c" for text, else a
        ' number); Nothing and DBNull give "" or 0.
        Dim value As Object = If(args.Length > 0, args(0), Nothing)
        ' The kind is trimmed and lower-cased, so "String", " C " and "TEXT" all select text. With
        ' no second argument, or with Nothing, the kind defaults to text.
        Dim kind As String = If(args.Length > 1 AndAlso args(1) IsNot Nothing, CStr(args(1)), "String").Trim.ToLower
        Dim asText As Boolean = (kind = "string" OrElse kind = "c" OrElse kind = "str" OrElse kind = "text")
        If value Is Nothing OrElse IsDBNull(value) Then Return If(asText, CObj(""), CObj(0))
        If asText Then Return CStr(value)
        ' A Date asked for as a number is handed back unchanged instead of being passed through
        ' Val.
        If TypeOf value Is Date Then Return value
        ' Any other kind, such as "Double" or "Integer", gives a Double from Val after the commas
        ' are dropped. ConvertValue("1,200", "Integer") gives 1200.0. Brackets are not read as
        ' negative here, so "(5)" gives 0.
        Return Val(CStr(value).Replace(",", ""))
    End Function
    ' The node of the form's tree grids whose cell text equals the key (first match), or Nothing.
    Friend Function RefereceParentNode(ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, key)
    End Function
    ''' <summary>
    ''' ParamArray arguments are always passed by value, so this call cannot hand results back
    ''' through its arguments. Variables a caller passes in are unchanged afterwards.
    ''' </summary>
    Friend Sub jbq(ParamArray args() As Object)
    End Sub
    Friend Col_ElementName4 As Object
    ' The node of the form's tree grids whose cell text equals the key (first match), or Nothing.
    Friend Function Get_NodeFromGuid(ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, key)
    End Function
    ''' <summary>
    ''' The sign is kept here, whereas fUnSignAmount_CSV drops it. "(300)" gives -300 here and 300
    ''' there.
    ''' </summary>
    Friend Function fSignAmount_CSV(ParamArray args() As Object) As Double
        ' Number in a value: Nothing, DBNull and blank give 0; thousands separators are dropped and
        ' an amount in brackets is negative.
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
        Dim s As String = CStr(args(0)).Replace(",", "").Trim
        If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
        Return Val(s)
    End Function
    Friend Function aari(ParamArray args() As Object) As Double
        ' Number in a value: Nothing, DBNull and blank give 0; thousands separators are dropped and
        ' an amount in brackets is negative.
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
        Dim s As String = CStr(args(0)).Replace(",", "").Trim
        If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
        Return Val(s)
    End Function
    Friend Function FieldValue(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ' The node of the form's tree grids whose cell text equals the key (first match), or Nothing.
    Friend Function FinancialTag_ExistRow(ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, key)
    End Function
    Friend Function xmlNodeText(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    Friend ELEMENTNAME_COL As Object
    Friend typeDouble As Object
    ''' <summary>
    ''' Only the first argument is escaped, and each single quote is doubled. "rock'n'roll" becomes
    ''' "rock''n''roll", and the caller supplies the quotes around it.
    ''' </summary>
    Friend Function EscapeQuote(ParamArray args() As Object) As String
        ' Text with each single quote doubled, for a filter or SQL literal.
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0)).Replace("'", "''")
    End Function
    Friend mColHiddenElementName As Object
    Friend NotInheritable Class clsCommon
        Public Shared Function getString(ParamArray args() As Object) As String
            ' Text of a value: Nothing and DBNull give "".
            If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
            Return CStr(args(0))
        End Function
        ' The whole file, read into memory.
        Public Shared Function ReadFile(ByVal fi As System.IO.FileInfo) As Byte()
            Return System.IO.File.ReadAllBytes(fi.FullName)
        End Function
        ' The file's full path.
        Public Shared Function getFilePath(ByVal fi As System.IO.FileInfo) As String
            Return fi.FullName
        End Function
    End Class
    Friend Col_Amt0 As Object
    Friend Col_Amt1 As Object
    Friend NotInheritable Class C_TN
        Public Shared tn_Financial_Tagging As Object
    End Class
    ''' <summary>
    ''' All commas go, whatever their grouping, so "12,34,567" reads as 1234567 and "(12,34,567)" as
    ''' -1234567.
    ''' </summary>
    Friend Function RemoveTSep(ParamArray args() As Object) As Double
        ' Number in a value: Nothing, DBNull and blank give 0; thousands separators are dropped and
        ' an amount in brackets is negative.
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
        Dim s As String = CStr(args(0)).Replace(",", "").Trim
        If s.StartsWith("(") AndAlso s.EndsWith(")") Then Return -Val(s.Substring(1, s.Length - 2))
        Return Val(s)
    End Function
    ' The node of the form's tree grids whose cell text equals the key (first match), or Nothing.
    Friend Function GetNodeByElementName(ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, key)
    End Function
    Friend Function ReturnEmptyStrIfNull1(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    Friend TTagData As Object
    ''' <summary>
    ''' These are Integer fields holding 1 and 0, not constants, so any code in the program can
    ''' change them.
    ''' </summary>
    Friend DECIMAL_ONE As Integer = 1
    Friend DECIMAL_NONE As Integer = 0
    ' The row (year) the tagging works on: the year chosen.
    Friend ReadOnly Property Rw As Object
        Get
            Return FinYear
        End Get
    End Property
    Friend Function fUnSignAmount_CSV(ParamArray args() As Object) As Double
        ' Number in a value without its sign: Nothing, DBNull and blank give 0.
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return 0
        ' Brackets, commas and the sign all go. "(1,500)" gives 1500, and "-300" gives Abs(-300),
        ' which is 300.
        Return Math.Abs(Val(CStr(args(0)).Replace(",", "").Replace("(", "").Replace(")", "").Trim))
    End Function
    Friend Function Null_To_Value(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    Friend Col_ReportID_AllNonDetailedTags As Object
    Friend GRDTYP_PAGE As Object
    Friend GRDTYP_CHILD As Object
    Friend Sub GetAttributeAndChildIdByBottomId(ParamArray args() As Object)
    End Sub
    Friend Sub jbw(ParamArray args() As Object)
    End Sub
    Friend ConstGridCommaColon As Object
    Friend Sub Check_dataID(ParamArray args() As Object)
    End Sub
    Friend sumExpression As Object
    Friend typeInteger As Object
    Friend ColIndex_ElName As Object
    Friend Sub GetPostingTypeID(ParamArray args() As Object)
    End Sub
    ''' <summary>
    ''' Nothing is stripped from the text. "  a,b  " comes back with its spaces and its comma.
    ''' </summary>
    Friend Function Clean(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    Friend NotInheritable Class e_AccountPolicyGridIndex
        Public Shared CurrentYearAmount As Object
        Public Shared PreviousYearAmount As Object
        Public Shared ElementName As Object
    End Class
    Friend Sub jbx(ParamArray args() As Object)
    End Sub
    Friend Function findCode(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ' The node of the form's tree grids whose cell text equals the key (first match), or Nothing.
    Friend Function SrchNode(ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        Return FindTreeNodeByCellText(Me, key)
    End Function
    ' The company worked on.
    Friend ReadOnly Property PropUsid As Object
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend gsXbrlTempXlsFile As Object
    Friend EN_US As Object
    ''' <summary>
    ''' No lookup happens: VlookupValue(key, table, col) gives key.
    ''' </summary>
    Friend Function VlookupValue(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ''' <summary>
    ''' String fields with no initializer start as Nothing. VB string comparison treats Nothing as
    ''' equal to "", so fcRptUnitCal = "" is True until the field is set.
    ''' </summary>
    Friend fcRptUnitCal As String
    Friend fcTruncReason As String
    Friend NotInheritable Class frmmsg
        Public NotInheritable Class Instance
            ''' <summary>
            ''' The message id comes back in place of a message text. A box shown with the result
            ''' displays the id itself.
            ''' </summary>
            Public Shared Function getMsgByID(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
        End Class
    End Class
    Friend geteditvalue2 As Object
    Friend geteditvalue As Object
    Friend fcDateTimeCal As String
    Friend COL_MAPELEMENTNAME2 As Object
    Friend CStringCAnd As Object
    Friend CAttributeFYear As Object
    Friend CStringEqual As Object
    Friend CAttributeName As Object
    ''' <summary>
    ''' No quotes are added: CStringQuotedStringC("x") gives "x".
    ''' </summary>
    Friend Function CStringQuotedStringC(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend FootNoteColumn As Object
    Friend Sub UpdateNodeFlag(ParamArray args() As Object)
    End Sub
    Friend FootNoteColumn2 As Object
    Friend MapElementName As Object
    Friend Sub setCEquive(ParamArray args() As Object)
    End Sub
    Friend Sub get_TagID(ParamArray args() As Object)
    End Sub
    Friend NotInheritable Class C_DefaultValue
        Public Shared dZero As Object
    End Class
    Friend NotInheritable Class C_DBFld
        Public Shared bAutoGenValue As Object
    End Class
    Friend NotInheritable Class Common_ClsFunc_Obj
        Public Shared Function getElementName(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend Sub Node_Text_Before(ParamArray args() As Object)
    End Sub
    ''' <summary>
    ''' Declared with its type but starts as Nothing. It holds nothing until some code assigns a
    ''' FinancialTag_BLL to it.
    ''' </summary>
    Friend Cls_FinTag_BLL As W23ACBLL.FinancialTag_BLL
    Friend Sub GetFinancialNode(ParamArray args() As Object)
    End Sub
    Friend NotInheritable Class e_AccountPolicyHeaderIndex
        Public Shared AccountHead As Object
        Public Shared HeaderName As Object
    End Class
    Friend Sub jcl(ParamArray args() As Object)
    End Sub
    Friend Sub jck(ParamArray args() As Object)
    End Sub
    Friend Sub jcm(ParamArray args() As Object)
    End Sub
    Friend Sub jcn(ParamArray args() As Object)
    End Sub
    Friend Sub jcj(ParamArray args() As Object)
    End Sub
    Friend COL_YEAR2_VALUE As Object
    Friend QCNotSelected As Object
    Friend Sub LoadFootNotes(ParamArray args() As Object)
    End Sub
    Friend QCApplicable As Object
    Friend COL_YEAR1_VALUE As Object
    Friend NotInheritable Class FinancialTagGridView
        Public NotInheritable Class DataDGVCT
            Public Shared Name As Object
        End Class
    End Class
    Friend BrasatiaSAACliTable As Object
    Friend RecordNo As Object
    Friend ChequesStatus As Object
    Friend Sub get_TagData(ParamArray args() As Object)
    End Sub
    Friend prnConString As Object
    Friend prnMessage As Object
    ''' <summary>
    ''' Typed Integer, so Double_mOne holds exactly -1. Multiplying an amount by it flips the sign,
    ''' so 250 becomes -250.
    ''' </summary>
    Friend Double_0 As Integer = 0
    Friend Double_mOne As Integer = -1
    Friend unmapTag As Object
    Friend applyTag As Object
    Friend Col_ElementName3 As Object
    Friend FinancialTaggingColname_ID As Object
    Friend ColIndex_ThisYear_rowData As Object
    Friend PrevYear_rowData_FromStEquity As Object
    Friend Number_Zero As Integer = 0
    Friend ACM_PropertyPlantAndEquipment As Object
    Friend ACM_NonCurrentAssetsAtFairValue As Object
    Friend Sub calculate_Getguid(ParamArray args() As Object)
    End Sub
    Friend NotInheritable Class das
        Public Shared username As Object
        Public Shared ApplicationTitle As Object
    End Class
    Friend Sub Clear_PopupSearch(ParamArray args() As Object)
    End Sub
    Friend msgCaption As Object
    Friend resError As Object
    Friend Function GetTotalElementID(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub GetFinancialElementID(ParamArray args() As Object)
    End Sub
    Friend VWC As Object
    Friend Sub Update_NonCurrent_FL(ParamArray args() As Object)
    End Sub
    Friend str_TableName_Filterdoced As Object
    Friend str_TableName As Object
    Friend str_TableName_Filterex As Object
    ''' <summary>
    ''' Each of the three balance_value_*_code functions gives its first argument back. None of them
    ''' reads the sheet.
    ''' </summary>
    Friend Function balance_value_sheet_Code(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function balance_value_raw_code(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function balance_value_column_code(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend StrColumn_AnotherTagCode As Object
    Friend COLUMN_STARTROWINDEX As Object
    Friend COLUMN_ENDROWINDEX As Object
    Friend COLUMN_NATURE As Object
    Friend FINANCIAL_REPORT_REL_TABLE As Object
    Friend Relat_Refer As Object
    ' A value put between quotes in a DataTable filter: each quote doubled.
    Friend Function EscapeFilterValue(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Replace("'", "''")
    End Function
    Friend FINANCIAL_REPORT_REL_FROM As Object
    Friend Sub searchnodebydatetimecalctype(ParamArray args() As Object)
    End Sub
    Friend fcBussAddressCal As String
    Friend fcContacts As String
    Friend fcAddress As String
    Friend fcPostalCode As String
    Friend Sub searchnodebyaddresscalctype(ParamArray args() As Object)
    End Sub
    Friend fcNoTruncReason As String
    Friend fcOpinionReason As String
    Friend fcqualifiedOpinionReason As String
    Friend fcMaterialReason As String
    Friend Sub searchnodebytextblockcalctype(ParamArray args() As Object)
    End Sub
    Friend fcOpinionPara As String
    Friend fcReportToWho As String
    Friend fcAuditorNameSign As String
    Friend fcReportNameSign As String
    Friend fcManagementNameSign As String
    Friend fcComplyNonFinRequirement As String
    Friend Sub searchnodebysignaturecalctype(ParamArray args() As Object)
    End Sub
    Friend fcKeyaudit As String
    Friend fcKeyauditNo As String
    Friend fcKeyAuditorReason As String
    Friend Sub searchnodeByKeyAuditMattersCalcType(ParamArray args() As Object)
    End Sub
    Friend fcOpinionReasonDoubtGAGC As String
    Friend fcOpinionReasonDoubtGAGC2 As String
    Friend fcOpinionReasonOtherCase As String
    Friend fcOpinionReasonDisclaimer As String
    Friend fcOpinionReasonDisclaimer2 As String
    Friend fcOpinionReasonDisclaimer3 As String
    Friend fcOpinionReasonDisclaimer4 As String
    Friend Sub searchnodeByTextBlockWithinTableCalcType(ParamArray args() As Object)
    End Sub
    Friend Sub searchnodebycalctype(ParamArray args() As Object)
    End Sub
    Friend Sub cleartagattr(ParamArray args() As Object)
    End Sub
    Friend NotInheritable Class myTextMsg
        Public Shared Function getString(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend Sub jmp_txt_dtp_precn(ParamArray args() As Object)
    End Sub
    Friend Sub jmp_txt_dtp_year(ParamArray args() As Object)
    End Sub
    Friend Sub jmp_year(ParamArray args() As Object)
    End Sub
    Friend Sub jmp_scale_above_below(ParamArray args() As Object)
    End Sub
    Friend Sub jmp_precision(ParamArray args() As Object)
    End Sub
    Friend objcurrentxsd As Object
    Friend NotInheritable Class enumFormat
        Public Shared xbrl_vol_int_32 As Object
    End Class
    Friend Sub jmp_init_int_value(ParamArray args() As Object)
    End Sub
    Friend Sub jmp_getTotalRow(ParamArray args() As Object)
    End Sub
    Friend fcValidStatus As String
    Friend Function loaduomcalcattr(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend fcLen As String
    Friend fcCalcLen As String
    Friend fcNoteOption As String
    Friend Sub SearchNodeByUomCalcType(ParamArray args() As Object)
    End Sub
    Friend fcTranOption As String
    Friend fcNumCal As String
    Friend Sub searchnodebynumcalctype(ParamArray args() As Object)
    End Sub
    Friend fcDateCal As String
    Friend Sub searchnodebydatecalctype(ParamArray args() As Object)
    End Sub
    Friend fcTimeCal As String
    Friend Sub searchnodebytimecalctype(ParamArray args() As Object)
    End Sub
    ' An amount typed in the grid as a number: thousands separators dropped, "(x)" read as -x, empty as 0.
    Friend Function FormatAmount(ByVal text As String) As Double
        ' Only Nothing is checked here. An empty text passes on, fails TryParse below and gives 0.
        If text Is Nothing Then Return 0
        Dim t As String = text.Replace(",", "").Trim
        ' The bracket test runs after the trim. " (42) " becomes "(42)", counts as negative and
        ' leaves "42" to parse.
        Dim negative As Boolean = t.StartsWith("(") AndAlso t.EndsWith(")")
        If negative Then t = t.Substring(1, t.Length - 2)
        Dim d As Double
        ' Parsing uses the invariant culture, so "." is always the decimal mark and "1.5" gives
        ' 1.5 on every machine. Text that Val would partly read, such as "12abc", gives 0 here
        ' rather than 12.
        If Not Double.TryParse(t, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.InvariantCulture, d) Then Return 0
        ' The sign is applied after parsing. "(1,234.5)" gives -1234.5, and "(-3)" gives 3.
        Return If(negative, -d, d)
    End Function
    Friend CCAddNotationOnNow As Object
    Friend ConstZeroValue As Object
    Friend CAttributeFlagTN2 As Object
    Friend Sub LoadTagData(ParamArray args() As Object)
    End Sub
    Friend SSAUserID As Object
    Friend Sub XBRLLoadingXBRLFIN(ParamArray args() As Object)
    End Sub
    Friend SSAMessageText As Object
    Friend ChequesNbrCN As Object
    Friend ChequesStatusCN As Object
    Friend T_D As Object
    Friend gDbName As Object
    Friend Sub showData(ParamArray args() As Object)
    End Sub
    Friend pnETCA As Object
    Friend toolStatus As Object
    Friend FinancialTaggingColname_FlagN3 As Object
    Friend FinancialTaggingColname_FlagN8 As Object
    Friend FinancialTaggingColname_FlagN4 As Object
    Friend ELNAme_TotalLiabilities_And_shareHoldersEquity As Object
    Friend FinancialTaggingColname_FlagN9 As Object
    Friend FinancialTaggingColname_FlagN5 As Object
    Friend ELNAme_TotalAssets As Object
    Friend FinancialTaggingColname_FlagN6 As Object
    Friend FinancialTaggingColname_FlagN7 As Object
    Friend FinancialTaggingColname_FlagN10 As Object
    Friend FinancialTaggingColname_FlagN12 As Object
    Friend ELNAme_IncomeStatement As Object
    Friend FinancialTaggingColname_FlagN11 As Object
    Friend FinancialTaggingColname_FlagN13 As Object
    Friend ELNAme_CashFlowstatment As Object
    Friend FinancialTaggingColname_FlagN1 As Object
    Friend FinancialTaggingColname_FlagN2 As Object
    Friend FieldManagerColname_ColIndex As Object
    Friend ColIndex_TaggingState As Object
    Friend Sub Set_Notes_lastrowID(ParamArray args() As Object)
    End Sub
    Friend ACM_NetNonCurrentAssetsAtFairValue As Object
    Friend ACM_NetPropertyPlantAndEquipment As Object
    Friend Sub jcp(ParamArray args() As Object)
    End Sub
    Friend Function aard(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub jco(ParamArray args() As Object)
    End Sub
    Friend Function CleanValue(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    Friend Sub Node_Post_Before(ParamArray args() As Object)
    End Sub
    Friend crtBfrTlyRnge As Object
    Friend crtBfrTlyDim As Object
    Friend crtBfrTlyYrs As Object
    Friend crtBfrTlyType As Object
    Friend crtBfrRngInt As Object
    Friend crtBfrDimInt As Object
    Friend crtBefYrsInt As Object
    Friend crtBfrTypInt As Object
    Friend crtBfrItmInt As Object
    Friend crtBfrMrktInt As Object
    Friend Sub Node_Head_Before(ParamArray args() As Object)
    End Sub
    Friend crtAfterRnge As Object
    Friend crtAfterDim As Object
    Friend crtAfterYrs As Object
    Friend crtAfterType As Object
    Friend crtAfterItm As Object
    Friend crtAfterMrkt As Object
    Friend Sub Node_Text_After(ParamArray args() As Object)
    End Sub
    Friend crtBfrRngEx As Object
    Friend crtBfrDimEx As Object
    Friend crtBfrYrsEx As Object
    Friend Sub Node_Ext_Before(ParamArray args() As Object)
    End Sub
    Friend crtAftRngExt As Object
    Friend crtAftDimExt As Object
    Friend crtAftYrsExt As Object
    Friend crtAftTypExt As Object
    Friend crtAftItmExt As Object
    Friend crtAftMrktExt As Object
    Friend crtAftRPPPExt As Object
    Friend Sub Node_Head_After(ParamArray args() As Object)
    End Sub
    Friend Sub Node_Text_Before_2(ParamArray args() As Object)
    End Sub
    Friend Typ_Selected_Duration As Object
    Friend Sub Load_Duration_Period(ParamArray args() As Object)
    End Sub
    Friend Sub Load_Duration_Section(ParamArray args() As Object)
    End Sub
    Friend Sub Load_Duration_Unit(ParamArray args() As Object)
    End Sub
    Friend Sub Load_Duration_Whole(ParamArray args() As Object)
    End Sub
    Friend Sub Load_Duration_Tag(ParamArray args() As Object)
    End Sub
    Friend int_SelectedTagType As Object
    Friend Sub Load_Instant_Tag(ParamArray args() As Object)
    End Sub
    Friend Sub Load_Reporting_Tag(ParamArray args() As Object)
    End Sub
    Friend msgConfDel As Object
    Friend UIpt_x As Object
    Friend UIpt_y As Object
    Friend Function checkReportNodeName(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub Node_Sub_Before(ParamArray args() As Object)
    End Sub
    Friend Sub Node_Mas_Head(ParamArray args() As Object)
    End Sub
    Friend crtBeforeMaxMin As Object
    Friend Sub Node_Mas_Before(ParamArray args() As Object)
    End Sub
    Friend crtBeforeRpt As Object
    Friend Sub Node_RptBefore(ParamArray args() As Object)
    End Sub
    Friend crtBeforePrd As Object
    Friend crtBeforeSec As Object
    Friend crtBeforeWhl As Object
    Friend crtBeforeUnit As Object
    ' The company the tags are saved for.
    Friend ReadOnly Property gSessionInfo As Object
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    ' After a save the screen reads its data again.
    Friend Sub readData(ParamArray args() As Object)
        LoadSpreadSheet()
    End Sub
    Friend Function GetAccountID(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function GetPrevYearAccountID(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend HVAL As Object
    ' Shows the local copy of the stored document (XML Spreadsheet) in the sheet.
    Friend Sub LoadDocumentIntoSheet(ParamArray args() As Object)
        ' File.ReadAllText reads the whole file as text, using its byte-order mark if there is one
        ' and UTF-8 otherwise. A missing file throws before either sheet is changed.
        axframeworknc.XMLData = IO.File.ReadAllText(strDocFullPath)
        ' The screen's visible sheet, whose cell the tag helpers read, shows it too.
        AxSpreadsheet1.XMLData = axframeworknc.XMLData
    End Sub
    Friend CellsMasterId As Object
    Friend Sub Redo_Undo(ParamArray args() As Object)
    End Sub
    ''' <summary>
    ''' These tree-grid node fields are shared by the form's methods and each starts as Nothing. A
    ''' node kept here stays referenced after it is removed from its grid.
    ''' </summary>
    Friend pARow As AdvancedDataGridView.TreeGridNode
    Friend pARow2 As AdvancedDataGridView.TreeGridNode
    Friend pARow3 As AdvancedDataGridView.TreeGridNode
    Friend pARow4 As AdvancedDataGridView.TreeGridNode
    Friend pARow5 As AdvancedDataGridView.TreeGridNode
    Friend pARow6 As AdvancedDataGridView.TreeGridNode
    Friend pSubRow1 As AdvancedDataGridView.TreeGridNode
    Friend pSubRow2 As AdvancedDataGridView.TreeGridNode
    Friend tmprwDbr As AdvancedDataGridView.TreeGridNode
    Friend tmprwCdr As AdvancedDataGridView.TreeGridNode
    Friend tmpRFprvRwDbr As AdvancedDataGridView.TreeGridNode
    Friend tmpPrvRwCdr5 As AdvancedDataGridView.TreeGridNode
    Friend tmpPrvRwDbr6 As AdvancedDataGridView.TreeGridNode
    Friend child1 As AdvancedDataGridView.TreeGridNode
    Friend nodeG4 As AdvancedDataGridView.TreeGridNode
    Friend newnode As AdvancedDataGridView.TreeGridNode
    Friend cn As AdvancedDataGridView.TreeGridNode
    Friend nodeTotal As AdvancedDataGridView.TreeGridNode
    Friend nodeChild As AdvancedDataGridView.TreeGridNode
    Friend nodeCur As AdvancedDataGridView.TreeGridNode
    Friend nodePrev As AdvancedDataGridView.TreeGridNode
    Friend gnrt_BS_2_Code As Object
    Friend gnrt_BS_3_Code As Object
    Friend gnrt_BS_4_Code As Object
    Friend gnrt_BS_5_Code As Object
    Friend Sub Update_Account_payable(ParamArray args() As Object)
    End Sub
    Friend gnrt_BS_6_Code As Object
    Friend gnrt_BS_7_Code As Object
    Friend gnrt_BS_8_Code As Object
    Friend gnrt_BS_9_Code As Object
    Friend gnrt_BS_10_Code As Object
    Friend gnrt_BS_11_Code As Object
    Friend gnrt_BS_12_Code As Object
    Friend gnrt_BS_13_Code As Object
    Friend gnrt_BS_14_Code As Object
    Friend gnrt_BS_15_Code As Object
    Friend Sub Update_liabilities(ParamArray args() As Object)
    End Sub
    Friend gnrt_BS_16_Code As Object
    Friend gnrt_BS_17_Code As Object
    Friend gnrt_BS_18_Code As Object
    Friend gnrt_BS_19_Code As Object
    Friend gnrt_BS_20_Code As Object
    Friend gnrt_BS_21_Code As Object
    Friend Sub update_pp_and_e(ParamArray args() As Object)
    End Sub
    Friend gnrt_BS_22_Code As Object
    Friend gnrt_BS_23_Code As Object
    Friend gnrt_BS_24_Code As Object
    Friend Sub Update_Other_FL(ParamArray args() As Object)
    End Sub
    Friend gnrt_BS_25_Code As Object
    Friend gnrt_BS_26_Code As Object
    Friend gnrt_BS_27_Code As Object
    Friend gnrt_BS_28_Code As Object
    Friend gnrt_BS_29_Code As Object
    Friend gnrt_BS_30_Code As Object
    Friend gnrt_BS_31_Code As Object
    Friend Sub update_BS_E_CONT(ParamArray args() As Object)
    End Sub
    Friend Sub update_others(ParamArray args() As Object)
    End Sub
    Friend Sub View_Selected(ParamArray args() As Object)
    End Sub
    Friend Sub default_arra_value_list(ParamArray args() As Object)
    End Sub
    Friend Sub default_arra_balance_value_list(ParamArray args() As Object)
    End Sub
    Friend Sub default_arra_note_value_list(ParamArray args() As Object)
    End Sub
    Friend Sub default_arra_balance_note_value_list(ParamArray args() As Object)
    End Sub
    Friend Sub delcut_second_column(ParamArray args() As Object)
    End Sub
    Friend de_multitagging As Object
    Friend Sub multy_tagging_reload_fn(ParamArray args() As Object)
    End Sub
    Friend Sub load_arra_value_list(ParamArray args() As Object)
    End Sub
    Friend StrColumn_LeadCode As Object
    Friend int_Zero As Integer = 0
    Friend str_tag_code As Object
    Friend DblColumn_YearValue As Object
    Friend DblColumn_YearPriorValue As Object
    Friend Sub Update_recordFootNotes(ParamArray args() As Object)
    End Sub
    ' The footnote entry check before its insert; the callers show no rule to check, so it passes.
    Friend Function check_func() As Boolean
        ' Takes no arguments, so it cannot look at the entry being inserted. A caller branching on
        ' it always takes the True path.
        Return True
    End Function
    Friend int_userId As Object
    Friend str_Caption As Object
    Friend DblColumn_YearNotesValue As Object
    Friend DblColumn_YearPriorNotesValue As Object
    Friend Sub Update_NetIncome_Total(ParamArray args() As Object)
    End Sub
    Friend Sub Update_assets(ParamArray args() As Object)
    End Sub
    Friend gnrt_BS_0_Code As Object
    Friend Sub Update_Inventory_CWork(ParamArray args() As Object)
    End Sub
    Friend gnrt_BS_1_Code As Object
    Friend Sub Update_Account_Receivable(ParamArray args() As Object)
    End Sub
    Friend Sub FillCurrentRow(ParamArray args() As Object)
    End Sub
    ''' <summary>
    ''' GetNodesNextNode(node) gives node itself; called with no arguments it gives Nothing.
    ''' </summary>
    Friend Function GetNodesNextNode(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub PopulateSIlabelTo(ParamArray args() As Object)
    End Sub
    Friend Sub PopulateSIlabelfromto(ParamArray args() As Object)
    End Sub
    Friend NATURE_SINGLE_TABLE As Object
    Friend Sub Singletable(ParamArray args() As Object)
    End Sub
    Friend NATURE_SINGLE_TABLE_COMPLEX As Object
    Friend Sub COMPLETEXNATURE(ParamArray args() As Object)
    End Sub
    Friend Sub PopulateFairValueTable(ParamArray args() As Object)
    End Sub
    Friend Sub PopulateTableTypeB(ParamArray args() As Object)
    End Sub
    Friend Sub PopulateTableTypeC(ParamArray args() As Object)
    End Sub
    Friend Sub PopulateTableTypeD(ParamArray args() As Object)
    End Sub
    Friend Sub PopulateTableTypeE(ParamArray args() As Object)
    End Sub
    Friend Sub PopulateTableTypeF(ParamArray args() As Object)
    End Sub
    Friend Sub PopulateCell(ParamArray args() As Object)
    End Sub
    Friend Sub PopulateSI(ParamArray args() As Object)
    End Sub
    Friend DOCUMENT_TAG As Object
    Friend Sub PopulateRelCode(ParamArray args() As Object)
    End Sub
    Friend Sub PopulateContextCode(ParamArray args() As Object)
    End Sub
    Friend Sub PopulateUnitcode(ParamArray args() As Object)
    End Sub
    Friend Sub PopulateDocumentCode(ParamArray args() As Object)
    End Sub
    Friend Sub populaterole(ParamArray args() As Object)
    End Sub
    Friend Sub Populatenotagdocrelate(ParamArray args() As Object)
    End Sub
    Friend Sub PopulateRelIf(ParamArray args() As Object)
    End Sub
    Friend COLUMN_RELATTREF As Object
    Friend COLUMN_ROLE As Object
    Friend COLUMN_ATTREF As Object
    ''' <summary>
    ''' Each of the three Relat lookups gives its first argument back, so LookupRelatSheetno(3, "x")
    ''' gives 3.
    ''' </summary>
    Friend Function LookupRelatSheetno(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function lookupRelatfromstRowIndex(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function lookupRelattoendRowIndex(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub jcc(ParamArray args() As Object)
    End Sub
    Friend Sub jcd(ParamArray args() As Object)
    End Sub
    Friend Sub jbp(ParamArray args() As Object)
    End Sub
    Friend Sub jci(ParamArray args() As Object)
    End Sub
    Friend Sub jch(ParamArray args() As Object)
    End Sub
    Friend Sub aaro(ParamArray args() As Object)
    End Sub
    Friend Function aaqz(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub jce(ParamArray args() As Object)
    End Sub
    Friend Sub jcf(ParamArray args() As Object)
    End Sub
    Friend Sub jca(ParamArray args() As Object)
    End Sub
    Friend Sub jby(ParamArray args() As Object)
    End Sub
    Friend Sub jbz(ParamArray args() As Object)
    End Sub
    Friend fcAcc2 As String
    Friend Sub getnodeattributecollection2(ParamArray args() As Object)
    End Sub
    Friend fcAcc As String
    Friend Sub getnodeattributecollection(ParamArray args() As Object)
    End Sub
    Friend N2 As Object
    Friend N3 As Object
    Friend QCApplicable2 As Object
    Friend Sub UpdateNodeStatus(ParamArray args() As Object)
    End Sub
    Friend Sub UpdateCurrencyCatCheckks(ParamArray args() As Object)
    End Sub
    Friend Sub UpdateMapElement(ParamArray args() As Object)
    End Sub
    Friend CProfitBeforeTax As Object
    Friend Sub UpdateProfitTax(ParamArray args() As Object)
    End Sub
    Friend CDevelopmntCostEnd As Object
    Friend Sub UpdateDevelopmntCost(ParamArray args() As Object)
    End Sub
    Friend CBasicEPS As Object
    Friend CDilutedEPS As Object
    Friend CBasicEPSCurrency As Object
    Friend CDilutedEPSCurrency As Object
    Friend Sub UpdateEPS(ParamArray args() As Object)
    End Sub
    Friend CIntangibleEleBegin As Object
    Friend CIntangibleEleAmort As Object
    Friend CIntangibleEleDisposal As Object
    Friend CIntangibleEleImpair As Object
    Friend CIntangibleEleRevalu As Object
    Friend CIntangibleEleEnd As Object
    Friend Sub UpdateIntangibleElement(ParamArray args() As Object)
    End Sub
    Friend CENDDevelopmntCost As Object
    Friend CENDIntangibleEle As Object
    Friend CEndDevelopmntCosts As Object
    Friend Sub UpdateImparisonLoss(ParamArray args() As Object)
    End Sub
    Friend CDevelopmntCostsBegin As Object
    Friend CDevelopmntCostsAdditio As Object
    Friend CDevelopmntCostsDisposa As Object
    Friend CDevelopmntCostsImpai As Object
    Friend CDevelopmntCostsOther As Object
    Friend CDevelopmntCostsNetExchan As Object
    Friend CDevelopmntCostsEnd As Object
    Friend Sub UpdateDevelopmntCosts(ParamArray args() As Object)
    End Sub
    Friend Sub UpdateParentAmount(ParamArray args() As Object)
    End Sub
    Friend CStrNotMappedGuidance As Object
    Friend Sub CheckAllSavedCustom(ParamArray args() As Object)
    End Sub
    Friend Sub CheckAllOtherSaved(ParamArray args() As Object)
    End Sub
    Friend Sub CheckAllBalanceSaved(ParamArray args() As Object)
    End Sub
    Friend Sub CheckAllEQuitySaved(ParamArray args() As Object)
    End Sub
    Friend Sub CheckAllCashFlowSaved(ParamArray args() As Object)
    End Sub
    Friend MonthFirst As Object
    Friend Sub CheckAllPBSaved(ParamArray args() As Object)
    End Sub
    Friend Sub CheckAllPBSavedPrevious(ParamArray args() As Object)
    End Sub
    Friend WUserID As Object
    Friend Sub FinancialTag_Refresh(ParamArray args() As Object)
    End Sub
    Friend WMsgTitle As Object
    Friend FrBack As Object
    Friend FrF1 As Object
    Friend Sub fillTreeData(ParamArray args() As Object)
    End Sub
    ''' <summary>
    ''' GetElementName(x) gives x, and GetElementName() gives Nothing.
    ''' </summary>
    Friend Function GetElementName(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub getSidforDisclosure(ParamArray args() As Object)
    End Sub
    ' The element tree: one branch per form type, under it the company's figures of the year chosen
    ' (Financial_Parameters): name, form type, amount.
    Friend Sub BindElementGrid(ParamArray args() As Object)
        ' Cleared first so that a second call rebuilds the tree instead of adding a second copy of
        ' every branch.
        TreeGridView1.Nodes.Clear()
        ' Maps the form-type text to its branch node, so rows with equal FlagC2 share one branch.
        ' FlagC2 values "A", "B", "A" give two branches, with A holding two figures.
        Dim groups As New Dictionary(Of String, AdvancedDataGridView.TreeGridNode)
        ' GetData is called with "AOC-4", the chosen year and the company, and only its
        ' SpecifyBreif table is read. If that table is absent, Tables() returns Nothing and the
        ' loop throws.
        For Each row As DataRow In New W23ACBLL.FinancialParameter_BLL().GetData("AOC-4", FyearMaster, PropUsid).Tables("SpecifyBreif").Rows
            Dim frmType As String = NullToString(row("FlagC2"))
            If Not groups.ContainsKey(frmType) Then groups(frmType) = TreeGridView1.Nodes.Add(frmType)
            ' The cells are, in order: 0 the element name (TagName), 1 the form type, 2 the
            ' amount, and 3 an empty cell that FillTagValues fills with the tagged sheet cell.
            ' FillTagValues, RefreshTagView and the double-click handler all read these positions.
            groups(frmType).Nodes.Add(row("TagName"), frmType, row("Amount"), "")
        Next
        ' Branches are expanded only after every row is in, so each branch opens once with all its
        ' figures.
        For Each group As AdvancedDataGridView.TreeGridNode In groups.Values
            group.Expand()
        Next
    End Sub
    ' The tags saved for the year (FinancialTag): a tagged figure shows the amount of its sheet cell and keeps the cell.
    Friend Sub FillTagValues(ParamArray args() As Object)
        ' Kept in dsTagsOfYear for the double-click handler, which looks up a figure's existing
        ' tag there. That handler needs this call to have run first.
        dsTagsOfYear = New W23ACBLL.FinancialTag_BLL().GetData_Compare(FyearMaster, PropUsid)
        For Each group As AdvancedDataGridView.TreeGridNode In TreeGridView1.Nodes
            ' Only the figures directly under each branch are visited, which are the two levels
            ' BindElementGrid builds.
            For Each node As AdvancedDataGridView.TreeGridNode In group.Nodes
                ' A tag belongs to a figure only when both the element name and the form type
                ' match, so one element under two form types keeps two separate tags. Quotes are
                ' doubled so that a name with an apostrophe still forms a valid filter.
                Dim tags() As DataRow = dsTagsOfYear.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("ElementName = '" & CEnvi.convSingleQuat(node.Cells(0).Value) & "' AND FrmType = '" & CEnvi.convSingleQuat(node.Cells(1).Value) & "'")
                ' When several tags match, only the first is used. A figure without a tag keeps
                ' the amount BindElementGrid gave it and an empty cell 3.
                If tags.Length > 0 Then
                    node.Cells(2).Value = tags(0)("Amount")
                    node.Cells(3).Value = tags(0)("ParentElementName")
                End If
            Next
        Next
    End Sub
    ' Tagged figures are drawn green and their cells are marked in the sheet.
    Friend Sub RefreshTagView(ParamArray args() As Object)
        For Each group As AdvancedDataGridView.TreeGridNode In TreeGridView1.Nodes
            For Each node As AdvancedDataGridView.TreeGridNode In group.Nodes
                ' Cell 3 holds the sheet cell the figure is tagged to, and a non-empty value marks
                ' the figure as tagged. Figures with an empty cell 3 keep whatever colour they
                ' already have.
                If NullToString(node.Cells(3).Value) <> "" Then
                    node.DefaultCellStyle.ForeColor = Color.Green
                    ' TaggedasUsers receives the cell-id text once for each tagged figure. A cell
                    ' tagged to two figures is therefore passed twice.
                    TaggedasUsers(NullToString(node.Cells(3).Value))
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Holds the year's tags loaded by FillTagValues. It is Nothing until FillTagValues first runs.
    ''' </summary>
    Private dsTagsOfYear As DataSet
    ' Load's worker: the loaders fill the screen's controls, so LoadSpreadSheet runs on the screen's thread.
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Invoke blocks the worker until LoadSpreadSheet has finished on the screen's thread, so
        ' the worker completes only after the load. The call needs the form's window handle to
        ' exist.
        Me.Invoke(New MethodInvoker(AddressOf LoadSpreadSheet))
    End Sub
    ' A double click on a figure tags the sheet's chosen cell to it (its amount and place, for the year
    ' chosen); a figure already tagged keeps its row, so tagging it again updates it.
    Private Sub TreeGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles TreeGridView1.CellDoubleClick
        Dim node As AdvancedDataGridView.TreeGridNode = TreeGridView1.CurrentNode
        ' Nothing is tagged when no row is current or when the current node has no Parent.
        If node Is Nothing OrElse node.Parent Is Nothing Then Exit Sub
        ' Uses the same lookup as FillTagValues, against the tags loaded there. A tag stored by an
        ' earlier save is found only after FillTagValues has reloaded them.
        Dim tags() As DataRow = dsTagsOfYear.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("ElementName = '" & CEnvi.convSingleQuat(node.Cells(0).Value) & "' AND FrmType = '" & CEnvi.convSingleQuat(node.Cells(1).Value) & "'")
        ' A new BLL object is made each time, so Data_finTag starts without the values of the
        ' previous double click.
        objFinTagBLL = New W23ACBLL.FinancialTag_BLL
        With objFinTagBLL.Data_finTag
            ' An existing tag's ID makes the save update that row. 0 marks a figure that has no
            ' tag yet.
            .ID = If(tags.Length > 0, CInt(tags(0)("ID")), 0)
            .ElementName = NullToString(node.Cells(0).Value)
            .FrmType = NullToString(node.Cells(1).Value)
            ' The amount comes from the sheet's active cell, not from the figure. A cell showing
            ' "(1,250)" is stored as -1250.
            .Amount = get_DoubleValue(AxSpreadsheet1.ActiveCell.Value)
            ' The cell id goes into ParentElementName. FillTagValues later shows that value in
            ' cell 3, and RefreshTagView marks the figure by it.
            .ParentElementName = getCurrentCellId(AxSpreadsheet1.ActiveCell)
            .FYear = FyearMaster
            .FlagN1 = 1
        End With
        ' Data_finTag is filled completely before AddfinTag is called. SaveFinancialTag runs only
        ' after AddfinTag returns.
        objFinTagBLL.AddfinTag()
        SaveFinancialTag()
    End Sub
    Friend counterpartTag As Object
    Friend UserInfo As Object
    Friend PublicMsg_title_Alert As Object
    Friend ELNAme_TotCurrAsset As Object
    Friend FieldManagerColname_SubPleaseSpecify As Object
    Friend FinancialTaggingColname_AccountName As Object
    Friend Sub GetAddedDeletedLabelData(ParamArray args() As Object)
    End Sub
    Friend FieldManagerColname_SubTotal As Object
    Friend ColIndex_IsFlowstatement As Object
    Friend ColIndex_IsBalanceSheet As Object
    Friend ColoringTaggedValue As Object
    Friend FieldManagerColname_UnTagged As Object
    Friend ColoringUnTaggedValue As Object
    Friend FieldManagerColname_Tagged As Object
    Friend gConnectionString As Object
    Friend Sub RefreshTree(ParamArray args() As Object)
    End Sub
    Friend gApplicationTitle As Object
    Friend NotInheritable Class User_Details
        Public Shared UserId As Object
    End Class
    Friend AppCaption As Object
    Friend Sub RebindGrid(ParamArray args() As Object)
    End Sub
    Friend ACM_LeaseholdImprovements As Object
    Friend ACM_PlantAndEquipmentMember As Object
    Friend ACM_FurnitureAndFixturesMember As Object
    Friend ACM_TotalNonCurrentAssets As Object
    Friend ACM_FairValueAdjustments As Object
    Friend ACM_AccumulatedDepreciation As Object
    Friend ACM_TotalNetNonCurrentAssets As Object
    Friend SqlDBAccess As Object
    Friend Sub ReFillTreeDataGrid(ParamArray args() As Object)
    End Sub
    Friend MsgBoxTitleError As Object
    Friend ACM_ForeignExchangeOptionsMember As Object
    Friend ACM_InterestRateSwapContractsMember As Object
    Friend ACM_EquityAndDebtSecurities As Object
    Friend DB_CONNECTION As Object
    Friend Sub deletetags(ParamArray args() As Object)
    End Sub
    Friend MESSAGE_APPLICATION As Object
    Friend Sub LatestXBRLcontrol(ParamArray args() As Object)
    End Sub
    Friend Sub Retrieve_Date(ParamArray args() As Object)
    End Sub
    Friend Sub createDataGridView(ParamArray args() As Object)
    End Sub
    Friend Sub populatetreeview(ParamArray args() As Object)
    End Sub
    Friend Sub BindPeriod(ParamArray args() As Object)
    End Sub
    Friend gsXbrlDeleteTempFileError As Object
    Friend gsXbrlSelectNewTab As Object
    Friend SaveToDB As Object
    Friend Sub ReFreshGrid(ParamArray args() As Object)
    End Sub
    Friend Sub addformTag(ParamArray args() As Object)
    End Sub
    Friend gsXbrlForm As Object
    Friend gsXbrlUOICODESequenceEquals As Object
    Friend Sub add_hypercube(ParamArray args() As Object)
    End Sub
    Friend gsXbrlUOICODE As Object
    Friend gsXbrlDefTag As Object
    Friend Sub AfterGridMouseClick(ParamArray args() As Object)
    End Sub
    Friend gsXbrlImportData As Object
    Friend gsXbrlImportExcelFilter As Object
    Friend resultDelete As Object
    Friend strOpus_Fin_Taging As Object
    Friend resultModifyYes As Object
    Friend resultModifyNO As Object
    ''' <summary>
    ''' Returns its first argument, not a Boolean. Under a test with If the argument is converted,
    ''' and Nothing reads as False.
    ''' </summary>
    Friend Function validate_treegridview(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function getInsertSelect(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend resultInsert As Object
    ''' <summary>
    ''' GetCellCurrentAmount and GetCellPreviousAmount give back what they are passed, not a cell's
    ''' amount. GetCellCurrentAmount(250) gives 250.
    ''' </summary>
    Friend Function GetCellCurrentAmount(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function GetCellPreviousAmount(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub MakeHiearchy_Parent_Balance(ParamArray args() As Object)
    End Sub
    Friend Sub Delete(ParamArray args() As Object)
    End Sub
    Friend Sub Add_onHead(ParamArray args() As Object)
    End Sub
    Friend Sub Cut(ParamArray args() As Object)
    End Sub
End Class

Partial Class frm_FinancialTagging
    ' jbo with four arguments: hands back the current-year and prior-year balances of the item
    ' that jbn supplies, multiplied by sign (callers add them into subtotals for jbq).
    Private Sub jbo(ByVal item As Object, ByVal sign As Integer, ByRef curBal As Double, ByRef priBal As Double)
        ' Both results are zeroed first, so a caller adding them into a subtotal adds 0 when the
        ' item is not a tree node.
        curBal = 0.0
        priBal = 0.0
        Dim node As AdvancedDataGridView.TreeGridNode = TryCast(item, AdvancedDataGridView.TreeGridNode)
        If node Is Nothing Then Exit Sub
        ' The last two cells hold the current and prior year. With six cells these are cells 4 and
        ' 5, so sign -1 and a cell 4 of "250" give curBal -250. Val stops at a comma, so "1,000"
        ' gives 1.
        curBal = sign * Val(NullToString(node.Cells(node.Cells.Count - 2).Value))
        priBal = sign * Val(NullToString(node.Cells(node.Cells.Count - 1).Value))
    End Sub

    ' jbo with the node alone: no cell is active.
    Private Sub jbo(ByVal node As AdvancedDataGridView.TreeGridNode)
        ' Calls a two-argument jbo with Nothing as the second argument. The four-argument jbo
        ' above needs its two ByRef results, so it cannot take this call.
        jbo(node, Nothing)
    End Sub
End Class

Partial Class frm_FinancialTagging
    ' Subtotals handed to colsTotal2, by tag code.
    Private colsTotalByTag As New Dictionary(Of String, Double())

    ' The amounts of one tagged pair: the F-column value (current year) and the E-column value.
    Private Sub colsTotal(ByVal currencyColumn As Object, ByVal yearColumn As Object, ByRef currencyValue As Double, ByRef currentYr As Double)
        ' NullToString then Val: a column holding "12.5" gives 12.5, and "1,000" gives 1 because
        ' Val stops at the comma. The two results are read independently of each other.
        currencyValue = Val(NullToString(currencyColumn))
        currentYr = Val(NullToString(yearColumn))
    End Sub

    ' Keeps the subtotal of a tag group (both columns).
    Private Sub colsTotal2(ByVal tagCode As String, ByVal total As Double, ByVal total1 As Double)
        ' The indexer adds or replaces, so a second call for the same code keeps only the latest
        ' pair. ("X", 10, 20) followed by ("X", 5, 6) leaves {5, 6}, stored as {total, total1} in
        ' that order.
        colsTotalByTag(tagCode) = New Double() {total, total1}
    End Sub

    ' jcb called from code with the parent node and its priority: runs as a click would.
    Private Sub jcb(ByVal node As Object, ByVal priority As Object, ByVal kcp As Object)
        ' priority and kcp are not passed on. The two-argument jcb receives the node and
        ' EventArgs.Empty, the same shape of arguments a click handler gets.
        jcb(node, EventArgs.Empty)
    End Sub

    ' jbv called with the node alone: runs as the click does.
    Private Sub jbv(ByVal node As Object)
        ' Forwards the node with EventArgs.Empty, so the two-argument jbv runs with no event data.
        jbv(node, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Has no parameters and no result, matching OperationCompleted, so a delegate of this type can
    ''' wrap it for Invoke or BeginInvoke.
    ''' </summary>
    Private Delegate Sub OperationCompletedDelegate()
End Class

Partial Class frm_FinancialTagging
    ' Runs on the UI thread when bgw_Process has done its work: the grid is drawn again.
    Private Sub OperationCompleted()
        ' Refresh invalidates the form and its child controls and repaints them at once, rather
        ' than waiting for the next paint message.
        Me.Refresh()
    End Sub
End Class

Partial Class frm_FinancialTagging
    ' Text helpers the template sums use (str.Keep_SqlInjection, str.GetValue).
    Friend NotInheritable Class str
        ' A value for a filter literal: single quotes doubled.
        Public Shared Function Keep_SqlInjection(ByVal value As Object) As String
            ' Only quote doubling is done: "a'b" becomes "a''b". The caller adds the surrounding
            ' quotes.
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return CStr(value).Replace("'", "''")
        End Function

        ' The value, or defaultValue when it is Nothing, DBNull or blank.
        Public Shared Function GetValue(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
            ' Whitespace-only text also counts as empty, so GetValue("  ", 0) gives 0. GetValue(0,
            ' 5) gives 0 because "0" is not blank, and GetValue(Nothing) gives "".
            If value Is Nothing OrElse IsDBNull(value) OrElse CStr(value).Trim = "" Then Return defaultValue
            ' The value comes back untrimmed and in its own type: " 7 " stays " 7 ", and a Double
            ' stays a Double.
            Return value
        End Function
    End Class
End Class

Partial Class frm_FinancialTagging
    ' Searches every tree grid on the form (depth first, all levels) for the first node having a
    ' cell whose trimmed text equals the trimmed key.
    Private Function FindTreeNodeByCellText(ByVal parent As Control, ByVal key As Object) As AdvancedDataGridView.TreeGridNode
        ' Nothing, DBNull and a key that is blank after trimming find nothing, so blank cells are
        ' never matched.
        If key Is Nothing OrElse IsDBNull(key) Then Return Nothing
        Dim wanted As String = CStr(key).Trim
        If wanted = "" Then Return Nothing
        ' Controls are visited in the order of each Controls collection, and the first grid
        ' holding a match wins.
        For Each ctl As Control In parent.Controls
            Dim grid As AdvancedDataGridView.TreeGridView = TryCast(ctl, AdvancedDataGridView.TreeGridView)
            ' A grid is searched through its nodes only. Any other control with children is
            ' searched as a container, which reaches grids inside panels, tab pages or group
            ' boxes.
            If grid IsNot Nothing Then
                Dim found As AdvancedDataGridView.TreeGridNode = FindTreeNodeByCellText(grid.Nodes, wanted)
                If found IsNot Nothing Then Return found
            ElseIf ctl.HasChildren Then
                ' Passes the original key on, and it is trimmed again at the next level.
                Dim found As AdvancedDataGridView.TreeGridNode = FindTreeNodeByCellText(ctl, key)
                If found IsNot Nothing Then Return found
            End If
        Next
        Return Nothing
    End Function

    Private Function FindTreeNodeByCellText(ByVal nodes As AdvancedDataGridView.TreeGridNodeCollection, ByVal wanted As String) As AdvancedDataGridView.TreeGridNode
        ' The search is depth first: a node's own cells are tested before its children, and its
        ' children before its next sibling. A parent matching the key is therefore returned ahead
        ' of a child that also matches.
        For Each node As AdvancedDataGridView.TreeGridNode In nodes
            For Each cell As DataGridViewCell In node.Cells
                ' A cell value is turned into text with CStr and trimmed, so 5 and "5 " both match
                ' the key "5". Cells holding Nothing or DBNull are skipped.
                If cell.Value IsNot Nothing AndAlso Not IsDBNull(cell.Value) AndAlso CStr(cell.Value).Trim = wanted Then Return node
            Next
            Dim found As AdvancedDataGridView.TreeGridNode = FindTreeNodeByCellText(node.Nodes, wanted)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function
End Class

Partial Class frm_FinancialTagging
    ' Net.ColumnValueString: a cell value as text for a filter literal (quotes doubled).
    Friend NotInheritable Class Net
        Public Shared Function ColumnValueString(ByVal value As Object) As String
            ' Unlike the other quote helpers, this trims the text before doubling the quotes, so "
            ' it's " becomes "it''s".
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return CStr(value).Trim.Replace("'", "''")
        End Function
    End Class
End Class
