' Members that the pieces of Frm_BoaeMeeting use and no piece declares, written from their callers.
Partial Class Frm_BoaeMeeting
    Friend NotInheritable Class ModGlobal
        Public Shared Function CheckNull(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function GetFullName(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function changeSkin_form(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend NotInheritable Class GlobVar
        Public Shared giUserid As Object
        Public Shared gCompanyName As Object
        Public Shared gintCompId As Object
    End Class
    Friend NotInheritable Class HP_Menu
        Public Shared Function OpenSecurityofcompany(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function OpenCommiteemas(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
End Class
