#Region "Import Library Component"
Imports FormResizer
Imports W23ACDALC
Imports WebControlCS.ClsZip32
Imports System.IO
Imports System.IO.Directory
Imports Scripting  'use file.copy
Imports Microsoft.VisualBasic
Imports W23ACEntity
Imports BrasatiaException
Imports App.Buffers
#End Region

#Region "Class frm_restoredataBase"
''' <summary>
''' Form that shows the companies already present (LvwList) beside the companies found in a chosen
''' backup (LvwFileToRestore), and restores the checked backup rows. On Load, BackgroundWorker1
''' sends FormLode back to the UI thread. FormLode fills LvwList and, on its first run, asks for a
''' backup file and unpacks it. BtnBackup then runs FuncionRestoreDatabase, which inserts the
''' companies, copies their database files and reloads the lists.
''' </summary>
Public Class frm_restoredataBase
#Region "set option"
    ''' <summary>
    ''' Resizes the form to 800 by 600 and applies the theme and button style from AppState. It also
    ''' clears bool_autouse, so the next FormLode opens the file dialog again.
    ''' </summary>
    Sub SendOption()
        Dim FrmManager As New FormResizer.FormResizer
        FrmManager.ResizeForm(Me, 800, 600)
        Dim _theam As New FormResizer.SetTheem
        _theam.ApplyTheme(Me, AppState.CurrentTheme)
        _theam = Nothing
        ' A failure while styling buttons is swallowed, so bool_autouse is still reset below.
        Try
            Dim _button As New FormResizer.SetButton
            _button.SetButtonStyle(Me, AppState.RetryLimit)
            _button = Nothing
        Catch ex As Exception
        End Try
        bool_autouse = False
    End Sub
#End Region

#Region "Declare  Variable"
    Private m_Backuprestorefile As OpenFileDialog
    Private DALC As W23ACDALC.BackupRestore_DALC
    Private dts_layer As DataSet
    ''' <summary>
    ''' Backup file path, always copied from TxtPath by ClickBrowsPath; blank means there is nothing
    ''' to unpack and LoadListView is skipped.
    ''' </summary>
    Private str_ConpressFile As String
    Private dts_Assessee As DataSet
    Private dts_AssesseeLogin As DataSet
    Private obj_file As FileSystemObject
    Private objwebEx As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Queue of entity objects handed to DALC.Insertassese; EditList appends three per company, in
    ''' the order CompanyList, Login, AsseesseeLogin.
    ''' </summary>
    Private arr_extract As New ArrayList
    ''' <summary>
    ''' Makes the automatic browse in FormLode happen once: set True after the first dialog, set
    ''' False only by SendOption.
    ''' </summary>
    Private bool_autouse As Boolean

    ''' <summary>
    ''' Holders filled by EditList; each Add method queues the current instance and replaces it, so
    ''' later edits never change an object already in arr_extract.
    ''' </summary>
    Private null_comlist As W23ACEntity.CompanyList
    Private null_login As W23ACEntity.Login
    Private null_asseelogin As W23ACEntity.AsseesseeLogin

#End Region

#Region "New"
    Public Sub New()
        InitializeComponent()
        null_comlist = New W23ACEntity.CompanyList
        null_login = New W23ACEntity.Login
        null_asseelogin = New W23ACEntity.AsseesseeLogin
    End Sub
#End Region

#Region "Form_lode"
    ''' <summary>
    ''' Reloads the local company list, then on the first run only prompts for a backup and lists
    ''' it. It runs on load and again after each restore, so LvwList shows newly added companies.
    ''' </summary>
    Private Sub FormLode()
        DALC = New W23ACDALC.BackupRestore_DALC
        dts_layer = DALC.GetDataCompanyList
        ' The instance is disposed at once; the other methods create their own DALC.
        DALC.Dispose()
        Call LoadLayer()

        If bool_autouse = False Then
            Call ClickBrowsPath()
            bool_autouse = True
            ' ClickBrowsPath always sets str_ConpressFile, even on cancel, so this test decides
            ' whether there is a file to unpack.
            If str_ConpressFile.Trim.Length > 0 Then
                Call LoadListView()
            End If
        End If
    End Sub
#End Region


#Region "Method LoadLayer()"
    ''' <summary>
    ''' Rebuilds LvwList from the first table of dts_layer: the hidden id column (width 0), then the
    ''' full name and the short name. FuncionRestoreDatabase later matches on column 1 and reads the
    ''' id from column 0. When dts_layer is Nothing the old items stay.
    ''' </summary>
    Private Sub LoadLayer()
        Dim lvw_list_item As ListViewItem
        Dim DRow As DataRow
        If Not dts_layer Is Nothing Then
            LvwList.Items.Clear()
            If dts_layer.Tables(0).Rows.Count > 0 Then
                For Each DRow In dts_layer.Tables(0).Rows
                    lvw_list_item = LvwList.Items.Add(AppLogger.CleanString(DRow.Item(KEY_SELECT_CASE_1), ""))
                    lvw_list_item.SubItems.Add(AppLogger.CleanString(DRow.Item(KEY_SELECT_CASE_4), ""))
                    lvw_list_item.SubItems.Add(AppLogger.CleanString(DRow.Item(KEY_SELECT_CASE_6), ""))
                Next
            End If
        End If
    End Sub
