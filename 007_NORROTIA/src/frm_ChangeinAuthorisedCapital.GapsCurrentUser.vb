' More members frm_ChangeinAuthorisedCapital uses and no piece declares, written from their callers.
Partial Public Class frm_ChangeinAuthorisedCapital
    ''' <summary>The session: the business layer (Insert, GetDataList) takes the company id here.</summary>
    Private NotInheritable Class CurrentUser
        Public Shared ReadOnly Property _UserName As Integer
            Get
                Return CompanyID
            End Get
        End Property
    End Class
End Class
