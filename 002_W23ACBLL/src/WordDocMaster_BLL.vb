Imports System.Net.Sockets
Imports System.Windows.Forms
Imports W23ACDALC
Imports W23ACEntity
Imports BrasatiaException


''' <summary>
''' Queues word-document records for insertion, reads documents by form type, year and company, and
''' deletes documents by id. All of this goes through the remote data layer with the shared retry
''' loop.
''' </summary>
Public Class WordDocMaster_BLL
    Inherits bll_UtilFunction

    Dim msgresult As DialogResult
    ''' <summary>
    ''' The record the caller fills in before calling AddWordDocMaster.
    ''' </summary>
    Public Data_WordDocMaster As New WordDocMaster
    ''' <summary>
    ''' Insert and InsertDocMaster both send this list. Nothing in this class clears it, so items
    ''' queued once go out with every later insert.
    ''' </summary>
    Private list_WordDocMaster As New ArrayList
    Private Obj_DALC As GetRemotClassObject
    Private objException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Queues the current record and starts a new one, so the queued object stays unchanged.
    ''' </summary>
    Public Sub AddWordDocMaster()
        list_WordDocMaster.Add(Data_WordDocMaster)
        Data_WordDocMaster = New WordDocMaster
    End Sub
    ''' <summary>
    ''' Sends the queued list with Compid. It returns False when the user stops retrying, and
    ''' repeats after other exceptions only when ShowMessageError returns Retry.
    ''' </summary>
    Public Function Insert(ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                Obj_DALC = New GetRemotClassObject
                Insert = Obj_DALC.WordDocMaster_Insert(list_WordDocMaster, webexception, Compid)
                Obj_DALC.Dispose()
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
            If Not IsNothing(Obj_DALC) Then Obj_DALC.Dispose()
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' FrmType, Fyear and Compid are passed on unchanged.
    ''' </summary>
    Public Function GetData(ByVal FrmType As String, ByVal Fyear As Integer, ByVal Compid As Integer) As DataSet
        ' The empty DataSet is what a caller receives if every attempt fails.
        GetData = New DataSet
        Do
            Dim objRemote As GetRemotClassObject = Nothing
            Try
                objRemote = New GetRemotClassObject
                GetData = objRemote.WordDocMaster_GetData(FrmType, Fyear, Compid)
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
    ''' <summary>
    ''' Deletes the document DocId for CompId and returns the data layer's Boolean, or False when
    ''' the loop ends without success.
    ''' </summary>
    Public Function DeleteDocument(ByVal DocId As Integer, ByRef Webexeption As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Do
            Try
                Obj_DALC = New GetRemotClassObject
                DeleteDocument = Obj_DALC.WordDocMaster_DeleteDocument(DocId, Webexeption, CompId)
                Obj_DALC.Dispose()
                Exit Function
            Catch exsock As SocketException
                msgresult = ShowMessageSrvConn()
                If Not IsNothing(Obj_DALC) Then Obj_DALC.Dispose()
                If msgresult <> DialogResult.Retry Then
                    msgresult = ShowMessageExit()
                    If msgresult = Windows.Forms.DialogResult.Cancel Then
                        msgresult = DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The answer from ShowMessageError is stored, so it decides whether the loop runs
                ' again.
                msgresult = ShowMessageError(ex, 9969)
            End Try
            If Not IsNothing(Obj_DALC) Then Obj_DALC.Dispose()
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Sends the same queued list as Insert, but through WordDocMaster_InsertDocMaster. It returns
    ''' False when the loop ends without a successful call.
    ''' </summary>
    Public Function InsertDocMaster(ByVal Compid As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                Obj_DALC = New GetRemotClassObject
                InsertDocMaster = Obj_DALC.WordDocMaster_InsertDocMaster(list_WordDocMaster, webexception)
                Obj_DALC.Dispose()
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
            If Not IsNothing(Obj_DALC) Then Obj_DALC.Dispose()
        Loop While msgresult = Windows.Forms.DialogResult.Retry
    End Function


End Class
