Imports System.Data.OleDb
Imports BrasatiaException
Imports W23ACEntity

''' <summary>
''' Reads and saves detail-of-material rows in one company's own Access file, chosen by the company
''' id given at construction.
''' </summary>
Public Class DetailOfMaterial_Dalc : Implements IDisposable
  
    ''' <summary>
    ''' Company database file name: DBComp, then the id, then .mdb, so for CompID 12 it ends in
    ''' 12.mdb. Every method opens its ConClass with this name.
    ''' </summary>
    Private _Connection As String
    Private ex As BrasatiaException.BrasatiaException
    Private desposeValue As Boolean

    Sub New(ByVal CompID As Integer)
        Dim bln_Conn As Boolean

        ' Uses the company password DBCompPwd, not the organisation one used for designations.
        bln_Conn = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBExt, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        _Connection = DatabaseSetup.DBComp & CompID & ".mdb"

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
    ''' Saves the whole list in one transaction: items with ID 0 are inserted and the others are
    ''' updated. Finally commits only if Message reads "Success" after the last statement run.
    ''' </summary>
    Public Function Insert(ByVal alist_DetailOfMaterial As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim ObjBalance As DetailOfMaterial
        Dim ObjCmd As OleDbCommand
        Dim objcon As New ConClass(_Connection)
        Dim ipcount As Integer
        Dim status As Boolean = False
        Dim TempStuff As Boolean


        Try
            ex = webexception
            If objcon.Open Then
                If (objcon.BeginTransaction) Then

                    ' Each element must convert to DetailOfMaterial. A failed conversion throws,
                    ' and the Catch turns that into Failure and a rollback.
                    For Each ObjBalance In alist_DetailOfMaterial
                        TempStuff = True
                        ' Items with ID 0 are inserted and the loop goes on to the next item;
                        ' it stops only when a statement fails.
                        If ObjBalance.ID = 0 Then

                            ObjCmd = New OleDb.OleDbCommand

                            If DatabaseSetup.GetInsertQuery(ObjBalance, ObjCmd, DatabaseSetup.DetailOfMaterial) Then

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
                            ' When GetUpdateQuery returns False, Message is set to Failure and
                            ' the loop stops.
                            If DatabaseSetup.GetUpdateQuery(ObjBalance, ObjCmd, DatabaseSetup.DetailOfMaterial) Then

                                ' An update that affects 0 rows stops the loop. Because all items
                                ' share one transaction, the rollback also undoes earlier updates
                                ' from the same list.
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
            ' Me is needed because the Catch variable ex hides the field inside this block.
            Me.ex.Message = "Failure"
        Finally
            ' With an empty list the loop never runs, so the decision rests on whatever Message
            ' the passed object already held.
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


    ''' <summary>
    ''' This Function will return the existing Detail of Material records.
    ''' </summary>
    ''' <param name="FYear"></param>
    ''' <param name="ProductId"></param>
    ''' <param name="DetailType"></param>
    ''' <returns>DataSet</returns>
    Public Function GetData(ByVal FYear As Integer, ByVal ProductId As Integer, ByVal DetailType As String) As DataSet
        Dim ObjCmd As OleDb.OleDbCommand
        Dim objcon As New ConClass(_Connection)
        Dim OutdataSet As New DataSet
        Dim whereTableList, ColumnList As New ArrayList

        Try
            If objcon.Open Then
                ObjCmd = New OleDb.OleDbCommand
                'Column List -- ArrayList 
                whereTableList.Add(" where FinancialYear = " & FYear & " and ProductID = " & ProductId & " and DetailType='" & Replace(DetailType, "'", "''") & "'")
                ' Unlike the designation readers, there is a single where clause paired with the
                ' table name and no "*" entry.
                ColumnList.Add(DatabaseSetup.DetailOfMaterial)
                ObjCmd.CommandType = CommandType.Text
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
