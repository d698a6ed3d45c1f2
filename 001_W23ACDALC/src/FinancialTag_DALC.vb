Imports W23ACEntity
Imports BrasatiaException
Public Class FinancialTag_DALC
    Implements IDisposable
    ''' <summary>
    ''' Per-company database file name, DBComp &amp; CompID &amp; ".mdb". Every method opens and
    ''' closes its own ConClass on it.
    ''' </summary>
    Dim strConString As String
    ''' <summary>
    ''' Insert sets this from the caller's object. Its Message carries the status that picks commit
    ''' or rollback.
    ''' </summary>
    Dim errBrasaTiaEx As BrasatiaException.BrasatiaException
    Dim isdisposed As Boolean

    Public Sub New(ByVal CompID As Integer)
        ' For company 3 the file name built here is DBComp & "3.mdb".
        ConClass.CreateAccessConnection(DBPath, "", DBCompPwd, DBComp + CompID.ToString + ".mdb")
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
    Public Function Insert(ByVal alist_finTag As ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim objCommand As OleDb.OleDbCommand
        Dim objCon As New ConClass(strConString)
        Dim objFinaTTag As TagData
        Dim blnSuccess As Boolean
        blnSuccess = True
        errBrasaTiaEx = webexception
        Try
            If objCon.Open = True Then
                If (objCon.BeginTransaction) Then
                    ' Tags are processed in list order in one transaction. FlagN1 selects delete
                    ' versus insert or update, and ID then selects insert versus update.
                    For Each objFinaTTag In alist_finTag
                        ' A tag with FlagN1 0 is removed outright from TagData by its ID, rather
                        ' than flagged. If no row has that ID, the whole batch fails.
                        If objFinaTTag.FlagN1 = 0 Then
                            objCommand = New OleDb.OleDbCommand
                            objCommand.CommandType = CommandType.Text
                            objCommand.CommandText = "DELETE From TagData  where  id= " & objFinaTTag.ID
                            If (objCon.ExecuteNonQuery(objCommand)) > 0 Then
                                errBrasaTiaEx.Message = EnumErrorMessage.M4
                                ' Continue For skips the M3 check at the bottom, since a
                                ' successful delete has already set M4.
                                Continue For
                            Else
                                errBrasaTiaEx.Message = EnumErrorMessage.M3
                                Exit For
                            End If
                        Else
                            ' ID 0 means a new tag built by GetInsertQuery; any other ID is
                            ' updated through GetUpdateQuery.
                            If (objFinaTTag.ID = 0) Then
                                objCommand = New OleDb.OleDbCommand
                                If (GetInsertQuery(objFinaTTag, objCommand, DB_FinTag)) Then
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
                            Else
                                objCommand = New OleDb.OleDbCommand
                                ' If GetUpdateQuery returns False, nothing runs and the batch
                                ' fails with M3.
                                If (GetUpdateQuery(objFinaTTag, objCommand, DB_FinTag)) Then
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
                        End If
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
            ' Only a final status of M4 commits. Any zero-row statement or exception rolls back
            ' every delete, insert and update from this call, and Insert returns False.
            If (errBrasaTiaEx.Message = EnumErrorMessage.M4) Then
                Dim blnStatus As Boolean = objCon.Commit()
            Else
                Dim blnStatus As Boolean = objCon.RollBack()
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
            If objCon.Open Then
                objCommand = New OleDb.OleDbCommand
                ' For years up to 34, all rows with a level above FYear - 33 are read, e.g. FYear
                ' 34 gives FIN_TAG_LEVEL > 1. Later years also require FlagN1=1 and paperType HAL
                ' or HA, e.g. FYear 35 gives FIN_TAG_LEVEL > 2.
                If FYear <= 34 Then
                    List_WhereParam.Add(" Where FYear = " + FYear.ToString() + " AND FIN_TAG_LEVEL > " + (FYear - 33).ToString() + "")
                    List_TabName.Add(DB_FinTag)
                Else
                    List_WhereParam.Add(" Where FYear = " + FYear.ToString() + " AND FlagN1=1 AND  paperType in ('HAL','HA' ) AND FIN_TAG_LEVEL > " + (FYear - 33).ToString() + "")
                    List_TabName.Add(DB_FinTag)
                End If
                objCommand.CommandType = CommandType.Text
                ' Exceptions are passed on to the caller after the connection is closed.
                objDataSet = objCon.GetDataSet(objCommand, List_WhereParam, List_TabName)
            End If
        Catch ex As Exception
            Throw
        Finally
            objCon.Close()
            objCommand = Nothing
            objCon = Nothing
        End Try
        Return objDataSet
    End Function

    ''' <summary>
    ''' Runs a single statement with no transaction. The row count is not checked and exceptions are
    ''' swallowed, so the caller gets no signal of the outcome.
    ''' </summary>
    Public Sub DeleteFinanceTagdata(ByVal fyear As Integer, ByVal FinTagType As String)
        Dim objCommand As OleDb.OleDbCommand
        Dim objCon As New ConClass(strConString)
        Try
            If objCon.Open Then
                objCommand = New OleDb.OleDbCommand
                If fyear <= 34 Then
                    ' The level must equal FinTagType and also exceed fyear - 33. For example,
                    ' fyear 30 gives FIN_TAG_LEVEL > -3, which any non-negative level meets.
                    objCommand.CommandText = "delete From TagData Where FIN_TAG_LEVEL = ? and FYear = " + fyear.ToString() + " AND FIN_TAG_LEVEL > " + (fyear - 33).ToString() + ""
                Else
                    objCommand.CommandText = "delete From TagData Where FIN_TAG_LEVEL = ? AND FYear = " + fyear.ToString() + " AND FIN_TAG_LEVEL > " + (fyear - 33).ToString() + ""
                End If
                ' OLE DB binds "?" placeholders by position, not by name. This one value fills the
                ' single "?" in the command text.
                objCommand.Parameters.AddWithValue("?", FinTagType)

                objCommand.CommandType = CommandType.Text
                Dim result As Integer = objCon.ExecuteNonQuery(objCommand)
            End If
        Catch ex As Exception
        Finally
            objCon.Close()
            objCommand = Nothing
            objCon = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Unlike GetData, this applies no level, flag or paper-type filter. It therefore also returns
    ''' rows whose FlagN1 is 0.
    ''' </summary>
    Public Function GetData_Compare(ByVal FYear As Integer) As DataSet
        Dim objCommand As OleDb.OleDbCommand
        Dim objCon As New ConClass(strConString)
        Dim objDataSet As New DataSet
        Dim List_WhereParam As New ArrayList
        Dim List_TabName As New ArrayList
        Try
            If objCon.Open() Then
                objCommand = New OleDb.OleDbCommand
                List_WhereParam.Add(" Where FYear = " + FYear.ToString())
                List_TabName.Add(DB_FinTag)
                objCommand.CommandType = CommandType.Text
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
