' More members that Frm_Designationmas uses and no piece declares, written from their callers.
Partial Class Frm_Designationmas
    ''' <summary>Sizes each column of the list to its content.</summary>
    Private Shared Sub AutoWidth(ByVal lv As ListView)
        If lv.Items.Count > 0 Then
            lv.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Else
            lv.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End If
    End Sub
End Class
