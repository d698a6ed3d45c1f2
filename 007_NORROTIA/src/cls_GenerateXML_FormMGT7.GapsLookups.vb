' More members cls_GenerateXML_FormMGT7 uses and no piece declares, written from their callers.
' Where no caller or data shows what a lookup or an XML group holds, the member is a plain stand-in
' (an empty result, or a group that writes nothing), said so in one line.
Partial Public Class cls_GenerateXML_FormMGT7
    Private Enum eTypeNumber
        eInteger = 0
    End Enum

    ''' <summary>The value, or the fallback when it is missing, DBNull or empty.</summary>
    Private Function getValueVariable(ByVal value As Object, ByVal fallback As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) OrElse value.ToString.Trim = "" Then Return fallback
        Return value
    End Function

    ''' <summary>The first row of the finance table whose detail code is the key, or Nothing.</summary>
    Private Function FinanceRow(ByVal tableName As String, ByVal key As Integer) As DataRow
        If dsFinance Is Nothing OrElse tableName Is Nothing OrElse dsFinance.Tables(tableName) Is Nothing Then Return Nothing
        Dim rows As DataRow() = dsFinance.Tables(tableName).Select(cls_GenerateXML_FormMGT7.FIELD_DetailCode & "='" & key & "'")
        If rows.Length = 0 Then Return Nothing
        Return rows(0)
    End Function

    ''' <summary>The text of a field (the Value column when none is named) in the row keyed by key.</summary>
    Private Function GetFieldText(ByVal tableName As String, ByVal fieldName As String, ByVal idx As Integer, ByVal key As Integer) As String
        Dim row As DataRow = FinanceRow(tableName, key)
        If row Is Nothing Then Return ""
        Dim col As String = If(fieldName = "", cls_GenerateXML_FormMGT7.FIELD_Value, fieldName)
        If Not row.Table.Columns.Contains(col) Then Return ""
        Return ConvertoString(row(col)).Trim
    End Function

    ''' <summary>The amount in a field of the row keyed by key; 0 when there is none.</summary>
    Private Function GetFieldAmount(ByVal tableName As String, ByVal fieldName As String, ByVal idx As Integer, ByVal key As Integer) As Double
        Dim row As DataRow = FinanceRow(tableName, key)
        If row Is Nothing Then Return 0
        Dim col As String = If(fieldName = "", cls_GenerateXML_FormMGT7.FIELD_Value, fieldName)
        If Not row.Table.Columns.Contains(col) Then Return 0
        Return ConvertoNumber(row(col))
    End Function

    ''' <summary>The amount of a report line, as GetFieldAmount.</summary>
    Private Function GetAmountValue(ByVal tableName As String, ByVal fieldName As String, ByVal idx As Integer, ByVal key As Integer) As Double
        Return GetFieldAmount(tableName, fieldName, idx, key)
    End Function

    ''' <summary>The form value held under a data reference, as text.</summary>
    Private Function GetDataValue(ByVal dataRef As Object) As String
        Return GetDataValue(dataRef, "", 0, 0)
    End Function

    ''' <summary>
    ''' The value saved under a data reference: in the form data's table dataRef1, the DataValue of
    ''' the row whose Prefix is dataRef2 (as GenerateXml reads the 986311 table); "" when there is none.
    ''' </summary>
    Private Function GetDataValue(ByVal dataRef1 As Object, ByVal dataRef2 As Object, ByVal column1 As Integer, ByVal column2 As Integer) As String
        If dsGenData Is Nothing OrElse NullToString(dataRef1) = "" OrElse dsGenData.Tables(NullToString(dataRef1)) Is Nothing Then Return ""
        Dim rows As DataRow() = dsGenData.Tables(NullToString(dataRef1)).Select("Prefix = '" & NullToString(dataRef2).Replace("'", "''") & "'")
        If rows.Length = 0 Then Return ""
        Return FormatXMLValue(ConvertoString(rows(0)("DataValue")).Trim)
    End Function

    ' The lookups below are keyed by hidden codes that no table of the program holds: each gives the empty value.
    Private Function GetOccupationName(ByVal code As Integer) As String
        Return ""
    End Function
    Private Function GetOccupationCode(ByVal code As Integer) As String
        Return ""
    End Function
    Private Function GetInterestNature(ByVal code As Integer) As String
        Return ""
    End Function
    Private Function GetInterestREG_123(ByVal code As Integer) As String
        Return ""
    End Function
    Private Function GetInterestName(ByVal code As Integer) As String
        Return ""
    End Function
    Private Function GetInterestPercent(ByVal code As Integer) As Double
        Return 0
    End Function
    Private Function GetCurrencyTotal(ByVal id As Integer) As Double
        Return 0
    End Function
    Private Function GetCurrencyInteger(ByVal id As Integer) As Double
        Return 0
    End Function
    Private Function GetSecondTotal(ByVal id As Integer) As Double
        Return 0
    End Function
    Private Function GetSecondInteger(ByVal id As Integer) As Double
        Return 0
    End Function

    ''' <summary>Whether the 410 rows apply: the form's 986313 answer is filled in.</summary>
    Private Function IsApplicable() As Boolean
        Return GetDataValue("986313").Trim.Length > 0
    End Function

    ''' <summary>Whether a row of table 3.7 belongs to part 3.7.5 (column index 5 and up).</summary>
    Private Function CheckTable3_7_5Row(ByVal row As DataRow) As Boolean
        Return CInt(Val(NullToString(row.Item(ELE3_7_4_COLUMNINDEX)))) >= 5
    End Function

    ''' <summary>A positive Char1 number as text, in the FORMAT_INTER2 pattern of the idx 6 branch.</summary>
    Private Function GetValue_FomInfor(ByVal value As Double) As String
        Return value.ToString(cls_GenerateXML_FormMGT7.FORMAT_INTER2)
    End Function

    ''' <summary>A formatted number ("1,234.50") back to its plain form ("1234.50").</summary>
    Private Function ReverseFormatString(ByVal value As Object) As String
        Return NullToString(value).Replace(",", "")
    End Function

    ''' <summary>The Yes/No flags and text cells of the e-banking result rows.</summary>
    Private NotInheritable Class EBankingUtil
        ''' <summary>"Yes" when any of the three flags is set, else "No".</summary>
        Public Shared Function BoolDanaT(ByVal a As Object, ByVal b As Object, ByVal c As Object) As String
            For Each v As Object In New Object() {a, b, c}
                Dim s As String = NullToString(v).Trim
                If s = "1" OrElse s.Equals("Y", StringComparison.OrdinalIgnoreCase) OrElse s.Equals("Yes", StringComparison.OrdinalIgnoreCase) OrElse s.Equals("True", StringComparison.OrdinalIgnoreCase) Then Return "Yes"
            Next
            Return "No"
        End Function
        ''' <summary>A cell's text ("" for a null).</summary>
        Public Shared Function AcbisArr(ByVal value As Object) As String
            Return NullToString(value)
        End Function
    End Class

    ' The XML groups below: no piece holds what they write, so each writes nothing.
    Private Sub GrpMGT7_2()
    End Sub
    Private Sub GrpMGT7_DC29_3()
    End Sub
    Private Sub GrpMGT7_GPGCP23()
    End Sub
    Private Sub GrpMGT7_MS15()
    End Sub
    Private Sub GrpMGT7_CH223()
    End Sub
    Private Sub GrpMGT7_5184()
    End Sub
    Private Sub GrpMGT7_SD28()
    End Sub
    Private Sub GrpMGT7_STD13()
    End Sub
    Private Sub GrpMGT7_SP10()
    End Sub
    Private Sub GrpMGT7_INV14()
    End Sub
    Private Sub GrpMGT7_688()
    End Sub
    Private Sub GrpMGT7_689()
    End Sub
    Private Sub GrpMGT7_602()
    End Sub
    Private Sub GrpMGT7_603()
    End Sub
    Private Sub GrpMGT7_604()
    End Sub
    Private Sub GrpMGT7_605()
    End Sub
    Private Sub GrpMGT7_406()
    End Sub
    Private Sub GrpMGT7_407()
    End Sub
    Private Sub GrpMGT7_408()
    End Sub
End Class
