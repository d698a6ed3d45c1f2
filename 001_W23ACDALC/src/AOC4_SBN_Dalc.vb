' Saves a company's AOC-4 SBN rows and reads them back by year. The constructor asks ConClass for
' an Access connection to the company's own database file and keeps that file name. Insert and
' GetData each open their own ConClass from that name and close it before returning. Insert runs
' every row inside one transaction and reports through the caller's status object. Its Finally
' block commits or rolls back by the last message written, so one failed row undoes the rows
' written before it.
Imports W23ACEntity
Imports BrasatiaException
''' <summary>
''' AOC-4 SBN rows (AOC4_SBN) of one company: an entity with ID 0 is inserted, any other is
''' updated, all in one transaction, as EquityShareBreakup_DALC does.
''' </summary>
Public Class AOC4_SBN_Dalc
    Implements IDisposable
    ''' <summary>
    ''' The company's database file name, DBComp followed by the company id and ".mdb" (id 7 gives
    ''' DBComp &amp; "7.mdb"); each method builds its ConClass from it.
    ''' </summary>
    Dim strConString As String
    ''' <summary>
    ''' Set to the caller's status object at the start of Insert, so the messages written here are
    ''' read by the caller through its own reference.
    ''' </summary>
    Dim errBrasaTiaEx As BrasatiaException.BrasatiaException
    Dim isdisposed As Boolean
    Public Sub New(ByVal CompID As Integer)
        Dim result As Boolean
        result = ConClass.CreateAccessConnection(DBPath, "", DBCompPwd, DBComp + CompID.ToString + ".mdb")
        strConString = DBComp + CompID.ToString + ".mdb"
    End Sub
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' A second call returns at once; the flag is the only state this class releases.
        If isdisposed Then Return
        isdisposed = True
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    Public Function Insert(ByVal alist_AOC4_SBN As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim objCommand As OleDb.OleDbCommand
        Dim objCon As New ConClass(strConString)
        Dim blnSuccess As Boolean = True
        ' BrasatiaException is a class, so this holds the caller's object, not a copy.
        errBrasaTiaEx = webexception
        Try
            If objCon.Open = True Then
                If (objCon.BeginTransaction) Then
                    ' Each row gets a fresh command; the table name is handed to the query builder
                    ' with it.
                    For Each objSBN As AOC4_SBN In alist_AOC4_SBN
                        objCommand = New OleDb.OleDbCommand
                        Dim built As Boolean
                        If (objSBN.ID = 0) Then
                            built = GetInsertQuery(objSBN, objCommand, "AOC4_SBN")
                        Else
                            built = GetUpdateQuery(objSBN, objCommand, "AOC4_SBN")
                        End If
                        ' AndAlso keeps a command that failed to build from being run. A row that
                        ' changes no records counts as a failure, just like a build failure.
                        If built AndAlso objCon.ExecuteNonQuery(objCommand) > 0 Then
                            errBrasaTiaEx.Message = EnumErrorMessage.M4
                        Else
                            errBrasaTiaEx.Message = EnumErrorMessage.M3
                            ' Leaving the loop keeps M3 as the last message, so Finally rolls back
                            ' every row written before this one.
                            Exit For
                        End If
                    Next
                Else : errBrasaTiaEx.Message = EnumErrorMessage.M3
                End If
            Else : errBrasaTiaEx.Message = EnumErrorMessage.M3
            End If
        Catch ex As Exception
            errBrasaTiaEx.Message = EnumErrorMessage.M3
            errBrasaTiaEx.DatabaseError = ex.Message
        Finally
            ' The decision rests on the last message only. An empty list writes none, so it
            ' commits only if the caller's object already held M4; otherwise it rolls back and
            ' returns False.
            If (errBrasaTiaEx.Message = EnumErrorMessage.M4) Then
                objCon.Commit()
            Else : objCon.RollBack() : blnSuccess = False
            End If
            objCon.Close()
            objCon = Nothing
        End Try
        Return blnSuccess
    End Function
    ''' <summary>
    ''' Returns an empty DataSet when the connection does not open or the read throws, so callers
    ''' cannot tell a failure from a year with no rows.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer, ByVal FrmType As String) As DataSet
        Dim objCommand As OleDb.OleDbCommand
        Dim objCon As New ConClass(strConString)
        Dim objDataSet As New DataSet
        Dim List_Query As New ArrayList
        Dim List_TabName As New ArrayList
        Try
            If objCon.Open Then
                objCommand = New OleDb.OleDbCommand
                ' The year is appended as a number, so the WHERE clause compares Fyear with an
                ' integer.
                List_Query.Add("SELECT * FROM AOC4_SBN WHERE Fyear=" & FYear)
                List_TabName.Add("AOC4_SBN")
                objCommand.CommandType = CommandType.Text
                objDataSet = objCon.GetDataSet(objCommand, List_Query, List_TabName)
            End If
        Catch ex As Exception
        Finally
            objCon.Close()
            objCon = Nothing
        End Try
        Return objDataSet
    End Function
End Class
