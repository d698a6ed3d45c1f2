Imports W23ACEntity
Imports W23ACDALC
Imports BrasatiaException

''' <summary>
''' Uses the same queue-then-send pattern for group records, and adds name checks and reads. Every
''' remote call sits inside the Retry loop driven by defRes.
''' </summary>
Public Class GroupMaster_BLL
    Inherits bll_UtilFunction

    ''' <summary>
    ''' Holds the latest prompt answer. Each method keeps calling the service while this equals
    ''' Retry.
    ''' </summary>
    Private defRes As Windows.Forms.DialogResult
    Public Data_GroupMaster As EntGroupMaster
    ''' <summary>
    ''' Pending group records. Insert_GMaster and GroupMaster_Update both send this same list, so
    ''' fill it through AddDesigList before calling either one.
    ''' </summary>
    Private Temp_GroupMaster As New ArrayList
    Private objrc As GetRemotClassObject
    Private objE4Ex As BrasatiaException.BrasatiaException

    Sub New()
        Data_GroupMaster = New EntGroupMaster
    End Sub

    ''' <summary>
    ''' Queues the current Data_GroupMaster and replaces it with a new EntGroupMaster, so later
    ''' edits do not change the queued entry.
    ''' </summary>
    Sub AddDesigList()
        Temp_GroupMaster.Add(Data_GroupMaster)
        Data_GroupMaster = New EntGroupMaster
    End Sub
    ''' <summary>
    ''' Asks the service whether Desig is already used as a group name. Unlike GroupMaster_IsExist,
    ''' it passes no exception object to the service.
    ''' </summary>
    Function GroupMaster_CheckGroupNameExist(ByVal Desig As String) As Boolean

        Do
            Try
                objrc = Nothing
                objrc = New GetRemotClassObject
                ' If the call throws before this assignment, the result stays False, so a failed
                ' check reads the same as "name not found".
                GroupMaster_CheckGroupNameExist = objrc.GroupMaster_CheckGroupNameExist(Desig)

                objrc.Dispose()
                objrc = Nothing
                Exit Do

            Catch ex As Net.Sockets.SocketException
                ' On a socket failure, Retry loops back to a new proxy. Cancel opens the exit
                ' prompt, where OK turns defRes into Cancel to leave the loop, and any other
                ' answer ends the application through ExitApplication.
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
                ' Errors other than socket failures are shown once with the cnsExistsCheck label,
                ' and no retry prompt follows.
                ShowMessageError(ex, cnsExistsCheck)
                defRes = Global.System.Windows.Forms.DialogResult.Cancel
            Finally
                If objrc IsNot Nothing Then objrc.Dispose()
            End Try
        Loop While defRes = MsgBoxResult.Retry

    End Function
    ''' <summary>
    ''' Sends all queued groups for insertion. webexception is ByRef so the service can return its
    ''' error object to the caller.
    ''' </summary>
    Function Insert_GMaster(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Do
            Try
                objrc = Nothing
                objrc = New GetRemotClassObject
                Insert_GMaster = objrc.GroupMaster_Insert(Temp_GroupMaster, webexception)
                objrc.Dispose()
                objrc = Nothing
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
                ' Insert failures are reported with the cnsDatafetchSP label, the same label the
                ' read and update methods here use.
                ShowMessageError(ex, cnsDatafetchSP)
                defRes = Global.System.Windows.Forms.DialogResult.Cancel
            Finally
                If objrc IsNot Nothing Then objrc.Dispose()
            End Try
        Loop While defRes = MsgBoxResult.Retry

    End Function
    ''' <summary>
    ''' Returns all groups. It starts from an empty DataSet, so callers get an empty set instead of
    ''' Nothing when the fetch fails.
    ''' </summary>
    Function GroupMaster_GetData() As DataSet
        GroupMaster_GetData = New DataSet

        Do
            ' VB names are case-insensitive, so this local objRC hides the objrc field, and
            ' the read leaves the field untouched.
            Dim objRC As GetRemotClassObject = Nothing
            Try
                objRC = New GetRemotClassObject

                GroupMaster_GetData = objRC.GroupMaster_GetData()
                objRC.Dispose()
                objRC = Nothing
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
                ShowMessageError(ex, cnsDatafetchSP)
                defRes = Global.System.Windows.Forms.DialogResult.Cancel

            Finally
                If objRC IsNot Nothing Then objRC.Dispose()
            End Try
        Loop While defRes = MsgBoxResult.Retry
    End Function
    ''' <summary>
    ''' Overload that reads the group with the given id. It falls back to the same empty DataSet on
    ''' failure.
    ''' </summary>
    Function GroupMaster_GetData(ByVal id As Integer) As DataSet
        GroupMaster_GetData = New DataSet

        Do
            Dim objRC As GetRemotClassObject = Nothing
            Try
                objRC = New GetRemotClassObject

                GroupMaster_GetData = objRC.GroupMaster_GetData(id)
                objRC.Dispose()
                objRC = Nothing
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
                ShowMessageError(ex, cnsDatafetchSP)
                defRes = Global.System.Windows.Forms.DialogResult.Cancel

            Finally
                If objRC IsNot Nothing Then objRC.Dispose()
            End Try
        Loop While defRes = MsgBoxResult.Retry
    End Function
    ''' <summary>
    ''' Sends the queued list to the service's update call instead of the insert call. The result is
    ''' False if the call never returns.
    ''' </summary>
    Function GroupMaster_Update(ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Do
            Try
                objrc = Nothing
                objrc = New GetRemotClassObject
                GroupMaster_Update = objrc.GroupMaster_Update(Temp_GroupMaster, webexception)
                objrc.Dispose()
                objrc = Nothing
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
                ShowMessageError(ex, cnsDatafetchSP)
                defRes = Global.System.Windows.Forms.DialogResult.Cancel
            Finally
                If objrc IsNot Nothing Then objrc.Dispose()
            End Try
        Loop While defRes = MsgBoxResult.Retry

    End Function
    ''' <summary>
    ''' Existence check for PGpName that also passes webex by reference, so the service can report
    ''' its own error alongside the Boolean.
    ''' </summary>
    Function GroupMaster_IsExist(ByVal PGpName As String, ByRef webex As BrasatiaException.BrasatiaException) As Boolean

        Do
            Try
                objrc = Nothing
                objrc = New GetRemotClassObject
                GroupMaster_IsExist = objrc.GroupMaster_IsExist(PGpName, webex)
                objrc.Dispose()
                objrc = Nothing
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
                ' Any other failure shows the cnsExistsCheck message once, and the result stays
                ' False.
                ShowMessageError(ex, cnsExistsCheck)
                defRes = Global.System.Windows.Forms.DialogResult.Cancel

            Finally
                If objrc IsNot Nothing Then objrc.Dispose()
            End Try
        Loop While defRes = MsgBoxResult.Retry
    End Function

End Class
