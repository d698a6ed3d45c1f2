Imports BrasatiaException
''' <summary>
''' Each instance is bound to one registered database name when it is built. It then owns one OleDb
''' connection and at most one transaction. Callers first register settings through the shared
''' Create methods. They then call Open, optionally BeginTransaction, run commands, call Commit or
''' RollBack, and finally Close. Failures are not thrown. Each one is written to DatabaseError on
''' the object from BrasatiaException.getObject, and the method returns False, zero, an empty
''' DataSet or Nothing.
''' </summary>
Partial Public Class ConClass

#Region "Private Varibale"
    'Connection Object
    Private cn As OleDb.OleDbConnection = Nothing
    'Transaction Object
    Private tran As OleDb.OleDbTransaction = Nothing
    'Private member to hold the static hash table of connection string 
    Private Shared ConString As New Hashtable
    'Private member to hold the connection string
    Private ConnectionString As String = ""
    'Private member to hold the command time out
    Private CmdTimeOut As Integer = 0
    'Private member to hold the transaction strted status 
    Private TranStarted As Boolean = False
    'Private member to hold the is connection exist 
    Private ConnectionExist As Boolean = False
    'Private member to hold the connection opened status
    Private ConOpend As Boolean = False
#End Region

#Region "Properties"

    'Propery Group set  Begin
    ''' <summary>
    ''' It Propery Set the command Time Out here
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public WriteOnly Property CommandTimeOut() As Integer
        Set(ByVal value As Integer)
            ' Only ExecuteNonQuery and ExecuteScalar use this. The data-set and schema methods
            ' always set the command timeout to 0, which OleDb treats as no limit.
            CmdTimeOut = value
        End Set
    End Property
    'Propery Set Group End

    '  Propery Group Get Begin
    ''' <summary>
    ''' IT Propery Get Connection Exist Here
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property IsConnectionExist() As Boolean
        Get
            ' This is True only if the name given to the constructor matched a registered entry.
            ' While it is False the stored string is empty, so Open makes no attempt.
            Return ConnectionExist
        End Get
    End Property
    ''' <summary>
    ''' It Propery Get Transaction Strted here
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property TransactionStarted() As Boolean
        Get
            ' BeginTransaction sets this, and only a successful Commit, RollBack or Close clears it.
            ' While it is True, every command run here is enlisted in tran.
            Return TranStarted
        End Get
    End Property
    ''' <summary>
    ''' IT Propery Get COn Opened Here
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property ConOpened() As Boolean
        Get
            ' This mirrors the last Open result and is cleared by Close. Every method that checks
            ' it does nothing while it is False.
            Return ConOpend
        End Get
    End Property
    'Propery Group Get End   
#End Region

#Region "Constuctor"

    Public Sub New(ByVal DatabaseName As String)
        Try
            ' GetConnection returns an empty string, not Nothing, for an unregistered name, so the
            ' length test below decides ConnectionExist. Names match without regard to case:
            ' "sales" finds an entry registered as "Sales".
            ConnectionString = GetConnection(DatabaseName)
            If ConnectionString Is Nothing Or ConnectionString.Length < 1 Then
                ConnectionExist = False
            Else
                ConnectionExist = True
            End If
        Catch Ex As Exception

            ConnectionExist = False
            ' The message goes to the shared error holder, and the constructor still completes
            ' with ConnectionExist False.
            ThrowException(Ex.Message)
        End Try
       
    End Sub

#End Region

