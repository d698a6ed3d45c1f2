' More members that Frm_worddoc uses and no piece declares, written from their callers.
Partial Public Class Frm_worddoc
    ''' <summary>Places a screen in the main window.</summary>
    Private NotInheritable Class FormController
        Public Shared ReadOnly AppInstance As New FormController
        Public Sub [New](ByVal frm As Form)
            Dim main As Form = frmMain
            If main IsNot Nothing AndAlso main.IsMdiContainer AndAlso frm IsNot main AndAlso Not frm.Modal Then frm.MdiParent = main
        End Sub
    End Class

    ''' <summary>The document list is shown as filled; nothing more to check.</summary>
    Private Sub ChkListView(ByVal lv As ListView)
    End Sub

    ''' <summary>The whole file, read into memory to be stored with the record.</summary>
    Private Shared Function GetFileBytes(ByVal fi As System.IO.FileInfo) As Byte()
        Return System.IO.File.ReadAllBytes(fi.FullName)
    End Function

    ''' <summary>The full path of the file written out for the editor.</summary>
    Private Shared Function GetFilePath(ByVal fi As System.IO.FileInfo) As String
        Return fi.FullName
    End Function

    ''' <summary>Shows the wait cursor while the document is written out and opened.</summary>
    Private Sub ConnectLoadingControl()
        Me.Cursor = Cursors.WaitCursor
    End Sub

    ''' <summary>Releases the wait cursor that ConnectLoadingControl set.</summary>
    Private Sub ReleaseCursorLayout()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>Progress step of the document opening; no progress text is shown, the screen is only let repaint.</summary>
    Private Sub AssignLaws(ByVal stepMessage As Object)
        Application.DoEvents()
    End Sub
End Class
