Imports W23ACEntity
Imports Brasatia.Web.WebUtil
Imports BrasatiaException
''' <summary>
''' Data access for one company's Form18 header table (Form18_2) and its detail table (Form18). Each
''' public method opens its own ConClass on the stored database name and closes it in Finally, so an
''' instance holds no open connection between calls.
''' </summary>
Public Class Form18_DALC
    Implements IDisposable
#Region " constant defination "
#End Region

#Region "  Class Variables"
    ''' <summary>
    ''' Holds only the company database file name, not a full connection string. Every method passes
    ''' it to a new ConClass.
    ''' </summary>
    Dim _connectionStr As String
    ''' <summary>
    ''' Each save or delete method points this field at the caller's exception object and writes a
    ''' status of "SUCCESS" or "NOTINSERTED" to its Message. Calls on one instance share it, so
    ''' concurrent calls on the same instance would overwrite each other's status.
    ''' </summary>
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Guards Dispose so its body runs at most once per instance.
    ''' </summary>
    Private disposed As Boolean = False
#End Region

#Region " Constructor "
    Public Sub New(ByVal CompID As Integer)
        ' The returned Boolean is kept only in a local and never checked. The file name is built
        ' from the company number; for example, CompID 5 gives DBComp & "5.mdb".
        Dim connection As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, ProgDtlEntity.AccessProvider, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        ' Must produce the same name as the one built on the line above, because later calls open
        ' the database by this value alone.
        _connectionStr = DatabaseSetup.DBComp & CompID & ".mdb"
    End Sub
#End Region

#Region " Dispose "
    ''' <summary>
    ''' Standard dispose pattern. The class owns no disposable resources, so this only records that
    ''' disposal happened.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
                ' Release other disposable objects
            End If
        End If
        ' Set outside the If, so repeated calls leave the flag True.
        Me.disposed = True
    End Sub
#Region " IDisposable Support "
    Overloads Public Sub Dispose() Implements IDisposable.Dispose
        ' Tell the GC not to call the finalizer since
        ' we've already disposed of this class
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region
#End Region

