Imports System.Windows.Forms

''' <summary>
''' Queues Form_SH2 entries for one company and passes them, along with read, existence and delete
''' requests, to a remote data-access object. Callers fill Data_From_SH2, call AddFrom_SH2 once per
''' entry, then call Insert to send the whole queue. Each remote method creates a new
''' W23ACDALC.GetRemotClassObject, makes one call, disposes it, and runs inside the same loop. A
''' socket failure asks the user to retry or quit, while any other exception goes to
''' ShowMessageError and the method returns its default value.
''' </summary>
Public Class Form_SH2_BLL : Inherits bll_UtilFunction
    ''' <summary>
    ''' Last dialog answer. Because it is a field, it outlives each call, and the loop test in every
    ''' method reads it.
    ''' </summary>
    Dim result As DialogResult
    Public Data_From_SH2 As New W23ACEntity.Form_SH2
    ''' <summary>
    ''' Entries waiting for Insert; only AddFrom_SH2 adds to it.
    ''' </summary>
    Dim arn_From_SH2 As New ArrayList
    Dim objGetRemote As W23ACDALC.GetRemotClassObject
    Dim wexp As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Queues the current entry and puts a new one in its place, so edits for the next entry do not
    ''' touch the queued one.
    ''' </summary>
    Public Sub AddFrom_SH2()
        arn_From_SH2.Add(Data_From_SH2)
        Data_From_SH2 = New W23ACEntity.Form_SH2
    End Sub
    ''' <summary>
    ''' Sends the whole queue for CompId in one call. The queue is not emptied afterwards, and the
    ''' result stays 0 if the call never completes.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                ' A new remote object is made on each attempt, so a retry never reuses the one
                ' that failed.
                objGetRemote = New W23ACDALC.GetRemotClassObject
                Try
                    Insert = objGetRemote.Insert_Form_SH2(arn_From_SH2, CompId, webexception)
                Finally
                    objGetRemote.Dispose()
                End Try
                Exit Do
            Catch exp As System.Net.Sockets.SocketException
                ' Answers other than Abort are kept: Retry repeats the call and anything else ends
                ' the loop. After Abort, Cancel on the exit question becomes Retry and any other
                ' answer calls ExitApplication.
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
                ' Non-socket errors are reported here and end the loop.
                ShowMessageError(exc, Nothing)
                result = Windows.Forms.DialogResult.None
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function
    Public Function GetData_Form_SH2(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal compId As Integer) As DataSet
        ' Preset so that a failed or abandoned call returns an empty DataSet rather than Nothing.
        GetData_Form_SH2 = New DataSet
        Do
            Try
                objGetRemote = New W23ACDALC.GetRemotClassObject
                Try
                    GetData_Form_SH2 = objGetRemote.GetData_Form_SH2(DateFrom, DateTO, compId)
                Finally
                    objGetRemote.Dispose()
                End Try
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
                result = Windows.Forms.DialogResult.None
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Returns False when the delete call never completes.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objGetRemote = New W23ACDALC.GetRemotClassObject
                Try
                    DeleteRec = objGetRemote.Form_SH2_DALC_DeleteRec(id, CompID, webexception)
                Finally
                    objGetRemote.Dispose()
                End Try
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
                result = Windows.Forms.DialogResult.None
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Forwards the whole id list in one remote call instead of one call per id.
    ''' </summary>
    Public Function DeleteRecEx(ByVal AlistId As ArrayList, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objGetRemote = New W23ACDALC.GetRemotClassObject
                Try
                    DeleteRecEx = objGetRemote.Form_SH2_DALC_DeleteRecEX(AlistId, CompID, webexception)
                Finally
                    objGetRemote.Dispose()
                End Try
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
                result = Windows.Forms.DialogResult.None
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Returns the remote Integer answer for CompId, or 0 if the call never completes.
    ''' </summary>
    Public Function RecordExist(ByVal CompId As Integer) As Integer
        Do
            Try
                objGetRemote = New W23ACDALC.GetRemotClassObject
                Try
                    RecordExist = objGetRemote.Form_SH2_DALC_Exist(CompId)
                Finally
                    objGetRemote.Dispose()
                End Try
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
                result = Windows.Forms.DialogResult.None
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function
End Class
