Imports System.Data
Imports System.Data.OleDb
Imports W23ACEntity
Imports BrasatiaException.BrasatiaException
''' <summary>
''' Data access for table SH_10 in one company's Access file. Every public method builds its own
''' ConClass from DBpathComp, opens it, does its work and closes it in Finally, so no connection
''' outlives a call and the methods can be called in any order after construction.
''' </summary>
Public Class Form_SH10_DALC
    Implements System.IDisposable
    ''' <summary>
    ''' Company database file name. For example, CompID 7 gives DatabaseSetup.DBComp followed by
    ''' "7.mdb". It is set once in New and read by every method when it creates a ConClass.
    ''' </summary>
    Dim DBpathComp As String
    ''' <summary>
    ''' Shared with the caller. The write methods point it at the ByRef error object they receive.
    ''' Its Message, Success or Failed, is what the caller reads afterwards and also what Finally
    ''' tests to choose between commit and rollback.
    ''' </summary>
    Private Exception As BrasatiaException.BrasatiaException
    Dim disposed As Boolean = False

    ''' <summary>
    ''' Registers the company database with ConClass, using the shared path and passwords, before
    ''' any method opens a connection by file name.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        '' Open Connection
        Dim bCon As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, MchkPasscode, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        ' Must produce the same file name that was passed to CreateAccessConnection above, because
        ' later methods open connections by this name alone.
        DBpathComp = DatabaseSetup.DBComp & CompID & ".mdb"
    End Sub

    ' Protected implementation of Dispose pattern.
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Nothing is released here because the class holds no open connection between calls; the
        ' flag only records that Dispose ran.
        If Not disposed Then
        End If
        disposed = True
    End Sub

    Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
 
    ''' <summary>
    ''' Saves a batch of RegisterSH_10 records in one transaction. Id 0 marks a new row, built by
    ''' GetInsertQuery; any other Id marks an existing row, built by GetUpdateQuery; each gets a
    ''' fresh command. The first record that cannot be built or affects no rows sets Failed, and
    ''' Finally rolls back the whole batch. For example, with three records where the second update
    ''' matches no row, the first insert is undone too.
    ''' </summary>
    Public Function Insert(ByVal alist_From_SH_10 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        '' Insert Operation

        Dim cmd As OleDbCommand

        Dim connection As New ConClass(DBpathComp)
        Try
            ' Assigning the reference lets the Success or Failed written below reach the caller's
            ' object.
            Exception = webexception

            If connection.Open() = True Then
                If connection.BeginTransaction() = True Then
                    Dim objRegisterSH_10 As RegisterSH_10
                    For Each objRegisterSH_10 In alist_From_SH_10
                        If objRegisterSH_10.Id = 0 Then ''For Insert Record
                            cmd = New OleDbCommand

                            If (DatabaseSetup.GetInsertQuery(objRegisterSH_10, cmd, Nothing) = True) Then
                                '' Execute Query
                                If connection.ExecuteNonQuery(cmd) > 0 Then
                                    ''Success
                                    Exception.Message = Success
                                Else
                                    '' Fail
                                    Exception.Message = Failed
                                    Exit For
                                End If
                            Else
                                '' Insert Failed
                                Exception.Message = Failed
                            End If
                        Else
                            cmd = New OleDbCommand
                            If (DatabaseSetup.GetUpdateQuery(objRegisterSH_10, cmd, Nothing) = True) Then
                                '' Execute Query
                                If connection.ExecuteNonQuery(cmd) > 0 Then
                                    ''Success
                                    Exception.Message = Success
                                Else
                                    '' Fail
                                    Exception.Message = Failed
                                    Exit For
                                End If
                            Else
                                '' Update Failed
                                Exception.Message = Failed
                                Exit For
                            End If
                        End If
                        '' If any Exception Occure immidiate stop 
                        If Exception.Message = Failed Then
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ''  Exception Part
            Exception.Message = Failed
        Finally
            ''if Exception Occured rollback the transaction else commit the transaction
            If Exception.Message = Success Then
                ' Any failure leaves the loop with Failed, so Success at this point means every
                ' record processed was saved, and the batch is committed.
                connection.Commit()
                Insert = 1 ' success is a count above 0 (True would read as -1)
            Else
                connection.RollBack()
                Insert = False
            End If
            ' Runs after commit or rollback on every path, including when an exception was caught.
            connection.Close()
            connection = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns SH_10 rows ordered by Department. The range filter applies only when both bounds are
    ''' above zero, so passing 0 for either bound returns every row.
    ''' </summary>
    Public Function GetData(ByVal DateFrom As Integer, ByVal DateTO As Integer) As DataSet
        Dim connection As New ConClass(DBpathComp)
        Dim cmd As New OleDbCommand
        Dim ds As New DataSet
        Dim listWhere As New ArrayList
        Dim listOrderBy As New ArrayList
        Dim sql As String
        Try
            If connection.Open = True Then
                cmd = New OleDbCommand
                sql = "SELECT * FROM SH_10"

                If (DateFrom > 0) And (DateTO > 0) Then
                    ' BETWEEN is inclusive: bounds 3 and 6 keep Department 3, 4, 5 and 6.
                    sql = sql & " where Department between " & DateFrom & " and " & DateTO
                End If

                ' The whole SELECT is passed as the first where item and Department as the sort
                ' column; GetDataSet combines them with cmd.
                listWhere.Add(sql)
                listOrderBy.Add("Department")

                cmd.CommandType = CommandType.Text
                ds = connection.GetDataSet(cmd, listWhere, listOrderBy)
            End If
        Catch ex As Exception

        Finally
            connection.Close()
            cmd = Nothing
            connection = Nothing
        End Try
        ' Because ds starts as a new DataSet, an empty DataSet comes back when the connection does
        ' not open or an error is caught.
        Return ds
    End Function
    ''' <summary>
    ''' Deletes every SH_10 row whose Month equals id, in its own transaction. It commits and
    ''' returns True only if at least one row was removed; otherwise it rolls back, sets Failed and
    ''' returns False.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim connection As New ConClass(DBpathComp)
        Dim cmd As OleDbCommand
        DeleteRec = False
        Try
            Exception = webexception

            If connection.Open = True Then
                If connection.BeginTransaction() = True Then
                    cmd = New OleDbCommand()
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "DELETE FROM SH_10" & " WHERE Month=" & id
                    If connection.ExecuteNonQuery(cmd) > 0 Then
                        ''Success
                        Exception.Message = Success
                    Else
                        '' Fail
                        Exception.Message = Failed
                    End If
                End If
            End If
        Catch ex As Exception
            Exception.Message = Failed
        Finally
            If Exception.Message = Success Then
                connection.Commit()
                DeleteRec = True
            Else
                DeleteRec = False
                connection.RollBack()
            End If
            connection.Close()
            cmd = Nothing
            connection = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Deletes SH_10 rows for each Month value in alistId inside one transaction, reusing a single
    ''' command for every value.
    ''' </summary>
    Public Function DeleteRecEX(ByVal alistId As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim connection As New ConClass(DBpathComp)
        Dim cmd As OleDbCommand
        DeleteRecEX = False
        Try
            Exception = webexception

            If connection.Open = True Then
                If connection.BeginTransaction() = True Then
                    cmd = New OleDbCommand()
                    cmd.CommandType = CommandType.Text
                    For i As Integer = 0 To alistId.Count - 1
                        cmd.CommandText = "DELETE FROM SH_10" & " WHERE Month=?"
                        ' Cleared on each pass so the single ? placeholder receives only the
                        ' current value. OLE DB binds parameters by position, so the name @Month
                        ' is only a label.
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@Month", alistId(i))
                        If connection.ExecuteNonQuery(cmd) > 0 Then
                            ''Success
                            Exception.Message = Success
                        Else
                            '' Fail
                            Exception.Message = Failed
                            Exit For
                        End If
                    Next


                End If
            End If
        Catch ex As Exception
            Exception.Message = Failed
        Finally
            If Exception.Message = Success Then
                connection.Commit()
                DeleteRecEX = True
            Else
                DeleteRecEX = False
                connection.RollBack()
            End If
            connection.Close()
            cmd = Nothing
            connection = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the number of rows in SH_10. The result stays 0 when the connection fails to open or
    ''' the query throws, because id is never assigned on those paths.
    ''' </summary>
    Public Function CheckRecordExistNew() As Integer
        Dim id As Integer
        Dim connection As New ConClass(DBpathComp)
        Dim cmd As OleDbCommand
        Try
            If connection.Open = True Then

                cmd = New OleDbCommand
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "select COUNT(*) from SH_10"

                id = connection.ExecuteScalar(cmd)

            End If
        Catch ex As Exception

        Finally
            connection.Close()
            cmd = Nothing
            connection = Nothing
        End Try
        Return id
    End Function
End Class
