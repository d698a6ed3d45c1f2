Imports System.Globalization

Namespace WebControlCS
    ''' <summary>Helpers the entry screens call on their controls' values.</summary>
    Public NotInheritable Class UIObjectMethods
        Private Sub New()
        End Sub

        ''' <summary>The value, or the default when it is Nothing, DBNull or empty (blank) text.</summary>
        Public Shared Function NullToValue(ByVal value As Object, ByVal defaultValue As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
            If TypeOf value Is String AndAlso CStr(value).Trim.Length = 0 Then Return defaultValue
            Return value
        End Function

        ''' <summary>
        ''' Called when a screen opens to fill its option lists. No caller hands it any list and no
        ''' file says which lists it fills, so it leaves the form as the designer built it.
        ''' </summary>
        Public Shared Sub LoadOptions(ByVal frm As Form)
        End Sub
    End Class

    ''' <summary>Checks on the text the screens read from their boxes.</summary>
    Public NotInheritable Class WebControlHelper
        Private Sub New()
        End Sub

        ''' <summary>True when the text is a number (digits, one optional point, optional leading minus).</summary>
        Public Shared Function IsFloat(ByVal text As String) As Boolean
            Dim d As Double
            Return Not String.IsNullOrEmpty(text) AndAlso Double.TryParse(text, NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, d)
        End Function
    End Class
End Namespace
