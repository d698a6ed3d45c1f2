Imports BrasatiaException.BrasatiaException
Imports W23ACEntity
Imports System.Windows.Forms
Imports W23ACDALC

''' <summary>
''' Collects rows for form GNL3 in three ArrayLists (main record, KMP details and a second table)
''' and saves them all in one remote call, while the read, check and delete methods each open a
''' fresh GetRemotClassObject. Every remote method runs the same loop: a SocketException brings up
''' the server-connection prompt, Retry repeats the call, and Cancel leads to an exit prompt. Any
''' other exception goes to ShowMessageError with a fixed code. Callers fill the Data_ objects, call
''' the matching Add method once per row, and then call Insert once.
''' </summary>
Public Class FormGNL3_BLL
    Inherits bll_UtilFunction

    ''' <summary>
    ''' Holds the last answer from the connection and exit prompts and is the value every retry loop
    ''' in this class tests; being a field, it keeps its value between calls to different methods.
    ''' </summary>
    Dim ResponseResult As DialogResult

#Region "Object Declaration"
    ''' <summary>
    ''' Main GNL3 entry that the caller is filling now; AddFormGNL3List queues it and puts a blank
    ''' one in its place.
    ''' </summary>
    Public Data_FormGNL3 As New FormGNL3
    ''' <summary>
    ''' KMP detail row that the caller is filling now; AddFormGNL3_KMP_List queues it and puts a
    ''' blank one in its place.
    ''' </summary>
    Public Data_FormGNL3_KMP As New FormGNL3_KMPDetails
    ''' <summary>
    ''' Row of the second GNL3 table that the caller is filling now; AddFormGNL3_2_List queues it.
    ''' </summary>
    Public Data_FormGNL3_2 As New FormGNL3_2
    ''' <summary>
    ''' Pending rows for the main GNL3 table, kept in the order they were added; Insert sends this
    ''' list together with the KMP and second-table lists.
    ''' </summary>
    Dim aryFormGNL3List As New ArrayList()
    Dim aryFormGNL3_KMP_List As New ArrayList()
    Dim aryFormGNL3_2_List As New ArrayList()
    ''' <summary>
    ''' Proxy field used by Insert and DeleteRec, which create a new instance on every attempt; the
    ''' read methods use a local instance instead.
    ''' </summary>
    Dim objGetRemotClassObject As GetRemotClassObject
    Dim wExceptionManager As BrasatiaException.BrasatiaException
#End Region
    ''' <summary>
    ''' Appends the current entry by reference and then replaces Data_FormGNL3 with a new object, so
    ''' later edits by the caller go to a fresh entry and cannot change the queued one. Example:
    ''' fill, add, fill, add leaves two distinct objects in the list.
    ''' </summary>
    Public Sub AddFormGNL3List()
        aryFormGNL3List.Add(Data_FormGNL3)
        Data_FormGNL3 = New FormGNL3
    End Sub
    ''' <summary>
    ''' Uses the same queue-and-replace pattern for KMP rows; the index returned by ArrayList.Add is
    ''' only stored in a local.
    ''' </summary>
    Public Sub AddFormGNL3_KMP_List()
        Dim Posn as Integer= aryFormGNL3_KMP_List.Add(Data_FormGNL3_KMP)
        Data_FormGNL3_KMP = New FormGNL3_KMPDetails
    End Sub
    ''' <summary>
    ''' Uses the same queue-and-replace pattern for rows of the second GNL3 table.
    ''' </summary>
    Public Sub AddFormGNL3_2_List()
        Dim Posn as Integer= aryFormGNL3_2_List.Add(Data_FormGNL3_2)
        Data_FormGNL3_2 = New FormGNL3_2
    End Sub
    ''' <summary>
    ''' Saves all queued GNL3 rows in one call to the data service and passes along the IDs of KMP
    ''' rows the caller marked as deleted. Errors reported by the service come back through the
    ''' ByRef webexception. If the user leaves the loop before any call succeeds, the function
    ''' returns the Integer default of 0.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException, ByVal aList_KMP_DeletedID As ArrayList) As Integer
        ' The body runs at least once and repeats only while ResponseResult is Retry; a successful
        ' call leaves through Exit Do before the condition is checked.
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ' Assigning to the function name sets the return value; each list is sent whole,
                ' so a row appears as many times as Add was called for it.
                Insert = objGetRemotClassObject.FormGNL3_Insert(aryFormGNL3List, aryFormGNL3_KMP_List, aryFormGNL3_2_List, aList_KMP_DeletedID, CompId, webexception)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ' A socket failure means the service could not be reached; the user's answer to
                ' this prompt decides what happens next.
                ResponseResult = ShowMessageSrvConn()
                ' Retry needs no action here, because the loop condition sees Retry and makes the
                ' call again with a new proxy.
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ' Cancel leads to a second prompt about leaving the application.
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ' Setting OK makes the loop condition false, so the method returns without
                        ' exiting and keeps whatever return value it already had.
                        ResponseResult = DialogResult.OK
                    Else
                        ' Any answer other than Yes to the exit prompt calls ExitApplication.
                        ExitApplication()
                    End If

                End If
            Catch ex As Exception
                ' Failures other than socket errors are shown with a fixed numeric code, and no
                ' server-connection prompt is offered for them.
                ShowMessageError(ex, 1)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Loads GNL3 data for a company and financial year, using the same retry loop as Insert.
    ''' </summary>
    Public Function GetData(ByVal Compid As Integer, ByVal FYear As Integer) As DataSet
        ' Starts with an empty DataSet, so the caller gets an empty result rather than Nothing
        ' when the user stops retrying or another error occurs before the remote call returns.
        GetData = New DataSet
        Do
            Dim objRemotClassObject As GetRemotClassObject = Nothing
            Try
                objRemotClassObject = New GetRemotClassObject
                ' The service's DataSet replaces the empty one only when this call completes.
                GetData = objRemotClassObject.FormGNL3_DALC_GetData(Compid, FYear)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ' Server-unreachable handling is the same as in Insert: Retry loops, and Cancel
                ' leads to the exit prompt.
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 5840)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objRemotClassObject IsNot Nothing Then objRemotClassObject.Dispose()
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Loads GNL3 data for a company, filtered by form type. ValueOfID defaults to -1 when the
    ''' caller leaves it out, and that value is passed to the service unchanged.
    ''' </summary>
    Public Function GetData_FormGNL3(ByVal Compid As Integer, ByVal _frmtype As String, Optional ByVal ValueOfID As Integer = -1) As DataSet
        GetData_FormGNL3 = New DataSet
        Do
            Dim objRemotClassObject As GetRemotClassObject = Nothing
            Try
                objRemotClassObject = New GetRemotClassObject
                ' The three arguments go to the service in the same order they are received.
                GetData_FormGNL3 = objRemotClassObject.FormGNL3_DALC_GetDataForFormGNL3(Compid, _frmtype, ValueOfID)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 5840)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objRemotClassObject IsNot Nothing Then objRemotClassObject.Dispose()
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Loads the KMP detail rows for one company; returns the empty DataSet if no remote call
    ''' succeeds.
    ''' </summary>
    Public Function GetData_FormGNL3_KMP(ByVal Compid As Integer) As DataSet
        GetData_FormGNL3_KMP = New DataSet
        Do
            Dim objRemotClassObject As GetRemotClassObject = Nothing
            Try
                objRemotClassObject = New GetRemotClassObject
                GetData_FormGNL3_KMP = objRemotClassObject.FormGNL3_DALC_GetDataForFormGNL3_KMP(Compid)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 5871)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objRemotClassObject IsNot Nothing Then objRemotClassObject.Dispose()
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Loads GNL3 data for a financial year, an ID from the second table and a company, in that
    ''' order. This differs from the CompId-first order of the other getters, and the service call
    ''' uses the same order.
    ''' </summary>
    Public Function GetData_FormGNL3_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        GetData_FormGNL3_Gen = New DataSet
        Do
            Dim objRemotClassObject As GetRemotClassObject = Nothing
            Try
                objRemotClassObject = New GetRemotClassObject
                GetData_FormGNL3_Gen = objRemotClassObject.FormGNL3_GetData_FormGNL3_Gen(FYear, ID_tbl2, CompId)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 5910)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objRemotClassObject IsNot Nothing Then objRemotClassObject.Dispose()
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Asks the service whether a GNL3 record exists for the year and company. If the loop ends
    ''' without a successful call, the Boolean default of False is returned, which is the same value
    ''' as a "no record" answer.
    ''' </summary>
    Public Function CheckRecordExist(ByVal FYear As Integer, ByVal CompId As Integer) As Boolean
        Do
            Dim objRemotClassObject As GetRemotClassObject = Nothing
            Try
                objRemotClassObject = New GetRemotClassObject
                CheckRecordExist = objRemotClassObject.FormGNL3_CheckRecordExist(FYear, CompId)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 3879)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objRemotClassObject IsNot Nothing Then objRemotClassObject.Dispose()
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry

    End Function
    ''' <summary>
    ''' Loads master data for a company and financial year; returns the empty DataSet when no call
    ''' succeeds.
    ''' </summary>
    Public Function GetMasterdata(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        GetMasterdata = New DataSet
        Do
            Dim objRemotClassObject As GetRemotClassObject = Nothing
            Try
                objRemotClassObject = New GetRemotClassObject
                GetMasterdata = objRemotClassObject.FormGNL3_DALC_GetMasterdata(CompId, FYear)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 3912)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objRemotClassObject IsNot Nothing Then objRemotClassObject.Dispose()
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Deletes one GNL3 record by id for a company and returns the service's Boolean answer. Errors
    ''' reported by the service arrive in the ByRef webexception, and False is returned when no call
    ''' succeeds.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                ' Uses the proxy field, as Insert does, and replaces it with a new instance on
                ' each attempt.
                objGetRemotClassObject = New GetRemotClassObject
                DeleteRec = objGetRemotClassObject.FormGNL3_DALC_DeleteRec(id, CompId, webexception)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 52)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function

End Class

''' <summary>
''' Collects FormII_CAR rows in one list and saves them with a single remote call; GetData reads
''' them back. Both remote methods use the same socket retry and exit-prompt loop as the other
''' classes.
''' </summary>
Public Class FormII
    Inherits bll_UtilFunction

    ''' <summary>
    ''' Last prompt answer; it decides whether the retry loops run again, and it keeps its value
    ''' between calls.
    ''' </summary>
    Dim ResponseResult As DialogResult
    Dim objGetRemotClassObject As GetRemotClassObject

    ''' <summary>
    ''' Row that the caller is filling now; AddFormII queues it and replaces it with a new one.
    ''' </summary>
    Public Data_FormII As New FormII_CAR
    ''' <summary>
    ''' Pending rows, kept in the order they were added; Insert sends the whole list.
    ''' </summary>
    Dim aryFormIIList As New ArrayList()

    ''' <summary>
    ''' Queues the current row by reference and then gives the caller a new FormII_CAR, so further
    ''' edits cannot change the queued row.
    ''' </summary>
    Public Sub AddFormII()
        Dim Posn as Integer= aryFormIIList.Add(Data_FormII)
        Data_FormII = New FormII_CAR
    End Sub

    ''' <summary>
    ''' Sends all queued rows in one call. The parameter order here is webexception first, then
    ''' CompId, unlike the GNL3 and MBP1 Insert methods. Returns False when the user stops retrying
    ''' before the call succeeds.
    ''' </summary>
    Public Function Insert(ByRef webexception As BrasatiaException.BrasatiaException, ByVal CompId As Integer) As Boolean
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ' Errors reported by the service reach the caller through the ByRef webexception.
                Insert = objGetRemotClassObject.FormII_Insert(aryFormIIList, CompId, webexception)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If

                End If
            Catch ex As Exception
                ShowMessageError(ex, 1)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Loads FormII data by form type, year and company. The parameters have no ByVal keyword,
    ''' which in Visual Basic still means by value. Returns the empty DataSet when no call succeeds.
    ''' </summary>
    Public Function GetData(FrmType As String, FYear As Integer, CompId As Integer) As DataSet
        GetData = New DataSet
        Do
            Dim objRemotClassObject As GetRemotClassObject = Nothing
            Try
                objRemotClassObject = New GetRemotClassObject
                GetData = objRemotClassObject.FormII_GetData(FrmType, FYear, CompId)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 5951)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objRemotClassObject IsNot Nothing Then objRemotClassObject.Dispose()
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function

End Class

''' <summary>
''' Collects rows for form MBP1 in two lists (main record and a second table) and saves them,
''' together with the IDs of deleted rows, in one remote call. It also provides getters, an
''' existence check, a director-details lookup and a delete. All of these use the same socket retry
''' and exit-prompt loop, and callers follow the same order: fill the Data_ objects, call Add for
''' each row, then call Insert.
''' </summary>
Public Class FormMBP1_BLL
    Inherits bll_UtilFunction

