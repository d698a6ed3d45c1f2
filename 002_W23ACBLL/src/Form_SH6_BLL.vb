Imports System.Windows.Forms

''' <summary>
''' Gathers RegisterSH_6 entries for a company and sends them to a remote data-access object, which
''' also serves date-range reads, existence checks and single or batch deletes. Data_From_SH6 is
''' filled by the caller and moved into the queue by AddFrom_SH6; Insert then transmits the whole
''' queue. Each method creates, calls and disposes its own W23ACDALC.GetRemotClassObject inside a
''' loop that repeats while result equals Retry. On socket errors the user chooses to retry or exit,
''' while other errors go to ShowMessageError and leave the default return value.
''' </summary>
Public Class Form_SH6_BLL : Inherits bll_UtilFunction
    ''' <summary>
    ''' Shared by every method: it keeps the last dialog answer after a call returns, and each
    ''' loop's exit test reads it.
    ''' </summary>
    Dim result As DialogResult
    Public Data_From_SH6 As New W23ACEntity.RegisterSH_6
    ''' <summary>
    ''' Queue of RegisterSH_6 entries built by AddFrom_SH6 and consumed by Insert.
    ''' </summary>
    Dim arn_From_SH6 As New ArrayList
    Dim objGetRemote As W23ACDALC.GetRemotClassObject
    Dim wexp As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Moves the filled entry into the queue and replaces it with a new instance for the next
    ''' entry.
    ''' </summary>
    Public Sub AddFrom_SH6()
        arn_From_SH6.Add(Data_From_SH6)
        Data_From_SH6 = New W23ACEntity.RegisterSH_6
    End Sub
    ''' <summary>
    ''' Inserts every queued entry for CompId in one call, and webexception is handed to the remote
    ''' method by reference. The queue is kept afterwards, and the return value is 0 when no attempt
    ''' succeeds.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                ' Each attempt uses a newly built remote object instead of the one whose call
                ' failed.
                objGetRemote = Nothing
                objGetRemote = New W23ACDALC.GetRemotClassObject
                Insert = objGetRemote.Insert_Form_SH6(arn_From_SH6, CompId, webexception)
                Exit Do
            Catch exp As System.Net.Sockets.SocketException
                ' Retry from the first dialog loops again, and any answer other than Abort ends
                ' the loop. Abort asks whether to exit: Cancel becomes Retry, and anything else
                ' calls ExitApplication.
                result = ShowMessageSrvConn()
                If result = Windows.Forms.DialogResult.Abort Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.Cancel Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch exc As Exception
                ShowMessageError(exc, Nothing)
                Exit Do
            Finally
                If objGetRemote IsNot Nothing Then objGetRemote.Dispose()
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function
    Public Function GetData_Form_SH6(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal compId As Integer) As DataSet
        ' Preset so that callers get an empty DataSet instead of Nothing when the read does not
        ' complete.
        GetData_Form_SH6 = New DataSet
        Do
            Try
                objGetRemote = Nothing
                objGetRemote = New W23ACDALC.GetRemotClassObject
                GetData_Form_SH6 = objGetRemote.GetData_Form_SH6(DateFrom, DateTO, compId)
                Exit Do
            Catch exp As System.Net.Sockets.SocketException
                result = ShowMessageSrvConn()
                If result = Windows.Forms.DialogResult.Abort Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.Cancel Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch exc As Exception
                ShowMessageError(exc, A.ResStr(5613))
                Exit Do
            Finally
                If objGetRemote IsNot Nothing Then objGetRemote.Dispose()
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Removes a single record by id for CompID and returns False if the call never completes.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objGetRemote = Nothing
                objGetRemote = New W23ACDALC.GetRemotClassObject
                DeleteRec = objGetRemote.Form_SH6_DALC_DeleteRec(id, CompID, webexception)
                Exit Do
            Catch exp As System.Net.Sockets.SocketException
                result = ShowMessageSrvConn()
                If result = Windows.Forms.DialogResult.Abort Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.Cancel Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch exc As Exception
                ShowMessageError(exc, A.ResStr(52))
                Exit Do
            Finally
                If objGetRemote IsNot Nothing Then objGetRemote.Dispose()
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Returns the remote Integer answer about records for CompId, defaulting to 0 when no attempt
    ''' completes.
    ''' </summary>
    Public Function RecordExist(ByVal CompId As Integer) As Integer
        Do
            Try
                objGetRemote = Nothing
                objGetRemote = New W23ACDALC.GetRemotClassObject
                RecordExist = objGetRemote.Form_SH6_DALC_Exist(CompId)
                Exit Do
            Catch exp As System.Net.Sockets.SocketException
                result = ShowMessageSrvConn()
                If result = Windows.Forms.DialogResult.Abort Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.Cancel Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch exc As Exception
                ShowMessageError(exc, A.ResStr(2126))
                Exit Do
            Finally
                If objGetRemote IsNot Nothing Then objGetRemote.Dispose()
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Batch form of DeleteRec: the id list goes to the remote side in one call.
    ''' </summary>
    Public Function DeleteRecEx(ByVal AlistId As ArrayList, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objGetRemote = Nothing
                objGetRemote = New W23ACDALC.GetRemotClassObject
                DeleteRecEx = objGetRemote.Form_SH6_DALC_DeleteRecEX(AlistId, CompID, webexception)
                Exit Do
            Catch exp As System.Net.Sockets.SocketException
                result = ShowMessageSrvConn()
                If result = Windows.Forms.DialogResult.Abort Then
                    result = ShowMessageExit()
                    If result = Windows.Forms.DialogResult.Cancel Then
                        result = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch exc As Exception
                ShowMessageError(exc, A.ResStr(52))
                Exit Do
            Finally
                If objGetRemote IsNot Nothing Then objGetRemote.Dispose()
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function
End Class