#Region "Connection Open Close and Transaction"
    ''' <summary>
    ''' It Open the connection return Boolean Type
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Open() As Boolean
        Dim Status As Boolean = False
        ' With no registered string, no attempt is made and False is returned without recording an
        ' error.
        If ConnectionString.Length > 0 Then
            Try
                ' A new connection object is built on each call from the string captured at
                ' construction, so later changes to the shared cache do not affect this instance.
                If ConOpened Then Close()
                cn = New OleDb.OleDbConnection(ConnectionString)
                cn.Open()
                Status = True
            Catch ex As Exception
                ThrowException(ex.Message)
            End Try
        End If
        ' Recording a failed Open as False keeps GetDataSet, BeginTransaction, Commit, RollBack,
        ' Close and GetTableSchema inert.
        ConOpend = Status
        Return Status
    End Function
    ''' <summary>
    ''' It Begin The Transaction
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function BeginTransaction() As Boolean
        Dim Status As Boolean = False
        Try
            ' A transaction needs the open connection. When it is closed, this returns False
            ' without recording an error.
            If ConOpened Then

                tran = cn.BeginTransaction
                Status = True

            Else
                Status = False
            End If
        Catch ex As Exception
            ThrowException(ex.Message)
        End Try
        ' TranStarted is set only by a successful begin, so a failed begin leaves a pending
        ' transaction marked.
        If Status Then TranStarted = True
        Return Status
    End Function
    ''' <summary>
    ''' It Commit here
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Commit() As Boolean
        Dim Status As Boolean = False
        Try
            ' This returns False unless the connection is open and a transaction was begun here. A
            ' failed commit leaves TranStarted True, so RollBack can still be tried.
            If ConOpened Then
                If TransactionStarted Then
                    Try
                        tran.Commit()
                        TranStarted = False
                        Status = True
                    Catch ex As Exception
                        ThrowException(ex.Message)
                    End Try
                End If
            Else
                Status = False
            End If
        Catch ex As Exception
            ThrowException(ex.Message)
        End Try
        Return Status
    End Function
    ''' <summary>
    ''' It Rollback here
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function RollBack() As Boolean
        Dim Status As Boolean = False
        Try
            If ConOpened Then
                ' RollBack uses the same guards as Commit. After a successful rollback, later
                ' commands run outside any transaction.
                If TransactionStarted Then
                    Try
                        tran.Rollback()
                        TranStarted = False
                        Status = True
                    Catch ex As Exception
                        ThrowException(ex.Message)
                    End Try

                End If
            Else
                Status = False
            End If
        Catch ex As Exception
            ThrowException(ex.Message)
        End Try
        Return Status
    End Function
    ''' <summary>
    ''' It Close here
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Close() As Boolean
        Dim Status As Boolean = False
        ' Only an opened connection is closed. Because cn is disposed, the next use needs Open,
        ' which builds a fresh connection object.
        If ConOpened Then
            Try
                cn.Close()
                cn.Dispose()
                Status = True
                ConOpend = False
                TranStarted = False
            Catch ex As Exception
                ThrowException(ex.Message)
            End Try
        End If
        Return Status
    End Function
#End Region

