Imports System.Net.Sockets
Imports System.Windows.Forms
Imports BrasatiaException
Imports W23ACEntity
Imports W23ACDALC

''' <summary>
''' Builds committee meetings with their member lists and saves them through the remote data
''' service, then reads them back to fill list views and text boxes for editing. A meeting and its
''' members are gathered in an EntityPChild: AddDataCommitee sets the parent, AddDataMember appends
''' each member, and ADDCommitee_List queues the pair. Insert then sends every queued pair for a
''' company. For updates, GetPCRecord fetches a DataSet whose tables BindComityUpdate and
''' BindMemberUpdate copy onto the form. Most service calls retry on socket errors through the
''' shared msgResult field and prompt the user before exiting.
''' </summary>
Public Class Commitee_BLL
    Inherits bll_UtilFunction
    ''' <summary>
    ''' Holds the last dialog answer. Every retry loop here tests it, and as a field it keeps its
    ''' value between calls.
    ''' </summary>
    Dim msgResult As DialogResult
    Dim WebtellExcept As BrasatiaException.BrasatiaException
    Dim getObjectDalc As GetRemotClassObject
    ''' <summary>
    ''' Meeting-and-members pairs waiting for Insert. Only ADDCommitee_List adds to it.
    ''' </summary>
    Private Commitee_List As New List(Of W23ACEntity.EntityPChild)
    Public DataCommitee As New CommitteeMeetingMaster_Entity
    Public DataCommiteeMem As New CommitteeMembermaster_Entity
    ''' <summary>
    ''' The pair being assembled. It receives DataCommitee as its parent and DataCommiteeMem objects
    ''' as its children.
    ''' </summary>
    Public objCommitee As New EntityPChild
    Dim olistCommitee As List(Of CommitteeMeetingMaster_Entity)
    Dim listCommiteeMem As List(Of CommitteeMembermaster_Entity)

    ''' <summary>
    ''' Attaches the filled meeting as the current pair's parent and starts a new meeting object.
    ''' Calling it twice before ADDCommitee_List replaces the first parent.
    ''' </summary>
    Public Sub AddDataCommitee()
        objCommitee.Parents = DataCommitee
        DataCommitee = New CommitteeMeetingMaster_Entity
    End Sub

    ''' <summary>
    ''' Appends the filled member to the current pair's children, then starts a new member object so
    ''' the next member is a separate object.
    ''' </summary>
    Public Sub AddDataMember()
        objCommitee.Childs.Add(DataCommiteeMem)
        DataCommiteeMem = New CommitteeMembermaster_Entity
    End Sub

    ''' <summary>
    ''' Must follow AddDataCommitee and the AddDataMember calls for that meeting. It queues the pair
    ''' and begins an empty one for the next meeting.
    ''' </summary>
    Public Sub ADDCommitee_List()
        Commitee_List.Add(objCommitee)
        objCommitee = New EntityPChild
    End Sub

#Region "Insert record in Database"
    ''' <summary>
    ''' Sends all queued pairs with compId in one call. It returns False if the loop ends after a
    ''' failure.
    ''' </summary>
    Public Function Insert(ByRef webex As BrasatiaException.BrasatiaException, ByVal compId As Integer) As Boolean
        Do
            Try
                getObjectDalc = New GetRemotClassObject
                Insert = getObjectDalc.FormComm_DALC_Insert(Commitee_List, webex, compId)
                Exit Do
            Catch Soke As SocketException
                msgResult = Me.ShowMessageSrvConn()
                ' A Retry answer keeps msgResult at Retry, and the Loop While repeats the insert.
                If msgResult = Windows.Forms.DialogResult.Retry Then
                Else
                    msgResult = Me.ShowMessageExit
                    ' A Yes answer to the exit prompt ends the loop by turning msgResult into No;
                    ' otherwise ExitApplication runs.
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.No
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "SaveErrMsg")
                msgResult = Windows.Forms.DialogResult.None
            Finally
                If getObjectDalc IsNot Nothing Then getObjectDalc.Dispose()
                getObjectDalc = Nothing
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry

    End Function
#End Region

