' Members that the pieces of ImportNewPdf use and no piece declares, written from their callers.
Partial Class ImportNewPdf
    Friend Function abfi(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
End Class
