Imports W23ACEntity
Imports BrasatiaException

''' <summary>
''' Stores CHG-7 charge records in one company's own Access database and reads them back by period.
''' The constructor registers the company database and keeps its file name for each method's own
''' connection. Insert saves a list in one transaction and returns 1 or 0, and CheckRecordExistNew
''' finds the largest stored dateTo. GetData reads all rows or one period. DeleteRec and DeleteRecEX
''' remove rows by Id in a transaction and report through the caller's error object.
''' </summary>
Public Class CHG_7_DALC
    Implements IDisposable
#Region "Constructor"
    Dim Con_String As String
    Public Sub New(ByVal CompID As Integer)
        Dim IS_CREATED As Boolean
        IS_CREATED = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.AccProvider, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & DatabaseSetup.DBExtn)
        ' Company 7, say, gives DBComp & 7 & DBExtn, the same name passed to
        ' CreateAccessConnection above.
        Con_String = DatabaseSetup.DBComp & CompID & DatabaseSetup.DBExtn
    End Sub

#End Region

#Region "IDisposable Members"
    Dim _disposed As Boolean
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me._disposed Then
            If disposing Then

            End If
        End If
        Me._disposed = True
    End Sub
    Public Sub Dispose() Implements System.IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "Private methods and Veriables"
    Dim web_Exception As BrasatiaException.BrasatiaException
#End Region

#Region "Insert"
    ''' <summary>
    ''' Returns 1 when the whole list committed and 0 when it rolled back. Here an update whose
    ''' query cannot be built also stops the loop, so any failing row undoes every row before it.
    ''' </summary>
    Public Function Insert(ByVal alist_From_CHG_7 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim blnReturn As Integer
        Dim Con As New ConClass(Con_String)
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim _CHG_7 As CHG_7

        Try
            ' Taken before the connection opens, so the Finally block has the caller's object even
            ' when the open fails.
            web_Exception = webexception
            If Con.Open() Then
                If Con.BeginTransaction() Then


                    For Each _CHG_7 In alist_From_CHG_7
                        If _CHG_7.Id = 0 Then
                            Cmd = New System.Data.OleDb.OleDbCommand
                            If DatabaseSetup.GetInsertQuery(_CHG_7, Cmd, DatabaseSetup.TableRuletoCHGNew) Then
                                If Con.ExecuteNonQuery(Cmd) > 0 Then
                                    web_Exception.Message = "Success"
                                Else
                                    web_Exception.Message = "Error in inserting Data in " & DatabaseSetup.TableRuletoCHGNew
                                End If
                            Else
                                web_Exception.Message = "Error in inserting Data in " & DatabaseSetup.TableRuletoCHGNew
                                Exit For
                            End If
                        Else
                            Cmd = New System.Data.OleDb.OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(_CHG_7, Cmd, DatabaseSetup.TableRuletoCHGNew) Then
                                If Con.ExecuteNonQuery(Cmd) > 0 Then
                                    web_Exception.Message = "Success"
                                Else
                                    web_Exception.Message = "Error in inserting Data in " & DatabaseSetup.TableRuletoCHGNew
                                    Exit For
                                End If
                            Else
                                web_Exception.Message = "Error in inserting Data in " & DatabaseSetup.TableRuletoCHGNew
                                Exit For
                            End If
                        End If
                        ' Needed for inserts that affected no rows, since that branch sets the
                        ' message without leaving the loop.
                        If web_Exception.Message = "Error in inserting Data in " & DatabaseSetup.TableRuletoCHGNew Then
                            Exit For
                        End If

                    Next
                Else
                    web_Exception.Message = "Error in inserting Data in " & DatabaseSetup.TableRuletoCHGNew
                End If
            Else
                web_Exception.Message = "Error in inserting Data in " & DatabaseSetup.TableRuletoCHGNew
            End If
        Catch ex As Exception
            web_Exception.Message = "Error in inserting Data in " & DatabaseSetup.TableRuletoCHGNew

        Finally
            ' An empty list leaves the caller's message unchanged, and that text alone decides
            ' commit or rollback.
            If web_Exception.Message = "Success" Then
                Dim val As Boolean = Con.Commit()
                blnReturn = 1
            Else
                Dim val As Boolean = Con.RollBack()
                blnReturn = 0
            End If
            Dim val1 As Boolean = Con.Close()
            Con = Nothing
        End Try
        Return blnReturn
    End Function
#End Region

#Region "CheckRecordExist New"
    Public Function CheckRecordExistNew() As Integer
        Dim Con As New ConClass(Con_String)
        Dim blnReturn As Integer = 0
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Try
            If Con.Open() Then
                Cmd = New System.Data.OleDb.OleDbCommand

                Cmd.CommandType = Data.CommandType.Text
                ' IIf turns the Null that max gives on an empty table into 0, so CInt gets a
                ' number; e.g. rows with dateTo 5 and 9 give 9. An error also returns 0.
                Cmd.CommandText = "select IIf(isNull(max(dateTo)),0,max(dateTo)) from " & DatabaseSetup.TableRuletoCHGNew
                blnReturn = CInt(Con.ExecuteScalar(Cmd))

            End If
        Catch ex As Exception

        Finally
            Dim val As Boolean = Con.Close()
            Cmd = Nothing
            Con = Nothing
        End Try
        Return blnReturn
    End Function
#End Region

#Region "Get Data"
    Public Function GetData(ByVal DateFrom As Integer, ByVal DateTO As Integer) As System.Data.DataSet
        Dim Con As New ConClass(Con_String)
        Dim Cmd As New System.Data.OleDb.OleDbCommand
        Dim Ds As New System.Data.DataSet
        Dim TableNames As New ArrayList
        Dim ColumnNames As New ArrayList
        Try
            If Con.Open() Then
                Cmd = New System.Data.OleDb.OleDbCommand
                Dim TableName As String
                TableName = "Id"
                ' Both values must be positive to filter; otherwise only "Id" is passed. DateFrom
                ' 10 and DateTO 20 give "Id And DateFrm=10 And DateTo= 20".
                If DateFrom > 0 And DateTO > 0 Then
                    TableName = TableName & " And DateFrm=" & DateFrom & " And DateTo= " & DateTO
                End If
                TableNames.Add(TableName)
                ColumnNames.Add(DatabaseSetup.TableRuletoCHGNew)
                Cmd.CommandType = Data.CommandType.StoredProcedure
                Ds = Con.GetDataSet(Cmd, TableNames, ColumnNames)
            End If
        Catch ex As Exception

        Finally
            Dim val As Boolean = Con.Close()
            Cmd = Nothing
            Con = Nothing
        End Try
        Return Ds
    End Function
#End Region

#Region "DeleteRec"

    ''' <summary>
    ''' Deletes one row by Id in a transaction. The return value is True when the delete committed,
    ''' and False when it rolled back because no row matched or an error occurred. The caller's
    ''' object carries "Success" or the error text.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim Con As New ConClass(Con_String)
        Dim blnReturn As Boolean = False

        Try
            web_Exception = webexception
            If Con.Open() Then
                If Con.BeginTransaction() Then
                    Cmd = New System.Data.OleDb.OleDbCommand

                    Cmd.CommandType = Data.CommandType.Text

                    Cmd.CommandText = "DELETE FROM " & DatabaseSetup.TableRuletoCHGNew & " WHERE Id = " & id

                    If Con.ExecuteNonQuery(Cmd) > 0 Then
                        web_Exception.Message = "Success"
                    Else
                        web_Exception.Message = "Error in Deleting Data from " & DatabaseSetup.TableRuletoCHGNew
                    End If

                Else
                    web_Exception.Message = "Error in Deleting Data from " & DatabaseSetup.TableRuletoCHGNew
                End If
            Else
                web_Exception.Message = "Error in Deleting Data from " & DatabaseSetup.TableRuletoCHGNew
            End If
        Catch ex As Exception

            web_Exception.Message = "Error in Deleting Data from " & DatabaseSetup.TableRuletoCHGNew

        Finally
            If web_Exception.Message = "Success" Then

                Dim val1 As Boolean = Con.Commit()
                blnReturn = True
            Else
                Dim val As Boolean = Con.RollBack()
            End If

            Con.Close()

            Cmd = Nothing
            Con = Nothing


        End Try
        Return blnReturn

    End Function

    ''' <summary>
    ''' Deletes every Id in the list in one transaction, reusing one command and clearing its
    ''' parameters before each Id so only the current value is bound. The loop stops at the first
    ''' Id that matches nothing, and the whole batch rolls back. Return values follow DeleteRec:
    ''' True on commit, False on rollback.
    ''' </summary>
    Public Function DeleteRecEX(ByVal alist_id As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim Con As New ConClass(Con_String)
        Dim blnReturn As Boolean = False

        Try
            web_Exception = webexception
            If Con.Open() Then
                If Con.BeginTransaction() Then
                    Cmd = New System.Data.OleDb.OleDbCommand

                    Cmd.CommandType = Data.CommandType.Text
                    Dim rowno As Integer
                    For rowno = 0 To alist_id.Count - 1

                        Cmd.CommandText = "DELETE FROM " & DatabaseSetup.TableRuletoCHGNew & " WHERE id = ?"
                        Cmd.Parameters.Clear()
                        Cmd.Parameters.AddWithValue("@id", alist_id.Item(rowno))

                        If Con.ExecuteNonQuery(Cmd) > 0 Then
                            web_Exception.Message = "Success"

                        Else
                            web_Exception.Message = "Error in Deleting Data from " & DatabaseSetup.TableRuletoCHGNew
                            Exit For

                        End If

                    Next

                End If
            End If
        Catch ex As Exception

            web_Exception.Message = "Error in Deleting Data from " & DatabaseSetup.TableRuletoCHGNew

        Finally
            ' An empty list never sets the message, so the caller's own text decides whether this
            ' commits.
            If web_Exception.Message = "Success" Then

                Dim val1 As Boolean = Con.Commit()
                blnReturn = True
            Else
                Dim val As Boolean = Con.RollBack()
            End If

            Con.Close()

            Cmd = Nothing
            Con = Nothing


        End Try
        Return blnReturn

    End Function
#End Region

End Class
