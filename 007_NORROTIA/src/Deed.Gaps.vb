' Members that the pieces of Deed use and no piece declares, written from their callers.
Partial Class Deed
    Friend Sub GridSearch(ParamArray args() As Object)
    End Sub
End Class
