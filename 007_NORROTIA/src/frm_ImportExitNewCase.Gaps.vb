' Members that the pieces of frm_ImportExitNewCase use and no piece declares, written from their callers.
Partial Class frm_ImportExitNewCase
    Friend Function xbrlsharedClass(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend oBrasatiaK4ESRZ As Object
End Class
