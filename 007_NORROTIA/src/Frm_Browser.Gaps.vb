' Members that the pieces of Frm_Browser use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class Frm_Browser
    Friend form_MCA_UpdateDetails As Object
    Friend Function Get_Value_Cell(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
End Class
