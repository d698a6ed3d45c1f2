' Members that the pieces of frm_PleaseSpecify use and no piece declares, written from their callers.
Partial Class frm_PleaseSpecify
    Friend SameYear As Object
End Class
