Imports W23ACDALC.GetRemotClassObject
Imports System.Windows.Forms
Imports BrasatiaException.BrasatiaException
Imports W23ACEntity

''' <summary>
''' Queues folio settings, each wrapped as the parent of an EntityPChild, and sends the queue in one
''' Insert call. GetDataList and IsExist_ShareFolioSetting query the remote data service, and each
''' retries after a lost connection when the user asks.
''' </summary>
Public Class ShareFolioSetting_MBP1_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the dialog answer that controls every retry loop here, and it keeps its value between
    ''' calls.
    ''' </summary>
    Dim result As DialogResult
    Dim objException As BrasatiaException.BrasatiaException
    Dim objSerObj As W23ACDALC.GetRemotClassObject
    ''' <summary>
    ''' AddShareFolioSetting_MBP1 fills this queue and Insert sends it. Nothing here clears it, so
    ''' repeated Insert calls resend earlier settings.
    ''' </summary>
    Private ObjListOfFolioSetting As New List(Of W23ACEntity.EntityPChild)

    ''' <summary>
    ''' This is the wrapper being built: it gets its parent from AddShareFolioSetting and is queued
    ''' by AddShareFolioSetting_MBP1.
    ''' </summary>
    Public objShareFolioSetting As New W23ACEntity.EntityPChild
    Public DataShareFolioSetting As New W23ACEntity.ShareFolioSetting


    Sub AddShareFolioSetting_MBP1()
        'adding ShareFolioSetting objects to list
        ObjListOfFolioSetting.Add(objShareFolioSetting)
        ' Swapping in a new wrapper keeps the caller's next edits off the queued item.
        objShareFolioSetting = New W23ACEntity.EntityPChild
    End Sub

    Sub AddShareFolioSetting()
        'passing ShareFolioSetting as parent
        objShareFolioSetting.Parents = DataShareFolioSetting
        ' Call this before AddShareFolioSetting_MBP1. Reversed, the parent attaches to the next
        ' wrapper instead of the queued one.
        DataShareFolioSetting = New W23ACEntity.ShareFolioSetting
    End Sub


    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Do
            Try
                objSerObj = New W23ACDALC.GetRemotClassObject
                ' The arguments are in the order list, webex, compId.
                Insert = objSerObj.ShareFolioSetting_MBP1_DALC_Insert(ObjListOfFolioSetting, webex, compId)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                result = ShowMessageSrvConn()
                ' Cancel leads to an exit question: No retries, any other answer ends the
                ' application, and Retry at the first prompt repeats the loop.
                If result = Windows.Forms.DialogResult.Cancel Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.No Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error is shown and not rethrown, and Insert returns False.
                ShowMessageError(ex, 1)
                result = Windows.Forms.DialogResult.None
            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
                objSerObj = Nothing
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns the service's DataSet for compId, or Nothing when the call throws and the loop ends.
    ''' </summary>
    Function GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As System.Data.DataSet
        Do
            Try
                objSerObj = New W23ACDALC.GetRemotClassObject
                GetDataList = objSerObj.ShareFolioSetting_MBP1_DALC_GetDataList(compId, webex)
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
                ShowMessageError(ex, 14)
                result = Windows.Forms.DialogResult.None
            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
                objSerObj = Nothing
            End Try

        Loop While result = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns the service's Boolean answer for AuthCapMasId within compId. It gives False when the
    ''' call throws and the loop ends.
    ''' </summary>
    Function IsExist_ShareFolioSetting(ByVal AuthCapMasId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean

        Do
            Try
                objSerObj = New W23ACDALC.GetRemotClassObject
                IsExist_ShareFolioSetting = objSerObj.ShareFolioSetting_MBP1_DALC_IsExist_ShareFolioSetting(AuthCapMasId, compId, webex)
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
                ' The error is shown to the user and not passed to the caller.
                ShowMessageError(ex, 8926)
                result = Windows.Forms.DialogResult.None
            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
                objSerObj = Nothing
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function

End Class
