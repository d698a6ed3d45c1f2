' Members that the pieces of frm_ImportExitNewCase use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_ImportExitNewCase
    Friend NotInheritable Class xbrlsharedClass
        Public NotInheritable Class clsXBRL
            Public Shared Function getXBCode(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
            Public Shared Function GetString(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
            Public Shared Function CheckNull(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
            Public Shared Function EscapeString(ParamArray args() As Object) As Object
                Return If(args.Length > 0, args(0), Nothing)
            End Function
        End Class
    End Class
    Friend NotInheritable Class oBrasatiaK4ESRZ
        Public Shared intProductId As Object
        Public Shared strClientName As Object
        Public Shared intYear As Object
    End Class
End Class