#Region " Public Function"


    ''' <summary>
    ''' Saves one header with its detail rows in a single transaction and returns the header ID. A
    ''' header ID of 0 means insert; any other ID means update. Each detail row is likewise inserted
    ''' when its ID is 0 and updated otherwise. Every detail gets FlagN1 set to the header ID before
    ''' it is written. webexception.Message tells whether the work was committed; a new header
    ''' that was rolled back returns 0.
    ''' </summary>
    Public Function Insert(ByVal alist_Form18 As ArrayList, ByVal alist_Form18_2 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim ID As Integer
        Dim objCon As New ConClass(_connectionStr)
        Dim IsSuccess As Boolean = True
        Try
            objBrasatiaException = webexception
            If objCon.Open Then
                If objCon.BeginTransaction Then
                    ' The enumerator is created before the header branch so both branches walk the
                    ' same detail list from its start.
                    Dim enuml As IEnumerator = alist_Form18.GetEnumerator
                    Dim count As Integer = 0
                    Dim objCBE As Form18_2

                    ' Only the first element of the header list is used. An empty list throws
                    ' here, which the Catch turns into NOTINSERTED and a rollback.
                    objCBE = alist_Form18_2.Item(0)

                    If objCBE.ID = 0 Then
                        Dim cmdITm As New OleDb.OleDbCommand
                        If DatabaseSetup.GetInsertQuery(objCBE, cmdITm, "Form18_2") Then
                            Dim iRetVal As Integer = objCon.ExecuteNonQuery(cmdITm)
                            If iRetVal > 0 Then
                                ' The new key is read on the same open connection, inside the open
                                ' transaction, right after the insert. The detail rows depend on
                                ' it as their parent link.
                                ID = DatabaseSetup.GetNewInsertedID(objCon, "Form18_2")
                                If ID > 0 Then
                                    objBrasatiaException.Message = "SUCCESS"
                                    Do While enuml.MoveNext()
                                        Dim objCBETrans As Form18 = enuml.Current
                                        If objCBETrans.ID = 0 Then
                                            Dim ctmd1 As New OleDb.OleDbCommand
                                            ' Links the detail to its header. For example, if the
                                            ' new header gets ID 7, every detail row in this save
                                            ' is written with FlagN1 = 7.
                                            objCBETrans.FlagN1 = ID
                                            If DatabaseSetup.GetInsertQuery(objCBETrans, ctmd1, "Form18") Then
                                                iRetVal = objCon.ExecuteNonQuery(ctmd1)
                                                If iRetVal > 0 Then
                                                    objBrasatiaException.Message = "SUCCESS"
                                                Else

                                                    ' This path does not leave the loop directly. The
                                                    ' Message check after the If does that.
                                                    objBrasatiaException.Message = "NOTINSERTED"
                                                End If
                                            Else
                                                objBrasatiaException.Message = "NOTINSERTED"
                                                Exit Do
                                            End If
                                        Else
                                            Dim ctmd1 As New OleDb.OleDbCommand
                                            objCBETrans.FlagN1 = ID
                                            If DatabaseSetup.GetUpdateQuery(objCBETrans, ctmd1, "Form18") Then
                                                iRetVal = objCon.ExecuteNonQuery(ctmd1)
                                                If iRetVal > 0 Then
                                                    objBrasatiaException.Message = "SUCCESS"
                                                Else
                                                    objBrasatiaException.Message = "NOTINSERTED"
                                                    Exit Do
                                                End If
                                            Else
                                                objBrasatiaException.Message = "NOTINSERTED"
                                                Exit Do
                                            End If
                                        End If
                                        ' Any write that set NOTINSERTED ends the loop here, so no
                                        ' further details are written and the Finally rolls
                                        ' everything back. This includes an insert that affected
                                        ' zero rows.
                                        If Not objBrasatiaException.Message = "NOTINSERTED" Then
                                        Else
                                            Exit Do
                                        End If
                                    Loop
                                End If
                            Else
                                objBrasatiaException.Message = "NOTINSERTED"
                            End If
                        Else
                            objBrasatiaException.Message = "NOTINSERTED"
                        End If
                    Else
                        ' Existing header: it is updated in place, and its own ID becomes the
                        ' parent key for the details.
                        Dim cmdITm As New OleDb.OleDbCommand
                        If DatabaseSetup.GetUpdateQuery(objCBE, cmdITm, "Form18_2") Then
                            Dim iRetVal As Integer = objCon.ExecuteNonQuery(cmdITm)
                            If iRetVal > 0 Then
                                ' No new key is fetched. The header keeps its ID, so the details
                                ' keep the same FlagN1 link.
                                ID = objCBE.ID
                                If ID > 0 Then
                                    objBrasatiaException.Message = "SUCCESS"
                                    Do While enuml.MoveNext()
                                        Dim objCBETrans As Form18 = enuml.Current
                                        If objCBETrans.ID = 0 Then
                                            Dim ctmd1 As New OleDb.OleDbCommand
                                            objCBETrans.FlagN1 = ID
                                            If DatabaseSetup.GetInsertQuery(objCBETrans, ctmd1, "Form18") Then
                                                iRetVal = objCon.ExecuteNonQuery(ctmd1)
                                                If iRetVal > 0 Then
                                                    objBrasatiaException.Message = "SUCCESS"
                                                Else

                                                    objBrasatiaException.Message = "NOTINSERTED"
                                                End If
                                            Else
                                                objBrasatiaException.Message = "NOTINSERTED"
                                                Exit Do
                                            End If
                                        Else
                                            Dim ctmd1 As New OleDb.OleDbCommand
                                            objCBETrans.FlagN1 = ID
                                            If DatabaseSetup.GetUpdateQuery(objCBETrans, ctmd1, "Form18") Then
                                                iRetVal = objCon.ExecuteNonQuery(ctmd1)
                                                If iRetVal > 0 Then
                                                    objBrasatiaException.Message = "SUCCESS"
                                                Else
                                                    objBrasatiaException.Message = "NOTINSERTED"
                                                    Exit Do
                                                End If
                                            Else
                                                objBrasatiaException.Message = "NOTINSERTED"
                                                Exit Do
                                            End If
                                        End If
                                        If Not objBrasatiaException.Message = "NOTINSERTED" Then
                                        Else
                                            Exit Do
                                        End If
                                    Loop
                                End If
                            Else
                                objBrasatiaException.Message = "NOTINSERTED"
                            End If
                        Else
                            objBrasatiaException.Message = "NOTINSERTED"
                        End If
                    End If

                Else
                    objBrasatiaException.Message = "NOTINSERTED"
                End If
            End If
        Catch e As Exception
            ' Any exception in the save, including a bad cast of a list item, is reduced to
            ' NOTINSERTED so that the Finally rolls back.
            objBrasatiaException.Message = "NOTINSERTED"
        Finally

            ' The commit depends only on the Message value left by the last step. Every other
            ' value, including one left unchanged from the caller, rolls the transaction back and
            ' marks the save as failed.
            If objBrasatiaException.Message = "SUCCESS" Then
                objCon.Commit()
            Else
                objCon.RollBack()
                IsSuccess = False
                If ID > 0 AndAlso CType(alist_Form18_2(0), Form18_2).ID = 0 Then ID = 0
            End If
            objCon.Close()
            objCon = Nothing
        End Try
        ' ID keeps the header key assigned above, except for a new header that was rolled back.
        ' It stays 0 if no header key was obtained.
        Return ID
    End Function

    ''' <summary>
    ''' Deletes the header and then its details in one transaction. Returns True only when the
    ''' Finally block commits.
    ''' </summary>
    Public Function deleteRec(ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim cmd As OleDb.OleDbCommand
        Dim objCon As New ConClass(_connectionStr)
        Dim bReturn As Boolean = True
        Try
            objBrasatiaException = webexception
            If objCon.Open Then
                If objCon.BeginTransaction Then
                    cmd = New OleDb.OleDbCommand
                    cmd.CommandType = CommandType.Text
                    ' The Integer is concatenated into the SQL, so only numeric text reaches the
                    ' statement. The header must delete at least one row before the details are
                    ' touched.
                    cmd.CommandText = "Delete From Form18_2 where ID = " & Id
                    If objCon.ExecuteNonQuery(cmd) > 0 Then
                        cmd.CommandType = CommandType.Text
                        ' The same command object is reused; only its text changes for the detail
                        ' delete.
                        cmd.CommandText = "Delete From Form18 where FlagN1 = " & Id
                        ' SUCCESS is set once the header delete affected rows and the detail delete
                        ' ran, even when the header has no detail rows.
                        If objCon.ExecuteNonQuery(cmd) >= 0 Then
                            objBrasatiaException.Message = "SUCCESS"
                        End If
                    Else
                        objBrasatiaException.Message = "NOTINSERTED"
                    End If
                End If
            End If
        Catch e As Exception
            objBrasatiaException.Message = "NOTINSERTED"
        Finally
            ' Commit and the return value follow the same test. Anything except SUCCESS rolls back
            ' and returns False.
            If objBrasatiaException.Message = "SUCCESS" Then
                objCon.Commit()
            Else
                bReturn = False
                objCon.RollBack()
            End If
            objCon.Close()

            cmd = Nothing
            objCon = Nothing
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Returns the headers for one financial year. If the connection does not open or the query
    ''' throws, the initially created empty DataSet is returned and the error is dropped.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer) As DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim objCon As New ConClass(_connectionStr)
        Dim ds As New DataSet
        Dim select_condition As New ArrayList
        Dim CommonCondition As New ArrayList
        Try
            If objCon.Open Then
                cmd = New OleDb.OleDbCommand
                ' The filter clause and the table name are passed as two separate ArrayLists for
                ' ConClass.GetDataSet to combine.
                select_condition.Add(" Where FYear = " & FYear & "")
                CommonCondition.Add("Form18_2")
                cmd.CommandType = CommandType.Text
                ds = objCon.GetDataSet(cmd, select_condition, CommonCondition)
            End If
        Catch ex As Exception

        Finally
            objCon.Close()
            cmd = Nothing
            objCon = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Returns the detail rows whose FlagN1 equals the given header ID, which is the link written
    ''' by Insert. Errors give back the empty DataSet created at the start.
    ''' </summary>
    Public Function GetDataForm18(ByVal _frmType As String, ByVal ID_tbl2 As Integer) As DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim objCon As New ConClass(_connectionStr)
        Dim ds As New DataSet
        Dim select_condition As New ArrayList
        Dim CommonCondition As New ArrayList
        Try
            If objCon.Open Then
                cmd = New OleDb.OleDbCommand
                ' ID_tbl2 is an Integer, so the concatenated clause can only contain a number.
                select_condition.Add(" Where FlagN1 = " & ID_tbl2)
                CommonCondition.Add("Form18")
                cmd.CommandType = CommandType.Text
                ds = objCon.GetDataSet(cmd, select_condition, CommonCondition)
            End If
        Catch ex As Exception

        Finally
            objCon.Close()
            cmd = Nothing
            objCon = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Returns the summed FC1 to FC4 figures of the details under one header as a DataSet. Failures
    ''' give back an empty DataSet.
    ''' </summary>
    Public Function GetData_FormINC22_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer) As DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim objCon As New ConClass(_connectionStr)
        Dim ds As New DataSet
        Dim select_condition As New ArrayList
        Dim CommonCondition As New ArrayList
        Try
            If objCon.Open Then
                cmd = New OleDb.OleDbCommand
                ' The chosen form's saved answers under the names the INC-22 writer reads (view FORM22_INC).
                cmd.Parameters.Add(New OleDb.OleDbParameter("ID", ID_tbl2))
                select_condition.Add("select * from FORM22_INC where FlagN1 = ?")
                CommonCondition.Add("FORM22_INC")
                'Add Select Condition Through ArrayList 
                select_condition.Add("SUM")
                ' The two lists are filled in step, so each entry in select_condition lines up by
                ' index with the entry in CommonCondition. Additions must stay paired and in this
                ' order, with the parentheses kept exactly as written.
                CommonCondition.Add("FC1")

                select_condition.Add("(SUM")
                CommonCondition.Add("FC2")

                select_condition.Add("SUM")
                CommonCondition.Add("FC3")

                select_condition.Add("SUM")
                CommonCondition.Add("FC4) ")

                ' The filter and table pair is added last, after the summed columns, matching the
                ' order used by the other readers.
                select_condition.Add(" Where FlagN1 = " & ID_tbl2)
                CommonCondition.Add("Form18")

                cmd.CommandType = CommandType.Text
                ds = objCon.GetDataSet(cmd, select_condition, CommonCondition)
            End If
        Catch ex As Exception

        Finally
            objCon.Close()
            cmd = Nothing
            objCon = Nothing
        End Try
        Return ds
    End Function
#End Region
End Class
