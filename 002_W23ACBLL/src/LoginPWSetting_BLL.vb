Imports W23ACEntity
Imports W23ACDALC
Imports BrasatiaException
''' <summary>
''' Queues password-setting records for one insert call, and reads the stored settings or their
''' count. Each remote call is wrapped in the same Retry, Cancel and exit loop.
''' </summary>
Public Class LoginPWSetting_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the latest prompt answer. Each method keeps calling the service while this is Retry.
    ''' </summary>
    Private defRes As Windows.Forms.DialogResult
    Private objrc As GetRemotClassObject
    Public Data_LoginPWSetting As LoginPWSetting
    Private Temp_LoginPWSetting As New ArrayList
    Sub New()
        Data_LoginPWSetting = New LoginPWSetting
    End Sub
    ''' <summary>
    ''' Appends Data_LoginPWSetting to the pending list and gives callers a new LoginPWSetting for
    ''' the next entry.
    ''' </summary>
    Sub LoginPWSettingFill()
        Dim i As Integer = Temp_LoginPWSetting.Add(Data_LoginPWSetting)
        Data_LoginPWSetting = New LoginPWSetting
    End Sub

    ''' <summary>
    ''' Sends every filled setting in one call. webexception is ByRef so the service can return its
    ''' error object to the caller.
    ''' </summary>
    Function Insert(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objrc = New GetRemotClassObject
                Insert = objrc.LoginPWSetting_Insert(Temp_LoginPWSetting, webexception)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                ' Retry runs the insert again with a new proxy. Cancel followed by OK at the exit
                ' prompt leaves the loop with False, and any other exit answer calls
                ' ExitApplication.
                defRes = ShowMessageSrvConn()
                If defRes = Global.System.Windows.Forms.DialogResult.Cancel Then
                    defRes = ShowMessageExit()
                    If defRes = Global.System.Windows.Forms.DialogResult.OK Then
                        defRes = Global.System.Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, cnsInsert)
                defRes = Global.System.Windows.Forms.DialogResult.Cancel
            Finally
                If objrc IsNot Nothing Then
                    objrc.Dispose()
                    objrc = Nothing
                End If
            End Try
        Loop While defRes = MsgBoxResult.Retry
    End Function

    Function LoginPWSetting_GetData() As DataSet
        ' An empty DataSet is the fallback, so a failed read returns an empty set, not Nothing.
        LoginPWSetting_GetData = New DataSet
        Do
            Dim objRC As GetRemotClassObject = Nothing
            Try
                objRC = New GetRemotClassObject
                LoginPWSetting_GetData = objRC.LoginPWSetting_DALC_GetData()
                Exit Do
            Catch ex As Net.Sockets.SocketException
                defRes = ShowMessageSrvConn()
                If defRes = Global.System.Windows.Forms.DialogResult.Cancel Then
                    defRes = ShowMessageExit()
                    If defRes = Global.System.Windows.Forms.DialogResult.OK Then
                        defRes = Global.System.Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, cnsDatafetch)
                defRes = Global.System.Windows.Forms.DialogResult.Cancel

            Finally
                If objRC IsNot Nothing Then objRC.Dispose()
            End Try
        Loop While defRes = MsgBoxResult.Retry
    End Function

    ''' <summary>
    ''' Returns the count reported by the service. It starts at 0, so a failed call also returns 0,
    ''' the same value as an empty count.
    ''' </summary>
    Function IntCount_PWSetting() As Integer
        IntCount_PWSetting = 0
        Do
            Dim objRC As GetRemotClassObject = Nothing
            Try
                objRC = New GetRemotClassObject
                IntCount_PWSetting = objRC.LoginPWSetting_IntCount_PWSetting()
                Exit Do
            Catch ex As Net.Sockets.SocketException
                defRes = ShowMessageSrvConn()
                If defRes = Global.System.Windows.Forms.DialogResult.Cancel Then
                    defRes = ShowMessageExit()
                    If defRes = Global.System.Windows.Forms.DialogResult.OK Then
                        defRes = Global.System.Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Other errors show the cnsdatafetch message once, and no retry is offered for
                ' them.
                ShowMessageError(ex, cnsdatafetch)
                defRes = Global.System.Windows.Forms.DialogResult.Cancel
            Finally
                If objRC IsNot Nothing Then objRC.Dispose()
            End Try
        Loop While defRes = MsgBoxResult.Retry
    End Function

End Class
