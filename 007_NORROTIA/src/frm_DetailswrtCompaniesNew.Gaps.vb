' Members that the pieces of frm_DetailswrtCompaniesNew use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_DetailswrtCompaniesNew
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property AssemblyTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend Function ConvertNull_EmptyStr(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
    Friend Sub EP(ByVal arg1 As Object)
    End Sub
    Friend Function Get_FinancialYear() As Object
        Return Nothing
    End Function
    Friend Function Get_Value(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Function GetConstr() As Object
        Return Nothing
    End Function
    Friend NotInheritable Class goFrmBSNotes
        Public Shared Function Frm_ShareCapital(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function Open_frm_DetlSpecBnkNotes(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function frm_DetailedProfitLoss(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
End Class
