' Members that the pieces of FormINC29ParposedName use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class FormINC29ParposedName
    Friend gblMessageHeading As Object
    ''' <summary>The loads and saves pass this as the company id: the company worked on.</summary>
    Friend ReadOnly Property gblCIN As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend Sub EnableDisableForm(ParamArray args() As Object)
    End Sub
    Friend Function FormatString(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend gblClientName As Object
End Class
