' Members frm_ShareFolioSetting uses and no piece declares, written from their callers.
Partial Class frm_ShareFolioSetting
    ''' <summary>The company the settings belong to (the BLL calls take it as compId).</summary>
    Private NotInheritable Class glo
        Friend Shared ReadOnly Property CusDatabaseName As Integer
            Get
                Return CompanyID
            End Get
        End Property
    End Class

    ''' <summary>The common set-up of an entry screen (Brasatia's FormUtil holds it).</summary>
    Private Sub SetFormProperties(ByVal frm As Form)
        Brasatia.Web.WebUtil23AC.FormUtil.SetFormProperties(frm)
    End Sub
End Class
