' Members that frm_CompMasterList uses and no piece declares, written from their callers.
Partial Public Class frm_CompMasterList

    ' Namespace A's text conversion (joined).
    Private Function ToStringAZP(ByVal value As Object) As String
        Return Global.A.ea.aazp(value)
    End Function
End Class
