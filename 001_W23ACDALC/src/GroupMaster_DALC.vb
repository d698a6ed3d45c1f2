Imports System
Imports System.Data
Imports System.Data.OleDb
Imports BrasatiaException
Imports W23ACEntity
''' <summary>
''' Data access for the group master table. It offers two name checks, a single-row insert and a
''' single-row update that each run in a transaction, and reads of all groups or of one group by id.
''' Each method creates its own ConClass, opens it and closes it in Finally, so no connection is
''' held between calls.
''' </summary>
Public Class GroupMaster_DALC
    Implements IDisposable


    ''' <summary>
    ''' Holds the status object passed to the current insert or update. Its Message is set to
    ''' DB_SUCCESS or DB_FAILURE, and the Finally block reads that text to choose between commit and
    ''' rollback.
    ''' </summary>
    Dim m_BrasatiaException As BrasatiaException.BrasatiaException
    Private disposed As Boolean = False

    Public Sub New()
        ' The fourth argument is the same DatabaseSetup.DBOrganisation value that every method
        ' later passes to New ConClass.
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBPass, DatabaseSetup.DBOrganisation)
    End Sub
    ''' <summary>
    ''' Nothing here needs releasing. The method only sets the disposed flag, and calling it again
    ''' has no further effect.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then

            End If

        End If
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' Runs the shared dispose logic, then tells the garbage collector not to finalize this
    ''' instance.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Returns True when at least one group master row matches pGPName. The name is used exactly as
    ''' given, with no change of case, which differs from GroupMaster_IsExist. A connection that
    ''' does not open, a missing table, or an exception during the read all leave the result False.
    ''' </summary>
    Public Function CheckGroupNameExist(ByVal pGPName As String) As Boolean
        Dim FreeFlow_Cmd As OleDbCommand
        Dim con As ConClass = New ConClass(DatabaseSetup.DBOrganisation)
        Dim ds As System.Data.DataSet = New System.Data.DataSet()
        Dim alist As ArrayList = New ArrayList()
        Dim t As ArrayList = New ArrayList()
        Dim bln As Boolean
        bln = False
        Try
            If con.Open Then
                FreeFlow_Cmd = New OleDbCommand
                ' The list carries only a condition, not a full statement. Single quotes are
                ' doubled, so "Partners' Fund" becomes 'Partners'' Fund' and stays one string
                ' literal.
                Dim id As Integer = alist.Add(DatabaseSetup.colGPName & " LIKE " & "'" & Replace(pGPName, "'", "''") & "'")
                ' This list names the table for the condition at the same index. The checks below
                ' read the result back from ds.Tables under this same name.
                Dim id1 As Integer = t.Add(DatabaseSetup.tbGroupMaster)
                FreeFlow_Cmd.CommandType = CommandType.Text
                ds = con.GetDataSet(FreeFlow_Cmd, alist, t)
            End If
            ' These checks run even when Open failed, because ds then still holds the empty
            ' DataSet created above, and that DataSet has no table by this name.
            If Not ds Is Nothing Then
                If (Not ds.Tables(DatabaseSetup.tbGroupMaster) Is Nothing) Then
                    If (ds.Tables(DatabaseSetup.tbGroupMaster).Rows.Count > 0) Then
                        bln = True
                    End If
                End If
            End If
        Catch objException As Exception

        Finally
            ' Finally runs on every path, so Close is reached even when Open failed or the read
            ' threw.
            con.Close()
            FreeFlow_Cmd = Nothing
            con = Nothing
        End Try
        Return bln
    End Function
    ''' <summary>
    ''' Inserts the first element of alist_GMast, which must be an EntGroupMaster; any later
    ''' elements are ignored. The insert runs in a transaction that is committed only when Message
    ''' reads DB_SUCCESS after the statement, and is rolled back otherwise.
    ''' </summary>
    Public Function InsertGMast(ByVal alist_GMast As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim sFreeFlow_Cmd As OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBOrganisation)
        Dim ftMaster As EntGroupMaster
        Dim bLoginRoleInsertStatus As Boolean = False


        Try

            m_BrasatiaException = webexception
            If con.Open Then
                If con.BeginTransaction Then
                    ' The ArrayList element is assigned to the typed variable, so an element of
                    ' another type throws at this line.
                    ftMaster = alist_GMast(0)
                    sFreeFlow_Cmd = New OleDbCommand
                    ' If GetInsertQuery returns False, that is recorded as a failure and no
                    ' statement is sent.
                    If (DatabaseSetup.GetInsertQuery(ftMaster, sFreeFlow_Cmd, DatabaseSetup.tbGroupMaster)) Then
                        ' Success needs at least one affected row. Zero rows counts as a failure
                        ' and leads to a rollback.
                        If (con.ExecuteNonQuery(sFreeFlow_Cmd) > 0) Then
                            m_BrasatiaException.Message = DBConstants.DB_SUCCESS
                        Else
                            m_BrasatiaException.Message = DBConstants.DB_FAILURE
                        End If
                    Else
                        m_BrasatiaException.Message = DBConstants.DB_FAILURE
                    End If
                Else
                    m_BrasatiaException.Message = DBConstants.DB_FAILURE
                End If
            Else
                m_BrasatiaException.Message = DBConstants.DB_FAILURE
            End If


        Catch objException As Exception
            m_BrasatiaException.Message = DBConstants.DB_FAILURE

        Finally
            ' The commit decision rests only on the Message text. Every branch above that is not a
            ' success must therefore leave something other than DB_SUCCESS there for the rollback
            ' to happen.
            If (m_BrasatiaException.Message = DBConstants.DB_SUCCESS) Then
                con.Commit()
                bLoginRoleInsertStatus = True
            Else
                con.RollBack()
                bLoginRoleInsertStatus = False
            End If
            con.Close()

            con = Nothing
            sFreeFlow_Cmd = Nothing

        End Try

        Return bLoginRoleInsertStatus

    End Function
    ''' <summary>
    ''' Follows the same flow as InsertGMast, but the command comes from GetUpdateQuery for the
    ''' first EntGroupMaster in the list. An update that matches no row affects zero rows, so it is
    ''' treated as a failure and rolled back.
    ''' </summary>
    Public Function Update_GMast(ByVal alist_GMast As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim sFreeFlow_Cmd As OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBOrganisation)
        Dim ftMaster As EntGroupMaster
        Dim bLoginRoleInsertStatus As Boolean = False


        Try

            m_BrasatiaException = webexception
            If con.Open Then
                If con.BeginTransaction Then
                    ftMaster = alist_GMast(0)
                    sFreeFlow_Cmd = New OleDbCommand
                    If (DatabaseSetup.GetUpdateQuery(ftMaster, sFreeFlow_Cmd, DatabaseSetup.tbGroupMaster)) Then
                        If (con.ExecuteNonQuery(sFreeFlow_Cmd) > 0) Then
                            m_BrasatiaException.Message = DBConstants.DB_SUCCESS
                        Else
                            m_BrasatiaException.Message = DBConstants.DB_FAILURE
                        End If
                    Else
                        m_BrasatiaException.Message = DBConstants.DB_FAILURE
                    End If
                Else
                    m_BrasatiaException.Message = DBConstants.DB_FAILURE
                End If
            Else
                m_BrasatiaException.Message = DBConstants.DB_FAILURE
            End If


        Catch objException As Exception
            m_BrasatiaException.Message = DBConstants.DB_FAILURE

        Finally
            If (m_BrasatiaException.Message = DBConstants.DB_SUCCESS) Then
                con.Commit()
                bLoginRoleInsertStatus = True
            Else
                con.RollBack()
                bLoginRoleInsertStatus = False
            End If
            con.Close()

            con = Nothing
            sFreeFlow_Cmd = Nothing

        End Try

        Return bLoginRoleInsertStatus

    End Function
    ''' <summary>
    ''' Reads every row of the group master table. Here the list holds a full statement: the
    ''' select-all prefix followed by the table name. If the connection does not open or the read
    ''' throws, the empty DataSet created at the top is returned.
    ''' </summary>
    Public Function GetData_GMast() As System.Data.DataSet
        Dim sFreeFlow_Cmd As OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBOrganisation)
        Dim ds_GMast As System.Data.DataSet = New System.Data.DataSet()
        Dim alist As ArrayList = New ArrayList()
        Dim tList As ArrayList = New ArrayList()

        Try
            If con.Open Then

                sFreeFlow_Cmd = New OleDbCommand
                ' The group master screen reads the groups as its first table, named GMaster.
                alist.Add(DBConstants.DB_CMD_SELECTALL & " " & DatabaseSetup.tbGroupMaster)
                tList.Add("GMaster")
                Dim id2 As Integer = alist.Add(DBConstants.DB_CMD_SELECTALL & " " & DatabaseSetup.tbGroupMaster)
                Dim id3 As Integer = tList.Add(DatabaseSetup.tbGroupMaster)


                sFreeFlow_Cmd.CommandType = CommandType.Text
                ds_GMast = con.GetDataSet(sFreeFlow_Cmd, alist, tList)

            End If
        Catch objException As Exception

        Finally


            con.Close()

            sFreeFlow_Cmd = Nothing

            con = Nothing
        End Try
        Return ds_GMast
    End Function
    ''' <summary>
    ''' Reads one group, filtered on the group id column. Because id is an Integer, its text needs
    ''' no quoting: id 7 produces the select-all prefix, the table name, then " where " followed by
    ''' the colGPId column and "=7".
    ''' </summary>
    Public Function GetData_GMast(ByVal id As Integer) As System.Data.DataSet
        Dim sFreeFlow_Cmd As OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBOrganisation)
        Dim ds_GMast As System.Data.DataSet = New System.Data.DataSet()
        Dim alist As ArrayList = New ArrayList()
        Dim tList As ArrayList = New ArrayList()

        Try
            If con.Open Then

                sFreeFlow_Cmd = New OleDbCommand
                Dim id1 As Integer = alist.Add(DBConstants.DB_CMD_SELECTALL & " " & DatabaseSetup.tbGroupMaster & " where " & DatabaseSetup.colGPId & "=" & id.ToString & "")
                Dim id2 As Integer = tList.Add(DatabaseSetup.tbGroupMaster)

                sFreeFlow_Cmd.CommandType = CommandType.Text
                ds_GMast = con.GetDataSet(sFreeFlow_Cmd, alist, tList)

            End If
        Catch objException As Exception

        Finally


            con.Close()

            sFreeFlow_Cmd = Nothing

            con = Nothing
        End Try
        Return ds_GMast
    End Function
    ''' <summary>
    ''' Works like CheckGroupNameExist, except that the name is upper-cased before quoting:
    ''' "Partners' Fund" becomes 'PARTNERS'' FUND' in the condition. Here the row check sits inside
    ''' the If con.Open block. The result is False on any failure.
    ''' </summary>
    Public Function GroupMaster_IsExist(ByVal pGroupName As String, ByRef webex As BrasatiaException.BrasatiaException) As Boolean
        Dim FreeFlow_Cmd As OleDbCommand
        Dim con As ConClass = New ConClass(DatabaseSetup.DBOrganisation)
        Dim ds As System.Data.DataSet = New System.Data.DataSet()
        Dim alist As ArrayList = New ArrayList()
        Dim t As ArrayList = New ArrayList()
        Dim bln As Boolean
        bln = False
        Try
            If con.Open Then
                FreeFlow_Cmd = New OleDbCommand
                Dim id As Integer = alist.Add(DatabaseSetup.colGPName & " LIKE " & "'" & Replace(pGroupName.ToUpper, "'", "''") & "'")
                Dim id1 As Integer = t.Add(DatabaseSetup.tbGroupMaster)
                FreeFlow_Cmd.CommandType = CommandType.Text
                ds = con.GetDataSet(FreeFlow_Cmd, alist, t)

                If Not ds Is Nothing Then
                    If (Not ds.Tables(DatabaseSetup.tbGroupMaster) Is Nothing) Then
                        If (ds.Tables(DatabaseSetup.tbGroupMaster).Rows.Count > 0) Then
                            bln = True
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
        Return bln
    End Function
End Class
