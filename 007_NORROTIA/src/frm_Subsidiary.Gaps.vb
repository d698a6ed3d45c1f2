' Members that the pieces of frm_Subsidiary use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Subsidiary
    Private ActiveFile As Object
    Friend NotInheritable Class CleanForm_BULLET
        Public Shared Function CleanForm(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Private DS_SUBS As Object
    Private SBC_CIN As Object
    Private SBC_E_TP As Object
    Private SBC_ID As Object
    Private SBC_SNAME As Object
    Private SBC_S_SC As Object
    Private SBC_S_TP As Object
    Private SBC_WA As Object
    Friend NotInheritable Class WG_Manager
        Public Shared Function FillListView(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
End Class
