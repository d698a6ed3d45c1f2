' Members that the pieces of frm_Form1A_NewOrUpdate use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_Form1A_NewOrUpdate
    Friend MDI_FormList As Object
    Friend message_titel As Object
    Friend Function CheckStatu(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
End Class
