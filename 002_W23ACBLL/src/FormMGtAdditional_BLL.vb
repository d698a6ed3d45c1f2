Imports System.Windows.Forms
Imports BrasatiaException
Imports W23ACDALC
Imports W23ACEntity

''' <summary>
''' Like MGT7, stages additional-details and KMP sections as EntityPChild wrappers for a single
''' Insert, and offers a record load and a single-record delete, each behind the socket retry
''' and exit prompts.
''' </summary>
Public Class FormMGtAdditional_BLL
    Inherits bll_UtilFunction

#Region " Global "
#End Region

#Region "PRIVATE USE ONLY"
    ''' <summary>
    ''' Each retry loop repeats while this equals Retry; a non-socket failure sets it from the
    ''' error dialog's answer.
    ''' </summary>
    Private msgResult As DialogResult                                                                      'MsgBox Result Variable
    Private errorLog As BrasatiaException.BrasatiaException                                                   'ErrorLog Class
    Private remoteObj As GetRemotClassObject                                                              'Class To Get Remot Connection
#End Region

#Region "PUBLIC USE ONLY"
    Public DataAdd As New AdditionlDetails_Entity
    Public DataKmp As New Tbl_detailsKMP
    ''' <summary>
    ''' Wrapper under construction; both Add methods set its Parents, commit it to entityList
    ''' and start a new one.
    ''' </summary>
    Public objFormAdd As New EntityPChild
#End Region

#Region "PRIVATE MEMBERS ONLY"
    ''' <summary>
    ''' Insert sends this whole and does not empty it.
    ''' </summary>
    Private entityList As New List(Of EntityPChild)          'Local Collection Of Entities
#End Region

#Region "PUBLIC METHODS ONLY"

    '/// <summary>
    '/// Add The Adddtional form Data In Local Collection 
    '/// </summary>
    '/// <remarks></remarks>
    Public Sub AddDataFormAddtional()
        ' Renewing DataAdd and objFormAdd after the commit lets the form fill the next entry
        ' from new objects.
        objFormAdd.Parents = DataAdd
        DataAdd = New AdditionlDetails_Entity
        entityList.Add(objFormAdd)
        objFormAdd = New EntityPChild
    End Sub
    '/// <summary>
    '/// Add The Adddtional form KMP  In  Local Collection 
    '/// </summary>
    '/// <remarks></remarks>
    Public Sub AddDataFormKMP()
        objFormAdd.Parents = DataKmp
        DataKmp = New Tbl_detailsKMP
        entityList.Add(objFormAdd)
        objFormAdd = New EntityPChild
    End Sub

#End Region

#Region "Save Data "
    ''' <summary>
    ''' Returns the service's Boolean for all staged wrappers, or False if the loop ends after a
    ''' failure; non-socket errors show a save message and repeat only if that message is
    ''' answered with Retry.
    ''' </summary>
    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Do
            Try
                remoteObj = New GetRemotClassObject
                Insert = remoteObj.FormAdditional_DALC_Insert(entityList, webex, compId)
            Catch ex As System.Net.Sockets.SocketException
                ' Cancel here leads to the exit prompt, where Cancel means retry and any other
                ' answer calls ExitApplication.
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Cancel Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Cancel Then
                        msgResult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
                Continue Do
            Catch ex As Exception
                Dim result As DialogResult = ShowMessageError(ex, appMsg(msg_Err_SaveData))
                msgResult = result
                Continue Do
            Finally
                If remoteObj IsNot Nothing Then remoteObj.Dispose()
                remoteObj = Nothing
            End Try
            Exit Do
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
#End Region

#Region "Get Data From DB"
    ''' <summary>
    ''' fno starts as an empty DataSet, so a failed load returns an empty set rather than
    ''' Nothing; the remote object is a local, leaving remoteObj untouched.
    ''' </summary>
    Public Function GetFrom_Additional(ByVal Compid As Integer, ByVal Fyear As Integer) As DataSet
        Dim fno As New DataSet
        Do
            Dim GetadditionalObj As GetRemotClassObject = Nothing
            Try
                GetadditionalObj = New GetRemotClassObject
                fno = GetadditionalObj.FormAdd_DALC_GetRecord(Compid, Fyear)
            Catch ex As System.Net.Sockets.SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Cancel Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Cancel Then
                        msgResult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
                Continue Do
            Catch ex As Exception
                msgResult = ShowMessageError(ex, appMsg(msg_err_GetData))
                Continue Do
            Finally
                If GetadditionalObj IsNot Nothing Then GetadditionalObj.Dispose()
            End Try
            Exit Do
        Loop While msgResult = Windows.Forms.DialogResult.Retry
        Return fno
    End Function
#End Region

    'Purpose         : Delete record from Additional.
#Region "Delete Data From Server"
    ''' <summary>
    ''' Deletes one Additional record by Id for Compid and returns the service's Boolean, or
    ''' False when the loop ends after a failure.
    ''' </summary>
    Public Function DeleteFrom_Additional(ByVal Id As Integer, ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Dim dellObj As GetRemotClassObject = Nothing
            Try
                dellObj = New GetRemotClassObject
                DeleteFrom_Additional = dellObj.FormAdd_DALC_DeleteAdd(Id, Compid, webexception)
            Catch ex As System.Net.Sockets.SocketException
                msgResult = ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Cancel Then
                    msgResult = ShowMessageExit()
                    If msgResult = Windows.Forms.DialogResult.Cancel Then
                        msgResult = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
                Continue Do
            Catch ex As Exception
                Dim result As DialogResult = ShowMessageError(ex, appMsg(msg_err_DeleteData))                  'Msg_err_DeleteData
                msgResult = result
                Continue Do
            Finally
                If dellObj IsNot Nothing Then dellObj.Dispose()
            End Try
            Exit Do
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
#End Region

End Class
