' Members that the pieces of Form1 use and no piece declares, written from their callers.
Partial Class Form1
    Friend Sub dca_login(ParamArray args() As Object)
    End Sub
    Friend Sub Dca_UsesOwc(ParamArray args() As Object)
    End Sub
End Class
