Imports System.Net.Sockets
Imports W23ACDALC
Imports W23ACEntity
Imports System.Windows.Forms
Imports BrasatiaException
''' <summary>
''' Keeps share-transfer entries in memory until Insert sends them to the remote data layer, and
''' reads form and report datasets for a company. Every remote method wraps its call in the same
''' Do...Loop While retry loop, which runs again only while msgresult equals DialogResult.Retry.
''' </summary>
Public Class Transfershare_BLL
    Inherits bll_UtilFunction

    ''' <summary>
    ''' Holds the last dialog answer and decides whether each retry loop runs again. It is shared by
    ''' every method in the class and is not reset when a call starts.
    ''' </summary>
    Dim msgresult As DialogResult
    ''' <summary>
    ''' Holds the items queued by AddparentShareTrans. Insert sends the whole list and nothing in
    ''' this class empties it, so queued items stay across Insert calls on the same instance.
    ''' </summary>
    Dim list_TransofShare As New List(Of EntityPChild)
    ''' <summary>
    ''' The transfer record the caller fills in. AddTransofShare attaches it to the current child
    ''' entity.
    ''' </summary>
    Public Data_Tansfer As New TransofShare
    ''' <summary>
    ''' The child entity being built. AddparentShareTrans queues it and then replaces it.
    ''' </summary>
    Public alist_TransofShare As New EntityPChild
    ''' <summary>
    ''' A new remote object is created on each attempt and disposed before the method returns or
    ''' loops.
    ''' </summary>
    Private obj_DALC As GetRemotClassObject
    Private objException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Queues the current entity and puts a new instance in the public field, so later edits
    ''' through alist_TransofShare do not touch the queued item. For the queued item to carry its
    ''' Parents link, call AddTransofShare first.
    ''' </summary>
    Public Sub AddparentShareTrans()
        list_TransofShare.Add(alist_TransofShare)
        alist_TransofShare = New EntityPChild
    End Sub
    ''' <summary>
    ''' Sets the filled record as Parents of the current child entity, then starts a new record so
    ''' the next transfer does not overwrite the linked one.
    ''' </summary>
    Public Sub AddTransofShare()
        alist_TransofShare.Parents = Data_Tansfer
        Data_Tansfer = New TransofShare
    End Sub

    ''' <summary>
    ''' Sends every queued entity for compId and returns the data layer's Boolean. It returns the
    ''' default False when the loop ends without a successful call.
    ''' </summary>
    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        ' When a SocketException occurs, the server-connection prompt appears. A Retry answer
        ' tries again. Any other answer leads to an exit prompt, where Cancel sets the answer back
        ' to Retry so the loop tries again. Any other answer at the exit prompt calls
        ' ExitApplication. Other exceptions loop again only when ShowMessageError returns Retry.
        Do
            Try
                obj_DALC = New GetRemotClassObject
                Insert = obj_DALC.TransferShare_DALC_Insert(list_TransofShare, webex, compId)

                ' The success path leaves through Exit Function, so it never reaches the dispose
                ' below the Try. It must dispose here.
                obj_DALC.Dispose()
                Exit Function
            Catch exsock As SocketException
                msgresult = ShowMessageSrvConn()
                If Not IsNothing(obj_DALC) Then obj_DALC.Dispose()
                If msgresult <> DialogResult.Retry Then
                    msgresult = ShowMessageExit()
                    If msgresult = Windows.Forms.DialogResult.Cancel Then
                        msgresult = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                msgresult = ShowMessageError(ex, 1)
            End Try
            ' Runs only after a failed attempt and frees the remote object before the next try or
            ' the return.
            If Not IsNothing(obj_DALC) Then obj_DALC.Dispose()
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function


    ''' <summary>
    ''' Returns the form dataset for compId. It returns Nothing when the loop ends without success,
    ''' because the failure paths never assign the function value.
    ''' </summary>
    Public Function Getformdata(compId As Integer) As DataSet
        Do
            Try
                obj_DALC = New GetRemotClassObject
                Getformdata = obj_DALC.GetFormdata(compId)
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
                ' The answer from ShowMessageError is stored, so Retry there repeats the call.
                msgresult = ShowMessageError(ex, 9330)
            Finally
                If Not IsNothing(obj_DALC) Then obj_DALC.Dispose()
                obj_DALC = Nothing
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Works like Getformdata but calls the transfer form-data query. It also returns Nothing on
    ''' failure.
    ''' </summary>
    Public Function GetformdataTassfer(compId As Integer) As DataSet
        Do
            Try
                obj_DALC = New GetRemotClassObject
                GetformdataTassfer = obj_DALC.GetFormdataTrasssfer(compId)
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
                msgresult = ShowMessageError(ex, 9330)
            Finally
                If Not IsNothing(obj_DALC) Then obj_DALC.Dispose()
                obj_DALC = Nothing
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Passes all five filters to the report query unchanged. The end of the range, disto, is a
    ''' String while disfrom is an Integer.
    ''' </summary>
    Public Function GetformdataReport(ByVal authId As Integer, ByVal MemberId As Integer, ByVal disfrom As Integer, ByVal disto As String, compId As Integer) As DataSet
        Do
            Try
                obj_DALC = New GetRemotClassObject
                GetformdataReport = obj_DALC.GetFormdatareport(authId, MemberId, disfrom, disto, compId)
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
                msgresult = ShowMessageError(ex, 9792)
            Finally
                If Not IsNothing(obj_DALC) Then obj_DALC.Dispose()
                obj_DALC = Nothing
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Reads the transfer report for authId and compId. It returns Nothing if every attempt fails.
    ''' </summary>
    Public Function GetformdataTrnsferReport(ByVal authId As Integer, compId As Integer) As DataSet
        Do
            Try
                obj_DALC = New GetRemotClassObject
                GetformdataTrnsferReport = obj_DALC.GetFormdatatrnsferreport(authId, compId)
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
                msgresult = ShowMessageError(ex, 9827)
            Finally
                If Not IsNothing(obj_DALC) Then obj_DALC.Dispose()
                obj_DALC = Nothing
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Deletes transfer details for cateid within CompID and returns the data layer's result. It
    ''' returns False when the user stops retrying.
    ''' </summary>
    Public Function deletedataTransdetails(ByVal cateid As Integer, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                obj_DALC = New GetRemotClassObject
                deletedataTransdetails = obj_DALC.deletedataTrans(cateid, CompID, webexception)
                obj_DALC.Dispose()
                Exit Function
            Catch exsock As SocketException
                msgresult = ShowMessageSrvConn()
                If Not IsNothing(obj_DALC) Then obj_DALC.Dispose()
                If msgresult <> DialogResult.Retry Then
                    msgresult = ShowMessageExit()
                    If msgresult = Windows.Forms.DialogResult.Cancel Then
                        msgresult = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                msgresult = ShowMessageError(ex, 9876)
            End Try
            If Not IsNothing(obj_DALC) Then obj_DALC.Dispose()
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function
End Class
