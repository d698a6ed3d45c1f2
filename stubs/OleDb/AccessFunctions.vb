' Part of the stand-in for System.Data.OleDb (Microsoft Access through OLE DB): the Access/VBA
' functions that the code's SQL uses, registered as SQLite functions (Mono.Data.Sqlite). Dates are
' stored as text yyyy-MM-dd HH:mm:ss; Access True is -1.
Imports System.Globalization
Imports System.Text
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class AccessFunctions
        Private Shared s_Registered As Boolean = False
        Private Shared ReadOnly s_Lock As New Object

        Public Shared Sub RegisterAll()
            SyncLock s_Lock
                If s_Registered Then Return
                For Each t As Type In GetType(AccessFunctions).GetNestedTypes(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
                    If t.IsSubclassOf(GetType(SqliteFunction)) Then SqliteFunction.RegisterFunction(t)
                Next
                s_Registered = True
            End SyncLock
        End Sub

        Private Shared Function IsNull(ByVal v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull
        End Function

        Private Shared Function Truthy(ByVal v As Object) As Boolean
            If IsNull(v) Then Return False
            If TypeOf v Is String Then
                Dim d As Double
                If Double.TryParse(CStr(v), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d <> 0
                Return String.Equals(CStr(v), "true", StringComparison.OrdinalIgnoreCase)
            End If
            Return Convert.ToDouble(v, CultureInfo.InvariantCulture) <> 0
        End Function

        Private Shared Function Text(ByVal v As Object) As String
            If TypeOf v Is Double Then Return CDbl(v).ToString("R", CultureInfo.InvariantCulture)
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Number(ByVal v As Object) As Double
            If TypeOf v Is String Then Return Conversion.Val(CStr(v))
            Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
        End Function

        Private Shared Function ToDate(ByVal v As Object) As Object
            If IsNull(v) Then Return Nothing
            Dim d As DateTime
            If TypeOf v Is String AndAlso AccessSql.TryParseDate(CStr(v), d) Then Return d
            If TypeOf v Is Double OrElse TypeOf v Is Long Then Return DateTime.FromOADate(Convert.ToDouble(v))
            Return Nothing
        End Function

        Private Shared Function Bool(ByVal b As Boolean) As Object
            Return If(b, -1L, 0L)
        End Function

        ''' <summary>Access date format codes to .NET ones (m is the month unless it follows h or precedes s; n is the minute).</summary>
        Private Shared Function DateFormat(ByVal fmt As String) As String
            Select Case fmt.Trim().ToLowerInvariant()
                Case "general date" : Return "G"
                Case "long date" : Return "D"
                Case "medium date" : Return "dd-MMM-yy"
                Case "short date" : Return "d"
                Case "long time" : Return "T"
                Case "medium time" : Return "hh:mm tt"
                Case "short time" : Return "HH:mm"
            End Select
            Dim sb As New StringBuilder
            Dim lastWasHour As Boolean = False
            Dim i As Integer = 0
            While i < fmt.Length
                Dim c As Char = Char.ToLowerInvariant(fmt(i))
                Dim j As Integer = i
                While j < fmt.Length AndAlso Char.ToLowerInvariant(fmt(j)) = c : j += 1 : End While
                Dim run As Integer = j - i
                Select Case c
                    Case "y"c : sb.Append(If(run >= 3, "yyyy", "yy")) : lastWasHour = False
                    Case "d"c : sb.Append(New String("d"c, Math.Min(run, 4))) : lastWasHour = False
                    ' An h run always becomes 24-hour H, even in a format with AM/PM, where Access
                    ' shows 12-hour time.
                    Case "h"c : sb.Append(New String("H"c, Math.Min(run, 2))) : lastWasHour = True
                    Case "n"c : sb.Append(New String("m"c, Math.Min(run, 2))) : lastWasHour = False
                    Case "s"c : sb.Append(New String("s"c, Math.Min(run, 2))) : lastWasHour = False
                    Case "m"c
                        Dim rest As String = fmt.Substring(j).TrimStart(":"c, " "c)
                        Dim minute As Boolean = run <= 2 AndAlso (lastWasHour OrElse rest.StartsWith("s", StringComparison.OrdinalIgnoreCase))
                        sb.Append(If(minute, New String("m"c, run), New String("M"c, Math.Min(run, 4))))
                        lastWasHour = False
                    Case "/"c, ":"c, "-"c, " "c, "."c, ","c
                        sb.Append("\"c).Append(fmt(i)) : run = 1 : j = i + 1
                    Case Else
                        ' Any other character is copied literally. This includes Access codes such
                        ' as q for the quarter, w for the weekday and the AM/PM markers, which
                        ' Access would replace with values.
                        sb.Append("\"c).Append(fmt(i)) : run = 1 : j = i + 1
                End Select
                i = j
            End While
            Return sb.ToString()
        End Function

        <SqliteFunction(Name:="IIF", Arguments:=3, FuncType:=FunctionType.Scalar)>
        Friend Class FnIIf : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Return If(Truthy(args(0)), args(1), args(2))
            End Function
        End Class

        ''' <summary>IsNull(x): Access test (True/False); IsNull(x, y): SQL Server form, the first non-null.</summary>
        <SqliteFunction(Name:="ACC_ISNULL", Arguments:=-1, FuncType:=FunctionType.Scalar)>
        Friend Class FnIsNull : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If args.Length >= 2 Then Return If(IsNull(args(0)), args(1), args(0))
                Return Bool(IsNull(args(0)))
            End Function
        End Class

        <SqliteFunction(Name:="NZ", Arguments:=-1, FuncType:=FunctionType.Scalar)>
        Friend Class FnNz : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If Not IsNull(args(0)) Then Return args(0)
                Return If(args.Length >= 2, args(1), CObj(""))
            End Function
        End Class

        <SqliteFunction(Name:="VAL", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnVal : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                Return Conversion.Val(Text(args(0)))
            End Function
        End Class

        <SqliteFunction(Name:="STR", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnStr : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                Return Conversion.Str(Number(args(0)))
            End Function
        End Class

        <SqliteFunction(Name:="FORMAT", Arguments:=-1, FuncType:=FunctionType.Scalar)>
        Friend Class FnFormat : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Dim v As Object = args(0)
                If IsNull(v) Then Return DBNull.Value
                Dim fmt As String = If(args.Length >= 2 AndAlso Not IsNull(args(1)), Text(args(1)), "")
                If fmt.Length = 0 Then Return Text(v)
                If TypeOf v Is String Then
                    Dim d As Object = ToDate(v)
                    If d IsNot Nothing Then Return CDate(d).ToString(DateFormat(fmt), CultureInfo.CurrentCulture)
                    Dim x As Double
                    If Not Double.TryParse(CStr(v), NumberStyles.Float, CultureInfo.InvariantCulture, x) Then Return v
                    v = x
                End If
                If System.Text.RegularExpressions.Regex.IsMatch(fmt, "^[dmyhns/:\-\. ]+$", System.Text.RegularExpressions.RegexOptions.IgnoreCase) Then
                    Return DateTime.FromOADate(Convert.ToDouble(v)).ToString(DateFormat(fmt), CultureInfo.CurrentCulture)
                End If
                Return Strings.Format(Convert.ToDouble(v), fmt)
            End Function
        End Class

        <SqliteFunction(Name:="LEN", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnLen : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                Return CLng(Text(args(0)).Length)
            End Function
        End Class

        <SqliteFunction(Name:="MID", Arguments:=-1, FuncType:=FunctionType.Scalar)>
        Friend Class FnMid : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                Dim s As String = Text(args(0))
                Dim start As Integer = CInt(Number(args(1)))
                If args.Length >= 3 AndAlso Not IsNull(args(2)) Then Return Strings.Mid(s, start, CInt(Number(args(2))))
                Return Strings.Mid(s, start)
            End Function
        End Class

        <SqliteFunction(Name:="ACC_LEFT", Arguments:=2, FuncType:=FunctionType.Scalar)>
        Friend Class FnLeft : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                Return Strings.Left(Text(args(0)), CInt(Number(args(1))))
            End Function
        End Class

        <SqliteFunction(Name:="ACC_RIGHT", Arguments:=2, FuncType:=FunctionType.Scalar)>
        Friend Class FnRight : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                Return Strings.Right(Text(args(0)), CInt(Number(args(1))))
            End Function
        End Class

        <SqliteFunction(Name:="UCASE", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnUCase : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                Return Text(args(0)).ToUpper()
            End Function
        End Class

        <SqliteFunction(Name:="LCASE", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnLCase : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                Return Text(args(0)).ToLower()
            End Function
        End Class

        <SqliteFunction(Name:="CINT", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnCInt : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                ' The result is a 64-bit Long, and text goes through Val. So a value past the
                ' Access Integer or Long range gives no overflow error, and non-numeric text such
                ' as "abc" gives 0, where Access raises an error for both.
                Return CLng(Math.Round(Number(args(0)), MidpointRounding.ToEven))
            End Function
        End Class

        <SqliteFunction(Name:="CLNG", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnCLng : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                Return CLng(Math.Round(Number(args(0)), MidpointRounding.ToEven))
            End Function
        End Class

        <SqliteFunction(Name:="CDBL", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnCDbl : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                Return Number(args(0))
            End Function
        End Class

        <SqliteFunction(Name:="CCUR", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnCCur : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                ' Access Currency is exact fixed-point with four decimals. Here the result stays a
                ' Double rounded to four places, so it can carry binary rounding.
                Return Math.Round(Number(args(0)), 4)
            End Function
        End Class

        <SqliteFunction(Name:="CSTR", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnCStr : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                Return Text(args(0))
            End Function
        End Class

        <SqliteFunction(Name:="CDATE", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnCDate : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                ' Text that cannot be read as a date gives Null here, where Access CDate raises a
                ' type mismatch error.
                Dim d As Object = ToDate(args(0))
                If d Is Nothing Then Return DBNull.Value
                Return AccessSql.DateText(CDate(d))
            End Function
        End Class

        <SqliteFunction(Name:="DATEVALUE", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnDateValue : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Dim d As Object = ToDate(args(0))
                If d Is Nothing Then Return DBNull.Value
                Return AccessSql.DateText(CDate(d).Date)
            End Function
        End Class

        <SqliteFunction(Name:="YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnYear : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Dim d As Object = ToDate(args(0))
                If d Is Nothing Then Return DBNull.Value
                Return CLng(CDate(d).Year)
            End Function
        End Class

        <SqliteFunction(Name:="MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnMonth : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Dim d As Object = ToDate(args(0))
                If d Is Nothing Then Return DBNull.Value
                Return CLng(CDate(d).Month)
            End Function
        End Class

        <SqliteFunction(Name:="DAY", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnDay : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Dim d As Object = ToDate(args(0))
                If d Is Nothing Then Return DBNull.Value
                Return CLng(CDate(d).Day)
            End Function
        End Class

        <SqliteFunction(Name:="ACC_NOW", Arguments:=0, FuncType:=FunctionType.Scalar)>
        Friend Class FnNow : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Return AccessSql.DateText(DateTime.Now)
            End Function
        End Class

        <SqliteFunction(Name:="ACC_DATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
        Friend Class FnDate : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Return AccessSql.DateText(DateTime.Today)
            End Function
        End Class

        <SqliteFunction(Name:="ACC_TIME", Arguments:=0, FuncType:=FunctionType.Scalar)>
        Friend Class FnTime : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Return DateTime.Now.ToString("HH:mm:ss", CultureInfo.InvariantCulture)
            End Function
        End Class

        ''' <summary>InStr(start, s1, s2); the two-argument form is SQLite's own instr.</summary>
        <SqliteFunction(Name:="INSTR", Arguments:=3, FuncType:=FunctionType.Scalar)>
        Friend Class FnInStr : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(1)) OrElse IsNull(args(2)) Then Return DBNull.Value
                Return CLng(Strings.InStr(CInt(Number(args(0))), Text(args(1)), Text(args(2)), CompareMethod.Text))
            End Function
        End Class

        <SqliteFunction(Name:="INT", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnInt : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                Return CLng(Math.Floor(Number(args(0))))
            End Function
        End Class

        <SqliteFunction(Name:="FIX", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Friend Class FnFix : Inherits SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsNull(args(0)) Then Return DBNull.Value
                Return CLng(Math.Truncate(Number(args(0))))
            End Function
        End Class

        ''' <summary>The Access aggregate First: the value of the first row of the group.</summary>
        <SqliteFunction(Name:="FIRST", Arguments:=1, FuncType:=FunctionType.Aggregate)>
        Friend Class FnFirst : Inherits SqliteFunction
            Public Overrides Sub [Step](ByVal args() As Object, ByVal stepNumber As Integer, ByRef contextData As Object)
                If stepNumber = 1 Then contextData = New Object() {args(0)}
            End Sub
            Public Overrides Function Final(ByVal contextData As Object) As Object
                If contextData Is Nothing Then Return DBNull.Value
                Return CType(contextData, Object())(0)
            End Function
        End Class

        ''' <summary>The Access aggregate Last: the value of the last row of the group.</summary>
        <SqliteFunction(Name:="LAST", Arguments:=1, FuncType:=FunctionType.Aggregate)>
        Friend Class FnLast : Inherits SqliteFunction
            Public Overrides Sub [Step](ByVal args() As Object, ByVal stepNumber As Integer, ByRef contextData As Object)
                contextData = New Object() {args(0)}
            End Sub
            Public Overrides Function Final(ByVal contextData As Object) As Object
                If contextData Is Nothing Then Return DBNull.Value
                Return CType(contextData, Object())(0)
            End Function
        End Class
    End Class

End Namespace