#End Region

#Region "SelectPath"
    ''' <summary>
    ''' Browse button; same steps as the automatic browse in FormLode.
    ''' </summary>
    Private Sub SelectPath(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        Call ClickBrowsPath()
        If str_ConpressFile.Trim.Length > 0 Then
            LoadListView()
        End If
    End Sub

    ''' <summary>
    ''' Dialog limited to *.cda files, opening in My Documents. On cancel TxtPath keeps its text, so
    ''' the earlier or hand-typed path is used.
    ''' </summary>
    Private Sub ClickBrowsPath()
        m_Backuprestorefile = New OpenFileDialog
        m_Backuprestorefile.Title = "เลือกไฟล์สำรองฐานข้อมูล"
        m_Backuprestorefile.Filter = "Backup Files (*.cda)|*.cda"
        m_Backuprestorefile.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        If m_Backuprestorefile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TxtPath.Text = m_Backuprestorefile.FileName
        End If
        ' Assigned outside the If, so a path typed straight into TxtPath also counts.
        str_ConpressFile = TxtPath.Text
    End Sub
#End Region


#Region "LoadListView"
    ''' <summary>
    ''' Unpacks the chosen backup under the startup folder and fills LvwFileToRestore with one row
    ''' per company: id, full name, short name, login and password, matching its five columns. Any
    ''' exception is swallowed, which leaves the list as far as it got.
    ''' </summary>
    Private Sub LoadListView()
        Dim str_arr As ArrayList = New ArrayList
        dts_Assessee = New DataSet
        dts_AssesseeLogin = New DataSet
        Try
            '#################################################
            '#  Case have directory 
            '#################################################
            If System.IO.Directory.Exists(System.Windows.Forms.Application.StartupPath & CURRENT_PATH) Then
                ' Deleting and recreating CURRENT_PATH empties it, so files from an earlier backup
                ' cannot mix with this one.
                System.IO.Directory.Delete(System.Windows.Forms.Application.StartupPath & CURRENT_PATH, True)
                System.IO.Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath & CURRENT_PATH)
            Else
                Dim directoryInfo As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath & CURRENT_PATH)
            End If
            Dim directoryInfo2 As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.StartupPath & TEMP_DATA_BACKUP))

            '#################################################
            '#  Copy File  to AP Path 
            '#################################################
            Try
                ' The backup is copied to the fixed name Backup.cda, overwriting any earlier copy,
                ' so the unzip step always reads the same path. A failed copy shows its
                ' message, empties the backup list and nothing is unpacked.
                System.IO.File.Copy(str_ConpressFile, System.Windows.Forms.Application.StartupPath & "\Backup.cda", True)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Me.LvwFileToRestore.Items.Clear()
                Exit Sub
            End Try

            '#################################################
            '#  Working  Compress  
            '#################################################
            Dim obj_comp As New WebControlCS.ClsZip32
            ' Unpacks into the "backup" folder under the startup path; the DATA_BACKUP and
            ' DATA_ASSESSEE checks below look for what this produces.
            Call obj_comp.DecompressZipSell32(System.Windows.Forms.Application.StartupPath & "\Backup.cda", System.Windows.Forms.Application.StartupPath & "\backup")
            obj_comp = Nothing

            '#################################################
            '#  GetData  From  "Backup.cda"
            '#################################################
            If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & DATA_BACKUP) Then
                ' DALC is pointed at the unpacked temporary data, not at the live company list.
                DALC = New W23ACDALC.BackupRestore_DALC(System.Windows.Forms.Application.StartupPath & TEMP_DATA_BACKUP)
                dts_Assessee = Me.DALC.GetTempDataAssessee
                If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & DATA_ASSESSEE) Then
                    ' The login rows come from an XML file; its first table drives the loop below.
                    dts_AssesseeLogin.ReadXml(System.Windows.Forms.Application.StartupPath & DATA_ASSESSEE)

                    If Not dts_Assessee Is Nothing AndAlso Not dts_AssesseeLogin Is Nothing Then
                        LvwFileToRestore.Items.Clear()
                        '#################################################
                        '# Get parame   Compare   dts_AssesseeLogin --> dts_Assessee
                        '#################################################
                        Dim dr_par As DataRow
                        Dim dr_child() As DataRow
                        Dim ObjlistItemNew As ListViewItem
                        For Each dr_par In Me.dts_AssesseeLogin.Tables(0).Rows
                            ' Finds the company row whose A23AC_ID_COMPANY equals this row's
                            ' KEY_SELECT_CASE_3 value; for a value of 5 the filter is
                            ' "A23AC_ID_COMPANY=5". Only the first match, dr_child(0), is used.
                            dr_child = dts_Assessee.Tables(TABLE_LOGIN).Select("A23AC_ID_COMPANY=" & dr_par(KEY_SELECT_CASE_3))
                            If dr_child.Length = 0 Then Continue For
                            ObjlistItemNew = Me.LvwFileToRestore.Items.Add(AppLogger.CleanString(dr_par.Item(KEY_SELECT_CASE_1), ""))
                            ObjlistItemNew.SubItems.Add(AppLogger.CleanString(dr_child(0).Item(KEY_SELECT_CASE_4), ""))
                            ObjlistItemNew.SubItems.Add(AppLogger.CleanString(dr_child(0).Item(KEY_SELECT_CASE_7_VALUE), ""))
                            ' The filter is KEY_P_LOGIN_ID followed by the company's KEY_LOGIN_ID,
                            ' or "0" when that is empty. With no match the row keeps only its id
                            ' and the two names.
                            Dim dr_parlogin As DataRow() = dts_Assessee.Tables(TABLE_LOGIN_COMPANY).Select(KEY_P_LOGIN_ID & AppLogger.CleanString(dr_child(0).Item(KEY_LOGIN_ID), "0"))
                            If dr_parlogin.Length > 0 Then
                                ObjlistItemNew.SubItems.Add(AppLogger.CleanString(dr_parlogin(0).Item(KEY_P_LOGIN_NAME), ""))
                                ObjlistItemNew.SubItems.Add(AppLogger.CleanString(dr_parlogin(0).Item(KEY_P_LOGIN_PASSWORD_1), ""))
                            End If
                        Next
                    End If
                End If
            Else
                '#################################################
                '# Remark  Old Version Step Error
                '##############################################
                DALC = New W23ACDALC.BackupRestore_DALC(System.Windows.Forms.Application.StartupPath & TEMP_DATA_BACKUP)
                ' Used when DATA_BACKUP is absent: rows come straight from the first table of the
                ' assessee data, with no XML login file.
                Me.dts_Assessee = DALC.GetTempDataAssessee
                DALC = Nothing
                Me.LvwFileToRestore.Items.Clear()
                If Not Me.dts_Assessee Is Nothing Then
                    If Me.dts_Assessee.Tables(0).Rows.Count > 0 Then
                        Dim dr As DataRow
                        For Each dr In Me.dts_Assessee.Tables(0).Rows
                            Dim ObjlistItemNew As ListViewItem
                            ObjlistItemNew = Me.LvwFileToRestore.Items.Add(AppLogger.CleanString(dr.Item(KEY_SELECT_CASE_1), ""))
                            ObjlistItemNew.SubItems.Add(AppLogger.CleanString(dr.Item(KEY_SELECT_CASE_4), ""))
                            ObjlistItemNew.SubItems.Add(AppLogger.CleanString(dr.Item(KEY_SELECT_CASE_7_VALUE), ""))
                            Dim dr_child() As DataRow = dts_Assessee.Tables(TABLE_LOGIN_COMPANY).Select(KEY_P_LOGIN_ID & AppLogger.CleanString(dr.Item(KEY_LOGIN_ID), "0"))
                            If dr_child.Length > 0 Then
                                ObjlistItemNew.SubItems.Add(AppLogger.CleanString(dr_child(0)(KEY_P_LOGIN_NAME), ""))
                                ObjlistItemNew.SubItems.Add(AppLogger.CleanString(dr_child(0)(KEY_P_LOGIN_PASSWORD_1), ""))
                            End If
                        Next
                    End If
                End If
            End If
            ' After this only the list view holds the data; FuncionRestoreDatabase reads every
            ' value back from the item texts.
            dts_Assessee = Nothing


        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "ClearData"
    ''' <summary>
    ''' Empties the backup list and the path box; LvwList is refilled separately by FormLode.
    ''' </summary>
    Private Sub ClearData()
        Me.LvwFileToRestore.Items.Clear()
        Me.TxtPath.Text = ""
    End Sub
#End Region

#Region "FuncionRestoreDatabase"
    ''' <summary>
    ''' Restores each checked backup row. A local company with the same trimmed full name leads to
    ''' an overwrite question; a name not found locally is added directly. Each insert with a
    ''' non-negative result copies the company database file from the backup folder, named by the
    ''' backup id, to the live folder, named by the id returned from Insertassese.
    ''' </summary>
    Private Function FuncionRestoreDatabase() As Boolean
        Dim PositionAssessee As Integer = 0
        Dim PositionLayer As Integer = 0
        Dim NameAssessee As String = ""
        Dim displayname As String = ""
        Dim CompanyShort As Integer = 0
        Dim login As String = ""
        Dim pass As String = ""
        Dim CompanyCheck As Boolean = False
        Dim LoginCheck As Boolean = False
        Dim DalcInsert As Integer = 0
        objwebEx = BrasatiaException.BrasatiaException.getObject

        If LvwFileToRestore.CheckedItems.Count > 0 Then
            For Each lvw_item As ListViewItem In LvwFileToRestore.CheckedItems
                DALC = New BackupRestore_DALC
                arr_extract.Clear()
                LoginCheck = False
                ' Column 0 is the hidden id; an empty id becomes 0 through the "0" default.
                PositionAssessee = CInt(AppLogger.CleanString(lvw_item.SubItems(0).Text, "0"))
                NameAssessee = lvw_item.SubItems(1).Text
                displayname = lvw_item.SubItems(2).Text
                login = lvw_item.SubItems(3).Text
                pass = lvw_item.SubItems(4).Text
                For Each lvw_iteml As ListViewItem In LvwList.Items
                    If lvw_iteml.SubItems(1).Text.Trim = NameAssessee Then
                        PositionLayer = CInt(AppLogger.CleanString(lvw_iteml.SubItems(0).Text, "0"))
                        LoginCheck = True
                        Exit For
                    End If
                Next

                If LoginCheck Then
                    ' Yes, No or Cancel with No as the default; No and Cancel both go to the Else
                    ' branch, which offers restoring the company as a new entry.
                    Dim dlgResult As DialogResult = MessageBox.Show(MSG_DATA_BASE_RESTORE_2, AppState.DefaultLanguage, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If dlgResult = Windows.Forms.DialogResult.Yes Then
                        Call EditList(PositionAssessee, NameAssessee, displayname, login, pass) ' ให้ก๊อบป็จจุบันทับเก่าเมื่อตอนรับค่ามา
                        ' The matching local company, PositionLayer, is updated first; then the
                        ' queued entities are inserted, and that result names the copied database
                        ' file.
                        DalcInsert = DALC.UpdateDatabase(PositionLayer)
                        DalcInsert = DALC.Insertassese(arr_extract, objwebEx)

                        ' Zero or less (a rolled-back insert) skips the file copy; above zero is used as the new
                        ' company id.
                        If DalcInsert > 0 Then
                            obj_file = New FileSystemObject
                            ' Source is StartupPath, COMPANY_BACKUP_DATABACE_PATCH, the backup id
                            ' and COMPANY_BACKUP_DATABACE_NAME; the destination uses
                            ' COMPANY_DATABACE_PATCH and the new id. The final True overwrites an
                            ' existing file.
                            obj_file.CopyFile(System.Windows.Forms.Application.StartupPath & COMPANY_BACKUP_DATABACE_PATCH & PositionAssessee & COMPANY_BACKUP_DATABACE_NAME, System.Windows.Forms.Application.StartupPath & COMPANY_DATABACE_PATCH & DalcInsert & COMPANY_BACKUP_DATABACE_NAME, True)
                        End If

                    Else
                        dlgResult = MessageBox.Show("ต้องการกู้ข้อมูลเป็นรายการใหม่หรือไม่", AppState.DefaultLanguage, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                        If dlgResult = Windows.Forms.DialogResult.Yes Then
                            ' ลูปเพื่อเอาค่ามาแแทนค่าชื่อเก่า
                            NameAssessee = " Copy of " & NameAssessee
                            Dim ch As Integer = 1
                            ' Up to three names are checked against LvwList. For a company "A": "
                            ' Copy of A", then " Copy of A Copy", then " Copy of A Copy Copy". If
                            ' all three are taken, " Copy of A Copy Copy Copy" is used without a
                            ' check. The leading space is kept in the saved name.
                            Do
                                If Not CheckNameList(NameAssessee) Then
                                    Exit Do
                                End If
                                NameAssessee = NameAssessee & " Copy"
                                ch = ch + 1
                            Loop While ch <= 3
                            Call EditList(PositionAssessee, NameAssessee, displayname, login, pass)
                            DalcInsert = DALC.Insertassese(arr_extract, objwebEx)
                            If DalcInsert > 0 Then
                                obj_file = New FileSystemObject
                                obj_file.CopyFile(System.Windows.Forms.Application.StartupPath & COMPANY_BACKUP_DATABACE_PATCH & PositionAssessee & COMPANY_BACKUP_DATABACE_NAME, System.Windows.Forms.Application.StartupPath & COMPANY_DATABACE_PATCH & DalcInsert & COMPANY_BACKUP_DATABACE_NAME, True)
                            End If
                        End If
                    End If
                Else
                    Call EditList(PositionAssessee, NameAssessee, displayname, login, pass)
                    DalcInsert = DALC.Insertassese(arr_extract, objwebEx)
                    If DalcInsert > 0 Then
                        obj_file = New FileSystemObject
                        obj_file.CopyFile(System.Windows.Forms.Application.StartupPath & COMPANY_BACKUP_DATABACE_PATCH & PositionAssessee & COMPANY_BACKUP_DATABACE_NAME, System.Windows.Forms.Application.StartupPath & COMPANY_DATABACE_PATCH & DalcInsert & COMPANY_BACKUP_DATABACE_NAME, True)
                    End If
                End If
                ' Each row is unchecked once it is handled, including rows the user declined.
                lvw_item.Checked = False
                DALC.Dispose()
            Next
            ' Removes the unpacked folder once all checked rows are done.
            System.IO.Directory.Delete(System.Windows.Forms.Application.StartupPath & CURRENT_PATH, True)
            Call ClearData()
            ' Reloads LvwList. bool_autouse is already True here, so no file dialog opens unless
            ' SendOption has reset it.
            Call FormLode()
            MessageBox.Show(MSG_DATA_BASE_RESTORE, AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Function
#End Region

#Region "Clear List"
    ''' <summary>
    ''' The value passed as companyShortName goes to DisplayName and companyName goes to
    ''' CompanyName, so column 1 becomes the display name and column 2 the company name. Then three
    ''' entities are queued. The AsseesseeLogin entry is queued as the field stands; it takes
    ''' nothing from these arguments.
    ''' </summary>
    Private Sub EditList(ByVal ID As Integer, ByVal companyShortName As String, ByVal companyName As String, ByVal login As String, ByVal pass As String)
        null_comlist.CompanyName = companyName
        null_comlist.DisplayName = companyShortName
        null_comlist.ID = ID
        null_login.LoginName = login
        null_login.LoginPassword = pass
        Call AddCompany()
        Call AddLogin()
        Call AddAssesseeLogin()
    End Sub
#End Region

#Region "Add  Company  To  Collection"
    Private Sub AddCompany()
        Dim index As Integer = arr_extract.Add(null_comlist)
        null_comlist = New W23ACEntity.CompanyList
    End Sub
#End Region

#Region "Add Login To  Collection"
    Private Sub AddLogin()
        Dim index As Integer = arr_extract.Add(null_login)
        null_login = New W23ACEntity.Login
    End Sub
#End Region

#Region "Add  Assessee  Company  To  Collection"
    Private Sub AddAssesseeLogin()
        arr_extract.Add(null_asseelogin)
        null_asseelogin = New W23ACEntity.AsseesseeLogin
    End Sub
#End Region

#Region "KeyDown"
    ''' <summary>
    ''' This works from any focused control because KeyPreview is True on the form.
    ''' </summary>
    Private Sub frm_restoredataBase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            MyBase.Close()
        End If
    End Sub
