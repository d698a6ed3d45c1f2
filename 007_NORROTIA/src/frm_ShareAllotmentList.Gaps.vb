' Members that the pieces of frm_ShareAllotmentList use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_ShareAllotmentList
    ' Every BLL call passes gs_Cmpcode where the company id goes: the company worked on.
    Friend ReadOnly Property gs_Cmpcode As Integer
        Get
            Return gCompanyID
        End Get
    End Property
    Friend gs_MsgCaption As Object
    Friend Sub FormActivate(ParamArray args() As Object)
    End Sub
End Class
