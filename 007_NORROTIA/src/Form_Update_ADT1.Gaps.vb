' Members that the pieces of Form_Update_ADT1 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class Form_Update_ADT1
    Friend frmADT1 As FormADT_1
    Friend sMessageTitle As Object
    Friend Function ValNumber(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend frmFinancialStatement As Object
    Friend Connection_Setting As Object
    Friend Function GetIndex(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
End Class
