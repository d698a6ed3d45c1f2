' Members that the pieces of FrmSpecial use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class FrmSpecial
    Friend Sub ResizeLvLanguage(ParamArray args() As Object)
    End Sub
End Class
