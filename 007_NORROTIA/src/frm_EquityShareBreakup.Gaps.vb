' Members that the pieces of frm_EquityShareBreakup use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_EquityShareBreakup
    ' The company worked on and the financial year chosen.
    Private ReadOnly Property Company_Id As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Private ReadOnly Property MessageCaption As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Private Function YearId() As Integer
        Return FinYear
    End Function
End Class
