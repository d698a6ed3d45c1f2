' Reads and deactivates board records in one company's database. The GetRecord_ methods build a
' table-name-to-query dictionary and go through the inherited GetData, which releases the base
' connection, so only one of them works per instance. GetRecord, GetRecordNew and DeletePCRecord1
' instead open their own ConClass on the mdl_dbname kept here and can be called repeatedly. The
' year-based reads select AGM_Date from 1 April of Fyear through 31 March of the following year.
Imports System.Data
Imports System.Data.OleDb

Public Class BoardMaster_DALC
    Inherits BaseDALC
    Dim _compId As Integer
    Dim _lp As Dictionary(Of String, String)
    ''' <summary>
    ''' This is separate from the base class's private field of the same name; it is built
    ''' identically so this class can open its own connections.
    ''' </summary>
    Dim mdl_dbname As String
    ''' <summary>
    ''' Only DeletePCRecord1 sets this; the other methods use their webex parameter, which shadows
    ''' this field.
    ''' </summary>
    Dim webex As BrasatiaException.BrasatiaException
    Public Sub New(ByVal compId As Integer)
        MyBase.New(compId)
        _compId = compId
        mdl_dbname = DatabaseSetup.DBComp & compId.ToString & ".que"
    End Sub
    Public Function GetRecord_BoardMaster(ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Try
            _lp = New Dictionary(Of String, String)
            _lp.Add(W23ACEntity.BoardMaster_Entity.Const_tableName, W23ACEntity.BoardMaster_Entity.Const_Query)
            ds = GetData(_lp, webex)
        Catch ex As Exception
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' UpdatedID is appended directly to the end of both the board and member query texts, and both
    ''' tables are fetched in one GetData call.
    ''' </summary>
    Public Function GetRecord_BoardAndMember(ByVal UpdatedID As Integer, ByRef webex As BrasatiaException.BrasatiaException) As DataSet
        Dim ds As DataSet = Nothing
        Try
            _lp = New Dictionary(Of String, String)
            _lp.Add(W23ACEntity.BoardMaster_Entity.Const_tableName, W23ACEntity.BoardMaster_Entity.Const_QueryBoard & UpdatedID)
            _lp.Add(W23ACEntity.BoardMember_Entity.Const_tableName, W23ACEntity.BoardMember_Entity.Const_QueryMember & UpdatedID)
            ds = GetData(_lp, webex)
        Catch ex As Exception
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
            webex.DatabaseError = ex.Message
        End Try
        Return ds
    End Function
    Public Function GetRecord(ByVal Fyear As Integer) As DataSet
        Dim con As New ConClass(mdl_dbname)
        Dim cmd As OleDbCommand
        GetRecord = New DataSet
        Dim qlist As ArrayList = New ArrayList
        Dim ql As ArrayList = New ArrayList
        Try
            If con.Open Then
                cmd = New OleDb.OleDbCommand
                ' Fyear 2023 gives Between #4/1/2023# And #3/31/2024#: + binds tighter than &, so
                ' Fyear + 1 is added before concatenation, and Access reads # literals as
                ' month/day/year.
                qlist.Add("Select * From " & W23ACEntity.BoardMaster_Entity.Const_tableName & " Where (((AGM_Date) Between #4/1/" & Fyear & "# And #3/31/" & Fyear + 1 & "#) AND ((IsNewEntry)=False)) ORDER BY srno,SubBoardId")
                ' Each table name is added right after its query so the two lists stay
                ' index-aligned.
                ql.Add(W23ACEntity.BoardMaster_Entity.Const_tableName)
                qlist.Add("Select * From " & W23ACEntity.Board_Board_Entity.Const_tableName & " Where (((AGM_Date) Between #4/1/" & Fyear & "# And #3/31/" & Fyear + 1 & "#) AND ((IsActive)=True)) ORDER BY srno,SubBoardId")
                ql.Add(W23ACEntity.Board_Board_Entity.Const_tableName)
                ' Directors are filtered on ActiveOnUpToDate rather than IsActive and are ordered
                ' by srno only.
                qlist.Add("Select * From " & W23ACEntity.Board_Director_Entity.Const_tableName & " Where (((AGM_Date) Between #4/1/" & Fyear & "# And #3/31/" & Fyear + 1 & "#) AND ((ActiveOnUpToDate)=True)) ORDER BY srno")
                ql.Add(W23ACEntity.Board_Director_Entity.Const_tableName)
                cmd.CommandType = CommandType.TableDirect
                GetRecord = con.GetDataSet(cmd, qlist, ql)
            End If
        Catch ex As Exception
            ' Unlike the other read methods, this one passes errors on to the caller; Finally
            ' still closes the connection.
            Throw
        Finally
            Dim success As Boolean = con.Close()
            cmd = Nothing
            con = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Uses the same date window as GetRecord but selects master rows with IsNewEntry True and
    ''' leaves out directors. Exceptions are swallowed, so an error returns an empty DataSet, which
    ''' looks the same as no data.
    ''' </summary>
    Public Function GetRecordNew(ByVal Fyear As Integer) As DataSet
        Dim con As New ConClass(mdl_dbname)
        Dim cmd As OleDbCommand
        GetRecordNew = New DataSet
        Dim qlist As ArrayList = New ArrayList
        Dim ql As ArrayList = New ArrayList
        Try
            If con.Open Then
                cmd = New OleDb.OleDbCommand
                qlist.Add("Select * From " & W23ACEntity.BoardMaster_Entity.Const_tableName & " Where (((AGM_Date) Between #4/1/" & Fyear & "# And #3/31/" & Fyear + 1 & "#) AND ((IsNewEntry)=True)) ORDER BY srno,SubBoardId")
                ql.Add(W23ACEntity.BoardMaster_Entity.Const_tableName)
                qlist.Add("Select * From " & W23ACEntity.Board_Board_Entity.Const_tableName & " Where (((AGM_Date) Between #4/1/" & Fyear & "# And #3/31/" & Fyear + 1 & "#) AND ((IsActive)=True)) ORDER BY srno,SubBoardId")
                ql.Add(W23ACEntity.Board_Board_Entity.Const_tableName)
                cmd.CommandType = CommandType.TableDirect
                GetRecordNew = con.GetDataSet(cmd, qlist, ql)
            End If
        Catch ex As Exception
        Finally
            Dim success As Boolean = con.Close()
            cmd = Nothing
            con = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes a board by setting IsActive to 0 on the Board_Master row and on its Board_Board
    ''' rows in one transaction, committing only when both updates change rows. The same command
    ''' object is reused for the second statement.
    ''' </summary>
    Public Function DeletePCRecord1(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim cmd As OleDb.OleDbCommand
        Dim con As New ConClass(mdl_dbname)
        DeletePCRecord1 = False
        Try
            webex = webexception
            If con.Open Then
                If con.BeginTransaction Then
                    cmd = New OleDb.OleDbCommand
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "Update Board_Master Set IsActive=0 Where Id=" & id
                    If con.ExecuteNonQuery(cmd) > 0 Then
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = "Update Board_Board Set IsActive=0 Where  MasterId =" & id
                        ' If the master update changes no rows, Message is not set, so the
                        ' caller's incoming value decides the outcome in Finally.
                        If con.ExecuteNonQuery(cmd) > 0 Then
                            webex.Message = Brasatia.Web.Const23Ac.SUCCESS_SAVE
                        Else
                            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
                        End If
                    End If
                Else
                    webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE

                End If

            End If
        Catch ex As Exception
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
        Finally
            If webex.Message = Brasatia.Web.Const23Ac.SUCCESS_SAVE Then
                Dim success1 As Boolean = con.Commit()
                DeletePCRecord1 = True
            Else
                con.RollBack()


            End If
            con.Close()
            cmd = Nothing
            con = Nothing
        End Try

    End Function
End Class
