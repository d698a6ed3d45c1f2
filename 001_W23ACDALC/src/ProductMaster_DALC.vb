Imports System.Data.OleDb
Imports BrasatiaException
Imports W23ACEntity
''' <summary>
''' Reads and writes product-group master rows in the organisation database rather than a company
''' database. Each method opens its own ConClass on DatabaseSetup.DBOrganisation.
''' </summary>
Public Class ProductMaster_DALC
    Implements IDisposable
    Private W_ex As BrasatiaException.BrasatiaException
    Private isConnectionDisposed As Boolean = False

    ''' <summary>
    ''' Prepares the Access connection to the organisation database with OrgPwd. No file name is
    ''' stored, since every method names DatabaseSetup.DBOrganisation directly.
    ''' </summary>
    Public Sub New()
        Dim blnFlg As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, EnglishUI, OrgPwd, DatabaseSetup.DBOrganisation)
    End Sub

    ''' <summary>
    ''' Only marks the object as disposed, so repeated calls return early.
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
    ''' <summary>
    ''' Inserts only the first ProductGroupMaster in alist_prodMas into DBProductGroupMaster within
    ''' a transaction, and any later items are ignored. The message set after the insert decides
    ''' commit or rollback in Finally.
    ''' </summary>
    Public Function Insert(ByVal alist_prodMas As ArrayList, _
                            ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim Wcom As OleDbCommand
        Dim Wcon As New ConClass(DatabaseSetup.DBOrganisation)
        Dim flg As Boolean = False
        Dim prodMas As ProductGroupMaster
        W_ex = webexception
        W_ex.Message = TransactionRollBacked
        Try
            If Wcon.Open() Then
                If Wcon.BeginTransaction() Then
                    prodMas = alist_prodMas(0)
                    Wcom = New OleDbCommand
                    If DatabaseSetup.GetInsertQuery(prodMas, Wcom, DBProductGroupMaster) Then
                        If Wcon.ExecuteNonQuery(Wcom) > 0 Then
                            W_ex.Message = TransactionCommitted
                        Else
                            W_ex.Message = TransactionRollBacked
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            W_ex.DatabaseError = ex.Message
        Finally
            If W_ex.Message = TransactionCommitted Then
                Dim b As Boolean = Wcon.Commit : flg = b
            Else
                Dim a As Boolean = Wcon.RollBack : flg = False
            End If
            Dim c As Boolean = Wcon.Close
            Wcon = Nothing
            Wcom = Nothing
        End Try
        Return flg
    End Function
    ''' <summary>
    ''' Returns True when at least one master row has this code and name. The code is trimmed before
    ''' the comparison, and a Nothing name is sent as an empty string.
    ''' </summary>
    Public Function CheckProductExist(ByVal productCode As String, ByVal ProductName As String) As Boolean

        Dim Wcom As OleDbCommand
        Dim Wcon As New ConClass(DatabaseSetup.DBOrganisation)
        Dim count As Integer
        Dim flg As Boolean = False
        Try
            If Wcon.Open() Then
                Wcom = New OleDbCommand
                Wcom.CommandType = CommandType.Text
                ' OleDb binds ? markers by position, not by name, so the parameters must be added
                ' in the order productCode, then ProductName.
                Wcom.CommandText = "Select count(*) from " & DBProductGroupMaster & " Where productCode= ? and " & " ProductName=?" & " "
                Wcom.Parameters.AddWithValue("@productCode", productCode.Trim)
                Wcom.Parameters.AddWithValue("@ProductName", If(ProductName, String.Empty))
                count = Wcon.ExecuteScalar(Wcom)
                If count > 0 Then
                    flg = True
                End If
            End If
        Catch ex As Exception
            Throw
        Finally
            Dim b As Boolean = Wcon.Close
            Wcon = Nothing
            Wcom = Nothing
        End Try
        Return flg
    End Function
    ''' <summary>
    ''' Works like the check above but leaves out the row with this Id. Editing row 5 without
    ''' changing its code or name finds only itself, counts 0 and returns False, while another row
    ''' with the same pair gives True.
    ''' </summary>
    Public Function CheckProductExist(ByVal productCode As String, ByVal ProductName As String, ByVal Id As Integer) As Boolean

        Dim Wcom As OleDbCommand
        Dim Wcon As New ConClass(DatabaseSetup.DBOrganisation)
        Dim count As Integer
        Dim flg As Boolean = False
        Try
            If Wcon.Open() Then
                Wcom = New OleDbCommand
                Wcom.CommandType = CommandType.Text
                ' The Integer Id is appended directly, for example " and Id <>5", while code and
                ' name stay positional parameters.
                Wcom.CommandText = "Select count(*) from " & DBProductGroupMaster & " Where productCode= ? and " & " ProductName=?" & " and Id <>" & Id
                Wcom.Parameters.AddWithValue("@productCode", productCode.Trim)
                Wcom.Parameters.AddWithValue("@ProductName", If(ProductName, String.Empty))
                count = Wcon.ExecuteScalar(Wcom)
                If count > 0 Then
                    flg = True
                End If
            End If
        Catch ex As Exception
            Throw
        Finally
            Dim b As Boolean = Wcon.Close
            Wcon = Nothing
            Wcom = Nothing
        End Try
        Return flg
    End Function
    ''' <summary>
    ''' Updates the master row described by the first item of alist_prodMas. If no row changes,
    ''' TransactionRollBacked is set and the transaction is rolled back in Finally.
    ''' </summary>
    Public Function Update(ByVal alist_prodMas As ArrayList, _
                            ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim Wcom As OleDbCommand
        Dim Wcon As New ConClass(DatabaseSetup.DBOrganisation)
        Dim flg As Boolean = False
        Dim prodMas As ProductGroupMaster
        W_ex = webexception
        W_ex.Message = TransactionRollBacked
        Try
            If Wcon.Open() Then
                If Wcon.BeginTransaction() Then
                    prodMas = alist_prodMas(0)
                    Wcom = New OleDbCommand
                    If DatabaseSetup.GetUpdateQuery(prodMas, Wcom, DBProductGroupMaster) Then
                        If Wcon.ExecuteNonQuery(Wcom) > 0 Then
                            W_ex.Message = TransactionCommitted
                        Else
                            W_ex.Message = TransactionRollBacked
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            W_ex.DatabaseError = ex.Message
        Finally
            If W_ex.Message = TransactionCommitted Then
                Dim b As Boolean = Wcon.Commit : flg = b
            Else
                Dim a As Boolean = Wcon.RollBack : flg = False
            End If
            Wcon.Close()
            Wcon = Nothing
            Wcom = Nothing
        End Try
        Return flg
    End Function
End Class
