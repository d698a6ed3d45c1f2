Imports W23ACEntity
Imports W23ACDALC
Imports BrasatiaException

''' <summary>
''' Queues filing-form records in memory and passes them, or FYear/Compid queries, to a
''' GetRemotClassObject proxy. Each method repeats its remote call while the user answers Retry to
''' the lost-connection prompt.
''' </summary>
Public Class GenXML23ACA_BLL
    Inherits bll_UtilFunction


    ''' <summary>
    ''' Holds the latest answer from the connection or exit prompts. Every method loops while this
    ''' is Retry, and the value stays on the instance between calls.
    ''' </summary>
    Private defRes As Windows.Forms.DialogResult
    Public Data_GenXML23ACA As GenXML23ACA
    ''' <summary>
    ''' Records waiting for Insert. AddGenXML23ACA appends to this list, and Insert sends the whole
    ''' list in one call.
    ''' </summary>
    Private Temp_GenXML23ACA As New ArrayList
    Private objrc As GetRemotClassObject
    Private objE4Ex As BrasatiaException.BrasatiaException

    Sub New()
        Data_GenXML23ACA = New GenXML23ACA
    End Sub

    ''' <summary>
    ''' Appends the current Data_GenXML23ACA, then gives the caller a fresh instance, so editing the
    ''' next record does not change the one already queued.
    ''' </summary>
    Sub AddGenXML23ACA()
        Dim i As Integer = Temp_GenXML23ACA.Add(Data_GenXML23ACA)
        Data_GenXML23ACA = New GenXML23ACA
    End Sub
    ''' <summary>
    ''' Sends every queued record for company Compid. webexception is passed by reference so the
    ''' service can hand back its own error object.
    ''' </summary>
    Function Insert(ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Do
            Try
                objrc = New GetRemotClassObject
                ' A new proxy is created on every pass, so each retry starts from a new
                ' GetRemotClassObject.
                Insert = objrc.GenXML23ACA__Insert(Temp_GenXML23ACA, webexception, Compid)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                ' On a lost connection, Retry repeats the call. Cancel leads to the exit prompt:
                ' OK there stores Cancel, so the loop stops with Insert still False, and any other
                ' answer calls ExitApplication.
                defRes = ShowMessageSrvConn()
                If defRes = Global.System.Windows.Forms.DialogResult.Cancel Then
                    defRes = ShowMessageExit()
                    If defRes = Global.System.Windows.Forms.DialogResult.OK Then
                        defRes = Global.System.Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Any other error shows the cnsInsert message with no retry prompt, and the result
                ' stays False because the remote call never returned.
                ShowMessageError(ex, cnsInsert)
                defRes = Global.System.Windows.Forms.DialogResult.Cancel
            Finally
                If objrc IsNot Nothing Then objrc.Dispose()
                objrc = Nothing
            End Try
        Loop While defRes = MsgBoxResult.Retry

    End Function
    Function GetData(ByVal FYear As Integer, ByVal Compid As Integer) As DataSet
        ' Starting from an empty DataSet means a failed fetch gives callers an empty set rather
        ' than Nothing.
        GetData = New DataSet

        Do
            Dim objRC As GetRemotClassObject = Nothing
            Try
                objRC = New GetRemotClassObject

                GetData = objRC.GenXML23ACA_GetData(FYear, Compid)
                Exit Do

            Catch ex As Net.Sockets.SocketException
                defRes = ShowMessageSrvConn()
                If defRes = Global.System.Windows.Forms.DialogResult.Cancel Then
                    defRes = ShowMessageExit()
                    If defRes = Global.System.Windows.Forms.DialogResult.OK Then
                        defRes = Global.System.Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, cnsdatafetch)
                defRes = Global.System.Windows.Forms.DialogResult.Cancel
            Finally
                If objRC IsNot Nothing Then objRC.Dispose()
            End Try
        Loop While defRes = MsgBoxResult.Retry
    End Function
    ''' <summary>
    ''' Deletes the stored data for the given FYear and Compid through the service. The Boolean
    ''' comes from the remote call, or is False if that call never returned.
    ''' </summary>
    Function deleteGetData(ByVal FYear As Integer, ByVal Compid As Integer) As Boolean

        Do
            Try
                objrc = New GetRemotClassObject
                deleteGetData = objrc.GenXML23ACA_deleteGetData(FYear, Compid)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                defRes = ShowMessageSrvConn()
                If defRes = Global.System.Windows.Forms.DialogResult.Cancel Then
                    defRes = ShowMessageExit()
                    If defRes = Global.System.Windows.Forms.DialogResult.OK Then
                        defRes = Global.System.Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, cnsDelete)
                defRes = Global.System.Windows.Forms.DialogResult.Cancel
            Finally
                If objrc IsNot Nothing Then objrc.Dispose()
                objrc = Nothing
            End Try
        Loop While defRes = MsgBoxResult.Retry
    End Function

    ''' <summary>
    ''' Deletes the single record id of company CompID. Failures show the cnsDelete message, as in
    ''' deleteGetData.
    ''' </summary>
    Function DeleteProductRecord(ByVal id As Integer, ByVal CompID As Integer) As Boolean
        Do
            Try
                objrc = New GetRemotClassObject
                DeleteProductRecord = objrc.GenXML23ACA_DeleteRec(id, CompID)
                Exit Do
            Catch ex As Net.Sockets.SocketException
                defRes = ShowMessageSrvConn()
                If defRes = Global.System.Windows.Forms.DialogResult.Cancel Then
                    defRes = ShowMessageExit()
                    If defRes = Global.System.Windows.Forms.DialogResult.OK Then
                        defRes = Global.System.Windows.Forms.DialogResult.Cancel
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, cnsDelete)
                defRes = Global.System.Windows.Forms.DialogResult.Cancel

            Finally
                If objrc IsNot Nothing Then objrc.Dispose()
                objrc = Nothing
            End Try
        Loop While defRes = MsgBoxResult.Retry
    End Function

End Class
