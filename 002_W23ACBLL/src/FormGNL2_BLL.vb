Imports System.Windows.Forms
Imports W23ACDALC
Imports W23ACEntity
Imports BrasatiaException.BrasatiaException

Partial Public Class FormGNL2_BLL : Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the user's last answer to the connection prompts. Every method's loop tests this
    ''' field, so the value persists between calls.
    ''' </summary>
    Dim MsgResult As DialogResult

    ''' <summary>
    ''' These are the public records the caller fills. AddFormGNL2List and AddFormGNL2_2_List
    ''' queue them and replace each with a new empty instance.
    ''' </summary>
    Public Data_FormGNL2 As New FormGNL2
    Public Data_FormGNL2_2 As New FormGNL2_2

    ''' <summary>
    ''' These lists queue the records for Insert. No shown code clears them, so a later Insert
    ''' sends the earlier records again along with any new ones.
    ''' </summary>
    Private Data_FormGNL2_List As New ArrayList
    Private Data_FormGNL2_2_List As New ArrayList

    ''' <summary>
    ''' Insert and DeleteRec assign this connection field. The other methods use their own local
    ''' of the same name.
    ''' </summary>
    Private objRemoteClass As W23ACDALC.GetRemotClassObject

    Private objBrasaTiaExcp As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Adds the current FormGNL2 record to its list, then gives the caller a fresh instance so
    ''' later edits cannot reach the queued record.
    ''' </summary>
    Public Sub AddFormGNL2List()
        Dim RetVal As Integer = Data_FormGNL2_List.Add(Data_FormGNL2)
        Data_FormGNL2 = New FormGNL2
    End Sub

    ''' <summary>
    ''' Does the same for the second record type. The returned ArrayList index is stored but not
    ''' read.
    ''' </summary>
    Public Sub AddFormGNL2_2_List()
        Dim RetVal As Integer = Data_FormGNL2_2_List.Add(Data_FormGNL2_2)
        Data_FormGNL2_2 = New FormGNL2_2
    End Sub

    ''' <summary>
    ''' Sends both queued lists for company CompId in one remote call. webexception is passed
    ''' ByRef so the remote method's assignment reaches the caller. If the loop ends without
    ''' success, 0 is returned.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim RetVal As Integer
        Do
            Try
                ' Each pass builds a new connection object, so a retry never reuses the one
                ' whose call failed.
                objRemoteClass = New GetRemotClassObject
                RetVal = objRemoteClass.FormGNL2_Insert(Data_FormGNL2_List, Data_FormGNL2_2_List, CompId, webexception)
                objRemoteClass.Dispose()
                objRemoteClass = Nothing
                Exit Do
            Catch ex As Net.Sockets.SocketException
                ' If the user answers Retry, MsgResult holds Retry and the loop runs the call
                ' again. If the user answers Yes and then No at the exit prompt, the loop ends
                ' and 0 is returned. If the user answers Yes and then anything else, the
                ' application exits.
                MsgResult = ShowMessageSrvConn()
                If MsgResult = Windows.Forms.DialogResult.Yes Then

                    MsgResult = ShowMessageExit()
                    If MsgResult = Windows.Forms.DialogResult.No Then
                        MsgResult = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Other exceptions are reported and clear MsgResult, so the loop ends.
                ShowMessageError(ex, "BLL")
                MsgResult = Windows.Forms.DialogResult.None

            Finally
                If objRemoteClass IsNot Nothing Then objRemoteClass.Dispose()
                objRemoteClass = Nothing
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return RetVal
    End Function

    ''' <summary>
    ''' Fetches a dataset by company, financial year and form type string. The form type is
    ''' passed through unchanged. If the loop ends without success, the empty DataSet created
    ''' here is returned.
    ''' </summary>
    Public Function GetData(ByVal Compid As Integer, ByVal FYear As Integer, ByVal Formtype As String) As DataSet
        Dim ds As New DataSet
        Do
            Dim objRemoteClass As GetRemotClassObject = Nothing
            Try
                objRemoteClass = New GetRemotClassObject
                ds = objRemoteClass.FormGNL2_DALC_GetData(Compid, FYear, Formtype)

                objRemoteClass.Dispose()
                objRemoteClass = Nothing
                Exit Do
            Catch ex As Net.Sockets.SocketException
                MsgResult = ShowMessageSrvConn()
                If MsgResult = Windows.Forms.DialogResult.Yes Then

                    MsgResult = ShowMessageExit()
                    If MsgResult = Windows.Forms.DialogResult.No Then
                        MsgResult = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "FormGNL2")
                MsgResult = Windows.Forms.DialogResult.None
            Finally
                If objRemoteClass IsNot Nothing Then objRemoteClass.Dispose()
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function

    ''' <summary>
    ''' When ValueOfID is omitted it defaults to -1 and is forwarded as is; the remote method
    ''' alone decides what that value selects.
    ''' </summary>
    Public Function GetData_FormGNL2(ByVal Compid As Integer, ByVal _frmtype As String, _
                                     Optional ByVal ValueOfID As Integer = -1) As DataSet
        Dim ds As New DataSet
        Do
            Dim objRemoteClass As GetRemotClassObject = Nothing
            Try
                objRemoteClass = New GetRemotClassObject
                ds = objRemoteClass.FormGNL2_DALC_GetDataForFormGNL2(Compid, _frmtype, ValueOfID)

                objRemoteClass.Dispose()
                objRemoteClass = Nothing
                Exit Do
            Catch ex As Net.Sockets.SocketException
                MsgResult = ShowMessageSrvConn()
                If MsgResult = Windows.Forms.DialogResult.Yes Then

                    MsgResult = ShowMessageExit()
                    If MsgResult = Windows.Forms.DialogResult.No Then
                        MsgResult = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "FormGNL2")
                MsgResult = Windows.Forms.DialogResult.None
            Finally
                If objRemoteClass IsNot Nothing Then objRemoteClass.Dispose()
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function

    ''' <summary>
    ''' The argument order here is FYear, ID_tbl2 and then CompId, matching the remote call.
    ''' Positional callers must not swap FYear and CompId, since both are Integers and the
    ''' compiler will not catch the mistake.
    ''' </summary>
    Public Function GetData_FormGNL2_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objRemoteClass As GetRemotClassObject = Nothing
            Try
                objRemoteClass = New GetRemotClassObject
                ds = objRemoteClass.FormGNL2_GetData_FormGNL2_Gen(FYear, ID_tbl2, CompId)

                objRemoteClass.Dispose()
                objRemoteClass = Nothing
                Exit Do
            Catch ex As Net.Sockets.SocketException
                MsgResult = ShowMessageSrvConn()
                If MsgResult = Windows.Forms.DialogResult.Yes Then
                    MsgResult = ShowMessageExit()
                    If MsgResult = Windows.Forms.DialogResult.No Then
                        MsgResult = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "FormGNL2")
                MsgResult = Windows.Forms.DialogResult.None
            Finally
                If objRemoteClass IsNot Nothing Then objRemoteClass.Dispose()
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function

    ''' <summary>
    ''' Returns the remote service's Boolean for the given year, company and form type. If the
    ''' loop ends without success, the default False is returned, the same value as a negative
    ''' answer.
    ''' </summary>
    Public Function CheckRecordExist(ByVal FYear As Integer, ByVal CompId As Integer, ByVal Formtype As String) As Boolean
        Dim RetVal As Boolean
        Do
            Dim objRemoteClass As GetRemotClassObject = Nothing
            Try
                objRemoteClass = New GetRemotClassObject()
                RetVal = objRemoteClass.FormGNL2_CheckRecordExist(FYear, CompId, Formtype)

                objRemoteClass.Dispose()
                objRemoteClass = Nothing
                Exit Do
            Catch ex As Net.Sockets.SocketException
                MsgResult = ShowMessageSrvConn()
                If MsgResult = Windows.Forms.DialogResult.Yes Then

                    MsgResult = ShowMessageExit()
                    If MsgResult = Windows.Forms.DialogResult.No Then
                        MsgResult = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "126")
                MsgResult = Windows.Forms.DialogResult.None
            Finally
                If objRemoteClass IsNot Nothing Then objRemoteClass.Dispose()
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return RetVal
    End Function

    ''' <summary>
    ''' Unlike the FormADT1 version, this one needs both company and financial year. It uses the
    ''' same retry loop and returns the empty DataSet on failure.
    ''' </summary>
    Public Function GetMasterdata(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        Dim ds As New DataSet

        Do
            Dim objRemoteClass As GetRemotClassObject = Nothing
            Try
                objRemoteClass = New GetRemotClassObject
                ds = objRemoteClass.FormGNL2_DALC_GetMasterdata(CompId, FYear)

                objRemoteClass.Dispose()
                objRemoteClass = Nothing
                Exit Do
            Catch ex As Net.Sockets.SocketException
                MsgResult = ShowMessageSrvConn()
                If MsgResult = Windows.Forms.DialogResult.Yes Then

                    MsgResult = ShowMessageExit()
                    If MsgResult = Windows.Forms.DialogResult.No Then
                        MsgResult = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "27")
                MsgResult = Windows.Forms.DialogResult.None
            Finally
                If objRemoteClass IsNot Nothing Then objRemoteClass.Dispose()
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function

    ''' <summary>
    ''' Deletes record id for company CompId through the remote service and returns its Boolean
    ''' result. webexception is passed ByRef, and False is returned if no call succeeds.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim RetVal As Boolean
        Do
            Try
                objRemoteClass = New GetRemotClassObject
                RetVal = objRemoteClass.FormGNL2_DALC_DeleteRec(id, CompId, webexception)
                objRemoteClass.Dispose()
                objRemoteClass = Nothing
                Exit Do
            Catch ex As Net.Sockets.SocketException
                MsgResult = ShowMessageSrvConn()
                If MsgResult = Windows.Forms.DialogResult.Yes Then

                    MsgResult = ShowMessageExit()
                    If MsgResult = Windows.Forms.DialogResult.No Then
                        MsgResult = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "62")
                MsgResult = Windows.Forms.DialogResult.None
            Finally
                If objRemoteClass IsNot Nothing Then objRemoteClass.Dispose()
                objRemoteClass = Nothing
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return RetVal
    End Function

End Class
