' Members that the pieces of frm_variableMaster use and no piece declares, written from their callers.
Partial Class frm_variableMaster
    Friend MAIN_TITEL As Object
    Friend Function CStrIFNotNull(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function CIntIfNotNull(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
End Class
