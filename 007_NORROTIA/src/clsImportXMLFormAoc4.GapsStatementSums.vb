' Members that clsImportXMLFormAoc4.TagAmounts.vb and clsImportXMLFormAoc4.FieldReaders.vb use and no piece of
' ClsImportXMLFormAoc4 declares, written from their callers.
Imports System.Globalization

Partial Public Class ClsImportXMLFormAoc4

    ' The statement read from the form: its DataText table holds DataID, StrText, Year, YearPrev.
    Private ds_doc As DataSet
    ' Financial years that Insert_aoc4 writes, and the period flag kept on previous-year records.
    Private ThisYear As Integer
    Private PrevYear As Integer
    Private AccountPeriod As Integer

    Private Const gintZeroNBR As Integer = 0
    Private Const gConstZCInt As Integer = 0
    Private Const gConstTblPartners As String = "Partners"

    ''' <summary>The current-year lookup has no previous-year indicator.</summary>
    Public Function GetTagDataRecordId(ByVal elementname As String, ByVal YYear As Integer) As ArrayList
        Return GetTagDataRecordId(elementname, YYear, 0)
    End Function

    ''' <summary>Text of a cell of the statement: Nothing/DBNull give "", else trimmed text.</summary>
    Private Function CleanDataValue(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Replace(ChrW(160), " ").Trim
    End Function

    ''' <summary>
    ''' An amount as text Val can read: thousands separators and spaces dropped, "(12)" is -12,
    ''' an empty or non-numeric text is "0".
    ''' </summary>
    Private Function SetAmount(ByVal value As Object) As String
        Dim s As String = CleanDataValue(value).Replace(",", "").Replace(" ", "")
        If s.StartsWith("(") AndAlso s.EndsWith(")") Then s = "-" & s.Substring(1, s.Length - 2)
        Dim d As Decimal
        If Not Decimal.TryParse(s, NumberStyles.Any, CultureInfo.InvariantCulture, d) Then Return "0"
        Return d.ToString(CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Sum of the current-year amounts of the statement lines with the given key.</summary>
    Private Function GetTotalAmountSum(ByVal lineKey As String) As String
        Return aaSumLines(lineKey, "Year")
    End Function

    ''' <summary>Sum of the previous-year amounts of the statement lines with the given key.</summary>
    Private Function GetTotalAmountSumPrev(ByVal lineKey As String) As String
        Return aaSumLines(lineKey, "YearPrev")
    End Function

    Private Function aaSumLines(ByVal lineKey As String, ByVal column As String) As String
        Dim total As Decimal = 0
        If ds_doc IsNot Nothing AndAlso ds_doc.Tables("DataText") IsNot Nothing Then
            For Each r As DataRow In ds_doc.Tables("DataText").Select("DataID='" & lineKey.Replace("'", "''") & "'")
                total += CDec(Val(SetAmount(r(column))))
            Next
        End If
        Return total.ToString(CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Text of a field of the form's XML. The form's field encryption is not held anywhere in the
    ''' project, so the text is returned as the XML holds it.
    ''' </summary>
    Private Function decryptAEP(ByVal text As String) As String
        Return If(text, "")
    End Function

End Class
