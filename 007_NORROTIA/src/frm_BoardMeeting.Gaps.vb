' Members that the pieces of frm_BoardMeeting use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_BoardMeeting
    Friend NotInheritable Class C_TABLE_NAME
        Public Const BoardMeetingDetail_Table As String = "BoardMeetingDetail_Table"
        Public Const BoardMeetingHeader_Table As String = "BoardMeetingHeader_Table"
        Public Const CommitteeMaster_Table As String = "CommitteeMaster_Table"
        Public Const Company_Committee_Member_Table As String = "Company_Committee_Member_Table"
        Public Const Logic As String = "Logic"
        Public Const MeetingAttendList_Table As String = "MeetingAttendList_Table"
        Public Const TempNodeData_Table As String = "TempNodeData_Table"
        Public Const Templates_Table As String = "Templates_Table"
    End Class
    Friend NotInheritable Class CastList
        Public Const BM001 As String = ""
        Public Const BoardMeeting001 As String = ""
        Public Const Signature As String = ""
        Public Const Subcommittee As String = ""
    End Class
    Friend Function CheckNothing(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
    Friend Sub cleargrid()
    End Sub
    Friend NotInheritable Class CommitteeType
        Public Const Board As String = ""
        Public Const Executive As String = ""
        Public Const Secretary As String = ""
    End Class
    Friend Sub ConvForm(ByVal arg1 As Object)
    End Sub
    Friend Function GetCurrentSelectedIndex(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend NotInheritable Class GlobalCL
        Public Const ReportTypeReviewBoardID As String = ""
    End Class
    Friend Function IsNotNull(ByVal value As Object) As Boolean
        Return Not (value Is Nothing OrElse IsDBNull(value))
    End Function
    Friend WithEvents lvwBrdResolution As New ListView
    Friend WithEvents lvwTaskDetails As New ListView
    Friend NotInheritable Class Mc
        Public Const VersionStr As String = ""
        Public Const str_MasterResolution As String = ""
    End Class
    Friend Function MergeName(ByVal part1 As Object, ByVal part2 As Object, ByVal part3 As Object) As String
        ' The name parts that are not empty, joined by single spaces.
        Dim parts = New Object() {part1, part2, part3}.Where(Function(x) x IsNot Nothing AndAlso Not IsDBNull(x) AndAlso CStr(x).Trim.Length > 0).Select(Function(x) CStr(x).Trim)
        Return String.Join(" ", parts)
    End Function
    Friend Function NullToBoolean(ByVal value As Object) As Boolean
        If value Is Nothing OrElse IsDBNull(value) Then Return False
        Return CBool(value)
    End Function
    Friend NotInheritable Class RegisClient
        ' The committee the screen is opened for; none (template mode) when opened from the menu.
        Public Const CurrentCommID As Integer = 0
        ' The company whose records the calls read (every caller passes it as the compId).
        Public Shared ReadOnly Property CurrentSchemaID As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
    End Class
    Friend Sub SaveResolution(ByVal arg1 As Object)
    End Sub
    Friend Sub SortListView(ByVal arg1 As Object)
    End Sub
    Friend NotInheritable Class TableFields
        Public Const fld_Particulars As String = "fld_Particulars"
        Public Const flf_ResolutionNo As String = "flf_ResolutionNo"
        Public Const resolutiondatefield As String = "resolutiondatefield"
    End Class
    Friend NotInheritable Class Token23AC
        Public Const DELETE_FLAG_DELETED As String = ""
    End Class
End Class

' The list view set-up the board meeting screen applies to its lists: detail view, whole-row
' selection and grid lines.
Friend Module BoardMeetingListViewSetup
    <System.Runtime.CompilerServices.Extension()>
    Friend Sub LVWCtlProperty(ByVal lv As ListView)
        lv.View = View.Details
        lv.FullRowSelect = True
        lv.GridLines = True
        lv.HideSelection = False
    End Sub
End Module
