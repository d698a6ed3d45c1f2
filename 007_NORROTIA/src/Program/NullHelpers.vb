''' <summary>
''' The program's null and value helpers that the screens and XML classes call by many names: a
''' missing value (Nothing or DBNull) gives the caller's default, anything else is handed back or
''' turned into text or a number.
''' </summary>
Public Module NullHelpers

    Private Function IsMissing(ByVal value As Object) As Boolean
        Return value Is Nothing OrElse IsDBNull(value)
    End Function

    ''' <summary>Nothing and DBNull give ""; anything else its text.</summary>
    Public Function NullToString(ByVal value As Object) As String
        If IsMissing(value) Then Return ""
        Return value.ToString()
    End Function

    ''' <summary>Nothing and DBNull give the default text; anything else its text.</summary>
    Public Function NullToString(ByVal value As Object, ByVal defaultValue As String) As String
        If IsMissing(value) Then Return defaultValue
        Return value.ToString()
    End Function

    Public Function NullToStr(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Public Function ChkNullStr(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Public Function ConvertToString(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Public Function FixDBNull(ByVal value As Object, Optional ByVal defaultValue As String = "") As String
        Return NullToString(value, defaultValue)
    End Function

    Public Function CheckNullString(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Public Function CStrEx(ByVal value As Object, Optional ByVal defaultValue As String = "") As String
        Return NullToString(value, defaultValue)
    End Function

    Public Function NNS(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Public Function GetString(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Public Function GetDataValue(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    ''' <summary>The whole number the value holds; a missing or non-numeric value gives the default.</summary>
    Public Function GetInteger(ByVal value As Object, ByVal defaultValue As Object) As Integer
        If IsMissing(value) OrElse Not IsNumeric(value) Then Return CInt(Val(NullToString(defaultValue)))
        Return CInt(value)
    End Function

    ''' <summary>Plain stand-in: the numbers the screens read by id are hidden; each is 0.</summary>
    Public Function GetInteger(ByVal id As Integer) As Integer
        Return 0
    End Function

    ''' <summary>The text without line breaks, tabs and other control characters.</summary>
    Public Function CleanString(ByVal value As Object) As String
        Dim text As String = NullToString(value)
        Return New String(text.Where(Function(c) Not Char.IsControl(c)).ToArray())
    End Function

    ''' <summary>Nothing and DBNull give the default ("" when none is given); anything else is returned, as text when the default is text.</summary>
    Public Function NVL(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If IsMissing(value) Then Return defaultValue
        ' With a text default the caller reads the value as text (a calendar cell's Date, a reloaded amount).
        If TypeOf defaultValue Is String AndAlso TypeOf value Is IConvertible Then Return CStr(value)
        Return value
    End Function

    Public Function IsNullValue(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        Return NVL(value, defaultValue)
    End Function

    Public Function IsNull(ByVal value As Object, ByVal defaultValue As Object) As Object
        Return NVL(value, defaultValue)
    End Function

    Public Function NullToDefault(ByVal value As Object, ByVal defaultValue As Object) As Object
        Return NVL(value, defaultValue)
    End Function

    Public Function ReplaceNull(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        Return NVL(value, defaultValue)
    End Function

    Public Function IfNull(ByVal value As Object, ByVal defaultValue As Object) As Object
        Return NVL(value, defaultValue)
    End Function

    Public Function NN(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        Return NVL(value, defaultValue)
    End Function

    ''' <summary>The value, or the default when it is missing or an empty text.</summary>
    Public Function CheckValue(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If IsMissing(value) OrElse value.ToString().Trim() = "" Then Return defaultValue
        Return value
    End Function

    ''' <summary>True when the value is neither missing nor an empty text.</summary>
    Public Function HasValue(ByVal value As Object) As Boolean
        Return Not IsMissing(value) AndAlso value.ToString().Trim() <> ""
    End Function

    ''' <summary>The number the value holds; a missing or non-numeric value gives the default (0).</summary>
    Public Function GetNumericValue(ByVal value As Object, Optional ByVal defaultValue As Object = 0) As Double
        If IsMissing(value) Then Return Val(NullToString(defaultValue))
        Dim text As String = value.ToString().Replace(",", "").Trim()
        If IsNumeric(text) Then Return CDbl(text)
        Return Val(NullToString(defaultValue))
    End Function

    ''' <summary>Amounts are kept to two decimals, halves rounded away from zero.</summary>
    Public Function RoundAmount(ByVal value As Object) As Double
        If IsMissing(value) Then Return 0
        Return Math.Round(Val(value.ToString().Replace(",", "")), 2, MidpointRounding.AwayFromZero)
    End Function

    Public Function IsValidDate(ByVal value As Object) As Boolean
        If IsMissing(value) Then Return False
        Return IsDate(value)
    End Function

    Public Function IsValidNumber(ByVal value As Object) As Boolean
        If IsMissing(value) Then Return False
        Return IsNumeric(value.ToString().Replace(",", "").Trim())
    End Function

    ''' <summary>The time of day as the number hhmmss.</summary>
    Public Function TimeToNumber(ByVal value As Date) As Long
        Return CLng(value.ToString("HHmmss"))
    End Function

    ''' <summary>The parts of a name that are not empty, one space apart.</summary>
    Public Function GetFullName(ByVal first As Object, ByVal middle As Object, ByVal last As Object) As String
        Return String.Join(" ", New String() {NullToString(first), NullToString(middle), NullToString(last)}.Select(Function(p) p.Trim()).Where(Function(p) p <> "").ToArray())
    End Function

    Public Function JoinName(ByVal first As Object, ByVal middle As Object, ByVal last As Object) As String
        Return GetFullName(first, middle, last)
    End Function

    Public Function ConcatName(ByVal first As Object, ByVal middle As Object, ByVal last As Object) As String
        Return GetFullName(first, middle, last)
    End Function

End Module
