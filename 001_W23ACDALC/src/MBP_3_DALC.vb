Imports System
Imports BrasatiaException
Imports W23ACEntity
Imports System.Data.OleDb

''' <summary>
''' Reads, saves and deletes entries of the MBP_3 register table in a per-company Access file. The
''' constructor fixes the file name, and every method opens its own connection on that file and
''' closes it in Finally.
''' </summary>
Public Class MBP_3_DALC
    Implements IDisposable
    ''' <summary>
    ''' The company database file name. It is built from the company id in the constructor and
    ''' passed to every ConClass.
    ''' </summary>
    Dim m_DBConnection As String
    ''' <summary>
    ''' Status object whose Message decides commit or rollback in Insert, DeleteRec and DeleteRecEX.
    ''' </summary>
    Dim m_webexception As BrasatiaException.BrasatiaException
    Private disposed As Boolean = False
    Public Sub New(ByVal CompID As Integer)

        ' Company files use DBCompPwd rather than the organisation password. The file name is
        ' DBComp followed by the id and ".mdb", so CompID 12 gives DBComp & "12.mdb". The next
        ' line stores the same string.
        Dim bret As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        m_DBConnection = DatabaseSetup.DBComp & CompID & ".mdb"
    End Sub
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then

            End If

        End If
        Me.disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Saves each RegisterMBP_3 entry in one transaction: entries with Id 0 are inserted and the
    ''' rest are updated. The loop stops at the first failure. The method returns 1 when the
    ''' transaction was committed and 0 when it was rolled back, so a single failed row discards the
    ''' whole batch.
    ''' </summary>
    Public Function Insert(ByVal alist_From_MBP_3 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        Dim FreeFlow_Cmd As OleDbCommand
        Dim con As New ConClass(m_DBConnection)
        Dim retVal As Integer
        Try
            ' Set before Open so that the Catch and Finally blocks read the same object on every
            ' path.
            m_webexception = webexception
            If con.Open Then
                If con.BeginTransaction Then
                    Dim register_address As RegisterMBP_3
                    For Each register_address In alist_From_MBP_3
                        If (register_address.Id = 0) Then

                            FreeFlow_Cmd = New OleDbCommand
                            If (DatabaseSetup.GetInsertQuery(register_address, FreeFlow_Cmd, DatabaseSetup.tbRegister_mbp_3)) Then
                                If (con.ExecuteNonQuery(FreeFlow_Cmd) > 0) Then
                                    m_webexception.Message = DBConstants.DB_SUCCESS
                                Else
                                    m_webexception.Message = DBConstants.DB_FAILURE
                                End If
                            Else
                                m_webexception.Message = DBConstants.DB_FAILURE
                            End If
                        Else


                            FreeFlow_Cmd = New OleDbCommand
                            If (DatabaseSetup.GetUpdateQuery(register_address, FreeFlow_Cmd, DatabaseSetup.tbRegister_mbp_3)) Then
                                If (con.ExecuteNonQuery(FreeFlow_Cmd) > 0) Then
                                    m_webexception.Message = DBConstants.DB_SUCCESS
                                Else
                                    m_webexception.Message = DBConstants.DB_FAILURE
                                End If
                            Else
                                m_webexception.Message = DBConstants.DB_FAILURE
                            End If
                        End If
                        ' Leaves the loop at the first failed row; the rollback in Finally then
                        ' undoes the rows already written.
                        If (m_webexception.Message = DBConstants.DB_FAILURE) Then
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            m_webexception.Message = DBConstants.DB_FAILURE
        Finally
            If (m_webexception.Message = DBConstants.DB_SUCCESS) Then
                con.Commit()
                retVal = 1
            Else
                con.RollBack()
                retVal = 0
            End If
            con.Close()
            con = Nothing
        End Try
        Return retVal
    End Function

    ''' <summary>
    ''' Returns register rows, filtered on symd only when both bounds are above zero. BETWEEN
    ''' includes both ends, so bounds 100 and 200 keep rows whose symd is 100, 200 or any value
    ''' between. If either bound is 0 or less, the whole table is returned.
    ''' </summary>
    Public Function GetData(ByVal DateFrom As Integer, ByVal DateTO As Integer) As DataSet
        Dim FreeFlow_Cmd As OleDbCommand
        Dim con As ConClass = New ConClass(m_DBConnection)
        FreeFlow_Cmd = New OleDbCommand
        Dim ds As DataSet = New DataSet()

        Dim alist As ArrayList = New ArrayList()
        Dim tList As ArrayList = New ArrayList()
        Try
            If con.Open Then
                FreeFlow_Cmd = New OleDbCommand
                Dim sqlcmd As String
                sqlcmd = DBConstants.DB_CMD_SELECTALL & " " & DatabaseSetup.tbRegister_mbp_3
                ' VB And evaluates both comparisons, which has no side effect here.
                If ((DateFrom > 0) And (DateTO > 0)) Then
                    sqlcmd = sqlcmd + " where (symd between " & DateFrom & " and " & DateTO & ")"
                End If
                alist.Add(sqlcmd)
                Dim id2 As Integer = tList.Add("RegisterMBP_3")

                FreeFlow_Cmd.CommandType = CommandType.Text
                ds = con.GetDataSet(FreeFlow_Cmd, alist, tList)
            End If
        Catch
        Finally
            con.Close()
            FreeFlow_Cmd = Nothing
            con = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Returns the single value produced by the query built here, aliased MaxSerialNo. The query is
    ''' the DB_CMD_SELECTallMAX text followed by the colMBPSerialNo column, a closing parenthesis
    ''' and the table name. If the scalar is DBNull or cannot otherwise be converted, CInt throws,
    ''' the exception is swallowed and 0 is returned.
    ''' </summary>
    Public Function CheckRecordExistNew() As Integer
        Dim FreeFlow_Cmd As OleDbCommand
        Dim con As ConClass
        Dim result As Integer
        result = 0
        con = New ConClass(m_DBConnection)
        Try
            If con.Open Then
                FreeFlow_Cmd = New OleDbCommand
                Dim sqlString As String = DBConstants.DB_CMD_SELECTallMAX & DatabaseSetup.colMBPSerialNo & ") as MaxSerialNo From  " & DatabaseSetup.tbRegister_mbp_3
                FreeFlow_Cmd.CommandType = CommandType.Text
                FreeFlow_Cmd.CommandText = sqlString
                result = CInt(con.ExecuteScalar(FreeFlow_Cmd))
            End If
        Catch exp As Exception
        Finally
            con.Close()
            FreeFlow_Cmd = Nothing
            con = Nothing
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Deletes one record in a transaction. The command text is DB_CMD_DELETE followed directly by
    ''' the id, so id 42 appends "42" to that constant. If no row is affected, the delete counts as
    ''' a failure and is rolled back.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim FreeFlow_Cmd As OleDbCommand
        Dim con As New ConClass(m_DBConnection)
        Dim bDeleteRec_Status As Boolean
        bDeleteRec_Status = False
        Try
            m_webexception = webexception
            If con.Open Then
                If con.BeginTransaction Then
                    FreeFlow_Cmd = New OleDbCommand
                    FreeFlow_Cmd.CommandType = DBConstants.DB_COMMAND_TYPE_TEXT
                    FreeFlow_Cmd.CommandText = DBConstants.DB_CMD_DELETE & CStr(id)
                    If (con.ExecuteNonQuery(FreeFlow_Cmd) > 0) Then
                        m_webexception.Message = DBConstants.DB_SUCCESS
                    Else
                        m_webexception.Message = DBConstants.DB_FAILURE
                    End If
                End If
            End If

        Catch objException As Exception
            m_webexception.Message = DBConstants.DB_FAILURE
        Finally
            If (m_webexception.Message = DBConstants.DB_SUCCESS) Then
                con.Commit()
                bDeleteRec_Status = True
            Else
                bDeleteRec_Status = False
                con.RollBack()
            End If
            con.Close()
            FreeFlow_Cmd = Nothing
            con = Nothing
        End Try

        Return bDeleteRec_Status
    End Function
    ''' <summary>
    ''' Deletes each id in alistId within one transaction. One command is reused and only its text
    ''' is replaced, so ids 3 and 8 run DB_CMD_DELETE &amp; 3 and then DB_CMD_DELETE &amp; 8.
    ''' Whether the batch is committed or rolled back depends on the Message left after the loop.
    ''' </summary>
    Public Function DeleteRecEX(ByVal alistId As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim FreeFlow_Cmd As OleDbCommand
        Dim con As New ConClass(m_DBConnection)
        Dim bDeleteRec_Status As Boolean
        bDeleteRec_Status = False
        Try
            m_webexception = webexception
            If con.Open Then
                If con.BeginTransaction Then
                    FreeFlow_Cmd = New OleDbCommand
                    FreeFlow_Cmd.CommandType = DBConstants.DB_COMMAND_TYPE_TEXT
                    Dim i As Integer
                    For i = 0 To alistId.Count - 1
                        ' alistId(i) is an Object, and & converts it to its string form, so the
                        ' list may hold either integers or strings.
                        FreeFlow_Cmd.CommandText = DBConstants.DB_CMD_DELETE & alistId(i)
                        If (con.ExecuteNonQuery(FreeFlow_Cmd) > 0) Then
                            m_webexception.Message = DBConstants.DB_SUCCESS
                        Else
                            m_webexception.Message = DBConstants.DB_FAILURE
                            Exit For
                        End If
                    Next
                End If
            End If

        Catch objException As Exception
            m_webexception.Message = DBConstants.DB_FAILURE
        Finally
            If (m_webexception.Message = DBConstants.DB_SUCCESS) Then
                con.Commit()
                bDeleteRec_Status = True
            Else
                bDeleteRec_Status = False
                con.RollBack()
            End If
            con.Close()
            FreeFlow_Cmd = Nothing
            con = Nothing
        End Try

        Return bDeleteRec_Status
    End Function
End Class
