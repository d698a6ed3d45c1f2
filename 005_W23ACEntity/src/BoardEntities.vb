''' <summary>
''' Table names and fixed query texts of the board and board-meeting tables, which the data layer
''' completes with an id or a condition. Only these names are read from the classes.
''' </summary>
Public NotInheritable Class BoardMaster_Entity
    Public Const Const_tableName As String = "BoardMaster"
    Public Const Const_Query As String = "Select * From BoardMaster"
    Public Const Const_QueryBoard As String = "Select * From BoardMaster Where Id="
End Class

Public NotInheritable Class Board_Board_Entity
    Public Const Const_tableName As String = "Board_Board"
End Class

Public NotInheritable Class Board_Director_Entity
    Public Const Const_tableName As String = "Board_Director"
End Class

Public NotInheritable Class BoardMember_Entity
    Public Const Const_tableName As String = "BoardMember"
    Public Const Const_QueryMember As String = "Select * From BoardMember Where MasterId="
End Class

Public NotInheritable Class BoardMeeting_Entity
    ' The meetings come back under the name the board meeting list reads; a search is the screen's own
    ' condition or query, completed on that name by the connection (a TableDirect command).
    Public Const Const_tableName As String = "BoardMeeting_Word_TB"
    Public Const Const_Query As String = "Select * From BoardMeeting Where Id="
    Public Const Const_Query_meetingno As String = "Select * From BoardMeeting Order By MeetingNo"
    Public Const Const_Query_Search As String = ""
    Public Const Const_QueryBoard As String = "Select * From BoardMeeting Where "
    Public Const Const_DeleteQuery As String = "Delete From BoardMeeting Where Id="
End Class

Public NotInheritable Class BoardMeeting_People_Entity
    Public Const Const_tableName As String = "BoardMeeting_People"
    Public Const Const_Query As String = "Select * From BoardMeeting_People Where MasterId="
    Public Const Const_DeleteQuery As String = "Delete From BoardMeeting_People Where MasterId="
End Class

Public NotInheritable Class BoardMeeting_Agenda_Entity
    Public Const Const_tableName As String = "BoardMeeting_Agenda"
    Public Const Const_Query As String = "Select * From BoardMeeting_Agenda Where MasterId="
    Public Const Const_DeleteQuery As String = "Delete From BoardMeeting_Agenda Where MasterId="
End Class

Public NotInheritable Class BoardMeeting_Action_Entity
    Public Const Const_tableName As String = "BoardMeeting_Action"
    Public Const Const_Query As String = "Select * From BoardMeeting_Action Where MasterId="
    Public Const Const_DeleteQuery As String = "Delete From BoardMeeting_Action Where MasterId="
End Class

Public NotInheritable Class BoardMeeting_OtherInfo_Entity
    Public Const Const_tableName As String = "BoardMeeting_OtherInfo"
    Public Const Const_Query As String = "Select * From BoardMeeting_OtherInfo Where MasterId="
End Class
