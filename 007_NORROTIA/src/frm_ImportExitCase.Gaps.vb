' Members that the pieces of frm_ImportExitCase use and no piece declares, written from their callers:
' the company and the year the import is for, as SendOption hands them in.
Partial Class frm_ImportExitCase
    Friend ReadOnly Property Chakra_year_Id As Integer
        Get
            Return Cin
        End Get
    End Property
    ' The company's name as the company list (comaster) holds it, shown on the screen.
    Friend ReadOnly Property GblCCName As String
        Get
            Dim rows() As DataRow = New W23ACBLL.CompanyMaster().GetDataCompanyDetails().Tables("comaster").Select("id = " & Cin)
            Return If(rows.Length > 0, CStr(rows(0)("CompanyName")), "")
        End Get
    End Property
    Friend GblFcYear As Integer
End Class
