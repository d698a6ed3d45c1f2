Imports System.Data.OleDb

''' <summary>
''' Saves, reads, counts and deletes rows of two register tables (TAB_NAME_M4 and TAB_NAME_M42)
''' in one company's database. Every public method opens its own ConClass and closes it before
''' returning.
''' </summary>
Public Class MBP_4_DALC
    Implements IDisposable
    ''' <summary>
    ''' Holds the per-company database name built in the constructor; every method constructs a
    ''' fresh ConClass from it.
    ''' </summary>
    Private ConnectionString As String
    ''' <summary>
    ''' Set from the caller's argument at the start of Insert and DeleteRec; its Message value
    ''' decides commit or rollback in their Finally blocks.
    ''' </summary>
    Private m_Exception As BrasatiaException.BrasatiaException
    Private disposed As Boolean
    ''' <summary>
    ''' Builds the company database name from DBComp, the company id and DBExt, e.g. id 12 gives
    ''' DBComp &amp; "12" &amp; DBExt. It passes that name, DBPath and the passwords to
    ''' ConClass.CreateAccessConnection before any method runs.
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
        ' Nothing is released here because no connection is held between calls; the flag only
        ' records that Dispose ran.
        disposed = True
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Saves both lists in one transaction, first into TAB_NAME_M4 and then into TAB_NAME_M42.
    ''' Entities whose Id equals status.initial_Value are inserted and the rest are updated.
    ''' Returns status.SUCCESS_VALUE after a commit or status.FAIL_VALUE after a rollback.
    ''' </summary>
    Public Function Insert(ByVal alist_From_MBP_4 As ArrayList, ByVal alist_From_MBP_42 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim insertid As Integer
        Dim cmdInsert As OleDbCommand
        ' A new ConClass per call owns the connection and the transaction; the Finally block
        ' closes it on every path, including after an exception.
        Dim ConClass As New ConClass(ConnectionString)
        Try
            Me.m_Exception = webexception
            If ConClass.Open() Then

                If ConClass.BeginTransaction() Then

                    Dim objMBP_4 As W23ACEntity.RegisterMBP_4
                    Dim objMBP_42 As W23ACEntity.RegisterMBP_42

                    '================For MBP_4
                    For Each objMBP_4 In alist_From_MBP_4

                        ' An Id still at status.initial_Value marks an entity not yet stored,
                        ' so it gets an INSERT; any other Id is treated as an existing row and
                        ' gets an UPDATE.
                        If objMBP_4.Id = status.initial_Value Then

                            cmdInsert = New OleDbCommand()
                            ' DatabaseSetup fills the command from the entity for the named
                            ' table; a False return means no command could be built.
                            If DatabaseSetup.GetInsertQuery(objMBP_4, cmdInsert, RegisterMBP_4.TAB_NAME_M4) Then

                                ' A row count not above status.initial_Value counts as a
                                ' failed write and stops this list.
                                If ConClass.ExecuteNonQuery(cmdInsert) > status.initial_Value Then
                                    Me.m_Exception.Message = status.SUCCESS
                                Else
                                    Me.m_Exception.Message = status.FAIL
                                    Exit For
                                End If
                            Else
                                ' There is no Exit For here; the FAIL check after the If/Else
                                ' ends the loop instead.
                                Me.m_Exception.Message = status.FAIL
                            End If
                        Else
                            cmdInsert = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(objMBP_4, cmdInsert, RegisterMBP_4.TAB_NAME_M4) Then

                                If ConClass.ExecuteNonQuery(cmdInsert) > status.initial_Value Then
                                    Me.m_Exception.Message = status.SUCCESS
                                Else
                                    Me.m_Exception.Message = status.FAIL
                                    Exit For
                                End If
                            Else
                                Me.m_Exception.Message = status.FAIL
                                Exit For

                            End If
                        End If

                        ' Catches the failure paths that did not exit on their own, such as an
                        ' insert whose query could not be built.
                        If Me.m_Exception.Message = status.FAIL Then
                            Exit For
                        End If

                    Next

                    '=======================for MBP_4_2
                    For Each objMBP_42 In alist_From_MBP_42

                        ' This loop is reached even when the first loop ended on FAIL, and
                        ' then ends before writing anything, so Message stays at FAIL.
                        If alist_From_MBP_4.Count > 0 AndAlso Me.m_Exception.Message = status.FAIL Then Exit For
                        If objMBP_42.Id = status.initial_Value Then


                            cmdInsert = New OleDbCommand()
                            ' Same insert-or-update rule as above, against TAB_NAME_M42 with
                            ' the RegisterMBP_42 entity.
                            If DatabaseSetup.GetInsertQuery(objMBP_42, cmdInsert, RegisterMBP_42.TAB_NAME_M42) Then

                                If ConClass.ExecuteNonQuery(cmdInsert) > status.initial_Value Then
                                    Me.m_Exception.Message = status.SUCCESS
                                Else
                                    Me.m_Exception.Message = status.FAIL
                                    Exit For
                                End If
                            Else
                                Me.m_Exception.Message = status.FAIL
                            End If
                        Else
                            cmdInsert = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(objMBP_42, cmdInsert, RegisterMBP_42.TAB_NAME_M42) Then

                                If ConClass.ExecuteNonQuery(cmdInsert) > status.initial_Value Then
                                    Me.m_Exception.Message = status.SUCCESS
                                Else
                                    Me.m_Exception.Message = status.FAIL
                                    Exit For
                                End If
                            Else
                                Me.m_Exception.Message = status.FAIL
                                Exit For

                            End If
                        End If

                        If Me.m_Exception.Message = status.FAIL Then
                            Exit For
                        End If

                    Next
                End If
            End If

        Catch ex As Exception
            ' Any exception from the loops or from DatabaseSetup marks the batch as failed, so
            ' the Finally block rolls back.
            Me.m_Exception.Message = status.FAIL
        Finally
            ' Commit happens only when Message reads SUCCESS at this point. If Open or
            ' BeginTransaction returned False, or both lists are empty, the loops set nothing
            ' and Message keeps the value it had on entry.
            If Me.m_Exception.Message = status.SUCCESS Then
                ConClass.Commit()
                insertid = status.SUCCESS_VALUE
            Else
                ConClass.RollBack()
                insertid = status.FAIL_VALUE
            End If
            ConClass.Close()
            ConClass = Nothing
        End Try
        Return insertid

    End Function


    ''' <summary>
    ''' Returns the row count of TransactionMBP4.TABLE_NAME_TRANSACTIONMBP4. It returns
    ''' status.FAIL_VALUE when the connection cannot be opened or the query throws, since the
    ''' Catch is empty.
    ''' </summary>
    Public Function CheckRecordExistNew() As Integer

        Dim checkrecordnew As Integer = status.FAIL_VALUE
        Dim cmd As OleDbCommand
        Dim ConC As New ConClass(ConnectionString)
        Try
            If ConC.Open() Then

                cmd = New OleDbCommand
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "select count(*) from " & TransactionMBP4.TABLE_NAME_TRANSACTIONMBP4
                checkrecordnew = CInt(ConC.ExecuteScalar(cmd))

            End If

        Catch ex As Exception

        Finally
            ConC.Close()
            cmd = Nothing
            ConC = Nothing
        End Try
        Return checkrecordnew
    End Function
    ''' <summary>
    ''' Deletes the rows in both register tables whose COMP_ID column equals id, inside one
    ''' transaction.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim Concls As New ConClass(ConnectionString)
        Dim cmd As OleDbCommand
        Dim result As Boolean = status.FAIL_VALUE
        Try
            Me.m_Exception = webexception
            If Concls.Open() Then

                If Concls.BeginTransaction() Then
                    cmd = New OleDbCommand
                    cmd.CommandType = CommandType.Text
                    ' id is an Integer, so concatenating it puts only digits, and possibly a
                    ' minus sign, into the SQL text.
                    cmd.CommandText = "delete from " & RegisterMBP_4.TAB_NAME_M4 & " where " & RegisterMBP_4.COMP_ID_M4 & "=" & id
                    ' The row counts of both deletes are added. The transaction commits when
                    ' either delete removes at least one row.
                    Dim deleted As Integer = Concls.ExecuteNonQuery(cmd)
                    cmd.CommandText = "delete from " & RegisterMBP_42.TAB_NAME_M42 & " where " & RegisterMBP_42.COMP_ID_M42 & "=" & id

                    If deleted + Concls.ExecuteNonQuery(cmd) > status.initial_Value Then
                        Me.m_Exception.Message = status.SUCCESS
                    Else
                        Me.m_Exception.Message = status.FAIL
                    End If

                End If
            End If
        Catch ex As Exception
            Me.m_Exception.Message = status.FAIL
        Finally
            ' If Open or BeginTransaction failed, Message was never set in this call, and the
            ' branch taken depends on the caller's value.
            If Me.m_Exception.Message = status.SUCCESS Then
                Concls.Commit()
                result = status.SUCCESS_VALUE
            Else
                Concls.RollBack()
            End If
            Concls.Close()
            cmd = Nothing
            Concls = Nothing
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Deletes the rows of TAB_NAME_M4 (or of the table named) with the given Ids (the rows taken out of the register's grid).
    ''' </summary>
    Public Function DeleteIds(ByVal ids As List(Of Long), Optional ByVal table As String = Nothing) As Boolean
        Dim ConC As New ConClass(ConnectionString)
        Try
            If Not ConC.Open() Then Return False
            For Each id As Long In ids
                Dim cmd As New OleDbCommand
                cmd.CommandText = "delete from " & If(table, RegisterMBP_4.TAB_NAME_M4) & " where Id = ?"
                cmd.Parameters.AddWithValue("?", id)
                ConC.ExecuteNonQuery(cmd)
            Next
            Return True
        Finally
            ConC.Close()
        End Try
    End Function
    ''' <summary>
    ''' Loads both register tables into one DataSet, one query per table, with each table named
    ''' after its source table.
    ''' </summary>
    Public Function GetData(ByVal DateFrom As Integer, ByVal DateTO As Integer) As DataSet
        Dim ConC As New ConClass(ConnectionString)
        Dim cmd As New OleDbCommand
        Dim ds As New DataSet
        Dim alist_cmds As New ArrayList
        Dim alist_tabs As New ArrayList
        Try

            If ConC.Open() Then

                cmd = New OleDbCommand
                Dim strReg_Mbp_4 As String
                strReg_Mbp_4 = "select * from " & RegisterMBP_4.TAB_NAME_M4

                ' The filter applies only when both bounds are positive. For example, 3 and 8
                ' add "where <COMP_ID_M4> between 3 and 8", which includes both ends, while 0
                ' for either bound loads every row.
                If DateFrom > 0 And DateTO > 0 Then
                    strReg_Mbp_4 = strReg_Mbp_4 & " where " & RegisterMBP_4.COMP_ID_M4 & " between " & DateFrom & " and " & DateTO
                End If
                alist_cmds.Add(strReg_Mbp_4)
                alist_tabs.Add(RegisterMBP_4.TAB_NAME_M4)

                Dim strReg_Mbp_4v2 As String
                strReg_Mbp_4v2 = "select * from " & RegisterMBP_42.TAB_NAME_M42

                ' The same bounds are applied to the second table, so both results cover the
                ' same range.
                If DateFrom > 0 And DateTO > 0 Then
                    strReg_Mbp_4v2 = strReg_Mbp_4v2 & " where " & RegisterMBP_42.COMP_ID_M42 & " between " & DateFrom & " and " & DateTO
                End If
                alist_cmds.Add(strReg_Mbp_4v2)
                alist_tabs.Add(RegisterMBP_42.TAB_NAME_M42)

                cmd.CommandType = CommandType.Text
                ' The query list and the table-name list are built in the same order, one name
                ' per query.
                ds = ConC.GetDataSet(cmd, alist_cmds, alist_tabs)

            End If
        Catch ex As Exception

        Finally
            ConC.Close()
            cmd = Nothing
            ConC = Nothing
        End Try
        ' If Open fails or an exception is raised before the assignment, the empty DataSet
        ' created at the start is returned.
        Return ds

    End Function


End Class
''' <summary>
''' Follows the same per-company pattern as MBP_4_DALC for the single RegMBP table, and adds a
''' batch delete by row Id.
''' </summary>
Public Class MBP_DALC
    Implements IDisposable
    Private ConnectionString As String
    Private m_Exception As BrasatiaException.BrasatiaException
    Private disposed As Boolean
    ''' <summary>
    ''' Same connection setup as MBP_4_DALC: the company database name is built and registered,
    ''' then kept for each ConClass.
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
        disposed = True
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Inserts or updates each RegMBP entity in one transaction, using the same Id rule as
    ''' MBP_4_DALC.Insert. The first failed row stops the loop with Message at FAIL, so the
    ''' Finally block also rolls back every earlier row.
    ''' </summary>
    Public Function Insert(ByVal alist_From_MBP As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim insertid As Integer
        Dim cmdInsert As OleDbCommand
        Dim ConClass As New ConClass(ConnectionString)
        Try
            Me.m_Exception = webexception
            If ConClass.Open() Then
                If ConClass.BeginTransaction() Then

                    Dim objMBP As W23ACEntity.RegMBP
                    '================For MBP_4
                    For Each objMBP In alist_From_MBP

                        If objMBP.Id = status.initial_Value Then

                            cmdInsert = New OleDbCommand()
                            If DatabaseSetup.GetInsertQuery(objMBP, cmdInsert, RegMBP.TABLE_NAME_REGMBP) Then

                                If ConClass.ExecuteNonQuery(cmdInsert) > status.initial_Value Then
                                    Me.m_Exception.Message = status.SUCCESS
                                Else
                                    Me.m_Exception.Message = status.FAIL
                                    Exit For
                                End If
                            Else
                                ' The FAIL check below the If/Else ends the loop.
                                Me.m_Exception.Message = status.FAIL
                            End If
                        Else
                            cmdInsert = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(objMBP, cmdInsert, RegMBP.TABLE_NAME_REGMBP) Then

                                If ConClass.ExecuteNonQuery(cmdInsert) > status.initial_Value Then
                                    Me.m_Exception.Message = status.SUCCESS
                                Else
                                    Me.m_Exception.Message = status.FAIL
                                    Exit For
                                End If
                            Else
                                Me.m_Exception.Message = status.FAIL
                                Exit For

                            End If
                        End If

                        If Me.m_Exception.Message = status.FAIL Then
                            Exit For
                        End If

                    Next


                End If
            End If

        Catch ex As Exception
            Me.m_Exception.Message = status.FAIL
        Finally
            ' With an empty list, or a failed Open or BeginTransaction, Message is never set
            ' in this call, so the outcome depends on the value passed in.
            If Me.m_Exception.Message = status.SUCCESS Then
                ConClass.Commit()
                insertid = status.SUCCESS_VALUE
            Else
                ConClass.RollBack()
                insertid = status.FAIL_VALUE
            End If
            ConClass.Close()
            ConClass = Nothing
        End Try
        Return insertid

    End Function
    ''' <summary>
    ''' Uses the same optional inclusive range filter as MBP_4_DALC.GetData, here on
    ''' COMPANY_ID_REGMBP, and loads a single table.
    ''' </summary>
    Public Function GetData(ByVal DateFrom As Integer, ByVal DateTO As Integer) As DataSet
        Dim ConC As New ConClass(ConnectionString)
        Dim cmd As New OleDbCommand
        Dim ds As New DataSet
        Dim alist_cmds As New ArrayList
        Dim alist_tabs As New ArrayList
        Try

            If ConC.Open() Then

                cmd = New OleDbCommand
                Dim strReg_Mbp As String
                strReg_Mbp = "select * from " & RegMBP.TABLE_NAME_REGMBP

                If DateFrom > 0 And DateTO > 0 Then
                    strReg_Mbp = strReg_Mbp & " where " & RegMBP.COMPANY_ID_REGMBP & " between " & DateFrom & " and " & DateTO
                End If
                alist_cmds.Add(strReg_Mbp)
                alist_tabs.Add("data")
                cmd.CommandType = CommandType.Text
                ds = ConC.GetDataSet(cmd, alist_cmds, alist_tabs)

            End If
        Catch ex As Exception

        Finally
            ConC.Close()
            cmd = Nothing
            ConC = Nothing
        End Try
        Return ds

    End Function
    ''' <summary>
    ''' Returns the row count of the RegMBP table, or status.FAIL_VALUE if the connection cannot
    ''' be opened or the count throws.
    ''' </summary>
    Public Function CheckRecordExistNew() As Integer

        Dim checkrecordnew As Integer = status.FAIL_VALUE
        Dim cmd As OleDbCommand
        Dim ConC As New ConClass(ConnectionString)
        Try
            If ConC.Open() Then

                cmd = New OleDbCommand
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "select count(*) from " & RegMBP.TABLE_NAME_REGMBP
                checkrecordnew = CInt(ConC.ExecuteScalar(cmd))

            End If

        Catch ex As Exception

        Finally
            ConC.Close()
            cmd = Nothing
            ConC = Nothing
        End Try
        Return checkrecordnew
    End Function
    ''' <summary>
    ''' Deletes every RegMBP row whose COMPANY_ID_REGMBP equals id in one transaction; if no
    ''' rows are deleted, Message is set to FAIL and the transaction rolls back.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim Concls As New ConClass(ConnectionString)
        Dim cmd As OleDbCommand
        Dim result As Boolean = status.FAIL_VALUE
        Try
            Me.m_Exception = webexception
            If Concls.Open() Then

                If Concls.BeginTransaction() Then
                    cmd = New OleDbCommand
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "delete from " & RegMBP.TABLE_NAME_REGMBP & " where " & RegMBP.COMPANY_ID_REGMBP & "=" & id

                    If Concls.ExecuteNonQuery(cmd) > status.initial_Value Then
                        Me.m_Exception.Message = status.SUCCESS
                    Else
                        Me.m_Exception.Message = status.FAIL
                    End If

                End If
            End If
        Catch ex As Exception
            Me.m_Exception.Message = status.FAIL
        Finally
            If Me.m_Exception.Message = status.SUCCESS Then
                Concls.Commit()
                result = status.SUCCESS_VALUE
            Else
                Concls.RollBack()
            End If
            Concls.Close()
            cmd = Nothing
            Concls = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Deletes the RegMBP rows whose ID_REGMBP values are in alistId, in one transaction that
    ''' reuses a single command.
    ''' </summary>
    Public Function DeleteRecEx(ByVal alistId As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim Concls As New ConClass(ConnectionString)
        Dim cmd As OleDbCommand
        Dim result As Boolean = status.FAIL_VALUE
        Dim i As Integer
        Try
            Me.m_Exception = webexception
            If Concls.Open() Then
                If Concls.BeginTransaction() Then
                    cmd = New OleDbCommand
                    cmd.CommandType = CommandType.Text
                    ' Runs once per list entry; an empty list skips the loop and leaves
                    ' Message as the caller passed it.
                    For i = status.initial_Value To alistId.Count - status.SUCCESS_VALUE
                        ' The ? is an OLE DB positional placeholder, so each id is sent as a
                        ' parameter rather than spliced into the SQL text.
                        cmd.CommandText = "delete from " & RegMBP.TABLE_NAME_REGMBP & " where " & RegMBP.ID_REGMBP & "=?"
                        ' Clearing first keeps exactly one parameter bound; without it, each
                        ' pass would add another value to a query that has one placeholder.
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("?", alistId.Item(i))
                        ' The first id that deletes no row sets FAIL and ends the loop, so
                        ' Finally rolls back the whole batch.
                        If Concls.ExecuteNonQuery(cmd) > status.initial_Value Then
                            Me.m_Exception.Message = status.SUCCESS
                        Else
                            Me.m_Exception.Message = status.FAIL
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Me.m_Exception.Message = status.FAIL
        Finally
            If Me.m_Exception.Message = status.SUCCESS Then
                Concls.Commit()
                result = status.SUCCESS_VALUE
            Else
                Concls.RollBack()
            End If
            Concls.Close()
            cmd = Nothing
            Concls = Nothing
        End Try
        Return result
    End Function


End Class
