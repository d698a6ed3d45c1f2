Imports W23ACEntity
Imports BrasatiaException
Public Class FinancialPostion_Dalc
    Implements IDisposable
    ''' <summary>
    ''' Per-company database file name, DBComp &amp; CompID &amp; ".mdb". Each call builds its own
    ''' ConClass from it and closes it when done.
    ''' </summary>
    Dim strConString As String
    ''' <summary>
    ''' Insert sets this to the caller's object. Its Message decides commit or rollback in Insert's
    ''' Finally block.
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
    Public Function Insert(ByVal alist_FinPostion As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim objCommand As OleDb.OleDbCommand
        Dim objCon As New ConClass(strConString)
        Dim objFinaPosstion As FinacialPosition
        Dim blnSuccess As Boolean = True
        errBrasaTiaEx = webexception
        Try
            If objCon.Open = True Then
                If (objCon.BeginTransaction) Then
                    ' Positions are written in list order in one transaction. Id 0 goes through
                    ' GetInsertQuery, and any other Id through GetUpdateQuery.
                    For Each objFinaPosstion In alist_FinPostion
                        If (objFinaPosstion.Id = 0) Then
                            objCommand = New OleDb.OleDbCommand
                            If (GetInsertQuery(objFinaPosstion, objCommand, DB_Fin_Position)) Then
                                If (objCon.ExecuteNonQuery(objCommand)) > 0 Then
                                    errBrasaTiaEx.Message = EnumErrorMessage.M4
                                Else : errBrasaTiaEx.Message = EnumErrorMessage.M3
                                End If
                            Else : errBrasaTiaEx.Message = EnumErrorMessage.M3 : Exit For
                            End If
                        Else
                            objCommand = New OleDb.OleDbCommand
                            ' When GetUpdateQuery returns False, the batch fails with M3.
                            If (GetUpdateQuery(objFinaPosstion, objCommand, DB_Fin_Position)) Then
                                If (objCon.ExecuteNonQuery(objCommand)) > 0 Then
                                    errBrasaTiaEx.Message = EnumErrorMessage.M4
                                Else : errBrasaTiaEx.Message = EnumErrorMessage.M3 : Exit For
                                End If
                            Else : errBrasaTiaEx.Message = EnumErrorMessage.M3 : Exit For
                            End If
                        End If
                        ' Stops the batch at the first failed statement so no later writes run
                        ' before the rollback.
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
            ' Commits only when the final status is M4. Any failure or exception rolls back all
            ' writes from this call and returns False. With an empty list, the outcome follows the
            ' Message the caller supplied.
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
    Public Function GetData(ByVal FYear As Integer) As DataSet
        Dim objCommand As OleDb.OleDbCommand
        Dim objCon As New ConClass(strConString)
        Dim objDataSet As New DataSet
        Dim List_WhereParam As New ArrayList
        Dim List_TabName As New ArrayList
        Try
            If (objCon.Open) Then
                objCommand = New OleDb.OleDbCommand
                ' Unlike the other readers, this one applies no flag or form-type filter, so every
                ' position row for the year is returned.
                List_WhereParam.Add(" WHERE FYear = " + FYear.ToString())
                List_TabName.Add(DB_Fin_Position)
                objCommand.CommandType = CommandType.Text
                objDataSet = objCon.GetDataSet(objCommand, List_WhereParam, List_TabName)
            End If
        Catch ex As Exception
        Finally
            ' Exceptions are swallowed, so a failure yields the empty DataSet created above.
            objCon.Close()
            objCommand = Nothing
            objCon = Nothing
        End Try
        Return objDataSet
    End Function
End Class
