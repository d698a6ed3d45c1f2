' Runs statements against an Access database through ConClass: the company constructor selects a
' per-company ".que" file, and the parameterless one selects the organisation database. Each
' public method opens the connection, does its work, reports the outcome in the caller's
' BrasatiaException (Message, DatabaseError, InsertedId) and closes the connection in Finally.
' Insert and Deletedata use a transaction and commit only when Message ends as SUCCESS_SAVE. Every
' method that uses the con field sets it to Nothing afterwards, so an instance serves one such
' call; Deletedata opens its own connection instead.
Imports System.Data

<Serializable()> _
Public Class BaseDALC
    Implements ICloneable
    Dim webex As BrasatiaException.BrasatiaException
    Dim mdl_dbname As String
    ''' <summary>
    ''' Each data method opens and closes this and then sets it to Nothing, so it is usable for only
    ''' one call per instance.
    ''' </summary>
    Dim con As ConClass
    Dim cmd As OleDb.OleDbCommand
    ''' <summary>
    ''' compId 7 selects the file named DBComp &amp; "7.que"; mdl_dbname is built the same way so
    ''' Deletedata can open its own connection later.
    ''' </summary>
    Public Sub New(ByVal compId As Integer)
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "Organisation", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & compId & ".que")
        mdl_dbname = DatabaseSetup.DBComp & compId.ToString & ".que"
        con = New ConClass(mdl_dbname)
    End Sub
    Public Sub New()
        Dim res As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "Organisation", DatabaseSetup.DBCompPwd, DatabaseSetup.DBOrganisation)
        mdl_dbname = DatabaseSetup.DBOrganisation
        con = New ConClass(mdl_dbname)
    End Sub
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ''' <summary>
    ''' Only the first call acts: it forces a garbage collection and marks the object disposed; no
    ''' connection is closed here.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

            GC.Collect()
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    Sub Dispose()
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
    ''' <summary>
    ''' MemberwiseClone is shallow, so a clone shares this instance's ConClass and command
    ''' references.
    ''' </summary>
    Private Function Clone() As Object Implements System.ICloneable.Clone
        Return Me.MemberwiseClone
    End Function
    ''' <summary>
    ''' Inserts each parent and its children in one transaction. A parent's key is its GetId when
    ''' positive, else the id GetNewInsertedID reads back for its table, and each child receives it
    ''' through SetMasterId. On commit it returns True with InsertedId as the last saved parent's
    ''' key; after rollback it returns False with InsertedId 0.
    ''' </summary>
    Public Function Insert(ByVal objEntity As List(Of W23ACEntity.EntityPChild), ByRef webexception As BrasatiaException.BrasatiaException) As Object
        Dim ret As Object = False
        webex = webexception
        Try
            If con.Open Then
                If con.BeginTransaction Then

                    webex = webexception
                    webex.InsertedId = -1
                    For Each obj As W23ACEntity.EntityPChild In objEntity
                        ' Items with no parent, or whose insert query cannot be built, are skipped
                        ' without changing Message.
                        If obj.Parents IsNot Nothing Then
                            cmd = New OleDb.OleDbCommand
                            If DatabaseSetup.GetInsertQuery(obj.Parents, cmd) Then
                                Dim res As String = W23ACEntity.EntityBaseNew.DBNullConvert(con.ExecuteNonQuery(cmd), "Company").ToString
                                Dim id As Long
                                If obj.Parents.GetId > 0 Then
                                    id = obj.Parents.GetId
                                Else
                                    id = DatabaseSetup.GetNewInsertedID(con, obj.Parents.GetTableName)
                                End If
                                If id > 0 Then
                                    webex.Message = Brasatia.Web.Const23Ac.SUCCESS_SAVE
                                    webex.InsertedId = id
                                    For Each [cobj] As W23ACEntity.EntityBaseNew In obj.Childs
                                        [cobj].SetMasterId(id)
                                        cmd = New OleDb.OleDbCommand
                                        If DatabaseSetup.GetInsertQuery([cobj], cmd) Then
                                            ' A child insert that affects no rows fails the whole
                                            ' batch; the parent already inserted is undone by the
                                            ' rollback in Finally.
                                            If W23ACEntity.EntityBaseNew.DBNullConvert(con.ExecuteNonQuery(cmd), "Company") = 0 Then
                                                webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
                                                Exit For
                                            End If
                                        End If
                                    Next
                                Else
                                    webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
                                End If
                            End If
                        End If
                        ' Stops at the first failure so nothing more is written into a transaction
                        ' that will be rolled back.
                        If webex.Message <> Brasatia.Web.Const23Ac.ERR_DATABASE Then
                        Else
                            Exit For
                        End If
                    Next

                Else
                    webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
                End If
            Else
                webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
            End If
        Catch ex As Exception
            webex.DatabaseError = ex.Message
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
        Finally
            ' Commit or rollback rests only on the final Message; with an empty list or every
            ' parent skipped, the value the caller passed in decides.
            If webex.Message = Brasatia.Web.Const23Ac.SUCCESS_SAVE Then
                Dim temp As Boolean = con.Commit()
                ret = True
            Else
                webex.InsertedId = 0
                Dim temp As Boolean = con.RollBack()
                ret = False
            End If
            Dim a As Boolean = con.Close()
            con = Nothing
            cmd = Nothing
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Runs any text statement and returns True only when it affects at least one row. Zero rows
    ''' gives False with Message untouched; the Return inside Try still runs Finally, so the
    ''' connection is closed.
    ''' </summary>
    Public Function Delete(ByVal Query As String, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Delete = False
        webex = webexception
        Try
            If con.Open Then
                cmd = New OleDb.OleDbCommand
                cmd.CommandType = CommandType.Text
                cmd.CommandText = Query
                If con.ExecuteNonQuery(cmd) > 0 Then
                    webex.Message = Brasatia.Web.Const23Ac.SUCCESS_UPDATE
                    Return True
                End If
            End If

        Catch ex As Exception
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
            webex.DatabaseError = ex.Message
        Finally
            Dim success As Boolean = con.Close()
            con = Nothing
            cmd = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Passes the query list and table-name list to ConClass.GetDataSet. If the connection does not
    ''' open, the result is an empty DataSet and Message stays as passed in.
    ''' </summary>
    Public Function GetData(ByVal Querylist As List(Of String), ByVal QueryTableName As List(Of String), ByRef webexception As BrasatiaException.BrasatiaException) As DataSet
        GetData = New DataSet
        webex = webexception
        Try
            If con.Open Then
                cmd = New OleDb.OleDbCommand
                cmd.CommandType = CommandType.TableDirect

                GetData = con.GetDataSet(cmd, Querylist, QueryTableName)
                webex.Message = Brasatia.Web.Const23Ac.SUCCESS_UPDATE
            End If

        Catch ex As Exception
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
            webex.DatabaseError = ex.Message
        Finally
            Dim success As Boolean = con.Close()
            con = Nothing
            cmd = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Dictionary form used by the derived classes: keys are table names and values are the query
    ''' text.
    ''' </summary>
    Public Function GetData(ByVal lstQuery As Generic.Dictionary(Of String, String), ByRef webexception As BrasatiaException.BrasatiaException) As DataSet
        GetData = New DataSet
        webex = webexception
        Try
            If con.Open Then
                cmd = New OleDb.OleDbCommand
                cmd.CommandType = CommandType.TableDirect
                GetData = con.GetDataSet(cmd, lstQuery)
                webex.Message = Brasatia.Web.Const23Ac.SUCCESS_UPDATE
            End If

        Catch ex As Exception
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
            webex.DatabaseError = ex.Message
        Finally
            Dim success As Boolean = con.Close()
            con = Nothing
            cmd = Nothing
        End Try

    End Function
    ''' <summary>
    ''' The cmd parameter shadows the field, so Finally clears only this local reference.
    ''' </summary>
    Public Function GetData(ByVal cmd As OleDb.OleDbCommand, ByRef webexception As BrasatiaException.BrasatiaException) As DataSet
        GetData = New DataSet
        webex = webexception
        Try
            If con.Open Then
                GetData = con.GetDataSet(cmd)
                webex.Message = Brasatia.Web.Const23Ac.SUCCESS_UPDATE
            End If

        Catch ex As Exception
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
            webex.DatabaseError = ex.Message
        Finally
            Dim success As Boolean = con.Close()
            con = Nothing
            cmd = Nothing
        End Try

    End Function
    ''' <summary>
    ''' True when the scalar result converts to an integer above 0, so the query should return a
    ''' count; a value that cannot be converted lands in Catch. A match returns before Message is
    ''' set, so SUCCESS_UPDATE marks only the no-match case.
    ''' </summary>
    Public Function CheckRecordExist(ByVal Query As String, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        CheckRecordExist = False
        webex = webexception
        Try
            If con.Open Then
                cmd = New OleDb.OleDbCommand
                cmd.CommandType = CommandType.Text
                cmd.CommandText = Query
                Dim i As Int32 = Convert.ToInt32(con.ExecuteScalar(cmd))
                If i > 0 Then Return True
                webex.Message = Brasatia.Web.Const23Ac.SUCCESS_UPDATE
            End If

        Catch ex As Exception
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
            webex.DatabaseError = ex.Message
        Finally
            Dim success As Boolean = con.Close()
            con = Nothing
            cmd = Nothing
        End Try
    End Function
    ''' <summary>
    ''' For each entity, GetTableSchema returning Nothing means the table is missing, and it is
    ''' created. Otherwise UpdateTableQuery builds an alter statement and sets b when one is needed.
    ''' No transaction is used, so tables changed before a failure stay changed. The result, set in
    ''' Finally from Message, is True only when the loop finished without an exception.
    ''' </summary>
    Public Function UpdateSchema(ByVal objEntity As List(Of W23ACEntity.EntityBaseNew), ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim comm As OleDb.OleDbCommand
        UpdateSchema = False
        webex = webexception
        Try
            If con.Open Then
                For Each eobj As W23ACEntity.EntityBaseNew In objEntity
                    comm = New OleDb.OleDbCommand(eobj.GetTableName)
                    Dim dt As DataTable = con.GetTableSchema(comm)
                    If dt IsNot Nothing Then
                        Dim b As Boolean = False
                        Dim sqr As String = DatabaseSetup.UpdateTableQuery(eobj, dt, b)
                        If b Then
                            comm = New OleDb.OleDbCommand
                            comm.CommandText = sqr
                            comm.CommandType = CommandType.Text
                            Dim rec As Integer = con.ExecuteNonQuery(comm)
                        End If
                    Else
                        comm = New OleDb.OleDbCommand
                        comm.CommandText = DatabaseSetup.CreateTableQuery(eobj)
                        comm.CommandType = CommandType.Text
                        Dim rec As Integer = con.ExecuteNonQuery(comm)
                    End If
                Next
                webex.Message = Brasatia.Web.Const23Ac.SUCCESS_SAVE
            Else
                webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
            End If
        Catch ex As Exception
            webex.DatabaseError = ex.Message
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
        Finally
            UpdateSchema = webex.Message = Brasatia.Web.Const23Ac.SUCCESS_SAVE
            Dim success As Boolean = con.Close()
            con = Nothing
            comm = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Uses its own ConClass on mdl_dbname rather than the con field, so it still works after
    ''' another call has released that field. It updates the Employee row for id inside a
    ''' transaction.
    ''' </summary>
    Public Function Deletedata(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim cmd As OleDb.OleDbCommand
        Dim con As New ConClass(mdl_dbname)
        Deletedata = False
        Try
            webex = webexception
            If con.Open Then
                If con.BeginTransaction Then
                    cmd = New OleDb.OleDbCommand
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "Update Employee Set active=" & id & " Where Empid=" & id
                    If con.ExecuteNonQuery(cmd) > 0 Then
                        webex.Message = Brasatia.Web.Const23Ac.SUCCESS_SAVE
                    Else
                        webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
                        Exit Function
                    End If
                End If
            End If
        Catch ex As Exception
            webex.Message = Brasatia.Web.Const23Ac.ERR_DATABASE
        Finally
            ' If BeginTransaction fails, Message is never set here, so the caller's incoming value
            ' picks commit or rollback; the Exit Function above also lands here and rolls back.
            If webex.Message = Brasatia.Web.Const23Ac.SUCCESS_SAVE Then
                Deletedata = True
                Dim success1 As Boolean = con.Commit()
            Else
                Deletedata = False
                Dim success1 As Boolean = con.RollBack()
            End If
            Dim success As Boolean = con.Close()
            con = Nothing
            cmd = Nothing
        End Try

    End Function

End Class
