Imports System.Net.Sockets
Imports System.Windows.Forms
Imports W23ACDALC
Imports W23ACEntity
Imports BrasatiaException.BrasatiaException

''' <summary>
''' Builds share-allotment entries as child objects that each carry a parent ShareAllotment and
''' queues them. It then uses the remote data service to insert them and to read allotment and
''' payment-detail lists for a company. The caller fills DataShareAllotment and calls
''' AddShareAllotment to attach it to the current child, then fills objShareAllotment and calls
''' AddShareAllotment_MBP1 to queue it. Calling them in the other order queues a child without that
''' parent. Every remote method wraps its call in the same retry loop, driven by the _msgbox field,
''' where a lost connection offers retry or exit.
''' </summary>
Public Class ShareAllotment_MBP1_BLL
    Inherits bll_UtilFunction
    Private _msgbox As DialogResult
    Private oException As BrasatiaException.BrasatiaException
    Private oDALC As W23ACDALC.GetRemotClassObject
    ''' <summary>
    ''' Queue sent by Insert. It is created in the constructor and only appended to here, so every
    ''' Insert sends all children added since construction.
    ''' </summary>
    Private oListEnt As Generic.List(Of EntityPChild)
    Public Sub New()
        oListEnt = New Generic.List(Of EntityPChild)
    End Sub
    Public objShareAllotment As New EntityPChild
    Public DataShareAllotment As New ShareAllotment

    Public Sub AddShareAllotment_MBP1()
        oListEnt.Add(objShareAllotment)
        ' A new child is needed because the list holds a reference. Otherwise later edits would
        ' change the queued child.
        objShareAllotment = New EntityPChild
    End Sub
    Public Sub AddShareAllotment()
        ' Only the reference is stored. The new ShareAllotment on the next line keeps later edits
        ' from changing this child's parent.
        objShareAllotment.Parents = DataShareAllotment
        DataShareAllotment = New ShareAllotment
    End Sub

    ''' <summary>
    ''' insert record
    ''' </summary>
    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Do
            Try
                oDALC = New W23ACDALC.GetRemotClassObject
                ' The whole queue goes in one call. Insert returns False, the Boolean default, if
                ' no attempt succeeds.
                Insert = oDALC.ShareAllotment_DALC_Insert(oListEnt, compId, webex)
                Exit Do

            Catch e As SocketException
                _msgbox = ShowMessageSrvConn()
                If _msgbox <> DialogResult.Retry Then
                    _msgbox = ShowMessageExit()
                    If _msgbox = Windows.Forms.DialogResult.No Then
                        _msgbox = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error dialog's answer is kept, so Retry there repeats the insert.
                _msgbox = ShowMessageError(ex, C_MSG_ERR_NEW & " ")
            Finally
                If oDALC IsNot Nothing Then oDALC.Dispose()
                oDALC = Nothing
            End Try
        Loop While _msgbox = Windows.Forms.DialogResult.Retry
    End Function


    Public Function GetDataList(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        GetDataList = New DataSet
        Do
            Try
                oDALC = New W23ACDALC.GetRemotClassObject
                GetDataList = oDALC.ShareAllotment_DALC_GetDataList(compId, webex)
                Exit Do
            Catch e As SocketException
                _msgbox = ShowMessageSrvConn()
                If _msgbox <> DialogResult.Retry Then
                    _msgbox = ShowMessageExit()
                    If _msgbox = Windows.Forms.DialogResult.No Then
                        _msgbox = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Storing the error dialog's answer lets Retry there repeat the query. Other
                ' answers return the empty DataSet set at the start.
                _msgbox = ShowMessageError(ex, C_MSG_GET_ACCOUNT & " ")
            Finally
                If oDALC IsNot Nothing Then oDALC.Dispose()
                oDALC = Nothing
            End Try
        Loop While _msgbox = Windows.Forms.DialogResult.Retry
    End Function
    Public Function GetDataListPaymentDetail(ByVal compId As Integer, ByVal categoryId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        GetDataListPaymentDetail = New DataSet
        Do
            Try
                oDALC = New W23ACDALC.GetRemotClassObject
                GetDataListPaymentDetail = oDALC.ShareAllotment_DALC_GetDataListPaymentDetail(compId, categoryId, webex)
                Exit Do
            Catch e As SocketException
                _msgbox = ShowMessageSrvConn()
                If _msgbox <> DialogResult.Retry Then
                    _msgbox = ShowMessageExit()
                    If _msgbox = Windows.Forms.DialogResult.No Then
                        _msgbox = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _msgbox = ShowMessageError(ex, C_MSG_GET_BUDGET & " ")
            Finally
                If oDALC IsNot Nothing Then oDALC.Dispose()
                oDALC = Nothing
            End Try
        Loop While _msgbox = Windows.Forms.DialogResult.Retry
    End Function


    ''' <summary>
    ''' Unlike GetDataListPaymentDetail, it takes no webex reference and calls the service's
    ''' ShareAllotment_DALC_GetdataPaymentdetails instead.
    ''' </summary>
    Public Function NewGetDataListPaymentDetail(ByVal compId As Integer, ByVal sharecategoryId As Integer) As DataSet
        NewGetDataListPaymentDetail = New DataSet
        Do
            Try
                oDALC = New W23ACDALC.GetRemotClassObject
                NewGetDataListPaymentDetail = oDALC.ShareAllotment_DALC_GetdataPaymentdetails(compId, sharecategoryId)
                Exit Do
            Catch e As SocketException
                _msgbox = ShowMessageSrvConn()
                If _msgbox <> DialogResult.Retry Then
                    _msgbox = ShowMessageExit()
                    If _msgbox = Windows.Forms.DialogResult.No Then
                        _msgbox = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _msgbox = ShowMessageError(ex, C_MSG_GET_ACCOUNT & " ")
            Finally
                If oDALC IsNot Nothing Then oDALC.Dispose()
                oDALC = Nothing
            End Try
        Loop While _msgbox = Windows.Forms.DialogResult.Retry
    End Function
End Class
