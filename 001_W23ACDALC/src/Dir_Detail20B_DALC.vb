Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports W23ACEntity

''' <summary>
''' Saves a company's general-information records and their detail records to that company's Access
''' database in one transaction, and reads back one financial year's records. The constructor builds
''' the database file name from the company id and keeps it in strDBName. Insert and GetData each
''' open their own ConClass connection with that name. Insert handles the general list first, then
''' the detail list; every command writes "Success" or "Failure" into wsException.Message, and the
''' value left there when Finally runs decides between commit and rollback. GetData runs three
''' SELECTs through one command and returns them as named tables in a DataSet.
''' </summary>
Public Class Dir_Detail20B_DALC : Implements IDisposable

    Private strDBName As String
    Private wsException As BrasatiaException.BrasatiaException
    Public Sub New(ByVal CompID As Integer)
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp + CompID.ToString + ".mdb")
        ' The same file name is stored so that each later method can open a fresh connection to
        ' this company's database.
        strDBName = DatabaseSetup.DBComp + CompID.ToString + ".mdb"

    End Sub
    Private disposed As Boolean
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then

        End If
        Me.disposed = True
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The caller must pass a webexception object, because its Message is read in Finally. The
    ''' function returns True after a commit and False after a rollback.
    ''' </summary>
    Public Function Insert(ByVal alist_GenInfo As ArrayList, ByVal alist_DirDetail20B As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        'Implemtation to save the record
        Dim bReturnValue As Boolean = False
        Dim Conn As New ConClass(strDBName)

        wsException = Nothing
        Try
            If Conn.Open() Then
                If Conn.BeginTransaction() Then
                    ' From here on, the outcome is recorded in wsException.Message. It is assigned
                    ' only after the connection opens and the transaction begins.
                    wsException = webexception
                    '-------------------------
                    ' Initialization of the command object for inserting the genral information
                    Dim cmd As OleDbCommand
                    Dim objDirDetail20B As Dir_Detail20B
                    Dim objGenInfo As GeneralInformation

                    For Each objGenInfo In alist_GenInfo
                        ' An ID of 0 marks a record not yet stored, so it is inserted; any other
                        ' ID updates the existing A20AC_GENM row.
                        If objGenInfo.ID = 0 Then
                            cmd = New OleDbCommand
                            ' Insert No. 1
                            If DatabaseSetup.GetInsertQuery(objGenInfo, cmd, "A20AC_GENM") Then
                                If Conn.ExecuteNonQuery(cmd) > 0 Then
                                    wsException.Message = "Success"
                                Else
                                    wsException.Message = "Failure"
                                End If
                            Else
                                wsException.Message = "Failure"
                                ' If no insert query can be built for the record, the loop stops
                                ' at once with "Failure".
                                Exit For
                            End If
                        Else
                            cmd = New OleDbCommand
                            ' Update No. 
                            If DatabaseSetup.GetUpdateQuery(objGenInfo, cmd, "A20AC_GENM") Then
                                If Conn.ExecuteNonQuery(cmd) > 0 Then
                                    wsException.Message = "Success"
                                Else
                                    wsException.Message = "Failure"
                                    Exit For
                                End If
                            Else
                                wsException.Message = "Failure"
                                Exit For
                            End If
                        End If
                        If (wsException.Message = "Failure") Then
                            Exit For
                        End If
                    Next

                    For Each objDirDetail20B In alist_DirDetail20B
                        If alist_GenInfo.Count > 0 AndAlso wsException.Message = "Failure" Then Exit For
                        ' FlagN1 = 1 marks a detail for deletion. It removes every A20AC_DETD row
                        ' whose ID_GENM equals this object's ID; for example, ID 42 gives "Delete
                        ' * From A20AC_DETD WHERE ID_GENM=42". Deleting zero rows counts as
                        ' "Failure".
                        If objDirDetail20B.FlagN1 = 1 Then
                            'Execute Delete Query
                            cmd = New OleDbCommand
                            cmd.CommandType = CommandType.Text
                            cmd.CommandText = "Delete * From A20AC_DETD WHERE ID_GENM=" & objDirDetail20B.ID
                            If Conn.ExecuteNonQuery(cmd) > 0 Then
                                wsException.Message = "Success"
                            Else
                                wsException.Message = "Failure"
                            End If
                        ElseIf objDirDetail20B.ID = 0 Then
                            cmd = New OleDbCommand
                            ' Insert No. 1
                            If DatabaseSetup.GetInsertQuery(objDirDetail20B, cmd, "A20AC_DETD") Then
                                If Conn.ExecuteNonQuery(cmd) > 0 Then
                                    wsException.Message = "Success"
                                Else
                                    wsException.Message = "Failure"
                                End If
                            Else
                                wsException.Message = "Failure"
                                Exit For
                            End If
                        Else
                            cmd = New OleDbCommand
                            ' Update No. 
                            If DatabaseSetup.GetUpdateQuery(objDirDetail20B, cmd, "A20AC_DETD") Then
                                If Conn.ExecuteNonQuery(cmd) > 0 Then
                                    wsException.Message = "Success"
                                Else
                                    wsException.Message = "Failure"
                                    Exit For
                                End If
                            Else
                                wsException.Message = "Failure"
                                Exit For
                            End If
                        End If
                        ' The first "Failure" ends the detail loop, so the Message that Finally
                        ' checks is the one from the failing command.
                        If (wsException.Message = "Failure") Then
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ' An exception from any command turns the outcome into "Failure", so the whole
            ' transaction is rolled back.
            If wsException IsNot Nothing Then wsException.Message = "Failure"
        Finally
            ' Only a last Message of "Success" commits. Otherwise every change made in this
            ' transaction is rolled back together.
            If wsException IsNot Nothing AndAlso wsException.Message = "Success" Then
                Conn.Commit()
                bReturnValue = True
            Else
                Dim bReturnRollBack As Boolean = Conn.RollBack()
            End If
            ' The connection is closed on every path, whether the transaction was committed or
            ' rolled back.
            Dim bReturnClose As Boolean = Conn.Close()
            Conn = Nothing
        End Try
        Return bReturnValue
    End Function
    ''' <summary>
    ''' Loads the rows for financial year FYear. If the connection does not open or a query throws,
    ''' the exception is swallowed and the caller gets the empty DataSet created at the start.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer) As DataSet


        'AS PER THE UPDATION IN DATABASE

        'taking arraylist of SQL queries and their respective table names as parameters
        Dim cmd As OleDbCommand
        Dim ds As New DataSet
        Dim Conn As New ConClass(strDBName)
        Dim alistSQLQueries As New ArrayList
        Dim alistTableNames As New ArrayList

        Try
            If Conn.Open Then
                cmd = New OleDbCommand

                ' FYear is an Integer joined straight into the SQL text. Each query is paired by
                ' list position with the table name added right after it.
                alistSQLQueries.Add("SELECT * FROM A20AC_GENM WHERE FLG_N2 = " & FYear & " and flag_n1=1")
                alistTableNames.Add("A20AC_GENM")
                alistSQLQueries.Add("SELECT * FROM INV_BMOV Where FLG_N2 = " & FYear)
                alistTableNames.Add("A20AC_DETD")
                alistSQLQueries.Add("SELECT M20AC_LEDGER.* FROM M20AC_LEDGER where FLG_N1 = " & FYear & "")
                alistTableNames.Add("M20AC_LEDGER")

                cmd.CommandType = CommandType.Text

                ds = Conn.GetDataSet(cmd, alistSQLQueries, alistTableNames)

            End If
        Catch ex As Exception
        Finally
            ' Close runs even when Open failed or the query threw.
            Dim bReturnClose As Boolean = Conn.Close()
            cmd = Nothing
            Conn = Nothing
        End Try
        Return ds
    End Function
End Class
