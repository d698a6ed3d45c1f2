' Stands in for System.Data.OleDb.OleDbConnection and OleDbTransaction (Microsoft Access through the
' ACE/Jet OLE DB provider), whose Mono build throws NotImplementedException. The Access file named by
' "Data Source" is opened as a SQLite database through Mono.Data.Sqlite; a file that is missing is
' created from the schema script beside it (same folder, same name, extension .sql).
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Private m_ConnectionString As String = ""
        Friend Inner As SqliteConnection
        ' Access locks pages, so a second connection may write to the file while a first holds a
        ' transaction; SQLite locks the whole file. A connection opened on the same thread while
        ' another holds a transaction on that file therefore works inside that connection.
        Private Shared ReadOnly s_InTransaction As New Dictionary(Of String, SqliteConnection)
        Private m_Borrowed As Boolean

        Private Shared Function TransactionKey(ByVal file As String) As String
            Return Threading.Thread.CurrentThread.ManagedThreadId & "|" & file.ToLowerInvariant()
        End Function

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            m_ConnectionString = connectionString
        End Sub

        Public Property ConnectionString() As String
            Get
                Return m_ConnectionString
            End Get
            Set(ByVal value As String)
                m_ConnectionString = value
            End Set
        End Property

        ''' <summary>The database file the connection string names, as a full local path.</summary>
        Public ReadOnly Property DataSource() As String
            Get
                Return ResolveDataSource(m_ConnectionString)
            End Get
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                If Inner Is Nothing Then Return ConnectionState.Closed
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = DataSource
            If file.Length = 0 Then Throw New ArgumentException("The connection string names no Data Source.")
            AccessFunctions.RegisterAll()
            If Not IO.File.Exists(file) Then CreateFromScript(file)
            SyncLock s_InTransaction
                m_Borrowed = s_InTransaction.TryGetValue(TransactionKey(file), Inner)
            End SyncLock
            If m_Borrowed Then Return
            Inner = New SqliteConnection("Data Source=" & file & ";Version=3;")
            Inner.Open()
        End Sub

        Public Sub Close()
            If m_Borrowed Then
                Inner = Nothing
                m_Borrowed = False
            ElseIf Inner IsNot Nothing Then
                Inner.Close()
                Inner.Dispose()
                Inner = Nothing
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            If State <> ConnectionState.Open Then Throw New InvalidOperationException("The connection is not open.")
            Dim tran As New OleDbTransaction(Me, Inner.BeginTransaction())
            If Not m_Borrowed Then
                tran.Key = TransactionKey(DataSource)
                SyncLock s_InTransaction
                    s_InTransaction(tran.Key) = Inner
                End SyncLock
            End If
            Return tran
        End Function

        Friend Shared Sub EndTransaction(ByVal key As String)
            If key Is Nothing Then Return
            SyncLock s_InTransaction
                s_InTransaction.Remove(key)
            End SyncLock
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        ''' <summary>
        ''' Reads Data Source from an Access connection string. The first non-empty Data Source
        ''' counts (the code sometimes repeats the key empty inside a later value). Backslashes
        ''' become '/', and a relative path is taken from the program's folder.
        ''' </summary>
        Friend Shared Function ResolveDataSource(ByVal connectionString As String) As String
            Dim source As String = ""
            For Each part As String In (If(connectionString, "")).Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq < 1 Then Continue For
                Dim key As String = part.Substring(0, eq).Trim().ToLowerInvariant()
                Dim value As String = part.Substring(eq + 1).Trim().Trim(""""c, "'"c).Trim()
                If (key = "data source" OrElse key = "datasource") AndAlso value.Length > 0 Then
                    source = value
                    Exit For
                End If
            Next
            If source.Length = 0 Then Return ""
            source = source.Replace("\"c, "/"c)
            If Not Path.IsPathRooted(source) Then source = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, source)
            Return FindIgnoringCase(Path.GetFullPath(source))
        End Function

        ''' <summary>
        ''' Windows paths are case-blind: when the exact spelling is not there, an entry of the
        ''' same name in another case is used, one folder level at a time.
        ''' </summary>
        Friend Shared Function FindIgnoringCase(ByVal fullPath As String) As String
            If IO.File.Exists(fullPath) OrElse Directory.Exists(fullPath) Then Return fullPath
            Dim parent As String = Path.GetDirectoryName(fullPath)
            If String.IsNullOrEmpty(parent) Then Return fullPath
            parent = FindIgnoringCase(parent)
            Dim name As String = Path.GetFileName(fullPath)
            If Directory.Exists(parent) Then
                For Each entry As String In Directory.GetFileSystemEntries(parent)
                    If String.Equals(Path.GetFileName(entry), name, StringComparison.OrdinalIgnoreCase) Then Return entry
                Next
            End If
            Return Path.Combine(parent, name)
        End Function

        ''' <summary>
        ''' Creates the database file from the schema script &lt;folder&gt;/&lt;name&gt;.sql. Without
        ''' a script the open fails, as Access does for a missing file.
        ''' </summary>
        Private Shared Sub CreateFromScript(ByVal file As String)
            Dim script As String = FindIgnoringCase(Path.ChangeExtension(file, ".sql"))
            If Not IO.File.Exists(script) Then
                Throw New FileNotFoundException("Could not find file '" & file & "'.", file)
            End If
            Dim temp As String = file & ".creating"
            If IO.File.Exists(temp) Then IO.File.Delete(temp)
            Using cn As New SqliteConnection("Data Source=" & temp & ";Version=3;")
                cn.Open()
                Using tr As SqliteTransaction = cn.BeginTransaction()
                    Using cmd As New SqliteCommand(IO.File.ReadAllText(script), cn, tr)
                        cmd.ExecuteNonQuery()
                    End Using
                    tr.Commit()
                End Using
                cn.Close()
            End Using
            IO.File.Move(temp, file)
        End Sub
    End Class

    Public Class OleDbTransaction
        Implements IDisposable

        Private ReadOnly m_Connection As OleDbConnection
        Friend Inner As SqliteTransaction
        Friend Key As String

        Friend Sub New(ByVal connection As OleDbConnection, ByVal inner As SqliteTransaction)
            m_Connection = connection
            Me.Inner = inner
        End Sub

        Public ReadOnly Property Connection() As OleDbConnection
            Get
                Return m_Connection
            End Get
        End Property

        Public Sub Commit()
            OleDbConnection.EndTransaction(Key)
            Inner.Commit()
        End Sub

        Public Sub Rollback()
            OleDbConnection.EndTransaction(Key)
            Inner.Rollback()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            OleDbConnection.EndTransaction(Key)
            Inner.Dispose()
        End Sub
    End Class

End Namespace
