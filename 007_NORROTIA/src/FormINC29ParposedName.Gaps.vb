' Members that the pieces of FormINC29ParposedName use and no piece declares, written from their callers.
Partial Class FormINC29ParposedName
    Friend gblMessageHeading As Object
    Friend gblCIN As Object
    Friend Sub EnableDisableForm(ParamArray args() As Object)
    End Sub
    Friend Function FormatString(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend gblClientName As Object
End Class
