#Region "Imports"
Imports W23ACEntity
Imports System.Windows.Forms
#End Region

''' <summary>
''' Gathers company, assessee and login records into a pending list and sends them to the remote
''' data server, and also fetches, updates, deletes and restores company and assessee data there.
''' Callers fill one of the public Data_ objects, call the matching Add method to queue it, then
''' call InsertAssesse to send the whole queue. Every remote method creates a new remote object,
''' makes one call, disposes the object and leaves its loop. A socket failure or any other exception
''' shows a dialog, and the answer stored in blnrespo decides whether the call is repeated.
''' </summary>
Public Class BackUp_BLL : Inherits bll_UtilFunction
#Region "Varables"
    ''' <summary>
    ''' Last dialog answer, shared by all methods of the instance; each Do loop repeats only while
    ''' it equals Retry, and a successful call leaves by Exit Do without reading it.
    ''' </summary>
    Private blnrespo As DialogResult
    ''' <summary>
    ''' Recreated on every attempt and disposed when the attempt ends, so no remote object is kept
    ''' between calls.
    ''' </summary>
    Private GetRemotClassObject As W23ACDALC.GetRemotClassObject
    Dim db_exception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Pending records, in the order the Add methods queued them, sent as one list by
    ''' InsertAssesse; nothing in this class removes entries, so it keeps everything queued during
    ''' the instance's life.
    ''' </summary>
    Dim Arr_DataCollect As New ArrayList

#End Region
#Region "Public Varibles"
    ''' <summary>
    ''' Working record the caller fills before calling AddAssessee, which queues this object and
    ''' puts a fresh empty one here.
    ''' </summary>
    Public Data_CompanyList As New CompanyList
    Public Data_AsseesseeLogin As New AsseesseeLogin
    Public Data_Login As New Login
#End Region
#Region "Subs"

    ''' <summary>
    ''' Queues the current Data_CompanyList and replaces the field with a new object, so later edits
    ''' through the field do not change the queued entry; two fill-and-add rounds leave two distinct
    ''' entries in the list.
    ''' </summary>
    Public Sub AddAssessee()

        Dim counter As Integer = Arr_DataCollect.Add(Data_CompanyList)

        Data_CompanyList = New CompanyList


    End Sub

    ''' <summary>
    ''' Same queue-then-replace step as AddAssessee, for the assessee login record; records of
    ''' different types share one list, in the order they were added.
    ''' </summary>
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
    ''' Sends every queued record in one remote call, and the remote side may fill webexeption
    ''' through ByRef. If the user stops retrying, the function returns 0, the Integer default.
    ''' </summary>
    Public Function InsertAssesse(ByRef webexeption As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                GetRemotClassObject = New W23ACDALC.GetRemotClassObject
                InsertAssesse = GetRemotClassObject.AssesseeInsert(Arr_DataCollect, webexeption)
                GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
                Exit Do
            Catch ex1 As System.Net.Sockets.SocketException
                blnrespo = ShowMessageSrvConn()
                ' A Yes answer leads to the exit prompt; No there is turned into Cancel so the
                ' loop ends without retrying, while Yes closes the application.
                If blnrespo = MsgBoxResult.Yes Then
                    blnrespo = ShowMessageExit()
                    If blnrespo = MsgBoxResult.No Then
                        blnrespo = MsgBoxResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                blnrespo = ShowMessageError(ex, "Insert Into Assesse")
            Finally
                If GetRemotClassObject IsNot Nothing Then GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
            End Try
        Loop While blnrespo = MsgBoxResult.Retry
    End Function

    ''' <summary>
    ''' Returns Nothing if the user stops retrying, so callers must check for Nothing before reading
    ''' the DataSet.
    ''' </summary>
    Public Function GetTempDataAssessee(ByVal Path As String) As DataSet
        Do
            Try
                GetRemotClassObject = New W23ACDALC.GetRemotClassObject
                GetTempDataAssessee = GetRemotClassObject.GetTempDataAssessee(Path)
                GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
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
                blnrespo = ShowMessageError(ex, "Get Temp Data Assessee")
            Finally
                If GetRemotClassObject IsNot Nothing Then GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
            End Try
        Loop While blnrespo = MsgBoxResult.Retry
    End Function

    Public Function GetDataCompanyList() As DataSet
        Do
            Try
                GetRemotClassObject = New W23ACDALC.GetRemotClassObject
                GetDataCompanyList = GetRemotClassObject.BackUp_GetDataCompanyList()
                GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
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
                blnrespo = ShowMessageError(ex, "BackUp_Bll GetDataCompanyList")
            Finally
                If GetRemotClassObject IsNot Nothing Then GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
            End Try
        Loop While blnrespo = MsgBoxResult.Retry
    End Function

    Public Function UpdateDatabase_Assessee(ByVal Id As Integer) As Integer
        Do
            Try
                GetRemotClassObject = New W23ACDALC.GetRemotClassObject
                UpdateDatabase_Assessee = GetRemotClassObject.UpdateDatabase_Assessee(Id)
                GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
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
    ''' The Id is passed as a String here, while UpdateDatabase_Assessee takes an Integer.
    ''' </summary>
    Public Function DeleteComp_Assessee(ByVal Id As String) As Integer
        Do
            Try
                GetRemotClassObject = New W23ACDALC.GetRemotClassObject
                DeleteComp_Assessee = GetRemotClassObject.DeleteComp_Assessee(Id)
                GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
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
                blnrespo = ShowMessageError(ex, "Delete Company")
            Finally
                If GetRemotClassObject IsNot Nothing Then GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
            End Try
        Loop While blnrespo = MsgBoxResult.Retry
    End Function

    Public Function LoadRestorecompany() As DataSet
        Do
            Try
                GetRemotClassObject = New W23ACDALC.GetRemotClassObject
                LoadRestorecompany = GetRemotClassObject.LoadRestorecompany()
                GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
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
                blnrespo = ShowMessageError(ex, "Load Rstrore company")
            Finally
                If GetRemotClassObject IsNot Nothing Then GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
            End Try
        Loop While blnrespo = MsgBoxResult.Retry
    End Function

    ''' <summary>
    ''' Makes the same remote LoadRestorecompany call as LoadRestorecompany, so both return the same
    ''' data; only the error caption differs, and here it is empty.
    ''' </summary>
    Public Function RestoreCompany() As DataSet
        Do
            Try
                GetRemotClassObject = New W23ACDALC.GetRemotClassObject
                RestoreCompany = GetRemotClassObject.LoadRestorecompany()
                GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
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
                blnrespo = ShowMessageError(ex, "")
            Finally
                If GetRemotClassObject IsNot Nothing Then GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
            End Try
        Loop While blnrespo = MsgBoxResult.Retry
    End Function

    ''' <summary>
    ''' Calls the remote restore for the same kind of String Id that DeleteComp_Assessee takes, and
    ''' returns 0 if the user cancels after an error.
    ''' </summary>
    Public Function RestoreDeletedComp(ByVal Id As String) As Integer
        Do
            Try
                GetRemotClassObject = New W23ACDALC.GetRemotClassObject
                RestoreDeletedComp = GetRemotClassObject.RestoreDeletedComp_Assessee(Id)
                GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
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
                blnrespo = ShowMessageError(ex, "Restore Deleted Company")
            Finally
                If GetRemotClassObject IsNot Nothing Then GetRemotClassObject.Dispose()
                GetRemotClassObject = Nothing
            End Try
        Loop While blnrespo = MsgBoxResult.Retry
    End Function
End Class
