' Members that the pieces of frm_FinancialParameters_23ACA use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_FinancialParameters_23ACA
    Friend NotInheritable Class Common_BLL
        Public Shared DBCompany As Object
        Public Shared MsgTitle As Object
        Public Shared W_VerBal As Object
        Public Shared WorkingYear As Object
        Public Shared Function IsValvarix(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Private cFinancialParameter As Object
    Private cFinancialParameter_Memo As Object
End Class
''' <summary>Message texts the screen names through NORROTIA.cLanguage.</summary>
Friend NotInheritable Class cLanguage
    Public Const RecordSaved As String = "Record saved successfully."
End Class
