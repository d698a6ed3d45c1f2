Imports Xunit

''' <summary>
''' The company the job tests work on: saved as the company master saves it, with its user admin / secret.
''' </summary>
Friend Module SavedCompany
    ''' <summary>Saves the company; setFields, if given, fills further fields before the save.</summary>
    Friend Sub Save(Optional ByVal name As String = "Acme Private Limited", Optional ByVal setFields As Action(Of W23ACBLL.CompanyMaster) = Nothing)
        Dim bll As New W23ACBLL.CompanyMaster
        bll.Data_CompanyList.CompanyName = name
        bll.Data_Login.LoginName = "admin"
        bll.Data_Login.LoginPassword = "secret"
        If setFields IsNot Nothing Then setFields(bll)
        bll.AddCompanyList()
        bll.AddLogin()
        bll.AddCompanyMaster()
        bll.AddRegisterofficeAdd()
        bll.AddCorporateofficeAdd()
        Assert.True(bll.Insert(BrasatiaException.BrasatiaException.getNewObject()))
    End Sub
End Module
