Imports System.Windows.Forms
Imports W23ACEntity
Imports BrasatiaException
Imports W23ACDALC
Imports Brasatia.Utilities

''' <summary>
''' Collects equity share breakup rows one at a time and inserts them in one remote call per
''' company. It also reads saved breakups for a financial year, company and form type.
''' </summary>
Public Class EquityShareBreakup_BLL
    Inherits bll_UtilFunction

    Private msgresult As DialogResult
    Public Data_Equity As EquityShareBreakup
    ''' <summary>
    ''' Rows queued by AddEquityList. They accumulate for the life of the instance, and Insert sends
    ''' the whole list each time.
    ''' </summary>
    Dim EquityList As ArrayList = New ArrayList()
    Dim objEquityBLL As GetRemotClassObject
    Dim objException As BrasatiaException.BrasatiaException

    Public Sub New()
        Data_Equity = New EquityShareBreakup()
    End Sub

    ''' <summary>
    ''' Queues the object the caller has just filled and replaces the public field with a new one.
    ''' Later edits to Data_Equity therefore never change a row that is already queued.
    ''' </summary>
    Public Sub AddEquityList()
        EquityList.Add(Data_Equity)
        Data_Equity = New EquityShareBreakup()
    End Sub

    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' A SocketException leads to two dialogs. OK then No turns msgresult into Retry and loops
        ' with a new remote object. OK then Yes ends the application. Other exceptions show
        ' ConstTitleAddMsg and leave Insert False.
        Do

            Try
                objEquityBLL = New GetRemotClassObject()
                Insert = objEquityBLL.EquityShareBreakup_Insert(EquityList, CompId, webexception)
                objEquityBLL.Dispose()
                objEquityBLL = Nothing
                Exit Do

            Catch ex As Net.Sockets.SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult = Windows.Forms.DialogResult.OK Then
                    msgresult = ShowMessageExit()
                    If (msgresult = Windows.Forms.DialogResult.No) Then
                        msgresult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, ConstTitleAddMsg)
                msgresult = Windows.Forms.DialogResult.None
            Finally
                If objEquityBLL IsNot Nothing Then
                    objEquityBLL.Dispose()
                    objEquityBLL = Nothing
                End If
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

    Public Function GetData(ByVal FYear As Integer, ByVal Compid As Integer, ByVal _frmtype As String) As DataSet
        ' An empty DataSet is the result if the remote read fails. _frmtype is passed to the data
        ' layer unchanged.
        GetData = New DataSet
        Do
            Dim Datalayerobj As GetRemotClassObject = Nothing
            Try
                Datalayerobj = New GetRemotClassObject
                GetData = Datalayerobj.EquityShareBreakup_DALC_GetData(FYear, Compid, _frmtype)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                msgresult = ShowMessageSrvConn()
                If msgresult = Windows.Forms.DialogResult.OK Then
                    msgresult = ShowMessageExit()
                    If (msgresult = Windows.Forms.DialogResult.No) Then
                        msgresult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, CONST_DATAGET)
                msgresult = Windows.Forms.DialogResult.None
            Finally
                If Datalayerobj IsNot Nothing Then Datalayerobj.Dispose()
            End Try
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function

End Class
