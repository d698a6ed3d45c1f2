' Members that the pieces of Additionaldetails use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Additionaldetails
    ''' <summary>The filing being worked on: the selected financial year, the company and the message caption.</summary>
    Private NotInheritable Class clsXBRL
        Public Shared ReadOnly Property findSelectedYear As Integer
            Get
                Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
            End Get
        End Property
        Public Shared ReadOnly Property projectInfo As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Public Shared ReadOnly Property MESSAGEBOX_CAPTION As String
            Get
                Return M_APP_NAME
            End Get
        End Property
    End Class
End Class
