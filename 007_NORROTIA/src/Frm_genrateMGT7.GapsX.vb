' Members that Frm_genrateMGT7 uses and no piece declares (round 2, r2bx), written from their callers.
Partial Class Frm_genrateMGT7

    ''' <summary>The filing the report data is submitted for: the company's CIN and the financial year worked on.</summary>
    Friend NotInheritable Class PublicVariables
        Public Shared ReadOnly Property CIN As String
            Get
                Return CLSCompny.c_CoRegNo
            End Get
        End Property

        Public Shared ReadOnly Property ReportPeriod As Integer
            Get
                Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
            End Get
        End Property
    End Class
End Class
