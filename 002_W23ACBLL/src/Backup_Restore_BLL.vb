#Region "Imports"
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports W23ACEntity
#End Region

''' <summary>
''' Queues database records for a remote insert, asks the remote data server to back up or transfer
''' data, uploads database bytes, and saves a downloaded backup archive under the program's startup
''' folder. Records are queued through the Data_ fields and Add methods before InsertDbAssesse sends
''' them all. Every remote method creates a new remote object for each attempt and repeats only
''' while the stored dialog answer is Retry. Get_Dbbackupzip returns the archive bytes that
''' Put_Dbbackupzip writes to disk; Put_Dbbackupzip works only on local files and never retries.
''' </summary>
Public Class Backup_Restore_BLL : Inherits bll_UtilFunction
#Region "Varables"
    Private blnrespo As DialogResult
    Private GetRemotClassObject As W23ACDALC.GetRemotClassObject
    Dim db_exception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Records queued by the Add methods and sent together by InsertDbAssesse; this class only ever
    ''' adds entries to it.
    ''' </summary>
    Dim Arr_DataCollect As New ArrayList

#End Region
#Region "Public Varibles"
    Public Data_AsseesseeLogin As New AsseesseeLogin
    Public Data_Login As New Login
    Public Data_CompanyList As New CompanyList
#End Region
#Region "Subs"
    ''' <summary>
    ''' Queues the current company record and swaps in a new one, so later edits through the field
    ''' do not change the queued entry.
    ''' </summary>
    Public Sub AddAssessee()
        Dim counter As Integer = Arr_DataCollect.Add(Data_CompanyList)
        Data_CompanyList = New CompanyList
    End Sub

    Public Sub AddAsseesseeLogin()

        Dim counter As Integer = Arr_DataCollect.Add(Data_AsseesseeLogin)

        Data_AsseesseeLogin = New AsseesseeLogin

    End Sub
    Public Sub AddLogin()
        Dim Counter As Integer = Arr_DataCollect.Add(Data_Login)
        Data_Login = New Login
    End Sub

