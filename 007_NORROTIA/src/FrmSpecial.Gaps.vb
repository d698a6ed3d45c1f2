' Members that the pieces of FrmSpecial use and no piece declares, written from their callers.
Partial Class FrmSpecial
    Friend Sub ResizeLvLanguage(ParamArray args() As Object)
    End Sub
End Class
