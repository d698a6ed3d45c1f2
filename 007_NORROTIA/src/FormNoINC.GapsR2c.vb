' More members FormNoINC uses and no piece declares, written from their callers.
Partial Public Class FormNoINC
    ''' <summary>The session the form works in: the company and the date of the day.</summary>
    Private NotInheritable Class mData
        Public Shared ReadOnly Property Comp_Code As Integer
            Get
                Return CompanyID
            End Get
        End Property
        ''' <summary>The date of the day as the number the business layer stores.</summary>
        Public Shared ReadOnly Property Server_Date As Integer
            Get
                Return CInt(WebControlCS.UtilHelper.DateToNumber(Date.Today))
            End Get
        End Property
    End Class

    ' Numbers the form draws by id are values the code hides: a plain stand-in giving 0.
    Private NotInheritable Class Math23
        Public Shared Function Rand(ByVal id As Integer) As Integer
            Return 0
        End Function
    End Class

    ''' <summary>Fills the type combo before the form is shown.</summary>
    Private Sub CreateForm(ByVal frm As Form)
        FillTypeCombo()
    End Sub

    ''' <summary>Runs on the UI thread for the background check: the form is activated again.</summary>
    Private Sub _ReIsActive()
        Me.Activate()
    End Sub

    ' The steps below have no body in any piece and no caller shows what they hold: each does nothing.
    Private Sub ShowFromINC()
    End Sub
    Private Sub SetControls()
    End Sub
    Private Sub CreateObject()
    End Sub
    Private Sub AddLine()
    End Sub
    Private Sub SaveDetailLine()
    End Sub
    Private Sub CrYddmmyyyy()
    End Sub
    Private Sub FilltxtJudul()
    End Sub
    Private Sub FillActivity(ByVal key As String)
    End Sub
End Class
