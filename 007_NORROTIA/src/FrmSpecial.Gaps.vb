' Members that the pieces of FrmSpecial use and no piece declares, written from their callers.
Partial Class FrmSpecial
    ''' <summary>Fits the list's columns to the file names it shows.</summary>
    Friend Sub ResizeLvLanguage(ByVal lvw As ListView)
        lvw.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
    End Sub
End Class
