' More members that FormMBP1_CompnyList uses and no piece declares, written from their callers.
Partial Class FormMBP1_CompnyList
    ''' <summary>The signed-in company, whose MBP-1 records the list shows.</summary>
    Private NotInheritable Class SersPubVar
        Public Shared ReadOnly Property Mem_ID As Integer
            Get
                Return CompanyID
            End Get
        End Property
    End Class
End Class
