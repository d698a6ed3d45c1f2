Imports System.Net.Sockets
Imports System.Windows.Forms
Imports W23ACDALC
Imports BrasatiaException

''' <summary>
''' Runs the database update, repair and word-document update on the remote data layer. None takes
''' an argument, and each uses the same connection retry loop.
''' </summary>
Public Class UpdateDatabase_BLL
    Inherits bll_UtilFunction

    ''' <summary>
    ''' Controls every retry loop. When the user answers Cancel at the exit prompt, it becomes
    ''' Retry, so the call is tried again with a new remote object.
    ''' </summary>
    Dim msgresult As DialogResult
    Dim obj_DALC As GetRemotClassObject
    ''' <summary>
    ''' Returns the update's Boolean result. It returns False when the loop ends without a
    ''' successful call.
    ''' </summary>
    Public Function UpdateDatabase() As Boolean
        Do
            Try
                obj_DALC = New GetRemotClassObject
                UpdateDatabase = obj_DALC.UpdateDatabase_DALC_UpdateDatabase()
                Exit Function
            Catch exsock As SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult <> DialogResult.Retry Then
                    msgresult = ShowMessageExit()
                    If msgresult = Windows.Forms.DialogResult.Cancel Then
                        msgresult = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' This answer is not stored; msgresult is set to None so the loop ends.
                ShowMessageError(ex, 1014)
                msgresult = DialogResult.None
            Finally
                If obj_DALC IsNot Nothing Then obj_DALC.Dispose()
                obj_DALC = Nothing
            End Try

        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' It is declared with no return type, so it returns Object: whatever the repair call gives
    ''' back, or Nothing when every attempt fails.
    ''' </summary>
    Public Function RepairDatabase()
        Do
            Try
                obj_DALC = New GetRemotClassObject
                RepairDatabase = obj_DALC.UpdateDatabase_DALC_RepairDatabaseOrg()
                Exit Function
            Catch exsock As SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult <> DialogResult.Retry Then
                    msgresult = ShowMessageExit()
                    If msgresult = Windows.Forms.DialogResult.Cancel Then
                        msgresult = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 9897)
                msgresult = DialogResult.None
            Finally
                If obj_DALC IsNot Nothing Then obj_DALC.Dispose()
                obj_DALC = Nothing
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Updates the word-document data in the same way as UpdateDatabase. It returns False when the
    ''' user stops retrying.
    ''' </summary>
    Public Function UpdateDatabaseWordDoc() As Boolean
        Do
            Try
                obj_DALC = New GetRemotClassObject
                UpdateDatabaseWordDoc = obj_DALC.UpdateDatabaseword_DALC_UpdateDatabase()
                Exit Function
            Catch exsock As SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult <> DialogResult.Retry Then
                    msgresult = ShowMessageExit()
                    If msgresult = Windows.Forms.DialogResult.Cancel Then
                        msgresult = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 9926)
                msgresult = DialogResult.None
            Finally
                If obj_DALC IsNot Nothing Then obj_DALC.Dispose()
                obj_DALC = Nothing
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

End Class
