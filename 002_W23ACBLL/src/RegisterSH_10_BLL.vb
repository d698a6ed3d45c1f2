Imports System.Net.Sockets
Imports System.Windows.Forms
Imports W23ACDALC
Imports W23ACEntity
Imports BrasatiaException.BrasatiaException

''' <summary>
''' Queues shareholder-register entries on the client and uses the remote data service to insert,
''' list, check and delete them for one company. Callers fill the public Data_From_SH_10 object,
''' call AddFrom_SH10 to move it into the private queue, and repeat; Insert then sends the whole
''' queue in one remote call. Every remote method runs the same loop. It creates a fresh service
''' object on each attempt and leaves on success. On a SocketException it shows a connection dialog,
''' where Retry repeats the call; any other answer leads to an exit question, where No repeats it.
''' </summary>
Public Class RegisterSH_10_BLL
    Inherits bll_UtilFunction
    Private _msgbox As DialogResult
    Public Data_From_SH_10 As New RegisterSH_10
    ''' <summary>
    ''' Records queued by AddFrom_SH10 and sent by Insert. Nothing in this class removes items, so
    ''' each Insert sends every record queued since the instance was created.
    ''' </summary>
    Private _myRecArr As New ArrayList
    Private oDALC As W23ACDALC.GetRemotClassObject
    Private oException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Add New record
    ''' </summary>
    Public Sub AddFrom_SH10()
        _myRecArr.Add(Data_From_SH_10)
        ' A new instance is needed because the list holds the same object reference. Without it,
        ' later edits through Data_From_SH_10 would change the record already queued.
        Data_From_SH_10 = New RegisterSH_10
    End Sub

    ''' <summary>
    ''' insert record
    ''' </summary>
    ''' <returns> 0 if insert fail </returns>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                oDALC = New W23ACDALC.GetRemotClassObject
                ' The remote result is converted with CInt. If no attempt succeeds, the function
                ' keeps the Integer default, 0.
                Insert = CInt(oDALC.Insert_Form_SH10(_myRecArr, CompId, webexception))
                Exit Do
            Catch e As SocketException
                _msgbox = ShowMessageSrvConn()
                ' A Retry answer repeats the call. Any other answer leads to the exit question.
                If _msgbox <> DialogResult.Retry Then
                    _msgbox = ShowMessageExit()
                    ' No to exiting is turned back into Retry, so the Loop While repeats the
                    ' remote call with a new service object.
                    If _msgbox = Windows.Forms.DialogResult.No Then
                        _msgbox = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error dialog's answer is stored, so a Retry from it repeats the insert.
                _msgbox = ShowMessageError(ex, C_MSG_ERR_NEW & " ")
            Finally
                If oDALC IsNot Nothing Then oDALC.Dispose()
                oDALC = Nothing
            End Try

        Loop While _msgbox = Windows.Forms.DialogResult.Retry

    End Function

    ''' <summary>
    ''' Get recorde form table
    ''' </summary>
    ''' <returns>dataset</returns>
    Public Function GetData_Form_SH10(ByVal DateFrom As Integer, ByVal DateTO As Integer, ByVal compId As Integer) As DataSet
        ' Starting with an empty DataSet means a failed or abandoned call returns an empty set
        ' rather than Nothing.
        GetData_Form_SH10 = New DataSet
        Do
            Try
                oDALC = New W23ACDALC.GetRemotClassObject
                GetData_Form_SH10 = oDALC.GetData_Form_SH10(DateFrom, DateTO, compId)
                Exit Do
            Catch e As SocketException
                _msgbox = ShowMessageSrvConn()
                If _msgbox <> DialogResult.Retry Then
                    _msgbox = ShowMessageExit()
                    If _msgbox = Windows.Forms.DialogResult.No Then
                        _msgbox = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _msgbox = ShowMessageError(ex, C_MSG_GET_BUDGET & " ")
            Finally
                If oDALC IsNot Nothing Then oDALC.Dispose()
                oDALC = Nothing
            End Try
        Loop While _msgbox = Windows.Forms.DialogResult.Retry

    End Function

    ''' <summary>
    ''' delete record 
    ''' </summary>
    ''' <param name="CompID">company id</param>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                oDALC = New GetRemotClassObject()
                DeleteRec = oDALC.Form_SH10_DALC_DeleteRec(id, CompID, webexception)
                Exit Do
            Catch e As SocketException
                _msgbox = ShowMessageSrvConn()
                If _msgbox <> DialogResult.Retry Then
                    _msgbox = ShowMessageExit()
                    If _msgbox = Windows.Forms.DialogResult.No Then
                        _msgbox = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' As in Insert, the error dialog's answer is kept, so a Retry from it repeats the
                ' delete. Other answers end the loop and return the Boolean default, False.
                _msgbox = ShowMessageError(ex, C_MSG_DELETE_ITEM & " ")
            Finally
                If oDALC IsNot Nothing Then oDALC.Dispose()
                oDALC = Nothing
            End Try
        Loop While _msgbox = Windows.Forms.DialogResult.Retry
    End Function

    Public Function DeleteRecEx(ByVal AlistId As ArrayList, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                oDALC = New GetRemotClassObject()
                DeleteRecEx = oDALC.Form_SH10_DALC_DeleteRecEX(AlistId, CompID, webexception)
                Exit Do
            Catch e As SocketException
                _msgbox = ShowMessageSrvConn()
                If _msgbox <> DialogResult.Retry Then
                    _msgbox = ShowMessageExit()
                    If _msgbox = Windows.Forms.DialogResult.No Then
                        _msgbox = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _msgbox = ShowMessageError(ex, C_MSG_DELETE_ITEM & " ")
            Finally
                If oDALC IsNot Nothing Then oDALC.Dispose()
                oDALC = Nothing
            End Try
        Loop While _msgbox = Windows.Forms.DialogResult.Retry
    End Function

    Public Function RecordExist(ByVal CompId As Integer) As Integer

        Do
            Try
                oDALC = New GetRemotClassObject()
                RecordExist = oDALC.Form_SH10_DALC_Exist(CompId)
                Exit Do
            Catch e As SocketException
                _msgbox = ShowMessageSrvConn()
                If _msgbox <> DialogResult.Retry Then
                    _msgbox = ShowMessageExit()
                    If _msgbox = Windows.Forms.DialogResult.No Then
                        _msgbox = Windows.Forms.DialogResult.Retry
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                _msgbox = ShowMessageError(ex, C_EXIST_RECORD & " ")
            Finally
                If oDALC IsNot Nothing Then oDALC.Dispose()
                oDALC = Nothing
            End Try
        Loop While _msgbox = Windows.Forms.DialogResult.Retry

    End Function
End Class
