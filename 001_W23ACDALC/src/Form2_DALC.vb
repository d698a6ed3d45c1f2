Imports W23ACEntity
Imports BrasatiaException
Imports Brasatia.Web.WebUtil23AC
Imports System.Data.OleDb


''' <summary>
''' Stores one Form2 set in the company database: a tbl2 parent row with Form2, cash and non-cash
''' child rows. Children point at their parent through FlagN1, which Insert fills with the tbl2 ID
''' and which DeleteRec and the GetData methods filter on.
''' </summary>
Public Class Form2_DALC
    Implements IDisposable

    ''' <summary>
    ''' Company database file name built in New; each method opens and closes its own ConClass on
    ''' it.
    ''' </summary>
    Private _con As String
    ''' <summary>
    ''' Set to the caller's webexception object by Insert and DeleteRec; its Message is the success
    ''' flag the Finally blocks use to commit or roll back.
    ''' </summary>
    Dim _BrasatiaException As BrasatiaException.BrasatiaException   ' the brasatia Exception flag.
    ' Flag: Has Dispose already been called?
    Dim disposed As Boolean = False

    Public Sub New(ByVal CompID As Integer)
        ' Registers the connection for file DBComp & CompID & ".mdb", e.g. CompID 3 gives DBComp &
        ' "3.mdb", before any method opens it.
        Dim ret As Boolean = ConClass.CreateAccessConnection(DBPath, DBPassword, DBCompPwd, DBComp & CompID & ".mdb")
        _con = DBComp & CompID & ".mdb"
    End Sub

    ' Protected implementation of Dispose pattern.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposed = False Then
            If disposing Then
            End If
        End If
        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not make changes to this method, add any cleanup code to Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Saves a whole Form2 set in one transaction and returns the tbl2 ID on commit, or 0 on
    ''' rollback. It first deletes the cash and non-cash rows listed by ID, then inserts or updates
    ''' the tbl2 row from alist_Form2_2, then writes the Form2 rows and the cash and non-cash items
    ''' with FlagN1 set to that tbl2 ID. Data_Form2_ID is not read here.
    ''' </summary>
    Public Function Insert(ByVal alist_Form2 As ArrayList, ByVal alist_Form2_Cash As ArrayList, ByVal alist_Form2_NonCash As ArrayList, ByVal alist_Form2_2 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException, ByVal Data_Form2_ID As Integer, ByVal aList_Cash_DeletedID As ArrayList, ByVal aList_NonCash_DeletedID As ArrayList) As Integer
        Dim cn As New ConClass(_con) ' set the connection.
        Dim obj_Form2 As Form2
        Dim obj_Form2_Cash As New Form2_Cash
        Dim obj_Form2_NonCash As New Form2_NonCash
        Dim obj_Form2_2 As New Form2_tbl2
        Dim cmd As OleDbCommand

        Dim rowsAffeted As Integer
        Dim ID_Tbl2 As Integer
        Dim new_changes As Integer


        Try
            _BrasatiaException = webexception 'set the exception.
            If cn.Open() = True Then
                If cn.BeginTransaction() = True Then
                    _BrasatiaException = webexception 'set the exception.
                    ' The three enumerators are created once, so the cash and non-cash items are
                    ' consumed by the first Form2 item that reaches their loops; later Form2 items
                    ' in the same call find them already at the end.
                    Dim enumForm2 As IEnumerator = alist_Form2.GetEnumerator
                    Dim enumForm2_Cash As IEnumerator = alist_Form2_Cash.GetEnumerator
                    Dim enumForm2_NonCash As IEnumerator = alist_Form2_NonCash.GetEnumerator

                    new_changes = 0 'set the new_changes =0
                    cmd = New OleDbCommand
                    Dim sqlSelect As String
                    '1. DELETE ALL RECORDS WHERE ID MATCH WITH DELETED ID LISTS AND PARANT ID
                    If aList_Cash_DeletedID IsNot Nothing Then
                        ' Deletes run first and inside the same transaction, so a later rollback
                        ' restores them too; their row counts are not checked, so an ID that no
                        ' longer exists is passed over without error.
                        If aList_Cash_DeletedID.Count > 0 Then
                            For i = 0 To aList_Cash_DeletedID.Count - 1
                                ' Each list item goes through CInt, so a value that can't convert
                                ' throws, and the whole call rolls back.
                                sqlSelect = "delete * from " & DBTbl_Form2_Cash & " where ID= " & CInt(aList_Cash_DeletedID.Item(i))
                                cmd.CommandType = CommandType.Text
                                cmd.CommandText = sqlSelect.ToString
                                cn.ExecuteNonQuery(cmd)
                            Next
                        End If
                    End If
                    ' A fresh command for the non-cash deletes; this one object is then reused
                    ' with new CommandText for every ID.
                    cmd = New OleDbCommand
                    If aList_NonCash_DeletedID IsNot Nothing Then
                        If aList_NonCash_DeletedID.Count > 0 Then
                            For i = 0 To aList_NonCash_DeletedID.Count - 1
                                sqlSelect = "delete * from " & DBTbl_Form2_NonCash & " where ID= " & CInt(aList_NonCash_DeletedID.Item(i))
                                cmd.CommandType = CommandType.Text
                                cmd.CommandText = sqlSelect.ToString
                                rowsAffeted = cn.ExecuteNonQuery(cmd)
                            Next
                        End If
                    End If

                    'get the data from the IA

                    obj_Form2_2 = alist_Form2_2.Item(0)
                    ' alist_Form2_2 must hold at least one item, and only the first is used; its
                    ' ID seeds the value returned on commit.
                    ID_Tbl2 = obj_Form2_2.ID

                    'see the data if table 2 ID is 0 then
                    If obj_Form2_2.ID = 0 Then
                        ' ID 0 means a new tbl2 row: insert it, read back its new ID, then insert
                        ' the new Form2 items and all cash and non-cash items under that ID.
                        cmd = New OleDbCommand
                        If GetInsertQuery(obj_Form2_2, cmd, DBTbl_Form2_Tbl2) = True Then
                            If cn.ExecuteNonQuery(cmd) > 0 Then
                                ' Reads the ID of the row just inserted through cn; e.g. if it
                                ' gives 17, every child written below gets FlagN1 = 17, and Insert
                                ' returns 17 on commit.
                                Dim new_changesTbl2 As Integer = DatabaseSetup.GetNewInsertedID(cn, DBTbl_Form2_Tbl2)
                                ID_Tbl2 = new_changesTbl2
                                ' A result of 0 or less skips all child inserts and leaves Message
                                ' as it was.
                                If new_changesTbl2 > 0 Then
                                    While enumForm2.MoveNext
                                        obj_Form2 = enumForm2.Current
                                        ' In this branch only Form2 items with ID 0 are written;
                                        ' items that already have an ID are passed over.
                                        If obj_Form2.ID = 0 Then
                                            ' Each new Form2 item is tied to the parent by setting
                                            ' FlagN1 to the new tbl2 ID before its insert query is
                                            ' built.
                                            cmd = New OleDbCommand
                                            'field one 
                                            obj_Form2.FlagN1 = new_changesTbl2
                                            'end
                                            If GetInsertQuery(obj_Form2, cmd, DBTbl_Form2) = True Then
                                                If cn.ExecuteNonQuery(cmd) > 0 Then
                                                    ' The new Form2 ID only gates the cash and non-cash
                                                    ' loops; those children take the tbl2 ID as FlagN1,
                                                    ' not this one.
                                                    Dim New_changes_tbl2 As Integer = DatabaseSetup.GetNewInsertedID(cn, DBTbl_Form2)
                                                    _BrasatiaException.Message = ModuleMessage.CommitWithMsg
                                                    If New_changes_tbl2 > 0 Then

                                                        'now insert the cash
                                                        While _BrasatiaException.Message <> ModuleMessage.StrError AndAlso enumForm2_Cash.MoveNext
                                                            obj_Form2_Cash = enumForm2_Cash.Current
                                                            obj_Form2_Cash.FlagN1 = new_changesTbl2
                                                            cmd = New OleDbCommand
                                                            If GetInsertQuery(obj_Form2_Cash, cmd, DBTbl_Form2_Cash) = True Then
                                                                If cn.ExecuteNonQuery(cmd) > 0 Then
                                                                    _BrasatiaException.Message = ModuleMessage.CommitWithMsg
                                                                Else
                                                                    _BrasatiaException.Message = ModuleMessage.StrError
                                                                End If
                                                            Else
                                                                _BrasatiaException.Message = ModuleMessage.StrError
                                                            End If
                                                        End While
                                                        'now insert the non-cash
                                                        While _BrasatiaException.Message <> ModuleMessage.StrError AndAlso enumForm2_NonCash.MoveNext
                                                            obj_Form2_NonCash = enumForm2_NonCash.Current
                                                            obj_Form2_NonCash.FlagN1 = new_changesTbl2
                                                            cmd = New OleDbCommand
                                                            If GetInsertQuery(obj_Form2_NonCash, cmd, DBTbl_Form2_NonCash) = True Then
                                                                If cn.ExecuteNonQuery(cmd) > 0 Then
                                                                    _BrasatiaException.Message = ModuleMessage.CommitWithMsg
                                                                Else
                                                                    _BrasatiaException.Message = ModuleMessage.StrError
                                                                End If
                                                            Else
                                                                _BrasatiaException.Message = ModuleMessage.StrError
                                                            End If
                                                        End While
                                                    End If
                                                    If _BrasatiaException.Message <> ModuleMessage.StrError Then _BrasatiaException.Message = ModuleMessage.CommitWithMsg


                                                Else    'if  do not execute the query
                                                    _BrasatiaException.Message = ModuleMessage.StrError
                                                    Exit While
                                                End If
                                            Else    'if  do not get the query to execute
                                                _BrasatiaException.Message = ModuleMessage.StrError
                                                Exit While
                                            End If


                                        End If

                                        ' Stops at the first Form2 item that failed; everything
                                        ' already written in this call is undone by the rollback
                                        ' in Finally.
                                        If _BrasatiaException.Message = ModuleMessage.StrError Then
                                            Exit While
                                        End If

                                    End While

                                End If

                            Else    'if  do not execute the query
                                ' The tbl2 insert affected no rows, so no Form2, cash or non-cash
                                ' row is written and the call rolls back.
                                _BrasatiaException.Message = ModuleMessage.StrError
                            End If

                        Else    'if  do not get the query to execute
                            _BrasatiaException.Message = ModuleMessage.StrError
                        End If


                    Else    'if the ID of FORM2_2 IS >0 then update both tbl2 and form2
                        ' A tbl2 ID above 0 means an existing set: update the tbl2 row, then
                        ' update the existing Form2 items, and insert or update each cash and
                        ' non-cash item.
                        cmd = New OleDbCommand
                        If GetUpdateQuery(obj_Form2_2, cmd, DBTbl_Form2_Tbl2) = True Then
                            ' If the tbl2 update matches no row, nothing below runs and the call
                            ' rolls back and returns 0.
                            If cn.ExecuteNonQuery(cmd) > 0 Then
                                ' The existing ID becomes the FlagN1 value for every child, e.g.
                                ' tbl2 ID 9 gives FlagN1 = 9 on all Form2, cash and non-cash rows
                                ' written here.
                                Dim new_changesTbl2 As Integer = obj_Form2_2.ID
                                ID_Tbl2 = new_changesTbl2
                                If new_changesTbl2 > 0 Then
                                    While enumForm2.MoveNext
                                        obj_Form2 = enumForm2.Current
                                        obj_Form2.FlagN1 = new_changesTbl2
                                        ' Form2 items with ID 0 are not inserted in this branch;
                                        ' only existing ones are updated, and only they run the
                                        ' cash and non-cash loops.
                                        If obj_Form2.ID > 0 Then
                                            obj_Form2.FlagN1 = new_changesTbl2
                                            cmd = New OleDbCommand
                                            If GetUpdateQuery(obj_Form2, cmd, DBTbl_Form2) = True Then
                                                If cn.ExecuteNonQuery(cmd) > 0 Then
                                                    _BrasatiaException.Message = ModuleMessage.CommitWithMsg
                                                    '''insert of cash
                                                    While _BrasatiaException.Message <> ModuleMessage.StrError AndAlso enumForm2_Cash.MoveNext
                                                        obj_Form2_Cash = enumForm2_Cash.Current
                                                        obj_Form2_Cash.FlagN1 = new_changesTbl2
                                                        ' A cash item with ID 0 is inserted; any other cash
                                                        ' item is updated in place.
                                                        If obj_Form2_Cash.ID = 0 Then
                                                            cmd = New OleDbCommand
                                                            If GetInsertQuery(obj_Form2_Cash, cmd, DBTbl_Form2_Cash) = True Then
                                                                If cn.ExecuteNonQuery(cmd) > 0 Then
                                                                    _BrasatiaException.Message = ModuleMessage.CommitWithMsg
                                                                Else
                                                                    _BrasatiaException.Message = ModuleMessage.StrError
                                                                End If
                                                            Else
                                                                _BrasatiaException.Message = ModuleMessage.StrError
                                                            End If
                                                        Else

                                                            cmd = New OleDbCommand
                                                            If GetUpdateQuery(obj_Form2_Cash, cmd, DBTbl_Form2_Cash) = True Then
                                                                If cn.ExecuteNonQuery(cmd) > 0 Then
                                                                    _BrasatiaException.Message = ModuleMessage.CommitWithMsg
                                                                Else
                                                                    _BrasatiaException.Message = ModuleMessage.StrError
                                                                End If
                                                            Else
                                                                _BrasatiaException.Message = ModuleMessage.StrError
                                                            End If
                                                        End If
                                                    End While
                                                    '''insert of non-cash
                                                    While _BrasatiaException.Message <> ModuleMessage.StrError AndAlso enumForm2_NonCash.MoveNext
                                                        obj_Form2_NonCash = enumForm2_NonCash.Current
                                                        obj_Form2_NonCash.FlagN1 = new_changesTbl2
                                                        ' Non-cash items follow the same rule: ID 0 is
                                                        ' inserted, any other ID is updated.
                                                        If obj_Form2_NonCash.ID = 0 Then
                                                            cmd = New OleDbCommand
                                                            If GetInsertQuery(obj_Form2_NonCash, cmd, DBTbl_Form2_NonCash) = True Then
                                                                If cn.ExecuteNonQuery(cmd) > 0 Then
                                                                    _BrasatiaException.Message = ModuleMessage.CommitWithMsg
                                                                Else
                                                                    _BrasatiaException.Message = ModuleMessage.StrError
                                                                End If
                                                            Else
                                                                _BrasatiaException.Message = ModuleMessage.StrError
                                                            End If
                                                        Else

                                                            cmd = New OleDbCommand
                                                            If GetUpdateQuery(obj_Form2_NonCash, cmd, DBTbl_Form2_NonCash) = True Then
                                                                If cn.ExecuteNonQuery(cmd) > 0 Then
                                                                    _BrasatiaException.Message = ModuleMessage.CommitWithMsg
                                                                Else
                                                                    _BrasatiaException.Message = ModuleMessage.StrError
                                                                End If
                                                            Else
                                                                _BrasatiaException.Message = ModuleMessage.StrError
                                                            End If
                                                        End If
                                                    End While

                                                    If _BrasatiaException.Message <> ModuleMessage.StrError Then _BrasatiaException.Message = ModuleMessage.CommitWithMsg
                                                Else    'if  do not execute the query
                                                    ' The Form2 update affected no rows, so the loop
                                                    ' ends and Finally rolls back every write made in
                                                    ' this call, the earlier deletes included.
                                                    _BrasatiaException.Message = ModuleMessage.StrError
                                                    Exit While
                                                End If
                                            Else
                                                _BrasatiaException.Message = ModuleMessage.StrError
                                                Exit While
                                            End If

                                        End If
                                        If _BrasatiaException.Message = ModuleMessage.StrError Then
                                            Exit While
                                        End If
                                    End While
                                End If

                            Else ''if  do not execute the query
                                _BrasatiaException.Message = ModuleMessage.StrError
                            End If
                        Else    'if  do not get the query to execute
                            ' GetUpdateQuery could not build the tbl2 update, so nothing is
                            ' written and the call rolls back.
                            _BrasatiaException.Message = ModuleMessage.StrError
                        End If

                    End If 'next if the ID of tbl2 >0 THEN
                Else
                    _BrasatiaException.Message = ModuleMessage.StrError
                End If
            Else
                ' A connection that won't open is handled like any other failure: rollback and a
                ' return of 0.
                _BrasatiaException.Message = ModuleMessage.StrError
            End If
        Catch ex As Exception 'exception
            _BrasatiaException.Message = ModuleMessage.StrError
        Finally 'all objects need to be closed in turn
            ' Returns the tbl2 ID, new or existing, on commit and 0 on rollback, so 0 is the
            ' caller's sign that nothing was saved.
            If _BrasatiaException.Message = ModuleMessage.CommitWithMsg Then
                cn.Commit()
                Insert = ID_Tbl2
            Else
                cn.RollBack()
                Insert = 0

            End If
            cn.Close()
            cn = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Loads data for one financial year through ConClass.GetDataSet. The lstCol entry here is a
    ''' filter condition, not a column: Form2 rows whose FlagN3 equals FYear and whose FlagN1 is
    ''' above 0, meaning rows Insert has already linked to a tbl2 parent. Errors are swallowed and
    ''' an empty DataSet comes back.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer) As DataSet
        Dim cn As New ConClass(_con)
        Dim cmd As OleDbCommand
        Dim ds As New DataSet
        Dim lstCol As New ArrayList
        Dim lstTbl As New ArrayList

        Try
            If cn.Open = True Then
                cmd = New OleDbCommand
                lstCol.Add(DBTbl_Form2 & ".FlagN3 = " & FYear & " and " & DBTbl_Form2 & ".FlagN1 > 0")
                lstTbl.Add(DBTbl_Form2_Tbl2)
                cmd.CommandType = CommandType.Text
                ds = cn.GetDataSet(cmd, lstCol, lstTbl)
            End If
        Catch ex As Exception

        Finally
            cn.Close()
            cmd = Nothing
            cn = Nothing
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' Loads the Form2 rows whose FlagN1 equals ID_tbl2, the rows Insert linked to that tbl2
    ''' parent; errors give an empty DataSet.
    ''' </summary>
    Public Function GetDataForm2(ByVal _frmType As String, ByVal ID_tbl2 As Integer) As DataSet
        Dim cn As New ConClass(_con)
        Dim cmd As OleDbCommand
        Dim ds As New DataSet
        Dim lstCol As New ArrayList
        Dim lstTbl As New ArrayList

        Try
            If cn.Open = True Then
                cmd = New OleDbCommand
                lstCol.Add(DBTbl_Form2 & ".FlagN1 = " & ID_tbl2)
                lstTbl.Add(DBTbl_Form2)
                cmd.CommandType = CommandType.Text
                ds = cn.GetDataSet(cmd, lstCol, lstTbl)
            End If
        Catch ex As Exception

        Finally
            cn.Close()
            cmd = Nothing
            cn = Nothing
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' Passes the cash table name as both the lstCol and the lstTbl entry with no condition, so
    ''' cash rows of every tbl2 parent come back together.
    ''' </summary>
    Public Function GetDataForm2_Cash() As DataSet
        Dim cn As New ConClass(_con)
        Dim cmd As OleDbCommand
        Dim ds As New DataSet
        Dim lstCol As New ArrayList
        Dim lstTbl As New ArrayList

        Try
            If cn.Open = True Then
                cmd = New OleDbCommand
                lstCol.Add(DBTbl_Form2_Cash)
                lstTbl.Add(DBTbl_Form2_Cash)
                cmd.CommandType = CommandType.Text
                ds = cn.GetDataSet(cmd, lstCol, lstTbl)
            End If
        Catch ex As Exception

        Finally
            cn.Close()
            cmd = Nothing
            cn = Nothing
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' Like GetDataForm2_Cash, but for the non-cash table: no condition, so rows of every tbl2
    ''' parent come back.
    ''' </summary>
    Public Function GetDataForm2_NonCash() As DataSet
        Dim cn As New ConClass(_con)
        Dim cmd As OleDbCommand
        Dim ds As New DataSet
        Dim lstCol As New ArrayList
        Dim lstTbl As New ArrayList

        Try
            If cn.Open = True Then
                cmd = New OleDbCommand
                lstCol.Add(DBTbl_Form2_NonCash)
                lstTbl.Add(DBTbl_Form2_NonCash)
                cmd.CommandType = CommandType.Text
                ds = cn.GetDataSet(cmd, lstCol, lstTbl)
            End If
        Catch ex As Exception

        Finally
            cn.Close()
            cmd = Nothing
            cn = Nothing
        End Try

        Return ds

    End Function

    'TO GET THE GENERAL DATA
    Public Function GetData_FormPAS3_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer) As DataSet
        ' Builds one DataSet from seven paired entries: three GeneralInfo columns, the Form2
        ' Component_Name column, a condition picking tbl2 ID ID_tbl2, and the whole cash and
        ' non-cash tables. Entries at the same index in lstCol and lstTbl go together, so the
        ' order must match in both lists.
        Dim cn As New ConClass(_con)
        Dim cmd As OleDbCommand
        Dim ds As New DataSet
        Dim lstCol As New ArrayList
        Dim lstTbl As New ArrayList
        Dim cnt As Integer


        Try
            If cn.Open = True Then
                cmd = New OleDbCommand

                cnt = lstCol.Add(DBTbl_GeneralInfo & ".GCC_ULB")
                cnt = lstTbl.Add(DBTbl_GeneralInfo)

                cnt = lstCol.Add(DBTbl_GeneralInfo & ".Fin_Year")
                cnt = lstTbl.Add(DBTbl_GeneralInfo)

                cnt = lstCol.Add(DBTbl_GeneralInfo & ".ID")
                cnt = lstTbl.Add(DBTbl_GeneralInfo)

                cnt = lstCol.Add(DBTbl_Form2 & ".Component_Name")
                cnt = lstTbl.Add(DBTbl_Form2)

                ' This entry is a condition on the tbl2 ID, listed against the Form2 table.
                cnt = lstCol.Add(DBTbl_Form2_Tbl2 & ".ID = " & ID_tbl2)
                cnt = lstTbl.Add(DBTbl_Form2)


                cnt = lstCol.Add(DBTbl_Form2_Cash)
                cnt = lstTbl.Add(DBTbl_Form2_Cash)

                cnt = lstCol.Add(DBTbl_Form2_NonCash)
                cnt = lstTbl.Add(DBTbl_Form2_NonCash)

                cmd.CommandType = CommandType.Text
                ds = cn.GetDataSet(cmd, lstCol, lstTbl)
            End If
        Catch ex As Exception

        Finally
            cn.Close()
            cmd = Nothing
            cn = Nothing
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Removes one Form2 set in a single transaction: the tbl2 row by ID, then the Form2, cash and
    ''' non-cash rows whose FlagN1 equals that ID, in that order. Each step runs only when the one
    ''' before it removed at least one row. Message becomes CommitWithMsg only at the innermost
    ''' step; every other path leaves it as passed in or sets StrError, and Finally commits only on
    ''' CommitWithMsg, otherwise it rolls back and returns False.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim cn As New ConClass(_con)
        Dim cmd As OleDbCommand
        DeleteRec = True
        Try
            ' Assigned before the connection opens, so Finally always reads the caller's object.
            _BrasatiaException = webexception
            If cn.Open = True Then

                If cn.BeginTransaction = True Then
                    ' One command object serves all four deletes; only CommandText changes between
                    ' them.
                    cmd = New OleDbCommand
                    cmd.CommandType = CommandType.Text
                    ' id is an Integer, so it goes into the SQL as plain digits.
                    cmd.CommandText = "DELETE * FROM " & DBTbl_Form2_Tbl2 & " WHERE ID= " & id
                    If cn.ExecuteNonQuery(cmd) > 0 Then
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = "DELETE * FROM " & DBTbl_Form2 & " WHERE " & "FlagN1 = " & id
                        If cn.ExecuteNonQuery(cmd) > 0 Then
                            cmd.CommandType = CommandType.Text
                            cmd.CommandText = "DELETE * FROM " & DBTbl_Form2_Cash & " WHERE " & "FlagN1 = " & id
                            If cn.ExecuteNonQuery(cmd) > 0 Then
                                cmd.CommandType = CommandType.Text
                                cmd.CommandText = "DELETE * FROM " & DBTbl_Form2_NonCash & " WHERE " & "FlagN1 = " & id
                                If cn.ExecuteNonQuery(cmd) >= 0 Then
                                    _BrasatiaException.Message = ModuleMessage.CommitWithMsg
                                End If
                            Else
                                _BrasatiaException.Message = ModuleMessage.StrError
                            End If
                        End If
                    Else
                        _BrasatiaException.Message = ModuleMessage.StrError
                    End If
                End If
            End If
        Catch ex As Exception
            _BrasatiaException.Message = ModuleMessage.StrError
        Finally
            If _BrasatiaException.Message = ModuleMessage.CommitWithMsg Then
                cn.Commit()
            Else
                DeleteRec = False
                cn.RollBack()
            End If
            cn.Close()
            cmd = Nothing
            cn = Nothing
        End Try
    End Function

End Class
