Imports System
Imports W23ACEntity
Imports BrasatiaException

''' <summary>
''' Reads and writes the company's SubsidiaryComp table. Every method opens and closes its own
''' ConClass connection, so between calls an instance holds only the path string and the disposal
''' flag.
''' </summary>
Public Class SubsidiaryComp_DALC : Implements IDisposable
    Dim OleDbCn As String
    Dim li_BrasatiaException As BrasatiaException.BrasatiaException
    Dim pCheckIsDisposedCalled As Boolean

    ''' <summary>
    ''' Calls ConClass.CreateAccessConnection with the main database path, both passwords and the
    ''' company's ACT.mdb, then stores that path for later connections.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)

        Dim value3 As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBPwd, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & "\ACT.mdb")
        OleDbCn = DatabaseSetup.DBComp & CompID & "\ACT.mdb"
    End Sub

    ''' <summary>
    ''' Only records that disposal happened; nothing is released, so repeated calls have no further
    ''' effect.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.pCheckIsDisposedCalled Then
        End If
        Me.pCheckIsDisposedCalled = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Saves every SubsdiaryCompany in alist_SubsComp within one transaction. All items are
    ''' committed or all are rolled back, depending on the final value of webexception.Message,
    ''' which also reaches the caller; True is returned on commit.
    ''' </summary>
    Public Function Insert(ByVal alist_SubsComp As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim cn As New ConClass(OleDbCn)
        Dim bretval As Boolean = False
        Dim cmd As OleDb.OleDbCommand
        Dim temp As SubsdiaryCompany
        li_BrasatiaException = webexception
        Try
            If cn.Open() Then
                If cn.BeginTransaction() Then
                    Dim iCount As Integer = 0
                    ' iCount stays 0, so an item with Id 0 is inserted and any other Id is
                    ' updated.
                    For Each temp In alist_SubsComp
                        If temp.Id = iCount Then
                            cmd = New OleDb.OleDbCommand
                            ' If no insert command can be built, the loop stops with
                            ' ExceptionMessage and everything is rolled back.
                            If DatabaseSetup.GetInsertQuery(temp, cmd, "SubsidiaryComp") Then
                                If cn.ExecuteNonQuery(cmd) > 0 Then
                                    li_BrasatiaException.Message = Message.DBSuccessful
                                Else
                                    li_BrasatiaException.Message = Message.ExceptionMessage
                                    Exit For
                                End If
                            Else
                                li_BrasatiaException.Message = Message.ExceptionMessage
                                Exit For
                            End If
                        Else
                            cmd = New OleDb.OleDbCommand
                            ' When GetUpdateQuery returns False the item is skipped, and Message
                            ' keeps the value left by the previous item.
                            If DatabaseSetup.GetUpdateQuery(temp, cmd, "SubsidiaryComp") Then
                                ' An update that matches no row counts as a failure and rolls back
                                ' every earlier item in the list.
                                If cn.ExecuteNonQuery(cmd) > 0 Then
                                    li_BrasatiaException.Message = Message.DBSuccessful
                                Else
                                    li_BrasatiaException.Message = Message.ExceptionMessage
                                    Exit For
                                End If
                            End If
                        End If
                        If li_BrasatiaException.Message = Message.ExceptionMessage Then Exit For
                    Next
                End If
            End If
        Catch ex As Exception
            li_BrasatiaException.Message = Message.ExceptionMessage
        Finally
            ' With an empty list Message is never set here, so whether Commit or RollBack runs
            ' depends on the value the caller passed in.
            If (li_BrasatiaException.Message = Message.DBSuccessful) Then
                bretval = True
                Dim iret As Boolean = cn.Commit()
            Else
                Dim iret As Boolean = cn.RollBack()
                bretval = False
            End If
            Dim iRet1 As Boolean = cn.Close()
            cn = Nothing
        End Try
        Return bretval
    End Function

    ''' <summary>
    ''' Returns the SubsidiaryComp table through GetDataSet. If the connection does not open or an
    ''' exception is raised, the empty DataSet created here is returned and the error is not
    ''' reported.
    ''' </summary>
    Public Function FillData() As DataSet

        Dim cn As New ConClass(OleDbCn)
        Dim ds As New DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim lstTables As New ArrayList
        Dim lstFields As New ArrayList
        Try
            If cn.Open() Then
                cmd = New OleDb.OleDbCommand
                Dim iIndex As Integer = lstTables.Add("SubsidiaryComp")
                lstFields.Add("SubsidiaryComp")
                cmd.CommandType = CommandType.Text
                ds = cn.GetDataSet(cmd, lstTables, lstFields)
            End If
        Catch ex As Exception
        Finally
            cn.Close()
            cmd = Nothing
            cn = Nothing
        End Try
        Return ds
    End Function

    Public Function FillData(ByVal Id As Integer) As DataSet

        Dim cn As New ConClass(OleDbCn)
        Dim ds As New DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim lstTables As New ArrayList
        Dim lstFields As New ArrayList

        Try
            If cn.Open() Then
                cmd = New OleDb.OleDbCommand
                ' The Id filter is appended to the table entry handed to GetDataSet. Because Id is
                ' an Integer, only digits and a sign enter the text.
                Dim value As Integer = lstTables.Add("SubsidiaryComp where Id=" & Id)
                Dim value2 As Integer = lstFields.Add("SubsidiaryComp")
                cmd.CommandType = CommandType.Text
                ds = cn.GetDataSet(cmd, lstTables, lstFields)
            End If
        Catch ex As Exception
        Finally
            Dim iRet1 As Boolean = cn.Close()
            cmd = Nothing
            cn = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Deletes the SubsidiaryComp row with the given id and returns True only when at least one row
    ''' was deleted, in which case the transaction is committed. A missing id or any exception gives
    ''' False and a rollback.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer) As Boolean
        Dim cmd As OleDb.OleDbCommand
        Dim bretval As Boolean = False
        Dim cn As New ConClass(OleDbCn)
        Try
            If cn.Open() Then
                If cn.BeginTransaction() Then
                    cmd = New OleDb.OleDbCommand
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "DELETE FROM SubsidiaryComp WHERE id = " & id
                    If cn.ExecuteNonQuery(cmd) > 0 Then
                        bretval = True
                    Else
                        bretval = False
                    End If
                End If
            End If
        Catch ex As Exception
            bretval = False
        Finally
            If bretval = True Then
                cn.Commit()
            Else
                cn.RollBack()
            End If
            Dim iRet1 As Boolean = cn.Close()
            cmd = Nothing
            cn = Nothing
        End Try
        Return bretval

    End Function

    ''' <summary>
    ''' Tells whether another row already has this CIN, ignoring the row with the given Id. For
    ''' example, editing row 7 whose CIN appears only on row 7 gives False.
    ''' </summary>
    Public Function CheckCINExist(ByVal CIN As String, ByVal Id As Integer) As Boolean
        Dim Cn As New ConClass(OleDbCn)
        Dim retval As Boolean = False
        Dim cmd As OleDb.OleDbCommand
        Try
            If Cn.Open Then
                cmd = New OleDb.OleDbCommand
                cmd.CommandType = CommandType.Text
                ' OLE DB binds the ? by position, so the "@CIN" name is not used for matching. The
                ' value is trimmed, so " ABC " matches a stored "ABC".
                cmd.CommandText = "SELECT count(*)  FROM SubsidiaryComp WHERE CIN = ? and Id<>" & Id
                cmd.Parameters.AddWithValue("@CIN", CIN.Trim)
                If CInt(Cn.ExecuteScalar(cmd)) > 0 Then
                    retval = True
                End If
            End If
        Catch
        Finally
            ' Reached on every path. A Nothing CIN throws at Trim, and that or any database error
            ' is swallowed by the bare Catch, so the method returns False.
            Dim iRet1 As Boolean = Cn.Close()
            Cn = Nothing
            cmd = Nothing
        End Try
        Return retval
    End Function

End Class
