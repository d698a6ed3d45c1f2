Imports System.Data.OleDb
Imports W23ACEntity
Imports BrasatiaException

''' <summary>
''' Each data method below builds its own ConClass from compdb, opens it, and closes it in its
''' Finally block, so no connection outlives a single call. The instance keeps only the database
''' name, the error holder for the current save or delete, and the disposed flag.
''' </summary>
Public Class FormADT_1_DALC
    Implements IDisposable

#Region "Declaration"
    ''' <summary>
    ''' This is the same database name that the constructor passes to CreateAccessConnection. Every
    ''' method hands it to New ConClass, so all calls on one instance reach the same company
    ''' database.
    ''' </summary>
    Private compdb As String
    ''' <summary>
    ''' This points at the caller's webexception for the duration of Insert or DeleteRec. Its
    ''' Message is both the progress signal and the commit-or-rollback switch read in their Finally
    ''' blocks.
    ''' </summary>
    Private webtelexp As BrasatiaException.BrasatiaException
    Private disposed As Boolean = False
#End Region

#Region "Constructor"
    ''' <summary>
    ''' The database name is DatabaseSetup.DBComp with CompID appended as text; for CompID 7 the
    ''' suffix is "7". It is built the same way for the CreateAccessConnection call and for compdb,
    ''' so the two always match.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "Brasatia_23AC", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & "")
        compdb = DatabaseSetup.DBComp & CompID & ""

    End Sub
#End Region

#Region "Dispose Method "
    ''' <summary>
    ''' Each method opens and closes its own connection, so disposing only marks the instance. The
    ''' flag ends up True whether disposing is True or False.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
        End If
        disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' The object has already been marked disposed, so the runtime is told not to run a
        ' finalizer for it.
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>
    ''' This saves one filing in a single transaction: master row, then FormADT_1 rows, then auditor
    ''' rows with their tenure rows. It returns the master ID on commit and 0 on rollback. The
    ''' outcome is decided only in Finally, from webtelexp.Message. webexception must be an
    ''' instance, because its Message is read there even when nothing else ran.
    ''' </summary>
    Public Function Insert(ByVal alist_MasterFormADT_1 As System.Collections.ArrayList, ByVal alist_FormADT_1 As System.Collections.ArrayList, ByVal alist_ADT1_AuditorDetails As System.Collections.ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim objcon As New ConClass(compdb)
        ' Maxid is the master ID that every child row receives and that the method returns.
        ' Child_MasterID is the ID of the auditor row just inserted, which its tenure rows
        ' receive.
        Dim Maxid, Child_MasterID As Integer
        Dim query As OleDbCommand
        Try
            webtelexp = webexception
            If objcon.Open Then
                ' This single-case Select lets the nested failure checks leave all loops at once
                ' with Exit Select. Control then falls through to Finally, where the transaction
                ' is rolled back.
                Select Case 1
                    Case 1
                        ' If the transaction cannot start, no SQL runs. Message keeps whatever the
                        ' caller passed in, so Finally normally rolls back and returns 0.
                        If objcon.BeginTransaction Then
                            Dim entADT_AuditorDetails As ADT1_AuditorDetails
                            ' This instance is only a placeholder. The For Each over each
                            ' auditor's tenure list assigns the loop variable before it is used.
                            Dim entTenureDetailsADT1 As New AudTenureDetaisADT1
                            Dim entFormADT_1 As FormADT1
                            Dim entMasterFormADT_1 As MasterFormADT1
                            Dim tablename As String

                            For Each entMasterFormADT_1 In alist_MasterFormADT_1

                                ' An Id of 0 marks a master that is not yet stored, so the whole
                                ' filing is inserted. Any other Id takes the update branch, which
                                ' rewrites the auditor rows.
                                If entMasterFormADT_1.Id = 0 Then
                                    query = New OleDb.OleDbCommand

                                    ' GetInsertQuery fills the command from the entity's fields
                                    ' for the named table. A False result, or zero affected rows,
                                    ' skips all children and sets no message.
                                    If DatabaseSetup.GetInsertQuery(entMasterFormADT_1, query, "MasterFormADT_1") Then

                                        If objcon.ExecuteNonQuery(query) > 0 Then
                                            ' The value GetNewInsertedID returns for
                                            ' MasterFormADT_1 on this same connection becomes the
                                            ' key for every child written below.
                                            Maxid = DatabaseSetup.GetNewInsertedID(objcon, "MasterFormADT_1")
                                            For Each entFormADT_1 In alist_FormADT_1

                                                ' MasterRecID is stamped before the insert/update
                                                ' choice, so both paths link the form row to the
                                                ' master saved just above.
                                                entFormADT_1.MasterRecID = Maxid

                                                If entFormADT_1.Id = 0 Then
                                                    query = New OleDb.OleDbCommand
                                                    If DatabaseSetup.GetInsertQuery(entFormADT_1, query, "FormADT_1") Then
                                                        ' Zero affected rows counts as failure. Exit For
                                                        ' leaves only this form loop, and the check after
                                                        ' the loop turns it into a full exit.
                                                        If objcon.ExecuteNonQuery(query) = 0 Then
                                                            webtelexp.Message = BrasatiaException.CommonException.DbError
                                                            Exit For
                                                        End If
                                                    Else
                                                        webtelexp.Message = BrasatiaException.CommonException.DbError
                                                        Exit For
                                                    End If
                                                Else
                                                    query = New OleDb.OleDbCommand
                                                    If DatabaseSetup.GetUpdateQuery(entFormADT_1, query, "FormADT_1") Then
                                                        If objcon.ExecuteNonQuery(query) = 0 Then
                                                            webtelexp.Message = BrasatiaException.CommonException.DbError
                                                            Exit For
                                                        End If
                                                    Else
                                                        webtelexp.Message = BrasatiaException.CommonException.DbError
                                                        Exit For
                                                    End If
                                                End If
                                            Next

                                            ' Without this check, a failed form row would be
                                            ' followed by auditor inserts that could set
                                            ' RecordSaved again and get the partial filing
                                            ' committed.
                                            If webtelexp.Message = BrasatiaException.CommonException.DbError Then
                                                Exit Select
                                            End If

                                            ' Under a new master every auditor row must be new. A
                                            ' row with a non-zero ID falls to the Else branch
                                            ' below and aborts the save.
                                            For Each entADT_AuditorDetails In alist_ADT1_AuditorDetails
                                                entADT_AuditorDetails.MasterID = Maxid
                                                If entADT_AuditorDetails.ID = 0 Then
                                                    query = New OleDbCommand
                                                    If DatabaseSetup.GetInsertQuery(entADT_AuditorDetails, query, "ADT1_AuditorDetails") Then
                                                        If objcon.ExecuteNonQuery(query) > 0 Then
                                                            ' Success is signalled only here and in the matching
                                                            ' auditor branches of the update path. If
                                                            ' alist_ADT1_AuditorDetails is empty, nothing sets
                                                            ' RecordSaved, and Finally rolls back unless the
                                                            ' incoming message already held that value.
                                                            webtelexp.Message = BrasatiaException.CommonException.RecordSaved
                                                            ' The new auditor ID goes into each tenure row's
                                                            ' FlagN2, while MasterID carries the master ID. A
                                                            ' tenure row is therefore tied to both its filing
                                                            ' and its auditor. For example, master 40 with
                                                            ' auditor 91 gives tenure rows with MasterID 40 and
                                                            ' FlagN2 91.
                                                            Child_MasterID = DatabaseSetup.GetNewInsertedID(objcon, "ADT1_AuditorDetails")
                                                            ' A Nothing tenure list is allowed; the auditor is
                                                            ' then saved without tenure rows.
                                                            If entADT_AuditorDetails.AudTenureDetaisADT1lst IsNot Nothing Then
                                                                For Each entTenureDetailsADT1 In entADT_AuditorDetails.AudTenureDetaisADT1lst

                                                                    entTenureDetailsADT1.MasterID = Maxid
                                                                    entTenureDetailsADT1.FlagN2 = Child_MasterID
                                                                    query = New OleDb.OleDbCommand
                                                                    If DatabaseSetup.GetInsertQuery(entTenureDetailsADT1, query, "AudTenureDetaisADT1") Then
                                                                        If objcon.ExecuteNonQuery(query) = 0 Then
                                                                            webtelexp.Message = BrasatiaException.CommonException.DbError
                                                                            Exit For
                                                                        End If
                                                                    Else
                                                                        webtelexp.Message = BrasatiaException.CommonException.DbError
                                                                        Exit For
                                                                    End If
                                                                Next
                                                                If webtelexp.Message = BrasatiaException.CommonException.DbError Then Exit For
                                                            End If
                                                        Else
                                                            webtelexp.Message = BrasatiaException.CommonException.DbError
                                                            Exit For
                                                        End If
                                                    Else
                                                        webtelexp.Message = BrasatiaException.CommonException.DbError
                                                        Exit For
                                                    End If
                                                Else
                                                    ' An auditor carrying an ID cannot belong to a
                                                    ' master that is being created, so this case is
                                                    ' treated as a database error.
                                                    webtelexp.Message = BrasatiaException.CommonException.DbError
                                                    Exit For
                                                End If

                                            Next

                                            ' This stops the master loop after an auditor or
                                            ' tenure failure, leaving Finally to roll back.
                                            If webtelexp.Message = BrasatiaException.CommonException.DbError Then
                                                Exit Select
                                            End If
                                        End If
                                    End If
                                Else 'Update
                                    ' For an existing master, the master row is updated first. If
                                    ' the update affects no rows, nothing below runs and no
                                    ' message is set.
                                    query = New OleDb.OleDbCommand
                                    If DatabaseSetup.GetUpdateQuery(entMasterFormADT_1, query, "MasterFormADT_1") Then
                                        If objcon.ExecuteNonQuery(query) > 0 Then

                                            ' The stored Id is reused as the key for the children
                                            ' instead of reading a newly generated ID.
                                            Maxid = CInt(entMasterFormADT_1.Id)
                                            For Each entFormADT_1 In alist_FormADT_1
                                                entFormADT_1.MasterRecID = Maxid

                                                ' Form rows follow the same rule as the master: Id 0
                                                ' inserts a row, any other Id updates that row.
                                                If entFormADT_1.Id = 0 Then
                                                    query = New OleDb.OleDbCommand
                                                    If DatabaseSetup.GetInsertQuery(entFormADT_1, query, "FormADT_1") Then
                                                        If objcon.ExecuteNonQuery(query) = 0 Then
                                                            webtelexp.Message = BrasatiaException.CommonException.DbError
                                                            Exit For
                                                        End If
                                                    Else
                                                        webtelexp.Message = BrasatiaException.CommonException.DbError
                                                        Exit For
                                                    End If
                                                Else
                                                    query = New OleDb.OleDbCommand
                                                    If DatabaseSetup.GetUpdateQuery(entFormADT_1, query, "FormADT_1") Then
                                                        If objcon.ExecuteNonQuery(query) = 0 Then
                                                            webtelexp.Message = BrasatiaException.CommonException.DbError
                                                            Exit For
                                                        End If
                                                    Else
                                                        webtelexp.Message = BrasatiaException.CommonException.DbError
                                                        Exit For
                                                    End If

                                                End If
                                            Next

                                            ' As on the insert path, this stops a failed form row
                                            ' from reaching the auditor loop.
                                            If webtelexp.Message = BrasatiaException.CommonException.DbError Then
                                                Exit Select
                                            End If

                                            Dim intdelrows As Integer
                                            query = New OleDb.OleDbCommand

                                            ' All tenure rows of this master are removed inside
                                            ' the transaction before each auditor below writes its
                                            ' own again (the auditor rows are updated by their Id).
                                            ' The count in intdelrows is not checked, so a master
                                            ' with no tenure rows still passes this step.
                                            tablename = "Delete From AudTenureDetaisADT1  where MasterID= " & Maxid
                                            query.CommandType = CommandType.Text
                                            query.CommandText = tablename.ToString
                                            intdelrows = objcon.ExecuteNonQuery(query)


                                            ' Each auditor row is stamped with the existing master
                                            ' ID. ID 0 inserts the row with fresh tenure rows. A
                                            ' non-zero ID either deletes that row (FlagN1 = 2) or
                                            ' updates it.
                                            For Each entADT_AuditorDetails In alist_ADT1_AuditorDetails
                                                entADT_AuditorDetails.MasterID = Maxid

                                                If entADT_AuditorDetails.ID = 0 Then
                                                    query = New OleDbCommand
                                                    If DatabaseSetup.GetInsertQuery(entADT_AuditorDetails, query, "ADT1_AuditorDetails") Then
                                                        If objcon.ExecuteNonQuery(query) > 0 Then
                                                            ' Each successful auditor insert sets RecordSaved. A
                                                            ' later DbError overwrites it, and the check after
                                                            ' the loop then exits the Select.
                                                            webtelexp.Message = BrasatiaException.CommonException.RecordSaved

                                                            ' As on the insert path, the new auditor ID links
                                                            ' this auditor's tenure rows through FlagN2.
                                                            Child_MasterID = DatabaseSetup.GetNewInsertedID(objcon, "ADT1_AuditorDetails")

                                                            If entADT_AuditorDetails.AudTenureDetaisADT1lst IsNot Nothing Then
                                                                For Each entTenureDetailsADT1 In entADT_AuditorDetails.AudTenureDetaisADT1lst

                                                                    entTenureDetailsADT1.MasterID = Maxid
                                                                    entTenureDetailsADT1.FlagN2 = Child_MasterID
                                                                    query = New OleDb.OleDbCommand
                                                                    If DatabaseSetup.GetInsertQuery(entTenureDetailsADT1, query, "AudTenureDetaisADT1") Then
                                                                        If objcon.ExecuteNonQuery(query) = 0 Then
                                                                            webtelexp.Message = BrasatiaException.CommonException.DbError
                                                                            Exit For
                                                                        End If
                                                                    Else
                                                                        webtelexp.Message = BrasatiaException.CommonException.DbError
                                                                        Exit For
                                                                    End If
                                                                Next
                                                                If webtelexp.Message = BrasatiaException.CommonException.DbError Then Exit For
                                                            End If
                                                        Else
                                                            webtelexp.Message = BrasatiaException.CommonException.DbError
                                                            Exit For
                                                        End If
                                                    Else
                                                        webtelexp.Message = BrasatiaException.CommonException.DbError
                                                        Exit For
                                                    End If
                                                Else
                                                    query = New OleDbCommand
                                                    ' FlagN1 equal to 2 marks an auditor to be removed
                                                    ' by its ID. Zero deleted rows sets DbError and ends
                                                    ' the auditor loop.
                                                    If entADT_AuditorDetails.FlagN1 = 2 Then
                                                        query.CommandType = CommandType.Text
                                                        query.CommandText = "delete from ADT1_AuditorDetails where ID=" & entADT_AuditorDetails.ID
                                                        If objcon.ExecuteNonQuery(query) = 0 Then
                                                            webtelexp.Message = BrasatiaException.CommonException.DbError
                                                            Exit For
                                                        End If

                                                    Else
                                                        ' For other existing auditors the row is updated in
                                                        ' place, and a zero update count is treated as
                                                        ' failure.
                                                        If DatabaseSetup.GetUpdateQuery(entADT_AuditorDetails, query, "ADT1_AuditorDetails") Then
                                                            If objcon.ExecuteNonQuery(query) > 0 Then
                                                                Dim chldMID As Integer
                                                                webtelexp.Message = BrasatiaException.CommonException.RecordSaved

                                                                ' The auditor keeps its own ID, so its tenure rows
                                                                ' receive that ID in FlagN2 rather than a newly read
                                                                ' one.
                                                                chldMID = CInt(entADT_AuditorDetails.ID)
                                                                'Child Table
                                                                If entADT_AuditorDetails.AudTenureDetaisADT1lst IsNot Nothing Then
                                                                    ' Tenure rows are always inserted, never updated,
                                                                    ' even when the auditor row itself was updated.
                                                                    For Each entTenureDetailsADT1 In entADT_AuditorDetails.AudTenureDetaisADT1lst

                                                                        entTenureDetailsADT1.MasterID = Maxid
                                                                        entTenureDetailsADT1.FlagN2 = chldMID
                                                                        query = New OleDb.OleDbCommand
                                                                        If DatabaseSetup.GetInsertQuery(entTenureDetailsADT1, query, "AudTenureDetaisADT1") Then

                                                                            If objcon.ExecuteNonQuery(query) = 0 Then
                                                                                webtelexp.Message = BrasatiaException.CommonException.DbError
                                                                                Exit For
                                                                            End If
                                                                        Else
                                                                            webtelexp.Message = BrasatiaException.CommonException.DbError
                                                                            Exit For
                                                                        End If
                                                                    Next
                                                                    If webtelexp.Message = BrasatiaException.CommonException.DbError Then Exit For
                                                                End If

                                                            Else
                                                                webtelexp.Message = BrasatiaException.CommonException.DbError
                                                                Exit For
                                                            End If
                                                        Else
                                                            webtelexp.Message = BrasatiaException.CommonException.DbError
                                                            Exit For
                                                        End If
                                                    End If
                                                End If
                                            Next
                                            ' An auditor or tenure failure ends the master loop
                                            ' here, so Finally sees DbError and rolls back.
                                            If webtelexp.Message = BrasatiaException.CommonException.DbError Then
                                                Exit Select
                                            End If

                                        End If
                                    End If
                                End If
                            Next
                        End If
                End Select
            End If

        Catch ex As Exception
            ' Any exception, including one thrown by the entity or query helpers, becomes DbError,
            ' so Finally rolls the transaction back.
            webtelexp.Message = BrasatiaException.CommonException.DbError
        Finally
            ' Commit happens only when the last message is RecordSaved. The function then returns
            ' Maxid; every other outcome rolls back and returns 0.
            If webtelexp.Message = BrasatiaException.CommonException.RecordSaved Then
                Dim Iscommit As Boolean = objcon.Commit
                Insert = Maxid
            Else
                Dim IsRollback As Boolean = objcon.RollBack
                Insert = 0
            End If
            ' The connection is closed after commit or rollback on every path, because the
            ' transaction was opened on this same ConClass.
            objcon.Close()
            objcon = Nothing
        End Try
    End Function

    ''' <summary>
    ''' This loads one filing's form row, auditor rows and tenure rows into one DataSet, with tables
    ''' named as in the database. If the connection does not open or anything throws, the empty
    ''' DataSet created at the start is returned.
    ''' </summary>
    Public Function GetFrom_ADT1(ByVal masterId As Integer) As DataSet
        Dim objcon As New ConClass(compdb)
        Dim query As System.Data.OleDb.OleDbCommand

        ' query_prop and table_prop are parallel lists: the SQL at each index fills the table
        ' named at the same index. They must be added in pairs to stay aligned.
        Dim query_prop As New Collections.ArrayList
        Dim table_prop As New Collections.ArrayList
        Dim ds As New DataSet

        Try
            If objcon.Open Then

                query = New System.Data.OleDb.OleDbCommand()
                ' masterId is numeric, so the filter becomes, for example, where MasterRecID=40.
                ' The form table uses MasterRecID, while the auditor and tenure tables use
                ' MasterID.
                query_prop.Add("SELECT * FROM FormADT_1 where MasterRecID=" & masterId) : table_prop.Add("FormADT_1")
                Dim result As Integer = query_prop.Add("SELECT * FROM ADT1_AuditorDetails where MasterID=" & masterId) : table_prop.Add("ADT1_AuditorDetails")
                ' This fetches all tenure rows of the filing. Their FlagN2 value tells which
                ' auditor row in the same DataSet each one belongs to.
                result = query_prop.Add("SELECT * FROM AudTenureDetaisADT1 where MasterID=" & masterId) : table_prop.Add("AudTenureDetaisADT1")

                query.CommandType = CommandType.StoredProcedure
                ds = objcon.GetDataSet(query, query_prop, table_prop)

            End If
        Catch ex As Exception
        Finally
            ' The connection is closed in Finally whether or not the load succeeded.
            Dim IsClose As Boolean = objcon.Close
            query = Nothing
            objcon = Nothing
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' The tables the ADT-1 print (clsPrintADT1) reads: the company CompID (tblpandtl), the
    ''' company addresses (tblcmpmst), the auditors of the saved ADT-1 filings and their masters.
    ''' </summary>
    Public Function GetPrintADT1(ByVal CompID As Integer) As DataSet
        Dim objcon As New ConClass(compdb)
        Dim query As New System.Data.OleDb.OleDbCommand
        Dim query_prop As New Collections.ArrayList
        Dim table_prop As New Collections.ArrayList
        Dim ds As New DataSet
        Try
            If objcon.Open Then
                query_prop.Add("SELECT * FROM tblpandtl WHERE rocode = ?") : table_prop.Add("tblpandtl")
                query.Parameters.AddWithValue("@rocode", CompID)
                For Each name As String In {"tblcmpmst", "tblCFRApp", "tblForm", "tblMasters", "tblMasterDtl", "tblAMdtl", "tblMgtdtl"}
                    query_prop.Add("SELECT * FROM " & name) : table_prop.Add(name)
                Next
                ds = objcon.GetDataSet(query, query_prop, table_prop)
            End If
        Catch ex As Exception
        Finally
            objcon.Close()
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' This loads the AuditingStandard table and every FormADT_1 row without a filter, for
    ''' reporting. An empty DataSet is returned if opening or loading fails.
    ''' </summary>
    Public Function GetdatafrmRepot() As DataSet
        Dim objcon As New ConClass(compdb)
        Dim query As System.Data.OleDb.OleDbCommand

        Dim query_prop As New Collections.ArrayList
        Dim table_prop As New Collections.ArrayList
        Dim ds As New DataSet

        Try
            If objcon.Open Then
                Select Case 1
                    Case 1
                        query = New System.Data.OleDb.OleDbCommand()
                        query_prop.Add("SELECT * FROM AuditingStandard") : table_prop.Add("AuditingStandard")
                        Dim result As Integer = query_prop.Add("SELECT * FROM FormADT_1") : table_prop.Add("FormADT_1")
                        query.CommandType = CommandType.StoredProcedure
                        ds = objcon.GetDataSet(query, query_prop, table_prop)
                End Select
            End If
        Catch ex As Exception
        Finally
            objcon.Close()
            query = Nothing
            objcon = Nothing
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' This loads only the tenure rows whose MasterId equals Id. An empty DataSet is returned when
    ''' the connection does not open or the query throws.
    ''' </summary>
    Public Function GetdatafrmRepotadd(ByVal Id As Integer) As DataSet
        Dim objcon As New ConClass(compdb)
        Dim query As System.Data.OleDb.OleDbCommand

        Dim query_prop As New Collections.ArrayList
        Dim table_prop As New Collections.ArrayList
        Dim ds As New DataSet

        Try
            If objcon.Open Then
                Select Case 1
                    Case 1
                        query = New System.Data.OleDb.OleDbCommand()

                        Dim result As Integer = query_prop.Add("SELECT * FROM AudTenureDetaisADT1 where MasterId=" & Id & "") : table_prop.Add("AudTenureDetaisADT1")
                        query.CommandType = CommandType.StoredProcedure
                        ds = objcon.GetDataSet(query, query_prop, table_prop)
                End Select
            End If
        Catch ex As Exception
        Finally
            Dim IsClose As Boolean = objcon.Close
            query = Nothing
            objcon = Nothing
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' This gathers everything an export of one filing needs into one DataSet of eight named
    ''' tables. Five are unfiltered lookup tables; the form, auditor and tenure tables are filtered
    ''' by masterId.
    ''' </summary>
    Public Function GetFrom_ADTXML(ByVal FYear As Integer, ByVal masterId As Integer) As DataSet
        Dim objcon As New ConClass(compdb)
        Dim query As System.Data.OleDb.OleDbCommand

        Dim query_prop As New Collections.ArrayList
        Dim table_prop As New Collections.ArrayList
        Dim ds As New DataSet

        Try
            If objcon.Open Then

                query = New System.Data.OleDb.OleDbCommand()
                query_prop.Add("SELECT * FROM FormQ3") : table_prop.Add("FormQ3")

                Dim result As Integer = query_prop.Add("SELECT * FROM AuditingStandard") : table_prop.Add("AuditingStandard")
                result = query_prop.Add("SELECT * FROM NONDOSSte") : table_prop.Add("NONDOSSte")
                result = query_prop.Add("SELECT * FROM Auditor") : table_prop.Add("Auditor")
                result = query_prop.Add("SELECT * FROM DirectorDetails") : table_prop.Add("DirectorDetails")

                ' Only these three tables depend on the parameters; the earlier five are loaded in
                ' full whatever masterId is.
                result = query_prop.Add("SELECT * FROM FormADT_1 where MasterRecID=" & masterId) : table_prop.Add("FormADT_1")
                result = query_prop.Add("SELECT * FROM ADT1_AuditorDetails where MasterID=" & masterId) : table_prop.Add("ADT1_AuditorDetails")
                result = query_prop.Add("SELECT * FROM AudTenureDetaisADT1 where MasterID=" & masterId) : table_prop.Add("AudTenureDetaisADT1")
                query.CommandType = CommandType.StoredProcedure
                ds = objcon.GetDataSet(query, query_prop, table_prop)

            End If
        Catch ex As Exception

        Finally
            Dim IsClose As Boolean = objcon.Close()
            query = Nothing
            objcon = Nothing
        End Try

        Return ds

    End Function
    ''' <summary>
    ''' Unlike the other loaders, ds starts as Nothing. When the connection does not open, or
    ''' GetDataSet throws, the caller receives Nothing rather than an empty DataSet.
    ''' </summary>
    Public Function GetMaster_Form_ADT1(ByVal FYear As Integer) As DataSet
        Dim objcon As New ConClass(compdb)
        Dim query As System.Data.OleDb.OleDbCommand

        Dim query_prop As New Collections.ArrayList
        Dim table_prop As New Collections.ArrayList
        Dim ds As DataSet

        Try
            If objcon.Open Then
                Select Case 1
                    Case 1
                        query = New System.Data.OleDb.OleDbCommand()
                        ' FYear is concatenated as a number, so FYear 12 gives where
                        ' Financial_Year=12. The table holds the master rows of that year, whose
                        ' Id values key the other loaders.
                        Dim result As Integer = query_prop.Add("SELECT * FROM MasterFormADT_1 where Financial_Year=" & FYear) : table_prop.Add("MasterFormADT_1")

                        Exit Select
                End Select

                ' This runs after the Select, but still only inside the successful Open branch, so
                ' query is always assigned when it is used.
                query.CommandType = CommandType.StoredProcedure
                ds = objcon.GetDataSet(query, query_prop, table_prop)
            End If
        Catch ex As Exception
        Finally
            Dim IsClose As Boolean = objcon.Close
            query = Nothing
            objcon = Nothing
        End Try
        Return ds

    End Function
    ''' <summary>
    ''' This returns every DirectorDetails row in a table of the same name. An empty DataSet is
    ''' returned on failure.
    ''' </summary>
    Public Function GetDataDirector() As DataSet
        Dim objcon As New ConClass(compdb)
        Dim query As System.Data.OleDb.OleDbCommand

        Dim query_prop As New Collections.ArrayList
        Dim table_prop As New Collections.ArrayList
        Dim ds As New DataSet

        Try
            If objcon.Open Then
                Select Case 1
                    Case 1
                        query = New System.Data.OleDb.OleDbCommand()
                        Dim result As Integer = query_prop.Add("SELECT * FROM DirectorDetails") : table_prop.Add("DirectorDetails")

                        Exit Select
                End Select

                query.CommandType = CommandType.StoredProcedure
                ds = objcon.GetDataSet(query, query_prop, table_prop)
            End If
        Catch ex As Exception
        Finally
            Dim IsClose As Boolean = objcon.Close
            query = Nothing
            objcon = Nothing
        End Try
        Return ds

    End Function
    ''' <summary>
    ''' This returns every Auditor row in a table of the same name. An empty DataSet is returned on
    ''' failure.
    ''' </summary>
    Public Function GetDataAuditor() As DataSet
        Dim objcon As New ConClass(compdb)
        Dim query As System.Data.OleDb.OleDbCommand

        Dim query_prop As New Collections.ArrayList
        Dim table_prop As New Collections.ArrayList
        Dim ds As New DataSet

        Try
            If objcon.Open Then
                Select Case 1
                    Case 1
                        query = New System.Data.OleDb.OleDbCommand()
                        Dim result As Integer = query_prop.Add("SELECT * FROM Auditor") : table_prop.Add("Auditor")

                        Exit Select
                End Select

                query.CommandType = CommandType.StoredProcedure
                ds = objcon.GetDataSet(query, query_prop, table_prop)
            End If
        Catch ex As Exception
        Finally
            Dim IsClose As Boolean = objcon.Close
            query = Nothing
            objcon = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' This deletes a filing and its child rows in one transaction and returns True only when it
    ''' commits. webexception must be an instance, because its Message decides commit or rollback in
    ''' Finally.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim objcon As New ConClass(compdb)
        Dim query As OleDbCommand
        Dim IsDeleted As Boolean = False
        Try
            webtelexp = webexception
            If objcon.Open Then
                Select Case 1
                    Case 1
                        If objcon.BeginTransaction Then
                            query = New OleDbCommand
                            query.CommandType = CommandType.Text
                            ' One command object is reused, with only its CommandText changed
                            ' between the four deletes of master, form, auditor and tenure rows.
                            query.CommandText = "Delete From MasterFormADT_1 where Id=" + id.ToString
                            ' The master delete must remove a row; the form, auditor and tenure
                            ' deletes then run whether or not the filing has such rows.
                            If objcon.ExecuteNonQuery(query) > 0 Then
                                query.CommandType = CommandType.Text
                                query.CommandText = "Delete From FormADT_1 where MasterRecID=" + id.ToString
                                If objcon.ExecuteNonQuery(query) >= 0 Then

                                    query.CommandType = CommandType.Text
                                    query.CommandText = "Delete From ADT1_AuditorDetails where MasterID=" + id.ToString
                                    If objcon.ExecuteNonQuery(query) >= 0 Then

                                        query.CommandType = CommandType.Text
                                        query.CommandText = "Delete From AudTenureDetaisADT1 where MasterID=" + id.ToString
                                        If objcon.ExecuteNonQuery(query) >= 0 Then
                                            ' RecordDeleted is set only after all four deletes
                                            ' have removed rows, and it is the only value that
                                            ' leads to a commit.
                                            webtelexp.Message = BrasatiaException.CommonException.RecordDeleted
                                        Else
                                            webtelexp.Message = BrasatiaException.CommonException.DbError
                                        End If
                                    End If
                                End If

                            Else
                                ' A master ID matching no row sets DbError at once, so nothing
                                ' else is touched.
                                webtelexp.Message = BrasatiaException.CommonException.DbError
                            End If
                        End If
                End Select
            End If
        Catch ex As Exception
            ' Any exception becomes DbError, which forces the rollback in Finally.
            webtelexp.Message = BrasatiaException.CommonException.DbError
        Finally

            ' This commits and returns True only on RecordDeleted. Every other message, including
            ' one left over from the caller, rolls back and returns False.
            If webtelexp.Message = BrasatiaException.CommonException.RecordDeleted Then
                Dim Iscommit As Boolean = objcon.Commit
                IsDeleted = True
            Else
                IsDeleted = False
                Dim IsRollback As Boolean = objcon.RollBack
            End If
            Dim bol As Boolean
            bol = objcon.Close
            query = Nothing
            objcon = Nothing
        End Try
        Return IsDeleted
    End Function

    ''' <summary>
    ''' This loads directors, organisation details, auditing standards and auditors as four named
    ''' tables for the auditor report. An empty DataSet is returned on failure.
    ''' </summary>
    Public Function GetAuditorReport() As DataSet
        Dim objcon As New ConClass(compdb)
        Dim query As System.Data.OleDb.OleDbCommand

        Dim query_prop As New Collections.ArrayList
        Dim table_prop As New Collections.ArrayList
        Dim ds As New DataSet

        Try
            If objcon.Open Then
                Select Case 1
                    Case 1
                        query = New System.Data.OleDb.OleDbCommand()
                        query_prop.Add("SELECT * FROM DirectorDetails") : table_prop.Add("DirectorDetails")
                        Dim result As Integer = query_prop.Add("SELECT * FROM OrganizationDetails") : table_prop.Add("OrganizationDetails")
                        result = query_prop.Add("SELECT * FROM AuditingStandard") : table_prop.Add("AuditingStandard")

                        result = query_prop.Add("SELECT * FROM Auditor") : table_prop.Add("Auditor")
                        query.CommandType = CommandType.StoredProcedure
                        ds = objcon.GetDataSet(query, query_prop, table_prop)
                End Select
            End If
        Catch ex As Exception
        Finally
            Dim IsClose As Boolean = objcon.Close
            query = Nothing
            objcon = Nothing
        End Try

        Return ds

    End Function

End Class