#Region "new get Method"
    Public Function GetRecord(ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As List(Of CommitteeMeetingMaster_Entity)

    End Function
    ''' <summary>
    ''' Adds one row per meeting in olistCommitee, with the committee name as the item text and its
    ''' Id as the second column. It does nothing when the list is Nothing or empty.
    ''' </summary>
    Public Sub BindCommiteeMaster(ByVal objListview As ListView)
        If Not olistCommitee Is Nothing Then
            If olistCommitee.Count > 0 Then
                ' The loop variable is a local that shadows the objCommitee field, so the pair
                ' being built is not touched.
                For Each objCommitee As CommitteeMeetingMaster_Entity In olistCommitee
                    Dim lstItem As ListViewItem = objListview.Items.Add(objCommitee.CommitteeName)
                    lstItem.SubItems.Add(objCommitee.Id)
                Next
            End If
        End If
    End Sub
#End Region

#Region "Get Commitee and member record forUpdate perpose"
    ''' <summary>
    ''' This method has no retry loop. Any exception, socket errors included, has its message copied
    ''' into webex, and the empty DataSet is returned.
    ''' </summary>
    Public Function GetPCRecord(ByVal mdl_UpdateId As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim dsCommitteeRecord As New DataSet
        Try
            getObjectDalc = New GetRemotClassObject
            dsCommitteeRecord = getObjectDalc.GetRecord_CommiteeAndMember(mdl_UpdateId, compId, webex)
        Catch Ex As Exception
            webex.Message = Ex.Message
        Finally
            If getObjectDalc IsNot Nothing Then getObjectDalc.Dispose()
            getObjectDalc = Nothing
        End Try
        Return dsCommitteeRecord
    End Function
    ''' <summary>
    ''' Uses only the first row: the name goes into objTextBox, the meeting date into objTextBox1,
    ''' and the record ID onto objTextBox's Tag. An empty or missing table leaves both boxes as they
    ''' were.
    ''' </summary>
    Public Sub BindComityUpdate(ByVal dt As DataTable, ByVal objTextBox As TextBox, ByVal objTextBox1 As TextBox)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                objTextBox.Text = dt.Rows(0)("CommitteeName")
                objTextBox1.Text = dt.Rows(0)("MtgDate")
                objTextBox.Tag = dt.Rows(0)("ID")
            End If
        End If

    End Sub
    ''' <summary>
    ''' Checks each list item whose second column matches a row's MemberName, with both read as
    ''' Long. For example, an item with SubItems(1) text "12" and a row with MemberName 12 is
    ''' checked and gets that row's ID on SubItems(4).Tag.
    ''' </summary>
    Public Sub BindMemberUpdate(ByVal dt As DataTable, ByVal objListView As ListView)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                ' Every item is compared with every row, and items with no matching row keep their
                ' checked state. Non-numeric text makes Long.Parse throw, and each item needs at
                ' least five columns.
                For Each lstItem As ListViewItem In objListView.Items
                    For Each drItem As DataRow In dt.Rows
                        If Long.Parse(lstItem.SubItems(1).Text) = Long.Parse(drItem("MemberName").ToString) Then
                            lstItem.SubItems(4).Tag = drItem("ID")
                            lstItem.Checked = True
                        End If
                    Next
                Next
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Fetches records for compId and Fyear. The result stays Nothing if the loop ends after a
    ''' failure.
    ''' </summary>
    Public Function GetRecord1(ByVal compId As Integer, ByVal Fyear As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Do
            Try
                getObjectDalc = New GetRemotClassObject
                GetRecord1 = getObjectDalc.GetRecord(compId, Fyear)
                Exit Do
            Catch Soke As SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Retry Then
                Else
                    msgResult = Me.ShowMessageExit
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.No
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "RecRetveMsg")
                msgResult = Windows.Forms.DialogResult.None
            Finally
                If getObjectDalc IsNot Nothing Then getObjectDalc.Dispose()
                getObjectDalc = Nothing
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function

    ''' <summary>
    ''' Fetches board meeting data for compId and returns Nothing after a failure. Errors are
    ''' reported under RecRetveMsg.
    ''' </summary>
    Public Function GetDataBoardMeeting(ByVal compId As Integer) As DataSet

        Do
            Try
                getObjectDalc = New GetRemotClassObject
                GetDataBoardMeeting = getObjectDalc.GetDataBoardMeeting(compId)
                Exit Do
            Catch Soke As SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Retry Then
                Else
                    msgResult = Me.ShowMessageExit
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.No
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "RecRetveMsg")
                msgResult = Windows.Forms.DialogResult.None
            Finally
                If getObjectDalc IsNot Nothing Then getObjectDalc.Dispose()
                getObjectDalc = Nothing
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
    ''' <summary>
    ''' Uses the same retry handling as GetRecord1, calling the service's GetRecordNew for compId
    ''' and Fyear.
    ''' </summary>
    Public Function GetRecordNew(ByVal compId As Integer, ByVal Fyear As Integer) As DataSet
        Do
            Try
                getObjectDalc = New GetRemotClassObject
                GetRecordNew = getObjectDalc.GetRecordNew(compId, Fyear)
                Exit Do
            Catch Soke As SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Retry Then
                Else
                    msgResult = Me.ShowMessageExit
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.No
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "RecRetveMsg")
                msgResult = Windows.Forms.DialogResult.None
            Finally
                If getObjectDalc IsNot Nothing Then getObjectDalc.Dispose()
                getObjectDalc = Nothing
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function

#Region "Delete reconds from Database"
    ''' <summary>
    ''' Deletes a meeting record by id for compId, passing webex to the service. It returns False if
    ''' no result comes back.
    ''' </summary>
    Public Function DeletePCRecord(ByVal id As Integer, ByVal compId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Do
            Try
                getObjectDalc = New GetRemotClassObject
                DeletePCRecord = getObjectDalc.DeletePCRecord(id, compId, webex)
                Exit Do
            Catch Soke As SocketException
                msgResult = Me.ShowMessageSrvConn()
                If msgResult = Windows.Forms.DialogResult.Retry Then
                Else
                    msgResult = Me.ShowMessageExit
                    If msgResult = Windows.Forms.DialogResult.Yes Then
                        msgResult = Windows.Forms.DialogResult.No
                    Else
                        Me.ExitApplication()
                    End If
                End If
            Catch ex As Exception
                Me.ShowMessageError(ex, "DeleteErrMsg")
                msgResult = Windows.Forms.DialogResult.None
            Finally
                If getObjectDalc IsNot Nothing Then getObjectDalc.Dispose()
                getObjectDalc = Nothing
            End Try
        Loop While msgResult = Windows.Forms.DialogResult.Retry
    End Function
#End Region


End Class
