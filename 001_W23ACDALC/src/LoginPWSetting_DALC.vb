Imports System
Imports System.Data
Imports System.Data.OleDb
Imports BrasatiaException
Imports W23ACEntity
''' <summary>
''' Reads and saves login password settings in the organisation database. The constructor fixes the
''' database name, and each method opens and closes its own connection under that name.
''' </summary>
Public Class LoginPWSetting_DALC
    Implements IDisposable


    ''' <summary>
    ''' The database name passed to every ConClass. It is set once in the constructor to the same
    ''' DatabaseSetup.DBOrganisation value used to create the connection.
    ''' </summary>
    Dim m_DBConnection As String

    ''' <summary>
    ''' Status object whose Message decides whether Insert commits or rolls back.
    ''' </summary>
    Dim m_BrasatiaException As BrasatiaException.BrasatiaException
    Private disposed As Boolean = False
    Public Sub New()
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBPass, DatabaseSetup.DBOrganisation)
        m_DBConnection = DatabaseSetup.DBOrganisation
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
    ''' Saves every LoginPWSetting in the list in one transaction: rows with Id 0 are inserted and
    ''' the rest are updated. The loop stops at the first failure, so the rollback in Finally undoes
    ''' rows already written. For example, with Ids 0, 4 and 0, the first row is inserted and row 4
    ''' is updated; if that update touches no row, the third entry is never tried and the first
    ''' insert is rolled back.
    ''' </summary>
    Public Function Insert(ByVal alist_LoginPWSetting As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim FreeFlow_Cmd As OleDbCommand
        Dim con As New ConClass(m_DBConnection)
        Dim LoginPWSetting As W23ACEntity.LoginPWSetting
        Dim bLoginPWInsertStatus As Boolean = False
        m_BrasatiaException = webexception
        Try
            If con.Open Then
                If con.BeginTransaction Then
                    Dim id As Integer
                    ' For Each casts each element to LoginPWSetting. An element of another type
                    ' throws here and lands in the Catch, which marks the whole save as failed.
                    For Each LoginPWSetting In alist_LoginPWSetting
                        If LoginPWSetting.Id = 0 Then
                            FreeFlow_Cmd = New OleDbCommand
                            If (DatabaseSetup.GetInsertQuery(LoginPWSetting, FreeFlow_Cmd, DBConstants.DB_LoginPWSetting)) Then
                                If (con.ExecuteNonQuery(FreeFlow_Cmd) > 0) Then
                                    m_BrasatiaException.Message = DBConstants.DB_SUCCESS
                                Else
                                    m_BrasatiaException.Message = DBConstants.DB_FAILURE
                                End If
                            Else
                                m_BrasatiaException.Message = DBConstants.DB_FAILURE
                            End If
                        Else
                            FreeFlow_Cmd = New OleDbCommand
                            If (DatabaseSetup.GetUpdateQuery(LoginPWSetting, FreeFlow_Cmd, DBConstants.DB_LoginPWSetting)) Then
                                If (con.ExecuteNonQuery(FreeFlow_Cmd) > 0) Then
                                    m_BrasatiaException.Message = DBConstants.DB_SUCCESS
                                Else
                                    m_BrasatiaException.Message = DBConstants.DB_FAILURE
                                End If
                            Else
                                m_BrasatiaException.Message = DBConstants.DB_FAILURE
                            End If
                        End If
                        ' Checked after every row, so no further statement runs once one has
                        ' failed.
                        If (m_BrasatiaException.Message = DBConstants.DB_FAILURE) Then
                            Exit For
                        End If
                    Next

                End If

            End If
        Catch objException As Exception
            ' Any exception, whether from a bad cast or from the database, is marked as a failure
            ' so that Finally rolls back.
            m_BrasatiaException.Message = DBConstants.DB_FAILURE
        Finally
            If (m_BrasatiaException.Message = DBConstants.DB_SUCCESS) Then
                con.Commit()
                bLoginPWInsertStatus = True
            Else
                con.RollBack()
                bLoginPWInsertStatus = False
            End If
            con.Close()
            con = Nothing
        End Try

        Return bLoginPWInsertStatus

    End Function
    ''' <summary>
    ''' Returns all password setting rows. When the connection does not open or the read throws, the
    ''' empty DataSet created at the top is returned.
    ''' </summary>
    Public Function GetData() As System.Data.DataSet
        Dim FreeFlow_Cmd As OleDbCommand
        Dim con As New ConClass(m_DBConnection)
        Dim ds As System.Data.DataSet = New System.Data.DataSet()
        Dim arlist As ArrayList = New ArrayList()
        Dim tList As ArrayList = New ArrayList()

        Try
            If con.Open Then

                FreeFlow_Cmd = New OleDbCommand
                Dim id1 As Integer = arlist.Add(DBConstants.DB_CMD_SELECTALL & " " & DBConstants.DB_LoginPWSetting)

                tList.Add(DBConstants.DB_LoginPWSetting)

                FreeFlow_Cmd.CommandType = CommandType.Text
                ds = con.GetDataSet(FreeFlow_Cmd, arlist, tList)

            End If
        Catch objException As Exception
        Finally
            con.Close()
            FreeFlow_Cmd = Nothing
            con = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Returns the colPwSetting value of the first settings row as an Integer; if that row stores
    ''' 3, the result is 3. No row, a missing table, a DBNull value that CType cannot convert, or
    ''' any other exception all leave the result at 0.
    ''' </summary>
    Public Function IntCount_PWSetting() As Integer
        Dim FreeFlow_Cmd As OleDbCommand
        Dim con As New ConClass(m_DBConnection)
        Dim ds As DataSet = New DataSet()
        Dim intCount As Integer
        Dim alist As ArrayList = New ArrayList()
        Dim tList As ArrayList = New ArrayList()
        intCount = 0
        Try
            If con.Open Then

                FreeFlow_Cmd = New OleDbCommand
                Dim id1 As Integer = alist.Add(DBConstants.DB_CMD_SELECTALL & " " & DBConstants.DB_LoginPWSetting)

                Dim id2 As Integer = tList.Add(DBConstants.DB_LoginPWSetting)

                FreeFlow_Cmd.CommandType = CommandType.Text
                ds = con.GetDataSet(FreeFlow_Cmd, alist, tList)

                If Not ds Is Nothing Then
                    If (Not ds.Tables(DBConstants.DB_LoginPWSetting) Is Nothing) Then
                        If (ds.Tables(DBConstants.DB_LoginPWSetting).Rows.Count > 0) Then
                            intCount = CType(ds.Tables(DBConstants.DB_LoginPWSetting).Rows(0)(DatabaseSetup.colPwSetting), Integer)
                        End If
                    End If
                End If

            End If
        Catch objException As Exception
        Finally
            con.Close()
            FreeFlow_Cmd = Nothing
            con = Nothing
        End Try
        ds = Nothing
        Return intCount
    End Function
End Class
