Imports W23ACBLL.bll_UtilFunction
''' <summary>
''' Queues ProductRatioAnalysis entities through AddProductRatioAnalysis and sends the whole queue
''' to the remote layer in one insert with a company id. GetData reads saved rows by FYear,
''' ProductID and Compid. Socket errors go through the server connection and exit dialogs, and only
''' a Retry answer repeats the call.
''' </summary>
Public Class ProductRatioAnalysis_BLL
    Inherits W23ACBLL.bll_UtilFunction

    ''' <summary>
    ''' The last connection dialog answer, kept between calls and tested at the end of both loops.
    ''' </summary>
    Private DialogResult As System.Windows.Forms.DialogResult
    Public Data_ProductRatioAnalysis As New W23ACEntity.ProductRatioAnalysis
    ''' <summary>
    ''' Filled only by AddProductRatioAnalysis. It is never cleared here, so each Insert sends every
    ''' entity queued since this object was created.
    ''' </summary>
    Private ArrListProductRatioAnalysis As New ArrayList
    Private objGetRemotClassObject As W23ACDALC.GetRemotClassObject
    Private ObjBrasatiaException As BrasatiaException.BrasatiaException

    '************************************************************** Products Ratio Analysis as at***********************************************************************
    Public Sub AddProductRatioAnalysis()
        Dim Ind As Integer
        Ind = Me.ArrListProductRatioAnalysis.Add(Me.Data_ProductRatioAnalysis)
        ' Replacing the entity keeps the queued one safe from later edits through
        ' Data_ProductRatioAnalysis.
        Me.Data_ProductRatioAnalysis = New W23ACEntity.ProductRatioAnalysis
    End Sub
    'Insert Data In Products Ratio Analysis as at
    Public Function Insert(ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' Returns the remote insert's result, or the default False when an error is caught and the
        ' loop ends.
        Do
            Try
                Me.objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                Insert = Me.objGetRemotClassObject.ProductRatioAnalysis__Insert(Me.ArrListProductRatioAnalysis, webexception, Compid)
                Exit Do
            Catch obj As System.Net.Sockets.SocketException
                ' Yes leads to the exit prompt, where No resets the answer to None so the loop
                ' ends. Any other exit answer ends the application.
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

    'Get All Data Of Products Ratio Analysis as at
    Public Function GetData(ByVal FYear As Integer, ByVal ProductID As Integer, ByVal Compid As Integer) As DataSet
        ' Returned as an empty DataSet if no attempt succeeds.
        Dim result As New DataSet
        Do
            Dim obj As W23ACDALC.GetRemotClassObject = Nothing
            Try
                obj = New W23ACDALC.GetRemotClassObject
                result = obj.ProductRatioAnalysis_GetData(FYear, ProductID, Compid)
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
                ' The error dialog's answer stays in this local and does not feed the loop test.
                ShowMessageError(ex, cCannotGetData)
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Finally
                If obj IsNot Nothing Then obj.Dispose()
            End Try
        Loop While Me.DialogResult = Windows.Forms.DialogResult.Retry
        Return result
    End Function

End Class
