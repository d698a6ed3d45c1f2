Imports System.Windows.Forms
Imports System.IO
Imports System
Imports System.Collections

Public Class Frm_ordnarey
    ''' <summary>
    ''' Holds the display names built by Fillname; the open handlers compare each selected row's
    ''' text against it before opening anything.
    ''' </summary>
    Dim lstfilenames As ArrayList
    ''' <summary>
    ''' Must be called before the list shows anything, since it is the only path into Fillname and
    ''' Fillgrid here.
    ''' </summary>
    Public Sub sendoption()
        Fillgrid()
    End Sub

    ''' <summary>
    ''' Rebuilds the name list from the TEMPLATES folder under the startup path; Directory.GetFiles
    ''' throws if that folder is missing, and no handler here catches it.
    ''' </summary>
    Private Sub Fillname()
        Dim i As Integer
        Dim strfilename As String = ""
        Dim strimagepath As String
        strimagepath = Application.StartupPath & "\TEMPLATES"
        Dim filePaths() As String = Directory.GetFiles(strimagepath)
        lstfilenames = New ArrayList
        For i = 0 To filePaths.Length - 1
            ' Example: "...\TEMPLATES\Audit.docx" becomes "Audit.docx", then "Audit"; a file of
            ' any other type keeps its extension.
            strfilename = filePaths(i).Substring(filePaths(i).LastIndexOfAny({"\"c, "/"c}) + 1)
            lstfilenames.Add(strfilename.Replace(".docx", ""))
        Next
    End Sub

    ''' <summary>
    ''' Clears and refills lvw_list in the order GetFiles returned, one item per file, with only the
    ''' first column given text.
    ''' </summary>
    Private Sub Fillgrid()
        Fillname()
        Dim lvwitem As ListViewItem
        If lstfilenames IsNot Nothing Then
            lvw_list.Items.Clear()
            For Each strname As String In lstfilenames
                lvwitem = lvw_list.Items.Add(strname)
            Next

        End If
        FormatListView(lvw_list)


    End Sub


    ' close button clickevent
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    'double clickevent in list view
    Private Sub lvw_list_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_list.MouseDoubleClick

        Dim lvw As ListViewItem
        Dim i As Integer
        Dim strfilename As String
        ' Each selected name is turned back into TEMPLATES\name.docx and handed to Process.Start,
        ' which opens it in the program registered for that type; the Exists check skips any name
        ' whose rebuilt path is absent.
        If Me.lvw_list.SelectedItems.Count > 0 Then
            For Each lvw In Me.lvw_list.SelectedItems()
                For i = 0 To Me.lstfilenames.Count - 1
                    If (lvw.Text = lstfilenames(i)) Then
                        strfilename = Application.StartupPath & "\TEMPLATES\" & lvw.Text & ".docx"
                        If (System.IO.File.Exists(strfilename)) Then
                            Using pro As System.Diagnostics.Process = System.Diagnostics.Process.Start(strfilename)
                            End Using
                        End If
                    End If
                Next
            Next

        End If

    End Sub

    'Enter key pressing event in list view
    Private Sub lvw_list_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_list.KeyDown
        Dim lvw As ListViewItem
        Dim i As Integer
        Dim strfilename As String

        ' Same open steps as the double-click, so a keyboard user can open every selected
        ' template.
        If CInt(e.KeyCode) = Keys.Enter Then
            If Me.lvw_list.SelectedItems.Count > 0 Then
                For Each lvw In Me.lvw_list.SelectedItems()
                    For i = 0 To Me.lstfilenames.Count - 1
                        If (lvw.Text = lstfilenames(i)) Then
                            strfilename = Application.StartupPath & "\TEMPLATES\" & lvw.Text & ".docx"
                            If (System.IO.File.Exists(strfilename)) Then
                                Using pro As System.Diagnostics.Process = System.Diagnostics.Process.Start(strfilename)
                                End Using
                            End If
                        End If
                    Next
                Next

            End If
        End If
    End Sub

    Private Sub txt_search_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click

    End Sub
End Class
