Option Strict On
Imports W23ACEntity
Imports BrasatiaException
Imports System.Data.OleDb
''' <summary>
''' Reads and writes the deposits return in one company's Access file. Insert saves a master record,
''' its detail rows and its deposit amounts in one transaction, DeleteRec removes all three parts of
''' one return, and the Get methods return DataSets built by ConClass.GetDataSet. Every method opens
''' its own ConClass on connStr and closes it before returning, so an instance holds no open
''' connection between calls.
''' </summary>
Public Class Form_DPT3_DALC
    Implements IDisposable

#Region "Comman Code"
    ''' <summary>
    ''' Holds only the database file name built in the constructor, not a full connection string;
    ''' every method hands it to New ConClass.
    ''' </summary>
    Private connStr As String 'Private variable for connection string
    ''' <summary>
    ''' Set from the caller's argument at the start of Insert and DeleteRec; its Message is both the
    ''' outcome reported back and the value the Finally blocks read to choose between commit and
    ''' rollback.
    ''' </summary>
    Dim webexception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Only records that Dispose has run; no connection is kept in a field, so there is nothing
    ''' here to release.
    ''' </summary>
    Private disposed As Boolean = False
    ''' <summary>
    ''' Calls ConClass.CreateAccessConnection for the company file, passing DatabaseSetup's path and
    ''' password and an empty second argument, then keeps the same file name in connStr. For CompID
    ''' 5, connStr becomes DatabaseSetup.DBComp followed by 5.mdb.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        Dim done As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        connStr = DatabaseSetup.DBComp & CompID & ".mdb"
    End Sub
    ''' <summary>
    ''' Both Dispose overloads end up only setting disposed, so calling Dispose twice does nothing
    ''' more.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not (disposed) Then
        End If
        disposed = True
    End Sub
    ''' <summary>
    ''' Routes to Dispose(True) and tells the garbage collector that no finalizer pass is needed.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Saves one deposits return in a single transaction. Each master is inserted when its Id is 0
    ''' and updated otherwise; its detail rows and deposit rows are then linked to that master's ID
    ''' and inserted or updated by the same rule. Returns the master ID on commit and 0 on rollback.
    ''' Only detail-row successes set MSG0017 and commit happens only when Message equals MSG0017,
    ''' so a call with no detail rows commits only if Message already held MSG0017.
    ''' </summary>
    Public Function Insert(ByVal alist_Master_Form_DPT3 As ArrayList, ByVal alist_From_DPT3 As ArrayList, ByVal alist_DepositAmount_Form_DPT3 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim con As ConClass
        con = New ConClass(connStr)
        Dim Mastaer_Form_DPT3 As New Master_Form_DPT3
        Dim DepositAmount_Form_DPT3 As New DepositAmount_Form_DPT3
        Dim cmd As OleDbCommand
        ' Holds the ID of the master being processed: the value from GetNewInsertedID after an
        ' insert, or the master's own Id after an update. With several masters in the list, the
        ' value returned belongs to the last one processed.
        Dim NewInsertedMasterID As Integer

        Try
            ' Keeps the caller's object, so every step below writes its outcome to the same
            ' Message field.
            Me.webexception = webexception
            If con.Open Then
                ' The single Case always matches, so the block runs whenever the connection
                ' opened.
                Select Case 1
                    Case 1
                        ' If the transaction cannot begin, nothing is written and the outcome
                        ' rests on whatever Message already held.
                        If con.BeginTransaction() Then

                            ' A master Id of 0 marks a new record; any other value is the key of
                            ' an existing row to update.
                            For Each Mastaer_Form_DPT3 In alist_Master_Form_DPT3
                                If Mastaer_Form_DPT3.Id = 0 Then
                                    cmd = New OleDb.OleDbCommand
                                    ' GetInsertQuery fills cmd for the named table from the entity
                                    ' and returns False when it cannot; a False result is treated
                                    ' like a failed statement.
                                    If DatabaseSetup.GetInsertQuery(Mastaer_Form_DPT3, cmd, DatabaseSetup.tblMaster_Form_3) = True Then
                                        'Execute Command for Insert Master Form DPT3
                                        Dim RetValue As Integer = con.ExecuteNonQuery(cmd)
                                        If RetValue > 0 Then
                                            ' Read on the same connection and transaction right
                                            ' after the insert, so the ID belongs to the master
                                            ' just written; the detail and deposit rows need it
                                            ' before they can be saved.
                                            NewInsertedMasterID = DatabaseSetup.GetNewInsertedID(con, DatabaseSetup.tblMaster_Form_3)
                                            'write loop for insert or update

                                            For Each Form_DPT3 As From_DPT3 In alist_From_DPT3
                                                ' Every detail row is re-pointed at the new master,
                                                ' whatever MasterId it carried in.
                                                Form_DPT3.MasterId = NewInsertedMasterID

                                                ' Detail rows follow the same rule as masters: ID 0
                                                ' inserts, any other value updates.
                                                If Form_DPT3.ID = 0 Then


                                                    cmd = New OleDb.OleDbCommand
                                                    If DatabaseSetup.GetInsertQuery(Form_DPT3, cmd, DatabaseSetup.tblFrom_DPT3) = True Then
                                                        'Execute Command for Insert From_DPT3
                                                        Dim RetValue2 As Integer = con.ExecuteNonQuery(cmd)
                                                        If RetValue2 > 0 Then
                                                            ' Success is written after each row, so after the
                                                            ' loop MSG0017 stands only if every row ran without
                                                            ' breaking out.
                                                            Me.webexception.Message = Messages.MSG0017
                                                        Else
                                                            Me.webexception.Message = Messages.MSG0008
                                                            ' Leaves only the detail loop; the check after the
                                                            ' loop carries the failure out of the master loop.
                                                            Exit For
                                                        End If
                                                    Else
                                                        Me.webexception.Message = Messages.MSG0008
                                                        Exit For
                                                    End If
                                                Else
                                                    cmd = New OleDb.OleDbCommand
                                                    If DatabaseSetup.GetUpdateQuery(Form_DPT3, cmd, DatabaseSetup.tblFrom_DPT3) = True Then
                                                        'Execute Command for Update From_DPT3
                                                        Dim RetValue2 As Integer = con.ExecuteNonQuery(cmd)
                                                        If RetValue2 > 0 Then
                                                            Me.webexception.Message = Messages.MSG0017
                                                        Else
                                                            Me.webexception.Message = Messages.MSG0008
                                                            Exit For
                                                        End If
                                                    Else
                                                        Me.webexception.Message = Messages.MSG0008
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                            ' A detail failure stops all further work for the
                                            ' batch: no deposit row of this master is written and
                                            ' the Finally block rolls back.
                                            If Me.webexception.Message = Messages.MSG0008 Then
                                                Exit For
                                            Else
                                                ' Deposit rows are saved only after every detail row
                                                ' of this master succeeded.
                                                For Each DepositAmount_Form_DPT3 In alist_DepositAmount_Form_DPT3
                                                    ' FlagN1 carries the master link for deposit rows,
                                                    ' the role MasterId plays for detail rows.
                                                    DepositAmount_Form_DPT3.FlagN1 = NewInsertedMasterID
                                                    If DepositAmount_Form_DPT3.Id = 0 Then
                                                        cmd = New OleDb.OleDbCommand
                                                        If DatabaseSetup.GetInsertQuery(DepositAmount_Form_DPT3, cmd, DatabaseSetup.tblDepositAmount_Form_3) = True Then
                                                            'Execute Command for Insert DepositAmount_Form_DPT3
                                                            Dim RetValue3 As Integer = con.ExecuteNonQuery(cmd)
                                                            ' A deposit success leaves Message as the detail
                                                            ' loop set it; only failures change it here.
                                                            If RetValue3 <> 0 Then
                                                            Else
                                                                Me.webexception.Message = Messages.MSG0008
                                                                ' Leaves the deposit loop with MSG0008 set; the
                                                                ' check after the loop carries it out of the master loop.
                                                                Exit For
                                                            End If
                                                        Else
                                                            Me.webexception.Message = Messages.MSG0008
                                                            Exit For
                                                        End If
                                                    Else
                                                        ' In the new-master path a deposit row with a
                                                        ' nonzero Id is updated; FlagN2 is not checked here,
                                                        ' unlike the update path below.
                                                        cmd = New OleDb.OleDbCommand
                                                        If DatabaseSetup.GetUpdateQuery(DepositAmount_Form_DPT3, cmd, DatabaseSetup.tblDepositAmount_Form_3) = True Then
                                                            'Execute Command for Update DepositAmount_Form_DPT3
                                                            Dim RetValue3 As Integer = con.ExecuteNonQuery(cmd)
                                                            If RetValue3 <> 0 Then
                                                            Else
                                                                Me.webexception.Message = Messages.MSG0008
                                                                Exit For
                                                            End If
                                                        Else
                                                            Me.webexception.Message = Messages.MSG0008
                                                            Exit For
                                                        End If
                                                    End If
                                                Next
                                                If Me.webexception.Message = Messages.MSG0008 Then Exit For
                                            End If
                                        End If
                                    End If
                                Else

                                    ' Update path for an existing master; its own Id, not a newly
                                    ' fetched one, becomes the link for the child rows.
                                    cmd = New OleDb.OleDbCommand
                                    If DatabaseSetup.GetUpdateQuery(Mastaer_Form_DPT3, cmd, DatabaseSetup.tblMaster_Form_3) = True Then
                                        'Execute Command for Update Master Form DPT3

                                        Dim RetValue As Integer = con.ExecuteNonQuery(cmd)
                                        If RetValue > 0 Then
                                            ' For a master with Id 12, the detail MasterId and
                                            ' deposit FlagN1 values below all become 12, and 12 is
                                            ' returned on commit.
                                            NewInsertedMasterID = CInt(Mastaer_Form_DPT3.Id)
                                            'write loop for insert or update


                                            For Each Form_DPT3 As From_DPT3 In alist_From_DPT3
                                                Form_DPT3.MasterId = NewInsertedMasterID

                                                If Form_DPT3.ID = 0 Then


                                                    cmd = New OleDb.OleDbCommand
                                                    If DatabaseSetup.GetInsertQuery(Form_DPT3, cmd, DatabaseSetup.tblFrom_DPT3) = True Then
                                                        'Execute Command for Insert From_DPT3
                                                        Dim RetValue2 As Integer = con.ExecuteNonQuery(cmd)
                                                        If RetValue2 > 0 Then
                                                            Me.webexception.Message = Messages.MSG0017
                                                        Else
                                                            Me.webexception.Message = Messages.MSG0008
                                                            Exit For
                                                        End If
                                                    Else
                                                        Me.webexception.Message = Messages.MSG0008
                                                        Exit For
                                                    End If
                                                Else
                                                    cmd = New OleDb.OleDbCommand
                                                    If DatabaseSetup.GetUpdateQuery(Form_DPT3, cmd, DatabaseSetup.tblFrom_DPT3) = True Then
                                                        'Execute Command for Update From_DPT3
                                                        Dim RetValue2 As Integer = con.ExecuteNonQuery(cmd)
                                                        If RetValue2 > 0 Then
                                                            Me.webexception.Message = Messages.MSG0017
                                                        Else
                                                            Me.webexception.Message = Messages.MSG0008
                                                            Exit For
                                                        End If
                                                    Else
                                                        Me.webexception.Message = Messages.MSG0008
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                            ' As above, a detail failure stops before any deposit
                                            ' row of this master is written.
                                            If Me.webexception.Message = Messages.MSG0008 Then
                                                Exit For
                                            Else
                                                ' Deposit rows in this path can also be deleted,
                                                ' which the new-master path never does.
                                                For Each DepositAmount_Form_DPT3 In alist_DepositAmount_Form_DPT3
                                                    DepositAmount_Form_DPT3.FlagN1 = NewInsertedMasterID
                                                    If DepositAmount_Form_DPT3.Id = 0 Then
                                                        cmd = New OleDb.OleDbCommand
                                                        If DatabaseSetup.GetInsertQuery(DepositAmount_Form_DPT3, cmd, DatabaseSetup.tblDepositAmount_Form_3) = True Then
                                                            'Execute Command for Insert DepositAmount_Form_DPT3
                                                            Dim RetValue3 As Integer = con.ExecuteNonQuery(cmd)
                                                            If RetValue3 <> 0 Then
                                                            Else
                                                                Me.webexception.Message = Messages.MSG0008
                                                                Exit For
                                                            End If
                                                        Else
                                                            Me.webexception.Message = Messages.MSG0008
                                                            Exit For
                                                        End If
                                                    Else
                                                        cmd = New OleDb.OleDbCommand
                                                        ' A saved deposit row marked with
                                                        ' Status.DeletedStatus is removed instead of
                                                        ' updated; a row with Id 0 is inserted even if so
                                                        ' marked, because the Id test comes first.
                                                        If DepositAmount_Form_DPT3.FlagN2 = Status.DeletedStatus Then
                                                            cmd.CommandType = CommandType.Text
                                                            ' Appends the row's Id as text to the delete
                                                            ' statement held in DatabaseSetup; for Id 8 the
                                                            ' statement ends with 8.
                                                            cmd.CommandText = DatabaseSetup.SqlQry_DeleteRow_DepositAmount_Form_3 & DepositAmount_Form_DPT3.Id
                                                            Dim RetValue3 As Integer = con.ExecuteNonQuery(cmd)
                                                            ' The delete must report at least one affected row,
                                                            ' or MSG0008 is set and the save is rolled back.
                                                            If RetValue3 <> 0 Then
                                                            Else
                                                                Me.webexception.Message = Messages.MSG0008
                                                                Exit For
                                                            End If
                                                        Else


                                                            ' Rows not marked deleted are updated through the
                                                            ' same query builder used elsewhere.
                                                            If DatabaseSetup.GetUpdateQuery(DepositAmount_Form_DPT3, cmd, DatabaseSetup.tblDepositAmount_Form_3) = True Then
                                                                'Execute Command for Update DepositAmount_Form_DPT3
                                                                Dim RetValue3 As Integer = con.ExecuteNonQuery(cmd)
                                                                If RetValue3 <> 0 Then
                                                                Else
                                                                    Me.webexception.Message = Messages.MSG0008
                                                                    Exit For
                                                                End If
                                                            Else
                                                                Me.webexception.Message = Messages.MSG0008
                                                                Exit For
                                                            End If
                                                        End If


                                                    End If
                                                Next
                                                If Me.webexception.Message = Messages.MSG0008 Then Exit For
                                            End If
                                        End If
                                    End If

                                End If
                            Next

                        End If
                End Select
            End If

        Catch ex As Exception
            ' Any exception, whether from a query builder or from a statement, turns the outcome
            ' into a rollback.
            Me.webexception.Message = Messages.MSG0008
        Finally
            ' Commit or rollback is chosen only from the final Message, not from the row counts
            ' seen along the way.
            If Me.webexception.Message = Messages.MSG0017 Then
                Dim iCommit As Boolean = con.Commit
                ' Returns the ID of the last master processed.
                Insert = NewInsertedMasterID
            Else
                Dim IsDone As Boolean = con.RollBack
                ' Zero tells the caller nothing was saved; a master ID fetched after an insert is
                ' discarded along with the rolled-back row.
                Insert = 0
            End If
            ' Closing runs after commit or rollback, on success and failure alike.
            Dim Isdone1 As Boolean = con.Close
            con = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills two lists and passes them to con.GetDataSet; they are added to in step, so position n
    ''' of selectClauses goes with position n of outputColumns, and new entries must be added in
    ''' pairs. Any error is swallowed and the DataSet, still empty, is returned.
    ''' </summary>
    Public Function GetDataDirector() As DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim con As ConClass
        con = New ConClass(connStr)
        Dim resultDataSet As DataSet = New DataSet
        Dim selectClauses As ArrayList = New ArrayList
        Dim outputColumns As ArrayList = New ArrayList
        Try
            If con.Open Then
                Select Case 1
                    Case 1
                        cmd = New OleDb.OleDbCommand
                        '-------- Select Id
                        selectClauses.Add(DatabaseSetup.tblCompMst)
                        outputColumns.Add(DatabaseSetup.CompID)
                        '-------- Select DIRECTOR NAME
                        selectClauses.Add(DatabaseSetup.tblm_Section_30A)
                        outputColumns.Add(DatabaseSetup.FldFrom3_ID)
                        cmd.CommandType = CommandType.Text
                        resultDataSet = con.GetDataSet(cmd, selectClauses, outputColumns)
                End Select
            End If

        Catch ex As Exception
        Finally
            ' Close is called whether or not Open succeeded, and cmd may still be Nothing at this
            ' point.
            con.Close()
            cmd = Nothing
            con = Nothing
        End Try
        Return resultDataSet

    End Function

    ''' <summary>
    ''' Loads one return by master ID: the master record, its detail rows and its deposit amounts,
    ''' each filtered by appending masterId to a where text from DatabaseSetup. For masterId 7 each
    ''' of the three texts ends in 7. Errors leave an empty DataSet.
    ''' </summary>
    Public Function GetFrom_DPT3(ByVal masterId As Integer) As DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim con As ConClass
        con = New ConClass(connStr)
        Dim resultDataSet As DataSet = New DataSet
        Dim selectClauses As ArrayList = New ArrayList
        Dim outputColumns As ArrayList = New ArrayList
        Try
            If con.Open Then
                cmd = New OleDb.OleDbCommand
                '-------- Select SrNo
                selectClauses.Add(DatabaseSetup.WhereForm3 & masterId)
                outputColumns.Add(DatabaseSetup.tblMaster_Form_3)
                '-------- Select Form DPT3
                selectClauses.Add(DatabaseSetup.WhereDPT2 & masterId)
                outputColumns.Add(DatabaseSetup.tblFrom_DPT3)
                '-------- Select DepositAmountForm_DPT3
                selectClauses.Add(DatabaseSetup.WhereDepositAmt3 & masterId)
                outputColumns.Add(DatabaseSetup.tblDepositAmount_Form_3)
                cmd.CommandType = CommandType.Text
                resultDataSet = con.GetDataSet(cmd, selectClauses, outputColumns)
            End If
        Catch ex As Exception
        Finally
            con.Close()
            cmd = Nothing
            con = Nothing
        End Try
        Return resultDataSet
    End Function
    ''' <summary>
    ''' Lists masters for one financial year by appending FYear to DatabaseSetup.WhereFormYear3.
    ''' Unlike the other readers, resultDataSet starts as Nothing, so a failed open or an exception
    ''' returns Nothing rather than an empty DataSet, and callers have to check for it.
    ''' </summary>
    Public Function GetMaster_Form_DPT3(ByVal FYear As Integer) As DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim con As ConClass
        con = New ConClass(connStr)
        Dim resultDataSet As DataSet
        Dim selectClauses As ArrayList = New ArrayList
        Dim outputColumns As ArrayList = New ArrayList
        Try
            If con.Open Then
                Select Case 1
                    Case 1
                        cmd = New OleDb.OleDbCommand
                        '-------- Select SrNo
                        selectClauses.Add(DatabaseSetup.WhereFormYear3 & FYear)
                        outputColumns.Add(DatabaseSetup.tblMaster_Form_3)
                        cmd.CommandType = CommandType.Text
                        resultDataSet = con.GetDataSet(cmd, selectClauses, outputColumns)
                End Select
            End If
        Catch ex As Exception
        Finally
            con.Close()
            cmd = Nothing
            con = Nothing
        End Try
        Return resultDataSet
    End Function
    ''' <summary>
    ''' Builds one DataSet from eight pairs: five company-level entries that take no filter, then
    ''' the same three masterId-filtered pairs that GetFrom_DPT3 uses, in the same order. Errors
    ''' return an empty DataSet.
    ''' </summary>
    Public Function GetFrom_DPTXML(ByVal FYear As Integer, ByVal masterId As Integer) As DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim con As ConClass
        con = New ConClass(connStr)
        Dim resultDataSet As DataSet = New DataSet
        Dim selectClauses As ArrayList = New ArrayList
        Dim outputColumns As ArrayList = New ArrayList
        Try
            If con.Open Then
                cmd = New OleDb.OleDbCommand
                '-------- Select DIRECTOR NAME
                selectClauses.Add(DatabaseSetup.tblm_Section_30A)
                outputColumns.Add(DatabaseSetup.FldFrom3_ID)
                '-------- Select INCOMETAXNO
                selectClauses.Add(DatabaseSetup.SqlQry_IncomeTaxNo)
                outputColumns.Add(DatabaseSetup.IncomeTaxNo)
                '-------- Select COMPANYNAME
                selectClauses.Add(DatabaseSetup.SqlQry_CompanyName)
                outputColumns.Add(DatabaseSetup.PrintColNameInMST_TAB1)
                '-------- Select COMPANYADD 1,2,3,4
                selectClauses.Add(DatabaseSetup.tbltds_Company_Profile)
                outputColumns.Add(DatabaseSetup.pan)
                '-------- Select DDOREGNO
                selectClauses.Add(DatabaseSetup.tblCompMst)
                outputColumns.Add(DatabaseSetup.DDO_REG_NO)
                '-------- Select SrNo
                selectClauses.Add(DatabaseSetup.WhereForm3 & masterId)
                outputColumns.Add(DatabaseSetup.tblMaster_Form_3)
                '-------- Select Form DPT3
                selectClauses.Add(DatabaseSetup.WhereDPT2 & masterId)
                outputColumns.Add(DatabaseSetup.tblFrom_DPT3)
                '-------- Select DepositAmountForm_DPT3
                selectClauses.Add(DatabaseSetup.WhereDepositAmt3 & masterId)
                outputColumns.Add(DatabaseSetup.tblDepositAmount_Form_3)
                cmd.CommandType = CommandType.Text
                resultDataSet = con.GetDataSet(cmd, selectClauses, outputColumns)
            End If
        Catch ex As Exception
        Finally
            con.Close()
            cmd = Nothing
            con = Nothing
        End Try
        Return resultDataSet
    End Function
    ''' <summary>
    ''' Reads master records through one fixed where text, DatabaseSetup.SqWhereMaster_Form_3, with
    ''' no parameter; errors return an empty DataSet.
    ''' </summary>
    Public Function GetDataRecordMaster() As DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim con As ConClass
        con = New ConClass(connStr)
        Dim resultDataSet As DataSet = New DataSet
        Dim selectClauses As ArrayList = New ArrayList
        Dim outputColumns As ArrayList = New ArrayList
        Try
            If con.Open Then
                Select Case 1
                    Case 1
                        cmd = New OleDb.OleDbCommand
                        '-------- Select SrNo
                        selectClauses.Add(DatabaseSetup.SqWhereMaster_Form_3)
                        outputColumns.Add(DatabaseSetup.tblMaster_Form_3)
                        cmd.CommandType = CommandType.Text
                        resultDataSet = con.GetDataSet(cmd, selectClauses, outputColumns)
                End Select
            End If
        Catch ex As Exception
        Finally
            con.Close()
            cmd = Nothing
            con = Nothing
        End Try
        Return resultDataSet
    End Function
    ''' <summary>
    ''' Deletes one return in a single transaction with three statements built by appending id to
    ''' DatabaseSetup texts. The master statement must affect at least one row, or the rest is
    ''' skipped, MSG0008 is set and everything is rolled back; the detail and deposit statements may
    ''' remove no rows. The outcome is reported through Message.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim cmd As OleDb.OleDbCommand
        Dim con As ConClass
        con = New ConClass(connStr)
        DeleteRec = False
        Try
            Me.webexception = webexception
            If con.Open Then
                Select Case 1
                    Case 1
                        If con.BeginTransaction() Then
                            'write loop for insert or update
                            cmd = New OleDb.OleDbCommand
                            cmd.CommandType = CommandType.Text
                            ' For id 7 the first statement text ends in 7, and the same id closes
                            ' the other two.
                            cmd.CommandText = DatabaseSetup.WherefromDeleteDPT3 & id
                            Dim RetValue1 As Integer = con.ExecuteNonQuery(cmd)
                            ' The deposit statement runs only if the master statement removed a row.
                            If RetValue1 >= 0 Then
                                cmd.CommandType = CommandType.Text
                                cmd.CommandText = DatabaseSetup.WherefromSrNoDelete & id
                                Dim RetValue2 As Integer = con.ExecuteNonQuery(cmd)
                                If RetValue2 > 0 Then
                                    cmd.CommandType = CommandType.Text
                                    cmd.CommandText = DatabaseSetup.WhereDepositAmtD3 & id
                                    Dim RetValue3 As Integer = con.ExecuteNonQuery(cmd)
                                    If RetValue3 >= 0 Then
                                        Me.webexception.Message = Messages.MSG0017
                                    Else
                                        Me.webexception.Message = Messages.MSG0008
                                    End If
                                Else
                                    Me.webexception.Message = Messages.MSG0008
                                End If
                            Else
                                Me.webexception.Message = Messages.MSG0008
                            End If

                        End If
                End Select
            End If
        Catch ex As Exception
            ' Any exception sets MSG0008, so the Finally block rolls back whatever part of the
            ' delete had run.
            Me.webexception.Message = Messages.MSG0008
        Finally
            ' Commits only when all three statements ran and the master statement removed a row.
            If Me.webexception.Message = Messages.MSG0017 Then
                Dim iCommit As Boolean = con.Commit
                DeleteRec = iCommit
            Else
                Dim IsDone As Boolean = con.RollBack
            End If
            con.Close()
            cmd = Nothing
            con = Nothing
        End Try
    End Function

End Class
