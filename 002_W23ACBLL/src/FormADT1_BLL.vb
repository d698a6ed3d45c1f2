Imports System.Windows.Forms
Imports W23ACDALC
Imports W23ACEntity
Imports BrasatiaException.BrasatiaException

Partial Public Class FormADT1_BLL : Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the user's last answer to the connection prompts. Every data call in this class
    ''' ends its loop by testing this field, so the value carries over from one call to the
    ''' next.
    ''' </summary>
    Dim MsgResult As DialogResult

    ''' <summary>
    ''' These public working records are filled by the caller one field at a time. Each Add
    ''' method below moves the current record into its private list and replaces it with a new
    ''' empty instance.
    ''' </summary>
    Public Data_MasterFormADT_1 As New MasterFormADT1
    Public Data_FormADT_1 As New FormADT1
    Public Data_ADT1_AuditorDetails As New ADT1_AuditorDetails
    Public Data_AudTenureDetaisADT1 As New AudTenureDetaisADT1

    ''' <summary>
    ''' These lists queue the records built by the Add methods. Insert passes three of them to
    ''' the remote service as they stand, and no shown code clears them, so queued records
    ''' remain after an Insert.
    ''' </summary>
    Private Data_MasterFormADT_1List As New ArrayList
    Private Data_FormADT_1List As New ArrayList
    Private Data_ADT1_AuditorDetailsList As New ArrayList
    Private Data_AudTenureDetaisADT1List As New ArrayList

    ''' <summary>
    ''' Insert and DeleteRec assign this connection field. The read methods declare a local of
    ''' the same name instead, so they never touch it.
    ''' </summary>
    Private objRemoteClass As W23ACDALC.GetRemotClassObject

    Private objBrasaTiaExcp As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Queues the current master record and gives the caller a fresh one, so later edits to
    ''' Data_MasterFormADT_1 cannot alter the record already in the list. Calling this twice
    ''' without filling the record in between queues an empty record.
    ''' </summary>
    Public Sub ADDMasterFormADT_1()
        Data_MasterFormADT_1List.Add(Data_MasterFormADT_1)
        Data_MasterFormADT_1 = New MasterFormADT1
    End Sub
    ''' <summary>
    ''' Follows the same queue-and-reset pattern for the form record. The index returned by
    ''' ArrayList.Add is kept in RetVal but not read.
    ''' </summary>
    Public Sub AddFormADT_1List()
        Dim RetVal As Integer = Data_FormADT_1List.Add(Data_FormADT_1)
        Data_FormADT_1 = New FormADT1
    End Sub
    ''' <summary>
    ''' Queues the current auditor details record and resets it to a new instance, as above.
    ''' </summary>
    Public Sub AddADT1_AuditorDetailsList()
        Dim RetVal As Integer = Data_ADT1_AuditorDetailsList.Add(Data_ADT1_AuditorDetails)
        Data_ADT1_AuditorDetails = New ADT1_AuditorDetails
    End Sub
    ''' <summary>
    ''' Queues the current tenure record and resets it to a new instance.
    ''' </summary>
    Public Sub AddAudTenureDetaisADT1List()
        Dim RetVal As Integer = Data_AudTenureDetaisADT1List.Add(Data_AudTenureDetaisADT1)
        Data_AudTenureDetaisADT1 = New AudTenureDetaisADT1
    End Sub



    ''' <summary>
    ''' Sends the queued master, form and auditor lists for company CompId in one remote call
    ''' and returns the result converted with CInt. Because webexception is passed ByRef
    ''' straight through, anything the remote method assigns to it reaches the caller. If the
    ''' loop ends without a successful call, RetVal keeps its default of 0.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim RetVal As Integer
        Do
            Try
                ' A new connection object is created on every pass, so a retry after a dropped
                ' connection uses a new object rather than the one that failed.
                objRemoteClass = New GetRemotClassObject
                RetVal = CInt(objRemoteClass.FormADT_1_Insert(Data_MasterFormADT_1List, Data_FormADT_1List, Data_ADT1_AuditorDetailsList, CompId, webexception))
                ' A successful call leaves the loop here, so MsgResult is not read on the
                ' success path.
                Exit Do
            Catch ex As Net.Sockets.SocketException
                ' Handles a dropped connection. If the user answers Retry, MsgResult becomes
                ' Retry and the Loop While condition runs the whole Try block again. For
                ' example, the server is down, the user picks Retry and the server comes back;
                ' the second pass returns the id and Exit Do ends the loop.
                MsgResult = ShowMessageSrvConn()
                ' A Yes answer leads to the exit prompt. Answering No there stores No, so the
                ' loop stops and the default result is returned; any other answer closes the
                ' application.
                If MsgResult = Windows.Forms.DialogResult.Yes Then
                    MsgResult = ShowMessageExit()
                    If MsgResult = Windows.Forms.DialogResult.No Then
                        MsgResult = Windows.Forms.DialogResult.No
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ' Other errors are shown with this tag and clear MsgResult, so the loop ends
                ' after the message is shown.
                ShowMessageError(ex, "BLL")
                MsgResult = Windows.Forms.DialogResult.None

            Finally
                If objRemoteClass IsNot Nothing Then
                    objRemoteClass.Dispose()
                    objRemoteClass = Nothing
                End If
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return RetVal
    End Function


    ''' <summary>
    ''' Fetches the master dataset for one company and financial year. If the loop ends without
    ''' success, it returns the empty DataSet created here rather than Nothing, so callers get a
    ''' DataSet with no tables.
    ''' </summary>
    Public Function GetMaster_Form_ADT1(ByVal Compid As Integer, ByVal FYear As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objRemoteClass As GetRemotClassObject = Nothing
            Try
                objRemoteClass = New GetRemotClassObject
                ds = objRemoteClass.Form_ADT1_DALC_GetMaster_Form_ADT(Compid, FYear)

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
                ShowMessageError(ex, "182")
                MsgResult = Windows.Forms.DialogResult.None
            Finally
                If objRemoteClass IsNot Nothing Then objRemoteClass.Dispose()
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function

    ''' <summary>
    ''' Loads master data by company alone, using the same retry loop. The "27" tag is only
    ''' passed through to the error message.
    ''' </summary>
    Public Function GetMasterdata(ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objRemoteClass As GetRemotClassObject = Nothing
            Try
                objRemoteClass = New GetRemotClassObject
                ds = objRemoteClass.FormADT_1_GetMasterdata(Compid)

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
    ''' Fetches report data for record Id within the company. On failure it returns the empty
    ''' DataSet.
    ''' </summary>
    Public Function datafrmRepotaddt(ByVal Compid As Integer, ByVal Id As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objRemoteClass As GetRemotClassObject = Nothing
            Try
                objRemoteClass = New GetRemotClassObject
                ds = objRemoteClass.FormADT_1_DALC_datafrmRepotaddt(Compid, Id)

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
                ShowMessageError(ex, "182")
                MsgResult = Windows.Forms.DialogResult.None
            Finally
                If objRemoteClass IsNot Nothing Then objRemoteClass.Dispose()
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function
    ''' <summary>
    ''' Fetches the report dataset for the whole company, with the same retry and empty-result
    ''' behaviour.
    ''' </summary>
    Public Function GetfrmRepot(ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objRemoteClass As GetRemotClassObject = Nothing
            Try
                objRemoteClass = New GetRemotClassObject
                ds = objRemoteClass.FormADT_1_DALC_GetfrmRepot(Compid)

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
                ShowMessageError(ex, "182")
                MsgResult = Windows.Forms.DialogResult.None
            Finally
                If objRemoteClass IsNot Nothing Then objRemoteClass.Dispose()
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function
    ''' <summary>
    ''' The tables the ADT-1 print (clsPrintADT1.SetADT1Data) reads for company Compid.
    ''' </summary>
    Public Function GetPrintADT1(ByVal Compid As Integer) As DataSet
        Dim objRemoteClass As New GetRemotClassObject
        GetPrintADT1 = objRemoteClass.FormADT_1_DALC_PrintADT1(Compid)
        objRemoteClass.Dispose()
    End Function
    ''' <summary>
    ''' Loads the form data that belongs to master record masterId of the company.
    ''' </summary>
    Public Function GetFrom_ADT1(ByVal Compid As Integer, ByVal masterId As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objRemoteClass As GetRemotClassObject = Nothing
            Try
                objRemoteClass = New GetRemotClassObject
                ds = objRemoteClass.FormADT_1_DALC_FormADT1(Compid, masterId)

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
                ShowMessageError(ex, "182")
                MsgResult = Windows.Forms.DialogResult.None
            Finally
                If objRemoteClass IsNot Nothing Then objRemoteClass.Dispose()
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function
    ''' <summary>
    ''' This method takes FYear first, in the same order as the remote method it calls, while
    ''' GetMaster_Form_ADT1 takes Compid first. Callers passing positional arguments must follow
    ''' this order.
    ''' </summary>
    Public Function GetFrom_ADT1xml(ByVal FYear As Integer, ByVal Compid As Integer, ByVal masterId As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objRemoteClass As GetRemotClassObject = Nothing
            Try
                objRemoteClass = New GetRemotClassObject
                ds = objRemoteClass.Form_ADT1_DALC_GetMaster_Form_ADTXML(FYear, Compid, masterId)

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
                ShowMessageError(ex, "182")
                MsgResult = Windows.Forms.DialogResult.None
            Finally
                If objRemoteClass IsNot Nothing Then objRemoteClass.Dispose()
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function
    ''' <summary>
    ''' Asks the remote service to delete record id for company CompID and returns its Boolean
    ''' answer. If the loop ends without success, the default False is returned, which is the
    ''' same value a refused delete gives.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompID As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim RetVal As Boolean
        Do
            Try
                objRemoteClass = New GetRemotClassObject
                RetVal = objRemoteClass.Form_ADT1_DALC_DeleteRec(id, CompID, webexception)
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
                If objRemoteClass IsNot Nothing Then
                    objRemoteClass.Dispose()
                    objRemoteClass = Nothing
                End If
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return RetVal
    End Function


    ''' <summary>
    ''' Fetches the auditor report dataset for the company, with the same retry loop and
    ''' empty-DataSet result on failure.
    ''' </summary>
    Public Function GetFromReoprt(ByVal Compid As Integer) As DataSet
        Dim ds As New DataSet
        Do
            Dim objRemoteClass As GetRemotClassObject = Nothing
            Try
                objRemoteClass = New GetRemotClassObject
                ds = objRemoteClass.Form_ADT1_DALC_AuditorReport(Compid)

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
                ShowMessageError(ex, "170")
                MsgResult = Windows.Forms.DialogResult.None
            Finally
                If objRemoteClass IsNot Nothing Then objRemoteClass.Dispose()
            End Try
        Loop While MsgResult = Windows.Forms.DialogResult.Retry
        Return ds
    End Function
End Class
