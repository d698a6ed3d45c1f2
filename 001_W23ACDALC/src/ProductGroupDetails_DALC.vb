Imports System.Data.OleDb
Imports W23ACEntity
Imports BrasatiaException
Public Class ProductGroupDetails_DALC
    Implements IDisposable
    ''' <summary>
    ''' Company database file name, built from DatabaseSetup.DBComp, the company ID and Extension.
    ''' Every method opens its own ConClass on it and closes it before returning, so no connection
    ''' is held between calls.
    ''' </summary>
    Private strConnString As String
    ''' <summary>
    ''' Holds the caller's exception object, which each write method captures. InsertTransaction
    ''' also writes to it, so it must be assigned before that helper runs. Its Message value decides
    ''' commit or rollback in each Finally block.
    ''' </summary>
    Private W_ex As BrasatiaException.BrasatiaException
    Private isConnectionDisposed As Boolean = False


    ''' <summary>
    ''' Prepares the Access connection for this company's file with the company password, then keeps
    ''' the same file name for the ConClass instances the methods create. For CompID 3 the name is
    ''' DBComp followed by 3 and then Extension.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        Dim blnFlg As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, EnglishUI, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & Extension)
        strConnString = DatabaseSetup.DBComp & CompID & Extension
    End Sub

    ''' <summary>
    ''' Only records that disposal has happened, so a second call returns at once.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Me.isConnectionDisposed Then
            Return
        End If
        Me.isConnectionDisposed = True
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#Region "Public Functions"
    ''' <summary>
    ''' Saves a batch of product-group detail rows in one transaction, in list order. An Id of 0
    ''' means a new row and any other Id means an update of that row. The first row that fails ends
    ''' the loop, and the Finally block then rolls back every row of the batch. For example, with
    ''' rows [Id 0, Id 9] where the update of 9 changes no row, the insert of the first row is
    ''' undone too.
    ''' </summary>
    Public Function Insert(ByVal alist_ProductGroupDetails As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim Wcom As OleDbCommand
        Wcom = Nothing
        Dim Wcon As New ConClass(strConnString)
        Dim prodgrpdetl As ProductGroupDetails
        Dim Flg_Id As Integer
        Dim flg As Boolean = False
        Try
            W_ex = webexception
            If Wcon.Open() Then
                ' The loop runs only when the transaction opens.
                If Wcon.BeginTransaction Then
                    Dim ind As Integer
                    Dim alistenum As IEnumerator = alist_ProductGroupDetails.GetEnumerator
                    For ind = 0 To alist_ProductGroupDetails.Count - 1    ' Do for each line
                        prodgrpdetl = alist_ProductGroupDetails(ind)
                        If prodgrpdetl.Id = 0 Then
                            'Do Insert
                            Flg_Id = InsertTransaction(prodgrpdetl, Wcon, DBProductDetails)
                            If Flg_Id > 0 Then
                                W_ex.Message = TransactionCommitted
                                Continue For     ' Continue to next row
                            Else
                                W_ex.Message = TransactionRollBacked
                                Exit For          ' Error while insert so exit
                            End If
                        Else
                            'Do update, so first set the command object
                            Wcom = New OleDbCommand
                            ' GetUpdateQuery fills Wcom from the entity. An update counts as a
                            ' success only when at least one row changes, so an Id that is missing
                            ' from the table ends the batch.
                            If DatabaseSetup.GetUpdateQuery(prodgrpdetl, Wcom, DBProductDetails) Then
                                If Wcon.ExecuteNonQuery(Wcom) > 0 Then
                                    W_ex.Message = TransactionCommitted
                                Else
                                    W_ex.Message = TransactionRollBacked
                                    Exit For          ' Error while update so exit
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ' Any exception from a command marks the batch for rollback and keeps the provider
            ' text in DatabaseError.
            W_ex.Message = TransactionRollBacked
            W_ex.DatabaseError = ex.Message
        Finally
            ' Commits only when the message left by the last processed row is
            ' TransactionCommitted. Since the loop stops at the first failure, that means every
            ' processed row succeeded.
            If W_ex.Message = TransactionCommitted Then flg = Wcon.Commit() Else Dim flg1 As Boolean = Wcon.RollBack : flg = False
            Wcon.Close() : Wcon = Nothing : Wcom = Nothing
        End Try
        Return flg
    End Function
    ''' <summary>
    ''' Inserts one entity into table dbprodGrpdetl using the open transaction of wcon and returns
    ''' its new key. GetNewInsertedID gets the same wcon, so the lookup runs within that
    ''' transaction. It returns 0 when the insert query can't be built or affects no rows. When the
    ''' key lookup itself yields 0, it also writes the table name into W_ex.DatabaseError and marks
    ''' the rollback, which is why callers set W_ex first.
    ''' </summary>
    Private Function InsertTransaction(ByVal entity As Entity_BaseClass, ByRef wcon As ConClass, ByVal dbprodGrpdetl As String) As Integer
        Dim Wcom As New System.Data.OleDb.OleDbCommand
        Dim N_Id As Integer = GeneralConstants.const_Zero
        If DatabaseSetup.GetInsertQuery(entity, Wcom, dbprodGrpdetl) Then
            If wcon.ExecuteNonQuery(Wcom) > GeneralConstants.const_Zero Then
                N_Id = DatabaseSetup.GetNewInsertedID(wcon, dbprodGrpdetl)
                If N_Id = GeneralConstants.const_Zero Then
                    W_ex.DatabaseError = DatabaseErrorMessage & dbprodGrpdetl
                    W_ex.Message = TransactionRollBacked
                End If
            End If
        End If
        Wcom = Nothing
        Return N_Id
    End Function
    ''' <summary>
    ''' Reads all product-group detail rows ordered by GrpCode. Each clause is added to alist_Column
    ''' at the same index as its table in alist_Table. If the connection can't open or an exception
    ''' occurs, the empty DataSet created at the start is returned.
    ''' </summary>
    Public Function GetData() As DataSet
        Dim Flg As Boolean
        Dim wCom As OleDbCommand
        Dim wCon As New ConClass(strConnString)
        Dim Ds As New DataSet
        Dim alist_Column As New ArrayList
        Dim alist_Table As New ArrayList
        Try
            Flg = wCon.Open()
            If Flg Then
                wCom = New OleDbCommand
                Dim Id = alist_Column.Add(" ORDER BY GrpCode ")
                Id = alist_Table.Add(DBProductDetails) ' Add Tables
                wCom.CommandType = CommandType.Text
                Ds = wCon.GetDataSet(wCom, alist_Column, alist_Table)
            End If
        Catch ex As System.Exception
        Finally
            wCon.Close()
            wCom = Nothing
            wCon = Nothing
        End Try
        Return Ds
    End Function
    ''' <summary>
    ''' Removes the detail row whose tblPrdGrpId equals Id inside a transaction. When no row
    ''' matches, for example an Id of 42 that isn't in the table, the affected count is 0, the
    ''' message becomes TransactionRollBacked and the Finally block rolls back.
    ''' </summary>
    Public Function Delete(ByVal Id As Integer, ByRef Webexeption As BrasatiaException.BrasatiaException) As Boolean
        Dim Flg As Boolean = False
        Dim wcon As ConClass
        wcon = New ConClass(strConnString)
        Try
            W_ex = Webexeption
            If wcon.Open() Then
                If wcon.BeginTransaction Then
                    Dim wcom As New System.Data.OleDb.OleDbCommand
                    wcom.CommandType = CommandType.Text
                    ' Id is an Integer, so the text is built directly, for example "WHERE
                    ' tblPrdGrpId =7" for Id 7.
                    wcom.CommandText = "DELETE FROM  " & DBProductDetails & " WHERE tblPrdGrpId =" & Id
                    Dim v As Integer = wcon.ExecuteNonQuery(wcom)
                    If v = 0 Then
                        W_ex.Message = TransactionRollBacked
                    Else
                        W_ex.Message = TransactionCommitted
                    End If
                End If
            End If
        Catch ex As Exception
            W_ex.Message = TransactionRollBacked
            W_ex.DatabaseError = ex.Message
        Finally
            If W_ex.Message = TransactionCommitted Then
                Flg = wcon.Commit
            Else
                wcon.RollBack()
                Flg = False
            End If
            Dim C As Boolean = wcon.Close
            wcon = Nothing
        End Try
        Return Flg
    End Function
    ''' <summary>
    ''' Fills one DataSet from two tables, detail rows ordered by GrpCode and product master rows,
    ''' using the same index pairing of clauses and tables as GetData.
    ''' </summary>
    Public Function GetDatawithProducts() As DataSet
        Dim Flg As Boolean
        Dim wCom As OleDbCommand
        Dim wcon As New ConClass(strConnString)
        Dim W_ds As New DataSet
        Dim alist_Column As New ArrayList
        Dim alist_Table As New ArrayList
        Dim Id As Integer
        Try
            Flg = wcon.Open()
            If Flg Then
                wCom = New OleDbCommand
                alist_Column.Add(" ORDER BY GrpCode ")
                Id = alist_Table.Add(DBProductDetails)
                ' This clause sits at index 1, the same index as DBProductMaster. It limits those
                ' rows to ones whose PrdGrpDetId is among that table's tblPrdGrpId values, with
                ' the newest PrdGrpDetId first.
                alist_Column.Add(" AND PrdGrpDetId in(select tblPrdGrpId from " & DBProductMaster & ") ORDER BY PrdGrpDetId desc ")
                Id = alist_Table.Add(DBProductMaster)
                wCom.CommandType = CommandType.Text
                W_ds = wcon.GetDataSet(wCom, alist_Column, alist_Table)
            End If
        Catch ex As Exception
        Finally
            Dim b As Boolean = wcon.Close
            wCom = Nothing
            wcon = Nothing
        End Try
        Return W_ds
    End Function
    ''' <summary>
    ''' Saves product rows with the same insert-or-update loop as Insert but returns a key: the new
    ''' key of the last inserted row, or the Id of the last updated row. For [Id 12, Id 0] where the
    ''' insert gets key 40, the result is 40; for [Id 0, Id 12] it is 12.
    ''' </summary>
    Public Function InsertProducts(ByVal alist_Products As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim N_id As Integer
        Dim Wcom As OleDbCommand
        Wcom = Nothing
        Dim Wcon As New ConClass(strConnString)
        Dim Product As Products
        Try
            W_ex = webexception
            If Wcon.Open() Then
                If Wcon.BeginTransaction Then
                    Dim ind As Integer
                    Dim alist As IEnumerator = alist_Products.GetEnumerator
                    For ind = 0 To alist_Products.Count - 1    ' Do for each line
                        Product = alist_Products(ind)
                        If Product.Id = 0 Then
                            'Do Insert
                            N_id = InsertTransaction(Product, Wcon, DBProductMaster)
                            If N_id > 0 Then
                                W_ex.Message = TransactionCommitted
                                Continue For     ' Continue to next row
                            Else
                                W_ex.Message = TransactionRollBacked
                                Exit For           ' Error while insert so exit
                            End If
                        Else
                            'Do update, so first set the command object
                            Wcom = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(Product, Wcom, DBProductMaster) Then
                                If Wcon.ExecuteNonQuery(Wcom) > 0 Then
                                    ' For an update, the row's own Id stands in as the result,
                                    ' since no new key is produced.
                                    N_id = Product.Id
                                    W_ex.Message = TransactionCommitted
                                Else
                                    W_ex.Message = TransactionRollBacked
                                    Exit For           ' Error while update so exit
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            W_ex.Message = TransactionRollBacked
            W_ex.DatabaseError = ex.Message
        Finally
            ' On any outcome other than commit, N_id is reset to 0, so a rolled-back batch always
            ' yields 0.
            If W_ex.Message = TransactionCommitted Then Dim b As Boolean = Wcon.Commit Else Wcon.RollBack() : N_id = 0
            Wcon.Close()
            Wcon = Nothing : Wcom = Nothing
        End Try
        Return N_id
    End Function
    ''' <summary>
    ''' Saves product-group audit rows into DBPrdctGrpdetailAudit with the same all-or-nothing loop
    ''' as Insert. New rows are inserted through InsertTransaction when Id is 0, and other rows are
    ''' updated. The first failure rolls back the whole list.
    ''' </summary>
    Public Function InsertProductGroupdetailAudit(ByVal alist_Products As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim Wcom As OleDbCommand
        Wcom = Nothing
        Dim Wcon As New ConClass(strConnString)
        Dim prodgrpdetl As ProductGroupdetailAudit
        Dim flg As Boolean = False
        Dim Flg_Id As Integer
        Try
            W_ex = webexception
            If Wcon.Open() Then
                If Wcon.BeginTransaction Then
                    Dim ind As Integer
                    Dim alistenum As IEnumerator = alist_Products.GetEnumerator
                    For ind = 0 To alist_Products.Count - 1    ' Do for each line
                        prodgrpdetl = alist_Products(ind)
                        If prodgrpdetl.Id = 0 Then
                            'Do Insert
                            Flg_Id = InsertTransaction(prodgrpdetl, Wcon, DBPrdctGrpdetailAudit)
                            If Flg_Id > 0 Then
                                W_ex.Message = TransactionCommitted
                                Continue For     ' Continue to next row
                            Else
                                W_ex.Message = TransactionRollBacked
                                Exit For          ' Error while insert so exit
                            End If
                        Else
                            'Do update, so first set the command object
                            Wcom = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(prodgrpdetl, Wcom, DBPrdctGrpdetailAudit) Then
                                If Wcon.ExecuteNonQuery(Wcom) > 0 Then
                                    W_ex.Message = TransactionCommitted
                                Else
                                    W_ex.Message = TransactionRollBacked
                                    Exit For          ' Error while update so exit
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            W_ex.Message = TransactionRollBacked
            W_ex.DatabaseError = ex.Message
        Finally
            If W_ex.Message = TransactionCommitted Then flg = Wcon.Commit Else Wcon.RollBack() : flg = False
            Dim c As Boolean = Wcon.Close
            Wcon = Nothing : Wcom = Nothing
        End Try
        Return flg
    End Function
    ''' <summary>
    ''' Reads the audit rows for Fyear. The integer is appended straight into the clause, so Fyear 5
    ''' gives " AND year=5".
    ''' </summary>
    Public Function GetProductGroupdetailAuditdata(ByVal Fyear As Integer) As DataSet
        Dim Flg As Boolean
        Dim wCom As OleDbCommand
        Dim wcon As New ConClass(strConnString)
        Dim Ds As New DataSet
        Dim alist_Column As New ArrayList
        Dim alist_Table As New ArrayList
        Try
            Flg = wcon.Open()
            If Flg Then
                wCom = New OleDbCommand
                Dim Id = alist_Column.Add(" AND year=" & Fyear)
                Id = alist_Table.Add(DBPrdctGrpdetailAudit)
                wCom.CommandType = CommandType.Text
                Ds = wcon.GetDataSet(wCom, alist_Column, alist_Table)
            End If
        Catch ex As System.Exception
        Finally
            Dim c As Boolean = wcon.Close
            wCom = Nothing
            wcon = Nothing
        End Try
        Return Ds
    End Function
    ''' <summary>
    ''' Deletes the product master row whose prodId is Pro_Id in its own transaction. Here the
    ''' exception object is the first argument, unlike in Delete. A count of 0 rows sets
    ''' TransactionRollBacked and rolls back.
    ''' </summary>
    Public Function DeleteProduct(ByRef Webexeption As BrasatiaException.BrasatiaException, ByVal Pro_Id As Integer) As Boolean
        Dim Flg As Boolean = False
        Dim wcon As ConClass
        wcon = New ConClass(strConnString)
        Try
            W_ex = Webexeption
            If wcon.Open() Then
                If wcon.BeginTransaction Then
                    Dim wcom As New System.Data.OleDb.OleDbCommand
                    wcom.CommandType = CommandType.Text
                    wcom.CommandText = "DELETE FROM  " & DBProductMaster & " WHERE prodId =" & Pro_Id
                    Dim v As Integer = wcon.ExecuteNonQuery(wcom)
                    If v = 0 Then
                        W_ex.Message = TransactionRollBacked
                    Else
                        W_ex.Message = TransactionCommitted
                    End If
                End If
            End If
        Catch ex As Exception
            W_ex.Message = TransactionRollBacked
            W_ex.DatabaseError = ex.Message
        Finally
            If W_ex.Message = TransactionCommitted Then
                Flg = wcon.Commit
            Else
                Dim C As Boolean = wcon.RollBack
                Flg = False
            End If
            Dim d As Boolean = wcon.Close
            wcon = Nothing
        End Try
        Return Flg
    End Function
    ''' <summary>
    ''' Reads compliance quantity rows whose FYear matches. On failure it returns the same empty
    ''' DataSet as GetData.
    ''' </summary>
    Public Function GetDataComplainceInfo(ByVal FYear As Integer) As DataSet
        Dim Flg As Boolean
        Dim wCom As OleDbCommand
        Dim wCon As New ConClass(strConnString)
        Dim W_ds As New DataSet
        Dim alist_Column As New ArrayList
        Dim alist_Table As New ArrayList
        Try
            Flg = wCon.Open()
            If Flg Then
                wCom = New OleDbCommand
                Dim I = alist_Column.Add(" And FYear =" & FYear)
                I = alist_Table.Add(DBComplianceQnttyInfo)
                wCom.CommandType = CommandType.Text
                W_ds = wCon.GetDataSet(wCom, alist_Column, alist_Table)
            End If
        Catch ex As Exception
        Finally
            Dim b As Boolean = wCon.Close
            wCom = Nothing
            wCon = Nothing
        End Try
        Return W_ds
    End Function
    ''' <summary>
    ''' Saves compliance quantity rows in one transaction. Unlike the other batch methods, it
    ''' inserts new rows directly with GetInsertQuery and reads no new key back, so
    ''' InsertTransaction and GetNewInsertedID are not involved.
    ''' </summary>
    Public Function InsertComplainceQtInfo(ByVal alist_CpmlQntty As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim Wcom As OleDbCommand
        Wcom = Nothing
        Dim Wcon As New ConClass(strConnString)
        Dim Product As ComplianceQnttyInfo
        Dim flg As Boolean = False
        Try
            W_ex = webexception
            If Wcon.Open() Then
                If Wcon.BeginTransaction Then
                    Dim ind As Integer
                    Dim alist As IEnumerator = alist_CpmlQntty.GetEnumerator
                    For ind = 0 To alist_CpmlQntty.Count - 1    ' Do for each line
                        Product = alist_CpmlQntty(ind)
                        If Product.Id = 0 Then
                            'Do Insert
                            Wcom = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(Product, Wcom, DBComplianceQnttyInfo) Then
                                If Wcon.ExecuteNonQuery(Wcom) > 0 Then
                                    W_ex.Message = TransactionCommitted
                                Else
                                    W_ex.Message = TransactionRollBacked
                                    Exit For          ' Error while insert so exit
                                End If
                            End If

                        Else
                            'Do update, so first set the command object
                            Wcom = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(Product, Wcom, DBComplianceQnttyInfo) Then
                                If Wcon.ExecuteNonQuery(Wcom) > 0 Then
                                    W_ex.Message = TransactionCommitted
                                Else
                                    W_ex.Message = TransactionRollBacked
                                    Exit For           ' Error while update so exit
                                End If
                            End If
                        End If
                        ' After each row, the loop also stops when the message is
                        ' TransactionRollBacked. This leaves the last failure as the message that
                        ' decides the Finally block.
                        If W_ex.Message = TransactionRollBacked Then Exit For
                    Next
                End If
            End If
        Catch ex As Exception
            ' This handler doesn't copy the exception text into DatabaseError, so only the
            ' rollback message reaches the caller.
            W_ex.Message = TransactionRollBacked
        Finally
            If W_ex.Message = TransactionCommitted Then flg = Wcon.Commit Else Dim C As Boolean = Wcon.RollBack : flg = False
            Wcon.Close()
            Wcon = Nothing
        End Try
        Return flg
    End Function
#End Region

End Class
