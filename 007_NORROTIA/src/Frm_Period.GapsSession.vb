' More members Frm_Period uses and no piece declares, written from their callers.
Partial Class Frm_Period
    ''' <summary>The session the form works in: the year chosen on the main screen and the company.</summary>
    Private NotInheritable Class Param
        Public Shared ReadOnly Property CurrentPeriod As Integer
            Get
                Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
            End Get
        End Property
        ''' <summary>The company the data is read and stored for (GeneralInfo_BLL takes the company id here).</summary>
        Public Shared ReadOnly Property Language As Integer
            Get
                Return CompanyID
            End Get
        End Property
        Public Shared ReadOnly Property CompanyName As String
            Get
                Return strCompanyName
            End Get
        End Property
    End Class
End Class