#Region "Create Seperate Connection String"
    ''' <summary>
    ''' It Create sql Connection here
    ''' </summary>
    ''' <param name="DataSource"></param>
    ''' <param name="UserName"></param>
    ''' <param name="Password"></param>
    ''' <param name="ServerName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CreateSQLConnection(ByVal DataSource As String, ByVal UserName As String, ByVal Password As String, ByVal ServerName As String) As Boolean
        Dim Connection_String As String = ""
        ' The entry is cached under DataSource, the catalog name, so instances must later be
        ' constructed with that name.
        Connection_String = "Provider=SQLOLEDB.1;Data Source=" & ServerName & ";Initial Catalog=" & DataSource & ";User ID=" & UserName & ";Password=" & Password & ""
        Return CreateConnection(Connection_String, DataSource)
    End Function
    ''' <summary>
    ''' It Create Access Connection Here
    ''' </summary>
    ''' <param name="Path"></param>
    ''' <param name="UserName"></param>
    ''' <param name="Password"></param>
    ''' <param name="DatabaseName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CreateAccessConnection(ByVal Path As String, ByVal UserName As String, ByVal Password As String, ByVal DatabaseName As String) As Boolean
        Dim Connection_String As String = ""
        Connection_String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path & ";Persist Security Info=False;Database Password=" & DatabaseName & ";User ID=" & UserName & ";Jet OLEDB:Database Password=" & Password & ""
        ' If the name is already cached, the new settings are test-opened, and a failure returns
        ' False. On success only this entry is removed, so CreateConnection then stores the new
        ' string.
        If IsConnectionKeyExists(DatabaseName) Then
            Try
                Dim Objcn As OleDb.OleDbConnection
                Objcn = New OleDb.OleDbConnection(Connection_String)
                Objcn.Open()
                Objcn.Close()
                ConString.Remove(DatabaseName.ToUpper)
            Catch ex As Exception
                Return False
            End Try
        End If

        ' For a name not cached before, CreateConnection does the test-open and the caching
        ' itself.
        Return CreateConnection(Connection_String, DatabaseName)
    End Function

    ''' <summary>
    ''' This caches a string under DataSource only after proving it can open. A name already
    ''' present, in any case, returns True without testing or replacing the stored string. A failed
    ''' open returns False and is not reported to the error holder.
    ''' </summary>
    Private Shared Function CreateConnection(ByVal ConnectionString As String, ByVal DataSource As String) As Boolean
        Dim Status As Boolean = False
        Dim cn As OleDb.OleDbConnection = Nothing
        Try
            If Not IsConnectionKeyExists(DataSource) Then
                cn = New OleDb.OleDbConnection(ConnectionString)
                cn.Open()
                cn.Close()
                ' Keys are stored upper-cased and the lookups compare upper-cased keys, so "Sales"
                ' and "SALES" share one entry.
                ConString.Add(DataSource.ToUpper, ConnectionString)
                Status = True
            Else
                Status = True
            End If
        Catch Ex As Exception
            Status = False
        End Try
        Return Status
    End Function
#End Region

#Region "Connection String generate "
    ''' <summary>
    ''' It get connection string here
    ''' </summary>
    ''' <param name="DataSource"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetConnection(ByVal DataSource As String) As String
        ' This walks every entry, comparing both sides in upper case, and returns the first
        ' match's string.
        Dim enumerator As IDictionaryEnumerator = ConString.GetEnumerator()
        Do While enumerator.MoveNext()
            If enumerator.Key.ToString().ToUpper() = DataSource.ToUpper() Then
                Return enumerator.Value
            End If
        Loop
        ' The empty string means the name is not registered, and the constructor relies on that.
        Return ""
    End Function
    ''' <summary>
    ''' It IsConnectionKeyExists here
    ''' </summary>
    ''' <param name="DataSource"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function IsConnectionKeyExists(ByVal DataSource As String) As Boolean
        ' This is the same case-insensitive scan as GetConnection. The shared methods call it
        ' before adding, which keeps Hashtable.Add from meeting a duplicate key.
        Dim enumerator As IDictionaryEnumerator = ConString.GetEnumerator()
        Do While enumerator.MoveNext()
            If enumerator.Key.ToString().ToUpper() = DataSource.ToUpper() Then
                Return True
            End If
        Loop
        Return False
    End Function
#End Region

#Region "Get The Dataset for Select Operation"
    'based on query , query parater and Query Table ,It Return Dataset to user
    ''' <summary>
    ''' based on command it Get Dataset 
    ''' </summary>
    ''' <param name="Command"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDataSet(ByVal Command As OleDb.OleDbCommand) As DataSet
        ' The DataSet is created up front, so a closed connection or a failed query yields an
        ' empty or partly filled DataSet, never Nothing.
        Dim ds As DataSet = New DataSet
        If ConOpened Then
            Try
                Dim da As OleDb.OleDbDataAdapter = Nothing
                ' Zero means no time limit for fills, regardless of CommandTimeOut.
                Command.CommandTimeout = 0
                Command.Connection = cn
                ' OleDb rejects a command on a connection with a pending transaction unless its
                ' Transaction is set, so the command is enlisted here.
                If TransactionStarted Then
                    Command.Transaction = tran
                End If
                da = New OleDb.OleDbDataAdapter(Command)
                ' Without a table name, Fill puts the first result set in a table named Table, and
                ' any further result sets in Table1 and so on.
                Dim cnt As Integer = da.Fill(ds)
            Catch ex As Exception
                ThrowException(ex.Message)
            End Try
        End If
        Return ds
    End Function
    ''' <summary>
    '''  based on command ,querylist , QueryTableName it Get Dataset 
    ''' </summary>
    ''' <param name="Command"></param>
    ''' <param name="Querylist"></param>
    ''' <param name="QueryTableName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDataSet(ByVal Command As OleDb.OleDbCommand, ByVal Querylist As ArrayList, ByVal QueryTableName As ArrayList) As DataSet
        Dim ds As DataSet = New DataSet
        If ConOpened Then
            Try
                Dim da As OleDb.OleDbDataAdapter = Nothing
                Command.CommandTimeout = 0
                Command.Connection = cn
                If TransactionStarted Then
                    Command.Transaction = tran
                End If
                da = New OleDb.OleDbDataAdapter(Command)
                ' Each query in turn replaces the command text and fills the table named at the
                ' same index, keeping the command's parameters. For example, queries {q1, q2} with
                ' names {A, B} give tables A and B. A shorter name list raises an index error,
                ' which is caught below, and the tables already filled remain. Repeating a name
                ' appends rows to one table.
                For i As Int16 = 0 To Querylist.Count - 1
                    da.SelectCommand.CommandText = CompleteQuery(Querylist(i), QueryTableName(i))
                    Dim cnt As Integer = da.Fill(ds, QueryTableName(i))
                Next
            Catch ex As Exception
                ThrowException(ex.Message)
            End Try
        End If
        Return ds
    End Function
    ''' <summary>
    ''' based on command ,querylist , QueryTableName it Get Dataset     
    ''' </summary>
    ''' <param name="Command"></param>
    ''' <param name="Querylist"></param>
    ''' <param name="QueryTableName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDataSet(ByVal Command As OleDb.OleDbCommand, ByVal Querylist As List(Of String), ByVal QueryTableName As List(Of String)) As DataSet
        Dim ds As DataSet = New DataSet
        If ConOpened Then
            Try
                Dim da As OleDb.OleDbDataAdapter = Nothing
                Command.CommandTimeout = 0
                Command.Connection = cn
                If TransactionStarted Then
                    Command.Transaction = tran
                End If
                da = New OleDb.OleDbDataAdapter(Command)
                ' This pairs queries and table names by index exactly as the ArrayList overload
                ' does, using typed lists.
                For i As Int16 = 0 To Querylist.Count - 1
                    da.SelectCommand.CommandText = CompleteQuery(Querylist(i), QueryTableName(i))
                    Dim cnt As Integer = da.Fill(ds, QueryTableName(i))
                Next
            Catch ex As Exception
                ThrowException(ex.Message)
            End Try
        End If
        Return ds
    End Function
    ''' <summary>
    ''' based on command ,querylist , QueryTableName it Get Dataset 
    ''' </summary>
    ''' <param name="Command"></param>
    ''' <param name="lstQuery"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDataSet(ByVal Command As OleDb.OleDbCommand, ByVal lstQuery As Dictionary(Of String, String)) As DataSet
        Dim ds As DataSet = New DataSet
        If ConOpened Then
            Try
                Dim da As OleDb.OleDbDataAdapter = Nothing
                Command.CommandTimeout = 0
                Command.Connection = cn
                If TransactionStarted Then
                    Command.Transaction = tran
                End If
                da = New OleDb.OleDbDataAdapter(Command)
               
                ' Each key names the target table and its value is the SQL text, and the
                ' dictionary's enumeration order decides the fill order. The adapter keeps the
                ' command's parameters, so every query sees the same parameter values.
                For Each value As String In lstQuery.Keys
                    ' The group-by fields (ShareAppMaster_DALC.GetDataList) name no table to fill.
                    If value = clsConstantField.gC_groupbyfields Then Continue For
                    da.SelectCommand.CommandText = CompleteQuery(lstQuery(value), value)
                    Dim i As Integer = da.Fill(ds, value)
                Next
            Catch ex As Exception
                ThrowException(ex.Message)
            End Try
        End If
        Return ds
    End Function
