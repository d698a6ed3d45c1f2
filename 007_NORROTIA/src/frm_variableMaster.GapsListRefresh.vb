' More members frm_variableMaster uses and no piece declares, written from their callers.
Partial Class frm_variableMaster
    ''' <summary>Redraws the list after it was filled, its columns sized to their contents.</summary>
    Private Sub RefreshGridView(ByVal lvw As ListView)
        If lvw.Columns.Count > 0 AndAlso lvw.Items.Count > 0 Then lvw.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        lvw.Refresh()
    End Sub
End Class
