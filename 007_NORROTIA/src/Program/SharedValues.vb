''' <summary>Values that several screens read under one name.</summary>
Public Module SharedValues

    ' The text a stored numeric code stands for is a value the code hides: a plain stand-in giving "".
    Public Function GetCodeText(ByVal code As Integer) As String
        Return ""
    End Function
End Module

''' <summary>The filing the report data is for: the company's CIN and the financial year worked on.</summary>
Public NotInheritable Class PublicVariables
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

    Public Shared ReadOnly Property CurrentFY As Integer
        Get
            Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
        End Get
    End Property
End Class
