Imports W23ACEntity

''' <summary>
''' Follows the same per-company pattern as the other data-access class: the constructor picks the
''' database file from CompID, and each method opens, uses and closes its own ConClass. This class
''' writes and reads rows of W23AC_Form2.
''' </summary>
Public Class FormII
    Implements IDisposable

    Dim getConString As String
    ''' <summary>
    ''' Set from the ByRef argument at the start of Insert; its Message alone decides commit or
    ''' rollback in the Finally block.
    ''' </summary>
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
    Public Sub New(ByVal CompID As Integer)
        Dim con As Boolean
        con = ConClass.CreateAccessConnection(DBPath, DBpass, DBCompPwd, DBComp & CompID & ".mdb")
        getConString = DBComp & CompID & ".mdb"
    End Sub

#Region "IDisposable Support"

    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then

            End If

        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>
    ''' Writes every FormII_CAR in the list within one transaction, inserting those with Id 0 and
    ''' updating the rest, and stops at the first failure. The Boolean returned is the result of
    ''' Close; whether the rows were kept is reported in Message.
    ''' </summary>
    Public Function Insert(ByVal alist_AuditMaster As ArrayList, _
                           ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim Con As New ConClass(getConString)
        Dim Cmd As OleDb.OleDbCommand
        Dim BaseClsFrm2 As W23ACEntity.FormII_CAR
        Dim bResult As Boolean = False

        Try
            objBrasatiaException = webexception
            If Con.Open = True Then
                If Con.BeginTransaction() Then
                    Dim dsauditor As IEnumerator = alist_AuditMaster.GetEnumerator
                    Dim auditorid As Integer
                    auditorid = 0
                    ' For example, a list with one new row and one existing row gives an insert
                    ' and then an update. If the update affects no row, the loop ends with
                    ' msgNotSaved and the insert is rolled back too.
                    While dsauditor.MoveNext
                        BaseClsFrm2 = CType(dsauditor.Current, W23ACEntity.FormII_CAR)


                        If BaseClsFrm2.Id = 0 Then
                            Cmd = New OleDb.OleDbCommand

                            If GetInsertQuery(BaseClsFrm2, Cmd, "W23AC_Form2") = True Then
                                Dim iResult As Double
                                iResult = Con.ExecuteNonQuery(Cmd)
                                If iResult > 0 Then
                                    objBrasatiaException.Message = msgSaved
                                Else
                                    objBrasatiaException.Message = msgNotSaved
                                End If
                            Else
                                objBrasatiaException.Message = msgNotSaved
                                Exit While
                            End If
                        Else
                            Cmd = New OleDb.OleDbCommand
                            If GetUpdateQuery(BaseClsFrm2, Cmd, "W23AC_Form2") = True Then
                                Dim iResult As Double
                                iResult = Con.ExecuteNonQuery(Cmd)
                                If iResult > 0 Then
                                    objBrasatiaException.Message = msgSaved

                                Else
                                    objBrasatiaException.Message = msgNotSaved
                                    Exit While
                                End If
                            Else
                                objBrasatiaException.Message = msgNotSaved
                                Exit While
                            End If
                        End If
                        ' Any not-saved result ends the loop, so nothing more is written before
                        ' the rollback.
                        If objBrasatiaException.Message = msgNotSaved Then
                            Exit While
                        End If
                    End While
                End If
            End If
        Catch ex As Exception
            objBrasatiaException.Message = msgNotSaved
        Finally
            ' Commits only on msgSaved. Every other value, including the one set by a caught
            ' exception, rolls back the whole list.
            If objBrasatiaException.Message = msgSaved Then
                Con.Commit()
            Else
                bResult = False
                bResult = Con.RollBack()
            End If
            bResult = Con.Close()
            Con = Nothing
        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Loads the W23AC_Form2 rows for one FYear and form type. FrmType is trimmed and each single
    ''' quote doubled before it goes inside the quoted literal, so " A'B " becomes 'A''B'. A Nothing
    ''' FrmType throws inside Try, and the caller gets the empty DataSet.
    ''' </summary>
    Public Function GetData(ByVal FrmType As String, ByVal FYear As Integer) As DataSet
        Dim oldbcmd As OleDb.OleDbCommand
        Dim oCon As ConClass
        oCon = New ConClass(getConString)
        Dim dsData As New DataSet
        Dim arr As New ArrayList
        Dim arrTab As New ArrayList
        Dim Query As String
        Dim iSelectQuery As Integer
        Dim iSelectTableName As Integer
        Try
            If oCon.Open Then
                oldbcmd = New OleDb.OleDbCommand
                iSelectQuery = arr.Add("#SELECT * from W23AC_Form2 where ID_Tab2= " & FYear & " and FrmType= " & "'" & FrmType.Trim.Replace("'", "''") & "'")
                iSelectTableName = arrTab.Add("W23AC_Form2")
                oldbcmd.CommandType = CommandType.Text
                dsData = oCon.GetDataSet(oldbcmd, arr, arrTab)
            End If
        Catch ex As Exception

        Finally
            oCon.Close()
            oldbcmd = Nothing
            oCon = Nothing
        End Try
        Return dsData
    End Function


End Class
