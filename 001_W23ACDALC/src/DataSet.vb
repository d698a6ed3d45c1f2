Option Strict Off

Imports System.Data.SqlClient
Imports w23ACEntity
Imports lip23ACDALC.prjCommon
Imports BrasatiaException
Imports Brasatia.Web.Util
Imports RegistrationCommn
Public Class ProductQuantitativeInfo_DALC
    Implements IDisposable
    Dim str_DBCompComplete As String
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
    Private disposed As Boolean = False

    ''' <summary>
    ''' CreateAccessConnection is given the database folder, the DSN, the password and the same
    ''' file name that every method later opens. Its Boolean result is kept in a local and never
    ''' checked, so a failure here only shows later, when Open returns False.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        Dim blnOpenConn As Boolean
        blnOpenConn = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, Constants.DSN, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & Constants.DBEXT)
        ' The file name is DBComp, then the company ID, then DBEXT, joined with no separator;
        ' for CompID 12 that is DBComp followed by "12" followed by DBEXT.
        str_DBCompComplete = DatabaseSetup.DBComp & CompID & Constants.DBEXT
    End Sub

    ''' <summary>
    ''' This only sets the disposed flag. Each method opens and closes its own ConClass, so the
    ''' instance holds no connection that would need releasing here.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub
#Region " IDisposable Support "
    Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Saves a batch of ProductQuantitativeInfo entities in one transaction. An Id of 0 means a
    ''' new row to insert through InsertCommon, and any other Id means an existing row to
    ''' update. The outcome goes to the caller through webexception.Message, which the Finally
    ''' block also reads to choose between commit and rollback.
    ''' </summary>
    Public Function Insert(ByVal alist_ProductQuantitativeInfo As System.Collections.ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim sqlConn As ConClass
        Dim cmdToExec As OleDb.OleDbCommand
        Dim result As Boolean
        sqlConn = New ConClass(str_DBCompComplete)
        result = False
        Try
            ' The caller's object is linked before Open, so the Catch and Finally blocks
            ' work on it even when opening fails.
            objBrasatiaException = webexception
            If sqlConn.Open Then

                If sqlConn.BeginTransaction Then


                    Dim ProductQuantitativeInfo As w23ACEntity.ProductQuantitativeInfo
                    Dim idd As Integer
                    ' With an empty list the loop sets no message, so commit or rollback
                    ' depends on whatever Message the caller's object already held.
                    For Each ProductQuantitativeInfo In alist_ProductQuantitativeInfo
                        ' Id 0 marks an entity that has never been stored, so it is inserted;
                        ' a nonzero Id is taken as the key of an existing row.
                        If ProductQuantitativeInfo.Id = 0 Then
                            ' InsertCommon returns the new row's ID. It returns 0 when the
                            ' query could not be built, when no row was written, or when the
                            ' new ID could not be read back.
                            idd = InsertCommon(ProductQuantitativeInfo, sqlConn, tblProductQuantitativeInfoTollFree)
                            If idd > 0 Then
                                objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG
                            Else
                                objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                ' Stopping at the first failure leaves the failure message in
                                ' place, so the Finally block rolls back rows written earlier
                                ' in the batch. For example, with three items where the second
                                ' fails, the first insert is undone as well and the third is
                                ' never tried.
                                Exit For
                            End If
                        Else
                            cmdToExec = New OleDb.OleDbCommand
                            ' GetUpdateQuery fills the command for the row whose key matches
                            ' the entity's Id. When it returns False, the failure message is
                            ' set and the loop stops.
                            If DatabaseSetup.GetUpdateQuery(ProductQuantitativeInfo, cmdToExec, tblProductQuantitativeInfoTollFree) Then
                                ' A row count of zero means no row with that Id was changed,
                                ' and this counts as a failure for the whole batch.
                                If sqlConn.ExecuteNonQuery(cmdToExec) > 0 Then
                                    objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG
                                Else
                                    objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                    Exit For
                                End If
                            Else
                                objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                Exit For
                            End If
                        End If

                    Next
                End If
            End If
        Catch Ex As Exception
            ' The exception text is stored in DatabaseError so the caller can see why the save
            ' failed. Message alone drives the rollback below.
            objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
            objBrasatiaException.DatabaseError = Ex.Message
        Finally
            ' The commit decision rests only on the final Message. Success means every
            ' processed item succeeded, because any failure leaves the loop with the failure
            ' message still set.
            If objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG Then
                sqlConn.Commit()
                result = True
            Else
                Dim t As Boolean = sqlConn.RollBack()
                result = False
            End If
            ' Close runs on both paths, after either commit or rollback, so the connection
            ' does not stay open past this call.
            Dim intClose As Boolean = sqlConn.Close()
            sqlConn = Nothing
            cmdToExec = Nothing
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Shared insert helper. It builds the INSERT for the named table from the entity's
    ''' properties, runs it on the caller's open connection, and then asks for the ID the
    ''' database assigned. It returns that ID, or 0 when any step fails.
    ''' </summary>
    Private Function InsertCommon(ByVal o As Entity_BaseClass, ByRef sqlConn As ConClass, ByVal tableName As String) As Integer
        Dim cmdToExec As New OleDb.OleDbCommand
        Dim flag As Integer = 0
        If DatabaseSetup.GetInsertQuery(o, cmdToExec, tableName) Then
            If sqlConn.ExecuteNonQuery(cmdToExec) > 0 Then
                ' GetNewInsertedID receives the same connection right after the insert has run
                ' on it, together with the table name.
                flag = DatabaseSetup.GetNewInsertedID(sqlConn, tableName)
                ' Only this branch records the table name in DatabaseError. When the query
                ' cannot be built or writes no row, 0 is returned silently and the caller sets
                ' the failure message.
                If flag = 0 Then
                    objBrasatiaException.DatabaseError = MessageConstants.NEW_ERROR_ID & tableName
                    objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                End If
            End If
        End If
        cmdToExec = Nothing
        Return flag
    End Function
    ''' <summary>
    ''' Reads the rows of tblProductQuantitativeInfoTollFree for one financial year and product.
    ''' A failed Open or any exception is swallowed, so the caller gets an empty DataSet rather
    ''' than an error.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer, ByVal ProductId As Integer) As DataSet
        Dim sqlConn As ConClass
        Dim cmdToExec As OleDb.OleDbCommand
        Dim ds As New DataSet
        sqlConn = New ConClass(str_DBCompComplete)
        Dim alistParameter As New ArrayList
        Dim alistValue As New ArrayList
        Try
            If sqlConn.Open Then
                cmdToExec = New OleDb.OleDbCommand
                ' The query text goes into alistParameter and the table name into alistValue
                ' at the same position, and GetDataSet receives both lists together, so the
                ' two must be added in step. For example, FYear 1 and ProductId 5 give "select
                ' * from <table> where <FYEAR column>=1 and <PRODUCTID column>=5".
                alistParameter.Add("select * from " + tblProductQuantitativeInfoTollFree + " where " + Entity_BaseClass.Parameters.FYEAR + "=" + CStr(FYear) + " and " + Entity_BaseClass.Parameters.PRODUCTID + "=" + CStr(ProductId))
                alistValue.Add(tblProductQuantitativeInfoTollFree)
                cmdToExec.CommandType = CommandType.Text
                ds = sqlConn.GetDataSet(cmdToExec, alistParameter, alistValue)
            End If
        Catch Ex As Exception
        Finally
            ' Close runs whether or not Open succeeded, and whether or not the query threw.
            Dim boolClose As Boolean = sqlConn.Close
            cmdToExec = Nothing
            sqlConn = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Runs the same batch save as Insert, applied to ReconIndirectTax entities and
    ''' tblIndirectTaxReconciliation. Id 0 inserts through InsertCommon, other Ids update, and
    ''' the first failure stops the loop and rolls back the whole batch.
    ''' </summary>
    Public Function Insert_IndirectTaxReconciliation(ByVal alist_IndirectTaxReconciliation As System.Collections.ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim sqlConn As ConClass
        Dim cmdToExec As OleDb.OleDbCommand
        Dim result As Boolean
        sqlConn = New ConClass(str_DBCompComplete)
        result = False
        Try
            objBrasatiaException = webexception
            If sqlConn.Open Then

                If sqlConn.BeginTransaction Then

                    Dim ReconIndirectTax As w23ACEntity.ReconIndirectTax
                    Dim idd As Integer
                    For Each ReconIndirectTax In alist_IndirectTaxReconciliation
                        If ReconIndirectTax.Id = 0 Then
                            ' The returned ID is used only to judge success. It is not written
                            ' back to the entity, so a second save of the same unchanged
                            ' entity would insert again.
                            idd = InsertCommon(ReconIndirectTax, sqlConn, tblIndirectTaxReconciliation)
                            If idd > 0 Then
                                objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG
                            Else
                                objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                Exit For
                            End If
                        Else
                            cmdToExec = New OleDb.OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(ReconIndirectTax, cmdToExec, tblIndirectTaxReconciliation) Then
                                If sqlConn.ExecuteNonQuery(cmdToExec) > 0 Then
                                    objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG
                                Else
                                    objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                    Exit For
                                End If
                            Else
                                objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                Exit For
                            End If
                        End If

                    Next
                End If
            End If
        Catch Ex As Exception
            objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
            objBrasatiaException.DatabaseError = Ex.Message
        Finally
            ' As in Insert, a single success message left by the last processed item is what
            ' allows the commit.
            If objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG Then
                sqlConn.Commit()
                result = True
            Else
                Dim t As Boolean = sqlConn.RollBack()
                result = False
            End If
            Dim intClose As Boolean = sqlConn.Close()
            sqlConn = Nothing
            cmdToExec = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Reads every indirect tax reconciliation row for one financial year. The year is the only
    ''' filter, so any number of rows may come back. Errors are swallowed and leave an empty
    ''' DataSet.
    ''' </summary>
    Public Function GetData_IndirectTaxReconciliation(ByVal FYear As Integer) As DataSet
        Dim sqlConn As ConClass
        Dim cmdToExec As OleDb.OleDbCommand
        Dim ds As New DataSet
        sqlConn = New ConClass(str_DBCompComplete)
        Dim alistParameter As New ArrayList
        Dim alistValue As New ArrayList
        Try
            If sqlConn.Open Then
                cmdToExec = New OleDb.OleDbCommand
                ' For example, FYear 3 gives "select * from <table> where <FYEAR column>=3",
                ' and the table name is paired with it at the same list position.
                alistParameter.Add("select * from " + tblIndirectTaxReconciliation + " where " + Entity_BaseClass.Parameters.FYEAR + "=" + CStr(FYear))
                alistValue.Add(tblIndirectTaxReconciliation)
                cmdToExec.CommandType = CommandType.Text
                ds = sqlConn.GetDataSet(cmdToExec, alistParameter, alistValue)
            End If
        Catch Ex As Exception
        Finally
            Dim boolClose As Boolean = sqlConn.Close
            cmdToExec = Nothing
            sqlConn = Nothing
        End Try
        Return ds
    End Function

