Imports System.Data
Imports System.Data.OleDb
Imports W23ACEntity
Imports BrasatiaException

''' <summary>
''' Each instance targets one company's Access database, and every public method builds its own
''' ConClass from the stored connection string, works, and closes it in a Finally block. No
''' connection is held between calls, so the methods can be called in any order.
''' </summary>
Public Class FormGNL2_DALC
    Implements IDisposable

    ''' <summary>
    ''' Holds the database file name built in the constructor from the company prefix, the
    ''' company ID and the extension, and every method passes it to a new ConClass. For CompID 7
    ''' it is DBComp &amp; "7" &amp; DataBaseExtension, the same name handed to
    ''' CreateAccessConnection.
    ''' </summary>
    Private CompConnStr As String
    ''' <summary>
    ''' Set from the caller's argument in Insert and DeleteRec. Its Message carries "Commit" or
    ''' "RollBack" between the steps, and the Finally block reads it to decide whether the
    ''' transaction is committed.
    ''' </summary>
    Private webexception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Guards the dispose logic; nothing is released here because connections only live inside
    ''' each method.
    ''' </summary>
    Private disposed As Boolean = False

    ''' <summary>
    ''' Calls CreateAccessConnection with the database path, root, password and company file
    ''' name, then keeps that same file name for later connections.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)

        Dim IsCreated As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, W23Common.DBRoot, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & DataBaseExtension)
        CompConnStr = DatabaseSetup.DBComp & CompID & DataBaseExtension
    End Sub

#Region " IDisposable Support "

    ''' <summary>
    ''' Follows the standard dispose pattern, and the flag is set on every call, so repeated
    ''' calls have no further effect.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then

        End If
        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>
    ''' Saves one header, the first item of alist_FormGNL2_2, and its rows from alist_FormGNL2
    ''' in a single transaction. The returned ID is set as soon as the header step succeeds, so
    ''' callers must read webexception.Message, not the ID, to know whether the save was
    ''' committed.
    ''' </summary>
    Public Function Insert(ByVal alist_FormGNL2 As System.Collections.ArrayList, ByVal alist_FormGNL2_2 As System.Collections.ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim Con As New ConClass(CompConnStr)
        Dim objFormGNL2 As FormGNL2
        Dim objFormGNL2_2 As FormGNL2_2
        Dim IniComm As System.Data.OleDb.OleDbCommand
        Dim ID_tbl2 As Integer
        Dim TransactionID As Boolean = True
        Try
            Me.webexception = webexception
            Me.webexception.Message = "RollBack"
            If Con.Open Then
                If Con.BeginTransaction Then

                    ' Binds the caller's object to the field, so every Message written below
                    ' is seen by the caller through the same reference.
                    Me.webexception = webexception

                    ' Walks the row list once, in whichever branch runs, after the header step
                    ' has succeeded.
                    Dim EnumDir As IEnumerator = alist_FormGNL2.GetEnumerator
                    Dim Incr As Integer = 1
                    ' Only the first element is read. An empty list throws here, and the Catch
                    ' turns that into a rollback.
                    objFormGNL2_2 = alist_FormGNL2_2(0) 'Insert or update record
                    ' An ID of 0 marks a new header, which is inserted and then has its
                    ' generated key fetched. A nonzero ID means the header already exists and
                    ' is updated in place.
                    If objFormGNL2_2.ID = 0 Then 'Insert Record
                        IniComm = New System.Data.OleDb.OleDbCommand
                        If DatabaseSetup.GetInsertQuery(objFormGNL2_2, IniComm, "Tbl_FormGNL2_2") Then
                            If Con.ExecuteNonQuery(IniComm) > 0 Then
                                'check whether data is inserted or not in tbl
                                ID_tbl2 = DatabaseSetup.GetNewInsertedID(Con, "Tbl_FormGNL2_2")
                                ' Rows are written only when a positive header ID came back,
                                ' because each row is tied to the header through FlagN1.
                                If ID_tbl2 > 0 Then
                                    Me.webexception.Message = "Commit"
                                    'While loop to Insert, Update
                                    While EnumDir.MoveNext
                                        objFormGNL2 = CType(EnumDir.Current, FormGNL2)
                                        ' Each row follows the same rule as the header: ID 0
                                        ' is inserted, anything else is updated.
                                        If objFormGNL2.ID = 0 Then  'Insert Record
                                            IniComm = New System.Data.OleDb.OleDbCommand
                                            objFormGNL2.FlagN1 = ID_tbl2
                                            ' If the insert query cannot be built, the loop is
                                            ' left at once. If it runs but affects no rows, the
                                            ' check after this block leaves the loop.
                                            If DatabaseSetup.GetInsertQuery(objFormGNL2, IniComm, "Tbl_FormGNL2") Then
                                                If Con.ExecuteNonQuery(IniComm) > 0 Then
                                                    Me.webexception.Message = "Commit"
                                                Else
                                                    Me.webexception.Message = "RollBack"
                                                End If
                                            Else
                                                Me.webexception.Message = "RollBack"
                                                Exit While
                                            End If
                                        Else 'Update Record
                                            IniComm = New System.Data.OleDb.OleDbCommand
                                            objFormGNL2.FlagN1 = ID_tbl2
                                            If DatabaseSetup.GetUpdateQuery(objFormGNL2, IniComm, "Tbl_FormGNL2") Then
                                                If Con.ExecuteNonQuery(IniComm) > 0 Then
                                                    Me.webexception.Message = "Commit"
                                                Else
                                                    Me.webexception.Message = "RollBack"
                                                    Exit While
                                                End If
                                            End If
                                        End If
                                        ' The Then branch is empty on purpose: the loop
                                        ' continues while Message is not "RollBack" and stops
                                        ' at the first failed row. With three rows where the
                                        ' second insert affects 0 rows, the third is never
                                        ' sent, and Finally rolls back everything, including
                                        ' the header.
                                        If Me.webexception.Message <> "RollBack" Then
                                        Else
                                            Exit While
                                        End If
                                    End While
                                End If
                            Else
                                Me.webexception.Message = "RollBack"
                            End If
                        Else
                            Me.webexception.Message = "RollBack"
                        End If
                    Else 'update record
                        ' On the update path the header keeps its own ID, which becomes
                        ' ID_tbl2 only after the update changed a row.
                        IniComm = New System.Data.OleDb.OleDbCommand
                        If DatabaseSetup.GetUpdateQuery(objFormGNL2_2, IniComm, "Tbl_FormGNL2_2") Then
                            If Con.ExecuteNonQuery(IniComm) > 0 Then
                                ID_tbl2 = objFormGNL2_2.ID
                                If ID_tbl2 > 0 Then
                                    Me.webexception.Message = "Commit"
                                    'While loop to Insert, Update
                                    While EnumDir.MoveNext
                                        objFormGNL2 = CType(EnumDir.Current, FormGNL2)
                                        If objFormGNL2.ID = 0 Then  'Insert Record
                                            IniComm = New System.Data.OleDb.OleDbCommand
                                            objFormGNL2.FlagN1 = ID_tbl2
                                            If DatabaseSetup.GetInsertQuery(objFormGNL2, IniComm, "Tbl_FormGNL2") Then
                                                If Con.ExecuteNonQuery(IniComm) > 0 Then
                                                    Me.webexception.Message = "Commit"
                                                Else
                                                    Me.webexception.Message = "RollBack"
                                                End If
                                            Else
                                                Me.webexception.Message = "RollBack"
                                                Exit While
                                            End If
                                        Else 'Update Record
                                            IniComm = New System.Data.OleDb.OleDbCommand
                                            objFormGNL2.FlagN1 = ID_tbl2
                                            If DatabaseSetup.GetUpdateQuery(objFormGNL2, IniComm, "Tbl_FormGNL2") Then
                                                If Con.ExecuteNonQuery(IniComm) > 0 Then
                                                    Me.webexception.Message = "Commit"
                                                Else
                                                    Me.webexception.Message = "RollBack"
                                                    Exit While
                                                End If
                                            End If
                                        End If
                                        If Me.webexception.Message <> "RollBack" Then
                                        Else
                                            Exit While
                                        End If
                                    End While
                                End If

                            Else
                                Me.webexception.Message = "RollBack"
                            End If
                        Else
                            Me.webexception.Message = "RollBack"
                        End If

                    End If
                Else
                    ' Failing to begin a transaction is marked as a rollback, so Finally never
                    ' commits in that case.
                    Me.webexception.Message = "RollBack"
                End If
            End If
        Catch ex As Exception
            ' Any exception ends in a rollback. This includes an item that cannot be cast to
            ' FormGNL2, a failed query call and the empty header list.
            Me.webexception.Message = "RollBack"
        Finally
            ' This is the single decision point: only the exact string "Commit" commits, and
            ' any other value rolls back. The connection is closed either way.
            If Me.webexception.Message = "Commit" Then
                Dim Res As Boolean = Con.Commit()
            Else
                Dim Res As Boolean = Con.RollBack()
                TransactionID = False
            End If
            Dim res1 As Boolean = Con.Close()
            Con = Nothing
        End Try
        ' Returns 0 when the header insert produced no ID or failed before one was read.
        Return ID_tbl2
    End Function

    ''' <summary>
    ''' Returns the header rows whose A6 equals FYear and whose A7 equals Formtype. The filter
    ''' and table name go to GetDataSet as index-aligned lists, with CommandType.TableDirect.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer, ByVal Formtype As String) As System.Data.DataSet
        Dim Con As New ConClass(CompConnStr)
        Dim ds As System.Data.DataSet = New DataSet
        Dim alWhere As New ArrayList
        Dim alTable As New ArrayList
        Dim IniComm As System.Data.OleDb.OleDbCommand
        Try
            If Con.Open Then
                IniComm = New System.Data.OleDb.OleDbCommand
                ' Single quotes in Formtype are doubled, so A'B becomes A''B and the SQL
                ' literal stays closed. FYear is an Integer, so it is concatenated without
                ' quotes.
                alWhere.Add("Tbl_FormGNL2_2.A6 = " & FYear & " AND Tbl_FormGNL2_2.A7 = '" & Replace(Formtype, "'", "''") & "'")
                alTable.Add("Tbl_FormGNL2_2")

                IniComm.CommandType = CommandType.TableDirect
                ' If the connection does not open or an error is thrown, the caller still
                ' receives the empty DataSet created above, because the Catch keeps no error.
                ds = Con.GetDataSet(IniComm, alWhere, alTable)
            End If
        Catch ex As Exception
        Finally
            Dim Isclosed = Con.Close()
            IniComm = Nothing
            Con = Nothing
        End Try
        Return ds
    End Function

    Public Function GetDataFormGNL2(ByVal _frmType As String, ByVal ID_tbl2 As Integer) As DataSet
        Dim Con As New ConClass(CompConnStr)
        Dim ds As DataSet = New DataSet
        Dim alWhere As New ArrayList
        Dim alTable As New ArrayList
        Dim IniComm As System.Data.OleDb.OleDbCommand
        'ID = N1
        Try
            If Con.Open Then
                IniComm = New System.Data.OleDb.OleDbCommand
                ' Only ID_tbl2 filters here: it selects the rows whose N1 holds the header ID,
                ' the same link DeleteRec removes by.
                alWhere.Add("Tbl_FormGNL2.N1 = " & ID_tbl2)
                alTable.Add("Tbl_FormGNL2")

                IniComm.CommandType = CommandType.TableDirect
                ' As in GetData, failures return an empty DataSet rather than raising an
                ' error.
                ds = Con.GetDataSet(IniComm, alWhere, alTable)
            End If
        Catch ex As Exception

        Finally
            Con.Close()
            IniComm = Nothing
            Con = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Builds eight entries for GetDataSet, each column or condition added together with its
    ''' table name, so alWhere and alTable stay index-aligned. Keep that pairing and order when
    ''' adding or removing an entry.
    ''' </summary>
    Public Function GetData_FormGNL2_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer) As DataSet
        Dim Con As New ConClass(CompConnStr)
        Dim ds As DataSet = New DataSet
        Dim alWhere As New ArrayList
        Dim alTable As New ArrayList
        Dim IniComm As System.Data.OleDb.OleDbCommand
        Try
            If Con.Open Then
                IniComm = New System.Data.OleDb.OleDbCommand
                alWhere.Add("Tbl_FormGNL2_2.A4")
                alTable.Add("Tbl_FormGNL2_2")

                alWhere.Add("Tbl_FormGNL2_2.A5")
                alTable.Add("Tbl_FormGNL2_2")

                alWhere.Add("Tbl_FormGNL2_2.A1")
                alTable.Add("Tbl_FormGNL2_2")

                alWhere.Add("Tbl_FormGNL2_2.A2")
                alTable.Add("Tbl_FormGNL2_2")

                alWhere.Add("Tbl_FormGNL2_2.A3")
                alTable.Add("Tbl_FormGNL2_2")

                alWhere.Add("Tbl_FormGNL2_2.A6")
                alTable.Add("Tbl_FormGNL2_2")

                ' This is the only entry carrying a condition, and it limits the Tbl_FormGNL2
                ' rows to those of one header. The other entries are bare column names.
                alWhere.Add("Tbl_FormGNL2.N1 = " & ID_tbl2)
                alTable.Add("Tbl_FormGNL2")

                alWhere.Add("Tbl_FormGNL2.Date6")
                alTable.Add("Tbl_FormGNL2")

                IniComm.CommandType = CommandType.TableDirect
                ' How the paired lists are combined into a query is decided by GetDataSet. An
                ' empty DataSet comes back on failure.
                ds = Con.GetDataSet(IniComm, alWhere, alTable)
            End If
        Catch ex As Exception
        Finally
            Con.Close()
            IniComm = Nothing
            Con = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Reports whether any header exists for the year and form type by running a direct COUNT
    ''' with the same filter and quoting as GetData.
    ''' </summary>
    Public Function CheckRecordExist(ByVal FYear As Integer, ByVal Formtype As String) As Boolean
        Dim Con As New ConClass(CompConnStr)
        Dim RecExist As Boolean = False
        Dim IniComm As System.Data.OleDb.OleDbCommand
        Try
            If Con.Open Then
                IniComm = New System.Data.OleDb.OleDbCommand
                IniComm.CommandText = "SELECT COUNT(ID) FROM [Tbl_FormGNL2_2] WHERE Tbl_FormGNL2_2.A6 = " & FYear & " AND Tbl_FormGNL2_2.A7 = '" & Replace(Formtype, "'", "''") & "'"
                ' The scalar count is converted with CInt. Zero, a failed open, or any
                ' exception all leave RecExist False.
                If CInt(Con.ExecuteScalar(IniComm)) > 0 Then
                    RecExist = True
                End If
            End If
        Catch ex As Exception
        Finally
            Dim IsClosed = Con.Close()
            IniComm = Nothing
            Con = Nothing
        End Try
        Return RecExist
    End Function

    ''' <summary>
    ''' Reads Tbl_Director through GetDataSet with the single entry FlgSch and takes no
    ''' parameters. On failure it returns an empty DataSet.
    ''' </summary>
    Public Function GetDataDirector() As System.Data.DataSet
        Dim Con As New ConClass(CompConnStr)
        Dim ds As System.Data.DataSet = New DataSet
        Dim alWhere As New ArrayList
        Dim alTable As New ArrayList
        Dim IniComm As System.Data.OleDb.OleDbCommand
        Try
            If Con.Open Then
                IniComm = New System.Data.OleDb.OleDbCommand
                alWhere.Add("FlgSch")
                alTable.Add("Tbl_Director")

                IniComm.CommandType = CommandType.TableDirect
                ds = Con.GetDataSet(IniComm, alWhere, alTable)
            End If
        Catch ex As Exception
        Finally
            Dim Isclosed = Con.Close()
            IniComm = Nothing
            Con = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Deletes a header by ID and then its rows whose N1 equals that ID, in one transaction. It
    ''' returns True only when the work was committed.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim Con As New ConClass(CompConnStr)
        Dim CheckTrans As Boolean = True
        Dim IniComm As System.Data.OleDb.OleDbCommand
        Try
            ' The field is bound before opening, so the Catch and Finally blocks can always
            ' write and read Message.
            Me.webexception = webexception
            If Con.Open Then
                If Con.BeginTransaction Then
                    IniComm = New System.Data.OleDb.OleDbCommand
                    IniComm.CommandType = CommandType.Text
                    IniComm.CommandText = "DELETE * FROM Tbl_FormGNL2_2 WHERE ID = " & id
                    ' Rows are deleted only after the header delete removed a row, so the two
                    ' deletes stay ordered within the same transaction.
                    If Con.ExecuteNonQuery(IniComm) > 0 Then
                        IniComm.CommandType = CommandType.Text
                        IniComm.CommandText = "DELETE * FROM Tbl_FormGNL2 WHERE N1 = " & id
                        ' A header with no rows gives 0 affected rows, and the header delete
                        ' is still committed.
                        If Con.ExecuteNonQuery(IniComm) >= 0 Then
                            'Commit
                            Me.webexception.Message = "Commit"
                        Else
                            Me.webexception.Message = "RollBack"
                        End If
                    End If
                Else
                    Me.webexception.Message = "RollBack"
                End If
            End If
        Catch ex As Exception
            Me.webexception.Message = "RollBack"
        Finally
            ' Commits only on "Commit". Any other outcome rolls back and sets the return value
            ' to False.
            If Me.webexception.Message = "Commit" Then
                Dim Isclosed = Con.Commit()
            Else
                CheckTrans = False
                Dim IsClosed = Con.RollBack()
            End If
            ' Closes the connection after commit or rollback, on every path.
            Con.Close()
            IniComm = Nothing
            Con = Nothing
        End Try
        Return CheckTrans
    End Function

End Class
