Imports W23ACEntity.CompanyEntity
Imports W23ACBLL.CompanyBLL
Public Class Deed
    ''' <summary>
    ''' Holds the names from the last folder scan, each stripped of its folder and ".xml". It stays
    ''' Nothing until sendoption runs, and both open handlers loop over it.
    ''' </summary>
    Private groupArray As ArrayList
    Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Fills the list, so it must run before double-click or Enter can open anything.
    ''' </summary>
    Public Sub sendoption()
        GrouplvwDisplay1()
    End Sub
#Region "Other Function"
    Private Sub SearchFolder()
        Dim arr() As String
        Dim newStr As String = ""
        Dim tempStr As String
        tempStr = Application.StartupPath + "\ORF\"
        ' GetFiles returns only the files directly in ORF, not those in subfolders.
        arr = System.IO.Directory.GetFiles(tempStr)
        groupArray = New ArrayList()
        For i As Integer = 0 To arr.Length() - 1
            ' For example, StartupPath + "\ORF\ABC.xml" becomes "ABC.xml", and the next line makes
            ' it "ABC". The ".xml" Replace is case-sensitive and removes every occurrence, so
            ' "A.XML" keeps its extension.
            newStr = arr(i).Substring(arr(i).LastIndexOfAny({"\"c, "/"c}) + 1)
            Dim newstr2 As Integer = groupArray.Add(newStr.Replace(".xml", ""))
        Next
    End Sub
    Private Sub GrouplvwDisplay1()
        SearchFolder()

        If Not groupArray Is Nothing Then
            lvw_list.Items.Clear()
            For Each item As Object In groupArray
                Dim Value As String = CStr(item)
                Dim lstshow As ListViewItem = lvw_list.Items.Add(Value)
            Next
        End If
        GridSearch(lvw_list)
    End Sub
    Private Sub lvw_DoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw_list.MouseDoubleClick
        If lvw_list.SelectedItems.Count > 0 Then
            For Each Items As ListViewItem In lvw_list.SelectedItems
                For counter As Integer = 0 To groupArray.Count - 1
                    ' An item opens only if its text matches a scanned name. If both "A" and
                    ' "A.xml" exist, both reduce to "A", and the rebuilt "A.xml" is started twice.
                    If (Items.Text = groupArray(counter)) Then
                        Dim strPath As String = Application.StartupPath + "\ORF\" & Items.Text & ".xml"
                        ' The path is rebuilt from the item text. Files deleted since the scan are
                        ' skipped, and Process.Start opens the rest in their associated program.
                        If (System.IO.File.Exists(strPath)) Then
                            Using proc As System.Diagnostics.Process = System.Diagnostics.Process.Start(strPath)
                            End Using
                        End If
                    End If
                Next

            Next

        End If

    End Sub
    Private Sub lvw_DoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvw_list.KeyDown
        ' Key code 13 is Enter. The steps below are the same as the double-click handler above.
        If e.KeyCode = Keys.Enter Then
            If lvw_list.SelectedItems.Count > 0 Then
                For Each Items As ListViewItem In lvw_list.SelectedItems
                    For counter As Integer = 0 To groupArray.Count - 1
                        If (Items.Text = groupArray(counter)) Then
                            Dim strPath As String = Application.StartupPath + "\ORF\" & Items.Text & ".xml"
                            If (System.IO.File.Exists(strPath)) Then
                                Using proc As System.Diagnostics.Process = System.Diagnostics.Process.Start(strPath)
                                End Using
                            End If
                        End If
                    Next
                Next
            End If
        End If
    End Sub
    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click

        Me.Close()
    End Sub
#End Region
End Class
