' Members that the pieces of Form_Update_ADT1 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class Form_Update_ADT1
    Friend frmADT1 As FormADT_1
    Friend ReadOnly sMessageTitle As String = M_APP_NAME
    Friend Function ValNumber(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ' The main window the filing opens in, and the company and year whose filings are listed.
    Friend ReadOnly Property frmFinancialStatement As Form
        Get
            Return gg_MdiMain
        End Get
    End Property
    Friend ReadOnly Property Connection_Setting As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend Function GetIndex() As Integer
        Return FinYear
    End Function
End Class
