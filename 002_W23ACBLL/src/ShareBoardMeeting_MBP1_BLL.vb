Imports W23ACDALC.GetRemotClassObject
Imports System.Windows.Forms
Imports BrasatiaException.BrasatiaException
Imports W23ACEntity

''' <summary>
''' Builds board-meeting entries, each an EntityPChild with one ShareBoardMeeting parent and a list
''' of ShareAllotment children, and queues them for one Insert call. The other methods read from or
''' delete at the remote data service using the same retry loop.
''' </summary>
Public Class ShareBoardMeeting_MBP1_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the last answer from the connection dialogs, kept between calls. Each loop below
    ''' repeats only while it equals Retry.
    ''' </summary>
    Dim result As DialogResult
    Dim objExec As BrasatiaException.BrasatiaException
    Dim objSerObj As W23ACDALC.GetRemotClassObject
    ''' <summary>
    ''' This is the queue of finished meeting wrappers that Insert sends. Nothing here clears it, so
    ''' entries remain after Insert and are sent again on a later call.
    ''' </summary>
    Private ObjListOfBank As New List(Of W23ACEntity.EntityPChild)

    ''' <summary>
    ''' This wrapper receives one parent and any number of allotment children before
    ''' AddShareBoardMeeting_MBP1 queues it.
    ''' </summary>
    Public objShareBoardMeeting As New W23ACEntity.EntityPChild
    Public DataShareBoardMeeting As New W23ACEntity.ShareBoardMeeting
    ''' <summary>
    ''' The caller fills this allotment, and AddShareAllotment_AsChild then appends it to the
    ''' current wrapper.
    ''' </summary>
    Public DataShareAllotment As New W23ACEntity.ShareAllotment


    ''' <summary>
    ''' Call this last for each meeting, after the parent and all allotments are attached. The
    ''' wrapper is then swapped for a new one, so anything attached afterwards belongs to the next
    ''' meeting.
    ''' </summary>
    Sub AddShareBoardMeeting_MBP1()
        'adding board meeting objects to list
        ObjListOfBank.Add(objShareBoardMeeting)
        objShareBoardMeeting = New W23ACEntity.EntityPChild
    End Sub

    Sub AddShareBoardMeeting_AsParent()
        'passing board meeting as parent
        objShareBoardMeeting.Parents = DataShareBoardMeeting
        ' A new record is needed so that the next meeting's values do not overwrite the parent
        ' already attached.
        DataShareBoardMeeting = New W23ACEntity.ShareBoardMeeting
    End Sub

    ''' <summary>
    ''' This can be called many times per meeting. For example, three calls give the current wrapper
    ''' three children, in the order they were added.
    ''' </summary>
    Sub AddShareAllotment_AsChild()
        'adding allotment to child list
        objShareBoardMeeting.Childs.Add(DataShareAllotment)
        ' A new object is needed for the next allotment. Without it, a second call would put the
        ' same instance into Childs twice.
        DataShareAllotment = New W23ACEntity.ShareAllotment
    End Sub

    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Do
            Try
                objSerObj = New W23ACDALC.GetRemotClassObject
                ' The arguments here are in the order list, compId, webex, unlike the other Insert
                ' methods in this module.
                Insert = objSerObj.ShareBoardMeeting_DALC_Insert(ObjListOfBank, compId, webex)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                result = ShowMessageSrvConn()
                ' Cancel asks for exit confirmation: No retries and any other answer ends the
                ' application. Answering Retry at the first prompt repeats directly.
                If result = Windows.Forms.DialogResult.Cancel Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.No Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error is shown and not rethrown, and Insert then returns False.
                ShowMessageError(ex, 1)
                result = Windows.Forms.DialogResult.None
            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
                objSerObj = Nothing
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Returns the string the service gives for compId and cateId. It is Nothing when the call
    ''' throws and the loop ends.
    ''' </summary>
    Function GetMaxAllotmentNo(ByVal compId As Integer, ByVal cateId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As String
        Do
            Try
                objSerObj = New W23ACDALC.GetRemotClassObject
                GetMaxAllotmentNo = objSerObj.ShareAllotment_DALC_GetMaxallotmentNo(compId, cateId, webex)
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
                ShowMessageError(ex, 8829)
                result = Windows.Forms.DialogResult.None

            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
                objSerObj = Nothing
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function

    Function GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As System.Data.DataSet
        ' Creating the DataSet up front means a failed call returns an empty DataSet instead of
        ' Nothing.
        Dim ds As New System.Data.DataSet
        Do
            Try
                objSerObj = New W23ACDALC.GetRemotClassObject
                ds = objSerObj.ShareBoardMeeting_DALC_GetDataList(compId, webex)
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

        ' This is either the service's DataSet or the empty one created at the start.
        Return ds

    End Function

    ''' <summary>
    ''' The method returns from inside the Try on success. If the loop ends after an error, it falls
    ''' through and returns the Boolean default, False.
    ''' </summary>
    Function IsDataExist(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                ' Declared inside the Try, so each attempt starts from False.
                Dim isExist As Boolean = False
                objSerObj = New W23ACDALC.GetRemotClassObject
                isExist = objSerObj.ShareBoardMeeting_DALC_IsDataExist(compId, webex)
                Return isExist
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
                ShowMessageError(ex, 8864)
                result = Windows.Forms.DialogResult.None
            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
                objSerObj = Nothing
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Asks the service to delete allotments for cateId and compId and returns its Boolean answer.
    ''' It gives False when the call throws and the loop ends.
    ''' </summary>
    Function deletedataAllotment(ByVal cateId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objSerObj = New W23ACDALC.GetRemotClassObject
                deletedataAllotment = objSerObj.ShareAllotment_DALC_DeleteAllotMent(cateId, compId, webex)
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
                ' The error is reported and not rethrown.
                ShowMessageError(ex, 8887)
                result = Windows.Forms.DialogResult.None
            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
                objSerObj = Nothing
            End Try

        Loop While result = Windows.Forms.DialogResult.Retry
    End Function
End Class
