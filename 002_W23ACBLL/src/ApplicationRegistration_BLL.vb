Imports System.Windows.Forms
Imports BrasatiaException
Imports W23ACDALC
Imports W23ACEntity
Imports System.Net.Sockets

''' <summary>
''' Every member follows one shape: create a GetRemotClassObject, make one remote call, dispose it,
''' and leave the loop. Failures go through a retry loop steered by the shared DialogRes field, so
''' the user decides between trying again and quitting.
''' </summary>
Public Class ApplicationRegistration_BLL

    Inherits W23ACBLL.bll_UtilFunction

#Region "Variables"

    ''' <summary>
    ''' Holds the answer from the last dialog shown by any member of this instance, and each loop's
    ''' Until test checks it for Retry. It is never cleared when a member starts, so an answer from
    ''' an earlier call carries into the next one. Before any dialog it holds 0, DialogResult.None,
    ''' which ends a loop.
    ''' </summary>
    Dim DialogRes As DialogResult
    ''' <summary>
    ''' Replaced with a new instance on each attempt and disposed only on the success path.
    ''' </summary>
    Dim ObjDS As GetRemotClassObject

#End Region

#Region "Function"

    ''' <summary>
    ''' Returns the registration year read through the remote object, or 0 when no attempt succeeds.
    ''' </summary>
    Public Function GetRegistrationYear() As Integer
        Dim RegYear As Integer

        ' The loop has two exits: Exit Do after a successful call, or a failure that leaves
        ' DialogRes other than Retry. Example: the server is down and the user answers the
        ' connection message with Retry, so the loop runs again. If they cancel instead and then
        ' answer No to the exit question, DialogRes is forced to Retry and the loop still runs
        ' again.
        Do

            Try

                ' A new instance is made on every pass, so a retry never reuses the object whose
                ' call failed.
                ObjDS = New GetRemotClassObject

                RegYear = ObjDS.ApplicationRegistration_DALC_GetRegistrationYear()

                ObjDS.Dispose()

                ' Exit Do bypasses the Until test, so a Retry left in DialogRes by an earlier
                ' failure cannot repeat a call that has just succeeded.
                Exit Do

            Catch login_ex As SocketException

                ' Only a SocketException reaches the connection prompt; every other exception goes
                ' to the general catch.
                DialogRes = ShowMessageSrvConn()

                ' Empty branch: Retry is already in DialogRes, so the Until test sends control
                ' round again.
                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else

                    ' Any answer other than Retry leads to a second question about quitting.
                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then

                        ' No means the user does not want to quit, so it is turned into Retry to
                        ' make the loop try the call again.
                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else

                        ' If ExitApplication returns control here, DialogRes still holds the exit
                        ' answer, which is not No. The loop then ends unless that answer is Retry,
                        ' and RegYear comes back as 0.
                        ExitApplication()

                    End If

                End If

            Catch ex As Exception

                ' The error dialog's answer is not stored, so DialogRes keeps whatever an earlier
                ' prompt left. On a first failure that is None, which ends the loop; if an earlier
                ' connection failure was retried it is Retry, which repeats the call.
                ShowMessageError(ex, i17)

            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

        Return RegYear

    End Function

    ''' <summary>
    ''' Uses the same loop as GetRegistrationYear and returns False when the remote call never
    ''' succeeds.
    ''' </summary>
    Public Function GetIsCombo() As Boolean
        Dim IsCombo As Boolean

        Do

            Try

                ObjDS = New GetRemotClassObject

                IsCombo = ObjDS.ApplicationRegistration_DALC_GetIsCombo()

                ObjDS.Dispose()

                Exit Do

            Catch login_ex As SocketException

                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else

                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then

                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()

                    End If

                End If

            Catch ex As Exception

                ShowMessageError(ex, i16)

            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

        Return IsCombo

    End Function

    ''' <summary>
    ''' Returns the registration id from the remote object. RegId is never initialised, so it is
    ''' Nothing if every attempt fails.
    ''' </summary>
    Public Function GetRegId() As String

        Dim RegId As String

        Do

            Try

                ObjDS = New GetRemotClassObject

                RegId = ObjDS.ApplicationRegistration_DALC_GetRegId()

                ObjDS.Dispose()

                Exit Do

            Catch login_ex As SocketException

                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else

                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then

                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()

                    End If

                End If

            Catch ex As Exception

                ShowMessageError(ex, i29)

            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

        Return RegId

    End Function

    ''' <summary>
    ''' Returns the CD key, or Nothing when no attempt completes.
    ''' </summary>
    Public Function GetCDKey() As String

        Dim CDKey As String

        Do

            Try

                ObjDS = New GetRemotClassObject

                CDKey = ObjDS.ApplicationRegistration_DALC_GetCDKey()

                ObjDS.Dispose()

                Exit Do

            Catch login_ex As SocketException

                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else

                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then

                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()

                    End If

                End If

            Catch ex As Exception

                ShowMessageError(ex, i33)

            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

        Return CDKey

    End Function

    ''' <summary>
    ''' Sends the key for storage and returns nothing, so after a non-socket failure the caller has
    ''' no signal that the save did not happen.
    ''' </summary>
    Public Sub SetCDKey(ByVal mdl_CDKey As String)

        Do

            Try

                ObjDS = New GetRemotClassObject

                ObjDS.ApplicationRegistration_DALC_SetCDKey(mdl_CDKey)

                ObjDS.Dispose()

                Exit Do

            Catch login_ex As SocketException

                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else

                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then

                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()

                    End If

                End If

            Catch ex As Exception

                ShowMessageError(ex, i36)

            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

    End Sub

    ''' <summary>
    ''' Passes Clintname to the remote check unchanged and returns its answer, or False when no
    ''' attempt completes.
    ''' </summary>
    Public Function CheckValidClint(ByVal Clintname As String) As Boolean

        Dim blnCheckValidClint As Boolean

        Do

            Try

                ObjDS = New GetRemotClassObject

                blnCheckValidClint = ObjDS.ApplicationRegistration_DALC_CheckValidClint(Clintname)

                ObjDS.Dispose()

                Exit Do

            Catch login_ex As SocketException

                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else

                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then

                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()

                    End If

                End If

            Catch ex As Exception

                ShowMessageError(ex, i40)

            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

        Return blnCheckValidClint

    End Function

    ''' <summary>
    ''' Runs the remote check of the server link, wrapped in the same retry dialogs as the other
    ''' members.
    ''' </summary>
    Public Function IsServerConnected() As Boolean

        Dim blnIsServerConnected As Boolean

        Do

            Try

                ' Assigned before the object is created, so if the constructor or the remote call
                ' throws, the variable stays True and that is what the method returns.
                blnIsServerConnected = True

                ObjDS = New GetRemotClassObject

                blnIsServerConnected = ObjDS.ApplicationRegistration_DALC_IsServerConnected()

                ObjDS.Dispose()

                Exit Do

            Catch login_ex As SocketException

                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else

                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then

                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()

                    End If

                End If

            Catch ex As Exception

            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

        ' Non-socket exceptions show no message and leave DialogRes unchanged, so the loop usually
        ' ends and True is returned.
        Return blnIsServerConnected

    End Function

    ''' <summary>
    ''' Runs the same remote check with no dialogs: neither catch shows a message or touches
    ''' DialogRes. A failure ends the loop with True, unless the field still holds Retry from an
    ''' earlier prompt in another member. In that case the call repeats without asking for as long
    ''' as it keeps failing.
    ''' </summary>
    Public Function IsServerConnectedForToken() As Boolean

        Dim blnIsServerConnected As Boolean

        Do

            Try

                ' As in IsServerConnected, True stands if the call throws before returning.
                blnIsServerConnected = True
                ObjDS = New GetRemotClassObject

                blnIsServerConnected = ObjDS.ApplicationRegistration_DALC_IsServerConnected()

                ObjDS.Dispose()

                Exit Do

            Catch login_ex As SocketException
            Catch ex As Exception

            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

        Return blnIsServerConnected

    End Function

    ''' <summary>
    ''' Returns the registration date as an Integer from the remote object, or 0 if no attempt
    ''' completes.
    ''' </summary>
    Public Function GetRegistrationDate() As Integer

        Dim RegDate As Integer

        Do

            Try

                ObjDS = New GetRemotClassObject

                RegDate = ObjDS.ApplicationRegistration_DALC_GetRegistrationDate()


                ObjDS.Dispose()

                Exit Do

            Catch login_ex As SocketException

                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else

                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then

                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()

                    End If

                End If

            Catch ex As Exception

                ShowMessageError(ex, i50)

            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

        Return RegDate


    End Function

    ''' <summary>
    ''' Returns the server's current date as an Integer, read through the remote object rather than
    ''' the local clock, or 0 if no attempt completes.
    ''' </summary>
    Public Function GetSrvCurrentDate() As Integer

        Dim CurrentDate As Integer

        Do

            Try

                ObjDS = New GetRemotClassObject

                CurrentDate = ObjDS.ApplicationRegistration_DALC_GetSrvCurrentDate()

                ObjDS.Dispose()

                Exit Do

            Catch login_ex As SocketException

                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else

                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then

                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()

                    End If

                End If

            Catch ex As Exception

                ShowMessageError(ex, i74)

            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

        Return CurrentDate

    End Function

    Public Function GetNoofUser() As Integer
        ' The explicit 0, the same value an Integer starts with, is what comes back when every
        ' attempt fails.
        Dim NoOfUser As Integer = 0
        Do
            Try

                ObjDS = New GetRemotClassObject

                NoOfUser = ObjDS.ApplicationRegistration_DALC_GetNoofUser()

                ObjDS.Dispose()

                Exit Do

            Catch login_ex As SocketException

                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else

                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then

                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()

                    End If

                End If

            Catch ex As Exception

                ShowMessageError(ex, i69)
            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

        Return NoOfUser
    End Function


    ''' <summary>
    ''' As a Sub it returns nothing itself. SavedFyear and SavedNoOfUser are ByRef and handed
    ''' straight to the remote read, so the caller's own variables are what that call receives.
    ''' </summary>
    Public Sub ReadRegistrationInfo(ByRef SavedFyear As Double, ByRef SavedNoOfUser As Integer, ByVal RegistrtionID As String, ByVal Softwatetype As String)

        Do

            Try

                ObjDS = New GetRemotClassObject

                ObjDS.ApplicationRegistration_DALC_ReadRegistrationInfo(SavedFyear, SavedNoOfUser, RegistrtionID, Softwatetype)

                ObjDS.Dispose()

                Exit Do

            Catch login_ex As SocketException

                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else

                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then

                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()

                    End If

                End If

            Catch ex As Exception

                ' Unlike most members, the error dialog's answer is stored, so the reply to that
                ' dialog decides whether the read is tried again.
                DialogRes = ShowMessageError(ex, i68)

            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

    End Sub

    ''' <summary>
    ''' Passes year, user count, id and type to the remote save. ActivedYear and NoOfUser are ByRef,
    ''' so the caller's variables themselves go to that call.
    ''' </summary>
    Public Sub SaveRegistrationInfo(ByRef ActivedYear As Double, ByRef NoOfUser As Integer, ByVal RegistrtionID As String, ByVal Softwatetype As String)

        Do

            Try

                ObjDS = New GetRemotClassObject

                ObjDS.ApplicationRegistration_DALC_SaveRegistrationInfo(ActivedYear, NoOfUser, RegistrtionID, Softwatetype)

                ObjDS.Dispose()

                Exit Do

            Catch login_ex As SocketException

                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else

                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then

                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()

                    End If

                End If

            Catch ex As Exception

                ' The error dialog's answer is not stored, so whether the save is retried depends
                ' on the value DialogRes already had.
                ShowMessageError(ex, i69)

            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

    End Sub


    ''' <summary>
    ''' Asks the remote side whether the application should close, for the given client, internet
    ''' state and registration id. RemainingHours is ByRef and passed straight on.
    ''' </summary>
    Public Function IsExitApplication(ByVal ClientName As String, ByVal IsInternetAvailable As Boolean, ByRef RemainingHours As Long, ByVal RegistrtionID As String) As Boolean
        ' Starts True, so if no attempt completes the method reports that the application should
        ' exit.
        Dim blnIsExitApplication As Boolean = True
        Do

            Try

                ObjDS = New GetRemotClassObject

                blnIsExitApplication = ObjDS.ApplicationRegistration_DALC_IsExitApplication(ClientName, IsInternetAvailable, RemainingHours, RegistrtionID)

                ObjDS.Dispose()

                Exit Do

            Catch login_ex As SocketException

                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else

                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then

                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()

                    End If

                End If

            Catch ex As Exception

                ' The error dialog's answer goes into DialogRes, letting the user retry this check
                ' after a non-socket failure.
                DialogRes = ShowMessageError(ex, i93)

            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

        Return blnIsExitApplication

    End Function

    ''' <summary>
    ''' Sends the CD key, user count and registration id to the remote save in one call. Nothing is
    ''' returned, so failures show only through the dialogs.
    ''' </summary>
    Public Sub SaveActKeyCommon(ByVal CDKey As String, ByVal NoOfUser As Integer, ByVal RegistrationID As String)

        Do

            Try

                ObjDS = New GetRemotClassObject

                ObjDS.ApplicationRegistration_DALC_SaveActKeyCommon(CDKey, NoOfUser, RegistrationID)

                ObjDS.Dispose()

                Exit Do

            Catch login_ex As SocketException

                DialogRes = ShowMessageSrvConn()

                If DialogRes = Windows.Forms.DialogResult.Retry Then

                Else

                    DialogRes = ShowMessageExit()

                    If DialogRes = Windows.Forms.DialogResult.No Then

                        DialogRes = Windows.Forms.DialogResult.Retry
                    Else

                        ExitApplication()

                    End If

                End If

            Catch ex As Exception

                ShowMessageError(ex, i69)

            End Try

        Loop Until DialogRes <> System.Windows.Forms.DialogResult.Retry

    End Sub

#End Region

End Class
