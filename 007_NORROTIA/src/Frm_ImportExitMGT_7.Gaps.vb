' Members that the pieces of Frm_ImportExitMGT_7 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Frm_ImportExitMGT_7
    Friend NotInheritable Class ApplicationFunction
        ''' <summary>Null or DBNull as empty text.</summary>
        Public Shared Function ConvertToStringBeforESAPI(ParamArray args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
            Return CStr(args(0))
        End Function
        ''' <summary>The value, or the default when it is Nothing or DBNull.</summary>
        Public Shared Function NullToDefault(ParamArray args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return If(args.Length > 1, args(1), "")
            Return args(0)
        End Function
        Public Shared Function FullName(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Friend NotInheritable Class ApplicationSetting
        Public Shared MessageCaption As Object
        Public Shared Function GetCIN(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function GetFinancialYear(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared UserName As Object
    End Class
End Class
