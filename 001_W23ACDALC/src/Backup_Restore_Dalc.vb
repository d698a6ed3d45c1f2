Imports W23ACEntity
Imports System.Data.OleDb
Imports System.IO
Imports System.Windows.Forms
Imports BrasatiaException
<Serializable()> _
Public Class Backup_Restore_Dalc
    Inherits MarshalByRefObject
    Implements IDisposable

#Region "Private Member"
    ''' <summary>
    ''' Holds the Value of the most recently enumerated Hashtable entry in Get_Backupzip. After the
    ''' loop it names the file copied to companyID\01.mdb, so it carries state from the loop to that
    ''' copy.
    ''' </summary>
    Dim filename As String
    ''' <summary>
    ''' Points at the caller's exception object during DBInsertassese, so the Finally block can read
    ''' the status message that the insert steps wrote to it.
    ''' </summary>
    Dim webex As BrasatiaException.BrasatiaException
#End Region
#Region "Constructor/Destructor"
    Public Sub New()
        ' Sets up the Access connection for DatabaseSetup.DBPath at construction. Every method
        ' later opens a ConClass built from the same DatabaseSetup.DBOrganisation value.
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, W23ACIC.Constants.dbProvider, W23ACIC.Constants.Password, DatabaseSetup.DBOrganisation)
    End Sub
#End Region
#Region "Destructor"
    Private disposedValue As Boolean        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Nothing is released here. Only the flag changes, so repeated Dispose calls have no
        ' further effect.
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region
#Region "Public Function"
    ''' <summary>
    ''' Expects ht to map company keys to stored values. Each key with a matching &lt;key&gt;.MDB
    ''' beside the executable is copied into Temp and recorded as a CompanyDB element in
    ''' companyID\Backup_Restore.xml. The companyID folder is then zipped into Temp\backup.zip.
    ''' Failures are reported through ErrMsg rather than thrown.
    ''' </summary>
    Public Function Get_Backupzip(ByVal ht As Hashtable, ByRef ErrMsg As String) As Boolean
        Dim Sucesscopy As Boolean = False
        Try
            Dim str As New System.Text.StringBuilder
            'Create public foldername Temp
            If Directory.Exists(Application.StartupPath & "\Temp") = True Then
                ' Directory.Delete with recursive False removes Temp only when it is empty. A
                ' non-empty Temp throws, and the outer Catch puts the message in ErrMsg, skipping
                ' the whole backup.
                Directory.Delete(Application.StartupPath & "\Temp", False)
                Dim dir As DirectoryInfo = Directory.CreateDirectory(Application.StartupPath & "\Temp")
            Else
                Dim dir As DirectoryInfo = Directory.CreateDirectory(Application.StartupPath & "\Temp")
            End If
            'Create public foderName companyID
            Dim dir1 As DirectoryInfo = Directory.CreateDirectory(Application.StartupPath & "\companyID")
            Try
                str.Append("<doc>")
                ' Hashtable enumeration order is not defined, so the XML element order and the
                ' entry left in filename depend on the table's internal layout.
                For Each de As DictionaryEntry In ht
                    Me.filename = CStr(de.Value)
                    ' Keys without a file are skipped silently. For key "5" the check is
                    ' StartupPath\5.MDB, and that file is copied to Temp\5.MDB. File.Copy without
                    ' overwrite throws if the target already exists, which ends the loop in the
                    ' inner Catch.
                    If File.Exists(Application.StartupPath & "\" + CStr(de.Key) & ".MDB") Then

                        str.Append("<CompanyDB>")
                        File.Copy(Application.StartupPath & "\" + CStr(de.Key) & ".MDB", Application.StartupPath & "\Temp\" & CStr(de.Key) & ".MDB")
                        str.Append("<ID>" & CStr(de.Key) & "</ID>")
                        ' The Path element holds the value lower-cased, e.g. "C:\Data\ABC" is
                        ' stored as "c:\data\abc".
                        str.Append("<Path>" & CStr(de.Value).ToLower & "</Path>")
                        str.Append("</CompanyDB>")
                    End If
                Next
                str.Append("</doc>")
                File.WriteAllText(Application.StartupPath & "\companyID\Backup_Restore.xml", str.ToString)
                ' Builds the source name from the value left in filename by the last loop pass
                ' plus ".mdb". An empty ht leaves filename as an earlier call set it. There is no
                ' overwrite, so an existing companyID\01.mdb makes this throw into the inner
                ' Catch.
                File.Copy(Application.StartupPath & "\Temp\" & filename & ".mdb", Application.StartupPath & "\companyID\01.mdb")


            Catch ex As Exception
                Sucesscopy = False
                ErrMsg = ex.Message
            End Try
            ' Reached even when the inner Try failed, so folder.txt is written to Temp before
            ' zipping whenever the outer Try gets this far.
            File.WriteAllText(Application.StartupPath & "\Temp\" & "folder.txt", "this is only for house keeping purpose,please don't delete it to take incrimental backup")
            Dim oZip As New WebControlCS.ClsZip32
            Try
                ' Zips the companyID folder (the XML and 01.mdb), not Temp. The archive lands in
                ' Temp, where Get_Dbbackupzip reads it.
                oZip.CompressFolderSell32(Application.StartupPath & "\companyID", Application.StartupPath & "\Temp\backup.zip")
            Catch ex As Exception
                Sucesscopy = False
                ErrMsg = ex.Message
            End Try
            oZip = Nothing
            str = Nothing
        Catch ex As Exception
            ErrMsg = ex.Message
            Sucesscopy = False
        End Try
        Return Sucesscopy
    End Function
    ''' <summary>
    ''' Reads Temp\backup.zip, as produced by Get_Backupzip, into memory. Returns Nothing when the
    ''' file is missing, on platforms other than Win32NT, or after an exception; ErrMsg carries the
    ''' reason when one is set.
    ''' </summary>
    Public Function Get_Dbbackupzip(ByRef Success As Boolean, ByRef ErrMsg As String) As Byte()
        Dim iReturnBytes As Byte() = Nothing
        Try
            Success = False
            If File.Exists(Application.StartupPath & "\Temp\backup.zip") = True Then
                Dim iBinaryReader As BinaryReader                                           ' BinaryReader object
                ' Only the Win32NT branch reads the file. The other cases are empty, which leaves
                ' iReturnBytes Nothing and Success False.
                Select Case System.Environment.OSVersion.Platform
                    Case System.PlatformID.Win32S, System.PlatformID.Win32Windows
                    Case System.PlatformID.Win32NT
                        iBinaryReader = New BinaryReader(System.IO.File.Open(Application.StartupPath & "\Temp\backup.zip", FileMode.Open, FileAccess.Read))
                        iBinaryReader.BaseStream.Position = 0
                        ' Reads the whole file in one call. Convert.ToInt32 throws
                        ' OverflowException for a file longer than Int32.MaxValue bytes, and the
                        ' Catch turns that into ErrMsg.
                        iReturnBytes = iBinaryReader.ReadBytes(Convert.ToInt32(iBinaryReader.BaseStream.Length))
                        iBinaryReader.Close()                                                       ' Close the BinaryReader
                        iBinaryReader = Nothing
                        System.GC.Collect()
                        System.GC.WaitForPendingFinalizers()
                        If Not iReturnBytes Is Nothing Then
                            If iReturnBytes.Length = 0 Then
                                Success = True
                                ErrMsg = "No Errors"
                            Else
                                Success = False
                                ErrMsg = "No Errors"
                            End If
                        End If
                    Case System.PlatformID.WinCE
                    Case System.PlatformID.MacOSX
                    Case Else
                        ' Either IOS OR Mac OS X OR Unix /Linux
                End Select
            Else
                Success = False
                ErrMsg = "File Backup.zip is not found in temp folder."
            End If
        Catch ex As Exception
            Success = False
            ErrMsg = ex.Message
        End Try
        Return iReturnBytes
    End Function

    ''' <summary>
    ''' Writes bbData under the name dbfilename inside the RestoredPath folder beside the
    ''' executable, replacing any file of that name. Nothing is written when bbData is Nothing, when
    ''' the resolved name falls outside that folder, or on platforms other than Win32NT.
    ''' </summary>
    Public Function TransferBytedatatoServer(ByVal bbData() As Byte, ByVal dbfilename As String) As Boolean
        Dim bSuccess As Boolean = False
        If NOT bbData Is Nothing Then
            Try
                If Not System.IO.Directory.Exists(Application.StartupPath & "\RestoredPath") Then
                    Dim dir As DirectoryInfo = Directory.CreateDirectory(Application.StartupPath & "\RestoredPath")
                End If
                ' GetFullPath resolves ".." segments, so the folder and the target are compared in
                ' absolute form.
                Dim restoreDir As String = System.IO.Path.GetFullPath(Application.StartupPath & "\RestoredPath")
                Dim targetFile As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(restoreDir, dbfilename))
                ' The target must begin with the folder plus a trailing separator. For example,
                ' "..\x.mdb" resolves to StartupPath\x.mdb, and an absolute dbfilename makes
                ' Path.Combine discard restoreDir; both fail this test and return without writing.
                ' Case is ignored, as in Windows paths.
                If Not targetFile.StartsWith(restoreDir.TrimEnd(System.IO.Path.DirectorySeparatorChar) & System.IO.Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase) Then
                    Return bSuccess
                End If
                If System.IO.File.Exists(targetFile) Then
                    System.IO.File.Delete(targetFile)
                End If
                Dim iBinaryWriter As BinaryWriter
                ' As in Get_Dbbackupzip, only Win32NT writes; the other branches leave the target
                ' absent.
                Select Case System.Environment.OSVersion.Platform
                    Case System.PlatformID.Win32S, System.PlatformID.Win32Windows
                    Case System.PlatformID.Win32NT
                        iBinaryWriter = New BinaryWriter(System.IO.File.Open(targetFile, FileMode.Create, FileAccess.Write))
                        iBinaryWriter.Write(bbData)                       ' Write the bytes in iData array 
                        iBinaryWriter.Close()                                                   ' Close the iBinaryWriter
                        iBinaryWriter = Nothing
                        iBinaryWriter = Nothing
                        ' Setting Normal clears every other attribute on the written file, such as
                        ' ReadOnly or Hidden.
                        System.IO.File.SetAttributes(targetFile, FileAttributes.Normal)
                    Case System.PlatformID.WinCE
                    Case System.PlatformID.MacOSX
                    Case Else
                End Select
            Catch ex As Exception
                ' Exceptions from creating the folder, deleting the old file or writing are
                ' swallowed, so the caller sees only the Boolean.
                bSuccess = False
            End Try
        End If
        Return bSuccess
    End Function
    ''' <summary>
    ''' alist_Assessee must hold a CompanyList at index 0, a Login at 1 and an AsseesseeLogin at 2.
    ''' The three inserts run in one transaction and are chained by the IDs the database assigns.
    ''' The outcome is reported through webexeption.Message: Err_1 after the last insert succeeds,
    ''' Err_5 on the failures handled here.
    ''' </summary>
    Public Function DBInsertassese(ByVal alist_Assessee As ArrayList, ByRef webexeption As BrasatiaException.BrasatiaException) As Boolean
        Dim Id As Integer
        Dim constr As New ConClass(DatabaseSetup.DBOrganisation)
        Dim cmd As OleDbCommand
        Dim retid As Integer
        Dim RetBool As Boolean = False
        Dim refuid As Int32
        Try
            ' The object belongs to the caller, so messages set through the field reach the caller
            ' as well as the Finally block.
            Me.webex = webexeption
            If (constr.Open()) Then
                ' Returning here still runs Finally, which sees Err_5, rolls back and closes the
                ' connection.
                If NOT constr.BeginTransaction Then
                    webex.Message = W23ACIC.CommonMessages.Err_5
                    Return RetBool
                End If
                Dim company As W23ACEntity.CompanyList
                Dim login As W23ACEntity.Login
                Dim loginasse As W23ACEntity.AsseesseeLogin
                ' ArrayList items are Object and are converted implicitly, so a wrong type at an
                ' index throws InvalidCastException into the Catch.
                company = alist_Assessee(0)
                refuid = company.ID
                cmd = New OleDbCommand
                ' The company's database must already sit in companyID under the ID it had in the
                ' backup, e.g. companyID\3.mdb for ID 3.
                If System.IO.File.Exists(Application.StartupPath & "\companyID\" & refuid & ".mdb") Then
                    If DatabaseSetup.GetInsertQuery(company, cmd, "Company") Then
                        retid = constr.ExecuteNonQuery(cmd)
                        If retid > 0 Then  ' Query Return id 
                            ' The newly assigned Company ID is read on the same open connection
                            ' inside the transaction. It later becomes the link's AssesseeID and
                            ' the name of the copied database file.
                            Id = DatabaseSetup.GetNewInsertedID(constr, "Company")
                            If Id > 0 Then
                                login = alist_Assessee(1)
                                cmd = New OleDbCommand
                                If DatabaseSetup.GetInsertQuery(login, cmd, "Login") Then
                                    If constr.ExecuteNonQuery(cmd) > 0 Then
                                        Dim Logid As Integer
                                        Logid = DatabaseSetup.GetNewInsertedID(constr, "Login")
                                        If Logid > 0 Then
                                            loginasse = alist_Assessee(2)
                                            ' Overwrites whatever IDs the third entry carried with
                                            ' the new Company and Login IDs, e.g. 7 and 15.
                                            loginasse.AssesseeID = Id
                                            loginasse.LoginID = Logid
                                            cmd = New OleDbCommand
                                            If DatabaseSetup.GetInsertQuery(loginasse, cmd, "AsseesseeLogin") Then  'For Diffrent  States
                                                If constr.ExecuteNonQuery(cmd) > 0 Then
                                                    webex.Message = W23ACIC.CommonMessages.Err_1
                                                Else
                                                    webex.Message = W23ACIC.CommonMessages.Err_5
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                webex.Message = W23ACIC.CommonMessages.Err_5
                            End If

                        Else
                            webex.Message = W23ACIC.CommonMessages.Err_5
                        End If
                    Else
                        webex.Message = W23ACIC.CommonMessages.Err_5
                    End If
                Else
                    webex.Message = W23ACIC.CommonMessages.Err_5
                End If
            Else
                webex.Message = W23ACIC.CommonMessages.Err_5
            End If
        Catch ex As Exception
            webex.Message = W23ACIC.CommonMessages.Err_5
        Finally
            ' Commit or rollback depends only on the message, which an exception above sets to
            ' Err_5. Any path that never reaches Err_1 ends in rollback.
            If webex.Message = W23ACIC.CommonMessages.Err_1 Then
                ' Copies companyID\<old ID>.mdb to StartupPath\<new ID>.mdb, overwriting any
                ' existing file; a backup of company 3 inserted as ID 7 becomes 7.mdb. The copy
                ' runs before Commit.
                System.IO.File.Copy(Application.StartupPath & "\companyID\" & refuid & ".mdb", Application.StartupPath & "\" & Id & ".mdb", True)
                Dim blnc As Boolean = constr.Commit()
            Else
                Dim blnr As Boolean = constr.RollBack()
                RetBool = False
            End If
            Dim b As Boolean = constr.Close
            constr = Nothing
            cmd = Nothing
        End Try
        Return RetBool

    End Function
    ''' <summary>
    ''' Sets Status to 'False' for one company and returns the affected row count, or FAILURE if the
    ''' connection does not open. Exceptions are swallowed and leave whichever value was already
    ''' set.
    ''' </summary>
    Public Function UpdateDatabase(ByVal Id As Integer) As Integer

        Dim constr As New ConClass(DatabaseSetup.DBOrganisation)
        Dim cmd As OleDbCommand
        Dim aResult As Integer
        Dim ds As New DataSet()
        Dim arlistColNames As New ArrayList
        Dim arlistTables As New ArrayList()
        aResult = W23ACIC.Constants.FAILURE
        Try
            If (constr.Open()) Then
                cmd = New OleDbCommand()
                ' Id is an Integer, so only its digits are concatenated into the SQL; 12 gives
                ' "where Company.ID=12".
                cmd.CommandText = "update Company set Company.Status='False' where Company.ID=" & Id
                cmd.CommandType = CommandType.Text
                aResult = constr.ExecuteNonQuery(cmd)
            End If
            Dim b As Boolean = constr.Close
        Catch ex As Exception

        Finally
            constr.Close()
            cmd = Nothing
            constr = Nothing
        End Try
        Return aResult

    End Function
    ' This function gets called when try to restore the databases
    Public Function CreateTempDb(ByVal Path As String) As Boolean
        Dim Sucesscopy As Boolean = False
        'Create public foldername Temp
        If Directory.Exists(Application.StartupPath & "\Temp") = True Then
            ' Deletes Temp only when it is empty, as in Get_Backupzip. Here the call is outside
            ' any Try, so a non-empty Temp throws to the caller.
            Directory.Delete(Application.StartupPath & "\Temp", False)
            Dim dir As DirectoryInfo = Directory.CreateDirectory(Application.StartupPath & "\Temp")
        Else
            Dim dir As DirectoryInfo = Directory.CreateDirectory(Application.StartupPath & "\Temp")
        End If
        'Create public foderName companyID
        Dim dir1 As DirectoryInfo = Directory.CreateDirectory(Application.StartupPath & "\companyID")
        Dim zipExtract As New WebControlCS.ClsZip32
        Try
            ' Overwrites any earlier companyID\backup.zip with the file at Path, then extracts it
            ' into RestoredPath, the same folder TransferBytedatatoServer writes to. Exceptions
            ' from these two steps are caught and not reported.
            File.Copy(Path, Application.StartupPath & "\companyID\backup.zip", True)
            zipExtract.DecompressZipSell32(Application.StartupPath & "\companyID\backup.zip", Application.StartupPath & "\RestoredPath")
        Catch ex As Exception
            Sucesscopy = False
        End Try
        zipExtract = Nothing
        Return Sucesscopy
    End Function
#End Region

End Class
