Imports W23ACBLL.bll_UtilFunction
''' <summary>
''' Queues ReconcillationStatement entities through AddReStatement and sends them all in one remote
''' insert with a company id. GetData reads saved statements by FYear and Compid. Both calls retry
''' on socket errors only when the connection dialog returns Retry, and may exit the application
''' through the exit prompt.
''' </summary>
Public Class ReconcillationStatement_BLL
    Inherits W23ACBLL.bll_UtilFunction


    ''' <summary>
    ''' Shared by Insert and GetData and kept between calls, so the Retry test reads the last answer
    ''' stored by either method.
    ''' </summary>
    Private DialogResult As System.Windows.Forms.DialogResult
    Public Data_ReStatement As New W23ACEntity.ReconcillationStatement
    ''' <summary>
    ''' Filled by AddReStatement and sent whole by Insert. This class never empties it.
    ''' </summary>
    Private ArrListReStatement As New ArrayList
    Private objGetRemotClassObject As W23ACDALC.GetRemotClassObject
    Private ObjBrasatiaException As BrasatiaException.BrasatiaException


    '**************************************************************ReconcillationStatement***********************************************************************
    Public Sub AddReStatement()
        Dim Ind As Integer
        Ind = Me.ArrListReStatement.Add(Me.Data_ReStatement)
        ' Each queued statement stays separate from the new one the caller fills next.
        Me.Data_ReStatement = New W23ACEntity.ReconcillationStatement
    End Sub
    'Insert Data In Reconcillation Statement
    Public Function Insert(ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' Returns the remote result, or False when an error is caught and the loop ends. An empty
        ' queue is still sent.
        Do
            Try
                Me.objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                Insert = Me.objGetRemotClassObject.ReconcillationStatement__Insert(Me.ArrListReStatement, webexception, Compid)
                Exit Do
            Catch obj As System.Net.Sockets.SocketException
                Me.DialogResult = ShowMessageSrvConn()
                If Me.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    Me.DialogResult = ShowMessageExit()
                    If Me.DialogResult = System.Windows.Forms.DialogResult.No Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.None
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, cCannotInsert)
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If Me.objGetRemotClassObject IsNot Nothing Then Me.objGetRemotClassObject.Dispose()
                Me.objGetRemotClassObject = Nothing
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
    End Function


    'Get All Data Of ReconcillationStatement
    Public Function GetData(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        ' An empty DataSet is the result when every attempt fails.
        Dim result As New DataSet
        Do
            Dim obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                obj = New W23ACDALC.GetRemotClassObject
                result = obj.ReconcillationStatement_GetData(FYear, Compid)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                Me.DialogResult = ShowMessageSrvConn()
                If Me.DialogResult = System.Windows.Forms.DialogResult.Yes Then
                    Me.DialogResult = ShowMessageExit()
                    If Me.DialogResult = System.Windows.Forms.DialogResult.No Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.None
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Shows the error and sets the stored dialog answer to None, so the loop ends.
                ShowMessageError(ex, cCannotGetData)
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If obj IsNot Nothing Then obj.Dispose()
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
        Return result
    End Function

End Class
