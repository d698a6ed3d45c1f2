' Members that the pieces of frm_constentdir12 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_constentdir12
    Friend NotInheritable Class CLSColor
        Public Shared Function WebCombo_TextChange(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function WebCombo_DateChange(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function WebCombo_LongDateChange(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Private CNCODE As Object
End Class
