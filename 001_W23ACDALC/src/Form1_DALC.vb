Imports BrasatiaException
Imports W23ACEntity
Imports System.Data.OleDb
Imports WebControlCS
''' <summary>
''' Data access for one company's Form1 database. Each public method builds its own ConClass on
''' DBConnection and closes it in a Finally block, so an instance holds no open connection between
''' calls. The readers swallow errors and return an empty DataSet when the open or the query fails.
''' </summary>
Public Class Form1_DALC
    Implements IDisposable
    ''' <summary>
    ''' Connection key built in the constructor from DBComp, the company id and DBCon. Every method
    ''' passes it to a new ConClass, so all calls on one instance reach the same company database.
    ''' </summary>
    Dim DBConnection As String
    ''' <summary>
    ''' Status holder for the Insert call that is running. Insert points it at the caller's object
    ''' and sets its Message to ER_RES_SUCCESS or ER_RES_SYS_ERROR as it goes. That Message is the
    ''' only flag the Finally block reads to choose between commit and rollback. Because this is a
    ''' field, it still refers to the last caller's object after Insert returns.
    ''' </summary>
    Dim m_WebException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Records that Dispose has already run, so a repeated call does nothing more.
    ''' </summary>
    Dim disposed As Boolean

    Public Sub New(ByVal CompID As Integer)
        Dim strError As Boolean
        ' Registers the Access connection for this company from DBPath, DB, DBCompPwd and the
        ' per-company key, then stores the same key for later calls. For CompID 7 the key is
        ' DBComp followed by 7 followed by DBCon.
        strError = ConClass.CreateAccessConnection(DBPath, DB, DBCompPwd, DBComp & CompID & DBCon)
        DBConnection = DBComp & CompID & DBCon
    End Sub

    ''' <summary>
    ''' Standard dispose pattern. The disposing branch has nothing to release because the class
    ''' keeps no connection or other disposable object as a field, only the connection key and the
    ''' status object.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        ' The flag is set on every call, so a second Dispose goes straight here and does nothing
        ' else.
        Me.disposed = True
    End Sub

    Overloads Sub Dispose() Implements System.IDisposable.Dispose
        ' The public Dispose runs the shared overload with disposing set to True, then tells the
        ' garbage collector not to finalize this object.
        Dispose(True)
        System.GC.SuppressFinalize(Me)
    End Sub
