#Region "Imports"

Imports Brasatia.Web.WebUtil23AC
Imports W23ACBLL
Imports BrasatiaException
Imports W23ACEntity
Imports System.Data.OleDb
Imports System.Windows

#End Region

Partial Public Class frm_BoardMeeting
    Inherits Form

    ''' <summary>
    ''' Finds or creates the review-board template copy for the current meeting and keeps its nodes
    ''' in line with the meeting's data. get_TemplateMasterID looks for a template master tied to
    ''' _MeetingID. When there is none, it copies the first listed master along with the nodes that
    ''' IsCast accepts; when there is one, it replaces that copy's Casting nodes with fresh ones
    ''' taken from the first master. Either path then calls Update_TemplateCopy, which loads the
    ''' meeting's data into _dsCastList, upserts one agenda node per detail row under the meeting
    ''' header node, and deletes Casting nodes that have no matching agenda item. Changes are queued
    ''' on _BL one node at a time and written by a single insert call, while
    ''' get_TemplateMasterID_Minute performs only the lookup.
    ''' </summary>
    Private _ds As DataSet
    ''' <summary>
    ''' Meeting data returned by GetBD_Data (attendance list, committee memberships, the Logic row,
    ''' agenda detail rows). It is assigned before a fresh copy's nodes are chosen and in
    ''' Update_TemplateCopy, and read by IsCast, so IsCast sees whatever the last load returned.
    ''' </summary>
    Private _dsCastList As DataSet
    ''' <summary>
    ''' Header rows looked up by MeetingHeaderID in GetReplaceTransactionsBoardMeeting. While this
    ''' is Nothing, every agenda node gets an empty tag name.
    ''' </summary>
    Private _ds_BoardMtg_Tranx As DataSet
    ''' <summary>
    ''' Recreated before each template read and each batch of queued node changes, and set to
    ''' Nothing after single reads, so one instance collects the entries sent by one insert call.
    ''' </summary>
    Private _BL As WordUtility_BLL
    ''' <summary>
    ''' A fresh error object is taken before each batch and passed to GetBD_Data and to the insert
    ''' calls.
    ''' </summary>
    Private _WE As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Key used by both template lookups and by GetBD_Data; it must be set before any method here
    ''' runs.
    ''' </summary>
    Private _MeetingID As Integer
    ''' <summary>
    ''' Held only for the GetBD_Data call in Update_TemplateCopy.
    ''' </summary>
    Private _DL As BoardMeeting_Word_BLL

#Region "Function"

    ''' <summary>
    ''' Returns the template master ID of this meeting's review-board copy, creating or refreshing
    ''' it first, or 0 when no master exists or the insert fails.
    ''' </summary>
    Private Function get_TemplateMasterID(ByVal pMeetingType As Integer) As Integer

        Dim ds As DataSet

        Dim TempMasterID As Integer = 0

        _BL = New WordUtility_BLL
        ds = _BL.GetTemplateMasterBoardMeeting
        _BL = Nothing

        If Not ds Is Nothing Then

            If Not ds.Tables(C_TABLE_NAME.Templates_Table) Is Nothing Then

                ' The filter ties a copy to this meeting and to the review-board report type; if
                ' several rows match, only the first is used.
                Dim dr As DataRow() = ds.Tables(C_TABLE_NAME.Templates_Table).Select("Meeting_Info_ID=" & _MeetingID & " AND FlagN1=" & GlobalCL.ReportTypeReviewBoardID)
                If dr.Length = 0 Then

                    'Populateการตั้งค่าประเภท Template
                    dr = ds.Tables(C_TABLE_NAME.Templates_Table).Select("")
                    ' An empty filter returns every master row, and the first row in table order
                    ' becomes the source to copy; if the table is empty, nothing is created and 0
                    ' is returned.
                    If dr.Length > 0 Then

                        'Populateการตั้งค่าประเภท Template
                        _BL = New WordUtility_BLL
                        Dim ds_Temp01 As DataSet = _BL.GetTemplate(CInt(NullToValue(dr(0)("ID"), "0")))


                        If Not ds_Temp01 Is Nothing Then

                            If Not ds_Temp01.Tables(C_TABLE_NAME.Templates_Table) Is Nothing Then

                                If ds_Temp01.Tables(C_TABLE_NAME.Templates_Table).Rows.Count > 0 Then

                                    _WE = BrasatiaException.BrasatiaException.getNewObject
                                    _BL = New WordUtility_BLL
                                    ' ID 0 marks the master as new; its real key is the value
                                    ' returned by InsertTemplateWithNode.
                                    _BL.Data_TemplateMas.ID = 0
                                    _BL.Data_TemplateMas.TemplateName = NullToString(ds_Temp01.Tables(C_TABLE_NAME.Templates_Table).Rows(0)(FieldName.TemplateName)).Trim
                                    _BL.Data_TemplateMas.FlagN1 = GlobalCL.ReportTypeReviewBoardID
                                    _BL.Data_TemplateMas.TempTypeN = CInt(NullToValue(ds_Temp01.Tables(C_TABLE_NAME.Templates_Table).Rows(0)("TempTypeN"), "0"))
                                    _BL.Data_TemplateMas.TempTypeS = CStr(NullToValue(ds_Temp01.Tables(C_TABLE_NAME.Templates_Table).Rows(0)("TempTypeS"), ""))
                                    _BL.Data_TemplateMas.TempDesc = NullToString(ds_Temp01.Tables(C_TABLE_NAME.Templates_Table).Rows(0)("TempDesc")).Trim

                                    ' pMeetingType is recorded only here, on a fresh copy; the
                                    ' existing-copy branch does not store it.
                                    _BL.Data_TemplateMas.FlagN3 = pMeetingType

                                    _BL.AddTemplateMas()


                                    If Not ds_Temp01.Tables(C_TABLE_NAME.TempNodeData_Table) Is Nothing Then

                                        _DL = New BoardMeeting_Word_BLL
                                        _dsCastList = _DL.GetBD_Data(BrasatiaException.BrasatiaException.getNewObject, _MeetingID, GlobalCL.ReportTypeReviewBoardID)
                                        _DL = Nothing

                                        For Each dtr As DataRow In ds_Temp01.Tables(C_TABLE_NAME.TempNodeData_Table).Rows

                                            ' IsCast reads _dsCastList, which is loaded for this
                                            ' meeting just before this loop. If that load returns
                                            ' Nothing, the Signature, BoardMeeting001,
                                            ' Subcommittee and BM001 tags are left out of the
                                            ' copy, and every other non-blank tag is kept.
                                            If IsCast(NullToString(dtr("TagName"))) = True Then

                                                _BL.Data_TempNodeData.TagName = NullToString(dtr("TagName"))
                                                _BL.Data_TempNodeData.TagDesc = NullToString(dtr("TagDesc"))
                                                _BL.Data_TempNodeData.ParentID = CLng(NullToValue(dtr("ParentID"), "0"))
                                                _BL.Data_TempNodeData.OrderID = CLng(NullToValue(dtr("OrderID"), "0"))
                                                _BL.Data_TempNodeData.TagType = CStr(NullToValue(dtr("TagType"), ""))
                                                ' FlagN1 carries the source node's ID into the copy,
                                                ' and FlagN2 and FlagC3 are copied unchanged.
                                                _BL.Data_TempNodeData.FlagN1 = CInt(NullToValue(dtr("ID"), "0"))
                                                _BL.Data_TempNodeData.FlagN2 = CInt(NullToValue(dtr("FlagN2"), "0"))
                                                _BL.Data_TempNodeData.FlagC3 = CStr(NullToValue(dtr("FlagC3"), ""))
                                                _BL.AddTempNodeData()

                                            End If
                                        Next

                                    End If


                                    ' The master and the queued nodes are written in one call; a
                                    ' result of 0 or less leaves TempMasterID at 0.
                                    Dim TemplateMasterId As Integer = _BL.InsertTemplateWithNode(_WE)
                                    If TemplateMasterId > 0 Then

                                        TempMasterID = TemplateMasterId

                                        ' The sync result is ignored, so the new ID is returned
                                        ' even if Update_TemplateCopy writes nothing.
                                        Update_TemplateCopy(TempMasterID)

                                    End If


                                End If

                            End If
                        End If

                    End If

                Else

                    ' A copy already exists; its ID is the return value whether or not the refresh
                    ' below succeeds.
                    TempMasterID = CInt(NullToValue(dr(0)("Template_Master_ID"), "0"))


                    _BL = New WordUtility_BLL
                    Dim ds_Temp01 As DataSet = _BL.GetTemplate(CInt(NullToValue(dr(0)("Template_Master_ID"), "0")))
                    _BL = Nothing

                    'check cast
                    If Not ds_Temp01 Is Nothing Then

                        If Not ds_Temp01.Tables(C_TABLE_NAME.TempNodeData_Table) Is Nothing Then

                            ' Only a copy that already holds Casting nodes is refreshed; a copy
                            ' with none keeps its nodes, and Update_TemplateCopy is not called.
                            Dim dr_TempCast As DataRow() = ds_Temp01.Tables(C_TABLE_NAME.TempNodeData_Table).Select("TagType=" & NodeItemType.Casting)
                            If dr_TempCast.Length > 0 Then

                                _WE = BrasatiaException.BrasatiaException.getNewObject
                                _BL = New WordUtility_BLL


                                For Each dtr As DataRow In dr_TempCast

                                    ' Each existing Casting node is queued for deletion by ID
                                    ' before replacements are queued in the same batch.
                                    _BL.Data_TempNodeData.DelFlag = Token23AC.DELETE_FLAG_DELETED
                                    _BL.Data_TempNodeData.ID = CLng(NullToValue(dtr("ID"), "0"))
                                    _BL.AddTempNodeData()
                                Next


                                ' The replacements come from the first master row, the same source
                                ' used when a copy is first created.
                                dr = ds.Tables(C_TABLE_NAME.Templates_Table).Select("")
                                If dr.Length > 0 Then


                                    Dim ds_Temp02 As DataSet = _BL.GetTemplate(CInt(NullToValue(dr(0)("ID"), "0")))


                                    If Not ds_Temp02 Is Nothing Then

                                        If Not ds_Temp02.Tables(C_TABLE_NAME.TempNodeData_Table) Is Nothing Then

                                            For Each dtr As DataRow In ds_Temp02.Tables(C_TABLE_NAME.TempNodeData_Table).Select("TagType=" & NodeItemType.Casting)

                                                If IsCast(NullToString(dtr("TagName"))) = True Then

                                                    ' TempMasterID attaches each replacement to the
                                                    ' existing copy rather than to the source template.
                                                    _BL.Data_TempNodeData.TempMasterID = TempMasterID
                                                    _BL.Data_TempNodeData.TagName = NullToString(dtr("TagName"))
                                                    _BL.Data_TempNodeData.TagDesc = NullToString(dtr("TagDesc"))
                                                    _BL.Data_TempNodeData.ParentID = CLng(NullToValue(dtr("ParentID"), "0"))
                                                    _BL.Data_TempNodeData.OrderID = CLng(NullToValue(dtr("OrderID"), "0"))
                                                    _BL.Data_TempNodeData.TagType = CStr(NullToValue(dtr("TagType"), ""))
                                                    _BL.Data_TempNodeData.FlagN1 = CInt(NullToValue(dtr("ID"), "0"))
                                                    _BL.Data_TempNodeData.FlagN2 = CInt(NullToValue(dtr("FlagN2"), "0"))
                                                    _BL.Data_TempNodeData.FlagC3 = CStr(NullToValue(dtr("FlagC3"), ""))
                                                    _BL.AddTempNodeData()
                                                End If
                                            Next

                                        End If
                                    End If

                                End If

                                ' Deletions and replacements are written together, and the agenda
                                ' sync runs only when that write reports success.
                                If _BL.InsertTemplateNodeBM(_WE) = True Then

                                    Update_TemplateCopy(TempMasterID)

                                End If

                            End If

                        End If

                    End If

                End If

            End If

        End If

        Return TempMasterID

    End Function
    ''' <summary>
    ''' Decides whether a template node with this tag belongs in the copy, based on _dsCastList and,
    ''' for BoardMeeting001 and BM001, the committee master table in _ds.
    ''' </summary>
    Private Function IsCast(ByVal pTagName As String) As Boolean

        Dim IsCheck As Boolean = False

        ' A blank or whitespace tag is never included.
        If pTagName.Trim.Length > 0 Then

            Select Case pTagName.Trim

                ' Signature is included only when the attendance list has at least one row.
                Case CastList.Signature
                    If _dsCastList IsNot Nothing Then
                        If _dsCastList.Tables(C_TABLE_NAME.MeetingAttendList_Table) IsNot Nothing Then
                            If _dsCastList.Tables(C_TABLE_NAME.MeetingAttendList_Table).Rows.Count > 0 Then
                                IsCheck = True

                            End If
                        End If
                    End If

                Case CastList.BoardMeeting001

                    If _dsCastList IsNot Nothing Then
                        ' Any exception in the join or in the late-bound property reads is
                        ' swallowed, which leaves IsCheck as set so far, so a missing _ds or table
                        ' gives False.
                        Try

                            ' Joins each committee membership to its committee master row by
                            ' Committee_ID; one membership in a Board committee is enough to
                            ' include the tag.
                            For Each ob1 As Object In _dsCastList.Tables(C_TABLE_NAME.Company_Committee_Member_Table).AsEnumerable.Join(_ds.Tables(C_TABLE_NAME.CommitteeMaster_Table).AsEnumerable, Function(r1) r1.Field(Of Object)(FieldName.Committee_ID), Function(r2) r2.Field(Of Object)(FieldName.Committee_ID),
                                            Function(r1, r2) New With {.Committee_ID = r1.Field(Of Object)(FieldName.Committee_ID), .Committee_Name = r2.Field(Of String)(FieldName.Committee_Name), .Committee_Type = r2.Field(Of Object)("Committee_Type")})

                                If ob1.Committee_Type = CommitteeType.Board Then

                                    IsCheck = True

                                End If
                            Next

                        Catch ex As Exception

                        End Try

                    End If

                Case CastList.Subcommittee

                    If _dsCastList IsNot Nothing Then
                        If _dsCastList.Tables(C_TABLE_NAME.Logic) IsNot Nothing Then
                            If _dsCastList.Tables(C_TABLE_NAME.Logic).Rows.Count > 0 Then
                                ' Only the first Logic row is consulted, and a null
                                ' Is_SubCommittee is read through NullToBoolean.
                                If NullToBoolean(_dsCastList.Tables(C_TABLE_NAME.Logic).Rows(0)("Is_SubCommittee")) = True Then
                                    IsCheck = True
                                End If
                            End If
                        End If
                    End If

                Case CastList.BM001

                    If _dsCastList IsNot Nothing Then
                        Try

                            For Each ob1 As Object In _dsCastList.Tables(C_TABLE_NAME.Company_Committee_Member_Table).AsEnumerable.Join(_ds.Tables(C_TABLE_NAME.CommitteeMaster_Table).AsEnumerable, Function(r1) r1.Field(Of Object)(FieldName.Committee_ID), Function(r2) r2.Field(Of Object)(FieldName.Committee_ID),
                                            Function(r1, r2) New With {.Committee_ID = r1.Field(Of Object)(FieldName.Committee_ID), .Committee_Name = r2.Field(Of String)(FieldName.Committee_Name), .Committee_Code = r2.Field(Of Object)(FieldName.Committee_Code), .Committee_Type = r2.Field(Of Object)("Committee_Type"), .Member_Type = r1.Field(Of Object)("Member_Type")})

                                ' One membership passes when its committee is not Executive and
                                ' its Member_Type is not Secretary. For example, a secretary on a
                                ' Board committee does not count, but any other member of that
                                ' committee does.
                                If ob1.Committee_Type <> CommitteeType.Executive And ob1.Member_Type <> CommitteeType.Secretary Then
                                    IsCheck = True

                                End If
                            Next

                        Catch ex As Exception

                        End Try


                    End If


                Case Else

                    ' Any tag without a rule is always included.
                    IsCheck = True

            End Select

        End If

        Return IsCheck

    End Function
    ''' <summary>
    ''' Returns the trimmed MeetingHeaderType of the header row whose MeetingHeaderID equals
    ''' pTagName, or an empty string when the data, table or row is missing.
    ''' </summary>
    Private Function GetReplaceTransactionsBoardMeeting(ByVal pTagName As Integer _
                                                         ) As String
        Dim ps As String = ""

        If Not _ds_BoardMtg_Tranx Is Nothing Then

            If Not _ds_BoardMtg_Tranx.Tables(C_TABLE_NAME.BoardMeetingHeader_Table) Is Nothing Then

                Dim dr As DataRow() = _ds_BoardMtg_Tranx.Tables(C_TABLE_NAME.BoardMeetingHeader_Table).Select("MeetingHeaderID=" & pTagName)

                If dr.Length > 0 Then

                    ps = NullToString(dr(0)("MeetingHeaderType")).Trim

                End If
            End If
        End If

        Return ps
    End Function

    ''' <summary>
    ''' Loads the template and the meeting data, then queues an upsert for each agenda detail row
    ''' and a deletion for each unmatched Casting node under the first meeting-header node. It
    ''' returns pTemplateID when anything was queued and written, or 0 otherwise.
    ''' </summary>
    Private Function Update_TemplateCopy(ByVal pTemplateID As Integer) As Integer

        _BL = New WordUtility_BLL
        Dim dsTemplate As DataSet = _BL.GetTemplate(pTemplateID)
        _BL = Nothing

        _DL = New BoardMeeting_Word_BLL
        _WE = BrasatiaException.BrasatiaException.getNewObject
        ' This call refreshes _dsCastList, which later IsCast calls also use.
        _dsCastList = _DL.GetBD_Data(_WE, _MeetingID, GlobalCL.ReportTypeReviewBoardID)
        _DL = Nothing

        If Not dsTemplate Is Nothing Then

            If Not dsTemplate.Tables(C_TABLE_NAME.TempNodeData_Table) Is Nothing Then

                ' Without a MeetingHeader node, nothing is changed; with several, only the first
                ' is used as the parent.
                Dim dr_Parent As DataRow() = dsTemplate.Tables(C_TABLE_NAME.TempNodeData_Table).Select("TagType=" & NodeItemType.MeetingHeader)
                If dr_Parent.Length > 0 Then


                    ' seq is not used as an order value; it only counts queued entries, so a value
                    ' above 1 means there is something to write.
                    Dim seq As Integer = 1
                    ' Collects the BoardMeetingTemplates_ID of every agenda row handled, for the
                    ' deletion pass below.
                    Dim TempNodeID As New Hashtable


                    _WE = BrasatiaException.BrasatiaException.getNewObject
                    _BL = New WordUtility_BLL


                    If Not _dsCastList Is Nothing Then
                        If Not _dsCastList.Tables(C_TABLE_NAME.BoardMeetingDetail_Table) Is Nothing Then

                            ' Rows are taken in ascending SeqNo order.
                            For Each dr As DataRow In _dsCastList.Tables(C_TABLE_NAME.BoardMeetingDetail_Table).Select("", FieldName.SeqNo)


                                ' An agenda row matches an existing node when the node's Column1
                                ' holds its BoardMeetingTemplates_ID, it sits under the header
                                ' node, and it is a BoardMeetingItem.
                                Dim dr_Selected As DataRow() = dsTemplate.Tables(C_TABLE_NAME.TempNodeData_Table).Select("Column1='" & NullToValue(dr(FieldName.BoardMeetingTemplates_ID), "0") & "' and ParentID='" & NullToValue(dr_Parent(0)("ID"), "0") & "' and TagType=" & NodeItemType.BoardMeetingItem)

                                If dr_Selected.Length > 0 Then
                                    seq = seq + 1
                                    _BL.Data_TempNodeData.ID = CLng(NullToValue(dr_Selected(0)("ID"), "0"))
                                    _BL.Data_TempNodeData.TagName = GetReplaceTransactionsBoardMeeting(CInt(NullToValue(dr(FieldName.BoardMeetingTemplates_ID), "0")))
                                    _BL.Data_TempNodeData.ParentID = CLng(NullToValue(dr_Parent(0)("ID"), "0"))
                                    ' The node's order comes from the meeting's SeqNo, so the
                                    ' template follows the recorded agenda order.
                                    _BL.Data_TempNodeData.OrderID = CLng(NullToValue(dr(FieldName.SeqNo), "0"))
                                    _BL.Data_TempNodeData.TempMasterID = pTemplateID
                                    _BL.Data_TempNodeData.TagType = NodeItemType.BoardMeetingItem
                                    _BL.Data_TempNodeData.FlagN2 = CInt(NullToValue(dr(FieldName.BoardMeetingTemplates_ID), "0"))
                                    _BL.AddTempNodeData()

                                    If TempNodeID.Contains(NullToValue(dr(FieldName.BoardMeetingTemplates_ID), "0")) = False Then

                                        TempNodeID.Add(NullToValue(dr(FieldName.BoardMeetingTemplates_ID), "0"), NullToValue(dr(FieldName.BoardMeetingTemplates_ID), "0"))

                                    End If
                                Else

                                    seq = seq + 1
                                    ' ID 0 queues a new node instead of updating an existing one.
                                    _BL.Data_TempNodeData.ID = 0
                                    _BL.Data_TempNodeData.TagName = GetReplaceTransactionsBoardMeeting(CInt(NullToValue(dr(FieldName.BoardMeetingTemplates_ID), "0")))
                                    _BL.Data_TempNodeData.ParentID = CLng(NullToValue(dr_Parent(0)("ID"), "0"))
                                    _BL.Data_TempNodeData.OrderID = CLng(NullToValue(dr(FieldName.SeqNo), "0"))
                                    _BL.Data_TempNodeData.TempMasterID = pTemplateID
                                    _BL.Data_TempNodeData.TagType = NodeItemType.BoardMeetingItem
                                    _BL.Data_TempNodeData.FlagN2 = CInt(NullToValue(dr(FieldName.BoardMeetingTemplates_ID), "0"))
                                    _BL.AddTempNodeData()

                                    If TempNodeID.Contains(NullToValue(dr(FieldName.BoardMeetingTemplates_ID), "0")) = False Then

                                        TempNodeID.Add(NullToValue(dr(FieldName.BoardMeetingTemplates_ID), "0"), NullToValue(dr(FieldName.BoardMeetingTemplates_ID), "0"))

                                    End If

                                End If

                            Next


                            ' Only Casting nodes directly under the header node are checked, and
                            ' they are matched by FlagN2.
                            Dim dr_Item As DataRow() = dsTemplate.Tables(C_TABLE_NAME.TempNodeData_Table).Select("ParentID='" & NullToValue(dr_Parent(0)("ID"), "0") & "' and TagType=" & NodeItemType.Casting)
                            For Each dr As DataRow In dr_Item
                                ' For example, if the agenda rows carry IDs 2, 7 and 9, and the
                                ' Casting nodes have FlagN2 values of 2 and 5, then the node with
                                ' 5 is deleted and the node with 2 is kept.
                                If TempNodeID.Contains(NullToValue(dr("FlagN2"), "0")) = False Then
                                    seq = seq + 1
                                    _BL.Data_TempNodeData.DelFlag = Token23AC.DELETE_FLAG_DELETED
                                    _BL.Data_TempNodeData.ID = CLng(NullToValue(dr("ID"), "0"))

                                    _BL.AddTempNodeData()

                                End If
                            Next

                        End If
                    End If


                    ' If no detail table is present, seq stays at 1, nothing is written, and 0 is
                    ' returned.
                    If seq > 1 Then

                        If _BL.InsertTemplateNodeBM(_WE) = True Then

                            Return pTemplateID

                        End If

                    End If

                End If

            End If

        End If

        ' Also reached when the template, its node table or the header node is missing, or when
        ' the insert fails.
        Return 0


    End Function


    ''' <summary>
    ''' Returns this meeting's existing review-board template master ID, or 0 when none exists; it
    ''' never creates or changes a copy.
    ''' </summary>
    Private Function get_TemplateMasterID_Minute(ByVal pMeetingType As Integer) As Integer

        Dim ds As DataSet

        Dim TempMasterID As Integer = 0

        _BL = New WordUtility_BLL
        ds = _BL.GetTemplateMasterBoardMeeting
        _BL = Nothing

        If Not ds Is Nothing Then

            If Not ds.Tables(C_TABLE_NAME.Templates_Table) Is Nothing Then

                ' This uses the same filter as get_TemplateMasterID, so both functions resolve to
                ' the same copy.
                Dim dr As DataRow() = ds.Tables(C_TABLE_NAME.Templates_Table).Select("Meeting_Info_ID=" & _MeetingID & " AND FlagN1=" & GlobalCL.ReportTypeReviewBoardID)
                If dr.Length > 0 Then

                    TempMasterID = CInt(NullToValue(dr(0)("Template_Master_ID"), "0"))

                End If

            End If

        End If

        Return TempMasterID

    End Function


#End Region

End Class
