' Members that the pieces of frm_RightPanel use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class frm_RightPanel
    Friend Function FormatText(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend CompCon As Object
    Friend ToMany As Object
    Friend Comp As Object
    Friend NotInheritable Class setScr
        Public Shared Function ReplaceText(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend Address1 As Object
    Friend Address2 As Object
    Friend Address3 As Object
    Friend City As Object
    Friend MiddleName As Object
    Friend LastName As Object
    Friend FirstName As Object
    Friend ColRegitNo As Object
    Friend ComAddCol As Object
    Friend CompMaster As Object
    Friend StateId As Object
    Friend CountryId As Object
    Friend PinCode As Object
End Class
