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
    Friend Const vg_MsgBoxTitle As String = ""
    Friend vg_Ndos As Object
    Friend vg_period As Object
End Class
