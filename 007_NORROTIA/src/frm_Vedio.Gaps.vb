' Members that the pieces of frm_Vedio use and no piece declares, written from their callers.
Partial Class frm_Vedio
    Friend vbKeyEscape As Object
End Class
