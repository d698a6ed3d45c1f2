Imports W23ACEntity
Imports BrasatiaException
Imports System.Data.OleDb
Imports Brasatia.Web

''' <summary>
''' Handles the Form 17 header table tbl_Form17_2 and its detail rows in tbl_Form17, which point to
''' their header through FlagN1. Each method opens and closes its own ConClass.
''' </summary>
Public Class Form17_DALC
    Implements IDisposable

#Region "Global Member Variables"
    ''' <summary>
    ''' Company database file name built in the constructor. Every method creates its ConClass from
    ''' it.
    ''' </summary>
    Private pCostr As String
    ''' <summary>
    ''' Set to the caller's exception object by Insert and deleteRec. Its Message decides commit or
    ''' rollback.
    ''' </summary>
    Private objEx As BrasatiaException.BrasatiaException
    Private disposedFlag As Boolean
#End Region

#Region " Constructor "
    ''' <summary>
    ''' Registers the company database through CreateAccessConnection, then keeps its file name:
    ''' DBComp plus the company number plus .mdb.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        Dim accCon As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBBaseName, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp + CompID.ToString + ".mdb")
        pCostr = DatabaseSetup.DBComp + CompID.ToString + ".mdb"
    End Sub
    ''' <summary>
    ''' No connection is held in a field, so disposing only marks the instance as disposed.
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

    '*************************************************************************************************
    'Method/Function Name   :-Insert
    'Written On             :-03 Dec 2012
    'Modified On            :-
    'Purpose                :-Save/Update Form 17 table data
    '*************************************************************************************************
    Public Function Insert(ByVal alist_Form17 As ArrayList, ByVal alist_Form17_2 As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Integer
        ' Saves one header and its detail rows in one transaction. The header is the first item of
        ' alist_Form17_2, and its ID chooses insert or update. The resulting ID is stamped into
        ' FlagN1 of each Form17 before that row is saved. Returns that header ID, or 0 when the
        ' header step did not yield one or a new header was rolled back.
        Dim objConClass As New ConClass(pCostr)
        Dim objCmd As OleDbCommand
        Dim objForm17 As Form17
        Dim objForm17_2 As Form17_2
        Dim blnIsEmployeeExist As Boolean = False
        Dim ID As Integer
        Try

            objEx = webexception
            If objConClass.Open Then

                With objConClass
                    If .BeginTransaction Then
                        objEx = webexception

                        Dim iTempCounter As Integer
                        Dim enum_Form17 As IEnumerator = alist_Form17.GetEnumerator
                        iTempCounter = 0
                        ' Only the first item of alist_Form17_2 is used. An empty list throws
                        ' here, which the Catch turns into "Failure" and a rollback.
                        objForm17_2 = CType(alist_Form17_2.Item(0), Form17_2)
                        If objForm17_2.ID = 0 Then
                            objCmd = New OleDbCommand
                            If DatabaseSetup.GetInsertQuery(objForm17_2, objCmd, "tbl_Form17_2") Then
                                If .ExecuteNonQuery(objCmd) > 0 Then
                                    ' Reads back the ID of the header just inserted, through the
                                    ' same ConClass and inside the open transaction. It must run
                                    ' before any detail row is saved, because each detail needs
                                    ' this value in FlagN1.
                                    ID = DatabaseSetup.GetNewInsertedID(objConClass, "tbl_Form17_2")
                                    If ID > 0 Then
                                        ' Detail rows follow the header rule: ID 0 is inserted,
                                        ' any other ID is updated, and the first failure ends the
                                        ' loop.
                                        Do While enum_Form17.MoveNext

                                            objForm17 = CType(enum_Form17.Current, Form17)

                                            If objForm17.ID = 0 Then
                                                objCmd = New OleDbCommand
                                                ' FlagN1 ties the detail row to its header.
                                                ' GetDataForm17 and deleteRec select detail rows by
                                                ' this column.
                                                objForm17.FlagN1 = ID
                                                If DatabaseSetup.GetInsertQuery(objForm17, objCmd, "tbl_Form17") Then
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
                                                objForm17.FlagN1 = ID
                                                If DatabaseSetup.GetUpdateQuery(objForm17, objCmd, "tbl_Form17") Then
                                                    If .ExecuteNonQuery(objCmd) > 0 Then
                                                        objEx.Message = "success"

                                                    Else
                                                        objEx.Message = "Failure"
                                                    End If
                                                Else
                                                    objEx.Message = "Failure"
                                                End If

                                            End If
                                            ' Ends the loop on any failure from the branches
                                            ' above, including a zero-row insert or update that
                                            ' set "Failure" without leaving the loop.
                                            If objEx.Message = "Failure" Then
                                                Exit Do
                                            End If
                                        Loop
                                    End If
                                Else
                                    objEx.Message = "Failure"

                                End If
                            Else
                                objEx.Message = "Failure"

                            End If
                        Else ' Update record
                            ' For an existing header, the header is updated first. Its own ID then
                            ' becomes FlagN1 for the detail rows, so new details join the stored
                            ' header.
                            objCmd = New OleDbCommand
                            If DatabaseSetup.GetUpdateQuery(objForm17_2, objCmd, "tbl_Form17_2") Then
                                If .ExecuteNonQuery(objCmd) > 0 Then
                                    ID = objForm17_2.ID
                                    If ID > 0 Then

                                        'insert values in tbl_Form17
                                        Do While enum_Form17.MoveNext

                                            objForm17 = CType(enum_Form17.Current, Form17)

                                            If objForm17.ID = 0 Then
                                                objCmd = New OleDbCommand
                                                objForm17.FlagN1 = ID
                                                If DatabaseSetup.GetInsertQuery(objForm17, objCmd, "tbl_Form17") Then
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
                                                objForm17.FlagN1 = ID
                                                If DatabaseSetup.GetUpdateQuery(objForm17, objCmd, "tbl_Form17") Then
                                                    If .ExecuteNonQuery(objCmd) > 0 Then
                                                        objEx.Message = "success"

                                                    Else
                                                        objEx.Message = "Failure"
                                                    End If
                                                Else
                                                    objEx.Message = "Failure"
                                                End If

                                            End If
                                            If objEx.Message = "Failure" Then
                                                Exit Do
                                            End If
                                        Loop
                                    End If
                                Else
                                    objEx.Message = "Failure"

                                End If
                            Else
                                objEx.Message = "Failure"

                            End If

                        End If
                    Else
                        ' BeginTransaction returned False, so nothing was written and Finally
                        ' takes the rollback branch.
                        objEx.Message = "Failure"


                    End If
                End With
            End If
        Catch ex As Exception
            ' Any exception, such as a list item that is not a Form17, fails the whole save and
            ' rolls back header and details together.
            objEx.Message = "Failure"
        Finally
            ' Because commit happens only on "success", the header insert or update is undone
            ' whenever any detail fails, so no header is left with only some of its details.
            If objEx.Message = "success" Then
                Dim boolCommit As Boolean
                boolCommit = objConClass.Commit
            Else
                Dim boolRollBack As Boolean
                boolRollBack = objConClass.RollBack
                blnIsEmployeeExist = False
                If objForm17_2 IsNot Nothing AndAlso objForm17_2.ID = 0 Then ID = 0
            End If
            Dim bln As Boolean
            ' Close runs after the commit or rollback on every path.
            bln = objConClass.Close
            objConClass = Nothing
        End Try
        Return ID
    End Function
    '*************************************************************************************************
    'Method/Function Name   :-deleteRec
    'Written On             :-03 Dec 2012
    'Modified On            :-
    'Purpose                :-delete records 
    '*************************************************************************************************

    Public Function deleteRec(ByVal Id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        ' Removes a header by ID and the detail rows whose FlagN1 equals that ID, both inside one
        ' transaction, so a rollback restores both.
        Dim objcon As New ConClass(pCostr)
        Dim objcmd As OleDbCommand
        Dim boolFlag As Boolean = False
        Try
            ' Assigned before Open so that Finally can read the caller's Message on every path.
            objEx = webexception
            If objcon.Open Then
                If objcon.BeginTransaction Then
                    objcmd = New OleDbCommand
                    objcmd.CommandType = CommandType.Text
                    ' The header is deleted first. When it matches no row, the detail delete does
                    ' not run and the Message is set to "Failure".
                    objcmd.CommandText = "DELETE FROM tbl_Form17_2 WHERE ID =" & Id
                    If objcon.ExecuteNonQuery(objcmd) > 0 Then

                        ' The same command object is reused with new text for the detail delete,
                        ' inside the same transaction.
                        objcmd.CommandType = CommandType.Text
                        objcmd.CommandText = "DELETE FROM tbl_Form17 WHERE FlagN1 =" & Id
                        If objcon.ExecuteNonQuery(objcmd) >= 0 Then
                            objEx.Message = "success"
                        End If
                    Else

                        objEx.Message = "Failure"
                    End If
                End If
            End If

        Catch ex As Exception
            objEx.Message = "Failure"
        Finally
            ' Commit happens only when the Message reads "success"; any other value rolls back
            ' both deletes.
            If objEx.Message = "success" Then
                boolFlag = objcon.Commit()
            Else
                boolFlag = False
                objcon.RollBack()
            End If
            objcon.Close()
            objcmd = Nothing
            objcon = Nothing
        End Try
        Return boolFlag
    End Function
    '*************************************************************************************************
    'Method/Function Name   :-GetData
    'Written On             :-03 Dec 2012
    'Modified On            :-
    'Purpose                :-get Form17 ID based on FromYear
    '*************************************************************************************************
    Public Function GetData(ByVal FYear As Integer) As DataSet

        ' Returns the ID and title of each header whose period covers FYear, using the last four
        ' characters of FromYear and ToYear as integers. Example: FromYear ending "2012", ToYear
        ' ending "2013" and FYear 2013 give 2012 ≤ 2013 ≤ 2013, so the row is returned.
        Dim objcon As New ConClass(pCostr)
        Dim objcmd As OleDbCommand
        Dim objDS As New DataSet

        Dim alstOLEDBQueries As New ArrayList
        Dim alstOLEDBQueries_ColNames As New ArrayList
        Try
            If objcon.Open Then
                objcmd = New OleDbCommand

                alstOLEDBQueries.Add("select ID,Frm17_title from tbl_Form17_2 where " & FYear & " between convert(int,right(FromYear,4)) and convert(int,right(ToYear,4)) ")
                alstOLEDBQueries_ColNames.Add("tbl_Form17_2")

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
    '*************************************************************************************************
    'Method/Function Name   :-CheckRecordExist
    'Written On             :-03 Dec 2012
    'Modified On            :-
    'Purpose                :-check record exist or not based on FromYear
    '*************************************************************************************************
    Public Function CheckRecordExist(ByVal FYear As Integer) As Boolean

        ' Uses the same period test as GetData but counts the matching headers, returning True
        ' when the count is above zero. A failed Open or any exception leaves the result False.
        Dim objcon As New ConClass(pCostr)
        Dim objcmd As OleDbCommand
        Dim blnFlg As Boolean = False
        Try
            If objcon.Open Then
                objcmd = New OleDbCommand
                objcmd.CommandText = "SELECT COUNT(*) FROM tbl_Form17_2 where " & FYear & " between convert(int,right(FromYear,4)) and convert(int,right(ToYear,4)) "
                ' A count of 1 or more sets the flag. A count of zero leaves it False.
                If (objcon.ExecuteScalar(objcmd) > 0) Then
                    blnFlg = True
                End If
            End If
        Catch ex As Exception
        Finally
            objcon.Close()
            objcmd = Nothing
            objcon = Nothing
        End Try
        Return blnFlg
    End Function
    '*************************************************************************************************
    'Method/Function Name   :-GetDataForm17
    'Written On             :-08 Dec 2012
    'Modified On            :-
    'Purpose                :-get Form17 data based on the Form17_2 ID
    '*************************************************************************************************

    Public Function GetDataForm17(ByVal _frmType As String, ByVal ID_tbl2 As Integer) As DataSet
        ' Returns all detail rows linked to header ID_tbl2 through FlagN1. _frmType does not enter
        ' the query.
        Dim objcon As New ConClass(pCostr)
        Dim objcmd As OleDbCommand
        Dim objDS As New DataSet

        Dim alstOLEDBQueries As New ArrayList
        Dim alstOLEDBQueries_ColNames As New ArrayList
        Try
            If objcon.Open Then
                objcmd = New OleDbCommand

                alstOLEDBQueries.Add("select * from tbl_Form17 where FlagN1=" & ID_tbl2)
                alstOLEDBQueries_ColNames.Add("tbl_Form17")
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

    '*************************************************************************************************
    'Method/Function Name   :-GetData_FormCHG4_Gen
    'Written On             :-14 Nov 2012
    'Modified On            :-
    'Purpose                :-Get Form7ID,Num1,Num2,Num3,Num4,Num5,Num6 for Comparison Report from tbl_FormCHG4_Gen
    '*************************************************************************************************
    Public Function GetData_FormCHG4_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer) As DataSet

        ' Fills one DataSet from several entries, each query string paired with the table name at
        ' the same index, ending with the detail rows of header ID_tbl2. FYear does not enter any
        ' query.
        Dim objcon As New ConClass(pCostr)
        Dim objcmd As OleDbCommand
        Dim objDS As New DataSet

        Dim alstOLEDBQueries As New ArrayList
        Dim alstOLEDBQueries_ColNames As New ArrayList
        Try
            If objcon.Open Then
                objcmd = New OleDbCommand
                ' The chosen form's saved rows under the names the XML writer reads (view Form17_CHG4).
                objcmd.Parameters.Add(New OleDbParameter("ID", ID_tbl2))
                alstOLEDBQueries.Add("select * from Form17_CHG4 where Com_ID = ?")
                alstOLEDBQueries_ColNames.Add("Form17_CHG4")

                ' Table and column-set names come from shared ConClass members, so these queries
                ' follow whatever names ConClass holds.
                alstOLEDBQueries.Add("select FormID from " & ConClass.Form7TblName)
                alstOLEDBQueries_ColNames.Add(ConClass.Form7TabColName)


                ' This string carries only a column list and is paired with an empty name. The
                ' next string supplies FromYear, ToYear, the FROM clause and the Where id=0
                ' filter, so the two read as one SELECT split across two entries.
                alstOLEDBQueries.Add("Select Num1,Num2,Num3,Num4,Num5,Num6")
                alstOLEDBQueries_ColNames.Add("")


                alstOLEDBQueries.Add("FromYear,ToYear from " & ConClass.Form7TblNameCHG4 & " Where id=0 ")
                alstOLEDBQueries_ColNames.Add(ConClass.Form7TabColNameCHG4)


                ' Detail rows of the chosen header, using the same query that GetDataForm17 runs.
                alstOLEDBQueries.Add("select * from tbl_Form17 where FlagN1=" & ID_tbl2)
                alstOLEDBQueries_ColNames.Add("tbl_Form17")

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

    Public Function GetDataDirector() As DataSet

        ' Returns only the Name column of every Directormast row. An empty DataSet comes back if
        ' Open fails or the query throws.
        Dim objcon As New ConClass(pCostr)
        Dim objcmd As OleDbCommand
        Dim objDS As New DataSet


        Dim alstOLEDBQueries As New ArrayList
        Dim alstOLEDBQueries_ColNames As New ArrayList

        Try
            If objcon.Open Then
                objcmd = New OleDbCommand

                alstOLEDBQueries.Add("select Name from Directormast")
                alstOLEDBQueries_ColNames.Add("Directormast")

                objcmd.CommandType = CommandType.Text
                objDS = objcon.GetDataSet(objcmd, alstOLEDBQueries, alstOLEDBQueries_ColNames)
            End If

        Catch ex As Exception
        Finally
            Dim blnCommit As Boolean
            blnCommit = objcon.Close
            objcmd = Nothing
            objcon = Nothing
        End Try
        Return objDS
    End Function

End Class