#End Region

    ''' <summary>
    ''' Returns False, the Boolean default, when the user stops retrying; the remote call may fill
    ''' webexeption through ByRef.
    ''' </summary>
    Public Function InsertDbAssesse(ByRef webexeption As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                GetRemotClassObject = New W23ACDALC.GetRemotClassObject
                InsertDbAssesse = GetRemotClassObject.DBAssesseeInsert(Arr_DataCollect, webexeption)
                Exit Do
            Catch ex1 As System.Net.Sockets.SocketException
                blnrespo = ShowMessageSrvConn()
                If blnrespo = MsgBoxResult.Yes Then
                    blnrespo = ShowMessageExit()
                    If blnrespo = MsgBoxResult.No Then
                        blnrespo = MsgBoxResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                blnrespo = ShowMessageError(ex, "Connection  time out")
            Finally
                If GetRemotClassObject IsNot Nothing Then GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
            End Try
        Loop While blnrespo = MsgBoxResult.Retry
    End Function

    ''' <summary>
    ''' The Hashtable goes unchanged to the remote backup call, which reports success as the Boolean
    ''' result and can write a message into ErrMsg.
    ''' </summary>
    Public Function ServerBackupData(ByVal ht As Hashtable, ByRef ErrMsg As String) As Boolean
        Do
            Try
                GetRemotClassObject = New W23ACDALC.GetRemotClassObject
                ServerBackupData = GetRemotClassObject.GetServerBackup_DALC(ht, ErrMsg)
                Exit Do
            Catch ex1 As System.Net.Sockets.SocketException
                blnrespo = ShowMessageSrvConn()
                If blnrespo = MsgBoxResult.Yes Then
                    blnrespo = ShowMessageExit()

                    If blnrespo = MsgBoxResult.No Then
                        blnrespo = MsgBoxResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                blnrespo = ShowMessageError(ex, "ServerBackupData")
            Finally
                If GetRemotClassObject IsNot Nothing Then GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
            End Try
        Loop While blnrespo = MsgBoxResult.Retry
    End Function

    ''' <summary>
    ''' Calls the other GetServerBackup_DALC overload, which returns the archive bytes and sets
    ''' Success and ErrMsg by reference; Nothing comes back if the user cancels, and Put_Dbbackupzip
    ''' then writes nothing.
    ''' </summary>
    Public Function Get_Dbbackupzip(ByRef Success As Boolean, ByRef ErrMsg As String) As Byte()
        Do
            Try
                GetRemotClassObject = New W23ACDALC.GetRemotClassObject
                Get_Dbbackupzip = GetRemotClassObject.GetServerBackup_DALC(Success, ErrMsg)
                Exit Do
            Catch ex1 As System.Net.Sockets.SocketException
                blnrespo = ShowMessageSrvConn()
                If blnrespo = MsgBoxResult.Yes Then
                    blnrespo = ShowMessageExit()
                    If blnrespo = MsgBoxResult.No Then
                        blnrespo = MsgBoxResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                blnrespo = ShowMessageError(ex, "Connection  time out")
            Finally
                If GetRemotClassObject IsNot Nothing Then GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
            End Try
        Loop While blnrespo = MsgBoxResult.Retry
    End Function
    ''' <summary>
    ''' Returns MsgBoxResult values as an Integer: Ok (1) when the bytes were written or when bbData
    ''' is Nothing, and Cancel (2) when any file step throws. It shows no dialog and does not retry.
    ''' </summary>
    Public Function Put_Dbbackupzip(ByVal bbData() As Byte) As Integer
        Put_Dbbackupzip = MsgBoxResult.Ok
        If Not bbData Is Nothing Then
            Try
                ''''Check if "DbBackup" directory is existing. Create new if not existing

                If Not IO.Directory.Exists(Application.StartupPath & "\DbBackup") Then
                    IO.Directory.CreateDirectory(Application.StartupPath & "\DbBackup")
                End If
                '''''After Creating "DbBackup" directory  we have to check if "DbBackup.zip" as file exists. If it exists we have to delete it.
                If IO.File.Exists(Application.StartupPath & "\DbBackup\DbBackup.zip") Then
                    ' Deleting first matters because OpenOrCreate keeps the old file length:
                    ' writing 6 bytes over a 10-byte file would leave its last 4 old bytes after
                    ' the new data.
                    IO.File.Delete(Application.StartupPath & "\DbBackup\DbBackup.zip")
                End If
                ''''After Deleting the file  we have to write New byte array in DbBackup.zip
                Dim MyfileStr As New IO.BinaryWriter(IO.File.Open(Application.StartupPath & "\DbBackup\DbBackup.zip", IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite))
                ' Writes the whole array in one call; the writer is closed next so the data is in
                ' the file before its attributes change.
                Try
                    MyfileStr.Write(bbData)
                Finally
                    MyfileStr.Close()
                End Try
                MyfileStr = Nothing
                MyfileStr = Nothing
                ''''After Writing the File we have to set the Attribute of the file to hidden so that it will not be deleted by the user by accident.
                IO.File.SetAttributes(Application.StartupPath & "\DbBackup\DbBackup.zip", IO.FileAttributes.Hidden)
            Catch ex As Exception

                ' Any failure while creating the folder or deleting, writing or hiding the file is
                ' reported only through this Cancel result; the exception itself is dropped.
                Put_Dbbackupzip = MsgBoxResult.Cancel

            End Try
        End If
    End Function

    ''' <summary>
    ''' Sends the bytes together with dbfilename to the remote transfer call; the result is False if
    ''' the user cancels after an error.
    ''' </summary>
    Public Function TransferBytedatatoServer(ByVal bytedata() As Byte, ByVal dbfilename As String) As Boolean
        Do
            Try
                GetRemotClassObject = New W23ACDALC.GetRemotClassObject
                TransferBytedatatoServer = GetRemotClassObject.TransferbyteData_DALC(bytedata, dbfilename)
                Exit Do
            Catch ex1 As System.Net.Sockets.SocketException
                blnrespo = ShowMessageSrvConn()
                If blnrespo = MsgBoxResult.Yes Then
                    blnrespo = ShowMessageExit()
                    If blnrespo = MsgBoxResult.No Then
                        blnrespo = MsgBoxResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                blnrespo = ShowMessageError(ex, "Copy to server")
            Finally
                If GetRemotClassObject IsNot Nothing Then GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
            End Try
        Loop While blnrespo = MsgBoxResult.Retry
    End Function
    ''' <summary>
    ''' Has the same shape as UpdateDatabase_Assessee in BackUp_BLL but calls the remote
    ''' DBUpdateDatabase, and its error caption names that other class.
    ''' </summary>
    Public Function UpdateDatabase_Assessee(ByVal Id As Integer) As Integer
        Do
            Try
                GetRemotClassObject = New W23ACDALC.GetRemotClassObject
                UpdateDatabase_Assessee = GetRemotClassObject.DBUpdateDatabase(Id)
                Exit Do
            Catch S1 As Net.Sockets.SocketException
                blnrespo = ShowMessageSrvConn()
                If blnrespo = MsgBoxResult.Yes Then
                    blnrespo = ShowMessageExit()
                    If blnrespo = MsgBoxResult.No Then
                        blnrespo = MsgBoxResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                blnrespo = ShowMessageError(ex, "BackUp_Bll UPdate Database ")
            Finally
                If GetRemotClassObject IsNot Nothing Then GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
            End Try
        Loop While blnrespo = MsgBoxResult.Retry
    End Function
    ''' <summary>
    ''' Asks the remote object to create a temporary database at path, passing the path unchanged;
    ''' the result is False on cancel.
    ''' </summary>
    Public Function CreateTempDb(ByVal path As String) As Boolean
        Do
            Try
                GetRemotClassObject = New W23ACDALC.GetRemotClassObject
                CreateTempDb = GetRemotClassObject.CreateTempDb_DALC(path)
                Exit Do
            Catch ex1 As System.Net.Sockets.SocketException
                blnrespo = ShowMessageSrvConn()
                If blnrespo = MsgBoxResult.Yes Then
                    blnrespo = ShowMessageExit()
                    If blnrespo = MsgBoxResult.No Then
                        blnrespo = MsgBoxResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                blnrespo = ShowMessageError(ex, "Creating tempdatabase")
            Finally
                If GetRemotClassObject IsNot Nothing Then GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
            End Try
        Loop While blnrespo = MsgBoxResult.Retry
    End Function

End Class
