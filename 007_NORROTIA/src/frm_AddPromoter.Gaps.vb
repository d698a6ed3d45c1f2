' More members that frm_AddPromoter uses and no piece declares, written from their callers.
Partial Class frm_AddPromoter
    ''' <summary>
    ''' The promoter screen that opened this dialog (frm_Form1A, which shows it with ShowDialog), when
    ''' it is open; its promoter list and nominee option are reached late-bound.
    ''' </summary>
    Private ReadOnly Property frmMain_8A As Object
        Get
            For Each f As Form In Application.OpenForms
                If TypeOf f Is frm_Form1A Then Return f
            Next
            Return Nothing
        End Get
    End Property
End Class
