Imports System.IO
''' <summary>
''' Lists the backup files in the Files folder under the startup path and opens one with its
''' associated program. sendoption rebuilds FileList from the folder and then the list view from
''' FileList. Double-click or Enter on the selected rows rebuilds each path by adding the folder and
''' ".bkp", then starts the file if it exists.
''' </summary>
Public Class Agreement
    ''' <summary>
    ''' Holds display names with the folder and ".bkp" removed. Fillfile sets it, and the open
    ''' handlers read it, so sendoption must run before they fire.
    ''' </summary>
    Dim FileList As ArrayList
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub sendoption()

        filllist()

    End Sub

    Private Sub Fillfile()
        '**********************************************************************
        'Purpose        :   This routine is used to Fill File list
        '**********************************************************************
        Dim tempval As String = ""
        Dim dirpath As String = Application.StartupPath & "\Files"
        ' GetFiles throws if the Files folder is missing, and this routine does not catch it.
        Dim Curdir As String() = Directory.GetFiles(dirpath)
        Dim elenum As Integer
        FileList = New ArrayList
        For elenum = 0 To Curdir.Length - 1
            ' Example: "<startup>\Files\Jan.bkp" becomes "Jan". Replace removes every ".bkp" in
            ' the name, so "a.bkp.bkp" also becomes "a".
            tempval = Curdir(elenum).Substring(Curdir(elenum).LastIndexOfAny({"\"c, "/"c}) + 1)
            FileList.Add(tempval.Replace(".bkp", ""))
        Next
    End Sub
    Private Sub filllist()

        '**********************************************************************
        'Purpose        :   This routine is used to Fill File In listview
        '**********************************************************************
        ' Clear The Items In The List View
        ' ************************************
        Fillfile()
        Dim AuditItem As ListViewItem
        'Fill In THe List View
        ' ************************
        If Not FileList Is Nothing Then
            ' Clearing here keeps rows from being duplicated when sendoption is called again.
            lvw_list.Items.Clear()
            Dim SingleFile As String

            For Each SingleFile In FileList
                AuditItem = lvw_list.Items.Add(SingleFile)
            Next
        End If
        ClsPublic.RoundCornerGrid(lvw_list)
    End Sub
    Private Sub lwv_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_list.MouseDoubleClick
        If lvw_list.SelectedItems.Count > 0 Then
            For Each item As ListViewItem In lvw_list.SelectedItems
                ' Each FileList entry equal to the row text starts the file, so rows sharing a
                ' name start the same path once per match.
                For i As Integer = 0 To FileList.Count - 1 Step 1
                    If item.Text = FileList.Item(i) Then
                        ' A listed file that lacked the ".bkp" extension gets a path that does not
                        ' exist, so the check below skips it.
                        Dim ItemText As String = String.Concat(Application.StartupPath, "\Files\", item.Text, ".bkp")
                        If File.Exists(ItemText) Then
                            Using proc As Process = Process.Start(ItemText)
                            End Using
                        End If
                    End If
                Next
            Next
        End If
    End Sub
    Private Sub lwv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_list.KeyDown
        If e.KeyCode = Keys.Enter Then
            If lvw_list.SelectedItems.Count > 0 Then
                For Each item As ListViewItem In lvw_list.SelectedItems
                    ' Same matching and opening as the double-click handler.
                    For i As Integer = 0 To FileList.Count - 1 Step 1
                        If item.Text = FileList.Item(i) Then
                            Dim ItemText As String = String.Concat(Application.StartupPath, "\Files\", item.Text, ".bkp")
                            If File.Exists(ItemText) Then
                                Using proc As Process = Process.Start(ItemText)
                                End Using
                            End If
                        End If
                    Next
                Next
            End If
        End If
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
