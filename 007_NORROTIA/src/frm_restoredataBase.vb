Imports System
Imports System.IO
Imports W23ACBLL
Imports W23ACEntity
Imports System.Data.DataTableExtensions
Imports System.Linq
Imports BrasatiaException
Imports System.Data.SqlClient
Imports UtilityClass
Imports RegistrationCommn
Imports Scripting
Imports WebControlCS
Public Class frm_restoredataBase

    ''' <summary>
    ''' File picker created fresh by LoadFile each time it runs; it offers the server's .cda backups, zip and wxp files and
    ''' starts in the user's Documents folder.
    ''' </summary>
    Private VhFileDialog As OpenFileDialog
    ''' <summary>
    ''' Local business object. LoadCompany creates it and disposes it after reading the list.
    ''' RestoreData makes a new one for each checked row, and RstData writes into whichever instance
    ''' is current, so one must be assigned before RstData runs.
    ''' </summary>
    Private VhlBackUp_BLL As BackUp_BLL
    ''' <summary>
    ''' Companies already present; LoadList shows the rows of its first table in lvw_list.
    ''' </summary>
    Dim VhtblCompany As DataSet
    ''' <summary>
    ''' Path of the chosen backup, copied from txt_path by LoadFile. It is therefore whatever the
    ''' text box holds, which may be an earlier or typed path if the dialog was cancelled.
    ''' </summary>
    Dim VhPath As String
    ''' <summary>
    ''' VhTempsetBackUP holds the assessee and login tables read from the extracted folder;
    ''' VhTempSetRestore holds the backup's Assessee.xml (comp_id, CompanyID) when it contains it.
    ''' </summary>
    Dim VhTempsetBackUP, VhTempSetRestore As DataSet
    Private VhFileSystemObject As FileSystemObject
    Dim VhBrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Guard that lets LoadCompany open the file dialog and extract only on its first run after
    ''' SendOption sets it to False. Later calls, such as the one after a restore, only refresh the
    ''' company list.
    ''' </summary>
    Dim _key_press As Boolean
    ''' <summary>
    ''' Server-side business object, used only when drpath is set; RestoreData creates it per
    ''' company before RstData_server fills it.
    ''' </summary>
    Private _OB_Backup_Restore_DA As Backup_Restore_BLL
    ''' <summary>
    ''' Scales the form to 70% in both directions, then applies the app theme and button style. Any
    ''' error from the button style is ignored. It resets _key_press so the next load asks for a
    ''' backup file.
    ''' </summary>
    Public Sub SendOption()
        Dim frms As New FormResizer.FormResizer
        frms.ResizeForm(Me, 0.7, 0.7)
        Dim ThmSet As New FormResizer.SetTheem
        ThmSet.ApplyTheme(Me, AppTheme)
        ThmSet = Nothing

        Try
            Dim Sels As New FormResizer.SetButton
            Sels.SetButtonStyle(Me, AppButtonStyle)
            Sels = Nothing
        Catch ex As Exception

        End Try
        _key_press = False
    End Sub

    ''' <summary>
    ''' Reads the current company list, then fills lvw_list. On the first run only, it asks for a
    ''' backup and lists its contents, so lvw_list is filled before any matching against it happens.
    ''' </summary>
    Private Sub LoadCompany()
        VhlBackUp_BLL = New BackUp_BLL()
        VhtblCompany = VhlBackUp_BLL.GetDataCompanyList()
        VhlBackUp_BLL.Dispose()
        LoadList()
        If _key_press = False Then
            LoadFile()
            _key_press = True
            ' If the dialog was cancelled and the text box is empty, nothing is extracted and the
            ' restore list stays empty.
            If VhPath.Trim.Length > 0 Then
                ExtractBackup()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds lvw_list with the ID in the zero-width first column, then the display name and the
    ''' company name. RestoreData and Chk_Dispay_Name match on column 1, the display name. If no
    ''' data set was loaded, the old items are left in place.
    ''' </summary>
    Private Sub LoadList()
        If Not VhtblCompany Is Nothing Then
            lvw_list.Items.Clear()
            If VhtblCompany.Tables(0).Rows.Count > 0 Then
                For Each VhrwCompanyList As DataRow In VhtblCompany.Tables(0).Rows
                    Dim ltmCompanyList As ListViewItem = lvw_list.Items.Add(VhModule.VhNullConv(VhrwCompanyList(clCompanycompanyid)))
                    ltmCompanyList.SubItems.Add(VhModule.VhNullConv(VhrwCompanyList(clCompanyDisplayName)))
                    ' Unlike the other two columns, this value is added without the null
                    ' conversion.
                    ltmCompanyList.SubItems.Add(VhrwCompanyList("Company Name"))
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' KeyPreview is on in the designer, so Escape closes the form even when a list or text box has
    ''' focus.
    ''' </summary>
    Private Sub frm_restoredataBase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' DoWork runs on a pool thread, so InvokeRequired is normally true. Invoke then runs
    ''' LoadCompany, with its dialogs and list updates, on the UI thread and blocks the worker until
    ''' it returns. Any exception from the marshalled call is swallowed here.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try
            If Me.InvokeRequired Then
                Me.Invoke(New Updater(AddressOf LoadCompany))
            Else
                Dim result As IAsyncResult = BeginInvoke(New Updater(AddressOf LoadCompany))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frm_restoredataBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Loading is started through the worker after the form is maximised, so the form is shown
        ' before the file dialog appears.
        Me.BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Restore runs only when at least one backup row is checked; its Boolean result is not used.
    ''' </summary>
    Private Sub btn_Backup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Backup.Click
        If lvw_filetorestore.CheckedItems.Count > 0 Then
            Dim _sts As Boolean = RestoreData()
        Else
            MessageBox.Show("Select One or more file to Restore", MessagePrompt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Handles each checked backup row in turn. If the display name already exists, the user can
    ''' overwrite it (Yes) or add a copy (No, then Yes). Rows with a new name are inserted locally.
    ''' On the server path, any failure shows a message and leaves the function at once, so later
    ''' rows stay checked, the extract folder stays and the lists are not refreshed. No result is
    ''' ever assigned, so the function returns False.
    ''' </summary>
    Private Function RestoreData() As Boolean

        Dim Vh_Assesseeid As Integer
        Dim VhDisplayName, vhCompanyName As String
        Dim ID, NewID As Integer
        Vh_Assesseeid = 0
        VhDisplayName = String.Empty
        vhCompanyName = String.Empty
        ID = 0
        NewID = 0
        Dim vh_password As String = ""
        Dim logid As String = ""
        Dim shwmsg, trns As Boolean
        shwmsg = False
        trns = CByte(vblnFalse)
        ' One shared exception object is passed to every insert call below.
        VhBrasatiaException = BrasatiaException.BrasatiaException.getObject()
        If lvw_filetorestore.CheckedItems.Count > 0 Then

            For Each itms As ListViewItem In lvw_filetorestore.CheckedItems
                ' Fresh local business object for this row; RstData fills its company and login
                ' data.
                VhlBackUp_BLL = New BackUp_BLL()
                ' Backup columns are 0 ID, 1 display name, 2 company name, 3 login name and 4
                ' password. Column 3 lands in vh_password and column 4 in logid, and they are
                ' passed in that order into RstData's loginName and loginPassword.
                ID = VhModule.VhNullConv(itms.SubItems(0).Text, "Integer")
                VhDisplayName = itms.SubItems(1).Text
                vhCompanyName = itms.SubItems(2).Text
                vh_password = itms.SubItems(3).Text
                logid = itms.SubItems(4).Text
                trns = False
                ' The existing name is trimmed, the backup name is not. The first match supplies
                ' NewID, the ID of the company to update.
                For Each vhlv As ListViewItem In lvw_list.Items
                    If vhlv.SubItems(1).Text.Trim = VhDisplayName Then
                        NewID = VhModule.VhNullConv(vhlv.SubItems(0).Text, "Integer")
                        trns = True
                        Exit For
                    End If
                Next
                If trns = True Then
                    ' No is the default button, so pressing Enter does not overwrite.
                    Dim DLGrslt As DialogResult = MessageBox.Show("Assessee Company is already register " + vbCrLf + "Do you want to Edit ! ", MessagePrompt, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                    If DLGrslt = Windows.Forms.DialogResult.Yes Then
                        ' drpath decides the storage: False copies data files in the application
                        ' folder, True uploads them through Backup_Restore_BLL.
                        If Not drpath Then
                            RstData(ID, VhDisplayName, vhCompanyName, vh_password, logid)
                            ' UpdateDatabase_Assessee's return value is replaced by the next call,
                            ' so only InsertAssesse's result decides whether the data file is
                            ' copied.
                            Vh_Assesseeid = VhlBackUp_BLL.UpdateDatabase_Assessee(NewID)
                            Vh_Assesseeid = VhlBackUp_BLL.InsertAssesse(VhBrasatiaException)
                            If Vh_Assesseeid > 0 Then
                                VhFileSystemObject = New FileSystemObject()
                                ' The data file is renamed from the backup ID to the new ID,
                                ' overwriting any existing file. For example, ID 5 inserted as 12
                                ' copies the backup's 5.mdb to 12.mdb in the startup folder.
                                VhFileSystemObject.CopyFile(Application.StartupPath & "\backup_Company\" & ID & ".mdb", Application.StartupPath & "\" & Vh_Assesseeid & ".mdb", True)
                            End If
                        Else

                            Dim bytep() As Byte = Nothing
                            Try
                                If System.IO.File.Exists(Application.StartupPath & "\" & ID & ".xbrl") Then

                                    Dim filep As System.IO.BinaryReader
                                    ' Reads the whole data file into memory. A file longer than
                                    ' Int32.MaxValue bytes makes Convert.ToInt32 throw, and the
                                    ' empty Catch below then skips this row without a message.
                                    filep = New System.IO.BinaryReader(File.Open(Application.StartupPath & "\" & ID & ".xbrl", FileMode.Open, FileAccess.Read))
                                    filep.BaseStream.Position = 0
                                    bytep = filep.ReadBytes(Convert.ToInt32(filep.BaseStream.Length))
                                    filep.Close()
                                    filep = Nothing
                                    GC.Collect()
                                    GC.WaitForPendingFinalizers()
                                    If Not bytep Is Nothing Then
                                        If bytep.Length > 0 Then
                                            _OB_Backup_Restore_DA = New Backup_Restore_BLL
                                            ' Records are added only after the bytes are stored on
                                            ' the server under the name "\ID.xbrl".
                                            If _OB_Backup_Restore_DA.TransferBytedatatoServer(bytep, "\" & ID & ".xbrl") = True Then

                                                RstData_server(ID, VhDisplayName, vhCompanyName, vh_password, logid)
                                                ' The assessee is inserted only if the update
                                                ' reports at least one affected item. Otherwise
                                                ' nothing is inserted and no message is shown.
                                                If _OB_Backup_Restore_DA.UpdateDatabase_Assessee(NewID) > 0 Then
                                                    Dim bln_stat As Boolean = _OB_Backup_Restore_DA.InsertDbAssesse(VhBrasatiaException)
                                                    If bln_stat = False Then
                                                        MessageBox.Show("The data can't be restore ", MessagePrompt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                        Exit Function
                                                    End If
                                                End If
                                                _OB_Backup_Restore_DA = Nothing
                                            Else
                                                MessageBox.Show("The data can't be restore ", MessagePrompt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                Exit Function
                                            End If

                                        Else
                                            MessageBox.Show("The data can't be restore ", MessagePrompt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            Exit Function
                                        End If

                                    Else
                                        MessageBox.Show("The data can't be restore ", MessagePrompt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit Function
                                    End If

                                Else
                                    MessageBox.Show("The data can't be restore ", MessagePrompt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Function

                                End If
                            Catch ex As Exception

                            End Try

                        End If
                    Else

                        ' This path keeps the existing company and restores the backup under a new
                        ' display name.
                        DLGrslt = MessageBox.Show("Do you want to create new Assessee Company ! ", MessagePrompt, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                        If DLGrslt = Windows.Forms.DialogResult.Yes Then
                            ' The name gets a "Copy of " prefix. Then, up to 21 times, the loop
                            ' stops at the first name Chk_Dispay_Name does not find, and otherwise
                            ' appends a space and checks again. If all 21 checks find the name,
                            ' the last form is used.
                            VhDisplayName = "Copy of " + VhDisplayName
                            For r As Integer = 0 To 20
                                If Not Chk_Dispay_Name(VhDisplayName) Then
                                    Exit For
                                End If
                                VhDisplayName = VhDisplayName + " "
                            Next
                            ' Same local or server split as the overwrite branch, except that no
                            ' existing company is updated first.
                            If Not drpath Then
                                RstData(ID, VhDisplayName, vhCompanyName, vh_password, logid)
                                Vh_Assesseeid = VhlBackUp_BLL.InsertAssesse(VhBrasatiaException)
                                If Vh_Assesseeid > 0 Then
                                    VhFileSystemObject = New FileSystemObject()
                                    VhFileSystemObject.CopyFile(Application.StartupPath & "\backup_Company\" & ID & ".mdb", Application.StartupPath & "\" & Vh_Assesseeid & ".mdb", True)
                                End If
                            Else

                                Dim bytep() As Byte = Nothing
                                Try
                                    If System.IO.File.Exists(Application.StartupPath & "\" & ID & ".xbrl") Then

                                        Dim filep As System.IO.BinaryReader
                                        filep = New System.IO.BinaryReader(File.Open(Application.StartupPath & "\" & ID & ".xbrl", FileMode.Open, FileAccess.Read))
                                        filep.BaseStream.Position = 0
                                        bytep = filep.ReadBytes(Convert.ToInt32(filep.BaseStream.Length))
                                        filep.Close()
                                        filep = Nothing
                                        GC.Collect()
                                        GC.WaitForPendingFinalizers()
                                        If Not bytep Is Nothing Then
                                            If bytep.Length > 0 Then
                                                _OB_Backup_Restore_DA = New Backup_Restore_BLL
                                                If _OB_Backup_Restore_DA.TransferBytedatatoServer(bytep, "\" & ID & ".xbrl") = True Then

                                                    RstData_server(ID, VhDisplayName, vhCompanyName, vh_password, logid)
                                                    ' Unlike the overwrite branch, the server insert
                                                    ' runs directly, with no UpdateDatabase_Assessee
                                                    ' call before it.
                                                    Dim bln_stat As Boolean = _OB_Backup_Restore_DA.InsertDbAssesse(VhBrasatiaException)
                                                    _OB_Backup_Restore_DA = Nothing
                                                    If bln_stat = False Then

                                                        MessageBox.Show("The data can't be restore ", MessagePrompt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                        Exit Function
                                                    End If

                                                Else
                                                    MessageBox.Show("The data can't be restore ", MessagePrompt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                    Exit Function
                                                End If

                                            Else
                                                MessageBox.Show("The data can't be restore ", MessagePrompt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                Exit Function
                                            End If

                                        Else
                                            MessageBox.Show("The data can't be restore ", MessagePrompt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            Exit Function
                                        End If

                                    Else
                                        MessageBox.Show("The data can't be restore ", MessagePrompt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit Function

                                    End If
                                Catch ex As Exception

                                End Try

                            End If
                        End If
                    End If
                Else


                    ' A name not yet present is always inserted through the local business object,
                    ' whatever drpath holds.
                    RstData(ID, VhDisplayName, vhCompanyName, vh_password, logid)
                    Vh_Assesseeid = VhlBackUp_BLL.InsertAssesse(VhBrasatiaException)
                    If Vh_Assesseeid > 0 Then
                        VhFileSystemObject = New FileSystemObject()
                        VhFileSystemObject.CopyFile(Application.StartupPath & "\backup_Company\" & ID & ".mdb", Application.StartupPath & "\" & Vh_Assesseeid & ".mdb", True)
                    End If

                End If

                ' Clears the check once the row has been handled.
                itms.Checked = False
            Next
            ' Reached only when every checked row finished without an early exit. It removes the
            ' extraction folder, empties the restore list and path, and reloads the company list
            ' without a dialog, because _key_press is already True.
            Directory.Delete(Application.StartupPath + "\Restore_Company", True)
            Clear_data()
            LoadCompany()

            MessageBox.Show("Data restore Setup. ", MessagePrompt, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Function

    Private Sub RstData_server(ByVal companyId As Integer, ByVal displayName As String, ByVal companyName As String, ByVal loginName As String, ByVal loginPassword As String)
        'insert information into main database in server assessee table and login table
        _OB_Backup_Restore_DA.Data_CompanyList.CompanyName = companyName
        ' Must be called after _OB_Backup_Restore_DA is assigned. The three Add calls run in
        ' order: assessee, then login, then the link between them, which relies on the two records
        ' before it.
        _OB_Backup_Restore_DA.Data_CompanyList.DisplayName = displayName
        _OB_Backup_Restore_DA.Data_CompanyList.ID = companyId
        _OB_Backup_Restore_DA.Data_Login.LoginName = loginName
        _OB_Backup_Restore_DA.Data_Login.LoginPassword = loginPassword
        _OB_Backup_Restore_DA.AddAssessee()
        _OB_Backup_Restore_DA.AddLogin()
        _OB_Backup_Restore_DA.AddAsseesseeLogin()
    End Sub

    ''' <summary>
    ''' Local counterpart of RstData_server: it fills VhlBackUp_BLL's company and login data, then
    ''' adds the assessee, the login and their link, in that order.
    ''' </summary>
    Private Sub RstData(ByVal companyId As Integer, ByVal displayName As String, ByVal companyName As String, ByVal loginName As String, ByVal loginPassword As String)
        VhlBackUp_BLL.Data_CompanyList.CompanyName = companyName
        VhlBackUp_BLL.Data_CompanyList.DisplayName = displayName
        VhlBackUp_BLL.Data_CompanyList.ID = companyId
        VhlBackUp_BLL.Data_Login.LoginName = loginName
        VhlBackUp_BLL.Data_Login.LoginPassword = loginPassword
        VhlBackUp_BLL.AddAssessee()
        VhlBackUp_BLL.AddLogin()
        VhlBackUp_BLL.AddAsseesseeLogin()
    End Sub

    ''' <summary>
    ''' A cancelled dialog leaves txt_path unchanged, and VhPath is still read from it, so a
    ''' previous or hand-typed path is kept.
    ''' </summary>
    Private Sub LoadFile()
        VhFileDialog = New OpenFileDialog()
        VhFileDialog.Title = "Select Import File"
        VhFileDialog.Filter = "Backup Files (*.cda)|*.cda|Zip File (*.zip)|*.zip| wxp files (*.wxp)|*.wxp"
        VhFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        If VhFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txt_path.Text = VhFileDialog.FileName
        End If
        VhPath = txt_path.Text
    End Sub

    ''' <summary>
    ''' Recreates an empty Restore_Company folder and makes sure backup_Company exists. Existing
    ''' files in backup_Company are not removed, so earlier extractions can remain. It copies the
    ''' chosen file to Restore_Company.zip and unzips it into backup_Company. It then fills the
    ''' restore list from one of two layouts. Any exception ends the fill silently, leaving the rows
    ''' added so far.
    ''' </summary>
    Private Sub ExtractBackup()
        Dim _ArraList As New ArrayList
        VhTempsetBackUP = New DataSet
        VhTempSetRestore = New DataSet
        Try


            ' The folder is rebuilt each time so RestoreData's final Directory.Delete finds it.
            If System.IO.Directory.Exists(Application.StartupPath + "\Restore_Company") Then
                Directory.Delete(Application.StartupPath + "\Restore_Company", True)
                Dim DirInfo As DirectoryInfo = Directory.CreateDirectory(Application.StartupPath + "\Restore_Company")
            Else
                Dim DirInfo As DirectoryInfo = Directory.CreateDirectory(Application.StartupPath + "\Restore_Company")
            End If

            Dim info As DirectoryInfo = Directory.CreateDirectory(Application.StartupPath + "\backup_Company")
            ''copy file
            Try
                ' A failed copy only shows the error; unzipping still runs on whatever
                ' Restore_Company.zip already exists.
                File.Copy(VhPath, Application.StartupPath + "\Restore_Company.zip", True)
            Catch e As Exception
                MessageBox.Show(e.Message)
            End Try

            Dim _zip As New ClsZip32()
            _zip.DecompressZipSell32(Application.StartupPath + "\Restore_Company.zip", Application.StartupPath + "\backup_Company")
            _zip = Nothing

            ' Layout with Assessee.xml (the server's backup): company IDs come from Assessee.xml, and
            ' names from the matching row of the backup database's Company table.
            If File.Exists(Application.StartupPath + "\backup_Company\" + "Assessee.xml") Then
                VhTempsetBackUP = VhlBackUp_BLL.GetTempDataAssessee(Application.StartupPath + "\backup_Company\Organisation.mdb")
                If File.Exists(Application.StartupPath + "\backup_Company\" + "Assessee.xml") Then
                    VhTempSetRestore.ReadXml(Application.StartupPath + "\backup_Company\" + "Assessee.xml")
                    If Not VhTempsetBackUP Is Nothing Then
                        If Not VhTempSetRestore Is Nothing Then
                            lvw_filetorestore.Items.Clear()
                            For Each vhrw As DataRow In VhTempSetRestore.Tables(0).Rows
                                ' The filter expression is built by string concatenation. Only the
                                ' first matching row is used, and an empty match throws into the
                                ' outer Catch.
                                Dim VhrName As DataRow() = VhTempsetBackUP.Tables("Company").Select("A23AC_ID_COMPANY=" & vhrw.Item("companyid"))
                                Dim vhlvcompany As ListViewItem = lvw_filetorestore.Items.Add(VhModule.VhNullConv(vhrw(clCompanycompanyid)))
                                vhlvcompany.SubItems.Add(VhModule.VhNullConv(VhrName(0)(clCompanyDisplayName)))
                                vhlvcompany.SubItems.Add(VhModule.VhNullConv(VhrName(0)(clCompanyName), "Text"))
                                ' The login is found by the login ID stored on the assessee row,
                                ' converted to an integer.
                                Dim _loginname As DataRow() = VhTempsetBackUP.Tables("login").Select(clLoginLoginId & "=" & VhModule.VhNullConv(VhrName(0)(cllogin_id), "Integer"))
                                ' Without a matching login, the row keeps only three columns: ID,
                                ' display name and company name.
                                If _loginname.Length > 0 Then
                                    vhlvcompany.SubItems.Add(VhModule.VhNullConv(_loginname(0)(cllogname)))
                                    vhlvcompany.SubItems.Add(VhModule.VhNullConv(_loginname(0)(clLogpassowrd)))
                                End If
                            Next

                        End If
                    End If
                End If
            Else
                ' Layout without Assessee.xml: each row of the first table returned is listed
                ' directly, using its own BLL instance, released afterwards.
                VhlBackUp_BLL = New BackUp_BLL()
                VhTempsetBackUP = VhlBackUp_BLL.GetTempDataAssessee(Application.StartupPath + "\backup_Company\Organisation.mdb")
                VhlBackUp_BLL = Nothing
                lvw_filetorestore.Items.Clear()
                If Not VhTempsetBackUP Is Nothing Then
                    If VhTempsetBackUP.Tables(0).Rows.Count > 0 Then

                        For Each VhrName As DataRow In VhTempsetBackUP.Tables(0).Rows
                            Dim vhlvcompany As ListViewItem = lvw_filetorestore.Items.Add(VhModule.VhNullConv(VhrName(clCompanycompanyid)))
                            vhlvcompany.SubItems.Add(VhModule.VhNullConv(VhrName(clCompanyDisplayName)))
                            vhlvcompany.SubItems.Add(VhModule.VhNullConv(VhrName(clCompanyName), "Text"))
                            Dim _loginname As DataRow() = VhTempsetBackUP.Tables("login").Select(clLoginLoginId & "=" & VhModule.VhNullConv(VhrName(cllogin_id), "Integer"))
                            If _loginname.Length > 0 Then
                                vhlvcompany.SubItems.Add(VhModule.VhNullConv(_loginname(0)(cllogname)))
                                vhlvcompany.SubItems.Add(VhModule.VhNullConv(_loginname(0)(clLogpassowrd)))
                            End If
                        Next
                    End If
                End If
            End If

            ' Drops the temporary tables once the list is built; VhTempSetRestore is kept until
            ' the next extraction.
            VhTempsetBackUP = Nothing
        Catch ex As Exception
        End Try
    End Sub
#Region "Clear_control"
    ''' <summary>
    ''' Resets the restore list and path after a restore; the company list is refreshed separately
    ''' by LoadCompany.
    ''' </summary>
    Private Sub Clear_data()
        lvw_filetorestore.Items.Clear()
        txt_path.Text = ""
    End Sub
#End Region

    ''' <summary>
    ''' Returns True when any existing company's display name equals vhValue, with both sides
    ''' trimmed. An empty company list gives False.
    ''' </summary>
    Private Function Chk_Dispay_Name(ByVal vhValue As String) As Boolean
        Chk_Dispay_Name = False
        For Each vhlvtm As ListViewItem In lvw_list.Items
            If vhlvtm.SubItems(1).Text.Trim = vhValue.Trim Then
                Chk_Dispay_Name = True
                Exit Function
            End If
        Next
    End Function
    ''' <summary>
    ''' Browse repeats the dialog and extraction at any time. It skips extraction when no path is
    ''' set, which leaves the old rows listed.
    ''' </summary>
    Private Sub btn_brows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_brows.Click
        LoadFile()
        If VhPath.Trim.Length > 0 Then
            ExtractBackup()
        End If
    End Sub

    ''' <summary>
    ''' Sets every restore row to the box's state. Checking rows by hand does not update chk_all.
    ''' </summary>
    Private Sub chk_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_all.CheckedChanged
        Dim clitem As ListViewItem
        If chk_all.Checked = True Then
            For Each clitem In lvw_filetorestore.Items
                clitem.Checked = True
            Next
        Else
            For Each clitem In lvw_filetorestore.Items
                clitem.Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Parameterless delegate matching LoadCompany, so the worker can marshal it to the UI thread.
    ''' </summary>
    Private Delegate Sub Updater()
End Class