End Class

''' <summary>
''' Follows the same per-company pattern as ProductQuantitativeInfo_DALC, here for product ratio
''' analysis rows. The constructor discards CreateAccessConnection's result entirely.
''' </summary>
Public Class ProductRatioAnalysis_Dalc
    Implements IDisposable
    Dim str_DBCompComplete As String
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
    Private disposed As Boolean = False
    Public Sub New(ByVal CompID As Integer)
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, Constants.DSN, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & Constants.DBEXT)
        str_DBCompComplete = DatabaseSetup.DBComp & CompID & Constants.DBEXT
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub
#Region " IDisposable Support "
    Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region
    ''' <summary>
    ''' Batch save for ProductRatioAnalysis entities in one transaction. Unlike InsertCommon,
    ''' new rows are inserted directly with GetInsertQuery, so no new ID is read back after an
    ''' insert and no ID failure can occur.
    ''' </summary>
    Public Function Insert(ByVal alist_ProductRatioAnalysis As System.Collections.ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim sqlConn As ConClass
        Dim cmdToExec As OleDb.OleDbCommand
        Dim result As Boolean = False
        sqlConn = New ConClass(str_DBCompComplete)
        Try
            objBrasatiaException = webexception
            If sqlConn.Open Then

                If sqlConn.BeginTransaction Then
                    Dim ProductRatioAnalysis As w23ACEntity.ProductRatioAnalysis
                    For Each ProductRatioAnalysis In alist_ProductRatioAnalysis
                        If ProductRatioAnalysis.ID = 0 Then
                            cmdToExec = New OleDb.OleDbCommand
                            If DatabaseSetup.GetInsertQuery(ProductRatioAnalysis, cmdToExec, tblProductRatioAnalysisTollFree) Then
                                ' A row count of zero only sets the failure message in this
                                ' branch; the check after the If block then ends the loop.
                                If sqlConn.ExecuteNonQuery(cmdToExec) > 0 Then
                                    objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG
                                Else
                                    objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                End If
                            Else
                                ' This branch is reached when GetInsertQuery cannot build the
                                ' command; nothing is executed for this item.
                                objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                Exit For
                            End If
                        Else
                            cmdToExec = New OleDb.OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(ProductRatioAnalysis, cmdToExec, tblProductRatioAnalysisTollFree) Then
                                If sqlConn.ExecuteNonQuery(cmdToExec) > 0 Then
                                    objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG
                                Else
                                    objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                    Exit For
                                End If
                            Else
                                objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                Exit For
                            End If
                        End If

                        ' This check catches any failure set during this pass, including the
                        ' zero-row insert that does not exit on its own, so processing never
                        ' continues after a failed item.
                        If objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG Then
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch Ex As Exception
            ' Only Message is set here. The exception text is not copied to DatabaseError, so
            ' the caller sees that the save failed but not why.
            objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
        Finally
            If objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG Then
                Dim t As Boolean = sqlConn.Commit()
                result = True
            Else
                Dim t As Boolean = sqlConn.RollBack()
                result = False
            End If
            Dim intClose As Boolean = sqlConn.Close()
            sqlConn = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Reads product ratio analysis rows for one financial year and product, using the same
    ''' paired query and table-name lists. Any failure gives an empty DataSet.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer, ByVal ProductId As Integer) As DataSet
        Dim sqlConn As ConClass
        Dim cmdToExec As OleDb.OleDbCommand
        Dim ds As New DataSet
        sqlConn = New ConClass(str_DBCompComplete)
        Dim alistParameter As New ArrayList
        Dim alistValue As New ArrayList
        Try
            If sqlConn.Open Then
                cmdToExec = New OleDb.OleDbCommand
                alistParameter.Add("select * from " + tblProductRatioAnalysisTollFree + " where " + Entity_BaseClass.Parameters.FYEAR + "=" + CStr(FYear) + " and " + Entity_BaseClass.Parameters.PRODUCTID + "=" + CStr(ProductId))
                alistValue.Add(tblProductRatioAnalysisTollFree)
                cmdToExec.CommandType = CommandType.Text
                ds = sqlConn.GetDataSet(cmdToExec, alistParameter, alistValue)
            End If
        Catch Ex As Exception
        Finally
            sqlConn.Close()
            cmdToExec = Nothing
            sqlConn = Nothing
        End Try
        Return ds
    End Function

