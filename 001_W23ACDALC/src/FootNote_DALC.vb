Imports W23ACEntity
Imports BrasatiaException
Imports System.Data.OleDb
Imports Brasatia.Web

''' <summary>
''' Reads and writes tbl_FootNotes in one company's Access database. Every method builds its own
''' ConClass from pCostr, opens it and closes it in Finally, so no connection lives on the instance
''' between calls.
''' </summary>
Public Class FootNote_DALC
    Implements IDisposable

#Region "Global Member Variables"
    ''' <summary>
    ''' File name of the company database: DBComp followed by the company number and .mdb, so CompID
    ''' 7 gives DBComp &amp; "7.mdb". Each method passes it to a new ConClass.
    ''' </summary>
    Private pCostr As String
    ''' <summary>
    ''' Points at the caller's exception object during Insert. Its Message, "success" or "Failure",
    ''' decides commit or rollback in Finally.
    ''' </summary>
    Private objEx As BrasatiaException.BrasatiaException
    Private disposedFlag As Boolean
#End Region

#Region " Constructor "
    ''' <summary>
    ''' Registers the company database through CreateAccessConnection with the setup path, base
    ''' name, password and file name, then keeps that file name in pCostr for every later call.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        Dim accCon As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBBaseName, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp + CompID.ToString + ".mdb")
        pCostr = DatabaseSetup.DBComp + CompID.ToString + ".mdb"
    End Sub
    ''' <summary>
    ''' No connection or command is kept in a field, so disposing releases nothing and only sets the
    ''' flag.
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

    '=============================================================================================
    'Method/Function Name   :-Insert
    'Written On             :-16 Nov 2012
    'Modified On            :-
    'Purpose                :-Save/Upadate Footnotes information
    '=============================================================================================
    Public Function Insert(ByVal alist_footNote As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' All items share one transaction. Each delete, insert or update sets objEx.Message, the
        ' first "Failure" leaves the loop, and Finally commits only when the last Message is
        ' "success", so one failed row rolls back every earlier row in the list.
        Dim objConClass As New ConClass(pCostr)
        Dim objcmd As OleDbCommand
        Dim objf_footnote_Info As FootNotes
        Dim blnFlg As Boolean = False
        ' The caller's object is written through, so after the call the caller can
        ' read "success" or "Failure" from its Message.
        objEx = webexception
        Try
            If objConClass.Open Then
                With objConClass
                    If .BeginTransaction Then
                        Dim iTempCounter As Integer
                        Dim enum_footNote_Info As IEnumerator = alist_footNote.GetEnumerator
                        iTempCounter = 0
                        While enum_footNote_Info.MoveNext
                            objf_footnote_Info = CType(enum_footNote_Info.Current, FootNotes)
                            ' Items flagged 'Y' are deleted, items with ID 0 are inserted, and any
                            ' other ID is updated. A delete matches the item's ID against FlagN1,
                            ' not against an ID column.
                            If objf_footnote_Info.DelFlag.ToString = "Y" Then
                                objcmd = New OleDbCommand
                                objcmd.CommandType = CommandType.Text

                                objcmd.CommandText = "DELETE FROM tbl_FootNotes WHERE FlagN1 =" & objf_footnote_Info.ID
                                ' A delete that matches no rows counts as a failure. Example: in a
                                ' list of three items where the second delete removes 0 rows, the
                                ' loop stops, the third item never runs and the first item's
                                ' change is rolled back.
                                If .ExecuteNonQuery(objcmd) > 0 Then
                                    objEx.Message = "success"
                                Else
                                    objEx.Message = "Failure"
                                    Exit While
                                End If
                            Else
                                If objf_footnote_Info.ID = 0 Then
                                    objcmd = New OleDbCommand
                                    ' GetInsertQuery fills objcmd from the entity for
                                    ' tbl_FootNotes. If it returns False, the batch fails before
                                    ' anything runs for this item.
                                    If DatabaseSetup.GetInsertQuery(objf_footnote_Info, objcmd, "tbl_FootNotes") Then
                                        If .ExecuteNonQuery(objcmd) > 0 Then
                                            objEx.Message = "success"
                                        Else
                                            objEx.Message = "Failure"
                                            Exit While
                                        End If
                                    Else
                                        objEx.Message = "Failure"
                                        Exit While
                                    End If
                                Else

                                    objcmd = New OleDbCommand
                                    If DatabaseSetup.GetUpdateQuery(objf_footnote_Info, objcmd, "tbl_FootNotes") Then
                                        If .ExecuteNonQuery(objcmd) > 0 Then
                                            objEx.Message = "success"
                                        Else
                                            objEx.Message = "Failure"
                                            Exit While
                                        End If
                                    Else
                                        objEx.Message = "Failure"
                                        Exit While
                                    End If
                                End If
                            End If
                            ' Checked after every branch, so a failure set by any branch above
                            ' ends the loop.
                            If objEx.Message = "Failure" Then
                                Exit While
                            End If
                        End While
                    End If
                End With
            End If
        Catch ex As Exception
            ' Any exception, such as a list item that cannot be cast to FootNotes, marks the batch
            ' as failed so that Finally rolls it back.
            objEx.Message = "Failure"
        Finally
            ' Commit or rollback runs in Finally, so the transaction is ended however the Try
            ' block exits, and Close follows in both cases.
            If objEx.Message = "success" Then
                Dim boolCommit As Boolean
                boolCommit = objConClass.Commit
                blnFlg = boolCommit
            Else
                Dim boolRollBack As Boolean
                boolRollBack = objConClass.RollBack
                blnFlg = False
            End If
            objConClass.Close()
            objConClass = Nothing
        End Try
        Return blnFlg
    End Function
    '=============================================================================================
    'Method/Function Name   :-GetData
    'Written On             :-16 Nov 2012
    'Modified On            :-
    'Purpose                :-return Footnotes Information based on Assy year
    '=============================================================================================
    Public Function GetData(ByVal FYear As Integer) As DataSet

        ' Returns the tbl_FootNotes rows whose period covers FYear. objDS starts as an empty
        ' DataSet, so a failed Open or a swallowed exception yields an empty set rather than
        ' Nothing.
        Dim objcon As New ConClass(pCostr)
        Dim objcmd As OleDbCommand
        Dim objDS As New DataSet

        Dim alstOLEDBQueries As New ArrayList
        Dim alstOLEDBQueries_ColNames As New ArrayList
        Try
            If objcon.Open Then
                objcmd = New OleDbCommand
                ' For years up to 2015, FYear is compared with the first four characters of
                ' FromYear and ToYear converted to integers; for later years it is compared with
                ' those characters as left returns them. Example: FYear 2014, with FromYear
                ' starting "2013" and ToYear starting "2014", matches because 2013 ≤ 2014 ≤ 2014.
                If FYear <= 2015 Then
                    alstOLEDBQueries.Add("select * from tbl_FootNotes where " & FYear & " between convert(int,left(FromYear,4)) and convert(int,left(ToYear,4))")
                    alstOLEDBQueries_ColNames.Add("tbl_FootNotes")
                Else
                    alstOLEDBQueries.Add("select * from tbl_FootNotes where " & FYear & " between (left(FromYear,4)) and (left(ToYear,4))")
                    alstOLEDBQueries_ColNames.Add("tbl_FootNotes")
                End If

                objcmd.CommandType = CommandType.Text
                ' Queries and table names go in as two parallel lists, with the name at each index
                ' belonging to the query at the same index.
                objDS = objcon.GetDataSet(objcmd, alstOLEDBQueries, alstOLEDBQueries_ColNames)
            End If

        Catch ex As Exception

        Finally
            objcon.Close()
            objcmd = Nothing
            objcon = Nothing
        End Try
        Return objDS
    End Function
    '*************************************************************************************************
    'Method/Function Name   :-GetData_comparion
    'Written On             :-03 Dec 2012
    'Modified On            :-
    'Purpose                :-return data for comparison detail from tbl_footnotes
    '*************************************************************************************************
    Public Function GetData_comparion(ByVal FYear As Integer) As DataSet

        ' Selects tbl_FootNotes rows by TblID. The FYear argument is matched against TblID, not
        ' against the year columns.
        Dim objcon As New ConClass(pCostr)
        Dim objcmd As OleDbCommand
        Dim objDS As New DataSet
        Dim alstOLEDBQueries As New ArrayList
        Dim alstOLEDBQueries_ColNames As New ArrayList
        Try
            If objcon.Open Then
                objcmd = New OleDbCommand
                alstOLEDBQueries.Add(" select * from tbl_FootNotes where TblID= " & FYear)
                alstOLEDBQueries_ColNames.Add("tbl_FootNotes")


                objcmd.CommandType = CommandType.Text
                objDS = objcon.GetDataSet(objcmd, alstOLEDBQueries, alstOLEDBQueries_ColNames)
            End If


        Catch ex As Exception

        Finally
            Dim boolCommit As Boolean
            boolCommit = objcon.Close()
            objcmd = Nothing
            objcon = Nothing
        End Try
        Return objDS

    End Function

End Class
