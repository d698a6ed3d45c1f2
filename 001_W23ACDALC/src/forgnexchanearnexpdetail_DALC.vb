Imports W23ACEntity
Imports BrasatiaException
Imports System.Data.OleDb
Imports Brasatia.Web

''' <summary>
''' Saves, reads and deletes tbl_forgn_exchange rows in one company database. Reads and deletes are
''' keyed by financial year and form type. Each method opens and closes its own ConClass.
''' </summary>
Public Class forgnexchanearnexpdetail_DALC
    Implements IDisposable

#Region "Global Member Variables"
    ''' <summary>
    ''' Company database file name, DBComp plus the company number plus .mdb, used for every new
    ''' ConClass.
    ''' </summary>
    Private pCostr As String
    ''' <summary>
    ''' Holds the caller's exception object during Insert. Its Message decides commit or rollback.
    ''' </summary>
    Private objEx As BrasatiaException.BrasatiaException
    Private disposedFlag As Boolean
#End Region

#Region " Constructor "
    ''' <summary>
    ''' Registers the company database through CreateAccessConnection before keeping its file name
    ''' for later calls.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        Dim accCon As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBBaseName, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp + CompID.ToString + ".mdb")
        pCostr = DatabaseSetup.DBComp + CompID.ToString + ".mdb"
    End Sub
    ''' <summary>
    ''' No connection lives in a field, so disposing only sets the flag.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedFlag Then
            If disposing Then
            End If
        End If
        Me.disposedFlag = True
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    Public Function Insert(ByVal alist_fornexchange As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean


        ' Saves each item in one transaction: Id 0 is inserted, any other Id is updated, and the
        ' first "Failure" ends the loop. Finally commits only when the last Message is "success",
        ' so one failed row undoes the rows before it. Unlike the footnote save, there is no
        ' delete branch.
        Dim objConClass As New ConClass(pCostr)
        Dim objCmd As OleDbCommand
        Dim objForgn As Forgnexchanearnexpdetail
        Dim blnIsEmployeeExist As Boolean = False
        objEx = webexception
        Try
            If objConClass.Open Then
                With objConClass
                    If .BeginTransaction Then
                        Dim iTempCounter As Integer
                        Dim enum_forgn As IEnumerator = alist_fornexchange.GetEnumerator
                        iTempCounter = 0
                        Do While enum_forgn.MoveNext

                            objForgn = CType(enum_forgn.Current, Forgnexchanearnexpdetail)
                            If objForgn.Id = 0 Then
                                objCmd = New OleDbCommand
                                If DatabaseSetup.GetInsertQuery(objForgn, objCmd, "tbl_forgn_exchange") Then
                                    If .ExecuteNonQuery(objCmd) > 0 Then
                                        objEx.Message = "success"

                                    Else
                                        objEx.Message = "Failure"
                                    End If
                                Else
                                    objEx.Message = "Failure"
                                    Exit Do
                                End If

                            Else
                                objCmd = New OleDbCommand
                                If DatabaseSetup.GetUpdateQuery(objForgn, objCmd, "tbl_forgn_exchange") Then
                                    If .ExecuteNonQuery(objCmd) > 0 Then
                                        objEx.Message = "success"

                                    Else
                                        objEx.Message = "Failure"
                                    End If
                                Else
                                    objEx.Message = "Failure"
                                End If



                            End If
                            ' Catches a zero-row insert or update, which sets "Failure" without
                            ' leaving the loop itself.
                            If objEx.Message = "Failure" Then
                                Exit Do
                            End If
                        Loop

                    End If

                End With
            End If
        Catch ex As Exception
            ' An exception, such as an item that is not a Forgnexchanearnexpdetail, marks the
            ' batch as failed so that Finally rolls it back.
            objEx.Message = "Failure"
        Finally
            If objEx.Message = "success" Then
                Dim boolCommit As Boolean

                boolCommit = objConClass.Commit
                blnIsEmployeeExist = boolCommit
            Else
                Dim boolRollBack As Boolean

                boolRollBack = objConClass.RollBack
                blnIsEmployeeExist = False
            End If
            Dim bln As Boolean
            bln = objConClass.Close
            objConClass = Nothing
        End Try
        Return blnIsEmployeeExist
    End Function

    Public Function GetData(ByVal FYear As Integer, ByVal FrmType As String) As DataSet
        ' Returns the rows for one year and form type. FrmType is trimmed and each single quote
        ' doubled so it stays inside the SQL literal; for example " A'B " becomes 'A''B'. A
        ' Nothing FrmType throws on Trim, which is swallowed and leaves an empty DataSet.
        Dim objcon As New ConClass(pCostr)
        Dim objcmd As OleDbCommand
        Dim objDS As New DataSet
        Dim alstOLEDBQueries As New ArrayList
        Dim alstOLEDBQueries_ColNames As New ArrayList
        Try
            If objcon.Open Then
                objcmd = New OleDbCommand
                alstOLEDBQueries.Add("select * from tbl_forgn_exchange where Fyear=" & FYear & " and FrmType='" & FrmType.Trim.Replace("'", "''") & "'")
                ' The detailed profit and loss screen reads the rows as table Forgnexchanearnexpdetail.
                alstOLEDBQueries_ColNames.Add("Forgnexchanearnexpdetail")

                objcmd.CommandType = CommandType.Text
                objDS = objcon.GetDataSet(objcmd, alstOLEDBQueries, alstOLEDBQueries_ColNames)
            End If

        Catch ex As Exception
        Finally
            Dim boolCommit As Boolean
            boolCommit = objcon.Close
            objcmd = Nothing
            objcon = Nothing
        End Try
        Return objDS
    End Function

    Public Function deleteGetData(ByVal FYear As Integer, ByVal FrmType As String) As Boolean
        ' Deletes every row for the year and form type in one transaction and returns True only
        ' when at least one row was removed. A delete that matches nothing is rolled back and
        ' returns False.
        Dim objcon As ConClass
        Dim objcmd As OleDbCommand
        Dim boolFlag As Boolean = False


        objcon = New ConClass(pCostr)
        Try

            If objcon.Open Then
                If objcon.BeginTransaction Then
                    objcmd = New OleDbCommand
                    objcmd.CommandType = CommandType.Text
                    ' Uses the same trimming and quote doubling as GetData, so both methods
                    ' address the same rows for a given FrmType.
                    objcmd.CommandText = "DELETE FROM tbl_forgn_exchange WHERE fyear=" & FYear & " and FrmType='" & FrmType.Trim.Replace("'", "''") & "'"
                    If objcon.ExecuteNonQuery(objcmd) > 0 Then
                        boolFlag = True
                    Else
                        boolFlag = False
                    End If
                End If
            End If
        Catch ex As Exception
            boolFlag = False
        Finally
            ' The outcome flag itself chooses commit or rollback, so the return value matches what
            ' was committed.
            If boolFlag Then
                objcon.Commit()
            Else
                Dim boolRollBack As Boolean
                boolRollBack = objcon.RollBack
            End If

            objcon.Close()
            objcmd = Nothing
            objcon = Nothing

        End Try


        Return boolFlag
    End Function
End Class
