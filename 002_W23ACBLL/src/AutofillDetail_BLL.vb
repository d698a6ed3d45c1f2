Imports System.Windows.Forms
Imports W23ACEntity
Imports W23ACDALC
Imports BrasatiaException

''' <summary>
''' Queues Autofill records in arrData and sends them to the remote service. It also reads them back
''' and asks whether a record is saved. Each call is wrapped in the retry-or-exit prompts.
''' </summary>
Public Class AutofillDetail_BLL
    Inherits W23ACBLL.bll_UtilFunction
    Dim returnValue As DialogResult
    Dim dataObjClass As W23ACDALC.GetRemotClassObject
    Public Data_Autofill As New Autofill
    ''' <summary>
    ''' Grows with each AddAutoFill and is not cleared in this class, so a second Insert sends the
    ''' earlier records again.
    ''' </summary>
    Dim arrData As New ArrayList
    ''' <summary>
    ''' Adds the current buffer, then gives Data_Autofill a new instance so that further edits
    ''' affect only the next record.
    ''' </summary>
    Public Sub AddAutoFill()
        arrData.Add(Data_Autofill)
        Data_Autofill = New Autofill
    End Sub

    ''' <summary>
    ''' Returns False if no attempt succeeds. webexception is passed ByRef straight through to
    ''' Autofill_Insert.
    ''' </summary>
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Do
            Try
                dataObjClass = New W23ACDALC.GetRemotClassObject
                Insert = dataObjClass.Autofill_Insert(arrData, CompId, webexception)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                ' Cancel from this prompt retries. Yes and then Yes on the exit prompt stops with
                ' No. Yes and then any other answer exits the application.
                returnValue = ShowMessageSrvConn()
                If returnValue = Windows.Forms.DialogResult.Yes Then
                    returnValue = ShowMessageExit()
                    If returnValue = Windows.Forms.DialogResult.Yes Then
                        returnValue = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As System.Exception
                returnValue = ShowMessageError(ex, FormatDbExptnMsg(0, "Insert"))
            Finally
                If dataObjClass IsNot Nothing Then dataObjClass.Dispose()
                dataObjClass = Nothing
            End Try
        Loop While returnValue = Windows.Forms.DialogResult.Cancel
    End Function

    Public Function GetData(ByVal Compid As Integer) As DataSet
        ' This empty set is what the method returns when the read fails and is not retried.
        Dim dsAutoFill As New DataSet
        Do
            Dim objGetRemotClassObject As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                dsAutoFill = objGetRemotClassObject.Autofill_DALC_GetData(Compid)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                returnValue = ShowMessageSrvConn()
                If returnValue = Windows.Forms.DialogResult.Yes Then
                    returnValue = ShowMessageExit()
                    If returnValue = Windows.Forms.DialogResult.Yes Then
                        returnValue = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As System.Exception
                returnValue = ShowMessageError(ex, FormatDataReadExMsg())
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
            End Try
        Loop While returnValue = Windows.Forms.DialogResult.Cancel
        Return dsAutoFill
    End Function

    Public Function IsRecordSaved(ByVal Compid As Integer) As Boolean
        ' Starts at False, so when the check fails and the user does not retry, the method reports
        ' the record as not saved. For example, a SocketException answered Yes and then Yes returns
        ' False.
        Dim blResult As Boolean
        blResult = False
        Do
            Dim objGetRemotClassObject As W23ACDALC.GetRemotClassObject = Nothing
            Try
                objGetRemotClassObject = New W23ACDALC.GetRemotClassObject
                blResult = objGetRemotClassObject.Autofill_IsRecordSaved(Compid)
                Exit Do
            Catch ex As System.Net.Sockets.SocketException
                returnValue = ShowMessageSrvConn()
                If returnValue = Windows.Forms.DialogResult.Yes Then
                    returnValue = ShowMessageExit()
                    If returnValue = Windows.Forms.DialogResult.Yes Then
                        returnValue = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As System.Exception
                returnValue = ShowMessageError(ex, FormatDataReadExMsg())
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
            End Try
        Loop While returnValue = Windows.Forms.DialogResult.Cancel
        Return blResult
    End Function
End Class
