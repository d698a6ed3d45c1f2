' Lists companies from a data access component in a checkable list and backs up the checked ones'
' financial year to a file the user picks. On load, LoadWorker's DoWork hands LoadRecord back to
' the UI thread, where it fetches the company DataSet into m_ds and LoadDetail turns its first
' table into list rows. The backup click needs at least one checked row and then asks for a file
' name. Validation turns the checked rows into m_clientsBackupDetails, and that list and the file
' name go to AppSession.BackupFinancialYear while a wait form is shown.
Imports App.Buffers

Public Class frm_Backuprestore


    ''' <summary>
    ''' Company list from the last load; LoadDetail reads only Tables(0) and its comp_id,
    ''' display_name and user_no columns.
    ''' </summary>
    Private m_ds As DataSet
    ''' <summary>
    ''' Created anew on each LoadRecord and disposed right after the fetch, so afterwards it holds a
    ''' disposed instance.
    ''' </summary>
    Private m_backupRestoreDalc As W23ACDALC.BackupRestore_DALC
    ''' <summary>
    ''' Rebuilt by Validation on every backup attempt and passed whole to BackupFinancialYear.
    ''' </summary>
    Private m_clientsBackupDetails As List(Of ClientBackup)
    Private m_clientbackup As ClientBackup
    ''' <summary>
    ''' Frm_Wait form instance for showing busy.
    ''' </summary>
    ''' <remarks></remarks>
    Dim m_frmwait As frm_wait

    Sub SendOption()

    End Sub

    ''' <summary>
    ''' Form activities on load.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CaptionBar.caption.Text = "‡dv_g b`x c‡iv¤§b Ki"

        ' The load runs through the worker, whose DoWork marshals LoadRecord back to the form's
        ' thread.
        LoadWorker.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Fetch dataset from DALC.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadRecord()
        m_backupRestoreDalc = New W23ACDALC.BackupRestore_DALC

        m_ds = m_backupRestoreDalc.GetDataCompanyList()

        ' Disposed only after GetDataCompanyList has returned its DataSet into m_ds.
        m_backupRestoreDalc.Dispose()

        ' LoadDetail depends on m_ds having just been set above.
        LoadDetail()
    End Sub

    ''' <summary>
    ''' Load data into listview.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadDetail()
        Dim lvi As ListViewItem
        If Not m_ds Is Nothing Then
            ' A null DataSet or an empty first table leaves the list empty without error.
            If m_ds.Tables(0).Rows.Count > 0 Then
                For Each dr As DataRow In m_ds.Tables(0).Rows

                    ' Column positions matter: item text is comp_id (subitem 0), then display name
                    ' (1), then user_no (2); Validation reads 0 and 1 by index. Concatenating with
                    ' "" turns a DBNull into empty text.
                    lvi = BackupListView.Items.Add(dr("comp_id") & "")


                    lvi.SubItems.Add(dr("display_name") & "")

                    lvi.SubItems.Add(dr("user_no"))
                Next
            End If
        End If

    End Sub

#Region "Control Handler"

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles LoadWorker.DoWork
        Try
            ' DoWork runs on a worker thread, so Invoke usually applies and blocks until
            ' LoadRecord has filled the list on the UI thread; the list must only be touched
            ' there.
            If InvokeRequired = True Then
                Dim d As New LoadDataHandler(AddressOf LoadRecord)
                Invoke(d)
            Else
                Dim d As New LoadDataHandler(AddressOf LoadRecord)
                BeginInvoke(d)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Locate the backup  path
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_brows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        Dim frmFolderBrowser As New FolderBrowserDialog
        Dim drsResult As DialogResult

        drsResult = frmFolderBrowser.ShowDialog
        ' Only OK updates the path; Cancel keeps the earlier text.
        If drsResult = DialogResult.OK Then
            PathTextBox.Text = frmFolderBrowser.SelectedPath
        End If
    End Sub

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()

    End Sub
#End Region

#Region "Function"

    ''' <summary>
    ''' If no item is selected,it should take MessageBox
    ''' </summary>
    ''' <returns>m_result: if true,information is valid</returns>
    ''' <remarks></remarks>
    Private Function Validation() As Boolean
        Dim m_result As Boolean = True
        ' Each checked row yields one ClientBackup; CompId is parsed with CInt, so non-numeric
        ' text such as an empty comp_id throws here.
        If BackupListView.CheckedItems.Count > 0 Then
            m_clientsBackupDetails = New List(Of ClientBackup)
            m_clientbackup = New ClientBackup
            Dim lvi As ListViewItem

            For Each lvi In BackupListView.CheckedItems
                m_clientbackup = New ClientBackup()

                m_clientbackup.DisplayName = lvi.SubItems.Item(1).Text
                m_clientbackup.CompId = CInt(lvi.SubItems.Item(0).Text)

                m_clientsBackupDetails.Add(m_clientbackup)
            Next

            ' Only the list keeps the entries; the per-row field is cleared.
            m_clientbackup = Nothing
        Else
            ' With nothing checked the previous m_clientsBackupDetails is left as it was and False
            ' is returned after the message.
            m_result = False
            Dim result As DialogResult
            result = MessageBox.Show("Ki‡Yi KviY wb‡Pi MVbgvb bvMwiK¸‡jv wba©vwiZ Ki‡Z n‡e| [wm·v‡Ui ci m`i wb‡Pi MVbgvb bvMwiK¸‡jv ‡MvjwU K‡i w`¸‡j G iK Ki‡Z n‡e|]", AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Return m_result
    End Function

    ''' <summary>
    ''' if no data is inserted ,then it should take MessageBox and asking to correct path
    ''' </summary>
    ''' <returns>m_result: if true,information is valid</returns>
    ''' <remarks></remarks>
    Private Function Validations() As Boolean
        Dim m_result As Boolean = True
        ' Trim makes whitespace-only count as empty; the path is checked before the name, and only
        ' the name box gets focus.
        If PathTextBox.Text.Trim.Length = 0 Then
            m_result = False
            Dim result As DialogResult
            result = MessageBox.Show("Zvwi‡L Ges c×wZi Ae¯’v wjL‡evi Rb¨ †if³ welqK Drm wPý wba©vwiZ Ki‡Z n‡e| [h_vmg‚jZ G mvsL¨v‡ji ci w`¸‡j G iK Ki‡Z n‡e|]", AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf NameTextBox.Text.Trim.Length = 0 Then
            m_result = False
            NameTextBox.Focus()
            Dim result As DialogResult
            result = MessageBox.Show("‰e`c‡Ki weiæ×Z wPý b`x § Wvqvi **** wba©vwiZ Ki‡Z n‡e| [wm·v‡Ui ci m`i wb‡Pi MVb¸‡jv ‡Uwj‡cÝ G mvsL¨vjx w`¸‡j G iK Ki‡Z n‡e|]", AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Return m_result
    End Function

#End Region

    Private Sub btn_Backup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupButton.Click
        Dim m_savefile As New SaveFileDialog
        m_savefile.Title = "m`i MVb Save Ki‡Yi ¸bvšÍi"
        m_savefile.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        ' Checking the count first ensures CheckedItems(0) exists; the proposed file name is the
        ' comp_id of the first checked row in list order, e.g. rows 12 and 7 checked give "12".
        If BackupListView.CheckedItems.Count > 0 Then
            m_savefile.FileName = BackupListView.CheckedItems.Item(0).SubItems(0).Text
            If m_savefile.ShowDialog() = DialogResult.OK Then
                ' Runs after the file dialog, repeating the checked-count test and filling
                ' m_clientsBackupDetails.
                If Validation() = True Then
                    m_frmwait = New frm_wait
                    m_frmwait.Show()

                    ' Lets the wait form paint before the backup call blocks the UI thread.
                    Application.DoEvents()
                    ' The wait form is closed and success reported only when this returns True.
                    If AppSession.BackupFinancialYear(m_savefile.FileName, m_clientsBackupDetails) = True Then

                        m_frmwait.Close()
                        Application.DoEvents()

                        Dim doneResult As DialogResult
                        doneResult = MessageBox.Show("Backup completed successfully.", AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If
            End If
        Else
            Dim result As DialogResult
            result = MessageBox.Show("mofvcwZ wd‡i wd‡i Lvµix ¸i““Z n‡e| msi¶‡Yi †Kvb welq bv †`Lv‡j ¸iæZ¡`vb‡K ÔkÕ wPý w`‡q‡Qb n‡e| †m †`LvevwbK© K…Z wd‡i wd‡i ÔkÕ wPý ‰e`e wePvi Ki‡Z n‡e| m‡e©vZ§ e‡Uªkev``vb Rb¥ msi¶‡Y Lvµix ¸i““Z n‡eb GUv¸iæZ¡`vb‡K ej‡Z n‡e|", AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form the same way as the Close button.
    ''' </summary>
    Private Sub frm_Backuprestore_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Parameterless shape matching LoadRecord, needed to pass it to Invoke and BeginInvoke.
    ''' </summary>
    Private Delegate Sub LoadDataHandler()
End Class
