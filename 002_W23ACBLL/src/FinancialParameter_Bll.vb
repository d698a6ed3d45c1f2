Imports W23ACEntity
Imports W23ACDALC
Imports System.Net.Sockets
Imports System.Windows.Forms
Public Class FinancialParameter_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Shared by every call in this class, this field decides when the loop stops: any value other
    ''' than Retry ends it. Each attempt clears it first, so only a Retry answer to this attempt's
    ''' connection prompt runs the loop again.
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
                ReturnValue = Windows.Forms.DialogResult.None
                obj = New GetRemotClassObject
                Dim result As Boolean = obj.FinancialParameters_Insert(lst, CompId, webexception)
                Return result
            Catch ex As SocketException
                ' Choosing Retry here runs the loop again; any other choice leads on to the exit
                ' prompt. Answering Yes there sets ReturnValue to OK, which ends the loop so Insert
                ' falls through to False; any other answer calls ExitApplication.
                ReturnValue = ShowMessageSrvConn()
                If ReturnValue <> Windows.Forms.DialogResult.Retry Then
                    ReturnValue = ShowMessageExit()
                    If ReturnValue = Windows.Forms.DialogResult.Yes Then
                        ReturnValue = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Insert,BLL")
            Finally
                If obj IsNot Nothing Then obj.Dispose()
                obj = Nothing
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
            Dim obj As GetRemotClassObject = Nothing
            Try
                ReturnValue = Windows.Forms.DialogResult.None
                obj = New GetRemotClassObject
                ds = obj.FinParameter_DALC_GetData(FrmType, FYear, Compid)
                Return ds
            Catch ex As SocketException
                ReturnValue = ShowMessageSrvConn()
                If ReturnValue <> Windows.Forms.DialogResult.Retry Then
                    ReturnValue = ShowMessageExit()
                    If ReturnValue = Windows.Forms.DialogResult.Yes Then
                        ReturnValue = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "GetData,BLL")
            Finally
                If obj IsNot Nothing Then obj.Dispose()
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
                ReturnValue = Windows.Forms.DialogResult.None
                obj = New GetRemotClassObject
                Dim result As Boolean = obj.FinParameter_DALC_deleteGetData(FrmType, FYear, Compid)
                Return result
            Catch ex As SocketException
                ReturnValue = ShowMessageSrvConn()
                If ReturnValue <> Windows.Forms.DialogResult.Retry Then
                    ReturnValue = ShowMessageExit()
                    If ReturnValue = Windows.Forms.DialogResult.Yes Then
                        ReturnValue = Windows.Forms.DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "deleteGetdata Bll")
            Finally
                If obj IsNot Nothing Then obj.Dispose()
                obj = Nothing
            End Try
        Loop Until ReturnValue <> Windows.Forms.DialogResult.Retry
        Return False
    End Function
End Class