#Region "Insert Record Master"
    ''------------function/subroutine for insert record------------
    Overloads Function Insert(ByVal alist_Form1_2 As ArrayList, ByVal alist_Form1_artcat As ArrayList, ByVal alist_Form1 As ArrayList, ByVal alist_Form1_Promoters As ArrayList, ByVal aList_Promoter_DeletedID As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        ' Saves master rows, form rows, articles, promoters and each promoter's directors on one
        ' connection inside one transaction. It returns the id of the last master handled, or 0
        ' after a rollback. Promoter deletions run first. Then each master is inserted when its ID
        ' is 0 and updated otherwise. After that, each child list is linked to that master's id
        ' and its items are inserted or updated in turn. Every child list is walked in full under
        ' each master, so with one master per call all children end up under it.
        Dim cnt As ConClass
        Dim cmdToExecute As OleDbCommand
        Dim strSQLQuery As String
        Dim CommitTrans As Boolean
        Dim temp As Integer
        Dim obj_F1 As Form1
        Dim obj_F1_2 As Form1_tbl2
        Dim obj_Article As Form1_DtlsOfArticles
        Dim obj_Director As Form1_dir_Compdetails
        Dim obj_F1_Promot As New Form1_DtlsOfPromoters
        obj_Article = New Form1_DtlsOfArticles
        obj_Director = New Form1_dir_Compdetails
        obj_F1_2 = New Form1_tbl2
        ' The connection belongs to this call only: opened below, and committed or rolled back and
        ' closed in the Finally block on every path.
        cnt = New ConClass(DBConnection)
        Try
            ' The shared status field is bound to the caller's object before any database work.
            ' The Catch and Finally blocks both read and write its Message.
            m_WebException = webexception
            ' When Open fails, the Else branch marks a system error, so the Finally block rolls
            ' back and the call returns 0.
            If cnt.Open Then
                ' Everything below runs inside this transaction on cnt. When BeginTransaction
                ' returns False, no statement runs, and the Message value the caller passed in
                ' alone decides between Commit and RollBack.
                CommitTrans = cnt.BeginTransaction
                If CommitTrans = True Then
                    ' GetEnumerator throws when alist_Form1_Promoters is Nothing. The Catch then
                    ' marks an error and everything rolls back, so this list must be passed even
                    ' when it is empty.
                    Dim enumr As IEnumerator = alist_Form1_Promoters.GetEnumerator()
                    Dim index As Integer = 0
                    ' ''=========delete Details of promoters===========
                    cmdToExecute = New OleDbCommand
                    ' The deleted-ID list is optional. Nothing or an empty list skips the
                    ' deletions entirely.
                    If Not aList_Promoter_DeletedID Is Nothing Then
                        If Not aList_Promoter_DeletedID.Count <= 0 Then
                            ' One command object serves every delete. Clearing its parameters on
                            ' each pass keeps exactly one value bound to the single ? placeholder,
                            ' which OleDb fills by position rather than by the @ID name.
                            For index = 0 To aList_Promoter_DeletedID.Count - 1
                                strSQLQuery = "Delete * From " + tblPromoter + " Where ID=?"
                                cmdToExecute.CommandType = CommandType.Text
                                cmdToExecute.CommandText = strSQLQuery.ToString
                                cmdToExecute.Parameters.Clear()
                                cmdToExecute.Parameters.AddWithValue("@ID", aList_Promoter_DeletedID(index))
                                ' A zero row count here does not stop the save. An ID that is no
                                ' longer in the table simply deletes nothing, and the loop moves
                                ' on.
                                Dim id As Integer = cnt.ExecuteNonQuery(cmdToExecute)
                            Next
                        End If
                    End If
                    ' GetEnumerator throws when alist_Form1_2 is Nothing, which leads to a
                    ' rollback. An empty list skips all saving and never sets Message, so the
                    ' deletions above commit only if the caller's Message already equals
                    ' ER_RES_SUCCESS.
                    Dim enumr_F1_2 As IEnumerator = alist_Form1_2.GetEnumerator()
                    While enumr_F1_2.MoveNext
                        obj_F1_2 = enumr_F1_2.Current
                        ' An ID of 0 marks a master that does not exist yet. Any other value is
                        ' treated as the key of an existing row and goes to the update branch.
                        If obj_F1_2.ID = 0 Then

                            ' A fresh command for each statement keeps the previous statement's
                            ' parameters out of this one. GetInsertQuery fills in the text and
                            ' parameters and reports through its Boolean whether it did.
                            cmdToExecute = New OleDbCommand

                            If GetInsertQuery(obj_F1_2, cmdToExecute, tblForm1_2) Then

                                If cnt.ExecuteNonQuery(cmdToExecute) > 0 Then
                                    ' The new master's key is read back on the same transaction
                                    ' connection right after its insert, before any child insert
                                    ' runs. For example, if the insert gets 12, every child below
                                    ' is linked to 12 and Insert returns 12 on commit.
                                    temp = GetNewInsertedID(cnt, tblForm1_2)
                                    Dim enumr_F1 As IEnumerator = alist_Form1.GetEnumerator()
                                    While enumr_F1.MoveNext
                                        obj_F1 = enumr_F1.Current
                                        ' The master link is set before the ID test, so existing
                                        ' form rows being updated are also pointed at this master.
                                        obj_F1.FlagN2 = temp
                                        If obj_F1.ID = 0 Then

                                            cmdToExecute = New OleDbCommand

                                            If GetInsertQuery(obj_F1, cmdToExecute, tblForm1_1) Then

                                                If cnt.ExecuteNonQuery(cmdToExecute) > 0 Then
                                                    ' Each successful form row sets Message to success.
                                                    ' The value left after the last statement is what
                                                    ' the Finally block tests.
                                                    m_WebException.Message = ER_RES_SUCCESS
                                                Else
                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                    ' Exit While leaves only the form-row loop. The
                                                    ' check after the loop turns the error into an exit
                                                    ' from the master loop.
                                                    Exit While
                                                End If
                                            Else
                                                m_WebException.Message = ER_RES_SYS_ERROR
                                                Exit While
                                            End If
                                        Else
                                            cmdToExecute = New OleDbCommand
                                            If GetUpdateQuery(obj_F1, cmdToExecute, tblForm1_1) Then

                                                If cnt.ExecuteNonQuery(cmdToExecute) > 0 Then
                                                    m_WebException.Message = ER_RES_SUCCESS
                                                Else
                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                    Exit While
                                                End If
                                            Else
                                                m_WebException.Message = ER_RES_SYS_ERROR
                                                Exit While
                                            End If
                                        End If
                                    End While
                                    ' Stops before articles and promoters once any form row has
                                    ' failed. Message keeps the error value, and the Finally block
                                    ' rolls back.
                                    If m_WebException.Message = ER_RES_SYS_ERROR Then
                                        Exit While
                                    End If
                                    Dim enumr_Artcle As IEnumerator = alist_Form1_artcat.GetEnumerator()
                                    While enumr_Artcle.MoveNext()
                                        obj_Article = enumr_Artcle.Current()
                                        ' Articles are linked through FlagN1, set before the ID
                                        ' test so new and existing articles alike belong to this
                                        ' master.
                                        obj_Article.FlagN1 = temp
                                        If obj_Article.ID = 0 Then

                                            cmdToExecute = New OleDbCommand

                                            If GetInsertQuery(obj_Article, cmdToExecute, tblForm1_DtlsOfArticles) Then

                                                ' The affected-row count is used directly as a
                                                ' condition, so any nonzero count passes. Unlike the
                                                ' form-row loop, a success here leaves Message
                                                ' unchanged.
                                                If cnt.ExecuteNonQuery(cmdToExecute) Then

                                                Else
                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                    Exit While
                                                End If
                                            Else
                                                m_WebException.Message = ER_RES_SYS_ERROR
                                                Exit While
                                            End If
                                        Else
                                            cmdToExecute = New OleDbCommand
                                            If GetUpdateQuery(obj_Article, cmdToExecute, tblForm1_DtlsOfArticles) Then

                                                If cnt.ExecuteNonQuery(cmdToExecute) Then

                                                Else
                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                    Exit While
                                                End If
                                            Else
                                                m_WebException.Message = ER_RES_SYS_ERROR
                                                Exit While
                                            End If
                                        End If
                                    End While
                                    ' Same early exit as after the form rows: a failed article
                                    ' stops the master loop, and the error reaches the Finally
                                    ' block.
                                    If m_WebException.Message = ER_RES_SYS_ERROR Then
                                        Exit While
                                    End If
                                    Dim enumr_F1_Promoter As IEnumerator = alist_Form1_Promoters.GetEnumerator()

                                    While enumr_F1_Promoter.MoveNext()
                                        obj_F1_Promot = enumr_F1_Promoter.Current()
                                        ' Promoters are linked to the master through FlagN1, set
                                        ' for new and existing promoters alike.
                                        obj_F1_Promot.FlagN1 = temp
                                        If obj_F1_Promot.ID = 0 Then

                                            cmdToExecute = New OleDbCommand

                                            If GetInsertQuery(obj_F1_Promot, cmdToExecute, tblPromoter) Then

                                                ' Only a promoter insert that affects a row goes on
                                                ' to its directors. Zero rows marks an error and
                                                ' leaves the promoter loop.
                                                If cnt.ExecuteNonQuery(cmdToExecute) > 0 Then
                                                    m_WebException.Message = ER_RES_SUCCESS
                                                    Dim temp01 As Long
                                                    ' Read back straight after the promoter insert, so
                                                    ' temp01 is the new promoter's key. Every director
                                                    ' under it gets that key as DirectorId. For example,
                                                    ' new promoter 40 gives each of its directors
                                                    ' DirectorId 40.
                                                    temp01 = GetNewInsertedID(cnt, tblPromoter)
                                                    ' Alistparmoter holds this promoter's directors.
                                                    ' Each is inserted when its Id is 0 and updated
                                                    ' otherwise. If this list is Nothing, GetEnumerator
                                                    ' throws and the whole save rolls back.
                                                    Dim enumr_D As IEnumerator = obj_F1_Promot.Alistparmoter.GetEnumerator()
                                                    While enumr_D.MoveNext
                                                        obj_Director = enumr_D.Current
                                                        obj_Director.DirectorId = temp01
                                                        If obj_Director.Id = 0 Then
                                                            cmdToExecute = New OleDbCommand
                                                            If GetInsertQuery(obj_Director, cmdToExecute, tblDirector) Then
                                                                ' Any nonzero count counts as success for a
                                                                ' director, and a success leaves Message as the
                                                                ' promoter step set it.
                                                                If cnt.ExecuteNonQuery(cmdToExecute) <> 0 Then

                                                                Else
                                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                                    ' Leaves the director loop; the check after it then
                                                                    ' leaves the promoter loop too.
                                                                    Exit While
                                                                End If
                                                            End If
                                                        Else
                                                            cmdToExecute = New OleDbCommand
                                                            If GetUpdateQuery(obj_Director, cmdToExecute, tblDirector) Then
                                                                If cnt.ExecuteNonQuery(cmdToExecute) <> 0 Then

                                                                Else
                                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                                    Exit While
                                                                End If
                                                            Else
                                                                m_WebException.Message = ER_RES_SYS_ERROR
                                                                Exit While
                                                            End If
                                                        End If
                                                    End While
                                                    If m_WebException.Message = ER_RES_SYS_ERROR Then
                                                        Exit While
                                                    End If
                                                Else
                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                    Exit While
                                                End If
                                            End If
                                        Else
                                            cmdToExecute = New OleDbCommand
                                            If GetUpdateQuery(obj_F1_Promot, cmdToExecute, tblPromoter) Then
                                                If cnt.ExecuteNonQuery(cmdToExecute) > 0 Then
                                                    m_WebException.Message = ER_RES_SUCCESS
                                                    Dim enumr_D As IEnumerator = obj_F1_Promot.Alistparmoter.GetEnumerator()
                                                    While enumr_D.MoveNext
                                                        obj_Director = enumr_D.Current
                                                        ' An existing promoter already has its key, so its
                                                        ' directors are linked to obj_F1_Promot.ID rather
                                                        ' than to a value read back from the table.
                                                        obj_Director.DirectorId = obj_F1_Promot.ID
                                                        If obj_Director.Id = 0 Then
                                                            cmdToExecute = New OleDbCommand
                                                            If GetInsertQuery(obj_Director, cmdToExecute, tblDirector) Then
                                                                If cnt.ExecuteNonQuery(cmdToExecute) <> 0 Then

                                                                Else
                                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                                    Exit While
                                                                End If
                                                            End If
                                                        Else
                                                            cmdToExecute = New OleDbCommand
                                                            If GetUpdateQuery(obj_Director, cmdToExecute, tblDirector) Then
                                                                If cnt.ExecuteNonQuery(cmdToExecute) <> 0 Then

                                                                Else
                                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                                    Exit While
                                                                End If
                                                            Else
                                                                m_WebException.Message = ER_RES_SYS_ERROR
                                                                Exit While
                                                            End If
                                                        End If
                                                    End While
                                                    If m_WebException.Message = ER_RES_SYS_ERROR Then
                                                        Exit While
                                                    End If
                                                Else
                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                    Exit While
                                                End If
                                            End If
                                        End If
                                    End While

                                Else
                                    ' The master insert changed no rows, so the master loop stops
                                    ' with an error and the Finally block rolls back.
                                    m_WebException.Message = ER_RES_SYS_ERROR
                                    Exit While
                                End If
                            End If
                        Else
                            ' An existing master is updated in place. After a successful update
                            ' its own ID becomes temp, which is the link for every child below and
                            ' the return value on commit.
                            cmdToExecute = New OleDbCommand
                            If GetUpdateQuery(obj_F1_2, cmdToExecute, tblForm1_2) Then

                                If cnt.ExecuteNonQuery(cmdToExecute) > 0 Then
                                    temp = obj_F1_2.ID

                                    ' From here the children are handled as in the insert branch
                                    ' above. The only difference is that temp comes from the
                                    ' existing master's ID instead of a read-back key.
                                    Dim enumr_F1 As IEnumerator = alist_Form1.GetEnumerator()
                                    While enumr_F1.MoveNext
                                        obj_F1 = enumr_F1.Current
                                        obj_F1.FlagN2 = temp
                                        If obj_F1.ID = 0 Then

                                            cmdToExecute = New OleDbCommand

                                            If GetInsertQuery(obj_F1, cmdToExecute, tblForm1_1) Then

                                                If cnt.ExecuteNonQuery(cmdToExecute) > 0 Then
                                                    m_WebException.Message = ER_RES_SUCCESS
                                                Else
                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                    Exit While
                                                End If
                                            Else
                                                m_WebException.Message = ER_RES_SYS_ERROR
                                                Exit While
                                            End If
                                        Else
                                            cmdToExecute = New OleDbCommand
                                            If GetUpdateQuery(obj_F1, cmdToExecute, tblForm1_1) Then

                                                If cnt.ExecuteNonQuery(cmdToExecute) > 0 Then
                                                    m_WebException.Message = ER_RES_SUCCESS
                                                Else
                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                    Exit While
                                                End If
                                            Else
                                                m_WebException.Message = ER_RES_SYS_ERROR
                                                Exit While
                                            End If
                                        End If
                                    End While

                                    If m_WebException.Message = ER_RES_SYS_ERROR Then
                                        Exit While
                                    End If
                                    ' Articles under an existing master are again linked through
                                    ' FlagN1 and inserted or updated by their ID.
                                    Dim enumr_Artcle As IEnumerator = alist_Form1_artcat.GetEnumerator()
                                    While enumr_Artcle.MoveNext()
                                        obj_Article = enumr_Artcle.Current()
                                        obj_Article.FlagN1 = temp
                                        If obj_Article.ID = 0 Then

                                            cmdToExecute = New OleDbCommand

                                            If GetInsertQuery(obj_Article, cmdToExecute, tblForm1_DtlsOfArticles) Then

                                                If cnt.ExecuteNonQuery(cmdToExecute) Then

                                                Else
                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                    Exit While
                                                End If
                                            Else
                                                m_WebException.Message = ER_RES_SYS_ERROR
                                                Exit While
                                            End If
                                        Else
                                            cmdToExecute = New OleDbCommand
                                            If GetUpdateQuery(obj_Article, cmdToExecute, tblForm1_DtlsOfArticles) Then

                                                If cnt.ExecuteNonQuery(cmdToExecute) Then

                                                Else
                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                    Exit While
                                                End If
                                            Else
                                                m_WebException.Message = ER_RES_SYS_ERROR
                                                Exit While
                                            End If
                                        End If
                                    End While

                                    If m_WebException.Message = ER_RES_SYS_ERROR Then
                                        Exit While
                                    End If
                                    Dim enumr_F1_Promoter As IEnumerator = alist_Form1_Promoters.GetEnumerator()

                                    ' Promoters under an existing master follow the same path: a
                                    ' new promoter's key is read back for its directors, and an
                                    ' existing promoter's ID links its directors.
                                    While enumr_F1_Promoter.MoveNext()
                                        obj_F1_Promot = enumr_F1_Promoter.Current()
                                        obj_F1_Promot.FlagN1 = temp
                                        If obj_F1_Promot.ID = 0 Then

                                            cmdToExecute = New OleDbCommand

                                            If GetInsertQuery(obj_F1_Promot, cmdToExecute, tblPromoter) Then

                                                If cnt.ExecuteNonQuery(cmdToExecute) > 0 Then
                                                    m_WebException.Message = ER_RES_SUCCESS
                                                    Dim temp01 As Long
                                                    ' Like the read-back in the insert branch, this must
                                                    ' directly follow the promoter insert on cnt, so the
                                                    ' key belongs to this promoter and not to a
                                                    ' director.
                                                    temp01 = GetNewInsertedID(cnt, tblPromoter)
                                                    Dim enumr_D As IEnumerator = obj_F1_Promot.Alistparmoter.GetEnumerator()
                                                    While enumr_D.MoveNext
                                                        obj_Director = enumr_D.Current
                                                        obj_Director.DirectorId = temp01
                                                        If obj_Director.Id = 0 Then
                                                            cmdToExecute = New OleDbCommand
                                                            If GetInsertQuery(obj_Director, cmdToExecute, tblDirector) Then
                                                                If cnt.ExecuteNonQuery(cmdToExecute) <> 0 Then

                                                                Else
                                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                                    Exit While
                                                                End If
                                                            End If
                                                        Else
                                                            cmdToExecute = New OleDbCommand
                                                            If GetUpdateQuery(obj_Director, cmdToExecute, tblDirector) Then
                                                                If cnt.ExecuteNonQuery(cmdToExecute) <> 0 Then

                                                                Else
                                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                                    Exit While
                                                                End If
                                                            Else
                                                                m_WebException.Message = ER_RES_SYS_ERROR
                                                                Exit While
                                                            End If
                                                        End If
                                                    End While
                                                    If m_WebException.Message = ER_RES_SYS_ERROR Then
                                                        Exit While
                                                    End If


                                                Else
                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                    Exit While
                                                End If
                                            End If
                                        Else
                                            cmdToExecute = New OleDbCommand
                                            If GetUpdateQuery(obj_F1_Promot, cmdToExecute, tblPromoter) Then
                                                If cnt.ExecuteNonQuery(cmdToExecute) > 0 Then
                                                    m_WebException.Message = ER_RES_SUCCESS
                                                    Dim enumr_D As IEnumerator = obj_F1_Promot.Alistparmoter.GetEnumerator()
                                                    While enumr_D.MoveNext
                                                        obj_Director = enumr_D.Current
                                                        ' Directors of an existing promoter are linked to
                                                        ' that promoter's own ID, whether they are being
                                                        ' inserted or updated.
                                                        obj_Director.DirectorId = obj_F1_Promot.ID
                                                        If obj_Director.Id = 0 Then
                                                            cmdToExecute = New OleDbCommand
                                                            If GetInsertQuery(obj_Director, cmdToExecute, tblDirector) Then
                                                                If cnt.ExecuteNonQuery(cmdToExecute) <> 0 Then

                                                                Else
                                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                                    Exit While
                                                                End If
                                                            End If
                                                        Else
                                                            cmdToExecute = New OleDbCommand
                                                            If GetUpdateQuery(obj_Director, cmdToExecute, tblDirector) Then
                                                                If cnt.ExecuteNonQuery(cmdToExecute) <> 0 Then

                                                                Else
                                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                                    Exit While
                                                                End If
                                                            Else
                                                                m_WebException.Message = ER_RES_SYS_ERROR
                                                                Exit While
                                                            End If
                                                        End If
                                                    End While
                                                    If m_WebException.Message = ER_RES_SYS_ERROR Then
                                                        Exit While
                                                    End If
                                                Else
                                                    m_WebException.Message = ER_RES_SYS_ERROR
                                                    Exit While
                                                End If
                                            End If
                                        End If
                                    End While

                                Else
                                    ' The master update matched no row, so the whole save stops
                                    ' and rolls back.
                                    m_WebException.Message = ER_RES_SYS_ERROR
                                    Exit While
                                End If
                            Else
                                ' GetUpdateQuery did not build the master update, so the save
                                ' stops with an error.
                                m_WebException.Message = ER_RES_SYS_ERROR
                                Exit While
                            End If

                        End If

                    End While

                End If
            Else
                ' Reached only when the connection failed to open. Setting the error makes the
                ' Finally block roll back and return 0.
                m_WebException.Message = ER_RES_SYS_ERROR
            End If
        Catch ex As Exception
            ' Any exception, including one from a list passed as Nothing, becomes a system error
            ' message. The exception itself is not passed on to the caller.
            m_WebException.Message = ER_RES_SYS_ERROR

        Finally
            ' Commit happens only when Message equals ER_RES_SUCCESS exactly. Any other value,
            ' including one the caller passed in that nothing overwrote, rolls back every delete,
            ' insert and update made on cnt.
            If m_WebException.Message = ER_RES_SUCCESS Then

                CommitTrans = cnt.Commit()
                ' temp holds the id of the last master handled. If one master is inserted as 12,
                ' the call returns 12. For an existing master it returns that master's ID.
                Insert = temp
            Else

                CommitTrans = cnt.RollBack
                ' 0 is returned after every rollback. Saved masters never return 0, because that
                ' value marks an unsaved row.
                Insert = 0
            End If
            ' Closing runs after the commit or rollback on every path, including after an
            ' exception.
            CommitTrans = cnt.Close
            cnt = Nothing
        End Try
    End Function
#End Region
#Region "Get Record(S)"
    ''' <summary>
    ''' Returns the master rows whose Formid equals _frmtype, as one table in the DataSet named by
    ''' tblForm1_2. On any failure it returns the empty DataSet created below.
    ''' </summary>
    Public Function GetData(ByVal _frmtype As String) As System.Data.DataSet
        Dim cnt As ConClass
        Dim cmdToExecute As OleDbCommand
        Dim ds As New DataSet
        Dim arrTableFields As New ArrayList
        Dim arrTableNames As New ArrayList
        cnt = New ConClass(DBConnection)
        Try
            If cnt.Open Then

                cmdToExecute = New OleDbCommand

                ' The SQL text goes into arrTableNames and its table name into arrTableFields at
                ' the same index. GetDataSet receives both lists along with the command.
                arrTableNames.Add("Select * from " & tblForm1_2 & " where Formid=?")
                Dim fieldIndex As Integer = arrTableFields.Add(tblForm1_2)

                cmdToExecute.CommandType = CommandType.Text
                ' The command carries only the value for the single ? placeholder. OleDb binds it
                ' by position, so the @Formid name is not matched against anything.
                cmdToExecute.Parameters.AddWithValue("@Formid", _frmtype)
                ds = cnt.GetDataSet(cmdToExecute, arrTableNames, arrTableFields)

            End If
        Catch ex As Exception
        Finally
            ' Close runs even when Open failed or GetDataSet threw. The empty Catch means the
            ' caller sees only an empty DataSet in those cases.
            cnt.Close()
            cmdToExecute = Nothing
            cnt = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Returns every master row with no filter, under the table name tblForm1_2.
    ''' </summary>
    Public Function GetDataRecordMaster() As System.Data.DataSet
        Dim cnt As ConClass
        Dim cmdToExecute As OleDbCommand
        Dim ds As New DataSet
        Dim arrTableFields As New ArrayList
        Dim arrTableNames As New ArrayList
        cnt = New ConClass(DBConnection)
        Try
            If cnt.Open Then

                cmdToExecute = New OleDbCommand
                ' Same pairing as in GetData: SQL at one index of arrTableNames, and its table
                ' name at the same index of arrTableFields.
                Dim tableIndex As Integer = arrTableNames.Add("Select * from " & tblForm1_2 & "")
                Dim fieldIndex As Integer = arrTableFields.Add(tblForm1_2)
                cmdToExecute.CommandType = CommandType.Text
                ds = cnt.GetDataSet(cmdToExecute, arrTableNames, arrTableFields)
            End If
        Catch ex As Exception
        Finally
            Dim closed As Boolean = cnt.Close()
            cmdToExecute = Nothing
            cnt = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Returns every article row with no filter by master. The SQL names the table directly, while
    ''' the DataSet table name comes from tblForm1_DtlsOfArticles.
    ''' </summary>
    Public Function GetDataRecordArtical() As System.Data.DataSet
        Dim cnt As ConClass
        Dim cmdToExecute As OleDbCommand
        Dim ds As New DataSet
        Dim arrTableFields As New ArrayList
        Dim arrTableNames As New ArrayList
        cnt = New ConClass(DBConnection)
        Try
            If cnt.Open Then

                cmdToExecute = New OleDbCommand
                Dim tableIndex As Integer = arrTableNames.Add("Select * from Form1_DtlsOfArticles")
                arrTableFields.Add(tblForm1_DtlsOfArticles)
                cmdToExecute.CommandType = CommandType.Text
                ds = cnt.GetDataSet(cmdToExecute, arrTableNames, arrTableFields)
            End If
        Catch ex As Exception
        Finally
            Dim closed As Boolean = cnt.Close()
            cmdToExecute = Nothing
            cnt = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Loads one master's children into a single DataSet. Form rows are filtered on Form1_id, and
    ''' articles and promoters on Form1_2_Id, each under its own table name. masterId is an Integer
    ''' placed into the SQL text, so for 12 the first query ends with Form1_id=12 and only a number
    ''' can appear there.
    ''' </summary>
    Public Function GetDataForm1(ByVal masterId As Integer) As System.Data.DataSet
        Dim cnt As ConClass
        Dim cmdToExecute As OleDbCommand
        Dim ds As New DataSet
        Dim arrTableFields As New ArrayList
        Dim arrTableNames As New ArrayList
        cnt = New ConClass(DBConnection)
        Try
            If cnt.Open Then

                cmdToExecute = New OleDbCommand
                Dim firstIndex As Integer = arrTableNames.Add("SELECT * from " & tblForm1_1 & " where Form1_id=" & masterId)
                arrTableFields.Add(tblForm1_1)
                ' Articles and promoters are both filtered on Form1_2_Id, the same master id
                ' Insert wrote into their FlagN1 link.
                Dim tempIndex As Integer = arrTableNames.Add("Select * from " & tblForm1_DtlsOfArticles & " where Form1_2_Id =" & masterId & "")
                Dim tempIndex1 As Integer = arrTableFields.Add(tblForm1_DtlsOfArticles)
                Dim tempIndex2 As Integer = arrTableNames.Add("Select * from " & tblPromoter & " where Form1_2_Id =" & masterId & "")
                Dim tempIndex3 As Integer = arrTableFields.Add(tblPromoter)

                cmdToExecute.CommandType = CommandType.Text
                ds = cnt.GetDataSet(cmdToExecute, arrTableNames, arrTableFields)
            End If
        Catch ex As Exception
        Finally
            cnt.Close()
            cmdToExecute = Nothing
            cnt = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Returns the directors of one promoter, matched on Form1_Parmoterdetail_Id. ParmoterId is an
    ''' Integer placed into the SQL text as a number, and a promoter with no directors yields an
    ''' empty table.
    ''' </summary>
    Public Function GetParmoterDetails(ByVal ParmoterId As Integer) As System.Data.DataSet
        Dim cnt As ConClass
        Dim cmdToExecute As OleDbCommand
        Dim ds As New DataSet
        Dim arrTableFields As New ArrayList
        Dim arrTableNames As New ArrayList
        cnt = New ConClass(DBConnection)
        Try
            If cnt.Open Then

                cmdToExecute = New OleDbCommand
                Dim tableIndex As Integer = arrTableNames.Add("SELECT * from " & tblDirector & " where Form1_Parmoterdetail_Id=" & ParmoterId)
                Dim Index As Integer = arrTableFields.Add(tblDirector)
                cmdToExecute.CommandType = CommandType.Text
                ds = cnt.GetDataSet(cmdToExecute, arrTableNames, arrTableFields)
            End If
        Catch ex As Exception
        Finally
            cnt.Close()
            cmdToExecute = Nothing
            cnt = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Returns every promoter row across all masters, under the table name tblPromoter.
    ''' </summary>
    Public Function GetDataForm1_Promoters() As System.Data.DataSet
        Dim cnt As ConClass
        Dim cmdToExecute As OleDbCommand
        Dim ds As New DataSet
        Dim arrTableFields As New ArrayList
        Dim arrTableNames As New ArrayList
        cnt = New ConClass(DBConnection)
        Try
            If cnt.Open Then

                cmdToExecute = New OleDbCommand
                Dim tableIndex As Integer = arrTableNames.Add("SELECT * from " & tblPromoter & " ")
                arrTableFields.Add(tblPromoter)
                cmdToExecute.CommandType = CommandType.Text
                ds = cnt.GetDataSet(cmdToExecute, arrTableNames, arrTableFields)
            End If
        Catch ex As Exception
        Finally
            cnt.Close()
            cmdToExecute = Nothing
            cnt = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Returns every article row across all masters, under the table name tblForm1_DtlsOfArticles.
    ''' </summary>
    Public Function GetDataForm1_Articles() As System.Data.DataSet
        Dim cnt As ConClass
        Dim cmdToExecute As OleDbCommand
        Dim ds As New DataSet
        Dim arrTableFields As New ArrayList
        Dim arrTableNames As New ArrayList
        cnt = New ConClass(DBConnection)
        Try
            If cnt.Open Then

                cmdToExecute = New OleDbCommand
                Dim tableIndex As Integer = arrTableNames.Add("SELECT * from " & tblForm1_DtlsOfArticles & ";")
                arrTableFields.Add(tblForm1_DtlsOfArticles)
                cmdToExecute.CommandType = CommandType.Text
                ds = cnt.GetDataSet(cmdToExecute, arrTableNames, arrTableFields)
            End If
        Catch ex As Exception
        Finally
            Dim closed As Boolean = cnt.Close()
            cmdToExecute = Nothing
            cnt = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Returns three joined views of the director table, all registered under the table name
    ''' form1_dir_Compdetails. Each view joins one lookup in its WHERE clause, which acts as an
    ''' inner join: RegionTbl on Stateid, City on Cityid and SectorTbl on SectorId. A director whose
    ''' City id has no City row is missing from the city view but can still appear in the region and
    ''' sector views.
    ''' </summary>
    Public Function GetDataDirector() As System.Data.DataSet
        Dim cnt As ConClass
        Dim cmdToExecute As OleDbCommand
        Dim ds As New DataSet
        Dim arrTableFields As New ArrayList
        Dim arrTableNames As New ArrayList
        cnt = New ConClass(DBConnection)
        Try
            If cnt.Open Then

                cmdToExecute = New OleDbCommand
                ' The WHERE-clause join keeps only directors with a matching RegionTbl row, and
                ' each result row adds RegionName to the director's own columns.
                Dim tableIndex As Integer = arrTableNames.Add("SELECT form1_dir_Compdetails.*, RegionTbl.RegionName from form1_dir_Compdetails, RegionTbl where form1_dir_Compdetails.Stateid = RegionTbl.regionid;")
                arrTableFields.Add("form1_dir_Compdetails")
                Dim Index As Integer = arrTableNames.Add("SELECT form1_dir_Compdetails.*, City.CityName from form1_dir_Compdetails, City where form1_dir_Compdetails.Cityid = City.CityId ;")
                Dim Index1 As Integer = arrTableFields.Add("form1_dir_Compdetails")
                ' The third view adds SectorName the same way. It has no trailing semicolon,
                ' unlike the first two.
                Dim Index2 As Integer = arrTableNames.Add("SELECT form1_dir_Compdetails.*, SectorTbl.SectorName from form1_dir_Compdetails, SectorTbl where form1_dir_Compdetails.SectorId = SectorTbl.SectorId")
                Dim Index3 As Integer = arrTableFields.Add("form1_dir_Compdetails")
                cmdToExecute.CommandType = CommandType.Text
                ds = cnt.GetDataSet(cmdToExecute, arrTableNames, arrTableFields)
            End If
        Catch ex As Exception
        Finally
            cnt.Close()
            cmdToExecute = Nothing
            cnt = Nothing
        End Try
        Return ds
    End Function
#End Region
    'To check the Record in form1 where title year
    Public Function CheckRecordExist(ByVal FYear As Integer) As Boolean
        ' Reports whether the form1_2 table holds any row at all. The count from ExecuteScalar
        ' passes through NullToString and is compared with 0 by implicit conversion. Return True
        ' still runs the Finally block, so the connection closes on every path. A failed open or
        ' any exception yields False.
        Dim cmdToExecute As OleDbCommand
        Dim cnt As ConClass
        cnt = New ConClass(DBConnection)
        CheckRecordExist = False
        Try
            If cnt.Open Then
                cmdToExecute = New OleDbCommand
                ' OleDbCommand defaults to CommandType.Text, so the plain SQL needs no type set
                ' here.
                cmdToExecute.CommandText = "Select count(*) from form1_2"
                If NullToString(cnt.ExecuteScalar(cmdToExecute)) > 0 Then
                    Return True
                End If
            End If
        Catch ex As Exception
        Finally
            Dim closed As Boolean = cnt.Close()
            cmdToExecute = Nothing
            cnt = Nothing
        End Try
        Return False
    End Function
End Class
