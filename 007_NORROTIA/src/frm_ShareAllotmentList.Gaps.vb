' Members that the pieces of frm_ShareAllotmentList use and no piece declares, written from their callers.
Partial Class frm_ShareAllotmentList
    Friend gs_Cmpcode As Object
    Friend gs_MsgCaption As Object
    Friend Sub FormActivate(ParamArray args() As Object)
    End Sub
End Class
