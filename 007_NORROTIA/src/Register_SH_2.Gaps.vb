' Members that the pieces of Register_SH_2 use and no piece declares, written from their callers.
Partial Class Register_SH_2
    Friend Function ATOSNULL(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend NotInheritable Class dp
        Public Shared cwfb_SHReports As Object
        Public Shared frm_main As Object
    End Class
End Class
