' Members that the pieces of DebenturesTransfer use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class DebenturesTransfer
    Friend Sub CallTrafficDirection(ByVal arg1 As Object)
    End Sub
    Friend Function IsValidString(ByVal text As Object) As Boolean
        Return Not (text Is Nothing OrElse IsDBNull(text)) AndAlso CStr(text).Trim.Length > 0
    End Function
    ''' <summary>
    ''' A date cell as the sheet shows it: dd/MM/yyyy, the form fillExcelWorkbookDataBBL writes (its leading
    ''' apostrophe marks the cell as text), read as such whatever the culture; other text as it stands.
    ''' </summary>
    Private Shared Function SheetDate(ByVal value As Object) As Object
        If TypeOf value Is Date Then Return value
        Dim d As Date, s As String = CStr(value).TrimStart("'"c)
        If Date.TryParseExact(s, "d/M/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
        Return s
    End Function
    Friend Sub SetValueWorkbook(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object, ByVal arg4 As Object)
    End Sub
    Friend NotInheritable Class TrafficDirection
        Public Shared Function OpenFormMGT7(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function Opendirrenuration(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
End Class
