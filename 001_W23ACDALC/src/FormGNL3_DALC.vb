Imports W23ACEntity
#Region "FormGNL Annexure 3"
''' <summary>
''' Each instance serves one company's database, chosen by the CompID given to the constructor.
''' Every method builds its own ConClass from getConString, opens it and closes it in its Finally
''' block, so no connection stays open between calls.
''' </summary>
Public Class FormGNL3_DALC
    Implements IDisposable
    ''' <summary>
    ''' Holds only the database file name: DBComp, then the company ID, then ".mdb". For example,
    ''' company 12 gives DBComp &amp; "12.mdb". Every ConClass in this class is created from it.
    ''' </summary>
    Dim getConString As String

    ''' <summary>
    ''' Set from the ByRef argument at the start of Insert and DeleteRec. Its Message, msgSaved or
    ''' msgNotSaved, is the only value their Finally blocks read to choose between commit and
    ''' rollback.
    ''' </summary>
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Prepares the company's Access connection through ConClass.CreateAccessConnection, using the
    ''' shared path and password settings. It then records the file name that every later method
    ''' opens.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        Dim con As Boolean
        con = ConClass.CreateAccessConnection(DBPath, DBpass, DBCompPwd, DBComp & CompID & ".mdb")
        getConString = DBComp & CompID & ".mdb"
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' No field holds a disposable resource, so both branches are empty and disposedValue only
        ' records that Dispose has run.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Saves one header from alist_FormGNL3_2, its entries from alist_FormGNL3 and their KMP rows
    ''' from alist_FormGNL3_KMP in a single transaction. It first deletes the KMP IDs in
    ''' aList_KMP_DeletedID. Returns the header ID when committed and 0 when rolled back.
    ''' alist_FormGNL3_2 must hold at least one item and the other two lists must not be Nothing;
    ''' otherwise the exception is caught and the call returns 0.
    ''' </summary>
    Public Function Insert(ByVal alist_FormGNL3 As ArrayList, ByVal alist_FormGNL3_KMP As ArrayList, _
                           ByVal alist_FormGNL3_2 As ArrayList, _
                           ByVal aList_KMP_DeletedID As ArrayList, _
                           ByRef webexception As BrasatiaException.BrasatiaException) As Integer

        Dim Con As New ConClass(getConString)
        Dim Cmd As OleDb.OleDbCommand
        Dim BaseClsFormGNL3 As W23ACEntity.FormGNL3
        Dim BaseClsFormGNL3_KMP As W23ACEntity.FormGNL3_KMPDetails
        Dim BaseClsFormGNL3_2 As W23ACEntity.FormGNL3_2
        Dim iFormGNL3ID As Integer
        Dim iFormGNL3_KMP As Integer
        Dim iFormGNL3_2ID As Integer
        Dim bResult As Boolean = False
        Dim Query As String
        Dim k As Integer
        Try
            ' From here on each step overwrites Message, and its last value alone decides in
            ' Finally whether the work is committed and the header ID returned.
            objBrasatiaException = webexception
            If Con.Open = True Then
                If Con.BeginTransaction() Then
                    ' Both enumerators are created once, before any loop, so the KMP list is
                    ' walked only once for the whole call. With two new entries and three KMP
                    ' rows, all three rows are handled under the first entry that reaches the
                    ' inner loop, and the second entry finds the enumerator already at its end.
                    Dim dsfrmGNL3 As IEnumerator = alist_FormGNL3.GetEnumerator
                    Dim dsfrmGNL3_KMP As IEnumerator = alist_FormGNL3_KMP.GetEnumerator
                    Dim m As Integer = 0

                    Cmd = New OleDb.OleDbCommand

                    ' Deletions run first and inside the transaction, so a later rollback undoes
                    ' them too. A Nothing or empty list skips them, and a delete that removes no
                    ' row does not stop the save.
                    If Not aList_KMP_DeletedID Is Nothing Then
                        If aList_KMP_DeletedID.Count > 0 Then
                            For m = 0 To aList_KMP_DeletedID.Count - 1
                                ' Each ID is appended to the command text, so a list holding 5 and
                                ' 9 runs two deletes, one per ID, through the same command object.
                                Query = "#DELETE W23AC_FormGNL3KMP WHERE ID= " & aList_KMP_DeletedID(m)
                                Cmd.CommandType = CommandType.Text
                                Cmd.CommandText = Query.ToString
                                Dim iResult As Double
                                iResult = Con.ExecuteNonQuery(Cmd)
                            Next m
                        End If
                    End If

                    'Start for Table :w23ac_Form GNL 3
                    BaseClsFormGNL3_2 = CType(alist_FormGNL3_2.Item(0), W23ACEntity.FormGNL3_2)
                    ' Defaults the returned ID to the header's own ID, so the update path returns
                    ' it unchanged. An ID of 0 marks a header that is not yet in the table.
                    iFormGNL3_2ID = BaseClsFormGNL3_2.ID
                    If BaseClsFormGNL3_2.ID = 0 Then
                        Cmd = New OleDb.OleDbCommand
                        If GetInsertQuery(BaseClsFormGNL3_2, Cmd, "W23AC_FormGNL3") = True Then
                            Dim iResult1 As Double
                            iResult1 = Con.ExecuteNonQuery(Cmd)
                            If iResult1 > 0 Then
                                ' GetNewInsertedID is called on the same ConClass, inside the
                                ' transaction, to read back the key given to the header just
                                ' inserted. Entries are written only when that key is positive.
                                iFormGNL3_2ID = GetNewInsertedID(Con, "W23AC_FormGNL3")
                                If iFormGNL3_2ID > 0 Then
                                    While dsfrmGNL3.MoveNext
                                        'Start again
                                        BaseClsFormGNL3 = CType(dsfrmGNL3.Current, W23ACEntity.FormGNL3)
                                        ' On this path only entries with ID 0 are written; an
                                        ' entry that already has an ID is left alone.
                                        If BaseClsFormGNL3.ID = 0 Then
                                            Cmd = New OleDb.OleDbCommand
                                            ' FlagN1 is the link column. The header's new ID must
                                            ' be put into the entity before GetInsertQuery builds
                                            ' the command from it, so these two lines cannot swap.
                                            BaseClsFormGNL3.FlagN1 = iFormGNL3_2ID
                                            If GetInsertQuery(BaseClsFormGNL3, Cmd, "W23AC_Form3") = True Then
                                                Dim intResultqueary As Double
                                                intResultqueary = Con.ExecuteNonQuery(Cmd)
                                                If intResultqueary > 0 Then
                                                    ' The entry's new key is read back the same way and
                                                    ' then stored in FlagN1 of each KMP row inserted
                                                    ' below.
                                                    iFormGNL3ID = GetNewInsertedID(Con, "W23AC_Form3")
                                                    If iFormGNL3ID > 0 Then
                                                        'Start for Detail GNL3
                                                        objBrasatiaException.Message = msgSaved
                                                        While objBrasatiaException.Message = msgSaved AndAlso dsfrmGNL3_KMP.MoveNext
                                                            ' Every KMP row on this path is inserted as a new
                                                            ' row, whatever its ID.
                                                            BaseClsFormGNL3_KMP = CType(dsfrmGNL3_KMP.Current, W23ACEntity.FormGNL3_KMPDetails)
                                                            BaseClsFormGNL3_KMP.FlagN1 = iFormGNL3ID
                                                            Cmd = New OleDb.OleDbCommand
                                                            If GetInsertQuery(BaseClsFormGNL3_KMP, Cmd, "W23AC_FormGNL3KMP") = True Then
                                                                Dim intResultForGNL3_KMP As Double
                                                                intResultForGNL3_KMP = Con.ExecuteNonQuery(Cmd)
                                                                If intResultForGNL3_KMP > 0 Then
                                                                    objBrasatiaException.Message = msgSaved
                                                                Else
                                                                    objBrasatiaException.Message = msgNotSaved
                                                                End If
                                                            Else
                                                                objBrasatiaException.Message = msgNotSaved
                                                            End If
                                                        End While
                                                    Else
                                                        objBrasatiaException.Message = msgNotSaved
                                                    End If
                                                Else
                                                    objBrasatiaException.Message = msgNotSaved
                                                    ' Leaving the entries loop with msgNotSaved makes
                                                    ' Finally roll back, including the header insert and
                                                    ' the KMP deletes above.
                                                    Exit While
                                                End If
                                            Else
                                                objBrasatiaException.Message = msgNotSaved
                                                Exit While
                                            End If
                                        End If
                                        ' Any failure recorded for this entry stops the loop, so
                                        ' no later entry is written into a transaction that
                                        ' Finally will roll back.
                                        If objBrasatiaException.Message = msgNotSaved Then
                                            Exit While
                                        End If
                                    End While
                                End If
                            Else
                                objBrasatiaException.Message = msgNotSaved
                            End If
                        Else
                            objBrasatiaException.Message = msgNotSaved
                        End If
                    Else
                        ' For an existing header, the header is updated in place and must affect
                        ' at least one row before its entries are touched.
                        Cmd = New OleDb.OleDbCommand
                        If GetUpdateQuery(BaseClsFormGNL3_2, Cmd, "W23AC_FormGNL3") = True Then
                            Dim iResult1 As Double
                            iResult1 = Con.ExecuteNonQuery(Cmd)
                            If iResult1 > 0 Then
                                iFormGNL3ID = CInt(BaseClsFormGNL3_2.ID)
                                ' On this path the returned ID and the FlagN1 link value are both
                                ' the existing header ID.
                                iFormGNL3_2ID = iFormGNL3ID
                                If iFormGNL3ID > 0 Then
                                    While dsfrmGNL3.MoveNext
                                        'Start again
                                        BaseClsFormGNL3 = CType(dsfrmGNL3.Current, W23ACEntity.FormGNL3)
                                        BaseClsFormGNL3.FlagN1 = iFormGNL3ID
                                        ' Entries that already have an ID are updated here, and
                                        ' entries with ID 0 are inserted.
                                        If BaseClsFormGNL3.ID >= 0 Then
                                            BaseClsFormGNL3.FlagN1 = iFormGNL3ID
                                            Cmd = New OleDb.OleDbCommand
                                            If If(BaseClsFormGNL3.ID > 0, GetUpdateQuery(BaseClsFormGNL3, Cmd, "W23AC_Form3"), GetInsertQuery(BaseClsFormGNL3, Cmd, "W23AC_Form3")) = True Then
                                                Dim intResultqueary As Double
                                                intResultqueary = Con.ExecuteNonQuery(Cmd)
                                                If intResultqueary > 0 Then
                                                    ' KMP rows on this path follow their own ID: 0 means
                                                    ' insert a new row, and any other value means update
                                                    ' the existing one.
                                                    objBrasatiaException.Message = msgSaved
                                                    While objBrasatiaException.Message = msgSaved AndAlso dsfrmGNL3_KMP.MoveNext
                                                        'Start for KMP_ DETAIL 
                                                        BaseClsFormGNL3_KMP = CType(dsfrmGNL3_KMP.Current, W23ACEntity.FormGNL3_KMPDetails)
                                                        ' On this path each KMP row gets the header ID in
                                                        ' FlagN1.
                                                        BaseClsFormGNL3_KMP.FlagN1 = iFormGNL3ID
                                                        If BaseClsFormGNL3_KMP.ID = 0 Then
                                                            Cmd = New OleDb.OleDbCommand
                                                            If GetInsertQuery(BaseClsFormGNL3_KMP, Cmd, "W23AC_FormGNL3KMP") = True Then
                                                                Dim intResultForGNL3_KMP As Double
                                                                intResultForGNL3_KMP = Con.ExecuteNonQuery(Cmd)
                                                                If intResultForGNL3_KMP > 0 Then
                                                                    objBrasatiaException.Message = msgSaved
                                                                Else
                                                                    objBrasatiaException.Message = msgNotSaved
                                                                End If
                                                            Else
                                                                objBrasatiaException.Message = msgNotSaved
                                                            End If
                                                        Else
                                                            Cmd = New OleDb.OleDbCommand
                                                            If GetUpdateQuery(BaseClsFormGNL3_KMP, Cmd, "W23AC_FormGNL3KMP") = True Then
                                                                Dim intResultForGNL3_KMP As Double
                                                                intResultForGNL3_KMP = Con.ExecuteNonQuery(Cmd)
                                                                If intResultForGNL3_KMP > 0 Then
                                                                    objBrasatiaException.Message = msgSaved
                                                                Else
                                                                    objBrasatiaException.Message = msgNotSaved
                                                                End If
                                                            Else
                                                                objBrasatiaException.Message = msgNotSaved
                                                            End If
                                                        End If

                                                    End While
                                                Else
                                                    objBrasatiaException.Message = msgNotSaved
                                                    ' An entry update that affects no row, for example
                                                    ' because its ID is no longer in W23AC_Form3, ends
                                                    ' the loop and leads to a rollback.
                                                    Exit While
                                                End If
                                            Else
                                                objBrasatiaException.Message = msgNotSaved
                                                Exit While
                                            End If
                                        End If
                                        If objBrasatiaException.Message = msgNotSaved Then
                                            Exit While
                                        End If
                                    End While
                                End If
                            Else
                                objBrasatiaException.Message = msgNotSaved
                            End If
                        Else
                            objBrasatiaException.Message = msgNotSaved
                        End If
                    End If
                End If
            Else
                ' A failed Open is recorded as not saved, so Finally rolls back and returns 0.
                objBrasatiaException.Message = msgNotSaved
            End If
        Catch ex As Exception
            objBrasatiaException.Message = msgNotSaved
        Finally
            ' Runs after success, failure or a caught exception. Only msgSaved commits and returns
            ' the header ID; any other Message rolls back everything this call wrote, including
            ' the KMP deletes, and returns 0.
            If objBrasatiaException.Message = msgSaved Then
                bResult = Con.Commit
                Insert = iFormGNL3_2ID
            Else
                bResult = Con.RollBack
                Insert = 0
            End If
            ' The connection is closed on both paths, after the commit or rollback.
            bResult = Con.Close
            Con = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Loads the header rows whose ID_Tab2 equals FYear into a table named W23AC_FormGNL3. arr and
    ''' arrTab are paired by position: the query at index i fills the table named at index i. When
    ''' Open fails or an exception is raised, the caller gets the empty DataSet created below, not
    ''' Nothing.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer) As DataSet
        Dim oldbcmd As OleDb.OleDbCommand
        Dim oCon As ConClass
        oCon = New ConClass(getConString)
        Dim dsData As New DataSet
        Dim arr As New ArrayList
        Dim arrTab As New ArrayList
        Dim Query As String
        Dim iSelectQuery As Integer
        Dim iSelectTableName As Integer
        Try
            If oCon.Open Then
                oldbcmd = New OleDb.OleDbCommand
                iSelectQuery = arr.Add("#SELECT * FROM W23AC_FormGNL3 WHERE ID_Tab2= " & FYear & " ")
                iSelectTableName = arrTab.Add("W23AC_FormGNL3")
                oldbcmd.CommandType = CommandType.Text
                dsData = oCon.GetDataSet(oldbcmd, arr, arrTab)
            End If
        Catch ex As Exception

        Finally
            ' Close runs even when Open failed or GetDataSet threw.
            oCon.Close()
            oldbcmd = Nothing
            oCon = Nothing
        End Try
        Return dsData
    End Function
    ''' <summary>
    ''' Loads the entries whose ID_Tab8 equals ID_tbl2, the link to one header, into a table named
    ''' W23AC_Form3. Any failure returns an empty DataSet.
    ''' </summary>
    Public Function GetDataFormGNL3(ByVal _frmType As String, ByVal ID_tbl2 As Integer) As DataSet
        Dim oldbcmd As OleDb.OleDbCommand
        Dim oCon As ConClass
        oCon = New ConClass(getConString)
        Dim dsData As New DataSet
        Dim arr As New ArrayList
        Dim arrTab As New ArrayList
        Dim Query As String
        Dim iSelectQuery As Integer
        Dim iSelectTableName As Integer
        Try
            If oCon.Open Then
                oldbcmd = New OleDb.OleDbCommand
                iSelectQuery = arr.Add("#SELECT * FROM W23AC_Form3 WHERE ID_Tab8= " & ID_tbl2)
                iSelectTableName = arrTab.Add("W23AC_Form3")
                oldbcmd.CommandType = CommandType.Text
                dsData = oCon.GetDataSet(oldbcmd, arr, arrTab)
            End If
        Catch ex As Exception
        Finally
            Dim bResult As Boolean = oCon.Close()
            oldbcmd = Nothing
            oCon = Nothing
        End Try
        Return dsData
    End Function
    ''' <summary>
    ''' Loads every KMP row with no filter, so the caller must pick out the rows for one entry or
    ''' header by FlagN1.
    ''' </summary>
    Public Function GetDataFormGNL3_KMP() As DataSet
        Dim oldbcmd As OleDb.OleDbCommand
        Dim oCon As ConClass
        oCon = New ConClass(getConString)
        Dim dsData As New DataSet
        Dim arr As New ArrayList
        Dim arrTab As New ArrayList
        Dim Query As String
        Dim iSelectQuery As Integer
        Dim iSelectTableName As Integer
        Try
            If oCon.Open Then
                oldbcmd = New OleDb.OleDbCommand
                iSelectQuery = arr.Add("#SELECT * FROM W23AC_FormGNL3KMP ")
                iSelectTableName = arrTab.Add("W23AC_FormGNL3KMP")
                oldbcmd.CommandType = CommandType.Text
                dsData = oCon.GetDataSet(oldbcmd, arr, arrTab)
            End If
        Catch ex As Exception

        Finally
            Dim bResult As Boolean = oCon.Close()
            oldbcmd = Nothing
            oCon = Nothing
        End Try
        Return dsData
    End Function


    ''' <summary>
    ''' Hands GetDataSet the two position-paired lists built below. As in the other loaders, any
    ''' exception is swallowed and the DataSet may come back empty.
    ''' </summary>
    Public Function GetData_FormGNL3_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer) As DataSet
        Dim oldbcmd As OleDb.OleDbCommand
        Dim oCon As ConClass
        oCon = New ConClass(getConString)
        Dim dsData As New DataSet
        Dim arr As New ArrayList
        Dim arrTab As New ArrayList
        Dim Query As String
        Dim iSelectQuery As Integer
        Dim iSelectTableName As Integer
        Try
            If oCon.Open Then
                oldbcmd = New OleDb.OleDbCommand
                iSelectQuery = arr.Add("#SELECT * FROM W23AC_FormGNL3 WHERE ID_Tab2= " & FYear & " ")
                iSelectTableName = arrTab.Add("W23AC_FormGNL3")
                iSelectQuery = arr.Add("#SELECT * FROM W23AC_Form3 WHERE ID_Tab8= " & ID_tbl2)
                iSelectTableName = arrTab.Add("W23AC_Form3")
                iSelectQuery = arr.Add("#SELECT * FROM W23AC_FormGNL3KMP ")
                iSelectTableName = arrTab.Add("W23AC_FormGNL3KMP")
                oldbcmd.CommandType = CommandType.Text
                dsData = oCon.GetDataSet(oldbcmd, arr, arrTab)
            End If
        Catch ex As Exception

        Finally
            Dim bResult As Boolean = oCon.Close()
            oldbcmd = Nothing
            oCon = Nothing
        End Try
        Return dsData
    End Function
    ''' <summary>
    ''' Counts the header rows for FYear with ExecuteScalar. Returns True only when CheckDBNull of
    ''' the count is above 0, and False when Open fails or anything throws.
    ''' </summary>
    Public Function CheckRecordExist(ByVal FYear As Integer) As Boolean
        Dim oldbcmd As OleDb.OleDbCommand
        Dim oCon As ConClass
        oCon = New ConClass(getConString)
        Dim iNo As Boolean = False
        Dim Query As String

        Try
            If oCon.Open Then
                oldbcmd = New OleDb.OleDbCommand
                oldbcmd.CommandText = "#SELECT count(*) from W23AC_FormGNL3 where ID_Tab2= " & FYear & " "
                Dim result As Object = oCon.ExecuteScalar(oldbcmd)
                If CheckDBNull(result, enumObjectType.StrType) > 0 Then
                    iNo = True
                End If
            End If
        Catch ex As Exception

        Finally
            Dim bResult As Boolean = oCon.Close()
            oldbcmd = Nothing
            oCon = Nothing
        End Try
        Return iNo
    End Function

    ''' <summary>
    ''' Loads every row of W23AC_Class3_2, with no filter, into a table of the same name.
    ''' </summary>
    Public Function GetDataDirector() As DataSet
        Dim oldbcmd As OleDb.OleDbCommand
        Dim oCon As ConClass
        oCon = New ConClass(getConString)
        Dim dsData As New DataSet
        Dim arr As New ArrayList
        Dim arrTab As New ArrayList
        Dim Query As String
        Dim iSelectQuery As Integer
        Dim iSelectTableName As Integer
        Try
            If oCon.Open Then
                oldbcmd = New OleDb.OleDbCommand
                iSelectQuery = arr.Add("#SELECT * from W23AC_Class3_2 ")
                iSelectTableName = arrTab.Add("W23AC_Class3_2")
                oldbcmd.CommandType = CommandType.Text
                dsData = oCon.GetDataSet(oldbcmd, arr, arrTab)
            End If
        Catch ex As Exception

        Finally
            Dim bResult As Boolean = oCon.Close()
            oldbcmd = Nothing
            oCon = Nothing
        End Try
        Return dsData
    End Function
    ''' <summary>
    ''' Deletes in child-to-parent order: rows of W23AC_FormGNL3KMP whose FlagN1 equals id, then
    ''' entries whose ID_Tab8 equals id, then headers whose ID_Tab2 equals id. Each delete runs
    ''' even when the one before removed no row. Message becomes msgSaved, and the work
    ''' commits, only when the last delete removes a row.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, _
                              ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim oldbcmd As OleDb.OleDbCommand
        Dim oCon As New ConClass(getConString)
        Dim bResult As Boolean = False

        Try
            objBrasatiaException = webexception
            If oCon.Open Then
                If oCon.BeginTransaction() Then
                    objBrasatiaException.Message = msgNotSaved
                    oldbcmd = New OleDb.OleDbCommand
                    oldbcmd.CommandType = CommandType.Text
                    oldbcmd.CommandText = "#DELETE W23AC_FormGNL3KMP WHERE FlagN1= " & id
                    ' The later deletes run even when no KMP row matches, and Message is set
                    ' here, so the caller's earlier Message does not decide the outcome.
                    If oCon.ExecuteNonQuery(oldbcmd) >= 0 Then
                        oldbcmd = New OleDb.OleDbCommand
                        oldbcmd.CommandType = CommandType.Text
                        oldbcmd.CommandText = "#DELETE FROM W23AC_Form3 WHERE ID_Tab8= " & id
                        If oCon.ExecuteNonQuery(oldbcmd) >= 0 Then
                            oldbcmd = New OleDb.OleDbCommand
                            oldbcmd.CommandType = CommandType.Text
                            oldbcmd.CommandText = "#DELETE FROM W23AC_FormGNL3 WHERE ID_Tab2= " & id
                            If oCon.ExecuteNonQuery(oldbcmd) > 0 Then
                                objBrasatiaException.Message = msgSaved
                            Else
                                objBrasatiaException.Message = msgNotSaved
                            End If
                        End If
                    End If
                Else
                    objBrasatiaException.Message = msgNotSaved
                End If
            End If
        Catch ex As Exception
            objBrasatiaException.Message = msgNotSaved
        Finally
            ' Commit or rollback follows Message. The Boolean finally returned is the result of
            ' Close, so callers learn from Message, not from the return value, whether the delete
            ' was kept.
            If objBrasatiaException.Message = msgSaved Then
                bResult = oCon.Commit
            Else
                bResult = False
                bResult = oCon.RollBack
            End If
            bResult = oCon.Close
            oldbcmd = Nothing
            oCon = Nothing
        End Try
        Return bResult
    End Function


End Class
#End Region
