' More members Clschar uses and no piece declares, written from their callers.
Partial Public Class Clschar
    ''' <summary>The current year of the Hijri calendar.</summary>
    Private Function GetHijrahYear() As String
        Return New System.Globalization.HijriCalendar().GetYear(Date.Today).ToString()
    End Function
End Class
