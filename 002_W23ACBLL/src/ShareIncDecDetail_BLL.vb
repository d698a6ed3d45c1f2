Imports W23ACDALC.GetRemotClassObject
Imports System.Windows.Forms
Imports BrasatiaException.BrasatiaException
Imports W23ACEntity

''' <summary>
''' Uses the same queue-and-insert pattern for share increase/decrease records: each record becomes
''' the parent of an EntityPChild, the wrappers are queued, and Insert sends them in one call.
''' GetDataList reads them back by company.
''' </summary>
Public Class ShareIncDecDetail_BLL
    Inherits bll_UtilFunction
    Dim result As DialogResult
    Dim objException As BrasatiaException.BrasatiaException
    Dim objSerObj As W23ACDALC.GetRemotClassObject
    ''' <summary>
    ''' This queue of wrappers is sent by Insert and never cleared here, so a later Insert sends the
    ''' same entries again.
    ''' </summary>
    Private ObjListOfShareIncDec As New List(Of W23ACEntity.EntityPChild)

    ''' <summary>
    ''' This wrapper takes its parent from AddShareIncreaseDecrease and is queued by
    ''' AddShareIncDecDetail.
    ''' </summary>
    Public objShareIncreaseDecrease As New W23ACEntity.EntityPChild
    Public DataShareIncreaseDecrease As New W23ACEntity.ShareIncreaseDecrease


    Sub AddShareIncDecDetail()
        'adding ShareIncreaseDecrease objects to list
        ObjListOfShareIncDec.Add(objShareIncreaseDecrease)
        ' A new wrapper is needed so later edits do not reach the item already queued.
        objShareIncreaseDecrease = New W23ACEntity.EntityPChild
    End Sub

    Sub AddShareIncreaseDecrease()
        'passing ShareIncreaseDecrease as parent
        objShareIncreaseDecrease.Parents = DataShareIncreaseDecrease
        ' Call this before AddShareIncDecDetail. A new record is needed so the attached parent is
        ' not overwritten by the next entry.
        DataShareIncreaseDecrease = New W23ACEntity.ShareIncreaseDecrease
    End Sub


    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Do
            Try
                objSerObj = New W23ACDALC.GetRemotClassObject
                ' The arguments are in the order list, webex, compId. On an error that ends the
                ' loop, the result is False.
                Insert = objSerObj.ShareIncreaseDecrease_DALC_Insert(ObjListOfShareIncDec, webex, compId)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                result = ShowMessageSrvConn()
                ' Cancel asks whether to exit: No retries and any other answer ends the
                ' application.
                If result = Windows.Forms.DialogResult.Cancel Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.No Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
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
                GetDataList = objSerObj.ShareIncreaseDecrease_DALC_GetDataList(compId, webex)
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
                ' Non-socket errors are shown and swallowed, so callers must handle a Nothing
                ' result.
                ShowMessageError(ex, 14)
                result = Windows.Forms.DialogResult.None
            Finally
                If objSerObj IsNot Nothing Then objSerObj.Dispose()
                objSerObj = Nothing
            End Try

        Loop While result = Windows.Forms.DialogResult.Retry
    End Function
End Class
