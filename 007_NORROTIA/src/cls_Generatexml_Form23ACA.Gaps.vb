' Members that the pieces of cls_Generatexml_Form23ACA use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class cls_Generatexml_Form23ACA
    Friend C_EURO As Object
    Friend C_PRES_DT As Object
    ' Whether the filing carries the financial figures: the GET_IsFic answer of the data (kept in _nIsFix).
    Friend Function GetIsFix() As Boolean
        _nIsFix = (GetDBValue("GET_IsFic") = "true")
        Return _nIsFix
    End Function
    Friend GlobFlag As Object
    Friend GlobPAN As Object
    ' A layout or data cell: with "BOOL" its number (0 when empty), with "TEXT" its text, and with no
    ' kind the text as written into the XML file (its markup characters escaped).
    Friend Function UtilsDecimal(ByVal value As Object, Optional ByVal kind As Object = Nothing) As String
        Dim text As String = If(value Is Nothing OrElse IsDBNull(value), "", CStr(value).Trim)
        If kind Is Nothing Then Return System.Security.SecurityElement.Escape(text)
        If CStr(kind).ToUpper = "BOOL" Then Return CStr(Val(text))
        Return text
    End Function
    Friend NotInheritable Class UtilShared
        Public Shared Function GetCountryName(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function GetStateName(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function YearNumberToYearString(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
End Class
