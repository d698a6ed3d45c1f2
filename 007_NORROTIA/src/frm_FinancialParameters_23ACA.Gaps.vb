' Members that the pieces of frm_FinancialParameters_23ACA use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_FinancialParameters_23ACA
    Friend NotInheritable Class Common_BLL
        ' Passed where the BLL takes the company id.
        Public Shared ReadOnly Property DBCompany As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Public Shared ReadOnly Property MsgTitle As String
            Get
                Return M_APP_NAME
            End Get
        End Property
        Public Shared W_VerBal As Object
        ' The financial year worked on.
        Public Shared ReadOnly Property WorkingYear As Integer
            Get
                Return FinYear
            End Get
        End Property
        Public Shared Function IsValvarix(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    ' The table FinancialParameter_BLL.GetData fills (FinancialParameters_DALC names it) and its
    ' columns; it brings no memo table, so the memo lookups stay skipped.
    Private NotInheritable Class cFinancialParameter
        Friend Const Tablename As String = "data"
        Friend Const TagName As String = "TagName"
        Friend Const ValueString As String = "Amount"
        Friend Const ID As String = "ID"
    End Class
    Private NotInheritable Class cFinancialParameter_Memo
        Friend Const Tablename As String = ""
    End Class
End Class
''' <summary>Message texts the screen names through NORROTIA.cLanguage.</summary>
Friend NotInheritable Class cLanguage
    Public Const RecordSaved As String = "Record saved successfully."
End Class
