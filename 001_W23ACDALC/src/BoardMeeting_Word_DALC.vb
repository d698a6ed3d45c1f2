' Loads, checks and removes board-meeting data, sending every request through the inherited
' GetData as a dictionary keyed by table name with the query text as value. Each method appends
' its id or condition straight onto a query constant. Because the base class releases its
' connection after GetData, an instance supports one such call, so build a new one per request.
' Exceptions are caught and written to webex.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class BoardMeeting_Word_DALC
    Inherits BaseDALC
    ''' <summary>
    ''' This is rebuilt at the start of every method; its keys must be distinct table names or Add
    ''' throws.
    ''' </summary>
    Dim _lp As Dictionary(Of String, String)
    Public Sub New(ByVal compId As Integer)
        MyBase.New(compId)
    End Sub
    ''' <summary>
    ''' Fetches the meeting, its people, agenda, actions and other info for MasterId in one GetData
    ''' call.
    ''' </summary>
    Public Function BoardMeeting_Word_DALC_GetBDData(ByVal MasterId As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Try
            _lp = New Dictionary(Of String, String)
            _lp.Add(W23ACEntity.BoardMeeting_Entity.Const_tableName, W23ACEntity.BoardMeeting_Entity.Const_Query & MasterId & "")
            _lp.Add(W23ACEntity.BoardMeeting_People_Entity.Const_tableName, W23ACEntity.BoardMeeting_People_Entity.Const_Query & MasterId & "")
            _lp.Add(W23ACEntity.BoardMeeting_Agenda_Entity.Const_tableName, W23ACEntity.BoardMeeting_Agenda_Entity.Const_Query & MasterId & "")
            _lp.Add(W23ACEntity.BoardMeeting_Action_Entity.Const_tableName, W23ACEntity.BoardMeeting_Action_Entity.Const_Query & MasterId & "")
            _lp.Add(W23ACEntity.BoardMeeting_OtherInfo_Entity.Const_tableName, W23ACEntity.BoardMeeting_OtherInfo_Entity.Const_Query & MasterId & "")

            ds = GetData(_lp, webex)
        Catch ex As Exception
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Fetches meeting rows with the Const_Query_meetingno text, which takes no argument.
    ''' </summary>
    Public Function BoardMeeting_Word_DALC_GetBDDatamee(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Try
            _lp = New Dictionary(Of String, String)
            _lp.Add(W23ACEntity.BoardMeeting_Entity.Const_tableName, W23ACEntity.BoardMeeting_Entity.Const_Query_meetingno)
            ds = GetData(_lp, webex)
        Catch ex As Exception
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Condition is appended verbatim to the search query, so it must be valid SQL text for the end
    ''' of that query.
    ''' </summary>
    Public Function BoardMeeting_Word_DALC_GetBDData_ForSearch(ByVal Condition As String, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Try
            _lp = New Dictionary(Of String, String)
            _lp.Add(W23ACEntity.BoardMeeting_Entity.Const_tableName, W23ACEntity.BoardMeeting_Entity.Const_Query_Search & Condition & "")
            ds = GetData(_lp, webex)
        Catch ex As Exception
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Returns True only when the result holds the meeting table with at least one row;
    ''' Tables(name) yields Nothing for an absent table, which is checked before counting.
    ''' </summary>
    Public Function BoardMeeting_Word_DALC_IsData(ByVal Condition As String, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        BoardMeeting_Word_DALC_IsData = False
        Try
            _lp = New Dictionary(Of String, String)
            _lp.Add(W23ACEntity.BoardMeeting_Entity.Const_tableName, W23ACEntity.BoardMeeting_Entity.Const_QueryBoard & Condition)
            Dim ds As DataSet = GetData(_lp, webex)
            If ds IsNot Nothing Then
                If ds.Tables(W23ACEntity.BoardMeeting_Entity.Const_tableName) IsNot Nothing Then
                    If ds.Tables(W23ACEntity.BoardMeeting_Entity.Const_tableName).Rows.Count > 0 Then
                        Return True

                    End If
                End If
            End If
        Catch ex As Exception
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
            webex.DatabaseError = ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Sends delete statements for the meeting, people, agenda and action tables through GetData.
    ''' GetData handles its own errors, so True here only means no exception escaped; webex.Message
    ''' tells whether the statements ran.
    ''' </summary>
    Public Function BoardMeeting_Word_DALC_DeleteBDData(ByVal Id As Integer, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        BoardMeeting_Word_DALC_DeleteBDData = False
        Try
            _lp = New Dictionary(Of String, String)
            _lp.Add(W23ACEntity.BoardMeeting_Entity.Const_tableName, W23ACEntity.BoardMeeting_Entity.Const_DeleteQuery & Id)
            _lp.Add(W23ACEntity.BoardMeeting_People_Entity.Const_tableName, W23ACEntity.BoardMeeting_People_Entity.Const_DeleteQuery & Id)
            _lp.Add(W23ACEntity.BoardMeeting_Agenda_Entity.Const_tableName, W23ACEntity.BoardMeeting_Agenda_Entity.Const_DeleteQuery & Id)
            _lp.Add(W23ACEntity.BoardMeeting_Action_Entity.Const_tableName, W23ACEntity.BoardMeeting_Action_Entity.Const_DeleteQuery & Id)
            Dim ds As DataSet = GetData(_lp, webex)
            BoardMeeting_Word_DALC_DeleteBDData = True
        Catch ex As Exception
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
            webex.DatabaseError = ex.Message
        End Try
    End Function
End Class
