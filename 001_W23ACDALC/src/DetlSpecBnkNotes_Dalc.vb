Imports System.Data.OleDb
Imports BrasatiaException
Imports W23ACEntity

''' <summary>
''' Reads and saves special bank-note detail rows in one company's Access file. Its save loop
''' follows the same rules as DetailOfMaterial_Dalc.Insert.
''' </summary>
Public Class DetlSpecBnkNotes_Dalc : Implements IDisposable

    Private _Connstring As String
    Private ex As BrasatiaException.BrasatiaException
    Private desposeValue As Boolean

    Sub New(ByVal CompID As Integer)
        Dim bln_Conn As Boolean

        bln_Conn = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBExt, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        ' Company file name: DBComp, the company id and .mdb. It is kept so each method can open
        ' its own ConClass on the same file.
        _Connstring = DatabaseSetup.DBComp & CompID & ".mdb"

    End Sub

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)

        If Not Me.desposeValue Then
            'Managed resources

            'Unmanaged Resources

        End If

        Me.desposeValue = True


    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Items with ID 0 are inserted and the others updated, all in one transaction that commits
    ''' only when Message is "Success" after the last statement.
    ''' </summary>
    Public Function Insert(ByVal alist_DetlSpecBnkNotes As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim ObjDetSplBankNotes As DetlSpecBnkNotes
        Dim ObjCmd As OleDbCommand
        Dim objcon As New ConClass(_Connstring)
        Dim ipcount As Integer
        Dim status As Boolean = False
        Dim TempStuff As Boolean


        Try
            ex = webexception
            If objcon.Open Then
                If (objcon.BeginTransaction) Then

                    For Each ObjDetSplBankNotes In alist_DetlSpecBnkNotes
                        TempStuff = True
                        ' Items with ID 0 are inserted and the loop goes on to the next item;
                        ' it stops only when a statement fails.
                        If ObjDetSplBankNotes.ID = 0 Then

                            ObjCmd = New OleDb.OleDbCommand

                            If DatabaseSetup.GetInsertQuery(ObjDetSplBankNotes, ObjCmd, DatabaseSetup.DetlSpecBnkNotesTable) Then

                                If objcon.ExecuteNonQuery(ObjCmd) > 0 Then
                                    ex.Message = "Success"
                                Else
                                    ex.Message = "Failure"
                                End If
                            Else
                                ex.Message = "Failure"
                            End If
                            TempStuff = False
                        Else
                            ObjCmd = New OleDb.OleDbCommand
                            ' A False from GetUpdateQuery sets Message to Failure and the loop
                            ' stops.
                            If DatabaseSetup.GetUpdateQuery(ObjDetSplBankNotes, ObjCmd, DatabaseSetup.DetlSpecBnkNotesTable) Then

                                ' A zero-row update stops the loop, and the shared transaction's
                                ' rollback also undoes earlier updates in the list.
                                If objcon.ExecuteNonQuery(ObjCmd) > 0 Then
                                    ex.Message = "Success"
                                Else
                                    ex.Message = "Failure"
                                    TempStuff = False
                                    Exit For
                                End If
                            Else
                                ex.Message = "Failure"
                            End If
                        End If
                        If (ex.Message = "Failure") Then
                            Exit For
                        End If

                    Next
                End If
            End If
        Catch ex As Exception
            ' Me.ex reaches the field, because the Catch variable ex hides it here.
            Me.ex.Message = "Failure"
        Finally
            ' For an empty list, commit or rollback depends on the Message the passed object
            ' already carried.
            If ex.Message = "Success" Then
                objcon.Commit()
                status = True
            Else
                objcon.RollBack()
                status = False
            End If
            objcon.Close()

            objcon = Nothing
        End Try


        Return status

    End Function

    Public Function GetData(ByVal FYear As Integer, ByVal FrmType As String) As DataSet
        Dim ObjCmd As OleDb.OleDbCommand
        Dim objcon As New ConClass(_Connstring)
        Dim OutdataSet As New DataSet
        Dim whereTableList, ColumnList As New ArrayList

        Try
            If objcon.Open Then
                ObjCmd = New OleDb.OleDbCommand
                'Column List -- ArrayList 
                whereTableList.Add(" where FinancialYear = " & FYear & " and FormType='" & Replace(FrmType, "'", "''") & "'")
                ' First pair: the year and form-type where clause goes with the table name.
                ColumnList.Add(DatabaseSetup.DetlSpecBnkNotesTable)

                ' Second pair, paired with ".": repeats the year and form-type filter on
                ' DN-qualified columns, trims the form type, drops IsActive 'D' rows and sorts by
                ' GrpName.
                whereTableList.Add(" where DN.FinancialYear = " & FYear & " and DN.FormType='" & Replace(FrmType.Trim, "'", "''") & "' and DN.IsActive <> 'D' order by DN.GrpName")
                ColumnList.Add(".")
                ObjCmd.CommandType = CommandType.Text
                ' Both pairs go to GetDataSet in one call. An empty DataSet comes back if Open
                ' fails or an exception is swallowed.
                OutdataSet = objcon.GetDataSet(ObjCmd, whereTableList, ColumnList)

            End If
        Catch ex As Exception
            'Exception is ignored
            'finally block is calulated before return value given.
        Finally
            objcon.Close()
            ObjCmd = Nothing
            objcon = Nothing

        End Try


        Return OutdataSet
    End Function
  
End Class
