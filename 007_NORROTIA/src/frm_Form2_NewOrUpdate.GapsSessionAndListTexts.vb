' More members frm_Form2_NewOrUpdate uses and no piece declares, written from their callers.
Partial Public Class frm_Form2_NewOrUpdate
    ''' <summary>The session, as Form2_BLL takes it: GetData(company, year) is called as
    ''' GetData(getCurrentScreen(), getCurrentCompany()) and DeleteRec gets getCurrentScreen() as the company.</summary>
    Private NotInheritable Class CurrentUser
        Public Shared Function getCurrentScreen() As Integer
            Return CompanyID
        End Function
        Public Shared Function getCurrentCompany() As Integer
            Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
        End Function
    End Class

    ''' <summary>The texts of the list of Form 2 filings.</summary>
    Private NotInheritable Class IBO_Form2
        Public Shared Function FORMNAME2(ByVal name As String) As String
            Return name.Trim
        End Function
        Public Shared Function STATUS3(ByVal status As String) As String
            Return status.Trim
        End Function
        Public Shared Function FORM2_ID(ByVal id As String) As String
            Return id.Trim
        End Function
        ''' <summary>The third column holds the filing ID that edit and delete read back; it is kept hidden.</summary>
        Public Shared Sub FORM2_ID(ByVal lvw As ListView)
            If lvw.Columns.Count > 2 Then lvw.Columns(2).Width = 0
        End Sub
    End Class
End Class