End Class

''' <summary>
''' Per-company access to reconciliation statement rows, offering a transactional batch save and
''' a read by financial year.
''' </summary>
Public Class ReconcillationStatement_Dalc
    Implements IDisposable
    Dim str_DBCompComplete As String
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
    Private disposed As Boolean = False
    Public Sub New(ByVal CompID As Integer)
        Dim blnOpenConn As Boolean
        blnOpenConn = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, Constants.DSN, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & Constants.DBEXT)
        str_DBCompComplete = DatabaseSetup.DBComp & CompID & Constants.DBEXT
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub

#Region " IDisposable Support "
    Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Batch save for ReconcillationStatement entities. ID 0 inserts and any other ID updates.
    ''' The first failure ends the loop, so the Finally block rolls back everything written in
    ''' this call.
    ''' </summary>
    Public Function Insert(ByVal alist_ReStatement As System.Collections.ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim sqlConn As ConClass
        Dim cmdToExec As OleDb.OleDbCommand
        Dim result As Boolean = False
        sqlConn = New ConClass(str_DBCompComplete)
        Try
            objBrasatiaException = webexception
            If sqlConn.Open Then

                If sqlConn.BeginTransaction Then

                    Dim ReStatement As w23ACEntity.ReconcillationStatement
                    For Each ReStatement In alist_ReStatement
                        If ReStatement.ID = 0 Then
                            cmdToExec = New OleDb.OleDbCommand
                            ' When GetInsertQuery returns False, nothing runs for this entity
                            ' and the batch stops with the failure message set.
                            If DatabaseSetup.GetInsertQuery(ReStatement, cmdToExec, tblreconcillationstatementTollFree) Then
                                If sqlConn.ExecuteNonQuery(cmdToExec) > 0 Then
                                    objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG
                                Else
                                    objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                End If
                            Else
                                objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                Exit For
                            End If
                        Else
                            cmdToExec = New OleDb.OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(ReStatement, cmdToExec, tblreconcillationstatementTollFree) Then
                                If sqlConn.ExecuteNonQuery(cmdToExec) > 0 Then
                                    objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG
                                Else
                                    objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                    Exit For
                                End If
                            Else
                                objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                Exit For
                            End If
                        End If
                        ' This check ends the loop after a zero-row insert, which otherwise
                        ' only sets the message.
                        If objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG Then
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch Ex As Exception
            ' The exception text is dropped; the failure message alone causes the rollback.
            objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
        Finally
            If objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG Then
                Dim t As Boolean = sqlConn.Commit()
                result = True
            Else
                Dim t As Boolean = sqlConn.RollBack()
                result = False
            End If
            Dim intClose As Boolean = sqlConn.Close()
            sqlConn = Nothing
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Reads every reconciliation statement row for one financial year, filtered on the FYEAR
    ''' column only. An empty DataSet comes back on any failure.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer) As DataSet
        Dim sqlConn As ConClass
        Dim cmdToExec As OleDb.OleDbCommand
        Dim ds As New DataSet
        sqlConn = New ConClass(str_DBCompComplete)
        Dim alistParameter As New ArrayList
        Dim alistValue As New ArrayList
        Try
            If sqlConn.Open Then
                cmdToExec = New OleDb.OleDbCommand
                alistParameter.Add("select * from " + tblreconcillationstatementTollFree + " where " + Entity_BaseClass.Parameters.FYEAR + "=" + CStr(FYear))
                alistValue.Add(tblreconcillationstatementTollFree)
                cmdToExec.CommandType = CommandType.Text
                ds = sqlConn.GetDataSet(cmdToExec, alistParameter, alistValue)
            End If
        Catch Ex As Exception
        Finally
            sqlConn.Close()
            cmdToExec = Nothing
            sqlConn = Nothing
        End Try
        Return ds
    End Function

