Imports W23ACEntity
Imports BrasatiaException
Public Class EquityShareBreakup_DALC
    Implements IDisposable
    ''' <summary>
    ''' Holds only the per-company database file name, DBComp followed by the company ID and ".mdb".
    ''' Each method builds its own ConClass from this name and closes it before returning, so no
    ''' connection outlives a call.
    ''' </summary>
    Dim strConString As String
    ''' <summary>
    ''' Insert sets this to the caller's exception object. Its Message is both the status reported
    ''' back and the value the Finally block tests to choose commit or rollback.
    ''' </summary>
    Dim errBrasaTiaEx As BrasatiaException.BrasatiaException
    Dim isdisposed As Boolean
    Public Sub New(ByVal CompID As Integer)
        Dim result As Boolean
        ' For company 7 the file name passed here, and kept below, is DBComp & "7.mdb", alongside
        ' DBPath and DBCompPwd.
        result = ConClass.CreateAccessConnection(DBPath, "", DBCompPwd, DBComp + CompID.ToString + ".mdb")
        strConString = DBComp + CompID.ToString + ".mdb"
    End Sub
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If isdisposed Then Return
        Try
            If disposing Then

            End If
        Finally
            isdisposed = True
        End Try
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    Public Function Insert(ByVal alist_Equity As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim objCommand As OleDb.OleDbCommand
        Dim objCon As New ConClass(strConString)
        Dim objEquity As EquityShareBreakup
        Dim blnSuccess As Boolean = True
        Try
            errBrasaTiaEx = webexception
            If objCon.Open = True Then
                If (objCon.BeginTransaction) Then
                    ' An entity with ID 0 is built by GetInsertQuery, and any other ID by
                    ' GetUpdateQuery. All statements run in the one transaction opened above.
                    For Each objEquity In alist_Equity
                        If (objEquity.ID = 0) Then
                            objCommand = New OleDb.OleDbCommand
                            If (GetInsertQuery(objEquity, objCommand, DB_EquityShare)) Then
                                If (objCon.ExecuteNonQuery(objCommand)) > 0 Then
                                    errBrasaTiaEx.Message = EnumErrorMessage.M4
                                Else : errBrasaTiaEx.Message = EnumErrorMessage.M3
                                End If
                            Else : errBrasaTiaEx.Message = EnumErrorMessage.M3 : Exit For
                            End If
                        Else
                            objCommand = New OleDb.OleDbCommand
                            ' When GetUpdateQuery returns False the batch fails with M3.
                            If (GetUpdateQuery(objEquity, objCommand, DB_EquityShare)) Then
                                If (objCon.ExecuteNonQuery(objCommand)) > 0 Then
                                    errBrasaTiaEx.Message = EnumErrorMessage.M4
                                Else : errBrasaTiaEx.Message = EnumErrorMessage.M3 : Exit For
                                End If
                            Else : errBrasaTiaEx.Message = EnumErrorMessage.M3 : Exit For
                            End If
                        End If
                        ' A zero-row insert sets M3 without leaving the loop, so this check stops
                        ' the batch at the first failed statement.
                        If (errBrasaTiaEx.Message = EnumErrorMessage.M3) Then : Exit For
                        End If
                    Next
                Else : errBrasaTiaEx.Message = EnumErrorMessage.M3
                End If
            Else : errBrasaTiaEx.Message = EnumErrorMessage.M3
            End If
        Catch ex As Exception
            errBrasaTiaEx.Message = EnumErrorMessage.M3
        Finally
            ' Commit happens only if the last status written is M4. An exception or a zero-row
            ' statement rolls back the whole batch and makes Insert return False. With an empty
            ' list, the decision rests on the Message the caller's object already held.
            If (errBrasaTiaEx.Message = EnumErrorMessage.M4) Then
                objCon.Commit()
            Else : objCon.RollBack() : blnSuccess = False
            End If
            objCon.Close()
            objCon = Nothing
        End Try
        Return blnSuccess
    End Function
    Public Function GetData(ByVal FYear As Integer, ByVal _frmtype As String) As DataSet
        Dim objCommand As OleDb.OleDbCommand
        Dim objCon As New ConClass(strConString)
        Dim objDataSet As New DataSet
        Dim List_WhereParam As New ArrayList
        Dim List_TabName As New ArrayList
        Try
            If objCon.Open Then
                objCommand = New OleDb.OleDbCommand
                ' Single quotes in the form type are doubled before it goes into the literal.
                List_WhereParam.Add("SELECT * FROM " & DB_EquityShare & " Where FYear = " + FYear.ToString() + " And FrmType='" & Replace(_frmtype, "'", "''") & "'")
                ' The screen reads the rows as table Equity.
                List_TabName.Add("Equity")
                objCommand.CommandType = CommandType.Text
                ' Exceptions are swallowed, so on failure the caller gets the empty DataSet
                ' created above.
                objDataSet = objCon.GetDataSet(objCommand, List_WhereParam, List_TabName)
            End If
        Catch ex As Exception

        Finally
            objCon.Close()
            objCommand = Nothing
            objCon = Nothing
        End Try
        Return objDataSet
    End Function
End Class
