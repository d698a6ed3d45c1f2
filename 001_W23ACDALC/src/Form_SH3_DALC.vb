Imports System.Data
Imports System.Data.OleDb
Imports W23ACEntity
Imports BrasatiaException.BrasatiaException
''' <summary>
''' Data access for table SH_3 in one company's Access file. Each method opens a ConClass on
''' DBpathComp and closes it in Finally. The writes run inside a transaction that commits only when
''' the caller's error object ends with Message set to Success.
''' </summary>
Public Class Form_SH3_DALC
    Implements System.IDisposable
    ''' <summary>
    ''' Company database file name derived from CompID. For example, CompID 12 gives
    ''' DatabaseSetup.DBComp followed by "12.mdb".
    ''' </summary>
    Dim DBpathComp As String
    ''' <summary>
    ''' During a write this refers to the caller's error object. Its Message carries the outcome
    ''' back to the caller and drives the commit or rollback in Finally.
    ''' </summary>
    Private Exception As BrasatiaException.BrasatiaException
    Dim disposed As Boolean = False

    ''' <summary>
    ''' Registers the company file with ConClass so that later connections built from DBpathComp can
    ''' open it.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        '' Open Connection
        Dim bCon As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, MchkPasscode, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        ' Must equal the name passed to CreateAccessConnection just above.
        DBpathComp = DatabaseSetup.DBComp & CompID & ".mdb"
    End Sub

    ' Protected implementation of Dispose pattern.
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' No connection is held at class level, so disposing only records that it happened.
        If Not disposed Then
        End If
        disposed = True
    End Sub

    Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub


    ''' <summary>
    ''' Writes RegisterSH_3 records in one transaction: Id 0 is inserted and any other Id is
    ''' updated, each through a new command filled by DatabaseSetup. The first record whose query
    ''' cannot be built or affects no row sets Failed and stops the loop, and the whole batch is
    ''' then rolled back. For example, with records having Id 0, 8 and 0, where Id 8 no longer
    ''' exists, the first insert is undone as well.
    ''' </summary>
    Public Function Insert(ByVal alist_From_SH_3 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        '' Insert Operation

        Dim cmd As OleDbCommand

        Dim connection As New ConClass(DBpathComp)
        Try
            ' Keeping the reference makes the Message written below visible to the caller.
            Exception = webexception

            If connection.Open() = True Then
                If connection.BeginTransaction() = True Then
                    Dim objRegisterSH_3 As RegisterSH_3
                    For Each objRegisterSH_3 In alist_From_SH_3
                        If objRegisterSH_3.Id = 0 Then ''For Insert Record
                            cmd = New OleDbCommand

                            If (DatabaseSetup.GetInsertQuery(objRegisterSH_3, cmd, Nothing) = True) Then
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
                            If (DatabaseSetup.GetUpdateQuery(objRegisterSH_3, cmd, Nothing) = True) Then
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
                ' Success here means every processed record affected a row, because each failure
                ' exits the loop with Failed.
                connection.Commit()
                Insert = 1 ' success is a count above 0 (True would read as -1)
            Else
                connection.RollBack()
                Insert = False
            End If
            ' Runs on every path, after either commit or rollback.
            connection.Close()
            connection = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns SH_3 rows ordered by Month. A Month range is applied only when both bounds are above
    ''' zero; if either bound is 0, every row is returned.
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
                sql = "SELECT * FROM SH_3"

                If (DateFrom > 0) And (DateTO > 0) Then
                    ' The range is inclusive: bounds 4 and 9 keep Month 4 through 9.
                    sql = sql & " where Month between " & DateFrom & " and " & DateTO
                End If

                ' GetDataSet receives the full SELECT as its where entry and Month as the order
                ' column.
                listWhere.Add(sql)
                listOrderBy.Add("T")

                cmd.CommandType = CommandType.Text
                ds = connection.GetDataSet(cmd, listWhere, listOrderBy)
            End If
        Catch ex As Exception

        Finally
            connection.Close()
            cmd = Nothing
            connection = Nothing
        End Try
        ' An empty DataSet is returned if the connection does not open or an error is caught,
        ' because ds starts empty.
        Return ds
    End Function
    ''' <summary>
    ''' Deletes the SH_3 row with the given Id in its own transaction. It commits and returns True
    ''' only when a row was removed; a missing Id leads to rollback, Failed and False.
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
                    cmd.CommandText = "DELETE FROM SH_3" & " WHERE Id=" & id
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
    ''' Removes the SH_3 rows for each Id in alistId inside one transaction, using one command
    ''' throughout.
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
                        cmd.CommandText = "DELETE FROM SH_3" & " WHERE Id=?"
                        ' Clearing first keeps exactly one value bound to the single ?
                        ' placeholder. Binding is by position, so @Id is only a label.
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@Id", alistId(i))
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
    ''' Returns the count of rows in SH_3. It stays 0 when the connection does not open or the query
    ''' fails, because id is not assigned on those paths.
    ''' </summary>
    Public Function CheckRecordExistNew() As Integer
        Dim id As Integer
        Dim connection As New ConClass(DBpathComp)
        Dim cmd As OleDbCommand
        Try
            If connection.Open = True Then

                cmd = New OleDbCommand
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "select COUNT(*) from SH_3"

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
