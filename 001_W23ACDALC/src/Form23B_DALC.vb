Imports W23ACEntity
Imports BrasatiaException
Imports Brasatia.Web.WebUtil23AC
Imports System.Data.OleDb

''' <summary>
''' Each instance works on one company's Access file, chosen in New; every method builds its own
''' ConClass on that file, does its work and closes it in Finally, so no connection stays open
''' between calls.
''' </summary>
Public Class Form23B_DALC
    Implements IDisposable

    ''' <summary>
    ''' Holds the company database file name built in New, e.g. CompID 7 gives DBComp &amp; "7.mdb";
    ''' every method passes it to a new ConClass.
    ''' </summary>
    Private _con As String
    ''' <summary>
    ''' Holds the object passed to Insert as webexception; the Message written through it is the one
    ''' value the Finally block reads to choose commit or rollback.
    ''' </summary>
    Dim _BrasatiaException As BrasatiaException.BrasatiaException
    ' Flag: Has Dispose already been called?
    Dim disposed As Boolean = False

    Public Sub New(ByVal CompID As Integer)
        ' Registers the Access connection for this company, using the shared DBPath and password
        ' settings, before any method builds a ConClass from _con.
        Dim Ret As Boolean = ConClass.CreateAccessConnection(DBPath, DBPassword, DBCompPwd, DBComp & CompID & ".mdb")
        _con = DBComp & CompID & ".mdb"
    End Sub

    ' Protected implementation of Dispose pattern.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposed = False Then
            If disposing Then
            End If
        End If
        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not make changes to this method, add any cleanup code to Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Saves a list of GeneralInformation items into DBTbl_Form10B in one transaction: items with
    ''' ID 0 are inserted and the others are updated. The first insert or update that affects no
    ''' rows sets StrError and ends the loop, and Finally then rolls back the whole batch and
    ''' returns False. The batch is committed, and True returned, only when Message ends as
    ''' CommitWithMsg.
    ''' </summary>
    Public Function Insert(ByVal alist_GenInfo As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim cn As New ConClass(_con)

        Dim obj_genInfo As GeneralInformation

        Dim cmd As OleDbCommand
        ' Starts as True; only the rollback branch in Finally sets it to False.
        Insert = True
        _BrasatiaException = webexception
        Try
            If cn.Open() = True Then

                If cn.BeginTransaction() = True Then
                    ' From here on, Message is the single success flag for the whole batch.
                    _BrasatiaException = webexception

                    For Each obj_genInfo In alist_GenInfo
                        'IF GEN INFO ID =0, THEN ADD NEW RECORD
                        If obj_genInfo.ID = 0 Then
                            cmd = New OleDbCommand()
                            If GetInsertQuery(obj_genInfo, cmd, DBTbl_Form10B) = True Then
                                If cn.ExecuteNonQuery(cmd) > 0 Then
                                    _BrasatiaException.Message = ModuleMessage.CommitWithMsg
                                    'continued
                                Else    'if  do not execute the query
                                    _BrasatiaException.Message = ModuleMessage.StrError
                                    Exit For
                                End If
                            Else    'if  do not get the query to execute
                                _BrasatiaException.Message = ModuleMessage.StrError
                                Exit For
                            End If
                            'ELSE THE UPDATE THE RECORD
                        Else
                            cmd = New OleDbCommand()
                            ' A False from GetUpdateQuery sets StrError and ends the loop.
                            If GetUpdateQuery(obj_genInfo, cmd, DBTbl_Form10B) = True Then
                                If cn.ExecuteNonQuery(cmd) > 0 Then
                                    _BrasatiaException.Message = ModuleMessage.CommitWithMsg
                                Else
                                    _BrasatiaException.Message = ModuleMessage.StrError
                                    Exit For
                                End If
                            Else
                                _BrasatiaException.Message = ModuleMessage.StrError
                                Exit For
                            End If
                        End If

                        If _BrasatiaException.Message = ModuleMessage.StrError Then
                            Exit For
                        End If
                    Next
                Else
                    _BrasatiaException.Message = ModuleMessage.StrError
                End If
            Else
                _BrasatiaException.Message = ModuleMessage.StrError
            End If
        Catch ex As Exception 'exception
            ' Any exception, including one raised while building or running a command, is turned
            ' into a rollback below.
            _BrasatiaException.Message = ModuleMessage.StrError
        Finally 'all objects need to be closed in turn
            ' Commit depends only on the final Message; with an empty list no item sets it, so the
            ' outcome follows whatever Message the caller passed in.
            If _BrasatiaException.Message = ModuleMessage.CommitWithMsg Then
                cn.Commit()
            Else
                cn.RollBack()
                Insert = False
            End If
            cn.Close()
            cn = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Loads tbl1_tbl2_tbl3 rows joined to their gentbl1 parent for one financial year (FlagN3) and
    ''' form type, plus gentbl1 data, into one DataSet. lstCol and lstTbl are filled in step, so the
    ''' entry at each index of one list goes with the entry at the same index of the other. Any
    ''' failure is swallowed and an empty DataSet comes back.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer, ByVal _frmtype As String) As DataSet
        Dim cn As New ConClass(_con)
        Dim cmd As OleDbCommand
        Dim ds As New DataSet
        Dim cnt As Integer
        Dim _join As String
        Dim lstCol As New ArrayList
        Dim lstTbl As New ArrayList

        ' Chains the three tables: gentbl1.ID to tbl1_tbl2.Parant_ID, then tbl1_tbl2.ID to
        ' tbl1_tbl2_tbl3.Parent_ID.
        _join = " gentbl1.ID = tbl1_tbl2.Parant_ID and tbl1_tbl2.ID = tbl1_tbl2_tbl3.Parent_ID"

        Try
            If cn.Open = True Then
                cmd = New OleDbCommand

                ' Single quotes in the form type are doubled so the text stays inside its SQL
                ' literal, e.g. A'B becomes A''B; FYear is an Integer and goes in as digits.
                cnt = lstCol.Add("select tbl1_tbl2_tbl3.*, gentbl1.ID gentbl1_ID, gentbl1.GCC_ULB Gentbl1_GCC_ULB From gentbl1,tbl1_tbl2,tbl1_tbl2_tbl3 Where gentbl1.FlagN3 = " & FYear & " and gentbl1.Frm_Type ='" & Replace(_frmtype, "'", "''") & "' and " & _join & " ")
                cnt = lstTbl.Add(DBTbl_Form10B)

                cnt = lstCol.Add("gentbl1.*")
                cnt = lstTbl.Add("gentbl1")

                cmd.CommandType = CommandType.Text
                ds = cn.GetDataSet(cmd, lstCol, lstTbl)
            End If
        Catch ex As Exception

        Finally
            cn.Close()
            cmd = Nothing
            cn = Nothing
        End Try

        Return ds

    End Function


    'GET GENERAL  WHERE FLAGN1 =0
    Public Function GetData_Form23B_Gen(ByVal FYear As Integer) As DataSet
        Dim cn As New ConClass(_con)
        Dim cmd As OleDbCommand
        Dim ds As New DataSet

        Dim lstCol As New ArrayList
        Dim lstTbl As New ArrayList
        Dim cnt As Integer

        Try
            If cn.Open = True Then
                cmd = New OleDbCommand

                cnt = lstCol.Add("gentbl1.GCC_ULB")
                ' Added without capturing cnt, but still in step with lstCol, which keeps the
                ' index pairing intact.
                lstTbl.Add("gentbl1")

                lstCol.Add("select tbl1_tbl2_tbl3.*, gentbl1.ID gentbl1_ID, gentbl1.GCC_ULB Gentbl1_GCC_ULB From gentbl1,tbl1_tbl2,tbl1_tbl2_tbl3 Where gentbl1.FlagN3 = " & FYear & " and gentbl1.ID = tbl1_tbl2.Parant_ID and tbl1_tbl2.ID = tbl1_tbl2_tbl3.Parent_ID ")
                cnt = lstTbl.Add(DBTbl_Form10B)

                cnt = lstCol.Add("gentbl1.Fin_Year")
                cnt = lstTbl.Add("gentbl1")

                cnt = lstCol.Add("gentbl1.FlagN1")
                cnt = lstTbl.Add("gentbl1")

                cnt = lstCol.Add("gentbl1.ID")
                cnt = lstTbl.Add("gentbl1")

                cnt = lstCol.Add("tbl1_tbl2_tbl3.UOM")
                cnt = lstTbl.Add("tbl1_tbl2_tbl3")


                cmd.CommandType = CommandType.Text
                ds = cn.GetDataSet(cmd, lstCol, lstTbl)
            End If
        Catch ex As Exception

        Finally
            cn.Close()
            cmd = Nothing
            cn = Nothing
        End Try

        Return ds

    End Function

End Class
