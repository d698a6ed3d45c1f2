' More members cls_GenerateXML_FormGNL2 uses and no piece declares, written from their callers.
Partial Public Class cls_GenerateXML_FormGNL2
    ''' <summary>The organisation (company) the form is generated for.</summary>
    Private NotInheritable Class gCommon
        Public NotInheritable Class m_objGeneral
            Public Shared ReadOnly Property PubOrgID As Integer
                Get
                    Return CompanyID
                End Get
            End Property
            Public Shared ReadOnly Property PubOrgName As String
                Get
                    Return strCompanyName
                End Get
            End Property
        End Class
    End Class

    ' No table the form reads holds country or city names by id: both give "".
    Private Function CountryName(ByVal id As Integer) As String
        Return ""
    End Function
    Private Function CitiesName(ByVal id As Integer) As String
        Return ""
    End Function
End Class
