' Stands in for System.Data.OleDb.OleDbCommand, OleDbParameter, OleDbParameterCollection,
' OleDbDataReader and OleDbDataAdapter (Microsoft Access through OLE DB), whose Mono build throws
' NotImplementedException. The Access SQL is turned into SQLite's by AccessSql and run through
' Mono.Data.Sqlite; parameters bind by position, as OLE DB does.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Implements IDisposable

        Private m_Parameters As New OleDbParameterCollection
        Private m_CommandText As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            CommandText = cmdText
            Me.Connection = connection
            Me.Transaction = transaction
        End Sub

        Public Property CommandText() As String
            Get
                Return m_CommandText
            End Get
            Set(ByVal value As String)
                m_CommandText = If(value, "")
            End Set
        End Property

        Public Property CommandType As CommandType = CommandType.Text
        Public Property CommandTimeout As Integer = 30
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction

        Public ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return m_Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = BuildCommand()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>The first column of the first row; whole numbers that fit come back as Integer, as Access gives a Long.</summary>
        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = BuildCommand()
                Dim v As Object = cmd.ExecuteScalar()
                If TypeOf v Is Long AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue Then Return CInt(v)
                Return v
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Dim cmd As SqliteCommand = BuildCommand()
            Return New OleDbDataReader(cmd, cmd.ExecuteReader(behavior))
        End Function

        ''' <summary>
        ''' Dispose does nothing in this stub, because each execute call builds and releases its own
        ''' SQLite command; the real OleDbCommand releases its provider command here.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>
        ''' Builds the SQLite command: the text translated from Access SQL and one positional value
        ''' per placeholder, in the order the placeholders stand in the text.
        ''' </summary>
        Friend Function BuildCommand() As SqliteCommand
            If Connection Is Nothing OrElse Connection.Inner Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                ' The message names ExecuteReader for every caller, including ExecuteNonQuery,
                ' ExecuteScalar and Fill, where the real OleDbCommand names the method that was
                ' called.
                Throw New InvalidOperationException("ExecuteReader requires an open and available Connection.")
            End If
            Dim text As String = m_CommandText
            ' A bare table name (TableDirect, or as text the way UpdateSchema reads a table's columns)
            ' reads the whole table, as Jet does.
            If AccessSql.IsPlainName(text) Then text = "SELECT * FROM [" & text.Trim().Trim("["c, "]"c) & "]"
            Dim order As List(Of Integer) = Nothing
            Dim sql As String = AccessSql.Translate(text, order)
            Dim cmd As New SqliteCommand(sql, Connection.Inner)
            If Transaction IsNot Nothing AndAlso Transaction.Inner IsNot Nothing Then cmd.Transaction = Transaction.Inner
            ' seconds to wait while another connection holds the file locked
            cmd.CommandTimeout = 10
            For Each index As Integer In order
                If index >= m_Parameters.Count Then
                    Throw New InvalidOperationException("No value given for one or more required parameters.")
                End If
                Dim p As New SqliteParameter()
                p.Value = m_Parameters(index).SqliteValue()
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String = ""
        Public Property OleDbType As OleDbType = OleDbType.VarWChar
        Public Property Size As Integer
        Public Property Direction As ParameterDirection = ParameterDirection.Input
        Public Property SourceColumn As String = ""
        Public Property IsNullable As Boolean
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer)
            ParameterName = name
            OleDbType = dataType
            Me.Size = size
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
            ' Only a DateTime value changes the type here, and any other value keeps VarWChar,
            ' where the real OleDbParameter infers its OleDbType from whatever value it is given.
            If value IsNot Nothing AndAlso TypeOf value Is DateTime Then OleDbType = OleDbType.Date
        End Sub

        ''' <summary>
        ''' The value as stored in SQLite: dates as text yyyy-MM-dd HH:mm:ss (a blank date is Null),
        ''' True as -1 like Access, decimals and singles as doubles, a blank number as Null.
        ''' </summary>
        Friend Function SqliteValue() As Object
            Dim v As Object = Value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            Select Case OleDbType
                Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp, OleDbType.DBTime, OleDbType.Filetime
                    If TypeOf v Is String Then
                        If CStr(v).Trim().Length = 0 Then Return DBNull.Value
                        Dim d As DateTime
                        If AccessSql.TryParseDate(CStr(v), d) Then Return AccessSql.DateText(d)
                        Return v
                    End If
                Case OleDbType.Integer, OleDbType.BigInt, OleDbType.SmallInt, OleDbType.TinyInt, OleDbType.UnsignedTinyInt,
                     OleDbType.UnsignedSmallInt, OleDbType.UnsignedInt, OleDbType.UnsignedBigInt, OleDbType.Numeric,
                     OleDbType.Decimal, OleDbType.Double, OleDbType.Single, OleDbType.Currency, OleDbType.VarNumeric
                    If TypeOf v Is String AndAlso CStr(v).Trim().Length = 0 Then Return DBNull.Value
                Case OleDbType.Boolean
                    If TypeOf v Is String Then
                        Dim b As Boolean
                        If Boolean.TryParse(CStr(v), b) Then v = b
                    End If
            End Select
            If TypeOf v Is DateTime Then Return AccessSql.DateText(CDate(v))
            If TypeOf v Is Boolean Then Return If(CBool(v), -1L, 0L)
            If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return Convert.ToDouble(v)
            If TypeOf v Is Char Then Return v.ToString()
            If TypeOf v Is [Enum] Then Return Convert.ToInt64(v)
            Return v
        End Function
    End Class

    Public Class OleDbParameterCollection
        Implements IEnumerable

        Private ReadOnly m_List As New List(Of OleDbParameter)

        Public ReadOnly Property Count() As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return m_List(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal parameterName As String) As OleDbParameter
            Get
                ' A name that no parameter has gives Nothing in this stub, where the real
                ' collection throws IndexOutOfRangeException.
                Return m_List.Find(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Function Add(ByVal value As OleDbParameter) As OleDbParameter
            ' Nothing and duplicate parameters are added without a check here, where the real
            ' collection throws ArgumentNullException for Nothing.
            m_List.Add(value)
            Return value
        End Function

        Public Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType))
        End Function

        Public Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType, size))
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Sub Clear()
            m_List.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_List.GetEnumerator()
        End Function
    End Class

    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly m_Command As SqliteCommand
        Private ReadOnly m_Reader As SqliteDataReader

        Friend Sub New(ByVal command As SqliteCommand, ByVal reader As SqliteDataReader)
            m_Command = command
            m_Reader = reader
        End Sub

        Public Function Read() As Boolean
            Return m_Reader.Read()
        End Function

        Public ReadOnly Property FieldCount() As Integer
            Get
                Return m_Reader.FieldCount
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(m_Reader.GetOrdinal(name))
            End Get
        End Property

        Public Function GetValue(ByVal ordinal As Integer) As Object
            Return OleDbDataAdapter.ReadValue(m_Reader, ordinal)
        End Function

        Public Function GetName(ByVal ordinal As Integer) As String
            Return m_Reader.GetName(ordinal)
        End Function

        Public Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return m_Reader.IsDBNull(ordinal)
        End Function

        Public Function GetSchemaTable() As DataTable
            Return m_Reader.GetSchemaTable()
        End Function

        Public Sub Close()
            m_Reader.Close()
            m_Command.Dispose()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        ''' <summary>
        ''' Fills (or appends to) the named table. Each result set after the first goes to the
        ''' name followed by 1, 2, ... as a DataAdapter does.
        ''' </summary>
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim total As Integer = 0
            ' Without a SelectCommand this fails with a NullReferenceException, where the real
            ' adapter throws InvalidOperationException.
            Using cmd As SqliteCommand = SelectCommand.BuildCommand()
                Using reader As SqliteDataReader = cmd.ExecuteReader()
                    Dim n As Integer = 0
                    Do
                        If reader.FieldCount > 0 Then
                            Dim name As String = If(n = 0, srcTable, srcTable & n.ToString())
                            Dim table As DataTable = If(dataSet.Tables.Contains(name), dataSet.Tables(name), dataSet.Tables.Add(name))
                            total += Load(table, reader)
                            n += 1
                        End If
                    Loop While reader.NextResult()
                End Using
            End Using
            Return total
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Using cmd As SqliteCommand = SelectCommand.BuildCommand()
                Using reader As SqliteDataReader = cmd.ExecuteReader()
                    Return Load(dataTable, reader)
                End Using
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Private Shared Function Load(ByVal table As DataTable, ByVal reader As SqliteDataReader) As Integer
            Dim columns(reader.FieldCount - 1) As DataColumn
            For i As Integer = 0 To reader.FieldCount - 1
                Dim name As String = reader.GetName(i)
                If table.Columns.Contains(name) AndAlso Array.IndexOf(columns, table.Columns(name)) < 0 Then
                    columns(i) = table.Columns(name)
                Else
                    If table.Columns.Contains(name) Then name = name & i.ToString()
                    columns(i) = table.Columns.Add(name, ColumnType(reader, i))
                End If
            Next
            Dim count As Integer = 0
            While reader.Read()
                Dim row As DataRow = table.NewRow()
                For i As Integer = 0 To columns.Length - 1
                    Dim v As Object = ReadValue(reader, i)
                    ' A value the column cannot take is stored as DBNull and loading goes on,
                    ' where the real adapter raises FillError and throws when that event is not
                    ' handled.
                    Try
                        row(columns(i)) = v
                    Catch ex As Exception
                        row(columns(i)) = DBNull.Value
                    End Try
                Next
                table.Rows.Add(row)
                count += 1
            End While
            table.AcceptChanges()
            Return count
        End Function

        ''' <summary>
        ''' The column type from the declared type: INTEGER/COUNTER/LONG/INT as Int32 (an Access Long),
        ''' DATETIME/DATE as DateTime, YESNO/BIT as Boolean, CURRENCY/MONEY as Decimal, DOUBLE/REAL
        ''' as Double, text as String; expressions without a declared type stay Object.
        ''' </summary>
        Private Shared Function ColumnType(ByVal reader As SqliteDataReader, ByVal i As Integer) As Type
            Dim decl As String = ""
            Try
                decl = If(reader.GetDataTypeName(i), "")
            Catch ex As Exception
            End Try
            decl = decl.ToUpperInvariant()
            Dim paren As Integer = decl.IndexOf("("c)
            If paren >= 0 Then decl = decl.Substring(0, paren)
            decl = decl.Trim()
            Select Case decl
                Case "INTEGER", "INT", "LONG", "COUNTER", "AUTOINCREMENT", "SMALLINT", "SHORT", "BYTE", "TINYINT", "BIGINT", "NUMBER"
                    Return GetType(Integer)
                Case "DATETIME", "DATE", "TIME", "TIMESTAMP", "SMALLDATE"
                    Return GetType(DateTime)
                Case "YESNO", "BIT", "BOOL", "BOOLEAN", "LOGICAL"
                    Return GetType(Boolean)
                Case "CURRENCY", "MONEY", "DECIMAL", "NUMERIC"
                    Return GetType(Decimal)
                Case "DOUBLE", "FLOAT", "REAL", "SINGLE"
                    Return GetType(Double)
                Case "TEXT", "MEMO", "VARCHAR", "NVARCHAR", "CHAR", "NCHAR", "STRING", "LONGTEXT", "NOTE", "NTEXT", "CLOB"
                    Return GetType(String)
                Case "BLOB", "OLEOBJECT", "BINARY", "VARBINARY", "IMAGE", "LONGBINARY"
                    Return GetType(Byte())
            End Select
            Return GetType(Object)
        End Function

        ''' <summary>
        ''' One raw SQLite value: Null as DBNull, numbers as Int32 where they fit (Access Long) else
        ''' Int64 or Double, text and blobs as they are. Text in a date column becomes a DateTime.
        ''' </summary>
        Friend Shared Function ReadValue(ByVal reader As SqliteDataReader, ByVal i As Integer) As Object
            If reader.IsDBNull(i) Then Return DBNull.Value
            Dim raw As Object
            Try
                raw = reader.GetValue(i)
            Catch ex As Exception
                raw = reader.GetString(i)
            End Try
            If TypeOf raw Is Long Then
                Dim l As Long = CLng(raw)
                If l >= Integer.MinValue AndAlso l <= Integer.MaxValue Then Return CInt(l)
            End If
            If TypeOf raw Is String Then
                If ColumnType(reader, i) Is GetType(DateTime) Then
                    Dim d As DateTime
                    If AccessSql.TryParseDate(CStr(raw), d) Then Return d
                End If
            End If
            Return raw
        End Function
    End Class

End Namespace
