' Members that the pieces of DirectorListOnline use and no piece declares, written from their callers.
Partial Class DirectorListOnline
    Friend frmDirectorDIN As Object
    Friend Function HTMLDecodeAndTrim(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
End Class
