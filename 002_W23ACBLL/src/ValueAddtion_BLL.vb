Imports System.Net.Sockets
Imports System.Windows.Forms
Imports W23ACDALC
Imports W23ACEntity
Imports BrasatiaException


''' <summary>
''' Queues value-addition records and inserts them all in one remote call. It also reads
''' value-addition data by financial year and company.
''' </summary>
Public Class ValueAddtion_BLL
    Inherits bll_UtilFunction

    Dim msgresult As DialogResult
    ''' <summary>
    ''' The record the caller fills in before calling AddValueAddtion.
    ''' </summary>
    Public Data_ValueAddtion As New ValueAddtion

    ''' <summary>
    ''' An untyped ArrayList of ValueAddtion items. Insert sends the whole list and nothing here
    ''' clears it.
    ''' </summary>
    Private list_ValueAddtion As New ArrayList
    Private obj_DALC As GetRemotClassObject
    Private objException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Queues the filled record, then replaces the public field, so later edits do not change the
    ''' queued object.
    ''' </summary>
    Public Sub AddValueAddtion()
        list_ValueAddtion.Add(Data_ValueAddtion)
        Data_ValueAddtion = New ValueAddtion
    End Sub
    ''' <summary>
    ''' Returns the data layer's result for the queued list, or False when the loop ends. Other
    ''' exceptions repeat the attempt only when ShowMessageError returns Retry.
    ''' </summary>
    Public Function Insert(ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                obj_DALC = New GetRemotClassObject
                Insert = obj_DALC.ValueAddtion__Insert(list_ValueAddtion, webexception, Compid)
                obj_DALC.Dispose()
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
                msgresult = ShowMessageError(ex, 1)
            End Try
            If Not IsNothing(obj_DALC) Then obj_DALC.Dispose()
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function
    Public Function GetData(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        ' Starts as an empty DataSet, so a caller gets an empty set, not Nothing, when no attempt
        ' succeeds.
        GetData = New DataSet
        Do
            Dim objRemote As GetRemotClassObject = Nothing
            Try
                ' A local object is made on each pass, so a retry always uses a new remote
                ' connection.
                objRemote = New GetRemotClassObject
                GetData = objRemote.ValueAddtion_GetData(FYear, Compid)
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
                msgresult = ShowMessageError(ex, 37)
            Finally
                If objRemote IsNot Nothing Then objRemote.Dispose()
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function
End Class