#End Region

#Region "LvwFileToRestore  Work With   BackgroundWorker1"

    Private Delegate Sub RestoreInvoker()
    ''' <summary>
    ''' DoWork runs on a pool thread, so InvokeRequired is normally True and Invoke runs FormLode on
    ''' the UI thread, where the list views and file dialog must be used. The worker waits until
    ''' Load has returned and the message loop takes the call. Exceptions from FormLode are
    ''' swallowed here.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Me.InvokeRequired Then
                Dim del As New RestoreInvoker(AddressOf FormLode)
                Dim result As Object = Me.Invoke(del)
            Else
                Dim del As New RestoreInvoker(AddressOf FormLode)
                Dim State As IAsyncResult = Me.BeginInvoke(del)
            End If
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Running FormLode through the worker lets Load return before the data is read and the file
    ''' dialog appears.
    ''' </summary>
    Private Sub frm_restoredataBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BackgroundWorker1.RunWorkerAsync()
    End Sub
#End Region

#Region "Form  Button  on Click"

    '#################################################
    '# close Form
    '#################################################
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        MyBase.Close()
    End Sub

    '#################################################
    '#  Open  backup  Restore  data bace
    '#################################################
    Private Sub BtnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackup.Click
        ' At least one backup row must be checked; otherwise a message is shown and nothing
        ' changes.
        If LvwFileToRestore.CheckedItems.Count > 0 Then
            Dim checkreturn As Boolean = FuncionRestoreDatabase()
        Else
            MessageBox.Show(MSG_DATA_DO_NOT_CHANGE_ITEM, AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    '#################################################
    '# Function Find Name Assessee
    '##################################################
    Private Function CheckNameList(ByVal nameassessee As String) As Boolean
        ' Returns True when any local company's full name, trimmed, equals the given name,
        ' trimmed; an empty LvwList gives False.
        Dim Boolcontect As Boolean = False
        For Each lvw_iteml As ListViewItem In LvwList.Items
            If lvw_iteml.SubItems(1).Text.Trim = nameassessee.Trim Then
                Boolcontect = True
                Exit For
            End If
        Next
        Return Boolcontect
    End Function

    '#################################################
    '#  check all row on  listview 
    '#################################################
    Private Sub ChkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAll.CheckedChanged
        ' Sets every backup row to the state of ChkAll. Checking rows one at a time does not
        ' change ChkAll.
        If ChkAll.Checked Then
            For Each lvw_item As ListViewItem In LvwFileToRestore.Items
                lvw_item.Checked = True
            Next
        Else
            For Each lvw_item As ListViewItem In LvwFileToRestore.Items
                lvw_item.Checked = False
            Next
        End If
    End Sub
#End Region

End Class
#End Region
