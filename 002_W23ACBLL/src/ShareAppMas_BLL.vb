Imports W23ACDALC.GetRemotClassObject
Imports System.Windows.Forms
Imports BrasatiaException.BrasatiaException
Imports W23ACEntity

''' <summary>
''' Queues share-application records as parent wrappers and sends the whole queue in one Insert
''' call, while each read method fetches from the remote data service inside its own retry loop.
''' </summary>
Public Class ShareAppMas_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the last answer from the connection dialogs. Because it is a field, it keeps its value
    ''' between calls, and every Do loop below repeats only while it equals Retry.
    ''' </summary>
    Dim result As DialogResult
    Dim objecxeption As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' A new proxy is created for every attempt and is disposed when the attempt ends, whether or
    ''' not the remote call returns normally.
    ''' </summary>
    Dim objSerObj As W23ACDALC.GetRemotClassObject
    ''' <summary>
    ''' AddShareAppMas fills this queue and Insert sends all of it. Nothing in this class clears it,
    ''' so a second Insert sends the earlier entries again.
    ''' </summary>
    Private ObjListOfAcc As New List(Of W23ACEntity.EntityPChild)

    ''' <summary>
    ''' This is the wrapper being built now: AddShareAppMaster sets its parent, then AddShareAppMas
    ''' queues it.
    ''' </summary>
    Public objShareAppMaster As New W23ACEntity.EntityPChild
    ''' <summary>
    ''' The caller fills this record, and AddShareAppMaster then attaches it to objShareAppMaster.
    ''' </summary>
    Public DataShareAppMaster As New W23ACEntity.ShareAppMaster

    'add ShareAppMaster objects to ObjListOfAcc list
    Sub AddShareAppMas()
        'adding ShareAppMaster objects to list
        ObjListOfAcc.Add(objShareAppMaster)
        ' A new wrapper replaces the queued one, so later edits by the caller cannot change the
        ' item already in the list.
        objShareAppMaster = New W23ACEntity.EntityPChild
    End Sub

    'add ShareAppMaster list to parent list
    Sub AddShareAppMaster()
        'passing ShareAppMaster list to parent list
        objShareAppMaster.Parents = DataShareAppMaster
        ' Call this before AddShareAppMas. If the order is reversed, the queued wrapper goes
        ' without this parent and the parent lands on the next wrapper. The new record keeps the
        ' next entry from overwriting the attached one.
        DataShareAppMaster = New W23ACEntity.ShareAppMaster
    End Sub

    'insert all parent values in database.
    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Do
            Try
                'assign memory to objSerObj object
                objSerObj = New W23ACDALC.GetRemotClassObject
                ' The whole queue goes to the service in one call, with the arguments in the order
                ' list, webex, compId.
                Insert = objSerObj.ShareAppMaster_DALC_Insert(ObjListOfAcc, webex, compId)
                ' On success the loop ends here, whatever value result holds.
                Exit Do
            Catch ex As Net.Sockets.SocketException
                ' A socket exception means the server could not be reached. Answering Retry here
                ' repeats the call through the loop condition.
                result = ShowMessageSrvConn()
                ' Cancel leads to an exit confirmation: No becomes Retry so the loop runs again,
                ' and any other answer ends the application.
                If result = Windows.Forms.DialogResult.Cancel Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.No Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Any other exception is shown to the user and not rethrown. If the loop ends
                ' here, Insert returns False, the default for its Boolean result.
                ShowMessageError(ex, 1)
                result = Windows.Forms.DialogResult.None
            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
                objSerObj = Nothing
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns the service's DataSet for compId. If the call throws and the loop ends, the function
    ''' variable is never assigned and the result is Nothing.
    ''' </summary>
    Function GetDatalist(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As System.Data.DataSet
        Do
            Try
                objSerObj = New W23ACDALC.GetRemotClassObject
                GetDatalist = objSerObj.ShareAppMaster_DALC_GetDataList(compId, webex)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                result = ShowMessageSrvConn()
                If result <> Windows.Forms.DialogResult.Retry Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.No Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Non-socket errors are reported and swallowed, so callers must expect a Nothing
                ' result.
                ShowMessageError(ex, 157)
                result = Windows.Forms.DialogResult.None
            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
                objSerObj = Nothing
            End Try

        Loop While result = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Follows the same pattern as GetDatalist but passes prmmstrId as well as compId. It returns
    ''' Nothing when the call fails and the loop ends.
    ''' </summary>
    Function GetDataListByMasterId(ByVal prmmstrId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As System.Data.DataSet
        Do
            Try
                objSerObj = New W23ACDALC.GetRemotClassObject
                GetDataListByMasterId = objSerObj.ShareAppMaster_DALC_GetDataListByMasterId(prmmstrId, compId, webex)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                result = ShowMessageSrvConn()
                If result <> Windows.Forms.DialogResult.Retry Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.No Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 8759)
                result = Windows.Forms.DialogResult.None
            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
                objSerObj = Nothing
            End Try

        Loop While result = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Takes the same two keys as GetDataListByMasterId but calls the service's amtdue query. It
    ''' gives Nothing on failure.
    ''' </summary>
    Function GetDataListByAmtdue(ByVal prmmstrId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As System.Data.DataSet
        Do
            Try
                objSerObj = New W23ACDALC.GetRemotClassObject
                GetDataListByAmtdue = objSerObj.ShareAppMaster_DALC_GetDataListByamtdue(prmmstrId, compId, webex)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                result = ShowMessageSrvConn()
                If result <> Windows.Forms.DialogResult.Retry Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.No Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 8790)
                result = Windows.Forms.DialogResult.None
            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
                objSerObj = Nothing
            End Try

        Loop While result = Windows.Forms.DialogResult.Retry
    End Function

    Function IsData(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                ' Setting False before the remote call makes False the answer when an attempt
                ' throws.
                IsData = False
                objSerObj = New W23ACDALC.GetRemotClassObject
                IsData = objSerObj.ShareAppMaster_DALC_Isdata(compId, webex)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                result = ShowMessageSrvConn()
                If result <> Windows.Forms.DialogResult.Retry Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.No Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error is shown and not rethrown, and IsData then reports False.
                ShowMessageError(ex, 157)
                result = Windows.Forms.DialogResult.None
            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
                objSerObj = Nothing
            End Try

        Loop While result = Windows.Forms.DialogResult.Retry
    End Function

End Class
