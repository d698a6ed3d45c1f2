' Members that the pieces of cls_PrintMBP2 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class clsPrintMBP1
    Friend NotInheritable Class GlobalFunctions
        Public Shared Function NullToValue(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
End Class
