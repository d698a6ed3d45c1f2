' Members that the pieces of Frm_ImportExitMGT_7 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Frm_ImportExitMGT_7
    Friend NotInheritable Class ApplicationFunction
        Public Shared Function ConvertToStringBeforESAPI(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function NullToDefault(ParamArray args() As Object) As Object
            Return Nothing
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
