' Members that the pieces of DirectorListOnline use and no piece declares, written from their callers.
Partial Class DirectorListOnline
    Friend NotInheritable Class frmDirectorDIN
        Public Shared grd_DirRes As Object
        Public Shared Function Show(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend Function HTMLDecodeAndTrim(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
End Class