#End Region

#Region "Insert Update and Delete"
    ''' <summary>
    ''' it execute the none of Query(Insert, update and Delete) based on user Command
    ''' </summary>
    ''' <param name="Command"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ExecuteNonQuery(ByVal Command As OleDb.OleDbCommand) As Integer
        Dim val As Integer = 0
        Try
            ' Unlike the fill methods, this uses the stored CommandTimeOut, which is 0 (no limit)
            ' unless it was set. It does not check ConOpened, so a closed or disposed connection
            ' shows up only as a recorded error.
            Command.CommandTimeout = CmdTimeOut
            Command.Connection = cn
            If TransactionStarted Then
                Command.Transaction = tran
            End If
            val = Command.ExecuteNonQuery()
        Catch ex As Exception
            ThrowException(ex.Message)
        End Try
        ' This returns the affected row count, or 0 after an error, which looks the same as a
        ' statement that touched no rows.
        Return val
    End Function
    ''' <summary>
    ''' it .ExecuteScalar based on user command    
    ''' </summary>
    ''' <param name="Command"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ExecuteScalar(ByVal Command As OleDb.OleDbCommand) As Object
        ' The starting value is a new Object, so a failed call returns that non-Nothing
        ' placeholder. A query that returns no rows makes ExecuteScalar return Nothing instead.
        Dim val As New Object
        Try
            Command.CommandTimeout = CmdTimeOut
            Command.Connection = cn
            If TransactionStarted Then
                Command.Transaction = tran
            End If
            val = Command.ExecuteScalar()
        Catch ex As Exception
            ThrowException(ex.Message)
        End Try
        Return val
    End Function
#End Region

#Region "Exception Case"
    ''' <summary>
    '''  it throw the exception
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <remarks></remarks>
    Private Sub ThrowException(ByVal msg As String)
        ' The message is stored as DatabaseError on the object from getObject, and no exception
        ' leaves this class. Callers must therefore check that holder as well as the return value.
        Dim we As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getObject()
        we.DatabaseError = msg
    End Sub
#End Region

#Region "Access Method"
    ''' <summary>
    ''' it Get DataTable based on user command
    ''' </summary>
    ''' <param name="Command"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetTableSchema(ByVal Command As OleDb.OleDbCommand) As DataTable
        Dim dt As DataTable = Nothing
        If ConOpened Then
            Try
                Command.CommandTimeout = 0
                ' Text mode with SchemaOnly returns column metadata without reading rows, and the
                ' pending transaction, if any, is attached.
                Command.CommandType = CommandType.Text
                Command.Connection = cn
                If TransactionStarted Then
                    Command.Transaction = tran
                End If
                Dim dr As OleDb.OleDbDataReader = Command.ExecuteReader(CommandBehavior.SchemaOnly)
                ' Each row of the schema table describes one result column. Nothing is returned
                ' when the connection is closed or the read fails.
                dt = dr.GetSchemaTable()
                dr.Close()
            Catch ex As Exception
                ThrowException(ex.Message)
            End Try
        End If
        Return dt
    End Function

#End Region

End Class
