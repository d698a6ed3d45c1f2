Imports Brasatia
Imports System.IO
''' <summary>
''' Lists the files in the SPECIALS folder under the application's startup path and opens the one
''' the user picks. sendoption fills the shared lstcol through Load_file_list, then copies it into
''' lvw_list. The double-click and Enter handlers later check a selected name against lstcol. Each
''' name is stored without its folder and ".dll", and the handlers add both back, then start the
''' file only if it exists.
''' </summary>
Public Class FrmSpecial
    Dim lstcol As ArrayList

    Public Sub sendoption()
        Load_listview_WebText()
    End Sub
    ''' <summary>
    ''' Throws if the SPECIALS folder is missing. Replace drops every ".dll" in the name, so
    ''' "Tax.dll" becomes "Tax", while a file of another type keeps its extension.
    ''' </summary>
    Private Sub Load_file_list()
        Dim _fileName As String
        Dim returnText As String = ""
        _fileName = Application.StartupPath & "\SPECIALS"


        Dim rsFiles() As String = System.IO.Directory.GetFiles(_fileName)
        lstcol = New ArrayList
        For fileIteration As Integer = 0 To rsFiles.Length - 1
            returnText = rsFiles(fileIteration).Substring(rsFiles(fileIteration).LastIndexOfAny({"\"c, "/"c}) + 1)
            Dim x As Int32 = lstcol.Add(returnText.Replace(".dll", ""))
        Next
    End Sub
    Private Sub Load_listview_WebText()
        Load_file_list()
        Dim corr As ListViewItem
        If Not lstcol Is Nothing Then
            lvw_list.Items.Clear()
            For Each control As String In lstcol
                corr = lvw_list.Items.Add(control)
            Next
        End If
        ResizeLvLanguage(lvw_list)
    End Sub

    Private Sub btnClose(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Close()

    End Sub

    Private Sub lvw_list_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_list.MouseDoubleClick
        If lvw_list.SelectedItems.Count > 0 Then
            For Each lvw As ListViewItem In lvw_list.SelectedItems
                ' A name found twice in lstcol, as from both "A.dll" and "A", starts the file once
                ' per match.
                For i As Integer = 0 To lstcol.Count - 1
                    If lvw.Text = lstcol.Item(i) Then
                        Dim strEXE As String
                        ' An entry that was not a dll, such as "notes.txt", becomes
                        ' "notes.txt.dll", which is not found, so nothing opens.
                        strEXE = Application.StartupPath & "\SPECIALS\" & lvw.Text & ".dll"
                        If File.Exists(strEXE) Then

                            Using mypro As Process = Process.Start(strEXE)
                            End Using
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    Private Sub lvw_list_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_list.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If lvw_list.SelectedItems.Count > 0 Then
                    For Each lvw As ListViewItem In lvw_list.SelectedItems
                        ' Runs the same check and launch as the double-click handler, when Enter
                        ' is pressed.
                        For i As Integer = 0 To lstcol.Count - 1
                            If lvw.Text = lstcol.Item(i) Then
                                Dim strEXE As String
                                strEXE = Application.StartupPath & "\SPECIALS\" & lvw.Text & ".dll"
                                If File.Exists(strEXE) Then
                                    Using mypro As Process = Process.Start(strEXE)
                                    End Using
                                End If
                            End If
                        Next
                    Next

                End If
        End Select
    End Sub
End Class
