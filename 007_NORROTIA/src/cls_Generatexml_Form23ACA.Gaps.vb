' Members that the pieces of cls_Generatexml_Form23ACA use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class cls_Generatexml_Form23ACA
    Friend C_EURO As Object
    Friend C_PRES_DT As Object
    Friend Function GetIsFix() As Object
        Return Nothing
    End Function
    Friend GlobFlag As Object
    Friend GlobPAN As Object
    Friend Function UtilsDecimal(ByVal arg1 As Object, Optional ByVal arg2 As Object = Nothing) As String
        Return ""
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
