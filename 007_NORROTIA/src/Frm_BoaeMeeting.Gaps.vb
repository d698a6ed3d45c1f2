' Members that the pieces of Frm_BoaeMeeting use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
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
