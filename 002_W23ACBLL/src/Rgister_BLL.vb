Imports System.Net.Sockets
Imports System.Windows.Forms
Imports W23ACDALC
Imports W23ACEntity
Imports BrasatiaException.BrasatiaException
''' <summary>
''' Collects register entries on the client and runs the remote data-service calls that insert,
''' list, check and delete them for a company. Entries are filled through the public
''' Data_From_register object and moved into a private queue by AddFrom_Reg, which Insert later
''' sends in one call. Each remote method loops: it creates a new service object and leaves on
''' success. On a SocketException it asks whether to retry, else whether to exit, and it repeats
''' the call while the shared _msgbox field holds Retry. Other exceptions are shown with a message
''' prefix from the base class.
''' </summary>
Public Class Rgister_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Every method uses this field as its loop condition, and no method resets it on entry. A
    ''' Retry stored during one call is still present when the next call starts.
    ''' </summary>
    Private _msgbox As DialogResult
    Public Data_From_register As New Register
    ''' <summary>
    ''' Queue of Register objects. AddFrom_Reg only appends and nothing here empties it, so a second
    ''' Insert resends earlier entries too.
    ''' </summary>
    Private _myRecArr As New ArrayList
    Private oDALC As W23ACDALC.GetRemotClassObject
    Private oException As BrasatiaException.BrasatiaException


    ''' <summary>
    ''' Add new record
    ''' </summary>
    Public Sub AddFrom_Reg()
        _myRecArr.Add(Data_From_register)
        ' Replacing the object breaks the link with the queued reference, so further edits start a
        ' new entry instead of changing the one just added.
        Data_From_register = New Register
    End Sub

    ''' <summary>
    ''' insert record
    ''' </summary>
    ''' <returns> 0 if insert fail </returns>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Do
            Try
                oDALC = New W23ACDALC.GetRemotClassObject
                ' CInt converts the service result. When every attempt fails, the function returns
                ' 0, the Integer default.
                Insert = CInt(oDALC.Insert_Form_reg(_myRecArr, CompId, webexception))
                Exit Do
            Catch e As SocketException
                _msgbox = ShowMessageSrvConn()
                ' Retry from the connection dialog repeats the call. Any other answer leads to the
                ' exit question.
                If _msgbox <> DialogResult.Retry Then
                    _msgbox = ShowMessageExit()
                    ' Declining to exit becomes Retry, so the loop creates a new service object
                    ' and calls again.
                    If _msgbox = Windows.Forms.DialogResult.No Then
                        _msgbox = Windows.Forms.DialogResult.Retry
                    Else
                        ' After ExitApplication, _msgbox holds the exit answer rather than Retry,
                        ' so if control returns here the loop ends.
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' The error dialog's answer is stored, so choosing Retry in it repeats the insert.
                _msgbox = Me.ShowMessageError(ex, C_MSG_ERR_NEW & " ")
            Finally
                If oDALC IsNot Nothing Then oDALC.Dispose()
                oDALC = Nothing
            End Try

        Loop While _msgbox = Windows.Forms.DialogResult.Retry

    End Function

    ''' <summary>
    ''' Get data form table Register
    ''' </summary>
    ''' <returns>DataSet</returns>
    Public Function GetData_Form_reg(ByVal compId As Integer) As DataSet
        ' Preset so callers get an empty DataSet, not Nothing, when the call is abandoned.
        GetData_Form_reg = New DataSet
        Do
            Try
                oDALC = New W23ACDALC.GetRemotClassObject
                GetData_Form_reg = oDALC.GetData_Form_reg(compId)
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
                _msgbox = ShowMessageError(ex, C_MSG_GET_LAST_TIME_EXPENCE & " ")
            Finally
                If oDALC IsNot Nothing Then oDALC.Dispose()
                oDALC = Nothing
            End Try
        Loop While _msgbox = Windows.Forms.DialogResult.Retry

    End Function

    ''' <summary>
    ''' Passes Id and compId to the service's GetData_Form_Main and returns its DataSet, or an empty
    ''' one if the call is abandoned.
    ''' </summary>
    Public Function GetData_Form_main(ByVal Id As Integer, ByVal compId As Integer) As DataSet
        GetData_Form_main = New DataSet
        Do
            Try
                oDALC = New W23ACDALC.GetRemotClassObject
                GetData_Form_main = oDALC.GetData_Form_Main(Id, compId)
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
                _msgbox = ShowMessageError(ex, C_MSG_GET_LAST_TIME_EXPENCE & " ")
            Finally
                If oDALC IsNot Nothing Then oDALC.Dispose()
                oDALC = Nothing
            End Try
        Loop While _msgbox = Windows.Forms.DialogResult.Retry

    End Function
    ''' <summary>
    ''' Returns the Integer from the service's Form_Reg_DALC_Exit unchanged, or 0 if no attempt
    ''' succeeds.
    ''' </summary>
    Public Function RecordExit(ByVal CompId As Integer) As Integer

        Do
            Try
                oDALC = New GetRemotClassObject()
                RecordExit = oDALC.Form_Reg_DALC_Exit(CompId)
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


    ''' <summary>
    ''' delete record 
    ''' </summary>
    ''' <param name="CompID">company id</param>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                oDALC = New GetRemotClassObject()
                DeleteRec = oDALC.Form_Reg_DALC_DeleteRec(id, CompID, webexception)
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
                ' Here the error dialog's answer is stored, so choosing Retry in it repeats the
                ' delete. Otherwise the loop ends and False is returned.
                _msgbox = ShowMessageError(ex, C_MSG_DELETE_ITEM & " ")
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
    Public Function DeleteRecEx(ByVal AlistId As ArrayList, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                oDALC = New GetRemotClassObject()
                DeleteRecEx = oDALC.Form_Reg_DALC_DeleteRecEx(AlistId, CompID, webexception)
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
                _msgbox = ShowMessageError(ex, "Delete item SH9")
            Finally
                If oDALC IsNot Nothing Then oDALC.Dispose()
                oDALC = Nothing
            End Try
        Loop While _msgbox = Windows.Forms.DialogResult.Retry
    End Function
End Class
