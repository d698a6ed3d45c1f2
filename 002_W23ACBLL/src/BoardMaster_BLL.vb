Imports System.Net.Sockets
Imports W23ACDALC
Imports W23ACEntity
Public Class BoardMaster_BLL
    Inherits bll_UtilFunction
#Region "Declaration"
    ''' <summary>
    ''' Holds the last answer from the connection prompts. Each retry loop reads it to decide
    ''' whether to repeat the remote call.
    ''' </summary>
    Dim da As DialogResult
    Dim elb As BrasatiaException.BrasatiaException
    Private _GetRemotObjDalc As GetRemotClassObject
    ''' <summary>
    ''' Holds the entries queued for Insert. Each entry is a parent board record with its member
    ''' records as children.
    ''' </summary>
    Private _DB As New List(Of W23ACEntity.EntityPChild)
#End Region
    ''' <summary>
    ''' The form fills this record, and AddDataCommitee then moves it into objBoard.
    ''' </summary>
    Public DataBoard As New W23ACEntity.BoardMeetingMaster_Entity
    Public DataBoardMem As New BoardMeetingMemberMaster_Entity
    Public objBoard As New EntityPChild
    ''' <summary>
    ''' Build one entry in this order: fill DataBoard and call this, then fill DataBoardMem and call
    ''' AddDataMember once per member, then call AddBoardList. Parents is assigned, not appended, so
    ''' a second call before AddBoardList replaces the first board.
    ''' </summary>
    Public Sub AddDataCommitee()
        objBoard.Parents = DataBoard
        ' Creating a new instance keeps later edits by the form out of the record that objBoard
        ' now holds.
        DataBoard = New BoardMeetingMaster_Entity
    End Sub
    Public Sub AddDataMember()
        objBoard.Childs.Add(DataBoardMem)
        DataBoardMem = New BoardMeetingMemberMaster_Entity
    End Sub
    ''' <summary>
    ''' Moves the finished parent-child set into _DB and starts an empty one, so members added
    ''' afterwards go to the next entry.
    ''' </summary>
    Public Sub AddBoardList()
        _DB.Add(objBoard)
        objBoard = New EntityPChild
    End Sub
    Private _FCB As List(Of W23ACEntity.BoardMeetingMaster_Entity)
    Private _FCMemS As List(Of W23ACEntity.BoardMeetingMemberMaster_Entity) 'Fcom under one of the comittee,s detail
    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        ' Uses the same retry pattern as the other calls. A socket error repeats the call when the
        ' user picks Retry, or picks Cancel at the exit prompt. Any other error shows a message
        ' and returns False.
        Do
            Try
                _GetRemotObjDalc = New GetRemotClassObject
                Insert = _GetRemotObjDalc.FormBoard_DALC_Insert(_DB, webex, compId)
                Exit Do
            Catch socketerror As Net.Sockets.SocketException
                da = ShowMessageSrvConn()
                If da = Windows.Forms.DialogResult.Retry Then
                    Exit Try
                Else
                    da = ShowMessageExit()
                    If da = Windows.Forms.DialogResult.Cancel Then
                        da = Windows.Forms.DialogResult.Retry
                        Exit Try
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Insert BoardMaster_BLL")
                da = Windows.Forms.DialogResult.None
            Finally
                If _GetRemotObjDalc IsNot Nothing Then
                    _GetRemotObjDalc.Dispose()
                    _GetRemotObjDalc = Nothing
                End If
            End Try
        Loop Until da <> Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Adds nothing when _FCB is Nothing or empty. Otherwise each board becomes a row whose text is
    ''' BoardName and whose first subitem holds Id as text.
    ''' </summary>
    Public Sub BindCommiteeMaster(ByVal objListview As ListView)
        If _FCB IsNot Nothing Then
            If _FCB.Count > 0 Then
                Dim item As ListViewItem
                For Each itemlist As W23ACEntity.BoardMeetingMaster_Entity In _FCB
                    item = objListview.Items.Add(itemlist.BoardName)
                    item.SubItems.Add(CType(itemlist.Id, String))
                Next
            End If
        End If
    End Sub
