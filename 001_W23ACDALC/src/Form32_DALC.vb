Option Strict Off
Option Explicit On

Imports W23ACEntity
Imports System.Data.OleDb

''' <summary>
''' Each instance is bound to one company's database file; every public method builds its own
''' ConClass on strConn, opens it, runs its work and closes it in Finally, so no connection stays
''' open between calls.
''' </summary>
Public Class Form32_DALC
    Implements IDisposable

#Region " IDisposable Support "
    ''' <summary>
    ''' Company file name, formed as DBComp followed by the company ID and then DBExtn; for CompID
    ''' 12 it is DBComp &amp; "12" &amp; DBExtn, and every ConClass in this class is created from
    ''' it.
    ''' </summary>
    Private strConn As String
    ''' <summary>
    ''' Instance field shared by Insert and DeleteRec; each call points it at the exception object
    ''' its caller passed, and its Message then acts as the success or failure flag that decides
    ''' commit or rollback.
    ''' </summary>
    Private gw_exception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Records that Dispose has run; the instance keeps only a string and an object reference, so
    ''' there is nothing else to release.
    ''' </summary>
    Private disposedValue As Boolean      'To detect redundant calls
    Sub New(ByVal CompID As Integer)
        ' Registers the Access connection for this company using the shared path, data source and
        ' password, with the same file name that strConn then keeps for later ConClass instances.
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, ConStr_None.DataSource, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & DatabaseSetup.DBExtn)
        strConn = DatabaseSetup.DBComp & CompID & DatabaseSetup.DBExtn
    End Sub
    'IDisposable
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' The empty block means disposal frees nothing; only the flag changes, so calling Dispose
        ' more than once has no further effect.
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Runs the shared cleanup with disposing set to True, then stops finalization because
        ' there is no finalizer work left to do.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

#Region "Data"


    ''' <summary>
    ''' Saves a whole form in one transaction: it first deletes the listed other-entity rows, then
    ''' inserts or updates each main record, its director details, each director's other entities
    ''' and the non-director details. Child rows receive the parent IDs the method has just written.
    ''' Returns the main record ID on commit and zero on rollback, and records the outcome in the
    ''' Message of webexception.
    ''' </summary>
    Public Function Insert(ByVal alist_Form32 As System.Collections.ArrayList, ByVal alist_Form32_DirDtls As System.Collections.ArrayList, ByVal alist_Form32_NonDirDtls As System.Collections.ArrayList, ByVal _arrlist_OE_DelData As System.Collections.ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer

        Dim lresult As Integer
        Dim lReturnId As Integer
        Dim lresultInner As Integer
        ' One connection carries the transaction for every statement below, so all deletes,
        ' inserts and updates commit or roll back together.
        Dim objConn As New ConClass(strConn)
        Dim cmdToExecute As New OleDbCommand
        Dim l_ID_MainRecord As Integer
        Dim w32 As Form32                      'as entity
        Dim w32_Dir As New Form32_DirDtls      ' as entity
        Dim w32_NonDir As New Form32_NonDirDtls
        Dim w32_OthEntities As New Form32_OthrEntities
        ' Holds the main record ID: the current ID when updating, or the ID just generated when
        ' inserting. Finally returns it on commit.
        Dim l_New_Inserted_ID As Integer
        ' ID of the director detail row just inserted; it becomes FlagN1 on that director's
        ' other-entity rows.
        Dim l_New_Inserted_ID_Other As Integer
        ' Failures are written to the caller's object through this field, also when the
        ' connection or the transaction does not open.
        gw_exception = webexception
        Try
            If objConn.Open Then

                ' If the transaction cannot start, the jump skips all the work and goes straight
                ' to Finally, which then decides from the message as it stands.
                If objConn.BeginTransaction = False Then
                    GoTo labelErr
                End If

                ' The detail enumerators are created once, before the main loop, so the first main
                ' record processed uses up all the director and non-director rows and any later
                ' main record sees none.
                Dim itr32, itrForm32_Dir_Dtls, itrForm32_NonDir_Dtls, itrForm32_OthEntities As IEnumerator
                itr32 = alist_Form32.GetEnumerator
                itrForm32_Dir_Dtls = alist_Form32_DirDtls.GetEnumerator
                itrForm32_NonDir_Dtls = alist_Form32_NonDirDtls.GetEnumerator
                l_ID_MainRecord = Constants.LNG_ZERO
                cmdToExecute = New OleDbCommand


                ' Deletions of other-entity rows run before any insert or update, inside the same
                ' transaction, so a later failure also undoes them.
                If (_arrlist_OE_DelData IsNot Nothing) Then
                    If (_arrlist_OE_DelData.Count > Constants.LNG_ZERO) Then
                        Dim strSql As String
                        Dim lst_temp As ArrayList
                        Dim i, j As Integer
                        For i = Constants.LNG_ZERO To _arrlist_OE_DelData.Count - 1
                            lst_temp = New ArrayList()
                            ' Each element must itself be an ArrayList of IDs. Any other type
                            ' throws, the Catch marks failure, and everything rolls back.
                            lst_temp = DirectCast(_arrlist_OE_DelData(i), ArrayList)
                            For j = Constants.LNG_ZERO To lst_temp.Count - 1
                                ' Each ID is converted with CLng and appended to the delete
                                ' prefix; for an ID of 42 the statement is QueryDelPre followed by
                                ' "42".
                                strSql = DALC.Constants.QueryDelPre & CLng(lst_temp(j))
                                cmdToExecute.CommandType = CommandType.Text
                                cmdToExecute.CommandText = strSql.ToString
                                ' The affected-row count is not checked, so deleting an ID that no
                                ' longer exists does not stop the save.
                                lresultInner = objConn.ExecuteNonQuery(cmdToExecute)
                            Next
                        Next
                    End If
                End If

                While itr32.MoveNext
                    w32 = CType(itr32.Current, Form32)
                    ' Preset to the record's own ID so that an update, which never assigns a new
                    ' ID, still returns it; for an existing record 15 the method returns 15 on
                    ' commit.
                    l_New_Inserted_ID = CType(w32.ID, Integer)

                    ' An ID of f_Zero marks a record not yet in the database, so it is inserted;
                    ' any other ID is updated in place.
                    If (w32.ID = Constants.f_Zero) Then
                        'WS_Forms
                        'For Insert case We first need to add Form32_ID'
                        cmdToExecute = New OleDbCommand()
                        'INSERT

                        If (DatabaseSetup.GetInsertQuery(w32, cmdToExecute, DALC.Constants.f32m)) Then
                            ' A count above zero is treated as success; zero or less sends control
                            ' to the failure branch below.
                            lresult = objConn.ExecuteNonQuery(cmdToExecute)

                            If (lresult > Constants.LNG_ZERO) Then
                                ' The new ID is read on the same connection and inside the same
                                ' transaction, right after the insert, so it belongs to the row
                                ' just written before any other insert runs.
                                l_New_Inserted_ID = DatabaseSetup.GetNewInsertedID(objConn, DALC.Constants.f32m)
                                ' The main record is saved; a failing detail row below turns this back.
                                gw_exception.Message = BrasatiaException.Constants.flagSuccessful
                                While itrForm32_Dir_Dtls.MoveNext
                                    w32_Dir = CType(itrForm32_Dir_Dtls.Current, Form32_DirDtls)
                                    ' Links the director detail to the new main record before its
                                    ' insert statement is built, because the query is built from
                                    ' the entity's current values.
                                    w32_Dir.ID_MainRecord = l_New_Inserted_ID
                                    ' Here We will add main form ID

                                    'WS_Form32_DirDtls
                                    cmdToExecute = New OleDbCommand()

                                    If (DatabaseSetup.GetInsertQuery(w32_Dir, cmdToExecute, DALC.Constants.f32ddm)) Then
                                        lresult = objConn.ExecuteNonQuery(cmdToExecute)

                                        If (lresult > Constants.LNG_ZERO) Then

                                            l_New_Inserted_ID_Other = DatabaseSetup.GetNewInsertedID(objConn, DALC.Constants.f32ddm)
                                            ' In this path the message becomes successful only
                                            ' once a director detail row has been inserted. Both
                                            ' the non-director step and the final commit depend on
                                            ' it.
                                            gw_exception.Message = BrasatiaException.Constants.flagSuccessful

                                            itrForm32_OthEntities = w32_Dir.arrList_OE.GetEnumerator
                                            While itrForm32_OthEntities.MoveNext
                                                w32_OthEntities = CType(itrForm32_OthEntities.Current, Form32_OthrEntities)
                                                ' Each other-entity row points to both parents. For
                                                ' main record 30 and director detail 7, ID_Main
                                                ' becomes 30 and FlagN1 becomes 7, which is the
                                                ' FlagN1 value GetDataForm32_OthrEntities filters
                                                ' on.
                                                w32_OthEntities.ID_Main = l_New_Inserted_ID
                                                w32_OthEntities.FlagN1 = l_New_Inserted_ID_Other

                                                ' WS_othr_Entities
                                                cmdToExecute = New OleDbCommand

                                                If (DatabaseSetup.GetInsertQuery(w32_OthEntities, cmdToExecute, DALC.Constants.f32oem)) Then
                                                    lresult = objConn.ExecuteNonQuery(cmdToExecute)

                                                    ' A zero count here only sets the flag and the loop
                                                    ' carries on; the check after the main record is
                                                    ' saved turns a flag still set at that point into a
                                                    ' rollback.
                                                    If (lresult <= Constants.LNG_ZERO) Then
                                                        gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                        GoTo labelErr
                                                    End If
                                                Else
                                                    'Insert case'
                                                    gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                    ' Leaves only the other-entity loop; the director
                                                    ' loop carries on with its next row.
                                                    Exit While
                                                End If
                                            End While

                                        Else
                                            gw_exception.Message = BrasatiaException.Constants.flagFailure
                                            GoTo labelErr
                                        End If
                                    Else
                                        ' insert case
                                        gw_exception.Message = BrasatiaException.Constants.flagFailure
                                        GoTo labelErr
                                    End If
                                End While

                                ' Non-director rows are written only if no failure is flagged at
                                ' this point.
                                If gw_exception.Message = BrasatiaException.Constants.flagSuccessful Then
                                    ' Under Option Strict Off the Boolean from MoveNext is
                                    ' compared as a number, where True is -1, so the loop runs
                                    ' while rows remain.
                                    While itrForm32_NonDir_Dtls.MoveNext() <> Constants.LNG_ZERO
                                        w32_NonDir = CType(itrForm32_NonDir_Dtls.Current, Form32_NonDirDtls)
                                        ' Non-director rows use ID_MainRcrd rather than
                                        ' ID_MainRecord to refer to the main record.
                                        w32_NonDir.ID_MainRcrd = l_New_Inserted_ID
                                        ' Here We will add main form ID
                                        'WS_Form32_NonDirDtls
                                        cmdToExecute = New OleDbCommand
                                        If (DatabaseSetup.GetInsertQuery(w32_NonDir, cmdToExecute, DALC.Constants.f32nddm)) Then
                                            lresult = objConn.ExecuteNonQuery(cmdToExecute)
                                            If (lresult > Constants.LNG_ZERO) Then

                                            Else
                                                gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                GoTo labelErr
                                            End If

                                        Else
                                            ' insert case
                                            gw_exception.Message = BrasatiaException.Constants.flagFailure
                                            GoTo labelErr
                                        End If
                                    End While
                                End If
                            Else
                                gw_exception.Message = BrasatiaException.Constants.flagFailure
                                GoTo labelErr
                            End If

                        Else
                            ' insert case
                            gw_exception.Message = BrasatiaException.Constants.flagFailure
                            GoTo labelErr
                        End If
                    Else ' if ID <> zero


                        cmdToExecute = New OleDbCommand
                        ' Update path: the main record is rewritten first, and zero affected rows
                        ' means the record was not found, which fails the whole save.
                        If (DatabaseSetup.GetUpdateQuery(w32, cmdToExecute, DALC.Constants.f32m)) Then
                            lresult = objConn.ExecuteNonQuery(cmdToExecute)

                            If (lresult > Constants.LNG_ZERO) Then
                                gw_exception.Message = BrasatiaException.Constants.flagSuccessful
                                While itrForm32_Dir_Dtls.MoveNext() <> Constants.LNG_ZERO
                                    w32_Dir = CType(itrForm32_Dir_Dtls.Current, Form32_DirDtls)
                                    ' Director rows get the existing main ID, which never changes
                                    ' on update.
                                    w32_Dir.ID_MainRecord = w32.ID
                                    ' Director rows carry their own new-or-existing flag: an ID of
                                    ' f_Zero is inserted together with its other entities, and any
                                    ' other ID is either deleted or updated.
                                    If (w32_Dir.ID = Constants.f_Zero) Then
                                        'insert case
                                        cmdToExecute = New OleDbCommand
                                        If (DatabaseSetup.GetInsertQuery(w32_Dir, cmdToExecute, DALC.Constants.f32ddm)) Then
                                            lresult = objConn.ExecuteNonQuery(cmdToExecute)

                                            If (lresult > Constants.LNG_ZERO) Then
                                                ' As in the insert path, the new director ID becomes
                                                ' the FlagN1 link for that director's other
                                                ' entities.
                                                l_New_Inserted_ID_Other = DatabaseSetup.GetNewInsertedID(objConn, DALC.Constants.f32ddm)
                                                gw_exception.Message = BrasatiaException.Constants.flagSuccessful
                                                If w32_Dir.arrList_OE IsNot Nothing Then
                                                    itrForm32_OthEntities = w32_Dir.arrList_OE.GetEnumerator
                                                    While itrForm32_OthEntities.MoveNext
                                                        w32_OthEntities = CType(itrForm32_OthEntities.Current, Form32_OthrEntities)
                                                        w32_OthEntities.ID_Main = w32.ID
                                                        w32_OthEntities.FlagN1 = l_New_Inserted_ID_Other
                                                        cmdToExecute = New OleDbCommand()
                                                        If (DatabaseSetup.GetInsertQuery(w32_OthEntities, cmdToExecute, DALC.Constants.f32oem)) Then
                                                            lresult = objConn.ExecuteNonQuery(cmdToExecute)
                                                            If (lresult > Constants.LNG_ZERO) Then

                                                            Else
                                                                gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                                GoTo labelErr
                                                            End If

                                                        Else
                                                            ' insert case
                                                            gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                            GoTo labelErr
                                                        End If
                                                    End While
                                                End If


                                            Else
                                                gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                GoTo labelErr
                                            End If

                                        Else
                                            ' insert case
                                            gw_exception.Message = BrasatiaException.Constants.flagFailure
                                            GoTo labelErr
                                        End If


                                    Else
                                        cmdToExecute = New OleDbCommand()
                                        ' A FlagN1 equal to LNG_MAX_VALUE_FOR_ID marks an existing
                                        ' director row to remove rather than update. The row is
                                        ' deleted by its ID and the update step is skipped.
                                        If w32_Dir.FlagN1 = BrasatiaException.Constants.LNG_MAX_VALUE_FOR_ID Then
                                            ' Delete records of DIR information
                                            cmdToExecute.CommandType = CommandType.Text
                                            cmdToExecute.CommandText = DALC.Constants.QueryDelDirDtlsPre & w32_Dir.ID
                                            ' A delete that removes no rows counts as failure and
                                            ' rolls everything back.
                                            If objConn.ExecuteNonQuery(cmdToExecute) = Constants.LNG_ZERO Then
                                                gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                GoTo labelErr
                                            End If
                                            ' Skips the update and other-entity handling for the
                                            ' deleted row and goes to the failure check at the end
                                            ' of the loop.
                                            GoTo MoveForward
                                        End If
                                        cmdToExecute = New OleDbCommand()

                                        ' An update of an existing director sets the message to
                                        ' successful again, which lets the non-director step run.
                                        If (DatabaseSetup.GetUpdateQuery(w32_Dir, cmdToExecute, DALC.Constants.f32ddm)) Then
                                            lresult = objConn.ExecuteNonQuery(cmdToExecute)

                                            If (lresult > Constants.LNG_ZERO) Then
                                                gw_exception.Message = BrasatiaException.Constants.flagSuccessful
                                                If w32_Dir.arrList_OE IsNot Nothing Then
                                                    itrForm32_OthEntities = w32_Dir.arrList_OE.GetEnumerator
                                                    While itrForm32_OthEntities.MoveNext
                                                        w32_OthEntities = CType(itrForm32_OthEntities.Current, Form32_OthrEntities)
                                                        w32_OthEntities.ID_Main = w32.ID
                                                        ' Existing directors keep their own ID as the FlagN1
                                                        ' link, so new other-entity rows under them join the
                                                        ' same group as the old ones.
                                                        w32_OthEntities.FlagN1 = w32_Dir.ID
                                                        ' Other entities follow the same rule, so one save
                                                        ' can mix new rows, which are inserted, with
                                                        ' existing rows, which are updated.
                                                        If (w32_OthEntities.ID = Constants.f_Zero) Then
                                                            cmdToExecute = New OleDbCommand()
                                                            If (DatabaseSetup.GetInsertQuery(w32_OthEntities, cmdToExecute, DALC.Constants.f32oem)) Then
                                                                lresult = objConn.ExecuteNonQuery(cmdToExecute)

                                                                If (lresult > Constants.LNG_ZERO) Then
                                                                Else
                                                                    gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                                    GoTo labelErr
                                                                End If
                                                            Else
                                                                ' insert case
                                                                gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                                GoTo labelErr
                                                            End If
                                                        Else
                                                            cmdToExecute = New OleDbCommand()
                                                            If (DatabaseSetup.GetUpdateQuery(w32_OthEntities, cmdToExecute, DALC.Constants.f32oem)) Then
                                                                lresult = objConn.ExecuteNonQuery(cmdToExecute)

                                                                If (lresult > Constants.LNG_ZERO) Then
                                                                Else
                                                                    gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                                    GoTo labelErr
                                                                End If
                                                            Else
                                                                gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                                GoTo labelErr
                                                            End If
                                                        End If

                                                    End While
                                                End If

                                            Else
                                                gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                GoTo labelErr
                                            End If

                                        Else
                                            gw_exception.Message = BrasatiaException.Constants.flagFailure
                                            GoTo labelErr
                                        End If
                                    End If
' Label for the delete branch. Every path through a director row passes this check, which leaves
' the loop as soon as the message reads failure.
MoveForward:
                                    If (gw_exception.Message = BrasatiaException.Constants.flagFailure) Then
                                        Exit While
                                    End If


                                End While

                                ' Non-director rows follow the same split: an ID of f_Zero is
                                ' inserted, any other ID is updated, and a zero count on either
                                ' rolls back the whole save.
                                If gw_exception.Message = BrasatiaException.Constants.flagSuccessful Then
                                    While itrForm32_NonDir_Dtls.MoveNext() <> Constants.LNG_ZERO
                                        w32_NonDir = CType(itrForm32_NonDir_Dtls.Current, Form32_NonDirDtls)
                                        ' Points each row at the existing main record before its
                                        ' statement is built.
                                        w32_NonDir.ID_MainRcrd = w32.ID
                                        If (w32_NonDir.ID = Constants.f_Zero) Then
                                            'insert case
                                            cmdToExecute = New OleDbCommand()

                                            If (DatabaseSetup.GetInsertQuery(w32_NonDir, cmdToExecute, DALC.Constants.f32nddm)) Then
                                                lresult = objConn.ExecuteNonQuery(cmdToExecute)

                                                If (lresult > Constants.LNG_ZERO) Then
                                                Else
                                                    gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                    GoTo labelErr
                                                End If
                                            Else
                                                ' insert case
                                                gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                GoTo labelErr
                                            End If
                                        Else
                                            cmdToExecute = New OleDbCommand
                                            If (DatabaseSetup.GetUpdateQuery(w32_NonDir, cmdToExecute, DALC.Constants.f32nddm)) Then
                                                lresult = objConn.ExecuteNonQuery(cmdToExecute)
                                                If (lresult > Constants.LNG_ZERO) Then
                                                Else
                                                    gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                    GoTo labelErr
                                                End If

                                            Else
                                                gw_exception.Message = BrasatiaException.Constants.flagFailure
                                                GoTo labelErr
                                            End If
                                        End If

                                    End While
                                End If

                            Else
                                gw_exception.Message = BrasatiaException.Constants.flagFailure
                                GoTo labelErr
                            End If

                        End If
                    End If
                    ' Checked after each main record so that a failure flagged inside a nested
                    ' loop that was only exited, not jumped out of, still ends the save.
                    If gw_exception.Message = BrasatiaException.Constants.flagFailure Then
                        GoTo labelErr
                    End If

                End While
            Else
                ' Reached only when the connection does not open.
                gw_exception.Message = BrasatiaException.Constants.flagFailure
' Target of every GoTo on failure. Control falls out of the Try here so that Finally makes the
' commit-or-rollback decision.
labelErr:
            End If
        Catch ex As Exception
            ' Any exception, such as a failed cast or a failed statement, is turned into the
            ' failure flag so that Finally rolls back.
            gw_exception.Message = BrasatiaException.Constants.flagFailure
        Finally

            ' The last value of the message is the only deciding factor: successful commits
            ' everything, and anything else undoes every statement, including the deletions done
            ' first.
            If gw_exception.Message = BrasatiaException.Constants.flagSuccessful Then
                objConn.Commit()
                ' The ID returned is that of the last main record processed.
                lReturnId = l_New_Inserted_ID
            Else
                objConn.RollBack()
                ' Zero tells the caller nothing was saved.
                lReturnId = Constants.LNG_ZERO
            End If
            ' The connection is closed on every path, after the transaction has been ended.
            objConn.Close()
            objConn = Nothing
        End Try
        Return lReturnId

    End Function

    ''' <summary>
    ''' Loads the main form rows for the year FYear into a DataSet table named f32m. Exceptions are
    ''' swallowed, so a failed open or query returns an empty DataSet.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer) As DataSet

        Dim objConn As New ConClass(strConn)
        Dim dsData As New DataSet
        Dim olecmd As OleDbCommand
        Dim tableNames As New ArrayList
        Dim arrlist_wsNames As New ArrayList
        Dim ii As Integer

        Try

            If objConn.Open Then
                olecmd = New OleDbCommand
                ' The year is appended to the query prefix, followed by a closing parenthesis.
                ii = tableNames.Add(DALC.Constants.SelectQuery_By_B_ID_0 & FYear & ")")

                ' The query list and the name list are filled in step, so each query sits at the
                ' same index as the table name it fills.
                ii = arrlist_wsNames.Add(DALC.Constants.f32m)

                olecmd.CommandType = CommandType.Text
                ' The command is passed only with its type set; the SQL text travels in
                ' tableNames.
                dsData = objConn.GetDataSet(olecmd, tableNames, arrlist_wsNames)

            End If

        Catch ex As Exception

        Finally

            ' Closes the connection whether the load succeeded or not.
            Dim bReturn As Boolean = objConn.Close()
            olecmd = Nothing
            objConn = Nothing

        End Try

        Return dsData

    End Function


    ''' <summary>
    ''' Loads one main form row by ID_tbl2 into table f32m. The _frmType argument does not affect
    ''' the query, and any error leaves the result empty.
    ''' </summary>
    Public Function GetDataForm32(ByVal _frmType As String, ByVal ID_tbl2 As Integer) As DataSet

        Dim objConn As New ConClass(strConn)
        Dim dsData As New DataSet
        Dim olecmd As OleDbCommand
        Dim tableNames As New ArrayList
        Dim arrlist_wsNames As New ArrayList
        Dim ii As Integer

        Try

            If objConn.Open Then
                olecmd = New OleDbCommand
                ' The integer ID is appended to the query prefix.
                ii = tableNames.Add(DALC.Constants.SelectQuery_By_Form32_ID_0 & ID_tbl2)
                ii = arrlist_wsNames.Add(DALC.Constants.f32m)
                olecmd.CommandType = CommandType.Text
                dsData = objConn.GetDataSet(olecmd, tableNames, arrlist_wsNames)

            End If

        Catch ex As Exception

        Finally

            Dim bReturn As Boolean = objConn.Close()
            olecmd = Nothing
            objConn = Nothing

        End Try

        Return dsData

    End Function


    ''' <summary>
    ''' Loads the director detail rows of one form, found by the form's ID, into table f32ddm; an
    ''' empty DataSet comes back on any error.
    ''' </summary>
    Public Function GetDataForm32_DirDtls(ByVal ID_tbl2 As Integer) As DataSet

        Dim objConn As New ConClass(strConn)
        Dim dsData As New DataSet
        Dim olecmd As OleDbCommand
        Dim tableNames As New ArrayList
        Dim arrlist_wsNames As New ArrayList
        Dim ii As Integer

        Try

            If objConn.Open Then
                ' The Select Case compares a constant with itself, so its single branch always
                ' runs.
                Select Case DALC.Constants.f32ddm
                    Case DALC.Constants.f32ddm

                        olecmd = New OleDbCommand
                        ' The integer ID is appended to the query prefix.
                        ii = tableNames.Add(DALC.Constants.f32dd_By_Form32_ID_0 & ID_tbl2) 'ID_Form32'
                        ii = arrlist_wsNames.Add(DALC.Constants.f32ddm)

                        olecmd.CommandType = CommandType.Text
                        dsData = objConn.GetDataSet(olecmd, tableNames, arrlist_wsNames)


                End Select

            End If

        Catch ex As Exception

        Finally

            Dim bReturn As Boolean = objConn.Close()
            olecmd = Nothing
            objConn = Nothing

        End Try

        Return dsData

    End Function
    ''' <summary>
    ''' Loads the non-director detail rows of one form into table f32nddm. It has the same shape as
    ''' GetDataForm32_DirDtls, and the same Select Case that always matches.
    ''' </summary>
    Public Function GetDataForm32_NonDirDtls(ByVal Data_Form32_ID As Integer) As DataSet

        Dim objConn As New ConClass(strConn)
        Dim dsData As New DataSet
        Dim olecmd As OleDbCommand
        Dim tableNames As New ArrayList
        Dim arrlist_wsNames As New ArrayList
        Dim nn As Integer
        Try

            If objConn.Open Then
                Select Case DALC.Constants.f32nddm
                    Case DALC.Constants.f32nddm
                        olecmd = New OleDbCommand
                        nn = tableNames.Add(DALC.Constants.f32NDD_By_Form32_ID_0 & Data_Form32_ID)
                        nn = arrlist_wsNames.Add(DALC.Constants.f32nddm)
                        olecmd.CommandType = CommandType.Text
                        dsData = objConn.GetDataSet(olecmd, tableNames, arrlist_wsNames)
                End Select

            End If

        Catch ex As Exception

        Finally

            Dim bReturn As Boolean = objConn.Close()
            olecmd = Nothing
            objConn = Nothing

        End Try

        Return dsData

    End Function

    ''' <summary>
    ''' Loads the other-entity rows of one director on one form: ID_tbl2 selects the form and
    ''' Data_DIR_ID is compared with FlagN1, the link Insert sets to the owning director's detail
    ''' ID.
    ''' </summary>
    Public Function GetDataForm32_OthrEntities(ByVal ID_tbl2 As Integer, ByVal Data_DIR_ID As Integer) As DataSet

        Dim objConn As New ConClass(strConn)
        Dim dsData As New DataSet
        Dim olecmd As OleDbCommand
        Dim tableNames As New ArrayList
        Dim arrlist_wsNames As New ArrayList

        Try

            If objConn.Open Then
                Select Case DALC.Constants.f32oem
                    Case DALC.Constants.f32oem
                        olecmd = New OleDbCommand
                        ' Both values are Integers, so only their digits are concatenated into the
                        ' SQL text.
                        tableNames.Add("select * from Form32_OthrEntities where ID_tbl2=" & ID_tbl2 & " and FlagN1= " & Data_DIR_ID)
                        arrlist_wsNames.Add(DALC.Constants.f32oem)

                        olecmd.CommandType = CommandType.Text

                        dsData = objConn.GetDataSet(olecmd, tableNames, arrlist_wsNames)

                End Select

            End If

        Catch ex As Exception

        Finally

            Dim bReturn As Boolean = objConn.Close()
            olecmd = Nothing
            objConn = Nothing

        End Try

        Return dsData

    End Function

    ''' <summary>
    ''' Loads a single other-entity row by its own ID into table f32oem; errors are swallowed and an
    ''' empty DataSet is returned.
    ''' </summary>
    Public Function GetDatambp_OthrEntities(ByVal Id As Integer) As DataSet

        Dim objConn As New ConClass(strConn)
        Dim dsData As New DataSet
        Dim olecmd As OleDbCommand
        Dim tableNames As New ArrayList
        Dim arrlist_wsNames As New ArrayList
        Dim i As Integer

        Try

            If objConn.Open Then
                olecmd = New OleDbCommand
                i = tableNames.Add("select * from Form32_OthrEntities where ID=" & Id & ")")
                i = arrlist_wsNames.Add(DALC.Constants.f32oem)

                olecmd.CommandType = CommandType.Text

                dsData = objConn.GetDataSet(olecmd, tableNames, arrlist_wsNames)

            End If

        Catch ex As Exception

        Finally
            objConn.Close()
            olecmd = Nothing
            objConn = Nothing


        End Try

        Return dsData

    End Function
    ''' <summary>
    ''' Loads everything a report on one form needs in one round trip: user, company, form 12,
    ''' client master and settings tables, followed by the form's main, director, non-director and
    ''' other-entity rows. All of them are filtered by ID_tbl2.
    ''' </summary>
    Public Function GetData_FormDIR12_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer) As DataSet
        Dim objConn As New ConClass(strConn)
        Dim dsData As New DataSet
        Dim olecmd As OleDbCommand
        Dim tableNames As New ArrayList
        Dim arrlist_wsNames As New ArrayList
        Dim i As Integer
        Try
            If objConn.Open Then
                olecmd = New OleDbCommand
                i = tableNames.Add(DALC.Constants.sel_user)
                i = arrlist_wsNames.Add(DALC.Constants.wsuser)

                i = tableNames.Add(DALC.Constants.sel_A160_Company)
                i = arrlist_wsNames.Add(DALC.Constants.WSA160_Company)

                i = tableNames.Add(DALC.Constants.Query_Form12)
                i = arrlist_wsNames.Add(DALC.Constants.WSForm12)
                i = tableNames.Add(DALC.Constants.sel_ClientMst)
                i = arrlist_wsNames.Add(DALC.Constants.wsclientMst)
                i = tableNames.Add(DALC.Constants.sel_Sett)
                i = arrlist_wsNames.Add(DALC.Constants.wssett)

                ' From here on the same queries as the single-table loaders are used, so the
                ' report tables match what GetDataForm32 and the detail loaders return.
                i = tableNames.Add(DALC.Constants.SelectQuery_By_Form32_ID_0 & ID_tbl2)
                i = arrlist_wsNames.Add(DALC.Constants.f32m)

                tableNames.Add(DALC.Constants.f32dd_By_Form32_ID_0 & ID_tbl2)
                arrlist_wsNames.Add(DALC.Constants.f32ddm)

                tableNames.Add(DALC.Constants.f32NDD_By_Form32_ID_0 & ID_tbl2)
                arrlist_wsNames.Add(DALC.Constants.f32nddm)

                ' Other entities are loaded for the whole form, not per director, so a consumer
                ' has to group them by FlagN1 to attach them to their directors.
                tableNames.Add("select * from Form32_OthrEntities where ID_tbl2=" & ID_tbl2)
                arrlist_wsNames.Add(DALC.Constants.f32oem)

                olecmd.CommandType = CommandType.Text
                ' All the queries fill one DataSet, each into the table named at the same position
                ' in arrlist_wsNames.
                dsData = objConn.GetDataSet(olecmd, tableNames, arrlist_wsNames)

            End If

        Catch ex As Exception

        Finally

            Dim bReturn As Boolean = objConn.Close()
            olecmd = Nothing
            objConn = Nothing

        End Try

        Return dsData
    End Function

    ''' <summary>
    ''' Reports whether a form record already exists for the year, by counting Form32 rows whose
    ''' B_ID equals FYear. A failed open or any exception yields False.
    ''' </summary>
    Public Function CheckRecordExist(ByVal FYear As Integer) As Boolean
        Dim objConn As New ConClass(strConn)
        Dim Olecmd As New OleDbCommand
        Dim returnRecordExisted As Boolean = False
        Try
            If objConn.Open Then

                Olecmd = New OleDbCommand
                Olecmd.CommandText = "Select count(*) from Form32 where B_ID=" & FYear

                ' The scalar count is converted with CInt; any count above zero means a record
                ' exists.
                If CInt(objConn.ExecuteScalar(Olecmd)) > Constants.LNG_ZERO Then
                    returnRecordExisted = True
                End If

            End If

        Catch ex As Exception

        Finally

            Dim bReturn As Boolean = objConn.Close()
            Olecmd = Nothing
            objConn = Nothing

        End Try

        Return returnRecordExisted

    End Function

    ''' <summary>
    ''' Loads director detail rows whose Designation is exactly 'Director' or 'Chairman' into a
    ''' table named f42dm.
    ''' </summary>
    Public Function GetDataDirectorReport() As DataSet

        Dim objConn As New ConClass(strConn)
        Dim dsData As New DataSet
        Dim olecmd As OleDbCommand
        Dim tableNames As New ArrayList
        Dim arrlist_wsNames As New ArrayList
        Dim i As Integer

        Try

            If objConn.Open Then
                olecmd = New OleDbCommand
                ' Exact equality in the filter, so a designation with any extra text after the
                ' word is not returned.
                i = tableNames.Add("select * from Form32_DirDtls where (Designation='Director' OR Designation='Chairman')")
                i = arrlist_wsNames.Add(DALC.Constants.f42dm)

                olecmd.CommandType = CommandType.Text
                dsData = objConn.GetDataSet(olecmd, tableNames, arrlist_wsNames)
            End If

        Catch ex As Exception
        Finally
            Dim bReturn As Boolean = objConn.Close()
            olecmd = Nothing
            objConn = Nothing
        End Try
        Return dsData
    End Function

    ''' <summary>
    ''' Loads director detail rows into table DirectorMas (the name GetMasterdata reads them by),
    ''' matched by the first characters of Designation rather than the whole value.
    ''' </summary>
    Public Function GetDataDirector() As DataSet

        Dim objConn As New ConClass(strConn)
        Dim dsData As New DataSet
        Dim olecmd As OleDbCommand
        Dim tableNames As New ArrayList
        Dim arrlist_wsNames As New ArrayList
        Dim i As Integer


        Try

            If objConn.Open Then
                olecmd = New OleDbCommand
                ' Eight characters is the length of both 'Director' and 'Chairman', so
                ' designations that begin with either word are selected.
                i = tableNames.Add("select * from Form32_DirDtls where (SUBSTRING(Designation,1,8)='Director' OR SUBSTRING(Designation,1,8)='Chairman')")
                i = arrlist_wsNames.Add(tblDIR_Directormas)

                i = tableNames.Add("select * from Form32_OthrEntities where ")
                i = arrlist_wsNames.Add(DALC.Constants.wsuser)

                olecmd.CommandType = CommandType.Text
                dsData = objConn.GetDataSet(olecmd, tableNames, arrlist_wsNames)

            End If

        Catch ex As Exception

        Finally
            Dim bReturn As Boolean = objConn.Close()
            olecmd = Nothing
            objConn = Nothing
        End Try

        Return dsData

    End Function

    ''' <summary>
    ''' Deletes a form by ID in one transaction, removing director details, non-director details and
    ''' other entities before the main record, each with its constant prefix followed by the ID. The
    ''' outcome goes into the Message of webexception and decides commit or rollback.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim objConn As New ConClass(strConn)
        Dim lresult As Integer
        Dim cDeleteForm32_DirDtls As OleDbCommand
        Dim cDeleteForm32_NonDirDtls As OleDbCommand
        Dim cDeleteForm32_OthEntities As OleDbCommand
        Dim cDeleteForm32 As OleDbCommand
        Try
            ' Assigned before the connection opens, so the Catch and Finally blocks below always
            ' have the caller's object to write to and read from.
            gw_exception = webexception

            If objConn.Open Then

                ' The child deletes run whether or not the form has such rows, and the main
                ' record is removed last; it alone must remove a row for the delete to commit.
                If objConn.BeginTransaction = True Then
                    cDeleteForm32_DirDtls = New OleDbCommand()
                    cDeleteForm32_DirDtls.CommandType = CommandType.Text
                    ' All four deletes use the same integer ID appended to a different prefix.
                    cDeleteForm32_DirDtls.CommandText = DALC.Constants.DeleteRecord_DirDtls_0 & id
                    lresult = objConn.ExecuteNonQuery(cDeleteForm32_DirDtls)
                    If (lresult >= Constants.LNG_ZERO) Then
                        cDeleteForm32_NonDirDtls = New OleDbCommand()
                        cDeleteForm32_NonDirDtls.CommandType = CommandType.Text
                        cDeleteForm32_NonDirDtls.CommandText = DALC.Constants.DeleteRecord_NonDirDtls_0 & id
                        lresult = objConn.ExecuteNonQuery(cDeleteForm32_NonDirDtls)
                        If (lresult >= Constants.LNG_ZERO) Then
                            cDeleteForm32_OthEntities = New OleDbCommand()
                            cDeleteForm32_OthEntities.CommandType = CommandType.Text
                            cDeleteForm32_OthEntities.CommandText = DALC.Constants.DeleteRecord_OthEntities_0 & id
                            lresult = objConn.ExecuteNonQuery(cDeleteForm32_OthEntities)
                            If (lresult >= Constants.LNG_ZERO) Then

                                cDeleteForm32 = New OleDbCommand()
                                cDeleteForm32.CommandType = CommandType.Text
                                cDeleteForm32.CommandText = DALC.Constants.DeleteRecord_0 & id
                                lresult = objConn.ExecuteNonQuery(cDeleteForm32)
                                If lresult > Constants.LNG_ZERO Then
                                    gw_exception.Message = BrasatiaException.Constants.flagSuccessful
                                Else
                                    gw_exception.Message = BrasatiaException.Constants.flagFailure
                                End If
                            End If
                        End If
                    End If
                Else
                    gw_exception.Message = BrasatiaException.Constants.flagFailure
                End If

            End If

        Catch ex As Exception
            gw_exception.Message = BrasatiaException.Constants.flagFailure
        Finally
            ' A successful message commits all four deletes together; any other value, including
            ' one left unchanged because a step did not run, rolls them all back before the
            ' connection is closed.
            If gw_exception.Message = BrasatiaException.Constants.flagSuccessful Then
                Dim blDel As Boolean = objConn.Commit
                DeleteRec = Constants.BOL_TRUE
            Else
                Dim blDel As Boolean = objConn.RollBack
            End If
            Dim bReturn As Boolean = objConn.Close()
            cDeleteForm32_DirDtls = Nothing
            cDeleteForm32_NonDirDtls = Nothing
            cDeleteForm32_OthEntities = Nothing
            cDeleteForm32 = Nothing
            objConn = Nothing
        End Try
    End Function

#End Region

End Class