#Region "Object Declaration"
    ''' <summary>
    ''' Prompt answer tested by every retry loop in this class; as a field, it keeps its value
    ''' between calls.
    ''' </summary>
    Dim ResponseResult As DialogResult

    ''' <summary>
    ''' Main MBP1 entry that the caller is filling now; AddFormMBP1List queues it.
    ''' </summary>
    Public Data_FormMBP1 As New FormMBP1
    ''' <summary>
    ''' Second-table MBP1 row that the caller is filling now; AddFormMBP1_2_List queues it.
    ''' </summary>
    Public Data_FormMBP1_2 As New FormMBP1_2
    Dim aryFormMBP1List As New ArrayList()
    Dim aryFormMBP1_2List As New ArrayList()
    Dim objGetRemotClassObject As GetRemotClassObject
    Dim wExceptionManager As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Appends by reference and then replaces, so the queued object can no longer be reached
    ''' through Data_FormMBP1.
    ''' </summary>
    Public Sub AddFormMBP1List()
        aryFormMBP1List.Add(Data_FormMBP1)
        Data_FormMBP1 = New FormMBP1
    End Sub
    ''' <summary>
    ''' Uses the same queue-and-replace pattern for second-table rows; the returned index is only
    ''' stored in a local.
    ''' </summary>
    Public Sub AddFormMBP1_2_List()
        Dim Posn as Integer = aryFormMBP1_2List.Add(Data_FormMBP1_2)
        Data_FormMBP1_2 = New FormMBP1_2
    End Sub
