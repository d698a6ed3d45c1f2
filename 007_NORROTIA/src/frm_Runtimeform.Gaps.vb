' Members that the pieces of frm_Runtimeform use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Runtimeform
    Private AddForm_X As Object
    Private AddForm_Y As Object
    Private Constr_Qualifier As String = ""
    Private Function Get_Bokmartkname(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Friend NotInheritable Class XBRL_conv
        Public Shared Function resolvexbrltype(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Private title As Object
    Private wordObj As Object
End Class