End Class

''' <summary>
''' Per-company access to register records and the admin tables linked to them by register ID.
''' It offers a batch save, reads, a row count and deletes by ID.
''' </summary>
Public Class Reg_DALC
    Implements IDisposable
    Dim str_DBCompComplete As String
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
    Private disposed As Boolean = False

    Public Sub New(ByVal CompID As Integer)
        Dim blnOpenConn As Boolean
        blnOpenConn = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, Constants.DSN, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & Constants.DBEXT)
        str_DBCompComplete = DatabaseSetup.DBComp & CompID & Constants.DBEXT
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub
#Region " IDisposable Support "
    Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Batch save for Register entities that returns a status code instead of a Boolean: 0 when
    ''' the transaction is committed and 2 when it is rolled back. For example, two entities
    ''' where the update of the second touches no row give a failure message, a rollback and a
    ''' return value of 2.
    ''' </summary>
    Public Function Insert(ByVal alist_From_reg As System.Collections.ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim sqlConn As ConClass
        Dim cmdToExec As OleDb.OleDbCommand
        sqlConn = New ConClass(str_DBCompComplete)
        Dim result As Integer
        Try
            ' Unlike in the other classes, the caller's object is linked before Open, so the
            ' Catch and Finally blocks work on it even when opening fails.
            objBrasatiaException = webexception
            If sqlConn.Open Then
                If sqlConn.BeginTransaction Then
                    Dim Reg As Register
                    For Each Reg In alist_From_reg
                        If Reg.Id = 0 Then
                            cmdToExec = New OleDb.OleDbCommand
                            If DatabaseSetup.GetInsertQuery(Reg, cmdToExec, tblRegister) Then
                                If sqlConn.ExecuteNonQuery(cmdToExec) > 0 Then
                                    objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG
                                Else
                                    objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                    Exit For
                                End If
                            Else
                                ' There is no Exit For here; the check after the If block ends
                                ' the loop instead.
                                objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                            End If
                        Else
                            cmdToExec = New OleDb.OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(Reg, cmdToExec, tblRegister) Then
                                If sqlConn.ExecuteNonQuery(cmdToExec) > 0 Then
                                    objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG
                                Else
                                    objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                    Exit For
                                End If
                            Else
                                ' In this class an update query that cannot be built also
                                ' counts as a failure and stops the batch.
                                objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                                Exit For
                            End If
                        End If
                        If objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG Then
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch Ex As Exception
            objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
        Finally
            If objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG Then
                sqlConn.Commit()
                result = 0
            Else
                Dim boolClose As Boolean = sqlConn.RollBack()
                ' The value 2 covers every outcome other than a committed success, including a
                ' Message left unchanged because Open or BeginTransaction returned False.
                result = 2
            End If
            Dim intClose As Boolean = sqlConn.Close()
            sqlConn = Nothing
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Reads every row of tblAdminSignInfo with no filter; the register table itself is not
    ''' queried here.
    ''' </summary>
    Public Function GetData() As DataSet
        Dim sqlConn As New ConClass(str_DBCompComplete)
        Dim cmdToExec As New OleDb.OleDbCommand
        Dim ds As New DataSet
        Dim alistParameter As New ArrayList
        Dim alistValue As New ArrayList
        Try
            If sqlConn.Open Then
                cmdToExec = New OleDb.OleDbCommand
                alistParameter.Add("select * from " & tblAdminSignInfo)
                alistValue.Add(tblAdminSignInfo)
                cmdToExec.CommandType = CommandType.Text
                ds = sqlConn.GetDataSet(cmdToExec, alistParameter, alistValue)
            End If
        Catch Ex As Exception
        Finally
            Dim boolClose As Boolean = sqlConn.Close
            cmdToExec = Nothing
            sqlConn = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Loads one register record and its related rows into a single DataSet. It fetches the
    ''' register row by ID, plus the admin sign info, promoter holding and group holding rows
    ''' whose regid equals that same ID.
    ''' </summary>
    Public Function GetFormData(ByVal Id As Integer) As DataSet
        Dim sqlConn As New ConClass(str_DBCompComplete)
        Dim cmdToExec As New OleDb.OleDbCommand
        Dim ds As New DataSet
        Dim alistParameter As New ArrayList
        Dim alistValue As New ArrayList
        Try
            If sqlConn.Open Then
                cmdToExec = New OleDb.OleDbCommand
                ' Each of the four queries is followed at once by its table name, which keeps
                ' the two lists aligned by position. For Id 7 the first query is "select *
                ' from <register table> where <ID column>=7".
                alistParameter.Add("select * from " + tblRegister + " where " + Register.Parameters.ID + "=" + CStr(Id))
                alistValue.Add(tblRegister)
                alistParameter.Add("select * from " + tblAdminSignInfo + " where " + AdminSignInfo.Parameters.regid + "=" + CStr(Id))
                alistValue.Add(tblAdminSignInfo)
                ' Promoter holding rows are sorted by financial year; the other three queries
                ' set no order.
                alistParameter.Add("select * from " + tblAdminCCPromoterHoldingInd + " where " + AdminCCPromoterHoldingInd.Parameters.regid + "=" + CStr(Id) + " order by " + AdminCCPromoterHoldingInd.Parameters.fyear)
                alistValue.Add(tblAdminCCPromoterHoldingInd)
                alistParameter.Add("select * from " + tblAdminGroupHoldingInd + " where " + AdminGroupHoldingInd.Parameters.regid + "=" + CStr(Id))
                alistValue.Add(tblAdminGroupHoldingInd)
                cmdToExec.CommandType = CommandType.Text
                ds = sqlConn.GetDataSet(cmdToExec, alistParameter, alistValue)
            End If
        Catch Ex As Exception
        Finally
            Dim boolClose As Boolean = sqlConn.Close
            cmdToExec = Nothing
            sqlConn = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Returns the number of rows in tblRegister, or 0 when the connection cannot be opened or
    ''' the query throws. A result of 0 therefore cannot tell an empty table apart from a
    ''' failure.
    ''' </summary>
    Public Function CheckRecordExistNew() As Integer
        Dim t As Integer = 0
        Dim cmdToExec As OleDb.OleDbCommand
        Dim sqlConn As New ConClass(str_DBCompComplete)
        Try
            If sqlConn.Open Then
                cmdToExec = New OleDb.OleDbCommand
                cmdToExec.CommandType = CommandType.Text
                cmdToExec.CommandText = "select count(*) from " & tblRegister
                ' CInt turns the scalar from count(*) into the Integer result. A conversion
                ' error lands in the empty Catch block, leaving t at 0.
                t = CInt(sqlConn.ExecuteScalar(cmdToExec))
            End If
        Catch Ex As Exception
        Finally
            sqlConn.Close()
            cmdToExec = Nothing
            sqlConn = Nothing
        End Try
        Return t
    End Function
    ''' <summary>
    ''' Deletes one register row by ID inside a transaction. It commits only when a row was
    ''' actually removed; an ID that matches no row sets the failure message and rolls back.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim sqlConn As ConClass
        Dim cmdToExec As OleDb.OleDbCommand
        Dim result As Boolean = False
        sqlConn = New ConClass(str_DBCompComplete)
        Try
            objBrasatiaException = webexception
            If sqlConn.Open Then
                If sqlConn.BeginTransaction Then
                    cmdToExec = New OleDb.OleDbCommand
                    cmdToExec.CommandType = CommandType.Text
                    ' For example, id 42 gives "Delete From <register table> where <ID
                    ' column>=42". Only tblRegister is touched, and rows in the admin tables
                    ' keyed by regid are left in place.
                    cmdToExec.CommandText = "Delete From " & tblRegister & " where " & Register.Parameters.ID & "=" & id
                    If sqlConn.ExecuteNonQuery(cmdToExec) > 0 Then
                        objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG
                    Else
                        objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                    End If
                End If
            End If
        Catch Ex As Exception
            objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
        Finally
            If objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG Then
                Dim boolTemp As Boolean = sqlConn.Commit
                result = True
            Else
                result = False
                Dim boolTemp As Boolean = sqlConn.RollBack
            End If
            Dim intClose As Boolean = sqlConn.Close
            cmdToExec = Nothing
            sqlConn = Nothing
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Deletes several register rows by ID within one transaction, reusing a single command
    ''' whose text is replaced for each ID.
    ''' </summary>
    Public Function DeleteRecEx(ByVal alistId As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim sqlConn As ConClass
        Dim cmdToExec As OleDb.OleDbCommand
        Dim result As Boolean = False
        sqlConn = New ConClass(str_DBCompComplete)
        Try
            objBrasatiaException = webexception
            If sqlConn.Open Then
                If sqlConn.BeginTransaction Then
                    cmdToExec = New OleDb.OleDbCommand
                    cmdToExec.CommandType = CommandType.Text
                    ' With an empty list no delete runs and no message is set here, so the
                    ' Finally block acts on the Message the caller's object already held.
                    For i = 0 To (alistId.Count - 1)
                        ' CInt converts each list element. An element that cannot be converted
                        ' throws, which goes to the Catch block and rolls back every delete
                        ' made so far in this call.
                        cmdToExec.CommandText = "Delete From " & tblRegister & " where " & Register.Parameters.ID & "=" & CInt(alistId(i))
                        If sqlConn.ExecuteNonQuery(cmdToExec) > 0 Then
                            objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG
                        Else
                            objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch Ex As Exception
            objBrasatiaException.Message = MessageConstants.INSERT_FAILURE_MSG
        Finally
            ' Commit and rollback end the single transaction that covers every delete in the
            ' list, and the connection is then closed on both paths.
            If objBrasatiaException.Message = MessageConstants.INSERT_SUCCESS_MSG Then
                Dim boolTemp As Boolean = sqlConn.Commit
                result = True
            Else
                result = False
                sqlConn.RollBack()
            End If
            Dim intClose As Boolean = sqlConn.Close
            cmdToExec = Nothing
            sqlConn = Nothing
        End Try
        Return result
    End Function

End Class
