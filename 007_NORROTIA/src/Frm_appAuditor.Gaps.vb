' Members that the pieces of Frm_appAuditor use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class Frm_appAuditor
    Friend NotInheritable Class CommonFunctionality
        Public Shared aarfy_Pk As Object
    End Class
    Friend WarningGeneral As Object
    Friend Sub FillCaseFormatCombo(ParamArray args() As Object)
    End Sub
    Friend Appmdiform As Object
    Friend Sub FillYearFormatCombo(ParamArray args() As Object)
    End Sub
End Class
