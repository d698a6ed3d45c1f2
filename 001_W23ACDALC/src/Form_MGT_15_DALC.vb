Imports W23ACEntity
Imports BrasatiaException
Imports System.Data.OleDb
''' <summary>
''' Saves and reads FormNo15 records in one company's Access file; each method opens and closes its
''' own ConClass on connStr, and Insert decides commit or rollback from the Message of the caller's
''' object.
''' </summary>
Public Class Form_MGT_15_DALC
    Implements IDisposable

#Region "Commun Code"
    ''' <summary>
    ''' Database file name from the constructor, passed to each new ConClass.
    ''' </summary>
    Private connStr As String
    ''' <summary>
    ''' Set at the start of Insert from the caller's object; its Message decides commit or rollback.
    ''' </summary>
    Dim Webexeption As BrasatiaException.BrasatiaException
    Private disposed As Boolean = False
    ''' <summary>
    ''' Calls ConClass.CreateAccessConnection for the company file with DatabaseSetup's path and
    ''' password, then keeps the same file name in connStr.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        Dim done As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        connStr = DatabaseSetup.DBComp & CompID & ".mdb"
    End Sub
    ''' <summary>
    ''' Only marks the instance disposed; no connection is kept in a field to release.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not (disposed) Then
        End If
        disposed = True
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Saves a list of FormNo15 records in one transaction: Id 0 inserts, any other Id updates, and
    ''' each success sets MSG0017. The first failure sets MSG0008 and stops the loop, and the
    ''' Finally block then rolls back every row. On commit it returns ind, the ID of the last row
    ''' written: fetched after an insert, the row's own Id after an update.
    ''' </summary>
    Public Function Insert(ByVal alist_Master_Form_Mgt15 As ArrayList, ByRef Webexeption As BrasatiaException.BrasatiaException) As Integer
        Dim Cmd As OleDb.OleDbCommand
        Dim con As New ConClass(connStr)
        Dim mgt_15 As FormNo15
        Dim ind As Integer
        Dim IsInsert As Boolean
        Dim AlFld As New ArrayList
        Dim AlValuse As New ArrayList

        Me.Webexeption = Webexeption 'Register Webexception
        Me.Webexeption.Message = Messages.MSG0008
        Try
            If con.Open() Then
                Select Case 1
                    Case 1
                        If con.BeginTransaction() Then
                            For Each mgt_15 In alist_Master_Form_Mgt15
                                If mgt_15.Id = 0 Then 'Insert Data
                                    Cmd = New OleDb.OleDbCommand
                                    IsInsert = DatabaseSetup.GetInsertQuery(mgt_15, Cmd, DatabaseSetup.tblmgt_15)
                                    If IsInsert Then
                                        If con.ExecuteNonQuery(Cmd) > 0 Then
                                            ' Fetched right after the insert on the same
                                            ' connection, so it is the row just written; a later
                                            ' insert in the list overwrites it.
                                            ind = DatabaseSetup.GetNewInsertedID(con, DatabaseSetup.tblmgt_15)
                                            Me.Webexeption.Message = Messages.MSG0017
                                        Else
                                            Me.Webexeption.Message = Messages.MSG0008
                                            Exit For
                                        End If
                                    Else
                                        Me.Webexeption.Message = Messages.MSG0008
                                        Exit For
                                    End If
                                Else 'Update Data
                                    Cmd = New OleDb.OleDbCommand
                                    If DatabaseSetup.GetUpdateQuery(mgt_15, Cmd, DatabaseSetup.tblmgt_15) = True Then

                                        If con.ExecuteNonQuery(Cmd) > 0 Then 'Execute Command
                                            ind = CInt(mgt_15.Id)
                                            Me.Webexeption.Message = Messages.MSG0017
                                        Else
                                            Me.Webexeption.Message = Messages.MSG0008
                                            Exit For
                                        End If
                                    Else
                                        Me.Webexeption.Message = Messages.MSG0008
                                        Exit For
                                    End If
                                End If
                            Next

                        End If
                End Select
            End If

        Catch ex As Exception
            ' Any exception sets MSG0008 and so forces the rollback below.
            Me.Webexeption.Message = Messages.MSG0008
        Finally
            ' If Commit reports failure, Insert is never assigned and returns the Integer default
            ' 0.
            If Me.Webexeption.Message = Messages.MSG0017 Then
                If con.Commit Then
                    Insert = ind
                End If
            Else
                Call con.RollBack()
                Insert = 0
            End If
            If con.Close Then
                con = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' Reads the form records through the fixed DatabaseSetup.WhereForm15 text together with one
    ''' company master pair; the two lists are filled in step for con.GetDataSet, and errors return
    ''' an empty DataSet.
    ''' </summary>
    Public Function GetFrom_mgt15() As DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim con As ConClass
        con = New ConClass(connStr)
        Dim resultDataSet As DataSet = New DataSet
        Dim selectClauses As ArrayList = New ArrayList
        Dim outputColumns As ArrayList = New ArrayList
        Try
            If con.Open Then
                cmd = New OleDb.OleDbCommand
                '-------- Select SrNo
                selectClauses.Add(DatabaseSetup.WhereForm15)
                outputColumns.Add(DatabaseSetup.tblmgt_15)
                '-------- Select Id
                selectClauses.Add(DatabaseSetup.tblCompMst)
                outputColumns.Add(DatabaseSetup.CompID)
                cmd.CommandType = CommandType.Text
                resultDataSet = con.GetDataSet(cmd, selectClauses, outputColumns)
            End If
        Catch ex As Exception
        Finally
            con.Close()
            cmd = Nothing
            con = Nothing
        End Try
        Return resultDataSet
    End Function
    ''' <summary>
    ''' Builds one DataSet from the same five company-level pairs the deposits class uses, then the
    ''' form records for one year, filtered by appending FYear to DatabaseSetup.WhereFormGET. Errors
    ''' return an empty DataSet.
    ''' </summary>
    Public Function GetFrom_DPTXML(ByVal FYear As Integer) As DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim con As ConClass
        con = New ConClass(connStr)
        Dim resultDataSet As DataSet = New DataSet
        Dim selectClauses As ArrayList = New ArrayList
        Dim outputColumns As ArrayList = New ArrayList
        Try
            If con.Open Then
                Select Case 1
                    Case 1
                        cmd = New OleDb.OleDbCommand
                        '-------- Select DIRECTOR NAME
                        selectClauses.Add(DatabaseSetup.tblm_Section_30A)
                        outputColumns.Add(DatabaseSetup.FldFrom3_ID)
                        '-------- Select INCOMETAXNO
                        selectClauses.Add(DatabaseSetup.SqlQry_IncomeTaxNo)
                        outputColumns.Add(DatabaseSetup.IncomeTaxNo)
                        '-------- Select COMPANYNAME
                        selectClauses.Add(DatabaseSetup.SqlQry_CompanyName)
                        outputColumns.Add(DatabaseSetup.PrintColNameInMST_TAB1)
                        '-------- Select COMPANYADD 1,2,3,4
                        selectClauses.Add(DatabaseSetup.tbltds_Company_Profile)
                        outputColumns.Add(DatabaseSetup.pan)
                        '-------- Select DDOREGNO
                        selectClauses.Add(DatabaseSetup.tblCompMst)
                        outputColumns.Add(DatabaseSetup.DDO_REG_NO)
                        '-------- Select SrNo
                        selectClauses.Add(DatabaseSetup.WhereFormGET & FYear)
                        outputColumns.Add(DatabaseSetup.tblmgt_15)
                        cmd.CommandType = CommandType.Text
                        resultDataSet = con.GetDataSet(cmd, selectClauses, outputColumns)
                End Select
            End If
        Catch ex As Exception
        Finally
            con.Close()
            cmd = Nothing
            con = Nothing
        End Try
        Return resultDataSet
    End Function
End Class
