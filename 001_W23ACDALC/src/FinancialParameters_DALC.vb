Imports W23ACEntity
Imports BrasatiaException

Public Class FinancialParameters_DALC
    Implements IDisposable
    ''' <summary>
    ''' Per-company database file name, for example DBComp &amp; "12.mdb" for company 12. Every
    ''' method opens a fresh ConClass on it and closes it in its Finally block.
    ''' </summary>
    Dim strConString As String
    ''' <summary>
    ''' Insert sets this from the caller's object. Its Message carries the per-statement status that
    ''' decides whether the batch is committed.
    ''' </summary>
    Dim errBrasaTiaEx As BrasatiaException.BrasatiaException
    Dim isdisposed As Boolean
    Public Sub New(ByVal CompID As Integer)
        Dim result As Boolean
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
    Public Function Insert(ByVal alist_FinParameter As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim objCommand As OleDb.OleDbCommand
        Dim objCon As New ConClass(strConString)
        Dim objFinaparameter As FinancialParameters
        Dim blnSuccess As Boolean = True
        Try
            errBrasaTiaEx = webexception
            If (objCon.Open) Then
                If (objCon.BeginTransaction()) Then
                    ' Entities are written in list order inside one transaction. ID 0 means
                    ' insert, and any other ID means update of that row.
                    For Each objFinaparameter In alist_FinParameter
                        ' A saved parameter is a live one (FlagN1 1) until deleteGetData clears it.
                        objFinaparameter.FlagN1 = 1
                        If (objFinaparameter.ID = 0) Then
                            objCommand = New OleDb.OleDbCommand
                            If (GetInsertQuery(objFinaparameter, objCommand, DB_FinParams)) Then
                                If (objCon.ExecuteNonQuery(objCommand)) > 0 Then
                                    errBrasaTiaEx.Message = EnumErrorMessage.M4
                                Else

                                    ' A zero-row insert does not leave the loop here; the check
                                    ' after the If block does that.
                                    errBrasaTiaEx.Message = EnumErrorMessage.M3
                                End If
                            Else

                                errBrasaTiaEx.Message = EnumErrorMessage.M3
                                Exit For
                            End If
                        Else
                            objCommand = New OleDb.OleDbCommand
                            ' If GetUpdateQuery returns False, nothing runs for this item and
                            ' the batch fails with M3.
                            If (GetUpdateQuery(objFinaparameter, objCommand, DB_FinParams)) Then
                                If (objCon.ExecuteNonQuery(objCommand)) > 0 Then
                                    errBrasaTiaEx.Message = EnumErrorMessage.M4
                                Else
                                    errBrasaTiaEx.Message = EnumErrorMessage.M3
                                    Exit For
                                End If
                            Else
                                errBrasaTiaEx.Message = EnumErrorMessage.M3
                                Exit For
                            End If
                        End If
                        ' The first failed statement ends the loop with Message at M3, which
                        ' forces the rollback below.
                        If (errBrasaTiaEx.Message = EnumErrorMessage.M3) Then : Exit For : End If
                    Next
                Else
                    errBrasaTiaEx.Message = EnumErrorMessage.M3
                End If
            Else
                errBrasaTiaEx.Message = EnumErrorMessage.M3
            End If
        Catch ex As Exception
            errBrasaTiaEx.Message = EnumErrorMessage.M3
        Finally
            ' Only a final status of M4 commits. Otherwise every write made in this call is undone
            ' and Insert returns False. An empty list leaves the decision to the Message the
            ' caller passed in.
            If (errBrasaTiaEx.Message = EnumErrorMessage.M4) Then
                objCon.Commit()
            Else
                objCon.RollBack()
                blnSuccess = False
            End If
            objCon.Close()
            objCon = Nothing
        End Try
        Return blnSuccess
    End Function
    Public Function GetData(ByVal FrmType As String, ByVal FYear As Integer) As DataSet
        Dim objCommand As OleDb.OleDbCommand
        Dim objCon As New ConClass(strConString)
        Dim objDataSet As New DataSet
        Dim List_WhereParam As New ArrayList
        Dim List_TabName As New ArrayList
        Try
            If objCon.Open Then
                objCommand = New OleDb.OleDbCommand
                ' The filter and table lists are matched by index, so each Add to one list must be
                ' paired with an Add to the other in the same order. Quotes in the trimmed form
                ' type are doubled.
                ' The screens read the form type's parameters as table data.
                List_WhereParam.Add("SELECT * FROM " & DB_FinParams & " Where FYear = " + FYear.ToString() + " and FlagC2='" & FrmType.Trim().Replace("'", "''") & "'" & " AND flagn1=1")
                List_TabName.Add("data")
                List_WhereParam.Add(" Where FYear = " + FYear.ToString() + " and SupplementType='" & FrmType.Trim().Replace("'", "''") & "'" & " AND flagn1=1")
                List_TabName.Add(DB_SpntReference)
                ' Tag rows are filtered by year and flag only, not by form type.
                List_WhereParam.Add(" Where FYear = " + FYear.ToString() + " AND flagn1=1")
                List_TabName.Add(DB_FinTag)
                ' The year's parameters of every form type, which the Excel sheet's checks read.
                List_WhereParam.Add("SELECT * FROM " & DB_FinParams & " Where FYear = ? AND flagn1=1")
                List_TabName.Add("SpecifyBreif")
                objCommand.Parameters.AddWithValue("@FYear", FYear)
                objCommand.CommandType = CommandType.Text
                ' One GetDataSet call fills all the paired tables. If anything throws, the empty
                ' DataSet created above is returned.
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
    ''' <summary>
    ''' Soft-deletes the parameters for a year and form type by setting FlagN1 to 0. As a result,
    ''' GetData, which reads only flagn1=1, stops returning those rows.
    ''' </summary>
    Public Function deleteGetData(ByVal FrmType As String, ByVal FYear As Integer) As Boolean
        Dim objCommand As OleDb.OleDbCommand
        Dim blnSucess As Boolean = False
        Dim objCon As New ConClass(strConString)

        Try
            If objCon.Open Then
                If objCon.BeginTransaction Then
                    objCommand = New OleDb.OleDbCommand
                    objCommand.CommandType = CommandType.Text
                    ' The extra flagn1=1 condition means rows already cleared are not counted
                    ' again.
                    objCommand.CommandText = "UPDATE " + DB_FinParams + " SET FlagN1=0 " + " WHERE FYear = " + FYear.ToString() + " AND FlagC2 = '" & FrmType.Trim().Replace("'", "''") & "'" & " AND flagn1=1"

                    ' Zero rows changed counts as failure. A second call for the same year and
                    ' type therefore returns False and rolls back.
                    If objCon.ExecuteNonQuery(objCommand) > 0 Then
                        blnSucess = True
                    Else
                        blnSucess = False
                    End If
                End If
            End If
        Catch ex As Exception
            blnSucess = False
        Finally
            ' Commit only when at least one row was flagged; an exception also ends here with a
            ' rollback.
            If (blnSucess) Then
                objCon.Commit()
            Else
                objCon.RollBack()
            End If
            objCon.Close()
            objCommand = Nothing
            objCon = Nothing
        End Try
        Return blnSucess
    End Function
End Class
