' Members that the pieces of frm_wait use and no piece declares, written from their callers.
Partial Class frm_wait
    Friend Theme As Object
End Class
