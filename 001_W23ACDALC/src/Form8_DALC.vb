Imports System.Data.OleDb
Imports W23ACEntity

''' <summary>
''' Form8_DALC writes and reads one master row together with its Form8 detail rows, rank rows and
''' company-document rows in a per-company Access file, and links them all by the master ID. Each
''' public method creates, opens and closes its own ConClass, so calls share no connection or
''' transaction.
''' </summary>
Public Class Form8_DALC
    Implements IDisposable

    ''' <summary>
    ''' Holds only the company database file name built in the constructor, which is
    ''' DatabaseSetup.DBComp followed by the company ID and ".mdb". Every method passes it to a new
    ''' ConClass, so one instance always works against the same company's file.
    ''' </summary>
    Private connectionString As String
    ''' <summary>
    ''' Insert and the delete methods point this at the caller's status object, and their Catch
    ''' blocks write the exception text through it.
    ''' </summary>
    Private overRiddenexception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Records that Dispose has run.
    ''' </summary>
    Private isDisposed As Boolean



    ''' <summary>
    ''' Registers the company's Access file through ConClass.CreateAccessConnection, passing the
    ''' shared DBPath, the "W23ACAccess" name, the company password and the file name. For CompID 12
    ''' the file name is DatabaseSetup.DBComp followed by "12.mdb".
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        Dim isOK As Boolean
        isOK = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "W23ACAccess", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        If Not isOK Then
            Throw New InvalidOperationException("The company database connection could not be created.")
        End If
        ' The same file name given to CreateAccessConnection above is what every later ConClass in
        ' this class receives.
        connectionString = DatabaseSetup.DBComp & CompID & ".mdb"
    End Sub

    ' Make sure you are freeing your resources.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Check to see if Dispose has Already been called.
        If Not Me.isDisposed Then
        End If
        ' Each method opens and closes its own ConClass, so no connection is held between calls
        ' and disposing only sets the flag.
        Me.isDisposed = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Calling dispose will cause the destructor not have to run.
        Dispose(True)
        ' If for some reason the Destructor Does run then don’t run it.
        GC.SuppressFinalize(Me)
    End Sub