#Region "Bind Data when Updating"
    ''' <summary>
    ''' Unlike the other calls, this one has no retry prompt. Any failure, socket errors included,
    ''' only copies the message into webex.Message and returns an empty DataSet.
    ''' </summary>
    Public Function GetPCRecord(ByVal mdl_UpdateId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As New DataSet
        Try
            _GetRemotObjDalc = New GetRemotClassObject
            ds = _GetRemotObjDalc.GetRecord_BoardndMember(mdl_UpdateId, compId, webex)
        Catch ex As Exception
            webex.Message = ex.Message
        Finally
            If _GetRemotObjDalc IsNot Nothing Then
                _GetRemotObjDalc.Dispose()
                _GetRemotObjDalc = Nothing
            End If
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Only row 0 is read. An empty or Nothing table leaves both the text box and the caller's
    ''' mdl_UpdateId unchanged, and the id reaches the caller through ByRef.
    ''' </summary>
    Public Sub BindComityUpdate(ByVal dt As DataTable, ByRef mdl_UpdateId As Integer, ByVal objTextBox As TextBox)
        If dt IsNot Nothing Then
            If dt.Rows.Count > 0 Then
                objTextBox.Text = dt.Rows(0).Item("CommiteeName")
                mdl_UpdateId = CInt(dt.Rows(0).Item("IdentityId"))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Checks each list item whose third column, SubItems(2), holds a number equal to some row's
    ''' MemberId; for example, text "17" matches MemberId 17. Items with no match keep their current
    ''' check state, and non-numeric text makes the conversion throw.
    ''' </summary>
    Public Sub BindMemberUpdate(ByVal dt As DataTable, ByVal objListView As ListView)
        If dt IsNot Nothing Then
            If dt.Rows.Count > 0 Then
                ' Every item is compared with every row, so the work grows as items times rows.
                For Each item As ListViewItem In objListView.Items
                    For Each rowItem As DataRow In dt.Rows
                        If CType(item.SubItems(2).Text, Int64) = CType(rowItem("MemberId").ToString, Int64) Then
                            item.Checked = True
                        End If
                    Next
                Next
            End If
        End If

    End Sub
#End Region

    Public Function GetRecord1(ByVal compId As Integer, ByVal Fyear As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        ' A socket error is retried on Retry, or on Cancel at the exit prompt. Other errors show a
        ' message, and the result stays Nothing.
        Do
            Try
                _GetRemotObjDalc = New GetRemotClassObject
                GetRecord1 = _GetRemotObjDalc.GetRecordBoard(compId, Fyear)
                Exit Do
            Catch socketerror As Net.Sockets.SocketException
                da = ShowMessageSrvConn()
                If da = Windows.Forms.DialogResult.Retry Then
                    Exit Try
                Else
                    da = ShowMessageExit()
                    If da = Windows.Forms.DialogResult.Cancel Then
                        da = Windows.Forms.DialogResult.Retry
                        Exit Try
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Get BoardMaster Record_CompanyBLL")
                da = Windows.Forms.DialogResult.None
            Finally
                If _GetRemotObjDalc IsNot Nothing Then
                    _GetRemotObjDalc.Dispose()
                    _GetRemotObjDalc = Nothing
                End If
            End Try
        Loop Until da <> Windows.Forms.DialogResult.Retry
    End Function


    Public Function GetRecordNew(ByVal compId As Integer, ByVal Fyear As Integer) As DataSet
        ' Uses the same retry handling as GetRecord1 and returns Nothing after a non-socket error.
        Do
            Try
                _GetRemotObjDalc = New GetRemotClassObject
                GetRecordNew = _GetRemotObjDalc.GetRecordBoardNew(compId, Fyear)
                Exit Do
            Catch socketerror As Net.Sockets.SocketException
                da = ShowMessageSrvConn()
                If da = Windows.Forms.DialogResult.Retry Then
                    Exit Try
                Else
                    da = ShowMessageExit()
                    If da = Windows.Forms.DialogResult.Cancel Then
                        da = Windows.Forms.DialogResult.Retry
                        Exit Try
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Get BoardMasterNew Record_CompanyBLL")
                da = Windows.Forms.DialogResult.None
            Finally
                If _GetRemotObjDalc IsNot Nothing Then
                    _GetRemotObjDalc.Dispose()
                    _GetRemotObjDalc = Nothing
                End If
            End Try
        Loop Until da <> Windows.Forms.DialogResult.Retry
    End Function
    Public Function DeletePCRecord(ByVal id As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        ' Uses the same retry handling as the other calls. A non-socket error shows a message and
        ' returns False.
        Do
            Try
                _GetRemotObjDalc = New GetRemotClassObject
                DeletePCRecord = _GetRemotObjDalc.DeletePCRecord1(id, compId, webex)
                Exit Do
            Catch socketerror As Net.Sockets.SocketException
                da = ShowMessageSrvConn()
                If da = Windows.Forms.DialogResult.Retry Then
                    Exit Try
                Else
                    da = ShowMessageExit()
                    If da = Windows.Forms.DialogResult.Cancel Then
                        da = Windows.Forms.DialogResult.Retry
                        Exit Try
                    Else
                        ExitApplication()
                    End If
                End If
            Catch ex As Exception
                ShowMessageError(ex, "Delete PC BoardMaster Record_CompanyBLL")
                da = Windows.Forms.DialogResult.None
            Finally
                If _GetRemotObjDalc IsNot Nothing Then
                    _GetRemotObjDalc.Dispose()
                    _GetRemotObjDalc = Nothing
                End If
            End Try
        Loop Until da <> Windows.Forms.DialogResult.Retry
    End Function
End Class
