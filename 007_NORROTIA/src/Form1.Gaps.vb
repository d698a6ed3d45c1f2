' Members that the pieces of Form1 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class Form1
    Friend Sub dca_login(ParamArray args() As Object)
    End Sub
    Friend Sub Dca_UsesOwc(ParamArray args() As Object)
    End Sub
End Class
