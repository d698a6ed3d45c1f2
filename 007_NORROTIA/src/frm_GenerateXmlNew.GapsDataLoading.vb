' Members that the pieces of frm_GenerateXmlNew use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_GenerateXmlNew
    ' The loaders the form's notes name, in the order they give: master data first (the grids are
    ' built from it), then the current period's saved data and its grids, then the auditor grid.
    Private Sub FillData()
        LoadMasterData()
        LoadformData()
        FillGridAuditr()
    End Sub
End Class
