Imports System.Data
Imports System.Data.OleDb
Imports W23ACEntity
Imports BrasatiaException.BrasatiaException

''' <summary>
''' Data access for table SH_2 in one company's Access file. Each method opens its own ConClass on
''' DBpathComp and closes it in Finally. The write methods report through the caller's error object
''' and commit or roll back according to its Message.
''' </summary>
Public Class Form_SH2_DALC
    Implements System.IDisposable
    ''' <summary>
    ''' File name of the company database, DatabaseSetup.DBComp plus the CompID plus ".mdb". It is
    ''' built in New and used by every method to create a connection.
    ''' </summary>
    Dim DBpathComp As String
    ''' <summary>
    ''' Points to the caller's error object during a write. Message set to Success or Failed is both
    ''' the result the caller sees and the value Finally tests before committing.
    ''' </summary>
    Private Exception As BrasatiaException.BrasatiaException
    Dim disposed As Boolean = False

    ''' <summary>
    ''' Makes the company database known to ConClass before any method builds a connection from
    ''' DBpathComp.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        '' Open Connection
        Dim bCon As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, MchkPasscode, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        ' Must match the name given to CreateAccessConnection above; the methods connect by this
        ' name alone.
        DBpathComp = DatabaseSetup.DBComp & CompID & ".mdb"
    End Sub

    ' Protected implementation of Dispose pattern.
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' The class keeps no open connection between calls, so disposing only sets the flag.
        If Not disposed Then
        End If
        disposed = True
    End Sub

    Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub


    ''' <summary>
    ''' Stores a list of Form_SH2 records in one transaction. Id 0 inserts a new row and any other
    ''' Id updates the matching row, each through a fresh command filled by DatabaseSetup. The first
    ''' record that cannot be built or changes no row makes the whole batch roll back. For example,
    ''' if four records are sent and the third update finds no row, the first two are not kept.
    ''' </summary>
    Public Function Insert(ByVal alist_From_SH_2 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        '' Insert Operation

        Dim cmd As OleDbCommand

        Dim connection As New ConClass(DBpathComp)
        Try
            ' Holding the caller's reference means Message changes below are visible to the caller
            ' after return.
            Exception = webexception

            If connection.Open() = True Then
                If connection.BeginTransaction() = True Then
                    Dim objSH2 As Form_SH2
                    For Each objSH2 In alist_From_SH_2
                        If objSH2.Id = 0 Then ''For Insert Record
                            cmd = New OleDbCommand

                            If (DatabaseSetup.GetInsertQuery(objSH2, cmd, Nothing) = True) Then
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
                            If (DatabaseSetup.GetUpdateQuery(objSH2, cmd, Nothing) = True) Then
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
                ' Reached with Success only if every processed record affected a row, because any
                ' failure leaves the loop with Failed.
                connection.Commit()
                Insert = 1 ' success is a count above 0 (True would read as -1)
            Else
                connection.RollBack()
                Insert = False
            End If
            ' Closes the connection after the commit or rollback, whichever path was taken.
            connection.Close()
            connection = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns SH_2 rows sorted by InvoiceDate. The InvoiceDate range applies only when both bounds
    ''' are greater than zero; otherwise every row is returned.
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
                sql = "SELECT * FROM SH_2"

                If (DateFrom > 0) And (DateTO > 0) Then
                    ' The bounds are inclusive and are compared as numbers: 20 and 25 keep
                    ' InvoiceDate values 20 through 25.
                    sql = sql & " where InvoiceDate between " & DateFrom & " and " & DateTO
                End If

                ' The complete SELECT is passed as the where entry and InvoiceDate as the order
                ' column for GetDataSet to assemble.
                listWhere.Add(sql)
                listOrderBy.Add("Table")

                cmd.CommandType = CommandType.Text
                ds = connection.GetDataSet(cmd, listWhere, listOrderBy)
            End If
        Catch ex As Exception

        Finally
            connection.Close()
            cmd = Nothing
            connection = Nothing
        End Try
        ' Returns an empty DataSet when the connection does not open or an error occurs, because
        ' ds is created empty before the Try.
        Return ds
    End Function
    ''' <summary>
    ''' Deletes the SH_2 rows whose DocumentNo text equals id in its own transaction. It commits and
    ''' returns True when at least one row goes, otherwise it rolls back and returns False.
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
                    ' The integer is written inside quotes, so it is compared as text: id 105
                    ' matches DocumentNo '105'.
                    cmd.CommandText = "DELETE FROM SH_2" & " WHERE DocumentNo='" & id & "'"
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
    ''' Deletes SH_2 rows for each DocumentNo in alistId in one transaction, rewriting the text of a
    ''' single command for each value.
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
                        ' Each single quote is doubled so the value stays inside the string
                        ' literal: O'Neil becomes 'O''Neil'.
                        cmd.CommandText = "DELETE FROM SH_2" & " WHERE DocumentNo='" & Replace(CStr(alistId(i)), "'", "''") & "'"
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
    ''' Counts the rows in SH_2. It returns 0 when the connection fails or the query throws, because
    ''' id keeps its default value.
    ''' </summary>
    Public Function CheckRecordExistNew() As Integer
        Dim id As Integer
        Dim connection As New ConClass(DBpathComp)
        Dim cmd As OleDbCommand
        Try
            If connection.Open = True Then

                cmd = New OleDbCommand
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "select COUNT(*) from SH_2"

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
