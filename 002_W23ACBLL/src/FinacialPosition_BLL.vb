Imports System.Windows.Forms
Imports BrasatiaException
Imports W23ACEntity
Imports W23ACDALC
Imports Brasatia.Utilities

''' <summary>
''' Queues financial position entries in memory, sends them to the data layer as one batch for a
''' company, and reads saved figures back by financial year and company.
''' </summary>
Public Class FinacialPosition_BLL
    Inherits bll_UtilFunction

    Private msgResult As DialogResult
    Private objFinacialPosition_DALC As GetRemotClassObject
    Public Data_FinacialPostion As FinacialPosition
    ''' <summary>
    ''' Pending entries added by AddFinancialPostion. Nothing in this class removes them, so each
    ''' Insert sends every entry queued since the object was built.
    ''' </summary>
    Dim FinacialPostionList As ArrayList = New ArrayList()

    Public Sub New()
        Data_FinacialPostion = New FinacialPosition()
    End Sub

    ''' <summary>
    ''' The caller fills Data_FinacialPostion, then calls this. The filled object is queued and the
    ''' field gets a fresh instance, so each queued entry stays a separate object.
    ''' </summary>
    Public Sub AddFinancialPostion()
        FinacialPostionList.Add(Data_FinacialPostion)
        Data_FinacialPostion = New FinacialPosition()
    End Sub

    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean

        ' Only a socket failure can repeat this loop. OK on the server dialog followed by No on
        ' the exit dialog sets msgResult to Retry, and a new remote object is built. Yes exits the
        ' application. Any other exception only shows an error, and Insert keeps its default
        ' False. Because msgResult is a field, any other exception clears it, so a Retry left by
        ' an earlier failure does not repeat the loop.
        Do
            Try
                objFinacialPosition_DALC = New GetRemotClassObject()
                Insert = objFinacialPosition_DALC.FinacialPosition_Insert(FinacialPostionList, CompId, webexception)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.OK Then
                    msgResult = ShowMessageExit()
                    If (msgResult = Windows.Forms.DialogResult.No) Then
                        msgResult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, ConstTitleAddMsg)
                msgResult = Windows.Forms.DialogResult.None
            Finally
                If objFinacialPosition_DALC IsNot Nothing Then objFinacialPosition_DALC.Dispose()
                objFinacialPosition_DALC = Nothing
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry

    End Function

    Public Function GetData(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        ' Starting from an empty DataSet means a failed read returns an empty set instead of
        ' Nothing.
        GetData = New DataSet
        Do
            Dim Datalayerobj As GetRemotClassObject = Nothing
            Try
                Datalayerobj = New GetRemotClassObject
                GetData = Datalayerobj.FinacialPosition_GetData(FYear, Compid)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.OK Then
                    msgResult = ShowMessageExit()
                    If (msgResult = Windows.Forms.DialogResult.No) Then
                        msgResult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, CONST_DATAGET)
                msgResult = Windows.Forms.DialogResult.None
            Finally
                If Datalayerobj IsNot Nothing Then Datalayerobj.Dispose()
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function

End Class
