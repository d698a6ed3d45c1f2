' Members that the pieces of frm_FormGNL2_NewOrUpdate use and no piece declares, written from their callers.
Partial Class frm_FormGNL2_NewOrUpdate
    Friend Function CmpDt(ByVal arg1 As Object, ByVal arg2 As Object) As Object
        Return Nothing
    End Function
    Friend Function CtoO(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Sub LvWdCleaner(ByVal arg1 As Object)
    End Sub
    Friend mdi_Main As Object
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property vg_MsgBoxTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend vg_Ndos As Object
    Friend vg_period As Object
End Class
