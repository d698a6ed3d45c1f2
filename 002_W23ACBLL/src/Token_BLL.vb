Imports W23ACDALC
Imports W23ACEntity
Imports System.Windows.Forms
Imports BrasatiaException

''' <summary>
''' Each public method wraps one remote data-layer call in the retry loop shown here: a new remote
''' object per attempt, disposed after success. A lost socket connection lets the user retry, give
''' up or close the application.
''' </summary>
Public Class Token_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Shared by all methods of an instance and holding the last dialog answer. A method loops
    ''' again only when it reads Retry after a socket failure.
    ''' </summary>
    Dim RES As System.Windows.Forms.DialogResult
    Private objRemot As GetRemotClassObject
    ''' <summary>
    ''' Forwards the integer unchanged and returns the data layer's integer. Any failure path leaves
    ''' the result unassigned, so the caller gets 0 and should not read 0 alone as success.
    ''' </summary>
    Public Function insertUnistime(ByVal utime As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                objRemot = New GetRemotClassObject
                ' webexception is passed by reference, so anything the data layer assigns to it is
                ' visible to the caller after this method returns.
                insertUnistime = objRemot.Token_DALC_insertUnistime(utime, webexception)
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                ' The answer decides the path. Retry repeats the call, Ignore leads to the exit
                ' prompt, and any other answer falls through both branches and ends the loop with
                ' the default result.
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    ' Exit Try goes straight to the loop test. With RES equal to Retry, a fresh
                    ' remote object is created and the call repeated; two lost connections
                    ' followed by a success run the Try three times.
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    ' Yes abandons the call, and the method returns 0.
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ' Reached on any answer but Yes to the exit prompt.
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Non-socket exceptions are shown once with this method's resource text and are
                ' not retried, so the result stays 0.
                ShowMessageError(ex, ResourceHandler.e.Element(9440))
                Exit Do
            Finally
                If objRemot IsNot Nothing Then
                    objRemot.Dispose()
                    objRemot = Nothing
                End If
            End Try
        Loop While RES = DialogResult.Retry
    End Function


    ''' <summary>
    ''' Returns the remote DataSet, or Nothing when the user gives up or a non-socket error occurs.
    ''' </summary>
    Public Function GetTime() As DataSet
        Do
            Try
                objRemot = New GetRemotClassObject
                ' No exception holder is passed here, so a failure reaches the caller only as a
                ' dialog and a Nothing result.
                GetTime = objRemot.Token_DALC_GetTime()
                objRemot.Dispose()
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, ResourceHandler.e.Element(9469))
                Exit Do
            End Try
        Loop While RES = DialogResult.Retry

    End Function

    ''' <summary>
    ''' Sends the five values unchanged, with no checks on the strings, and returns the data layer's
    ''' integer, or 0 on any failure path.
    ''' </summary>
    Public Function UpdateLinkDINDetails(ByVal Id As Integer, ByVal DirID As Integer, ByVal CompId As Integer, ByVal DIN As String, ByVal DName As String, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try

                objRemot = New GetRemotClassObject
                UpdateLinkDINDetails = objRemot.Token_UpdateLinkDINDetails(Id, DirID, CompId, DIN, DName, webexception)
                objRemot.Dispose()
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, ResourceHandler.e.Element(9484))
                Exit Do
            End Try
        Loop While RES = DialogResult.Retry

    End Function


    ''' <summary>
    ''' Both certificate entities go to the data layer in a single call. The method returns 0 if the
    ''' user gives up or a non-socket error occurs.
    ''' </summary>
    Public Function InsertPFX(ByVal objCertificate As Certificate, ByVal objCertificateInfo As CertificateInfo, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                objRemot = New GetRemotClassObject
                InsertPFX = objRemot.Token_DALC_InsertPFX(objCertificate, objCertificateInfo, webexception)
                objRemot.Dispose()
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, ResourceHandler.e.Element(9525))
                Exit Do
            End Try
        Loop While RES = DialogResult.Retry

    End Function

    ''' <summary>
    ''' Returns Nothing on any failure path, so callers must test for Nothing before reading tables.
    ''' </summary>
    Public Function GetPFXInfo() As DataSet
        Do
            Try
                objRemot = New GetRemotClassObject
                GetPFXInfo = objRemot.Token_DALC_GetPFXInfo()
                objRemot.Dispose()
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, ResourceHandler.e.Element(9544))
                Exit Do
            End Try
        Loop While RES = DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns False on any failure path, so a False result alone does not show whether the data
    ''' layer received the delete.
    ''' </summary>
    Public Function Delete_Cert(ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objRemot = New GetRemotClassObject
                Delete_Cert = objRemot.Token_DALC_Delete_Cert(Id, webexception)
                objRemot.Dispose()
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, ResourceHandler.e.Element(9565))
                Exit Do
            End Try
        Loop While RES = DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns 0 when the user gives up or a non-socket error occurs, which a caller cannot tell
    ''' apart from a stored value of 0.
    ''' </summary>
    Public Function GetUninstallTime() As Integer
        Do
            Try
                objRemot = New GetRemotClassObject
                GetUninstallTime = objRemot.Token_DALC_GetUninstallTime()
                objRemot.Dispose()
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, ResourceHandler.e.Element(9588))
                Exit Do
            End Try
        Loop While RES = DialogResult.Retry
    End Function

    ''' <summary>
    ''' The DataSet comes straight from the data layer. On any failure path the method returns
    ''' Nothing.
    ''' </summary>
    Public Function GetCertificateTime() As DataSet
        Do
            Try
                objRemot = New GetRemotClassObject
                GetCertificateTime = objRemot.Token_DALC_GetCertificateTime()
                objRemot.Dispose()
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, ResourceHandler.e.Element(9621))
                Exit Do
            End Try
        Loop While RES = DialogResult.Retry
    End Function


    ''' <summary>
    ''' The time is passed as a string unchanged, with no format or empty-value check here. The
    ''' result is 0 on any failure path.
    ''' </summary>
    Public Function insertCerttime(ByVal Cert_Id As Integer, ByVal Cert_time As String, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                objRemot = New GetRemotClassObject
                insertCerttime = objRemot.Token_DALC_insertCerttime(Cert_Id, Cert_time, webexception)
                objRemot.Dispose()
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, ResourceHandler.e.Element(9658))
                Exit Do
            End Try
        Loop While RES = DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns 0 on any failure path. No dialog or exception is raised back to the caller beyond
    ''' the messages shown here.
    ''' </summary>
    Public Function DeleteCerttime(ByVal Cert_Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                objRemot = New GetRemotClassObject
                DeleteCerttime = objRemot.Token_DALC_DeleteCerttime(Cert_Id, webexception)
                objRemot.Dispose()
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Uses resource element 1, the same element as TarnsAddintional_BLL.Insert, so
                ' both show the same error text.
                ShowMessageError(ex, ResourceHandler.e.Element(1))
                Exit Do
            End Try
        Loop While RES = DialogResult.Retry
    End Function

    ''' <summary>
    ''' Passes the login entity to the data layer as given and returns its integer, or 0 when the
    ''' call is abandoned or fails.
    ''' </summary>
    Public Function InsertUser(ByVal obj_LoginEntity As Login_Entity, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                objRemot = New GetRemotClassObject
                InsertUser = objRemot.Token_DALC_InsertUser(obj_LoginEntity, webexception)
                objRemot.Dispose()
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, ResourceHandler.e.Element(9687))
                Exit Do
            End Try
        Loop While RES = DialogResult.Retry
    End Function

    ''' <summary>
    ''' Takes no arguments and returns the remote DataSet, or Nothing on any failure path.
    ''' </summary>
    Public Function GetUser() As DataSet
        Do
            Try
                objRemot = New GetRemotClassObject
                GetUser = objRemot.Token_DALC_GetUser()
                objRemot.Dispose()
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, ResourceHandler.e.Element(9722))
                Exit Do
            End Try
        Loop While RES = DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns 0 on any failure path, just as InsertUser does.
    ''' </summary>
    Public Function UpdateUser(ByVal obj_LoginEntity As Login_Entity, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                objRemot = New GetRemotClassObject
                UpdateUser = objRemot.Token_DALC_UpdateUser(obj_LoginEntity, webexception)
                objRemot.Dispose()
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Shares resource element 9722 with GetUser, so a failed read and a failed update
                ' show the same error text.
                ShowMessageError(ex, ResourceHandler.e.Element(9722))
                Exit Do
            End Try
        Loop While RES = DialogResult.Retry
    End Function

    ''' <summary>
    ''' DBPath goes to the data layer unchanged, with no empty or Nothing check here. The method
    ''' returns Nothing on any failure path.
    ''' </summary>
    Public Function GetPFXInfoBackuplist(ByVal DBPath As String) As DataSet
        Do
            Try
                objRemot = New GetRemotClassObject
                ' Like GetTime and GetPFXInfo, this call takes no exception holder, so errors
                ' surface only through the dialogs and a Nothing result.
                GetPFXInfoBackuplist = objRemot.Token_DALC_GetPFXInfoBackuplist(DBPath)
                objRemot.Dispose()
                Exit Do
            Catch oSoc As System.Net.Sockets.SocketException
                RES = ShowMessageSrvConn()
                If RES = DialogResult.Retry Then
                    Exit Try
                ElseIf RES = DialogResult.Ignore Then
                    RES = ShowMessageExit()
                    If RES = DialogResult.Yes Then
                        Exit Do
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, ResourceHandler.e.Element(9751))
                Exit Do
            End Try
        Loop While RES = DialogResult.Retry
    End Function

End Class
