' Members that the pieces of Import_NewAOC4 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Import_NewAOC4
    Friend NotInheritable Class PrificCommonFunctions
        ''' <summary>The text without single quotes.</summary>
        Public Shared Function RemoveQuot(ParamArray args() As Object) As Object
            Return CStr(If(args(0), "")).Replace("'", "")
        End Function
    End Class
End Class
