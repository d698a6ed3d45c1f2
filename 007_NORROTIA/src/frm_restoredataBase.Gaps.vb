' Members that the pieces of frm_restoredataBase use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_restoredataBase
    Friend NotInheritable Class VhModule
        Public Shared Function VhNullConv(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend MessagePrompt As Object
    Friend clCompanycompanyid As Object
    Friend clCompanyDisplayName As Object
    Friend drpath As Object
    Friend clCompanyName As Object
    Friend clLoginLoginId As Object
    Friend cllogin_id As Object
    Friend cllogname As Object
    Friend clLogpassowrd As Object
    Friend vblnFalse As Object
    Friend AppTheme As Object
    Friend AppButtonStyle As Object
End Class
