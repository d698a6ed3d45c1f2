Imports W23ACEntity
Imports W23ACDALC
Imports System.Net.Sockets
Imports System.Windows.Forms
Public Class FinancialParameter_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Shared by every call in this class, this field decides when the loop stops: any value other
    ''' than Retry ends it. The generic Exception handler leaves it unchanged, so on that path the
    ''' loop's exit depends on whatever an earlier call left here, which starts as
    ''' DialogResult.None.
    ''' </summary>
    Dim ReturnValue As DialogResult
    Public Data_FinancialParameters As New FinancialParameters
    ''' <summary>
    ''' Holds the rows queued by AddFinancialParameter until Insert sends them all at once; nothing
    ''' in this class empties it, so it keeps every row added over the object's lifetime.
    ''' </summary>
    Dim lst As New ArrayList
    Dim obj As GetRemotClassObject
    Dim webex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Queues the entity the caller has just filled, then replaces the public field with a new one.
    ''' The caller sets fields on Data_FinancialParameters and calls this once per row, so each
    ''' queued row is a separate object.
    ''' </summary>
    Public Sub AddFinancialParameter()
        Dim add As Integer
        add = lst.Add(Data_FinancialParameters)
        Data_FinancialParameters = New FinancialParameters
    End Sub
    ''' <summary>
    ''' Sends every queued row for CompId in a single remote call, even when nothing has been
    ''' queued. webexception is handed straight to that call.
    ''' </summary>
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Do
            Try
                obj = New GetRemotClassObject
                Dim result As Boolean = obj.FinancialParameters_Insert(lst, CompId, webexception)
                obj.Dispose()
                Return result
            Catch ex As SocketException
                ' Choosing Retry here leads on to the exit prompt. Answering Yes there sets
                ' ReturnValue to OK, which ends the loop so Insert falls through to False; any
                ' other answer calls ExitApplication.
                ReturnValue = ShowMessageSrvConn()
                If ReturnValue = Windows.Forms.DialogResult.Retry Then
                    ReturnValue = ShowMessageExit()
                    If ReturnValue = Windows.Forms.DialogResult.Yes Then
                        ReturnValue = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Insert,BLL")
            End Try
        Loop Until ReturnValue <> Windows.Forms.DialogResult.Retry
        ' Reached only when the loop ends without a successful remote call.
        Return False
    End Function

    ''' <summary>
    ''' The local obj declared below shadows the field. If no attempt succeeds, the new DataSet made
    ''' here is returned as it is, so callers get an empty set rather than Nothing.
    ''' </summary>
    Public Function GetData(ByVal FrmType As String, ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Try
                Dim obj As New GetRemotClassObject
                ds = obj.FinParameter_DALC_GetData(FrmType, FYear, Compid)
                obj.Dispose()
                Return ds
            Catch ex As SocketException
                ReturnValue = ShowMessageSrvConn()
                If ReturnValue = Windows.Forms.DialogResult.Retry Then
                    ReturnValue = ShowMessageExit()
                    If ReturnValue = Windows.Forms.DialogResult.Yes Then
                        ReturnValue = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "GetData,BLL")
            End Try
        Loop Until ReturnValue <> Windows.Forms.DialogResult.Retry
        Return ds
    End Function
    ''' <summary>
    ''' Handles failures the same way as Insert and returns False when no attempt succeeds.
    ''' </summary>
    Public Function deleteGetData(ByVal FrmType As String, ByVal FYear As Integer, ByVal Compid As Integer) As Boolean
        Do
            Try
                obj = New GetRemotClassObject
                Dim result As Boolean = obj.FinParameter_DALC_deleteGetData(FrmType, FYear, Compid)
                obj.Dispose()
                Return result
            Catch ex As SocketException
                ReturnValue = ShowMessageSrvConn()
                If ReturnValue = Windows.Forms.DialogResult.Retry Then
                    ReturnValue = ShowMessageExit()
                    If ReturnValue = Windows.Forms.DialogResult.Yes Then
                        ReturnValue = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "deleteGetdata Bll")
            End Try
        Loop Until ReturnValue <> Windows.Forms.DialogResult.Retry
        Return False
    End Function
End Class