#Region "Insert/Update Methods:---"

    ''' <summary>
    ''' Saves the master from alist_Form8_2(0), then every item in alist_Form8, alist_Tbl_Rank and
    ''' alist_Tbl_docCompany, all in one transaction. An item with ID 0 is inserted and any other
    ''' item is updated, and each one is first stamped with the master ID. The outcome travels in
    ''' webexception.Message as "Success" or "Fail", and the Finally block commits or rolls back on
    ''' that text.
    ''' </summary>
    Public Function Insert(ByVal alist_Form8 As ArrayList, ByVal alist_Form8_2 As ArrayList, ByVal alist_Tbl_Rank As ArrayList, ByVal alist_Tbl_docCompany As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer

        Dim accessCon As New ConClass(connectionString)
        Dim oleCmd As OleDb.OleDbCommand
        Dim tbl_2ID As Integer
        Dim isupdate As Boolean = False
        Dim tbl_docc As Tbl_docCompany
        Dim Tbl_RK As Tbl_Rank
        Dim frm8 As Form8
        Dim ComID As Integer
        Dim frm8_2 As Form8_2

        Try
            ' If Open returns False, nothing here sets Message, so the Finally block commits or
            ' rolls back on whatever Message the caller passed in.
            If accessCon.Open Then
                If accessCon.BeginTransaction Then
                    ' From here on, the Catch block reports exception text through the caller's
                    ' status object.
                    overRiddenexception = webexception
                    Dim enumerator As IEnumerator
                    ' The Form8 enumerator is created once here and walked in whichever master
                    ' branch below runs; the rank and document enumerators are created inside each
                    ' branch.
                    enumerator = alist_Form8.GetEnumerator
                    ComID = 0
                    ' Only the first element of alist_Form8_2 is used as the master. An empty list
                    ' throws here, the Catch block sets "Fail" and the transaction is rolled back.
                    frm8_2 = alist_Form8_2(0)
                    ' ID 0 marks a new master, which is inserted and its ID read back. A nonzero
                    ' ID marks an existing master, which is updated and keeps its own ID in the
                    ' Else branch.
                    If frm8_2.ID = 0 Then
                        oleCmd = New OleDbCommand
                        If DatabaseSetup.GetInsertQuery(frm8_2, oleCmd, repository.CommandString.reg2_insert) Then
                            If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                                ' The new ID is fetched through the same accessCon while the
                                ' transaction is still open, using the same reg2_insert key as the
                                ' insert.
                                tbl_2ID = DatabaseSetup.GetNewInsertedID(accessCon, repository.CommandString.reg2_insert)
                                ' A zero ID skips all child rows without setting Message, so the
                                ' Finally block decides on the caller's original Message.
                                If tbl_2ID > 0 Then
                                    webexception.Message = "Success"
                                    While enumerator.MoveNext
                                        frm8 = CType(enumerator.Current, Form8)
                                        If frm8.ID = 0 Then
                                            oleCmd = New OleDbCommand
                                            ' FlagN1 ties each detail row to the master;
                                            ' GetDataForm8 reads these rows back with FLAGN1 equal
                                            ' to the master ID.
                                            frm8.FlagN1 = tbl_2ID


                                            If DatabaseSetup.GetInsertQuery(frm8, oleCmd, repository.CommandString.Frm8_insert) Then
                                                ' A zero row count marks "Fail" without leaving at
                                                ' once; the check after this If block then ends the
                                                ' loop.
                                                If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                                                    webexception.Message = "Success"
                                                Else
                                                    webexception.Message = "Fail"
                                                End If
                                            Else
                                                ' GetInsertQuery returning False means no command
                                                ' was built, so the loop stops here.
                                                webexception.Message = "Fail"
                                                Exit While
                                            End If
                                        Else
                                            oleCmd = New OleDbCommand
                                            frm8.FlagN1 = tbl_2ID

                                            ' Rows with a nonzero ID are updated through the same
                                            ' Frm8_insert key. If GetUpdateQuery returns False,
                                            ' Message becomes "Fail" and the loop stops.
                                            If DatabaseSetup.GetUpdateQuery(frm8, oleCmd, repository.CommandString.Frm8_insert) Then
                                                If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                                                    webexception.Message = "Success"
                                                Else
                                                    webexception.Message = "Fail"
                                                    Exit While
                                                End If
                                            Else
                                                webexception.Message = "Fail"
                                                Exit While
                                            End If
                                        End If


                                        ' Ends the Form8 loop on the first failure, so later rows
                                        ' in alist_Form8 are not written.
                                        If webexception.Message = "Fail" Then
                                            Exit While
                                        End If
                                    End While


                                    ' Rank rows carry the master ID in MasterId, and GetDataForm8
                                    ' reads them back with MASTERID equal to that ID.
                                    Dim enumerator1 As IEnumerator
                                    enumerator1 = alist_Tbl_Rank.GetEnumerator
                                    While webexception.Message <> "Fail" AndAlso enumerator1.MoveNext
                                        Tbl_RK = CType(enumerator1.Current, Tbl_Rank)
                                        If Tbl_RK.Id = 0 Then
                                            oleCmd = New OleDbCommand
                                            Tbl_RK.MasterId = tbl_2ID

                                            If DatabaseSetup.GetInsertQuery(Tbl_RK, oleCmd, repository.CommandString.Tbl_Rk_insert) Then
                                                If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                                                    webexception.Message = "Success"
                                                Else
                                                    webexception.Message = "Fail"
                                                End If
                                            Else
                                                webexception.Message = "Fail"
                                                Exit While
                                            End If
                                        Else
                                            oleCmd = New OleDbCommand
                                            Tbl_RK.MasterId = tbl_2ID

                                            ' As with Form8 rows, updates reuse the Tbl_Rk_insert
                                            ' key, and a False from GetUpdateQuery stops with "Fail".
                                            If DatabaseSetup.GetUpdateQuery(Tbl_RK, oleCmd, repository.CommandString.Tbl_Rk_insert) Then
                                                If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                                                    webexception.Message = "Success"
                                                Else
                                                    webexception.Message = "Fail"
                                                    Exit While
                                                End If
                                            Else
                                                webexception.Message = "Fail"
                                                Exit While
                                            End If
                                        End If
                                        ' Stops the rank loop at the first failed write.
                                        If webexception.Message = "Fail" Then
                                            Exit While
                                        End If
                                    End While

                                    ' Document rows are also linked through MasterId.
                                    ' Deletedocument, however, removes one of them by its own Id
                                    ' rather than by master.
                                    Dim enumerator2 As IEnumerator
                                    enumerator2 = alist_Tbl_docCompany.GetEnumerator
                                    While webexception.Message <> "Fail" AndAlso enumerator2.MoveNext
                                        tbl_docc = CType(enumerator2.Current, Tbl_docCompany)
                                        If tbl_docc.Id = 0 Then
                                            oleCmd = New OleDbCommand
                                            tbl_docc.MasterId = tbl_2ID

                                            If DatabaseSetup.GetInsertQuery(tbl_docc, oleCmd, repository.CommandString.Tbl_Doc_insert) Then
                                                If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                                                    webexception.Message = "Success"
                                                Else
                                                    webexception.Message = "Fail"
                                                End If
                                            Else
                                                webexception.Message = "Fail"
                                                Exit While
                                            End If
                                        Else
                                            oleCmd = New OleDbCommand
                                            tbl_docc.MasterId = tbl_2ID

                                            ' Updates reuse the Tbl_Doc_insert key; a False from
                                            ' GetUpdateQuery stops with "Fail".
                                            If DatabaseSetup.GetUpdateQuery(tbl_docc, oleCmd, repository.CommandString.Tbl_Doc_insert) Then
                                                If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                                                    webexception.Message = "Success"
                                                Else
                                                    webexception.Message = "Fail"
                                                    Exit While
                                                End If
                                            Else
                                                webexception.Message = "Fail"
                                                Exit While
                                            End If
                                        End If
                                        If webexception.Message = "Fail" Then
                                            Exit While
                                        End If
                                    End While
                                End If
                            Else
                                ' The master insert affected no rows, so no child is written and
                                ' the Finally block rolls back.
                                webexception.Message = "Fail"
                            End If
                        Else
                            ' GetInsertQuery could not build the master insert, so nothing is
                            ' written and the transaction is rolled back.
                            webexception.Message = "Fail"
                        End If
                    Else
                        ' An existing master is updated first, and its own ID then becomes
                        ' tbl_2ID, so the children keep pointing at the same master row.
                        oleCmd = New OleDbCommand
                        If DatabaseSetup.GetUpdateQuery(frm8_2, oleCmd, repository.CommandString.reg2_insert) Then
                            If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                                ' For example, a master with ID 42 leaves tbl_2ID at 42, and every
                                ' Form8, rank and document item is stamped with 42.
                                tbl_2ID = frm8_2.ID
                                ' A negative master ID passes the branch test above but fails
                                ' here, so its children are skipped and Message stays as the
                                ' caller passed it.
                                If tbl_2ID > 0 Then
                                    ' This walk repeats the child writes of the insert branch,
                                    ' with the same insert-or-update choice and stop-on-fail
                                    ' checks.
                                    webexception.Message = "Success"
                                    While enumerator.MoveNext
                                        frm8 = CType(enumerator.Current, Form8)
                                        If frm8.ID = 0 Then
                                            oleCmd = New OleDbCommand
                                            frm8.FlagN1 = tbl_2ID

                                            If DatabaseSetup.GetInsertQuery(frm8, oleCmd, repository.CommandString.Frm8_insert) Then
                                                If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                                                    webexception.Message = "Success"
                                                Else
                                                    webexception.Message = "Fail"
                                                End If
                                            Else
                                                webexception.Message = "Fail"
                                                Exit While
                                            End If
                                        Else
                                            oleCmd = New OleDbCommand
                                            frm8.FlagN1 = tbl_2ID

                                            If DatabaseSetup.GetUpdateQuery(frm8, oleCmd, repository.CommandString.Frm8_insert) Then
                                                If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                                                    webexception.Message = "Success"
                                                Else
                                                    webexception.Message = "Fail"
                                                    Exit While
                                                End If
                                            Else
                                                webexception.Message = "Fail"
                                                Exit While
                                            End If
                                        End If
                                        If webexception.Message = "Fail" Then
                                            Exit While
                                        End If
                                    End While

                                    Dim enumerator1 As IEnumerator
                                    enumerator1 = alist_Tbl_Rank.GetEnumerator
                                    While webexception.Message <> "Fail" AndAlso enumerator1.MoveNext
                                        Tbl_RK = CType(enumerator1.Current, Tbl_Rank)
                                        If Tbl_RK.Id = 0 Then
                                            oleCmd = New OleDbCommand
                                            Tbl_RK.MasterId = tbl_2ID

                                            If DatabaseSetup.GetInsertQuery(Tbl_RK, oleCmd, repository.CommandString.Tbl_Rk_insert) Then
                                                If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                                                    webexception.Message = "Success"
                                                Else
                                                    webexception.Message = "Fail"
                                                End If
                                            Else
                                                webexception.Message = "Fail"
                                                Exit While
                                            End If
                                        Else
                                            oleCmd = New OleDbCommand
                                            Tbl_RK.MasterId = tbl_2ID

                                            If DatabaseSetup.GetUpdateQuery(Tbl_RK, oleCmd, repository.CommandString.Tbl_Rk_insert) Then
                                                If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                                                    webexception.Message = "Success"
                                                Else
                                                    webexception.Message = "Fail"
                                                    Exit While
                                                End If
                                            Else
                                                webexception.Message = "Fail"
                                                Exit While
                                            End If
                                        End If
                                        If webexception.Message = "Fail" Then
                                            Exit While
                                        End If
                                    End While

                                    Dim enumerator2 As IEnumerator
                                    enumerator2 = alist_Tbl_docCompany.GetEnumerator
                                    While webexception.Message <> "Fail" AndAlso enumerator2.MoveNext
                                        tbl_docc = CType(enumerator2.Current, Tbl_docCompany)
                                        If tbl_docc.Id = 0 Then
                                            oleCmd = New OleDbCommand
                                            tbl_docc.MasterId = tbl_2ID

                                            If DatabaseSetup.GetInsertQuery(tbl_docc, oleCmd, repository.CommandString.Tbl_Doc_insert) Then
                                                If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                                                    webexception.Message = "Success"
                                                Else
                                                    webexception.Message = "Fail"
                                                End If
                                            Else
                                                webexception.Message = "Fail"
                                                Exit While
                                            End If
                                        Else
                                            oleCmd = New OleDbCommand
                                            tbl_docc.MasterId = tbl_2ID

                                            If DatabaseSetup.GetUpdateQuery(tbl_docc, oleCmd, repository.CommandString.Tbl_Doc_insert) Then
                                                If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                                                    webexception.Message = "Success"
                                                Else
                                                    webexception.Message = "Fail"
                                                    Exit While
                                                End If
                                            Else
                                                webexception.Message = "Fail"
                                                Exit While
                                            End If
                                        End If
                                        If webexception.Message = "Fail" Then
                                            Exit While
                                        End If
                                    End While
                                End If
                            Else
                                ' The master update affected no rows, so the children are not
                                ' written and the transaction is rolled back.
                                webexception.Message = "Fail"
                            End If
                        Else
                            webexception.Message = "Fail"
                        End If
                    End If
                Else
                    ' BeginTransaction returned False, so nothing was written.
                    webexception.Message = "Fail"
                End If
            End If
        Catch ex As Exception
            ' Any exception marks "Fail" so that the Finally block rolls back. This includes the
            ' InvalidCastException that CType raises when a list holds the wrong type.
            webexception.Message = "Fail"
            overRiddenexception.Message = ex.Message
        Finally
            ' The commit decision rests on the exact text "Success". Any other value, including
            ' one left over from the caller, rolls back.
            If webexception.Message = "Success" Then
                accessCon.Commit()
            Else
                isupdate = accessCon.RollBack
            End If
            Dim success As Boolean
            ' Close runs on every path after the commit or rollback; its result is not used.
            success = accessCon.Close
            accessCon = Nothing
        End Try
        ' tbl_2ID is returned whether the transaction committed or rolled back, so a nonzero
        ' result does not prove the save; webexception.Message carries the outcome.
        Return tbl_2ID
    End Function

#End Region


#Region "Select Methods:---"

    ''' <summary>
    ''' Lists the masters of one financial year in a table named after reg2_insert, leaving out rows
    ''' whose FLAGN4 is 1 and rows whose FORMTYPE contains a G. When the open fails or anything
    ''' throws, an empty DataSet comes back, because outputDS starts as a new DataSet and the Catch
    ''' block does nothing.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer) As DataSet
        Dim accessCon As New ConClass(connectionString)
        Dim oleCmd As OleDb.OleDbCommand
        Dim outputDS As New DataSet
        Dim lstParamName As ArrayList = New ArrayList
        Dim lsttablename As ArrayList = New ArrayList
        Dim index As Integer

        Try
            If accessCon.Open Then

                oleCmd = New OleDbCommand
                ' FYear is placed inside quotes, so 2023 produces FYEAR='2023'. Under SQL rules, a
                ' Null FLAGN4 or FORMTYPE makes its condition unknown, so such rows are left out
                ' as well.
                index = lstParamName.Add("select ID,FILEPATH,CERTDATE,FYEAR,FORMTYPE from " & repository.CommandString.reg23ac2_tblname & " Where FYEAR='" & FYear & "' and FLAGN4<>1 and FORMTYPE not like '%G%'")
                ' Queries and table names are added in step, so each query sits at the same index
                ' as the name of its result table.
                index = lsttablename.Add(repository.CommandString.reg2_insert)


                ' The query text travels in lstParamName; oleCmd itself is given no CommandText
                ' here.
                oleCmd.CommandType = CommandType.Text
                outputDS = accessCon.GetDataSet(oleCmd, lstParamName, lsttablename)
            End If
        Catch ex As Exception
        Finally
            Dim success As Boolean
            success = accessCon.Close
            oleCmd = Nothing
            accessCon = Nothing
        End Try
        Return outputDS
    End Function
    ''' <summary>
    ''' Loads the three child sets of one master: Form8 rows by FLAGN1, and rank and document rows
    ''' by MASTERID. Each set goes into a table named after the key Insert used for that kind of
    ''' row, so the DataSet mirrors what Insert wrote for that master ID.
    ''' </summary>
    Public Function GetDataForm8(ByVal _frmType As String, ByVal ID_tbl2 As Integer) As DataSet
        Dim accessCon As New ConClass(connectionString)
        Dim oleCmd As OleDb.OleDbCommand
        Dim outputDS As New DataSet
        Dim lstParamName As ArrayList = New ArrayList
        Dim lsttablename As ArrayList = New ArrayList
        Dim index As Integer

        Try
            If accessCon.Open Then

                oleCmd = New OleDbCommand
                ' ID_tbl2 is concatenated as a number, so an ID of 42 gives "where FLAGN1=42".
                index = lstParamName.Add("select ID,FLAGN1,ACCRED from " & repository.CommandString.Frm8_tblname & " where FLAGN1=" & ID_tbl2)
                index = lsttablename.Add(repository.CommandString.Frm8_insert)
                ' Rank rows are matched on MASTERID, the field Insert fills from the master ID.
                index = lstParamName.Add("select ID,MASTERID,TAXCOLN,TAXNO,TPNO,BTYPE,ISSB,ISDIV,ISSHOP from " & repository.CommandString.Tbl_Rk_tblname & " where MASTERID=" & ID_tbl2)
                index = lsttablename.Add(repository.CommandString.Tbl_Rk_insert)
                ' Document rows are matched on MASTERID in the same way.
                index = lstParamName.Add("select ID,MASTERID,DOCNO,ANNO,ACCRED from " & repository.CommandString.Tbl_doc_tblname & " where MASTERID=" & ID_tbl2)
                index = lsttablename.Add(repository.CommandString.Tbl_Doc_insert)

                oleCmd.CommandType = CommandType.Text
                ' As in GetData, an exception is swallowed and the empty DataSet created above is
                ' returned.
                outputDS = accessCon.GetDataSet(oleCmd, lstParamName, lsttablename)

            End If
        Catch ex As Exception
        Finally
            Dim success As Boolean
            success = accessCon.Close
            oleCmd = Nothing
            accessCon = Nothing
        End Try
        Return outputDS
    End Function
    ''' <summary>
    ''' Adds four entries filed under the table name "CF0" and then runs the same three child
    ''' queries as GetDataForm8 for ID_tbl2. As in the other readers, any exception yields an empty
    ''' DataSet.
    ''' </summary>
    Public Function GetData_FormCHG1_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer) As DataSet
        Dim accessCon As New ConClass(connectionString)
        Dim oleCmd As OleDb.OleDbCommand
        Dim outputDS As New DataSet
        Dim lstParamName As ArrayList = New ArrayList
        Dim lsttablename As ArrayList = New ArrayList
        Dim index As Integer

        Try
            If accessCon.Open Then

                oleCmd = New OleDbCommand


                index = lstParamName.Add("Select L_NAME")
                index = lsttablename.Add("CF0")

                index = lstParamName.Add("F_NAME")
                index = lsttablename.Add("CF0")

                index = lstParamName.Add("INITIAL")
                index = lsttablename.Add("CF0")

                index = lstParamName.Add("RANK")
                index = lsttablename.Add("CF0")


                ' These queries and table names match GetDataForm8, so code reading either DataSet
                ' can use the same table keys.
                index = lstParamName.Add("select ID,FLAGN1,ACCRED from " & repository.CommandString.Frm8_tblname & " where FLAGN1=" & ID_tbl2)
                index = lsttablename.Add(repository.CommandString.Frm8_insert)
                index = lstParamName.Add("select ID,MASTERID,TAXCOLN,TAXNO,TPNO,BTYPE,ISSB,ISDIV,ISSHOP from " & repository.CommandString.Tbl_Rk_tblname & " where MASTERID=" & ID_tbl2)
                index = lsttablename.Add(repository.CommandString.Tbl_Rk_insert)
                index = lstParamName.Add("select ID,MASTERID,DOCNO,ANNO,ACCRED from " & repository.CommandString.Tbl_doc_tblname & " where MASTERID=" & ID_tbl2)
                index = lsttablename.Add(repository.CommandString.Tbl_Doc_insert)

                oleCmd.CommandType = CommandType.Text
                outputDS = accessCon.GetDataSet(oleCmd, lstParamName, lsttablename)

            End If
        Catch ex As Exception
        Finally
            ' Close is called on every path; its result is not used.
            accessCon.Close()
            oleCmd = Nothing
            accessCon = Nothing
        End Try
        Return outputDS
    End Function

