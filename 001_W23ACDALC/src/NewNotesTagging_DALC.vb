Imports System.Data.OleDb

''' <summary>
''' Saves, reads and deletes note-tag rows in one company's database, selected by form type and
''' financial year. Each public method opens and closes its own ConClass.
''' </summary>
Public Class NewNotesTagging_DALC
    Implements IDisposable
    Private ConnectionString As String
    Private m_Exception As BrasatiaException.BrasatiaException
    Private disposed As Boolean
    ''' <summary>
    ''' Same per-company connection setup as the register DALC classes: the database name is
    ''' built, registered, then kept for each ConClass.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        Dim bln As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, status.DBUSER_PWD, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & DatabaseSetup.DBExt)
        ConnectionString = DatabaseSetup.DBComp & CompID & DatabaseSetup.DBExt
    End Sub

    ' Dispose(bool disposing) executes in two distinct scenarios.
    ' If disposing equals true, the method has been called directly
    ' or indirectly by a user's code. Managed and unmanaged resources
    ' can be disposed.
    ' If disposing equals false, the method has been called by the
    ' runtime from inside the finalizer and you should not reference
    ' other objects. Only unmanaged resources can be disposed.
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Check to see if Dispose has already been called.
        If Not Me.disposed Then
            ' If disposing equals true, dispose all managed
            ' and unmanaged resources.
            If disposing Then

            End If
        End If
        ' Nothing is held between calls, so there is nothing to release.
        disposed = True
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Inserts new tags and updates existing ones in one transaction. It returns the Id of the
    ''' last row processed, which is newly generated for an insert and the entity's own Id for
    ''' an update, or status.FAIL_VALUE after a rollback.
    ''' </summary>
    Public Function Insert(ByVal alist_NewNotesTagging As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer

        Dim cmd As OleDbCommand
        Dim obj_NewNotesTagging As W23ACEntity.NewNotesTagging
        Dim Conn As New ConClass(ConnectionString)
        Dim insertid As Integer = status.FAIL_VALUE

        Try
            Me.m_Exception = webexception
            If Conn.Open() Then

                If Conn.BeginTransaction() Then


                    For Each obj_NewNotesTagging In alist_NewNotesTagging

                        If obj_NewNotesTagging.Id = status.initial_Value Then
                            ' The helper inserts the row and then reads back the generated Id
                            ' on the same connection, inside this transaction.
                            insertid = InsertRecord_backuptest(obj_NewNotesTagging, Conn, NewNotesTagging.TABLE_NAME_NEWNOTESTAGGING)
                            ' An Id not above status.initial_Value means the insert or the Id
                            ' lookup failed, so the batch stops here.
                            If insertid > status.initial_Value Then
                                Me.m_Exception.Message = status.SUCCESS
                            Else
                                Me.m_Exception.Message = status.FAIL
                                Exit For
                            End If
                        Else
                            cmd = New OleDbCommand
                            ' If no update query can be built, the row is skipped without
                            ' changing Message or insertid.
                            If DatabaseSetup.GetUpdateQuery(obj_NewNotesTagging, cmd, NewNotesTagging.TABLE_NAME_NEWNOTESTAGGING) Then
                                insertid = obj_NewNotesTagging.Id
                                If Conn.ExecuteNonQuery(cmd) > status.initial_Value Then
                                    Me.m_Exception.Message = status.SUCCESS
                                Else
                                    Me.m_Exception.Message = status.FAIL
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Me.m_Exception.Message = status.FAIL
            ' The exception text is kept in DatabaseError so the caller sees why the batch
            ' failed, not just FAIL.
            Me.m_Exception.DatabaseError = ex.Message
        Finally
            If Me.m_Exception.Message = status.SUCCESS Then
                Conn.Commit()
            Else
                Conn.RollBack()
                ' The rollback also discards any Id returned by an earlier insert in this
                ' batch, since that row is no longer stored.
                insertid = status.FAIL_VALUE
            End If
            Conn.Close()
            Conn = Nothing
            cmd = Nothing
        End Try
        Return insertid
    End Function
    ''' <summary>
    ''' Returns the generated Id, or status.initial_Value when no query could be built, no row
    ''' was affected, or the lookup returned status.initial_Value. Only that last case writes
    ''' FAIL and a DatabaseError message itself.
    ''' </summary>
    Private Function InsertRecord_backuptest(ByVal o As W23ACEntity.Entity_BaseClass, ByRef Conn As ConClass, ByVal tableName As String) As Integer
        Dim cmd As New OleDbCommand

        Dim lastinsertid As Integer = status.initial_Value
        If DatabaseSetup.GetInsertQuery(o, cmd, tableName) Then
            If Conn.ExecuteNonQuery(cmd) > status.initial_Value Then
                ' Runs on the same Conn as the insert, so the lookup reads this table within
                ' the open transaction.
                lastinsertid = DatabaseSetup.GetNewInsertedID(Conn, tableName)
                If lastinsertid = status.initial_Value Then
                    Me.m_Exception.DatabaseError = "Fail to get inserted id from table " + tableName
                    Me.m_Exception.Message = status.FAIL
                End If
            End If
        End If
        cmd = Nothing
        Return lastinsertid
    End Function

    ''' <summary>
    ''' Loads the tags for one financial year and one form type into a single table named
    ''' TABLE_NAME_NEWNOTESTAGGING.
    ''' </summary>
    Public Function GetData(ByVal FrmType As String, ByVal FYear As Integer) As DataSet
        Dim cmd As OleDbCommand
        Dim ConC As New ConClass(ConnectionString)
        Dim ds As New DataSet
        Dim alist_cmds As New ArrayList
        Dim alist_tabs As New ArrayList

        Try
            If ConC.Open() Then

                cmd = New OleDbCommand()
                ' FrmType is trimmed and each single quote is doubled before it is quoted, so
                ' " A'B " becomes 'A''B'. FYear is an Integer and goes in unquoted.
                alist_cmds.Add("select * from " & NewNotesTagging.TABLE_NAME_NEWNOTESTAGGING & " where " & NewNotesTagging.FYEAR_NEWNOTESTAGGING & " = " & FYear & " and " & NewNotesTagging.FROMTYPE_NEWNOTESTAGGING & " = '" & FrmType.Trim().Replace("'", "''") & "'" & "")
                alist_tabs.Add(NewNotesTagging.TABLE_NAME_NEWNOTESTAGGING)
                cmd.CommandType = CommandType.Text
                ds = ConC.GetDataSet(cmd, alist_cmds, alist_tabs)

            End If
        Catch ex As Exception

        Finally
            ConC.Close()
            cmd = Nothing
            ConC = Nothing
        End Try
        ' If Open fails or the query throws, the empty DataSet created at the start is
        ' returned.
        Return ds
    End Function

    ''' <summary>
    ''' Deletes one tag row by Id in its own transaction, and commits only when at least one row
    ''' was removed.
    ''' </summary>
    Public Function DeleteTag(ByVal Id As Integer, ByRef Webexeption As BrasatiaException.BrasatiaException) As Boolean
        Dim cmdDelete As OleDbCommand
        Dim Conn As ConClass
        Dim DeleteRec As Boolean = status.FAIL_VALUE
        Conn = New ConClass(ConnectionString)

        Try
            Me.m_Exception = Webexeption
            If Conn.Open() Then
                If Conn.BeginTransaction() Then

                    cmdDelete = New OleDbCommand
                    cmdDelete.CommandType = CommandType.Text
                    cmdDelete.CommandText = "delete from " & NewNotesTagging.TABLE_NAME_NEWNOTESTAGGING & " where " & NewNotesTagging.ID_NEWNOTESTAGGING & "=" & Id

                    ' A count of zero means no tag had that Id, so the transaction is rolled
                    ' back rather than committed.
                    If Conn.ExecuteNonQuery(cmdDelete) = status.initial_Value Then
                        Me.m_Exception.Message = status.FAIL
                    Else
                        Me.m_Exception.Message = status.SUCCESS
                    End If

                End If
            End If
        Catch ex As Exception
            Me.m_Exception.Message = status.FAIL
            Me.m_Exception.DatabaseError = ex.Message
        Finally
            If Me.m_Exception.Message = status.SUCCESS Then
                Conn.Commit()
                DeleteRec = status.SUCCESS_VALUE
            Else
                Conn.RollBack()
            End If
            Conn.Close()
            Conn = Nothing
        End Try
        Return DeleteRec
    End Function
End Class
