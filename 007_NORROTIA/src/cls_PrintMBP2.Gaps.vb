' Members that the pieces of cls_PrintMBP2 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class clsPrintMBP1
    Friend NotInheritable Class GlobalFunctions
        ''' <summary>The value, or the default when it is Nothing or DBNull.</summary>
        Public Shared Function NullToValue(ParamArray args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return If(args.Length > 1, args(1), "")
            Return args(0)
        End Function
    End Class
End Class