#End Region
#Region "Delete Methods:---"
    ''' <summary>
    ''' Deletes a master and its Form8 rows in one transaction: first the Form8 rows whose FLAGN1
    ''' equals id, then the Form8_2 row with that ID. Rank and document rows of the master are not
    ''' touched here; DeleteRank and Deletedocument remove those.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim accessCon As New ConClass(connectionString)
        Dim oleCmd As OleDbCommand
        Dim isupdate As Boolean = False


        Try
            overRiddenexception = webexception
            If accessCon.Open Then
                If accessCon.BeginTransaction Then
                    oleCmd = New OleDbCommand
                    oleCmd.CommandType = CommandType.Text
                    oleCmd.CommandText = "Delete from " & repository.CommandString.Frm8_tblname & " where FLAGN1=" & id
                    ' The master delete runs after the Form8 delete, whether or not any Form8
                    ' row was removed.
                    If accessCon.ExecuteNonQuery(oleCmd) >= 0 Then
                        ' The same command object is reused with new text after the first delete.
                        oleCmd.CommandType = CommandType.Text
                        oleCmd.CommandText = "Delete from " & repository.CommandString.reg23ac2_tblname & " where ID=" & id
                        If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                            webexception.Message = "Success"
                        Else
                            ' The Form8 rows were removed but no master row matched, so "Fail"
                            ' rolls the Form8 deletion back too.
                            webexception.Message = "Fail"
                        End If
                    Else
                        webexception.Message = "Fail"
                    End If
                Else
                    webexception.Message = "Fail"
                End If
            End If
        Catch ex As Exception
            webexception.Message = "Fail"
            isupdate = False
            overRiddenexception.Message = ex.Message
        Finally
            ' Commits only when Message is exactly "Success"; any other value rolls back both
            ' deletes.
            If webexception.Message = "Success" Then
                isupdate = accessCon.Commit()
            Else
                accessCon.RollBack()
            End If
            accessCon.Close()
            oleCmd = Nothing
            accessCon = Nothing
        End Try
        ' isupdate is set only from Commit, so a committed delete returns Commit's result and a
        ' rolled-back one returns False. webexception.Message carries the outcome.
        Return isupdate
    End Function

    ''' <summary>
    ''' Removes every rank row whose MASTERID equals id, which is all the ranks of one master, in
    ''' its own transaction. If no row matches, "Fail" is set and the transaction is rolled back.
    ''' </summary>
    Public Function DeleteRank(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim accessCon As New ConClass(connectionString)
        Dim oleCmd As OleDbCommand
        Dim isupdate As Boolean = False
        Dim success As Boolean

        Try
            overRiddenexception = webexception
            If accessCon.Open Then
                If accessCon.BeginTransaction Then
                    oleCmd = New OleDbCommand
                    oleCmd.CommandType = CommandType.Text
                    oleCmd.CommandText = "Delete from Tbl_Rank where MASTERID=" & id
                    If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                        webexception.Message = "Success"
                    Else
                        webexception.Message = "Fail"
                    End If
                Else
                    webexception.Message = "Fail"
                End If
            End If
        Catch ex As Exception
            webexception.Message = "Fail"
            isupdate = False
            overRiddenexception.Message = ex.Message
        Finally
            ' As in DeleteRec, only the exact text "Success" commits.
            If webexception.Message = "Success" Then
                isupdate = accessCon.Commit()
            Else
                success = accessCon.RollBack
            End If
            success = accessCon.Close()
            oleCmd = Nothing
            accessCon = Nothing
        End Try
        ' Returns Commit's result after a commit, and False after a rollback.
        Return isupdate
    End Function
    ''' <summary>
    ''' Removes a single document row by its own Id, not by master, in its own transaction. An Id
    ''' that matches nothing gives "Fail" and a rollback.
    ''' </summary>
    Public Function Deletedocument(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim accessCon As New ConClass(connectionString)
        Dim oleCmd As OleDbCommand
        Dim isupdate As Boolean = False
        Dim success As Boolean

        Try
            overRiddenexception = webexception
            If accessCon.Open Then
                If accessCon.BeginTransaction Then
                    oleCmd = New OleDbCommand
                    oleCmd.CommandType = CommandType.Text
                    ' id is concatenated as a number, so 7 gives "where Id=7".
                    oleCmd.CommandText = "Delete from Tbl_docCompany where Id=" & id
                    If accessCon.ExecuteNonQuery(oleCmd) > 0 Then
                        webexception.Message = "Success"
                    Else
                        webexception.Message = "Fail"
                    End If
                Else
                    webexception.Message = "Fail"
                End If
            End If
        Catch ex As Exception
            webexception.Message = "Fail"
            isupdate = False
            overRiddenexception.Message = ex.Message
        Finally
            If webexception.Message = "Success" Then
                isupdate = accessCon.Commit()
            Else
                success = accessCon.RollBack
            End If
            success = accessCon.Close()
            oleCmd = Nothing
            accessCon = Nothing
        End Try
        ' Follows the same return rule as DeleteRec and DeleteRank.
        Return isupdate
    End Function

#End Region

End Class
