Imports System.Windows.Forms

''' <summary>
''' Collects RegisterSH_3 entries for a company and hands them, together with date-range reads,
''' existence checks and single or batch deletes, to a remote data-access object. A caller fills
''' Data_From_SH3, queues it with AddFrom_SH3 as often as needed, and finally calls Insert with the
''' company id. Every remote method builds a fresh W23ACDALC.GetRemotClassObject per attempt,
''' disposes it after the call, and shares one retry loop driven by the result field. Socket errors
''' lead to retry-or-exit dialogs, and other errors are reported and end with the method's default
''' value.
''' </summary>
Public Class Form_SH3_BLL : Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the latest dialog choice across calls; each method's loop condition tests it.
    ''' </summary>
    Dim result As DialogResult
    Public Data_From_SH3 As New W23ACEntity.RegisterSH_3
    ''' <summary>
    ''' Pending RegisterSH_3 entries; Insert sends them all at once.
    ''' </summary>
    Dim arn_From_SH3 As New ArrayList
    Dim objGetRemote As W23ACDALC.GetRemotClassObject
    Dim wexp As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Adds the current entry to the queue and starts a fresh one, so later changes cannot alter
    ''' what is already queued.
    ''' </summary>
    Public Sub AddFrom_SH3()
        arn_From_SH3.Add(Data_From_SH3)
        Data_From_SH3 = New W23ACEntity.RegisterSH_3
    End Sub
    ''' <summary>
    ''' Passes the queue, CompId and webexception (by reference) to the remote insert. Entries stay
    ''' queued after the call, and 0 is returned if it never succeeds.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                objGetRemote = New W23ACDALC.GetRemotClassObject
                Try
                    Insert = objGetRemote.Insert_Form_SH3(arn_From_SH3, CompId, webexception)
                Finally
                    objGetRemote.Dispose()
                End Try
                ' Reached only after both the call and Dispose succeed. Without it, a Retry still
                ' held in result would repeat a call that had already worked.
                Exit Do
            Catch exp As System.Net.Sockets.SocketException
                ' Only Abort opens the exit question; Cancel there is turned into Retry, and any
                ' other choice calls ExitApplication. A first answer of Retry loops again, and any
                ' other answer stops.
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
                result = Windows.Forms.DialogResult.None
            End Try
        Loop While result = Windows.Forms.DialogResult.Retry
    End Function
    Public Function GetData_Form_SH3(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal compId As Integer) As DataSet
        ' Ensures an empty DataSet, not Nothing, comes back when the remote read is abandoned or
        ' fails.
        GetData_Form_SH3 = New DataSet
        Do
            Try
                objGetRemote = New W23ACDALC.GetRemotClassObject
                Try
                    GetData_Form_SH3 = objGetRemote.GetData_Form_SH3(DateFrom, DateTO, compId)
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
    ''' Deletes one record of CompID and returns False if the call never completes.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objGetRemote = New W23ACDALC.GetRemotClassObject
                Try
                    DeleteRec = objGetRemote.Form_SH3_DALC_DeleteRec(id, CompID, webexception)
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
    ''' Returns 0 when the existence check does not complete; any other value is whatever the remote
    ''' method reports.
    ''' </summary>
    Public Function RecordExist(ByVal CompId As Integer) As Integer
        Do
            Try
                objGetRemote = New W23ACDALC.GetRemotClassObject
                Try
                    RecordExist = objGetRemote.Form_SH3_DALC_Exist(CompId)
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
    ''' <summary>
    ''' Sends all ids in AlistId in a single remote delete and returns False if it never completes.
    ''' </summary>
    Public Function DeleteRecEx(ByVal AlistId As ArrayList, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objGetRemote = New W23ACDALC.GetRemotClassObject
                Try
                    DeleteRecEx = objGetRemote.Form_SH3_DALC_DeleteRecEX(AlistId, CompID, webexception)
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
End Class