#End Region

    ''' <summary>
    ''' Sends both MBP1 lists and the caller's list of deleted rows in one call. Returns 0 when the
    ''' user stops retrying before the call succeeds.
    ''' </summary>
    Public Function Insert(ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException, ByVal arr_RowsDeleted As ArrayList) As Integer

        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ' The service receives webexception before arr_RowsDeleted, which is a different
                ' order from this method's own parameters and from the GNL3 call.
                Insert = objGetRemotClassObject.FormMBP1_Insert(aryFormMBP1List, aryFormMBP1_2List, CompId, webexception, arr_RowsDeleted)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If

                End If
            Catch ex As Exception
                ShowMessageError(ex, 1)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Loads MBP1 data for a company and financial year; returns the empty DataSet if no call
    ''' succeeds.
    ''' </summary>
    Public Function GetData(ByVal Compid As Integer, ByVal FYear As Integer) As DataSet
        GetData = New DataSet
        Do
            Dim objRemotClassObject As GetRemotClassObject = Nothing
            Try
                objRemotClassObject = New GetRemotClassObject
                GetData = objRemotClassObject.FormMBP1_DALC_GetData(Compid, FYear)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 5978)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objRemotClassObject IsNot Nothing Then objRemotClassObject.Dispose()
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Loads MBP1 data for a company, filtered by form type. The optional ValueOfID defaults to -1
    ''' and is passed to the service unchanged.
    ''' </summary>
    Public Function GetData_FormMBP1(ByVal Compid As Integer, ByVal _frmtype As String, Optional ByVal ValueOfID As Integer = -1) As DataSet
        GetData_FormMBP1 = New DataSet
        Do
            Dim objRemotClassObject As GetRemotClassObject = Nothing
            Try
                objRemotClassObject = New GetRemotClassObject
                GetData_FormMBP1 = objRemotClassObject.FormMBP1_DALC_GetDataForFormMBP1(Compid, _frmtype, ValueOfID)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 5978)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objRemotClassObject IsNot Nothing Then objRemotClassObject.Dispose()
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Asks the service whether an MBP1 record exists for the year and company; returns False when
    ''' no call succeeds, the same value as a "no record" answer.
    ''' </summary>
    Public Function CheckRecordExist(ByVal FYear As Integer, ByVal CompId As Integer) As Boolean
        Do
            Dim objRemotClassObject As GetRemotClassObject = Nothing
            Try
                objRemotClassObject = New GetRemotClassObject
                CheckRecordExist = objRemotClassObject.FormMBP1_CheckRecordExist(FYear, CompId)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 3879)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objRemotClassObject IsNot Nothing Then objRemotClassObject.Dispose()
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry

    End Function
    ''' <summary>
    ''' Loads MBP1 master data for a company and financial year; returns an empty DataSet when no
    ''' call succeeds.
    ''' </summary>
    Public Function GetMasterdata(ByVal CompId As Integer, ByVal FYear As Integer) As DataSet
        GetMasterdata = New DataSet
        Do
            Dim objRemotClassObject As GetRemotClassObject = Nothing
            Try
                objRemotClassObject = New GetRemotClassObject
                GetMasterdata = objRemotClassObject.FormMBP1_DALC_GetMasterdata(CompId, FYear)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 3912)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objRemotClassObject IsNot Nothing Then objRemotClassObject.Dispose()
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Loads director details for an id and company through the service's Formdirectordetails call;
    ''' like the other getters, it returns an empty DataSet when no call succeeds.
    ''' </summary>
    Public Function Getdirdetailsdata(ByVal id As Integer, ByVal CompId As Integer) As DataSet
        Getdirdetailsdata = New DataSet
        Do
            Dim objRemotClassObject As GetRemotClassObject = Nothing
            Try
                objRemotClassObject = New GetRemotClassObject
                Getdirdetailsdata = objRemotClassObject.Formdirectordetails(id, CompId)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 6009)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objRemotClassObject IsNot Nothing Then objRemotClassObject.Dispose()
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Takes the financial year, an ID from the second table and the company, in that order, and
    ''' passes them to the service in the same order.
    ''' </summary>
    Public Function GetData_FormMBP1_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer, ByVal CompId As Integer) As DataSet
        GetData_FormMBP1_Gen = New DataSet
        Do
            Dim objRemotClassObject As GetRemotClassObject = Nothing
            Try
                objRemotClassObject = New GetRemotClassObject
                GetData_FormMBP1_Gen = objRemotClassObject.FormMBP1_GetData_FormMBP1_Gen(FYear, ID_tbl2, CompId)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 3838)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objRemotClassObject IsNot Nothing Then objRemotClassObject.Dispose()
            End Try

        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Deletes one MBP1 record by id for a company and returns the service's Boolean answer. Errors
    ''' reported by the service come back in the ByRef webexception, and False is returned when no
    ''' call succeeds.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByVal CompId As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                objGetRemotClassObject = New GetRemotClassObject
                ' Uses the proxy field, as Insert does; a new instance is created on each attempt.
                DeleteRec = objGetRemotClassObject.FormMBP1_DALC_DeleteRec(id, CompId, webexception)
                Exit Do
            Catch Sockex As Net.Sockets.SocketException
                ResponseResult = ShowMessageSrvConn()
                If ResponseResult = Windows.Forms.DialogResult.Retry Then
                ElseIf ResponseResult = Windows.Forms.DialogResult.Cancel Then
                    ResponseResult = ShowMessageExit()
                    If ResponseResult = Windows.Forms.DialogResult.Yes Then
                        ResponseResult = DialogResult.OK
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, 52)
                ResponseResult = Windows.Forms.DialogResult.None
            Finally
                If objGetRemotClassObject IsNot Nothing Then objGetRemotClassObject.Dispose()
                objGetRemotClassObject = Nothing
            End Try
        Loop While ResponseResult = Windows.Forms.DialogResult.Retry
    End Function
End Class
