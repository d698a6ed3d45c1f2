Imports UIComponents
Imports System.IO
Imports System.Xml
''' <summary>
''' Dialog that lists the given files, imports the checked ones through a form-type dispatch, and
''' keeps the Check all box and the list check states in step with each other.
''' </summary>
Public Class frm_multi_import

    ''' <summary>
    ''' Full paths passed to SendOption; only the ones ending in .xml become rows.
    ''' </summary>
    Private m_files() As String
    Private m_filePath As String
    Private DocXML As XmlDocument
    ''' <summary>
    ''' Message text returned for the current file; it decides the row colour and is shown in the
    ''' row's fourth column.
    ''' </summary>
    Private m_result As String
    Private m_fields As Integer
    ''' <summary>
    ''' m_doing and m_checkdoing block the two check handlers from re-triggering each other; both
    ''' start False, so neither handler acts until FrmMultiImport_Load sets them True.
    ''' </summary>
    Private m_doing As Boolean
    Private m_checkdoing As Boolean
    ''' <summary>
    ''' Must be called to fill the list; it resets m_result and rebuilds every row from the new
    ''' array.
    ''' </summary>
    Public Sub SendOption(ByVal _files() As String)
        m_files = _files
        m_result = ""
        Fil_List()

    End Sub
    ''' <summary>
    ''' Each row holds: column 0 number, 1 file name, 2 status, 3 full path.
    ''' </summary>
    Private Sub Fil_List()
        Dim lsvItem As ListViewItem
        Dim n As Integer
        Dim strIcon As String

        Me.lvw_files.Items.Clear()
        For n = 0 To UBound(m_files)
            strIcon = Path.GetFileName(m_files(n))

            If Path.GetExtension(m_files(n)).ToLower = ".xml" Then

                ' The number comes from the current row count, not n, so skipped files leave no
                ' gaps: a.xml, b.txt, c.xml give rows 1 and 2.
                lsvItem = Me.lvw_files.Items.Add((Me.lvw_files.Items.Count + 1).ToString)
                With lsvItem
                    .SubItems.Add(Path.GetFileName(m_files(n)))
                    .SubItems.Add("")
                    .SubItems.Add(m_files(n))
                End With

            End If
        Next

    End Sub

    ''' <summary>
    ''' Puts the search box into its grey italic placeholder state, the same state txtSearch_leave
    ''' restores.
    ''' </summary>
    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormCaption1.Load
        Me.FormCaption1.caption.Text = "Import multiform"
        Me.txtSearch.Text = "Type Something..."
        Me.txtSearch.Font = New Font(Me.txtSearch.Font, FontStyle.Italic)
        Me.txtSearch.ForeColor = Color.Silver
        Me.bkw_filllist.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Returns the cleaned text of the first element with this tag name in DocXML, or "" when there
    ''' is none; DocXML must already be loaded.
    ''' </summary>
    Private Function GetDataXML(ByVal _valuestring As String) As String
        GetDataXML = ""
        Dim Nds As XmlNodeList = DocXML.GetElementsByTagName(_valuestring)

        If Nds.Count > 0 Then
            Dim Nd As XmlNode = Nds.Item(0)
            GetDataXML = CleanStr(Nd.InnerText)
        End If
    End Function
    ''' <summary>
    ''' Runs on the UI thread because it reads and writes list items directly.
    ''' </summary>
    Private Sub Fil_bkw()
        Dim objImportForm As ClsImportXMLFormAoc4
        Dim objClsImportMGT7 As ClsImportMGT7
        Dim objImportNewPdf As ImportNewPdf
        Dim objImportNewMGT7 As ClsImportNewMGT7
        Dim DocNds As XmlNodeList
        Dim lsvItem As ListViewItem

        Dim blnImported As Boolean = False
        For Each lsvItem In lvw_files.CheckedItems
            m_filePath = CleanStr(lsvItem.SubItems(3).Text)
            ' Only a checked row whose cleaned fourth column equals m_filePath is loaded and
            ' imported; every other checked row is marked Failed in red.
            If CleanStr(lsvItem.SubItems(3).Text) = m_filePath Then
                DocXML = New XmlDocument
                DocXML.Load(m_filePath)
                DocNds = DocXML.GetElementsByTagName("FilingIndicator")
                ' Cleared per file so a message from the previous row can't colour this one.
                m_result = ""
                lsvItem.SubItems(2).Text = "Scanning"
                ' FormType (or, for AOC-4, Samples as the single import reads it) is tested before
                ' fi:class, and the first match picks the only importer run; if none matches,
                ' m_result stays "" and the row ends as Failed.
                If GetDataXML("FormType") = "FORM_AOC_4" OrElse GetDataXML("Samples") = "Form AOC-4" Then
                    objImportForm = New ClsImportXMLFormAoc4()
                    objImportForm.ImportFormAoc_4(DocXML, m_result)
                    objImportForm = Nothing
                ElseIf GetDataXML("FormType") = "FORM_MGT_7" Then
                    objClsImportMGT7 = New ClsImportMGT7
                    objClsImportMGT7.ImportBalanceSheet(DocXML, m_result)
                    objClsImportMGT7 = Nothing
                ElseIf GetDataXML("fi:class") = "FORM_MGT_7_3" Then
                    objImportNewMGT7 = New ClsImportNewMGT7
                    objImportNewMGT7.ImportNewMGT7(DocXML, m_result)
                    objImportNewMGT7 = Nothing
                ElseIf GetDataXML("fi:class") = "dba_AuditorReport{http://rubexbrl.com/2018-12-31}" Then
                    objImportNewPdf = New ImportNewPdf
                    objImportNewPdf.ImportNewFormAoc_4(DocXML, m_result)
                    objImportNewPdf = Nothing
                End If

                ' From here the fourth column holds the result message instead of the path, and
                ' the search box matches against it.
                lsvItem.SubItems(3).Text = m_result
                ' Tested in order, so a message containing "Success" is green even if it also
                ' holds another phrase; only the last branch sets the status to Failed, the others
                ' leave "Scanning".
                If m_result.IndexOf("success", StringComparison.OrdinalIgnoreCase) >= 0 Then
                    blnImported = True
                    lsvItem.BackColor = Color.LightGreen
                ElseIf m_result.Contains("Same Period File") Then
                    lsvItem.BackColor = Color.LightYellow
                ElseIf m_result.Contains("Have been succesfully imported without special date of element") Then
                    lsvItem.BackColor = Color.LightPink
                ElseIf m_result.Contains("Different Period File") Then
                    lsvItem.BackColor = Color.Red
                Else
                    lsvItem.BackColor = Color.Red
                    lsvItem.SubItems(2).Text = "Failed"
                End If

            Else
                lsvItem.SubItems(2).Text = "Failed"
                lsvItem.BackColor = Color.Red
            End If
        Next

        ' Checked after the loop; with nothing checked the loop did no work and only this prompt
        ' appears.
        If Me.lvw_files.CheckedItems.Count = 0 Then
            Dim objResult As New DialogResult
            objResult = MessageBox.Show("Please check multiform to be imported.", Msg.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf blnImported Then
            MessageBox.Show("Import multiform is complete.", Msg.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim objResult As New DialogResult
            objResult = MessageBox.Show("No multiform succesfully imported.", Msg.vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Delegate Sub ImportDelegate()
    Private Sub ImprotMultiXBRL_BEGIN(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnImport.Click
        If Me.InvokeRequired Then
            Me.Invoke(New ImportDelegate(AddressOf Fil_bkw))
        Else
            ' A click already runs on the UI thread, so this queues Fil_bkw to run after the click
            ' handler returns.
            Dim result As IAsyncResult = Me.BeginInvoke(New ImportDelegate(AddressOf Fil_bkw))
        End If

    End Sub

    Private Sub Fil_bkw(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAll.CheckedChanged
        Dim lsvItem As ListViewItem

        ' m_checkdoing is cleared while rows are ticked so ISet does not rewrite ChkAll on every
        ' row.
        If m_doing = True Then
            m_checkdoing = False
            For Each lsvItem In lvw_files.Items
                lsvItem.Checked = Me.ChkAll.Checked
            Next
            m_checkdoing = True
        End If
    End Sub
    ''' <summary>
    ''' m_doing is cleared while ChkAll changes so the ChkAll handler does not re-tick every row;
    ''' e.g. 2 of 3 rows checked gives Indeterminate.
    ''' </summary>
    Private Sub ISet(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvw_files.ItemChecked
        If m_checkdoing = True Then
            m_doing = False
            If lvw_files.CheckedItems.Count = lvw_files.Items.Count Then
                ChkAll.Checked = True
                ChkAll.CheckState = CheckState.Checked
            ElseIf lvw_files.CheckedItems.Count = 0 Then
                ChkAll.Checked = False
            Else
                ChkAll.CheckState = CheckState.Indeterminate
            End If
            m_doing = True
        End If
    End Sub

    Private Sub FrmMultiImport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_checkdoing = True
        m_doing = True
        Me.ChkAll.Text = "Check All"
    End Sub

    Private Sub txtSearch_textChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Dim times As Integer = 1
        For Each item As ListViewItem In lvw_files.Items
            ' The placeholder text counts as empty, so clearing or leaving the box resets every
            ' row to white.
            If Me.txtSearch.Text.Trim = "" Or Me.txtSearch.Text.Trim = "Type Something..." Then
                If Me.lvw_files.Items.Count > 0 Then
                    lvw_files.Items(0).Selected = False
                    item.BackColor = Color.White
                End If
            Else
                ' Status matches by substring, the fourth column only by whole text, both ignoring
                ' case.
                If (item.SubItems(2).Text.ToLower.Contains(Me.txtSearch.Text.ToLower)) Or (item.SubItems(3).Text.ToLower = Me.txtSearch.Text.ToLower) Then
                    item.BackColor = Color.Pink
                    ' times counts matches so only the first matching row is scrolled into view.
                    If times = 1 Then
                        item.EnsureVisible()
                    End If
                    times = times + 1
                Else
                    item.BackColor = Color.White
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Clears only the placeholder, never text the user typed.
    ''' </summary>
    Private Sub txtSearch_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.Enter
        If Me.txtSearch.Text = "Type Something..." Then
            Me.txtSearch.Text = ""
            Me.txtSearch.Font = New Font(Me.txtSearch.Font, FontStyle.Regular)
            Me.txtSearch.ForeColor = Color.Black
        End If
    End Sub

    Private Sub txtSearch_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.Leave
        If Me.txtSearch.Text = "" Then
            Me.txtSearch.Text = "Type Something..."
            Me.txtSearch.Font = New Font(Me.txtSearch.Font, FontStyle.Italic)
            Me.txtSearch.ForeColor = Color.Silver
        End If
    End Sub
End Class
