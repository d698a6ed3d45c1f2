Imports W23ACEntity
Imports BrasatiaException
Imports System.Data.OleDb


''' <summary>
''' This Dalc is used for the Designations defined in the company. 
''' </summary>
Public Class DesignationsMaster : Implements IDisposable

    ''' <summary>
    ''' Holds the BrasatiaException object passed to InsertDesig or UpdateDesig. Its Message is set
    ''' to "Success" or "Failure", and the Finally blocks read it to choose between commit and
    ''' rollback.
    ''' </summary>
    Private ex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Set once Dispose has run. It only guards the empty dispose body and is read nowhere else in
    ''' the class.
    ''' </summary>
    Private desposeValue As Boolean
    ''' <summary>
    ''' Calls the shared ConClass.CreateAccessConnection with the organisation database path,
    ''' extension and password. Each method below then creates, opens and closes its own ConClass,
    ''' so an instance keeps no connection open between calls.
    ''' </summary>
    Sub New()
        Dim bln_Conn As Boolean
        bln_Conn = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBExt, DatabaseSetup.DBPwd, DatabaseSetup.DBOrganisation)
    End Sub

    ''' <summary>
    ''' Nothing is released here: both branches are empty and only desposeValue is set, because the
    ''' instance holds no connection of its own.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)

        If Not Me.desposeValue Then
            'Managed resources

            'Unmanaged Resources

        End If

        Me.desposeValue = True


    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' This function is used to get the Designations with the given name in a DataSet.
    ''' </summary>
    ''' <param name="Desig"></param>
    ''' <returns>DataSet</returns>
    Public Function CheckDesigExist(ByVal Desig As String) As DataSet
        Dim ObjCmd As OleDb.OleDbCommand
        ' Every method in this class connects to the organisation database named by
        ' DatabaseSetup.DBOrganisation.
        Dim objcon As New ConClass(DatabaseSetup.DBOrganisation)
        ' Starts as an empty DataSet, so callers get a DataSet with no tables rather than Nothing
        ' when Open fails or an exception is swallowed.
        Dim OutdataSet As New DataSet
        ' whereTableList and ColumnList are built in step for objcon.GetDataSet: "*" goes with the
        ' table name, and the where clause goes with an empty string.
        Dim whereTableList, ColumnList As New ArrayList

        Try
            If objcon.Open Then
                ObjCmd = New OleDb.OleDbCommand
                'Column List -- ArrayList 
                whereTableList.Add("*")
                ColumnList.Add(DatabaseSetup.TranMasTable)
                ' Single quotes are doubled so the name stays one Access string literal; for
                ' example, Chief's becomes 'Chief''s'. Unlike CheckDplctdesig, the name is not
                ' trimmed and soft-deleted rows are not excluded.
                ' The designation screen reads the highest code (M_Designation) and the rows of this
                ' name (M_DeleteDesig).
                whereTableList.Add("SELECT Nz(Max(Val(DesignationCode)),0) AS Designation_Code FROM " & DatabaseSetup.TranMasTable)
                ColumnList.Add("M_Designation")
                whereTableList.Add("SELECT * FROM " & DatabaseSetup.TranMasTable & " where Designation = '" & Replace(Desig, "'", "''") & "'")
                ColumnList.Add("M_DeleteDesig")
                ObjCmd.CommandType = CommandType.Text
                OutdataSet = objcon.GetDataSet(ObjCmd, whereTableList, ColumnList)

            End If
        Catch ex As Exception
            'Exception is ignored
            'finally block is calulated before return value given.
        Finally
            ' Runs on every path, including after a swallowed exception, so the connection is
            ' closed before the DataSet is returned.
            objcon.Close()
            ObjCmd = Nothing
            objcon = Nothing
        End Try


        Return OutdataSet
    End Function

    ''' <summary>
    ''' This function will check whether the if the Designations already exists.
    ''' </summary>
    ''' <param name="Designation"></param>
    ''' <returns></returns>
    ''' <remarks>TRUE - If Designation Exists.
    ''' FALSE -- If Designation Doesnt exist.
    ''' </remarks>
    Public Function CheckDplctdesig(ByVal Designation As String, ByVal Id As Integer) As Boolean
        Dim objcon As New ConClass(DatabaseSetup.DBOrganisation)
        Dim ObjCmd As OleDbCommand
        Dim RowsReturned As Object
        ' Defaults to False, so a failed Open or any exception reports the designation as not
        ' existing.
        Dim status As Boolean = False

        Try
            If objcon.Open Then

                ObjCmd = New OleDb.OleDbCommand
                ObjCmd.CommandType = CommandType.Text
                ' Counts rows with the same trimmed name but a different Id, skipping IsActive
                ' 'D', so a record being edited never matches itself. Example: renaming Id 4 to
                ' Manager while Id 9 is active as Manager gives a count of 1, so True; if only Id
                ' 4 has that name the count is 0.
                ObjCmd.CommandText = "Select Count(*) from " & DatabaseSetup.TranMasTable & " where Designation = '" & Replace(Designation.Trim, "'", "''") & "' and Id <> " & Id & " and IsActive <> 'D'"
                RowsReturned = objcon.ExecuteScalar(ObjCmd)

                ' CInt turns the Object scalar into a number, and any count above zero means a
                ' duplicate.
                If CInt(RowsReturned) > 0 Then
                    status = True
                End If


            End If

        Catch ex As Exception

        Finally
            objcon.Close()
            objcon = Nothing
            ObjCmd = Nothing

        End Try

        Return status

    End Function
    ''' <summary>
    ''' This function will insert the Designation.
    ''' </summary>
    ''' <param name="alist_Company"></param>
    ''' <param name="webexception">Output of thie function</param>
    ''' <returns></returns>
    Public Function InsertDesig(ByVal alist_Company As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim ObjComp As DesignationMas
        Dim ObjCmd As OleDbCommand
        Dim objcon As New ConClass(DatabaseSetup.DBOrganisation)
        Dim status As Boolean = False
        ex = webexception

        Try
            If objcon.Open Then
                If (objcon.BeginTransaction) Then
                    ' Only the first element of alist_Company is inserted, and it must be a
                    ' DesignationMas for the CType to succeed.
                    ObjComp = CType(alist_Company.Item(0), DesignationMas)
                    ' From here on the outcome is carried by Message. Finally commits only when
                    ' Message reads "Success", which is why every failing branch below sets
                    ' "Failure".
                    ObjCmd = New OleDbCommand
                    ' The Boolean from DatabaseSetup.GetInsertQuery gates the execute; when it is
                    ' False nothing runs and the result is recorded as Failure.
                    If DatabaseSetup.GetInsertQuery(ObjComp, ObjCmd, DatabaseSetup.TranMasTable) Then

                        ' At least one affected row counts as success.
                        If objcon.ExecuteNonQuery(ObjCmd) > 0 Then
                            ex.Message = "Success"
                        Else
                            ex.Message = "Failure"
                        End If
                    Else
                        ex.Message = "Failure"

                    End If
                Else
                    ex.Message = "Failure"
                End If
            Else
                ex.Message = "Failure"
            End If
        Catch ex As Exception
            Me.ex.Message = "Failure"
        Finally
            ' The commit decision reads Message; a committed insert reports True.
            If ex.Message = "Success" Then
                objcon.Commit()
                status = True
            Else
                objcon.RollBack()
                status = False
            End If
            objcon.Close()
            ObjCmd = Nothing
            objcon = Nothing

        End Try


        Return status

    End Function
    ''' <summary>
    ''' This Function  will return the DataSet which contains   Existing DesignationsData 
    ''' </summary>
    ''' <returns></returns>
    Public Function GetDesigData() As DataSet
        Dim ObjCmd As OleDb.OleDbCommand
        Dim objcon As New ConClass(DatabaseSetup.DBOrganisation)
        Dim OutdataSet As New DataSet
        Dim whereTableList, ColumnList As New ArrayList

        Try
            If objcon.Open Then
                ObjCmd = New OleDb.OleDbCommand
                'Column List -- ArrayList 
                whereTableList.Add("*")
                ColumnList.Add(DatabaseSetup.TranMasTable)
                ' Leaves out soft-deleted rows (IsActive 'D'). Rows whose IsActive is Null are
                ' also left out, because a comparison with Null is never true in SQL.
                ' The designation screen's list (M_Designation, a view of the designations).
                whereTableList.Add("*")
                ColumnList.Add("M_Designation")
                whereTableList.Add(" where IsActive <> 'D'")
                ColumnList.Add("")
                ObjCmd.CommandType = CommandType.Text
                OutdataSet = objcon.GetDataSet(ObjCmd, whereTableList, ColumnList)

            End If
        Catch ex As Exception
            'Exception is ignored
            'finally block is calulated before return value given.
        Finally

            objcon.Close()
            ObjCmd = Nothing
            objcon = Nothing

        End Try


        Return OutdataSet
    End Function
    ''' <summary>
    ''' This Function  will return the DataSet which contains   Existing DesignationsList 
    ''' </summary>
    ''' <returns></returns>
    Public Function GetDesigList() As DataSet
        Dim ObjCmd As OleDb.OleDbCommand
        Dim objcon As New ConClass(DatabaseSetup.DBOrganisation)
        Dim OutdataSet As New DataSet
        Dim whereTableList, ColumnList As New ArrayList
        Try
            If objcon.Open Then
                ObjCmd = New OleDb.OleDbCommand
                'Column List -- ArrayList 
                whereTableList.Add("*")
                ' Only the "*" and table pair is added, with no where clause, so unlike
                ' GetDesigData this list includes soft-deleted rows.
                ColumnList.Add(DatabaseSetup.TranMasTable)
                ' The same designations as the director list's designation column reads them.
                whereTableList.Add("*")
                ColumnList.Add("DesignatationAuthorisedSignatures")
                ObjCmd.CommandType = CommandType.Text
                OutdataSet = objcon.GetDataSet(ObjCmd, whereTableList, ColumnList)

            End If
        Catch ex As Exception
            'Exception is ignored
            'finally block is calulated before return value given.
        Finally
            objcon.Close()
            ObjCmd = Nothing
            objcon = Nothing

        End Try


        Return OutdataSet
    End Function
    ''' <summary>
    ''' This Function  will Update Designations Table based on values.
    ''' </summary>
    ''' <param name="alist_Desig"></param>
    ''' <param name="webexception">Output of thie function</param>
    ''' <returns></returns>
    ''' <remarks> TRUE -- If record is updated succesfully
    ''' FALSE - Failure in updating the record
    ''' </remarks>
    Public Function UpdateDesig(ByVal alist_Desig As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim OBjComp As DesignationMas
        Dim ObjCmd As OleDbCommand
        Dim objcon As New ConClass(DatabaseSetup.DBOrganisation)
        Dim status As Boolean = False
        ex = webexception

        Try
            If objcon.Open Then
                If (objcon.BeginTransaction) Then
                    ' As in InsertDesig, only the first element is used and it must be a
                    ' DesignationMas.
                    OBjComp = CType(alist_Desig.Item(0), DesignationMas)
                    ObjCmd = New OleDbCommand

                    ' If GetUpdateQuery returns False, or the command affects zero rows, Message
                    ' becomes Failure and Finally rolls back.
                    If DatabaseSetup.GetUpdateQuery(OBjComp, ObjCmd, DatabaseSetup.TranMasTable) Then
                        If objcon.ExecuteNonQuery(ObjCmd) > 0 Then
                            ex.Message = "Success"
                        Else
                            ex.Message = "Failure"
                        End If
                    Else
                        ex.Message = "Failure"

                    End If
                Else
                    ex.Message = "Failure"
                End If
            Else
                ex.Message = "Failure"
            End If
        Catch ex As Exception
            Me.ex.Message = "Failure"

        Finally
            If ex.Message = "Success" Then
                objcon.Commit()
                status = True
            Else
                objcon.RollBack()
                status = False
            End If

            objcon.Close()
            ObjCmd = Nothing
            objcon = Nothing


        End Try


        Return status

    End Function
    ''' <summary>
    ''' This function  will delete the record from Designations Table
    ''' </summary>
    ''' <param name="id"></param>
    ''' <returns></returns>
    ''' <remarks> TRUE -- If record is deleted succesfully
    ''' FALSE - Failure in deleting the record
    ''' </remarks>
    Public Function DeleteRec(ByVal id As Integer) As Boolean
        Dim ObjCmd As OleDbCommand
        Dim status As Boolean = False
        Dim objcon As New ConClass(DatabaseSetup.DBOrganisation)
        Try
            If objcon.Open Then
                If (objcon.BeginTransaction) Then
                    ObjCmd = New OleDbCommand
                    ObjCmd.CommandType = CommandType.Text
                    ' Soft delete: the row stays in the table with IsActive 'D'. CheckDplctdesig,
                    ' GetDesigData and GetDirMasdata filter such rows out, but GetDesigList still
                    ' returns them. The id is an Integer, so it is concatenated without quotes.
                    ObjCmd.CommandText = "Update " & DatabaseSetup.TranMasTable + " set IsActive='D' where Id = " & id

                    ' An id that matches no row affects 0 rows, so status stays False and the
                    ' transaction is rolled back.
                    If objcon.ExecuteNonQuery(ObjCmd) > 0 Then
                        status = True
                    Else
                        status = False
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception forces the rollback branch in Finally.
            status = False
        Finally
            ' Here the returned status both reports the outcome and decides commit or rollback,
            ' unlike InsertDesig and UpdateDesig, which use Message.
            If status = True Then
                objcon.Commit()
            Else
                objcon.RollBack()
            End If

            objcon.Close()
            ObjCmd = Nothing
            objcon = Nothing
        End Try

        Return status
    End Function

    ''' <summary>
    ''' Returns active director designations (IsDirector 'Y', IsAdmin not 'Y', IsActive not 'D'),
    ''' with the same empty-DataSet fallback as the other readers.
    ''' </summary>
    Public Function GetDirMasdata() As DataSet
        Dim ObjCmd As OleDb.OleDbCommand
        Dim objcon As New ConClass(DatabaseSetup.DBOrganisation)
        Dim OutdataSet As New DataSet
        Dim whereTableList, ColumnList As New ArrayList

        Try
            If objcon.Open Then
                ObjCmd = New OleDb.OleDbCommand
                'Column List -- ArrayList 
                whereTableList.Add("*")
                ColumnList.Add(DatabaseSetup.TranMasTable)
                ' Each <> test also drops rows where that column is Null. A designation therefore
                ' appears only if IsAdmin and IsActive hold actual values other than 'Y' and 'D'.
                whereTableList.Add(" where IsActive <> 'D' and IsAdmin <> 'Y' and IsDirector = 'Y'")
                ColumnList.Add("")
                ObjCmd.CommandType = CommandType.Text
                OutdataSet = objcon.GetDataSet(ObjCmd, whereTableList, ColumnList)

            End If
        Catch ex As Exception
            'Exception is ignored
            'finally block is calulated before return value given.
        Finally
            objcon.Close()
            ObjCmd = Nothing
            objcon = Nothing

        End Try


        Return OutdataSet
    End Function
End Class
