Imports BrasatiaException
Imports W23ACEntity
Imports System.Data.OleDb
Public Class Form5_DALC
    Implements IDisposable

    Dim strCompConnectionstring As String
    Dim gwebexception As BrasatiaException.BrasatiaException
    Private disposedValue As Boolean

    ''' <summary>
    ''' Each instance is bound to one company's database file. DBComp and CompID are concatenated,
    ''' so CompID 12 gives DBComp &amp; "12.mdb". That name is kept for every later ConClass this
    ''' class creates, and the status returned by the connection setup is not checked.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        'Here instanciate DB COnnection for specific CompID
        Dim status As Boolean
        status = ConClass.CreateAccessConnection(DBPath, DBUserId, DBCompPwd, DBComp & CompID & ".mdb")
        strCompConnectionstring = DBComp & CompID & ".mdb"
    End Sub

    'IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then

            End If

        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>
    ''' Saves one parent record and its detail rows inside a single transaction and returns the
    ''' parent ID it used. Only the first element of alist_Form5_2 is read. An ID of 0 means the
    ''' parent is new and is inserted; any other ID means it is updated. Each element of alist_Form5
    ''' then gets FlagN1 set to the parent ID and is inserted or updated by the same ID = 0 rule.
    ''' </summary>
    Public Function Insert(ByVal alist_Form5 As ArrayList, ByVal alist_Form5_2 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim i_ID As Integer
        Dim cmd As OleDbCommand
        Dim com As ConClass
        com = New ConClass(strCompConnectionstring)

        Dim objEnum As IEnumerator

        Dim objEntBL1 As Form5
        Dim objEntBL2 As Form5_2
        Dim insertStatus As Boolean = True
        Dim j_ID As Integer
        Try
            gwebexception = webexception
            If (com.Open()) Then

                If com.BeginTransaction() Then
                    ' The caller's status object is stored in the field, and every branch below
                    ' writes its outcome into Message. The Finally block decides commit or
                    ' rollback only from the last value written there.
                    gwebexception = webexception
                    objEnum = alist_Form5.GetEnumerator

                    j_ID = 0

                    ' Index 0 is read directly, so an empty alist_Form5_2 throws here. The Catch
                    ' block then marks the save as failed.
                    objEntBL2 = alist_Form5_2.Item(j_ID)

                    If (objEntBL2.ID = 0) Then

                        'Insert Form5_2
                        cmd = New OleDbCommand()
                        If GetInsertQuery(objEntBL2, cmd, TBL_FORM5_2) Then
                            If com.ExecuteNonQuery(cmd) > 0 Then
                                ' The ID generated for the new parent is read back on the same
                                ' open connection and transaction. Every detail row in this branch
                                ' is linked through that number.
                                i_ID = GetNewInsertedID(com, TBL_FORM5_2)
                                If i_ID > 0 Then
                                    gwebexception.Message = RECORD_INSERTED

                                    ' The loop stops at the first detail row whose command cannot
                                    ' be built or affects no rows, leaving the failed message as
                                    ' the last value. A successful row overwrites Message with
                                    ' RECORD_INSERTED.
                                    While objEnum.MoveNext
                                        objEntBL1 = objEnum.Current
                                        'Insert Form5
                                        If (objEntBL1.ID = 0) Then
                                            cmd = New OleDbCommand()
                                            objEntBL1.FlagN1 = CDbl(i_ID)
                                            If GetInsertQuery(objEntBL1, cmd, TBL_FORM5) Then

                                                If (com.ExecuteNonQuery(cmd) > 0) Then
                                                    gwebexception.Message = RECORD_INSERTED
                                                Else
                                                    gwebexception.Message = RECORD_INSERT_FAILED
                                                End If
                                            Else
                                                gwebexception.Message = RECORD_INSERT_FAILED
                                                Exit While
                                            End If

                                        Else

                                            cmd = New OleDbCommand()
                                            ' Existing detail rows are also relinked to the
                                            ' current parent ID before they are updated.
                                            objEntBL1.FlagN1 = CDbl(i_ID)
                                            If (GetUpdateQuery(objEntBL1, cmd, TBL_FORM5)) Then
                                                If com.ExecuteNonQuery(cmd) > 0 Then
                                                    gwebexception.Message = RECORD_INSERTED
                                                Else
                                                    gwebexception.Message = RECORD_INSERT_FAILED
                                                    Exit While
                                                End If
                                            Else
                                                gwebexception.Message = RECORD_INSERT_FAILED
                                                Exit While
                                            End If
                                        End If
                                        ' This covers an insert that ran but affected no rows,
                                        ' which does not leave the loop on its own.
                                        If (gwebexception.Message = RECORD_INSERT_FAILED) Then Exit While

                                    End While

                                End If
                            Else
                                gwebexception.Message = RECORD_INSERT_FAILED
                            End If
                        Else
                            gwebexception.Message = RECORD_INSERT_FAILED
                        End If

                    Else
                        'Update record to Form5_2
                        cmd = New OleDbCommand()
                        If (GetUpdateQuery(objEntBL2, cmd, TBL_FORM5_2)) Then

                            If com.ExecuteNonQuery(cmd) > 0 Then
                                ' When the parent already exists, its own ID is the link for the
                                ' detail rows; no new ID is read back.
                                i_ID = CInt(objEntBL2.ID)
                                If i_ID > 0 Then
                                    gwebexception.Message = RECORD_INSERTED

                                    While objEnum.MoveNext
                                        objEntBL1 = objEnum.Current
                                        'Insert Form5
                                        If (objEntBL1.ID = 0) Then
                                            cmd = New OleDbCommand()
                                            objEntBL1.FlagN1 = CDbl(i_ID)
                                            If GetInsertQuery(objEntBL1, cmd, TBL_FORM5) Then

                                                If (com.ExecuteNonQuery(cmd) > 0) Then
                                                    gwebexception.Message = RECORD_INSERTED
                                                Else
                                                    gwebexception.Message = RECORD_INSERT_FAILED
                                                End If
                                            Else
                                                gwebexception.Message = RECORD_INSERT_FAILED
                                                Exit While
                                            End If

                                        Else

                                            cmd = New OleDbCommand()
                                            objEntBL1.FlagN1 = CDbl(i_ID)
                                            If (GetUpdateQuery(objEntBL1, cmd, TBL_FORM5)) Then
                                                If com.ExecuteNonQuery(cmd) > 0 Then
                                                    gwebexception.Message = RECORD_INSERTED
                                                Else
                                                    gwebexception.Message = RECORD_INSERT_FAILED
                                                    Exit While
                                                End If
                                            Else
                                                gwebexception.Message = RECORD_INSERT_FAILED
                                                Exit While
                                            End If
                                        End If
                                        If (gwebexception.Message = RECORD_INSERT_FAILED) Then Exit While

                                    End While

                                End If
                            Else
                                gwebexception.Message = RECORD_INSERT_FAILED
                            End If
                        Else
                            gwebexception.Message = RECORD_INSERT_FAILED
                        End If

                    End If
                Else
                    gwebexception.Message = RECORD_INSERT_FAILED
                End If
            End If
        Catch ex As Exception
            ' Any exception, including a bad cast of a list element, ends as a rollback through
            ' the Finally block.
            gwebexception.Message = RECORD_INSERT_FAILED
        Finally
            ' Commit happens only when the final message equals RECORD_INSERTED. If alist_Form5 is
            ' empty, the value set after the parent was saved stands.
            If gwebexception.Message = RECORD_INSERTED Then
                com.Commit()
            Else
                com.RollBack()
                insertStatus = False
                If objEntBL2 IsNot Nothing AndAlso objEntBL2.ID = 0 Then i_ID = 0
            End If

            com.Close()
            com = Nothing
        End Try

        ' The ID is returned whether the transaction was committed or rolled back, except that a
        ' new parent that was rolled back returns 0.
        Return i_ID
    End Function


    ''' <summary>
    ''' Builds one table-direct request and hands it to ConClass.GetDataset. An open failure
    ''' gives the caller an empty DataSet; exceptions are passed on to the caller.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer) As DataSet
        Dim cmd As OleDbCommand
        Dim com As ConClass
        com = New ConClass(strCompConnectionstring)
        Dim ds As New DataSet
        Dim tblName As New ArrayList
        Dim colName As New ArrayList


        Try
            If (com.Open()) Then

                cmd = New OleDbCommand()

                ' The source name is TBL_FORM5 followed by the year and ".mdb", and TBL_FORM5_2 is
                ' the matching entry in colName.
                tblName.Add(TBL_FORM5 & FYear & ".mdb")
                colName.Add(TBL_FORM5_2)
                cmd.CommandType = CommandType.TableDirect
                ds = com.GetDataset(cmd, tblName, colName)

            End If
        Catch ex As Exception
            Throw

        Finally
            com.Close()
            cmd = Nothing
            com = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Reads the detail rows linked to one parent. ParentForm is the column these methods use to
    ''' tie a detail row to its parent record.
    ''' </summary>
    Public Function GetDataForm5(ByVal _frmType As String, ByVal ID_tbl2 As Integer) As DataSet

        Dim cmd As OleDbCommand
        Dim com As ConClass
        com = New ConClass(strCompConnectionstring)
        Dim ds As New DataSet
        Dim tblName As New ArrayList
        Dim colName As New ArrayList


        Try
            If (com.Open()) Then

                cmd = New OleDbCommand()

                ' ID_tbl2 is an Integer, so only a number can be joined into this SQL text. For
                ' example, 7 gives "WHERE ParentForm=7".
                tblName.Add("SELECT * FROM " & TBL_FORM5 & " WHERE ParentForm=" & ID_tbl2)
                colName.Add(TBL_FORM5)
                cmd.CommandType = CommandType.Text
                ds = com.GetDataset(cmd, tblName, colName)

            End If
        Catch ex As Exception
            Throw

        Finally
            com.Close()
            cmd = Nothing
            com = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Requests five result sets in one call. The first four each select a single column from
    ''' Form_SH7; the last selects the Form5 detail rows of one parent.
    ''' </summary>
    Public Function GetData_FormSH7_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer) As DataSet

        Dim cmd As OleDbCommand
        Dim com As ConClass
        com = New ConClass(strCompConnectionstring)
        Dim ds As New DataSet
        Dim tblName As New ArrayList
        Dim colName As New ArrayList


        Try
            If (com.Open()) Then

                cmd = New OleDbCommand()

                ' tblName and colName are filled in step, one entry each per query, so their order
                ' and count must stay matched.
                tblName.Add("SELECT Form_SH7.ID FROM Form_SH7")
                colName.Add("N4")
                tblName.Add("SELECT Form_SH7.date FROM Form_SH7")
                colName.Add("Name")
                tblName.Add("SELECT Form_SH7.FlagN1 FROM Form_SH7")
                colName.Add("SH22N5")
                tblName.Add("SELECT Form_SH7.Notes FROM Form_SH7")
                colName.Add("SH22N9")

                tblName.Add("SELECT * FROM " & TBL_FORM5 & " WHERE ParentForm=" & ID_tbl2)
                colName.Add(TBL_FORM5)

                cmd.CommandType = CommandType.Text
                ds = com.GetDataset(cmd, tblName, colName)

            End If
        Catch ex As Exception
            Throw

        Finally
            com.Close()
            cmd = Nothing
            com = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Reports whether the parent table holds any row at all; the count has no WHERE clause.
    ''' </summary>
    Public Function CheckRecordExist(ByVal FYear As Integer) As Boolean
        Dim cmd As OleDbCommand
        Dim com As ConClass
        Dim i As Integer
        com = New ConClass(strCompConnectionstring)
        ' i is an Integer, so False is stored as 0 and True as -1. On return, any non-zero value
        ' converts back to True; a count of 3, for example, stores -1 and returns True.
        i = False
        Try
            ' When the connection cannot be opened, i stays 0 and the method returns False.
            If Not (com.Open()) Then
            Else
                cmd = New OleDbCommand()
                cmd.CommandText = "Select Count(*) from " & TBL_FORM5_2 & ""
                If (CInt(com.ExecuteScalar(cmd)) > 0) Then
                    i = True
                End If
            End If
        Catch ex As Exception
            Throw

        Finally
            com.Close()
            cmd = Nothing
            com = Nothing
        End Try
        Return i
    End Function
    ''' <summary>
    ''' Removes one parent record and its detail rows in a single transaction. The detail rows go
    ''' first, then the parent row with the given ID.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim cmd As OleDbCommand
        Dim com As ConClass
        com = New ConClass(strCompConnectionstring)
        Dim retVal As Boolean = False
        Try
            gwebexception = webexception
            If com.Open() Then

                If com.BeginTransaction() Then
                    cmd = New OleDbCommand()
                    cmd.CommandType = CommandType.Text

                    cmd.CommandText = "Delete from " & TBL_FORM5 & " where ParentForm=" & id
                    ' The parent delete runs once the detail delete has run, including when the
                    ' parent has no detail rows to remove.
                    If com.ExecuteNonQuery(cmd) >= 0 Then

                        cmd.CommandType = CommandType.Text
                        ' The same command object is reused, with only its text replaced before
                        ' the second statement.
                        cmd.CommandText = "Delete from " & TBL_FORM5_2 & " where ID=" & id
                        If com.ExecuteNonQuery(cmd) > 0 Then
                            gwebexception.Message = RECORD_DELETED
                        Else
                            gwebexception.Message = RECORD_DELETED_FAILED
                        End If
                    End If
                Else
                    gwebexception.Message = RECORD_DELETED_FAILED
                End If
            End If
        Catch ex As Exception
            gwebexception.Message = RECORD_DELETED_FAILED
        Finally
            ' Both deletes are kept only when the final message is RECORD_DELETED; every other
            ' outcome rolls back.
            If gwebexception.Message = RECORD_DELETED Then
                retVal = com.Commit()
            Else
                retVal = False
                com.RollBack()
            End If

            com.Close()
            cmd = Nothing
            com = Nothing
        End Try
        ' retVal is True only when both deletes were committed; the message on webexception
        ' also carries the result.
        Return retVal
    End Function
End Class
