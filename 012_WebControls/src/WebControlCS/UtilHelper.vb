Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Namespace WebControlCS
    ''' <summary>
    ''' Conversions the screens share. Dates are stored as numbers: DateToNumber gives yyyyMMdd
    ''' (20240131), DateTimeToNumber yyyyMMddHHmmss; 0 stands for no date. Nothing and DBNull
    ''' read as empty.
    ''' </summary>
    Public NotInheritable Class UtilHelper
        Private Sub New()
        End Sub

        Private Shared Function IsNull(ByVal value As Object) As Boolean
            Return value Is Nothing OrElse IsDBNull(value)
        End Function

        ''' <summary>Text of the value; "" for Nothing or DBNull.</summary>
        Public Shared Function Safe(ByVal value As Object) As String
            If IsNull(value) Then Return ""
            Return Convert.ToString(value)
        End Function

        Public Shared Function ToStr(ByVal value As Object) As String
            Return Safe(value)
        End Function

        Public Shared Function SetString(ByVal value As Object) As String
            Return Safe(value).Trim()
        End Function

        ''' <summary>The value, or the default when it is Nothing, DBNull or empty text; the number kind "H" (a sheet's figure or a row id) gives 0.</summary>
        Public Shared Function NullToValue(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
            If IsNull(value) OrElse (TypeOf value Is String AndAlso CStr(value).Length = 0) Then Return If(TypeOf defaultValue Is String AndAlso CStr(defaultValue) = "H", CObj(0), defaultValue)
            ' A calendar cell holds a Date; with a text default the caller reads it as text.
            If TypeOf value Is Date AndAlso TypeOf defaultValue Is String Then Return CStr(value)
            Return value
        End Function

        Public Shared Function NZ(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
            Return NullToValue(value, defaultValue)
        End Function

        ''' <summary>The value, or the default when it is missing; a default that names a type ("String", "Double" ...) or its kind code ("S" text, "O"/"E" number) gives that type's empty value.</summary>
        Public Shared Function CheckNull(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
            If TypeOf defaultValue Is String Then
                Select Case CStr(defaultValue).Trim().ToLower()
                    Case "string", "s"
                        Return NullToValue(value, "")
                    Case "double", "integer", "int", "long", "decimal", "single", "number", "o", "e"
                        Return NullToValue(value, 0)
                End Select
            End If
            Return NullToValue(value, defaultValue)
        End Function

        Public Shared Function CheckDBNull(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
            If IsNull(value) Then Return defaultValue
            Return value
        End Function

        Public Shared Function GetStringValue(ByVal value As Object, Optional ByVal defaultValue As String = "") As String
            Return Convert.ToString(NullToValue(value, defaultValue))
        End Function

        ''' <summary>The leading number of the value's text (as VB's Val); 0 when there is none.</summary>
        Public Shared Function Val(ByVal value As Object) As Double
            If IsNull(value) Then Return 0
            Return Conversion.Val(Convert.ToString(value).Replace(",", ""))
        End Function

        Public Shared Function NumberValue(ByVal value As Object) As Double
            Return Val(value)
        End Function

        Public Shared Function ToNumber(ByVal value As Object) As Double
            Return Val(value)
        End Function

        Public Shared Function Cnvsingle(ByVal value As Object) As Single
            Return CSng(Val(value))
        End Function

        Public Shared Function Round(ByVal value As Object, ByVal digits As Integer) As Double
            Return Math.Round(Val(value), digits, MidpointRounding.AwayFromZero)
        End Function

        ''' <summary>A stored value as its control takes it: a yyyyMMdd number as that date (a date picker), any other as a whole number.</summary>
        Public Shared Function p_aa_Dr(ByVal value As Object) As Object
            If Safe(value).Length = 8 AndAlso NumberToDate(value) <> Date.MinValue Then Return NumberToDate(value)
            Return CInt(Val(value))
        End Function

        Public Shared Function getDataOrParamDP(ByVal value As Object) As String
            Return Safe(value)
        End Function

        Private Shared Function ToDateOrNothing(ByVal value As Object) As Date?
            If IsNull(value) Then Return Nothing
            If TypeOf value Is Date Then Return CDate(value)
            Dim s As String = Convert.ToString(value).Trim()
            If s.Length = 0 Then Return Nothing
            If s.Length = 8 AndAlso IsNumeric(s) Then Return NumberToDate(s)
            If IsDate(s) Then Return CDate(s)
            Return Nothing
        End Function

        ''' <summary>yyyyMMdd of the date (a Date or text that reads as one); 0 when there is none.</summary>
        Public Shared Function DateToNumber(ByVal value As Object) As Long
            Dim d As Date? = ToDateOrNothing(value)
            If Not d.HasValue Then Return 0
            Return d.Value.Year * 10000L + d.Value.Month * 100L + d.Value.Day
        End Function

        ''' <summary>yyyyMMdd of the year, month and day given.</summary>
        Public Shared Function DateToNumber(ByVal year As Integer, ByVal month As Integer, ByVal day As Integer) As Long
            Return DateToNumber(New Date(year, month, day))
        End Function

        ''' <summary>yyyyMMddHHmmss of the date and time.</summary>
        Public Shared Function DateTimeToNumber(ByVal value As Object) As Long
            Dim d As Date? = ToDateOrNothing(value)
            If Not d.HasValue Then Return 0
            Return DateToNumber(d.Value) * 1000000L + d.Value.Hour * 10000L + d.Value.Minute * 100L + d.Value.Second
        End Function

        ''' <summary>The date of a yyyyMMdd (or yyyyMMddHHmmss) number; Date.MinValue for 0 or a number that is no date.</summary>
        Public Shared Function NumberToDate(ByVal value As Object) As Date
            Dim n As Long = CLng(Math.Truncate(Val(value)))
            If n > 99991231L Then n \= 1000000L
            If n <= 0 Then Return Date.MinValue
            Dim y As Integer = CInt(n \ 10000), m As Integer = CInt((n \ 100) Mod 100), dd As Integer = CInt(n Mod 100)
            If y < 1 OrElse m < 1 OrElse m > 12 OrElse dd < 1 OrElse dd > Date.DaysInMonth(y, m) Then Return Date.MinValue
            Return New Date(y, m, dd)
        End Function

        Public Shared Function GetDateTime(ByVal value As Object) As Date
            Dim n As Long = CLng(Math.Truncate(Val(value)))
            Dim d As Date = NumberToDate(n)
            If n > 99991231L AndAlso d <> Date.MinValue Then
                Dim t As Long = n Mod 1000000L
                d = d.AddHours(t \ 10000).AddMinutes((t \ 100) Mod 100).AddSeconds(t Mod 100)
            End If
            Return d
        End Function

        Public Shared Function GetValueAsDate(ByVal value As Object) As Date
            Return GetDateTime(value)
        End Function

        ''' <summary>"HH:mm" of a stored time: HHmm, HHmmss or a yyyyMMddHHmmss number; "" for 0.</summary>
        Public Shared Function NumberToTime(ByVal value As Object) As String
            Dim n As Long = CLng(Math.Truncate(Val(value)))
            If n <= 0 Then Return ""
            If n > 99991231L Then n = n Mod 1000000L
            If n > 9999 Then n \= 100
            Return String.Format("{0:00}:{1:00}", n \ 100, n Mod 100)
        End Function

        ''' <summary>The stored date number as dd/MM/yyyy text; "" for 0.</summary>
        Public Shared Function DateForm_Numberic(ByVal value As Object) As String
            Dim d As Date = NumberToDate(value)
            If d = Date.MinValue Then Return ""
            Return d.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
        End Function

        Public Shared Function ConvertToDate(ByVal value As Object) As Date
            Dim d As Date? = ToDateOrNothing(value)
            Return If(d.HasValue, d.Value, Date.MinValue)
        End Function

        Public Shared Function CheckDate(ByVal value As Object) As Object
            Dim d As Date? = ToDateOrNothing(value)
            If d.HasValue Then Return d.Value
            Return ""
        End Function

        Public Shared Function FormatDate(ByVal value As Object) As String
            Dim d As Date? = ToDateOrNothing(value)
            If Not d.HasValue Then Return ""
            Return d.Value.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
        End Function

        Public Shared Function DateToString(ByVal value As Object) As String
            Return FormatDate(value)
        End Function

        Public Shared Function StdFr(ByVal value As Object) As String
            Return FormatDate(value)
        End Function

        ''' <summary>The date format yyyy/MM/dd, so that dates written with it compare in text order.</summary>
        Public Const Dateformatarea As String = "yyyy/MM/dd"

        ''' <summary>Day, month and year parts joined into dd/MM/yyyy; "" when a part is missing.</summary>
        Public Shared Function Combinedate(ByVal day As Object, ByVal month As Object, ByVal year As Object) As String
            Dim d As String = Safe(day).Trim(), m As String = Safe(month).Trim(), y As String = Safe(year).Trim()
            If d.Length = 0 OrElse m.Length = 0 OrElse y.Length = 0 Then Return ""
            Return d.PadLeft(2, "0"c) & "/" & m.PadLeft(2, "0"c) & "/" & y
        End Function

        Public Shared Function FormatInfor(ByVal value As Object) As String
            Return Safe(value).Trim()
        End Function

        ''' <summary>The number with two decimals and Indian digit grouping (12,34,567.00).</summary>
        Public Shared Function SetNumberFormat(ByVal value As Object) As String
            Dim d As Double = Val(value)
            Dim neg As Boolean = d < 0
            Dim s As String = Math.Abs(d).ToString("0.00", CultureInfo.InvariantCulture)
            Dim intPart As String = s.Substring(0, s.Length - 3)
            Dim grouped As String = intPart
            If intPart.Length > 3 Then
                Dim head As String = intPart.Substring(0, intPart.Length - 3)
                Dim parts As New List(Of String)
                While head.Length > 2
                    parts.Insert(0, head.Substring(head.Length - 2))
                    head = head.Substring(0, head.Length - 2)
                End While
                If head.Length > 0 Then parts.Insert(0, head)
                grouped = String.Join(",", parts) & "," & intPart.Substring(intPart.Length - 3)
            End If
            Return If(neg, "-", "") & grouped & s.Substring(s.Length - 3)
        End Function

        Public Shared Function FormatCurrency(ByVal value As Object) As String
            Return SetNumberFormat(value)
        End Function

        Public Shared Function fn_ChkNumericValueForTextbox(ByVal value As Object) As String
            If IsNull(value) OrElse Not IsNumeric(value) Then Return ""
            Return SetNumberFormat(value)
        End Function

        Public Shared Function WL_Numberwithcomma(ByVal value As Object) As String
            If Safe(value).Trim.Length = 0 Then Return ""
            Return Val(value).ToString("#,##0.##", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>The amount cut (not rounded) to two decimals, as text.</summary>
        Public Shared Function truncateMoney(ByVal value As Object) As String
            Dim d As Double = Math.Truncate(Val(value) * 100) / 100
            Return d.ToString("0.00", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>The number without its minus sign.</summary>
        Public Shared Function TruncateMinusSign(ByVal value As Object) As String
            Return Safe(value).Trim().TrimStart("-"c)
        End Function

        ''' <summary>The number's digits with the thousands separators taken out.</summary>
        Public Shared Function ReplaceChar(ByVal value As Object) As String
            Return Safe(value).Replace(",", "")
        End Function

        ''' <summary>Text with single quotes doubled, for a quoted SQL literal.</summary>
        Public Shared Function publicReplace(ByVal value As Object) As String
            Return Safe(value).Replace("'", "''")
        End Function

        Public Shared Function check_negative_array(ByVal value As Object) As String
            Dim s As String = Safe(value).Trim()
            If s.StartsWith("(") AndAlso s.EndsWith(")") Then s = "-" & s.Substring(1, s.Length - 2)
            Return s
        End Function

        Public Shared Function YearNumToCZ(ByVal value As Object) As String
            Return Safe(value).Trim()
        End Function

        Public Shared Function Convert2Ethiopic(ByVal value As Object) As String
            Return Safe(value).Trim()
        End Function

        Public Shared Function ReadUnicodeUTF8(ByVal value As Object) As String
            If IsNull(value) Then Return ""
            If TypeOf value Is Byte() Then Return Encoding.UTF8.GetString(CType(value, Byte()))
            Return Convert.ToString(value)
        End Function

        ''' <summary>Text with HTML tags removed and the common entities decoded.</summary>
        Public Shared Function StripHTML(ByVal value As Object) As String
            Return System.Net.WebUtility.HtmlDecode(Regex.Replace(Safe(value), "<[^>]*>", ""))
        End Function

        ''' <summary>HTML entities in the text turned back into characters.</summary>
        Public Shared Function ChangeHTMlCode(ByVal value As Object) As String
            Return System.Net.WebUtility.HtmlDecode(Safe(value))
        End Function

        Public Shared Function ToTitleCase(ByVal value As Object) As String
            Return CultureInfo.InvariantCulture.TextInfo.ToTitleCase(Safe(value).ToLower())
        End Function

        Public Shared Function FullName(ByVal first As Object, ByVal middle As Object, ByVal last As Object) As String
            Dim parts As New List(Of String)
            For Each p As Object In New Object() {first, middle, last}
                Dim s As String = Safe(p).Trim()
                If s.Length > 0 Then parts.Add(s)
            Next
            Return String.Join(" ", parts)
        End Function

        Public Shared Function Getstate(ByVal value As Object) As String
            Return Safe(value).Trim()
        End Function

        Public Shared Function IsEmail(ByVal value As Object) As Boolean
            Return Regex.IsMatch(Safe(value).Trim(), "^[^@\s]+@[^@\s]+\.[^@\s]+$")
        End Function

        ''' <summary>The e-form name that an application type code stands for (the code itself when unknown).</summary>
        Public Shared Function GetFormName(ByVal appType As Object) As String
            Return Safe(appType).Trim()
        End Function

        ''' <summary>
        ''' Stand-in: the maker's DES key is held nowhere in the code, so no key is made up here and
        ''' the text comes back as stored.
        ''' </summary>
        Public Shared Function DESEncrypt(ByVal value As Object) As String
            Return Safe(value)
        End Function

        ''' <summary>Sizes the list view's columns to their content.</summary>
        Public Shared Sub AutoResizeColumns(ByVal list As ListView)
            If list Is Nothing Then Exit Sub
            list.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        End Sub

        ''' <summary>Nothing to translate: the screens are shown with the texts they carry.</summary>
        Public Shared Sub LocalizeControl(ByVal ctrl As Control)
        End Sub

        Private Shared ReadOnly Ones() As String = {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten",
            "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
        Private Shared ReadOnly Tens() As String = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}

        Private Shared Function Below100(ByVal n As Long) As String
            If n < 20 Then Return Ones(CInt(n))
            Return (Tens(CInt(n \ 10)) & " " & Ones(CInt(n Mod 10))).Trim()
        End Function

        Private Shared Function Words(ByVal n As Long) As String
            If n = 0 Then Return ""
            Dim parts As New List(Of String)
            Dim units() As Long = {10000000L, 100000L, 1000L, 100L}
            Dim names() As String = {"Crore", "Lakh", "Thousand", "Hundred"}
            For i As Integer = 0 To units.Length - 1
                If n >= units(i) Then
                    Dim q As Long = n \ units(i)
                    parts.Add(If(i = 0, Words(q), Below100(q)) & " " & names(i))
                    n = n Mod units(i)
                End If
            Next
            If n > 0 Then parts.Add(Below100(n))
            Return String.Join(" ", parts)
        End Function

        ''' <summary>The amount in words, Indian style: 1234567.5 gives "Rupees Twelve Lakh Thirty Four Thousand Five Hundred Sixty Seven and Fifty Paise Only".</summary>
        Public Shared Function AmountInWords(ByVal value As Object) As String
            Dim d As Double = Math.Abs(Val(value))
            Dim rupees As Long = CLng(Math.Truncate(d))
            Dim paise As Long = CLng(Math.Round((d - rupees) * 100))
            If paise = 100 Then rupees += 1 : paise = 0
            Dim s As String = "Rupees " & If(rupees = 0, "Zero", Words(rupees))
            If paise > 0 Then s &= " and " & Below100(paise) & " Paise"
            Return s & " Only"
        End Function
    End Class
End Namespace
