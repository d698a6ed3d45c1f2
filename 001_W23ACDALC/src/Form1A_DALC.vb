Imports System.Data.OleDb
Imports BrasatiaException
Imports ConClass
Imports W23ACEntity

''' <summary>
''' Data access for one company's filing database. Every public method builds its own ConClass from
''' myConnStr, opens it and closes it in Finally, so no connection outlives a call. Insert and
''' DeleteRec also run inside a transaction and choose commit or rollback from the status held in
''' myWebException.
''' </summary>
Public Class Form1A_DALC
    Implements IDisposable
    ''' <summary>
    ''' Status carrier for Insert and DeleteRec. Those methods assign the caller's argument here,
    ''' write OperationOK or ErrorInOperation into its Message as each statement runs, and read it
    ''' in Finally to decide between Commit and RollBack.
    ''' </summary>
    Private myWebException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Connection key shared by every method. It is built once in the constructor by string
    ''' concatenation, so for CompID 5 it is DatabaseSetup.DBComp followed by the text "5667".
    ''' </summary>
    Private myConnStr As String
    ''' <summary>
    ''' Takes the company ID and derives the connection key from it. The same concatenated string is
    ''' passed to CreateAccessConnection and kept in myConnStr, so later ConClass instances are
    ''' created with exactly the key used here.
    ''' </summary>
    Sub New(ByVal CompID As Integer)
        Dim connCreated As Boolean = CreateAccessConnection(DatabaseSetup.DBPath, 2381, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & 667)
        myConnStr = DatabaseSetup.DBComp & CompID & 667
    End Sub

    ''' <summary>
    ''' Guards the Dispose pattern so a second Dispose call finds the flag already set.
    ''' </summary>
    Private disposed As Boolean = False

    ' Dispose(ByVal disposing As Boolean) executes in two distinct scenarios.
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
                ' Dispose managed resources.
            End If

            ' Call the appropriate methods to clean up 
            ' unmanaged resources here.
            ' If disposing is false, 
            ' only the following code is executed.

            ' Note disposing has been done.
        End If
        disposed = True
    End Sub

    ' This Dispose method has two overloads.
    ' The first overload is used to dispose the 
    ' unmanaged resources by a user's code. This 
    ' overload calls the protected dispose method 
    ' with the disposing parameter set to true. 
    ' The second overload is used by the system
    ' to dispose of unmanaged objects. This 
    ' overload also calls the protected dispose
    ' method, with the disposing parameter set to false.
    ' When the object is disposed the finalizer should not
    ' be executed. Therefore, the GC.SuppressFinalize 
    ' method is called from the dispose methods.
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Saves one filing in a single transaction. It first deletes the removed promoters and
    ''' proposed directors by ID. It then inserts or updates the alist_Form1A_2(0) row, then the
    ''' Form1A rows, and then the promoter and proposed-director rows, all linked to that row
    ''' through FlagN1. Any exception, including an empty alist_Form1A_2, is caught and rolls
    ''' everything back. On commit it returns currSubID; on rollback it returns 0.
    ''' </summary>
    Public Function Insert(ByVal alist_Form1A As ArrayList, ByVal alist_Form1A_Promoter As ArrayList,
                           ByVal alist_Form1A_ProDir As ArrayList, ByVal alist_Form1A_2 As ArrayList,
                           ByRef webexception As BrasatiaException.BrasatiaException, ByVal Data_Form1A_ID As Integer,
                           ByVal aList_Promoter_DeletedID As ArrayList, ByVal aList_ProDir_DeletedID As ArrayList) As Integer
        ' ID of the alist_Form1A_2 row, either newly generated or the existing one. It is the
        ' value written into FlagN1 of every Form1A, promoter and proposed-director row saved by
        ' this call.
        Dim currMainID As Integer

        ' Value returned on commit. On the insert path it ends as the new Form1A row ID when one
        ' was saved. On the update path it equals the alist_Form1A_2 row ID.
        Dim currSubID As Integer
        Dim strSQL As String
        Dim myConnection As New ConClass(myConnStr)
        Dim mycommand As OleDbCommand
        Dim frm1A As New Form1A
        Dim frm1A_Promoter As New Form1A_Promoter
        Dim frm1A_ProDir As New Form1A_ProposedDirector
        Dim frm1A_tbl2 As New Form1A_tbl2
        myWebException = webexception
        Try
            ' If the connection does not open, the Else sets ErrorInOperation and Finally rolls
            ' back and returns 0.
            If myConnection.Open Then
                If myConnection.BeginTransaction Then
                    Dim retval As Integer
                    Dim retvalSub As Integer
                    retval = 0
                    retvalSub = 0
                    Dim blnInsert As Boolean = True
                    Dim numrowaffectMainTbl As Integer
                    Dim numrowaffectsub As Integer
                    Dim numrowaffectsub2 As Integer
                    ' Each enumerator is created once and only advanced by the While loops below.
                    ' The promoter and director lists are therefore walked through a single time
                    ' in total, inside the first Form1A row that reaches those loops. Later Form1A
                    ' rows find them already exhausted.
                    Dim enum1 As IEnumerator = alist_Form1A.GetEnumerator
                    Dim enum1_Promoter As IEnumerator = alist_Form1A_Promoter.GetEnumerator
                    Dim enum1_ProDir As IEnumerator = alist_Form1A_ProDir.GetEnumerator
                    currSubID = 0
                    mycommand = New OleDbCommand

                    ' Deletions run before any insert or update in the same transaction, so a
                    ' rollback restores deleted rows too. A Nothing or empty list skips this step.
                    If Not aList_Promoter_DeletedID Is Nothing Then
                        If aList_Promoter_DeletedID.Count > 0 Then
                            For promoterIdx As Integer = 0 To aList_Promoter_DeletedID.Count - 1
                                ' Each ID is converted with CInt and appended to the delete query
                                ' text. A value that cannot be converted throws, which reaches
                                ' Catch and rolls back the whole save.
                                Dim tblname As String = GetTbl2DeleteQuery & CInt(aList_Promoter_DeletedID(promoterIdx))
                                mycommand.CommandType = CommandType.Text
                                mycommand.CommandText = tblname.ToString
                                ' The affected-row count is stored but not tested, so an ID that
                                ' matches no row does not change the status.
                                numrowaffectsub = myConnection.ExecuteNonQuery(mycommand)
                            Next
                        End If
                    End If

                    ' A fresh command for the director deletions, built the same way as the
                    ' promoter deletions.
                    mycommand = New OleDbCommand
                    Dim tbldel As String
                    If Not aList_ProDir_DeletedID Is Nothing Then
                        If aList_ProDir_DeletedID.Count > 0 Then
                            For proDirIdx As Integer = 0 To aList_ProDir_DeletedID.Count - 1
                                tbldel = GetFrom1A_ProDir_DeleteQuery & CInt(aList_ProDir_DeletedID(proDirIdx))
                                mycommand.CommandType = CommandType.Text
                                mycommand.CommandText = tbldel.ToString
                                numrowaffectsub = myConnection.ExecuteNonQuery(mycommand)
                            Next
                        End If
                    End If
                    
                    'Start Insert Form1A Table 2
                    frm1A_tbl2 = alist_Form1A_2(0)
                    currSubID = frm1A_tbl2.ID
                    ' The alist_Form1A_2 row decides the path for the whole save. IDNOTEXIST
                    ' inserts it and treats every child row as new; any other ID updates it and
                    ' chooses insert or update per child.
                    If frm1A_tbl2.ID = IDNOTEXIST Then
                        mycommand = New OleDbCommand
                        ' GetInsertQuery fills mycommand for the named table and returns False
                        ' when it cannot. That sets ErrorInOperation without executing anything.
                        If GetInsertQuery(frm1A_tbl2, mycommand, GetFrom1A_tbl2TblName) Then
                            numrowaffectMainTbl = myConnection.ExecuteNonQuery(mycommand)
                            If numrowaffectMainTbl > 0 Then
                                ' Read right after the insert, on the same connection and inside
                                ' the open transaction, so the ID found belongs to the row just
                                ' written. A result of 0 or less skips all child rows.
                                currMainID = GetNewInsertedID(myConnection, GetFrom1A_tbl2TblName)
                                currSubID = currMainID
                                If currMainID > 0 Then
                                    While enum1.MoveNext
                                        'Insert to Form1A Table
                                        frm1A = DirectCast(enum1.Current, Form1A)
                                        ' On the insert path only Form1A rows without an ID are
                                        ' saved; rows that already carry one are passed over.
                                        If frm1A.ID = IDNOTEXIST Then
                                            mycommand = New OleDbCommand
                                            frm1A.FlagN1 = currMainID 'bind Tbl2 ID to Tbl1 FlagN1
                                            If GetInsertQuery(frm1A, mycommand, GetFrom1ATblName) Then
                                                numrowaffectMainTbl = myConnection.ExecuteNonQuery(mycommand)
                                                If numrowaffectMainTbl > 0 Then
                                                    ' The new Form1A ID replaces the alist_Form1A_2 ID
                                                    ' as the value Insert returns, while children keep
                                                    ' linking to currMainID.
                                                    currSubID = GetNewInsertedID(myConnection, GetFrom1ATblName)
                                                    If currSubID > 0 Then 'Saved Tbl1 Data
                                                        ' Each promoter is inserted unconditionally on this
                                                        ' path. Every outcome overwrites Message, so the
                                                        ' status after the loop reflects the last statement
                                                        ' executed.
                                                        While enum1_Promoter.MoveNext
                                                            'Insert to Form1A_Promoter Table
                                                            frm1A_Promoter = DirectCast(enum1_Promoter.Current, Form1A_Promoter)
                                                            ' Promoters link to the alist_Form1A_2 row ID, not
                                                            ' to the Form1A row ID just generated. This is the
                                                            ' key GetDataForm1A and GetFrom_INCXML later query
                                                            ' by.
                                                            frm1A_Promoter.FlagN1 = currMainID
                                                            mycommand = New OleDbCommand
                                                            If GetInsertQuery(frm1A_Promoter, mycommand, GetPromoterTblName) Then
                                                                
                                                                numrowaffectsub = myConnection.ExecuteNonQuery(mycommand)
                                                                If numrowaffectsub > 0 Then
                                                                    myWebException.Message = [BrasatiaException].BrasatiaMessage.OperationOK
                                                                Else
                                                                    myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation
                                                                End If

                                                            Else
                                                                myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation

                                                            End If
                                                        End While
                                                        '------------------------------------
                                                        ' Insert Form1A_ProDir
                                                        '--------------------------
                                                        While enum1_ProDir.MoveNext

                                                            'Insert to Form1A_Director Table
                                                            frm1A_ProDir = DirectCast(enum1_ProDir.Current, Form1A_ProposedDirector)
                                                            ' Proposed directors use the same link as promoters,
                                                            ' the alist_Form1A_2 row ID.
                                                            frm1A_ProDir.FlagN1 = currMainID
                                                            mycommand = New OleDbCommand
                                                            If GetInsertQuery(frm1A_ProDir, mycommand, GetFrom1A_ProDirTblName) Then
                                                               
                                                                numrowaffectsub = myConnection.ExecuteNonQuery(mycommand)
                                                                If numrowaffectsub > 0 Then
                                                                    myWebException.Message = [BrasatiaException].BrasatiaMessage.OperationOK
                                                                Else
                                                                    myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation
                                                                End If

                                                            Else
                                                                myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation

                                                            End If
                                                            
                                                        End While

                                                    End If 'cureentSubID > 0 'Saved 1a Data
                                                    ' The loop goes on with the next Form1A row; the
                                                    ' children were saved with the first.
                                                    myWebException.Message = [BrasatiaException].BrasatiaMessage.OperationOK
                                                Else
                                                    ' A Form1A insert that reports no affected rows
                                                    ' stops the loop with an error, and the transaction
                                                    ' is rolled back in Finally.
                                                    myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation
                                                    Exit While
                                                End If 'numrowaffecSub1
                                            Else
                                                myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation
                                                Exit While
                                            End If


                                        End If
                                        ' Stops scanning further Form1A rows once any step has set
                                        ' ErrorInOperation, leaving the error for Finally to roll
                                        ' back.
                                        If myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation Then Exit While
                                    End While
                                    ' As on the update path, the filing's ID is what Insert returns.
                                    currSubID = currMainID
                                End If 'currMainID
                            Else
                                ' The alist_Form1A_2 insert affected no rows, so nothing else is
                                ' attempted.
                                myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation

                            End If
                        Else
                            myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation

                        End If
                    Else


                        ' Update path: the alist_Form1A_2 row already exists and its ID is reused
                        ' rather than read back.
                        mycommand = New OleDbCommand

                        If GetUpdateQuery(frm1A_tbl2, mycommand, GetFrom1A_tbl2TblName) Then
                            numrowaffectMainTbl = myConnection.ExecuteNonQuery(mycommand)
                                ' An update matching no row, for example an ID deleted in the
                                ' meantime, sets the error and skips every child row.
                                If numrowaffectMainTbl > 0 Then
                                    ' The existing ID becomes both the FlagN1 link and the return
                                    ' value. For an ID of 12, every child gets FlagN1 = 12 and
                                    ' Insert returns 12 on commit.
                                    currMainID = frm1A_tbl2.ID

                                    currSubID = currMainID
                                    If currMainID > 0 Then
                                        While enum1.MoveNext
                                            'Insert to Form1A Table
                                            frm1A = DirectCast(enum1.Current, Form1A)
                                            frm1A.FlagN1 = currMainID
                                            ' On the update path only Form1A rows with a positive
                                            ' ID are processed. A row still carrying IDNOTEXIST is
                                            ' skipped here and never inserted.
                                            If frm1A.ID > 0 Then
                                                frm1A.FlagN1 = currMainID
                                                mycommand = New OleDbCommand
                                                If GetUpdateQuery(frm1A, mycommand, GetFrom1ATblName) Then
                                                    numrowaffectMainTbl = myConnection.ExecuteNonQuery(mycommand)
                                                    If numrowaffectMainTbl > 0 Then
                                                    

                                                        ' Each promoter chooses insert when its ID is
                                                        ' IDNOTEXIST and update otherwise. A save can
                                                        ' therefore mix rows added and edited in the form.
                                                        While enum1_Promoter.MoveNext
                                                            'Insert to Form1A_Promoter Table
                                                            frm1A_Promoter = DirectCast(enum1_Promoter.Current, Form1A_Promoter)
                                                            frm1A_Promoter.FlagN1 = currMainID
                                                            ' FlagN1 was set just above for both branches, so
                                                            ' new and updated promoters end up pointing to the
                                                            ' same alist_Form1A_2 row.
                                                            If frm1A_Promoter.ID = IDNOTEXIST Then
                                                                mycommand = New OleDbCommand
                                                                If GetInsertQuery(frm1A_Promoter, mycommand, GetPromoterTblName) Then
                                                                   
                                                                    numrowaffectsub = myConnection.ExecuteNonQuery(mycommand)
                                                                    If numrowaffectsub > 0 Then
                                                                        myWebException.Message = [BrasatiaException].BrasatiaMessage.OperationOK
                                                                    Else
                                                                        myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation
                                                                    End If

                                                                Else
                                                                    myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation

                                                                End If
                                                            Else
                                                                mycommand = New OleDbCommand
                                                                If GetUpdateQuery(frm1A_Promoter, mycommand, GetPromoterTblName) Then
                                                                   
                                                                    numrowaffectsub = myConnection.ExecuteNonQuery(mycommand)
                                                                    If numrowaffectsub > 0 Then
                                                                        myWebException.Message = [BrasatiaException].BrasatiaMessage.OperationOK
                                                                    Else
                                                                        myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation
                                                                    End If

                                                                Else
                                                                    myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation

                                                                End If

                                                            End If

                                                        End While
                                                        '------------------------------------
                                                        ' Insert Form1A_ProDir
                                                        '--------------------------
                                                        While enum1_ProDir.MoveNext
                                                            'Insert to Form1A_Director Table
                                                            frm1A_ProDir = DirectCast(enum1_ProDir.Current, Form1A_ProposedDirector)
                                                            frm1A_ProDir.FlagN1 = currMainID
                                                            ' Proposed directors follow the same rule as
                                                            ' promoters: IDNOTEXIST inserts, any other ID
                                                            ' updates.
                                                            If frm1A_ProDir.ID = IDNOTEXIST Then
                                                                mycommand = New OleDbCommand
                                                                If GetInsertQuery(frm1A_ProDir, mycommand, GetFrom1A_ProDirTblName) Then
                                                                   
                                                                    numrowaffectsub = myConnection.ExecuteNonQuery(mycommand)
                                                                    If numrowaffectsub > 0 Then
                                                                        myWebException.Message = [BrasatiaException].BrasatiaMessage.OperationOK
                                                                    Else
                                                                        myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation
                                                                    End If

                                                                Else
                                                                    myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation

                                                                End If
                                                            Else
                                                                mycommand = New OleDbCommand
                                                                If GetUpdateQuery(frm1A_ProDir, mycommand, GetFrom1A_ProDirTblName) Then
                                                                   
                                                                    numrowaffectsub = myConnection.ExecuteNonQuery(mycommand)
                                                                    If numrowaffectsub > 0 Then
                                                                        myWebException.Message = [BrasatiaException].BrasatiaMessage.OperationOK
                                                                    Else
                                                                        myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation
                                                                    End If

                                                                Else
                                                                    myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation

                                                                End If

                                                            End If

                                                        End While

                                                    End If 'numrowaffectMainTbl > 0
                                                    ' Sets success once the Form1A row has been updated.
                                                    ' The loop then continues with the next Form1A row.
                                                    myWebException.Message = [BrasatiaException].BrasatiaMessage.OperationOK
                                                Else
                                                    ' The Form1A update builder failed, so the loop ends
                                                    ' with an error.
                                                    myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation
                                                    Exit While
                                                End If 'numrowaffecSub1
                                            End If
                                        ' Same early exit as on the insert path: the first error
                                        ' ends the scan and leads to rollback.
                                        If myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation Then Exit While
                                        End While
                                    End If 'currMainID
                                Else
                                    myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation

                                End If
                        Else
                            ' GetUpdateQuery could not build the alist_Form1A_2 update, so no
                            ' statement runs.
                            myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation

                        End If 'GetUpdateQuery
                    End If 'TBL2.ID=IDNOTEXIST
                Else
                    myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation

                End If 'BeginTrans
            Else
                myWebException.Message = [BrasatiaException].BrasatiaMessage.ErrorInOperation

            End If 'Open MyConnection
        Catch ex As Exception
            ' Any exception, such as an empty alist_Form1A_2, an invalid cast of a list element or
            ' a database error, turns into ErrorInOperation so Finally rolls back.
            myWebException.Message = BrasatiaException.BrasatiaMessage.ErrorInOperation
        Finally
            ' Commit happens only when the final status is OperationOK. For a new filing whose
            ' alist_Form1A_2 row gets ID 12 and whose Form1A row gets ID 30, the result is 30. Any
            ' other status rolls back all deletes, inserts and updates and returns 0.
            If (myWebException.Message = BrasatiaException.BrasatiaMessage.OperationOK) Then
                Dim committed As Boolean = myConnection.Commit
                Insert = currSubID
            Else
                Dim rolledBack As Boolean = myConnection.RollBack()
                Insert = 0
            End If
            ' Closing runs after commit or rollback on every path, including exceptions, so the
            ' connection is released before the method returns.
            Dim closed As Boolean = myConnection.Close
            myConnection = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Loads alist_Form1A_2 records through ConClass.GetDataSet using one entry in each of two
    ''' lists built in parallel. Failures are swallowed, so callers receive an empty DataSet rather
    ''' than an exception.
    ''' </summary>
    Public Function GetDataMain() As DataSet
        Dim mycommand As OleDbCommand

        Dim myConnection As New ConClass(myConnStr)
        Dim ds As New DataSet
        Dim tblNames As New ArrayList
        Dim sqlstr As New ArrayList

        Try
            If myConnection.Open Then

                mycommand = New OleDbCommand




                tblNames.Add(Form1A_Tbl2_FlagN4) 'If FlagN4 Is Null It's Draft.
                Dim i1 As Integer = sqlstr.Add(GetFrom1A_tbl2TblName)


                mycommand.CommandType = CommandType.Text

                ' Index i of tblNames corresponds to index i of sqlstr, because both lists are
                ' appended in the same order.
                ds = myConnection.GetDataSet(mycommand, tblNames, sqlstr)

            End If

        Catch ex As Exception
        Finally
            ' Runs on every path. When Open failed, ds is still the empty DataSet created above.
            myConnection.Close()
            mycommand = Nothing
            myConnection = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Loads alist_Form1A_2 records for one form type, pairing a form-type condition with the table
    ''' entry. Errors are swallowed and an empty DataSet is returned.
    ''' </summary>
    Public Function GetData(ByVal _frmtype As String) As DataSet
        Dim mycommand As OleDbCommand

        Dim myConnection As New ConClass(myConnStr)
        Dim ds As New DataSet
        Dim tblNames As New ArrayList
        Dim sqlstr As New ArrayList

        Try
            If myConnection.Open Then

                mycommand = New OleDbCommand




                ' Single quotes in the form type are doubled before it is appended, and a closing
                ' quote is added after it. For example, "1A" becomes "1A'" and "A'B" becomes
                ' "A''B'" at the end of Form1A_Tbl2_FrmType.
                Dim j As Integer = tblNames.Add(Form1A_Tbl2_FrmType & Replace(_frmtype, "'", "''") & "'")
                Dim i1 As Integer = sqlstr.Add(GetFrom1A_tbl2TblName)


                mycommand.CommandType = CommandType.Text

                ds = myConnection.GetDataSet(mycommand, tblNames, sqlstr)

            End If

        Catch ex As Exception
        Finally
            ' The connection is closed whether or not GetDataSet succeeded.
            Dim closed As Boolean = myConnection.Close
            mycommand = Nothing
            myConnection = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Loads the Form1A, promoter and proposed-director rows for one filing. Each entry is suffixed
    ''' with ID_tbl2, the alist_Form1A_2 ID that Insert writes into FlagN1 of those rows.
    ''' </summary>
    Public Function GetDataForm1A(ByVal _frmType As String, ByVal ID_tbl2 As Integer) As DataSet
        Dim mycommand As OleDbCommand
        Dim myConnection As New ConClass(myConnStr)
        Dim ds As New DataSet
        Dim tblNames As New ArrayList
        Dim sqlstr As New ArrayList
        Try
            If myConnection.Open Then
                mycommand = New OleDbCommand

                ' Three entries are added in the fixed order Form1A, promoters, proposed
                ' directors, each with a matching sqlstr entry at the same index.
                Dim j As Integer = tblNames.Add(Form1A_Master_ID & ID_tbl2)
                Dim i1 As Integer = sqlstr.Add(GetFrom1ATblName)

                Dim index_promoter As Integer = tblNames.Add(Form1A_Promoter_ID & ID_tbl2)
                sqlstr.Add(GetPromoterTblName)
                Dim index_prodir As Integer = tblNames.Add(Form1A_ProDir_ID & ID_tbl2)
                Dim i2 As Integer = sqlstr.Add(GetFrom1A_ProDirTblName)

                mycommand.CommandType = CommandType.Text

                ' Any failure inside GetDataSet or Open is swallowed, leaving ds as the empty
                ' DataSet.
                ds = myConnection.GetDataSet(mycommand, tblNames, sqlstr)

            End If

        Catch ex As Exception
        Finally
            Dim closed As Boolean = myConnection.Close
            mycommand = Nothing
            myConnection = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Gathers everything the XML export needs in one DataSet. It reads five master sources
    ''' (company, country, prefix, style, login register), then the Form1A, promoter and
    ''' proposed-director rows for masterId, then the company register. Errors return an empty
    ''' DataSet.
    ''' </summary>
    Public Function GetFrom_INCXML(ByVal FYear As Integer, ByVal masterId As Integer) As DataSet
        Dim mycommand As OleDbCommand

        Dim myConnection As New ConClass(myConnStr)
        Dim ds As New DataSet
        Dim tblNames As New ArrayList
        Dim sqlstr As New ArrayList

        Try
            If myConnection.Open Then

                mycommand = New OleDbCommand




                ' The master-data entries carry no filter suffix; only the three Form1A entries
                ' are tied to the filing.
                Dim j As Integer = tblNames.Add(CompMast_tbl)
                Dim i1 As Integer = sqlstr.Add(GetData_CompMast_tbl)

                Dim j1 As Integer = tblNames.Add(CountryMast_tbl)
                Dim i2 As Integer = sqlstr.Add(GetData_CountryMast_tbl)

                Dim j2 As Integer = tblNames.Add(PrefixMast_tbl)
                sqlstr.Add(GetData_PrefixMast_tbl)

                Dim j3 As Integer = tblNames.Add(StyleMast_Tbl)
                Dim i4 As Integer = sqlstr.Add(GetData_StyleMast_tbl)

                Dim j8 As Integer = tblNames.Add(LoginRegisterTbl)
                Dim i8 As Integer = sqlstr.Add(GetData_LoginRegister_tbl)

                ' masterId plays the same role as ID_tbl2 in GetDataForm1A: the alist_Form1A_2 ID
                ' the child rows carry in FlagN1.
                Dim j4 As Integer = tblNames.Add(Form1A_Master_ID & masterId)
                Dim i5 As Integer = sqlstr.Add(GetFrom1ATblName)

                Dim j5 As Integer = tblNames.Add(Form1A_Promoter_ID & masterId)
                Dim i6 As Integer = sqlstr.Add(GetPromoterTblName)

                Dim j6 As Integer = tblNames.Add(Form1A_ProDir_ID & masterId)
                Dim i7 As Integer = sqlstr.Add(GetFrom1A_ProDirTblName)



                ' The company register entry is added last, paired with its query at the same
                ' index in sqlstr.
                Dim j7 As Integer = tblNames.Add(CompRegisterTbl)
                sqlstr.Add(GetData_CompRegister_tbl)


                mycommand.CommandType = CommandType.Text

                ' One GetDataSet call fills the DataSet from all nine pairs over a single open
                ' connection.
                ds = myConnection.GetDataSet(mycommand, tblNames, sqlstr)

            End If

        Catch ex As Exception
        Finally
            Dim closed As Boolean = myConnection.Close
            mycommand = Nothing
            myConnection = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Loads company-master and login-register data with Director_ID appended to both entries.
    ''' Errors are swallowed and an empty DataSet is returned.
    ''' </summary>
    Public Function GetDetail(ByVal Director_ID As Integer) As DataSet
        Dim mycommand As OleDbCommand

        Dim myConnection As New ConClass(myConnStr)
        Dim ds As New DataSet
        Dim tblNames As New ArrayList
        Dim sqlstr As New ArrayList
        Try
            If myConnection.Open Then


                mycommand = New OleDbCommand





                ' The ID is appended as text, so 7 yields CompMast_tbl followed by "7".
                tblNames.Add(CompMast_tbl & Director_ID)
                Dim i2 As Integer = sqlstr.Add(GetData_CompMast_tbl)

                Dim j2 As Integer = tblNames.Add(LoginRegisterTbl & Director_ID)
                Dim i3 As Integer = sqlstr.Add(GetData_LoginRegister_tbl)
                mycommand.CommandType = CommandType.Text

                ' The two pairs are read over the same open connection in one GetDataSet call.
                ds = myConnection.GetDataSet(mycommand, tblNames, sqlstr)

            End If

        Catch ex As Exception
        Finally
            myConnection.Close()
            mycommand = Nothing
            myConnection = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Loads promoter data using a single entry pair and no ID suffix. Errors yield an empty
    ''' DataSet.
    ''' </summary>
    Public Function GetDataForm1A_Promoter() As DataSet

        Dim mycommand As OleDbCommand
        Dim myConnection As New ConClass(myConnStr)
        Dim ds As New DataSet
        Dim tblNames As New ArrayList
        Dim sqlstr As New ArrayList

        Try
            If myConnection.Open Then
                mycommand = New OleDbCommand

                Dim j As Integer = tblNames.Add(Form1A_Promoter)
                Dim i1 As Integer = sqlstr.Add(GetPromoterTblName)

                mycommand.CommandType = CommandType.Text

                ' Any exception here or in Open leaves ds as the empty DataSet created at the
                ' start.
                ds = myConnection.GetDataSet(mycommand, tblNames, sqlstr)

            End If

        Catch ex As Exception
        Finally
            myConnection.Close()
            mycommand = Nothing
            myConnection = Nothing
        End Try
        Return ds

    End Function
    ''' <summary>
    ''' Loads proposed-director data using a single entry pair and no ID suffix. Errors yield an
    ''' empty DataSet.
    ''' </summary>
    Public Function GetDataForm1A_ProDir() As DataSet

        Dim mycommand As OleDbCommand
        Dim myConnection As New ConClass(myConnStr)
        Dim ds As New DataSet
        Dim tblNames As New ArrayList
        Dim sqlstr As New ArrayList

        Try
            If myConnection.Open Then

                'Table Director
                mycommand = New OleDbCommand

                Dim j As Integer = tblNames.Add(Form1A_ProDir)

                sqlstr.Add(GetFrom1A_ProDirTblName)

                mycommand.CommandType = CommandType.Text

                ' Same pairing as the other loaders: tblNames(0) with sqlstr(0).
                ds = myConnection.GetDataSet(mycommand, tblNames, sqlstr)

            End If

        Catch ex As Exception
        Finally
            Dim closed As Boolean = myConnection.Close
            mycommand = Nothing
            myConnection = Nothing
        End Try
        Return ds


    End Function

    ''' <summary>
    ''' Loads the company master, login register and company register data used for director details
    ''' in one DataSet. Errors yield an empty DataSet.
    ''' </summary>
    Public Function GetDataDirector() As DataSet
        Dim mycommand As OleDbCommand

        Dim myConnection As New ConClass(myConnStr)
        Dim ds As New DataSet
        Dim tblNames As New ArrayList
        Dim sqlstr As New ArrayList

        Try
            If myConnection.Open Then

                'Table Director
                mycommand = New OleDbCommand

                ' Three pairs are added in matching order, so each tblNames index lines up with
                ' the sqlstr index holding its query.
                Dim j As Integer = tblNames.Add(CompMast_tbl)
                Dim i1 As Integer = sqlstr.Add(GetData_CompMast_tbl)

                Dim j1 As Integer = tblNames.Add(LoginRegisterTbl)
                Dim i2 As Integer = sqlstr.Add(GetData_LoginRegister_tbl)

                Dim j2 As Integer = tblNames.Add(CompRegisterTbl)
                Dim i3 As Integer = sqlstr.Add(GetData_CompRegister_tbl)

                mycommand.CommandType = CommandType.Text

                ds = myConnection.GetDataSet(mycommand, tblNames, sqlstr)

            End If

        Catch ex As Exception
        Finally
            myConnection.Close()
            mycommand = Nothing
            myConnection = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Reports whether any record exists for the given year by appending FYear to the check query.
    ''' It returns False when the connection fails to open or an exception occurs, because the
    ''' result is initialised to False.
    ''' </summary>
    Public Function CheckRecordExist(ByVal FYear As Integer) As Boolean
        Dim mycommand As OleDbCommand
        Dim myConnection As New ConClass(myConnStr)
        CheckRecordExist = False
        Try
            If myConnection.Open Then

                mycommand = New OleDbCommand
                ' CommandType is left at its OleDbCommand default, Text, so the appended query
                ' runs as plain SQL.
                Dim strSQL As String = GetCheck1A_ExistQuery & FYear
                mycommand.CommandText = strSQL
                ' The scalar result goes through GvFun.StrZero before the count test. A count of 0
                ' gives False and any positive count gives True.
                Dim rowCnt As Integer = GvFun.StrZero(myConnection.ExecuteScalar(mycommand))
                If rowCnt > 0 Then
                    CheckRecordExist = True
                Else
                    CheckRecordExist = False

                End If
            End If

        Catch ex As Exception
        Finally
            myConnection.Close()
            mycommand = Nothing
            myConnection = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Deletes one filing in a single transaction: the alist_Form1A_2 row, then its Form1A rows,
    ''' promoters and proposed directors, all keyed by the same id. Each step runs only when the
    ''' previous one removed at least one row. It returns True only on commit.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim rowaffect As Integer
        Dim myConnection As New ConClass(myConnStr)
        Dim mycommand As OleDbCommand
        Try
            ' The field is assigned before Open, so the status written by any later step lands on
            ' the caller's object.
            myWebException = webexception
            If myConnection.Open Then
                If myConnection.BeginTransaction Then
                    mycommand = New OleDbCommand
                    mycommand.CommandType = CommandType.Text
                    mycommand.CommandText = GetForm1ATbl2DeleteQuery & id

                    ' If the alist_Form1A_2 delete removes nothing, the filing is treated as
                    ' missing and the Else sets ErrorInOperation.
                    rowaffect = myConnection.ExecuteNonQuery(mycommand)
                    If rowaffect > 0 Then
                        'Delete Form1A
                        mycommand.CommandType = CommandType.Text
                        ' The same command object is reused; only CommandText changes between the
                        ' four deletes.
                        mycommand.CommandText = GetForm1ATblDeleteQuery & id
                        rowaffect = myConnection.ExecuteNonQuery(mycommand)
                        If rowaffect > 0 Then
                            'Delete Form1A_Promoter
                            mycommand.CommandType = CommandType.Text
                            mycommand.CommandText = GetForm1APromoterDeleteQuery & id
                            rowaffect = myConnection.ExecuteNonQuery(mycommand)
                            If rowaffect > 0 Then
                                'Delete Form1A_ProDir
                                mycommand.CommandType = CommandType.Text
                                ' The proposed-director delete is the final check. Zero rows here
                                ' means ErrorInOperation and a rollback of the earlier deletes.
                                mycommand.CommandText = GetForm1AProDirDeleteQuery & id
                                rowaffect = myConnection.ExecuteNonQuery(mycommand)
                                If rowaffect > 0 Then
                                    myWebException.Message = BrasatiaException.BrasatiaMessage.OperationOK
                                Else
                                    myWebException.Message = BrasatiaException.BrasatiaMessage.ErrorInOperation
                                End If
                            End If
                        End If
                    Else
                        myWebException.Message = BrasatiaException.BrasatiaMessage.ErrorInOperation
                    End If

                Else
                    myWebException.Message = BrasatiaException.BrasatiaMessage.ErrorInOperation
                End If
            End If
        Catch ex As Exception
            myWebException.Message = BrasatiaException.BrasatiaMessage.ErrorInOperation
        Finally

            ' Commit and True happen only with OperationOK. Any other status rolls back every
            ' delete made in this call and returns False.
            If myWebException.Message = BrasatiaException.BrasatiaMessage.OperationOK Then
                Dim committed As Boolean = myConnection.Commit
                DeleteRec = True
            Else
                DeleteRec = False
                Dim rolledBack As Boolean = myConnection.RollBack
            End If
            ' Closing happens after commit or rollback on every path, so the transaction is
            ' finished before the connection is released.
            Dim closed As Boolean = myConnection.Close

            myConnection = Nothing
            mycommand = Nothing
        End Try


    End Function

End Class
