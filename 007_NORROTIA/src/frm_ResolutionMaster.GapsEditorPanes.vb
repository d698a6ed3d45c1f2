' More members frm_ResolutionMaster uses and no piece declares, written from their callers.
Partial Public Class frm_ResolutionMaster
    ''' <summary>The Word editor pane (vso) and the bookmark pane beside it (vsu) that the resolution
    ''' text goes through, once they are open.</summary>
    Private NotInheritable Class m_dtResolution
        Public Shared vso As frm_Panelmain
        Public Shared vsu As Form
    End Class

    ''' <summary>Redraws the form after its lists were moved.</summary>
    Private Sub Reload_Form(ByVal frm As Form)
        frm.PerformLayout()
        frm.Refresh()
    End Sub

    ''' <summary>Redraws a list after it was filled, its columns sized to the header and items.</summary>
    Private Sub Reload_ListView_Form(ByVal lv As ListView)
        If lv.Columns.Count > 0 AndAlso lv.Items.Count > 0 Then lv.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        lv.Refresh()
    End Sub
End Class
