' Members that the pieces of AddAuditorsDetails use and no piece declares, written from their callers.
Partial Class AddAuditorsDetails
    Friend Function NullSafeString(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend NotInheritable Class vsk
        Public Shared Function AudDetailsList(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
End Class
