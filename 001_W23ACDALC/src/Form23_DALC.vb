Imports System
Imports System.Data.OleDb
Imports W23ACEntity
Imports W23ACDALC.ConClass
Imports BrasatiaException


''' <summary>
''' Saves a statutory form, with its resolution/agreement and liquidator rows, to one company's
''' Access database and reads them back; the constructor picks the database. Every write method
''' opens its own ConClass on the stored file name, begins a transaction and records its outcome in
''' fs.Message. Its Finally block commits only when that Message reads Success and otherwise rolls
''' back. Child rows point to their parent form through FlagN1, which Insert fills with the parent
''' ID, and both the readers and DeleteRec select children by that column. Removal is a soft delete
''' that sets the Deleted flag. Read methods return a DataSet that ConClass.GetDataSet builds from
''' paired lists of queries and table names; it stays empty when the connection fails or an error is
''' caught.
''' </summary>
Public Class Form23_DALC
    Implements IDisposable
    ''' <summary>
    ''' Holds only the composed file name, DBComp &amp; CompID &amp; DBExt, without DBPath or the
    ''' password. Every method passes it to a new ConClass.
    ''' </summary>
    Dim m_ConString As String

    ''' <summary>
    ''' Outcome holder shared by the write methods. Each one assigns it from the caller's
    ''' webexception argument and sets Message to Success or Fail as it goes. Its Finally block
    ''' decides between commit and rollback on that Message alone.
    ''' </summary>
    Dim fs As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Set by GetDataForm23_ResoAgreement to the Type it was last asked for.
    ''' </summary>
    Dim m_method As String
    ''' <summary>
    ''' Guards Dispose(Boolean) so its body runs at most once per instance.
    ''' </summary>
    Private m_bAlreadyDispose As Boolean = False
    ''' <summary>
    ''' Example: with CompID 7 the file name is DBComp &amp; "7" &amp; DBExt. That name goes to
    ''' CreateAccessConnection together with DBPath, DBName and DBCompPwd, and is also kept in
    ''' m_ConString for every later ConClass.
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)
        Dim bln As Boolean = CreateAccessConnection(DatabaseSetup.DBPath, DatabaseSetup.DBName, DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & DatabaseSetup.DBExt)
        m_ConString = DatabaseSetup.DBComp & CompID & DatabaseSetup.DBExt
    End Sub
    ''' <summary>
    ''' Only marks the object disposed. No connection is kept between calls, because every method
    ''' closes its own ConClass in Finally.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not (Me.m_bAlreadyDispose) Then
            If (disposing) Then
            End If
        End If
        Me.m_bAlreadyDispose = True
    End Sub
    ''' <summary>
    ''' Runs Dispose(True), then tells the garbage collector that no finalizer call is needed.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Saves forms and their children in a single transaction. It returns the form ID after a
    ''' commit, which is the new key for an insert or the incoming ID for an update, and -1 after a
    ''' rollback. Order matters: soft deletes of removed rows run first, then each Form23 is
    ''' inserted or updated, then its resolution/agreement and liquidator rows. Example: a new form
    ''' whose insert yields key 42 gets FlagN1 = 42 on every child and returns 42.
    ''' </summary>
    Public Function Insert(ByVal alist_Form23 As System.Collections.ArrayList, ByVal alist_Form23_ResoAgreement As System.Collections.ArrayList, ByVal alist_Form23_Liquidator As System.Collections.ArrayList, ByRef webexception As BrasatiaException.BrasatiaException _
           , ByVal Data_Form23_ID As Integer, ByVal aList_Reso_DeletedID As System.Collections.ArrayList, ByVal aList_Agreement_DeletedID As System.Collections.ArrayList, ByVal arrList_Liqui_DeletedID As System.Collections.ArrayList) As Integer

        Dim Main_id As Integer
        Dim TmpRet As Integer
        Dim sqlstr As String
        Dim ret As New Boolean
        Dim id As New Integer
        Dim sqlstr_D As String
        Dim sqlstr_D1 As String
        Dim con As New ConClass(m_ConString)
        Dim com As New OleDbCommand
        Dim obj_Form23 As Form23
        Dim obj_Form23_Liqui As Form23_Liquidator
        Dim obj_Form23_ResoAgreement As New Form23_ResoAgreement
        obj_Form23_Liqui = New Form23_Liquidator
        ' sqlstr_D starts as this fixed string and is later overwritten to hold whole delete
        ' statements.
        sqlstr_D = "W23A_Data_Form23_Reso_Agreement_D"
        sqlstr_D1 = "W23A_Data_Form23_Agreement_D"
        Try
            Dim inti As New Integer
            Dim intj As New Integer
            fs = webexception
            ' Nothing is written unless the connection opens and a transaction starts. A failed
            ' BeginTransaction jumps to the label at the end of the If, leaving Message as it was
            ' for Finally to judge.
            If con.Open Then
                If Not con.BeginTransaction Then
                    GoTo OepnConnectionFail
                End If
                ' The child enumerators are created once, before the form loop. The first Form23
                ' entry therefore drains them, and any later entry writes only its own row.
                Dim Enum_Form23 As IEnumerator = alist_Form23.GetEnumerator()
                Dim Enum_Form23_ResoAgreement As IEnumerator = alist_Form23_ResoAgreement.GetEnumerator()
                Dim Enum_Form23_Liquidator As IEnumerator = alist_Form23_Liquidator.GetEnumerator()
                Dim i As Integer = 0
                com = New OleDbCommand

                ' Removed resolution IDs are soft-deleted one at a time on one command object, and
                ' Parameters.Clear keeps exactly one '?' value per run. A null or empty list skips
                ' this step. The affected-row count is not checked, so an ID that matches nothing
                ' does not fail the save.
                If Not aList_Reso_DeletedID Is Nothing Then
                    If aList_Reso_DeletedID.Count > 0 Then
                        For inti = 0 To aList_Reso_DeletedID.Count - 1 Step 1
                            sqlstr = "Update " & Form23_ResoAgreement_TBName & " set " & DeletedSET & " WHERE Deleted <> true and ID = ? And FlagN1 = " & Data_Form23_ID & " and Deleted <> true"
                            com.CommandType = CommandType.Text
                            com.CommandText = sqlstr.ToString
                            com.Parameters.Clear()
                            com.Parameters.AddWithValue("?", aList_Reso_DeletedID.Item(inti))

                            Dim int_cnt2 As Integer = con.ExecuteNonQuery(com)
                        Next
                    End If
                End If
                com = New OleDbCommand

                ' Same per-ID soft delete for removed agreement IDs, again on the
                ' resolution/agreement table, with the statement text rebuilt into sqlstr_D on
                ' each pass.
                If Not aList_Agreement_DeletedID Is Nothing Then
                    If aList_Agreement_DeletedID.Count > 0 Then
                        For inti = 0 To aList_Agreement_DeletedID.Count - 1 Step 1
                            sqlstr_D = "Update " & Form23_ResoAgreement_TBName & " set " & DeletedSET & " WHERE Deleted <> true and ID = ? And FlagN1 = " & Data_Form23_ID & " and Deleted <> true"

                            com.CommandType = CommandType.Text
                            com.CommandText = sqlstr_D.ToString
                            com.Parameters.Clear()
                            com.Parameters.AddWithValue("?", aList_Agreement_DeletedID.Item(inti))

                            Dim int_cnt2 As Integer = con.ExecuteNonQuery(com)
                        Next
                    End If
                End If
                com = New OleDbCommand

                ' Deleted liquidators arrive as a list of ArrayLists, and each inner list holds
                ' IDs. Every inner ID gets its own update, limited to rows whose FlagN1 (the form
                ' they belong to) is Data_Form23_ID, which is concatenated into the text as a
                ' number rather than passed as a parameter.
                If Not arrList_Liqui_DeletedID Is Nothing Then
                    If arrList_Liqui_DeletedID.Count > 0 Then
                        For inti = 0 To arrList_Liqui_DeletedID.Count - 1 Step 1
                            Dim individualArrlist As ArrayList = arrList_Liqui_DeletedID.Item(inti)
                            For intj = 0 To individualArrlist.Count - 1 Step 1
                                ' A fresh command for each ID means the parameter list starts
                                ' empty, so no Clear is needed here.
                                com = New OleDbCommand
                                sqlstr_D = "Update " & Form23_Liquidator_TBName & " set " & DeletedSET & " WHERE Deleted <> true and ID = ? And FlagN1 = " & Data_Form23_ID & ""
                                com.CommandType = CommandType.Text
                                com.CommandText = sqlstr_D.ToString
                                com.Parameters.AddWithValue("?", individualArrlist.Item(intj))

                                Dim int_cnt2 As Integer = con.ExecuteNonQuery(com)
                                com = Nothing

                            Next
                            individualArrlist = Nothing
                        Next
                    End If
                End If

                While Enum_Form23.MoveNext()
                    obj_Form23 = (CType(Enum_Form23.Current, Form23))
                    ' Main_id starts as the incoming ID, so an update returns it unchanged; the
                    ' insert branch replaces it with the new key.
                    Main_id = obj_Form23.ID
                    If obj_Form23.ID = 0 Then
                        com = New OleDbCommand
                        If DatabaseSetup.GetInsertQuery(obj_Form23, com, Form23_TBName) Then
                            Dim int_cnt As Integer = con.ExecuteNonQuery(com)
                            If int_cnt > 0 Then
                                ' Called on this connection right after the parent insert and
                                ' before any child insert, because the children need the new
                                ' parent key for FlagN1.
                                id = DatabaseSetup.GetNewInsertedID(con, Form23_TBName)
                                Main_id = id
                                While Enum_Form23_ResoAgreement.MoveNext()
                                    obj_Form23_ResoAgreement = (CType(Enum_Form23_ResoAgreement.Current, Form23_ResoAgreement))
                                    ' FlagN1 is the link back to the parent row;
                                    ' GetDataForm23_Liquidator and DeleteRec select children by
                                    ' it.
                                    obj_Form23_ResoAgreement.FlagN1 = CInt(id)
                                    com = New OleDbCommand
                                    If DatabaseSetup.GetInsertQuery(obj_Form23_ResoAgreement, com, Form23_ResoAgreement_TBName) Then
                                        Dim int_cnt1 As Integer = con.ExecuteNonQuery(com)
                                        If int_cnt1 > 0 Then
                                            ' In this branch a failed child write sets Fail but
                                            ' does not leave the loop, and the Success set after
                                            ' both loops replaces it.
                                            fs.Message = "Success"
                                        Else
                                            fs.Message = "Fail"
                                        End If
                                    Else
                                        fs.Message = "Fail"
                                    End If
                                End While
                                While Enum_Form23_Liquidator.MoveNext()
                                    obj_Form23_Liqui = (CType(Enum_Form23_Liquidator.Current, Form23_Liquidator))
                                    obj_Form23_Liqui.FlagN1 = CInt(id)
                                    com = New OleDbCommand
                                    If DatabaseSetup.GetInsertQuery(obj_Form23_Liqui, com, Form23_Liquidator_TBName) Then
                                        Dim int_cnt1 As Integer = con.ExecuteNonQuery(com)
                                        If int_cnt1 > 0 Then
                                            fs.Message = "Success"
                                        Else
                                            fs.Message = "Fail"
                                        End If
                                    Else
                                        fs.Message = "Fail"
                                    End If
                                End While
                                ' Set after both child loops whatever their messages were, so the
                                ' commit depends on the parent insert having affected a row.
                                fs.Message = "Success"
                            Else
                                fs.Message = "Fail"
                            End If
                        Else
                            fs.Message = "Fail"
                        End If
                    Else
                        com = New OleDbCommand
                        ' Existing form: its row is updated first, and the children are touched
                        ' only if that update hit a row. Zero rows sets Fail and jumps straight to
                        ' the rollback.
                        If DatabaseSetup.GetUpdateQuery(obj_Form23, com, Form23_TBName) Then
                            Dim int_cnt1 As Integer = con.ExecuteNonQuery(com)
                            If int_cnt1 > 0 Then
                                While Enum_Form23_ResoAgreement.MoveNext()
                                    obj_Form23_ResoAgreement = (CType(Enum_Form23_ResoAgreement.Current, Form23_ResoAgreement))
                                    obj_Form23_ResoAgreement.FlagN1 = obj_Form23.ID

                                    ' ID 0 marks a new child row; any other ID is an existing row
                                    ' to update.
                                    If obj_Form23_ResoAgreement.ID = 0 Then
                                        com = New OleDbCommand
                                        If DatabaseSetup.GetInsertQuery(obj_Form23_ResoAgreement, com, Form23_ResoAgreement_TBName) Then
                                            Dim int_cnt2 As Integer = con.ExecuteNonQuery(com)
                                            If int_cnt2 > 0 Then
                                                fs.Message = "Success"
                                            Else
                                                fs.Message = "Fail"
                                            End If
                                        Else
                                            fs.Message = "Fail"
                                        End If
                                    Else
                                        com = New OleDbCommand
                                        If DatabaseSetup.GetUpdateQuery(obj_Form23_ResoAgreement, com, Form23_ResoAgreement_TBName) Then
                                            Dim int_cnt2 As Integer = con.ExecuteNonQuery(com)
                                            If int_cnt2 > 0 Then
                                                fs.Message = "Success"
                                            Else
                                                fs.Message = "Fail"
                                                ' An update that hits no row stops the resolution
                                                ' loop at once, and the liquidator loop still runs
                                                ' next.
                                                Exit While
                                            End If
                                        Else
                                            fs.Message = "Fail"
                                        End If
                                    End If
                                End While
                                While Enum_Form23_Liquidator.MoveNext()
                                    obj_Form23_Liqui = (CType(Enum_Form23_Liquidator.Current, Form23_Liquidator))
                                    ' FlagN2 receives the ID of the last resolution/agreement
                                    ' object reached by the loop above. If that list was empty, it
                                    ' gets the ID of the object created at the top of the method.
                                    obj_Form23_Liqui.FlagN1 = obj_Form23.ID
                                    obj_Form23_Liqui.FlagN2 = obj_Form23_ResoAgreement.ID
                                    If obj_Form23_Liqui.ID = 0 Then
                                        com = New OleDbCommand
                                        If DatabaseSetup.GetInsertQuery(obj_Form23_Liqui, com, Form23_Liquidator_TBName) Then
                                            Dim int_cnt2 As Integer = con.ExecuteNonQuery(com)
                                            If int_cnt2 > 0 Then
                                                fs.Message = "Success"
                                            Else
                                                fs.Message = "Fail"
                                            End If
                                        Else
                                            fs.Message = "Fail"
                                        End If
                                    Else
                                        com = New OleDbCommand
                                        If DatabaseSetup.GetUpdateQuery(obj_Form23_Liqui, com, Form23_Liquidator_TBName) Then
                                            Dim int_cnt2 As Integer = con.ExecuteNonQuery(com)
                                            If int_cnt2 > 0 Then
                                                fs.Message = "Success"
                                            Else
                                                fs.Message = "Fail"
                                            End If
                                        Else
                                            fs.Message = "Fail"
                                        End If
                                    End If
                                End While
                                ' As in the insert branch, reaching this point after a successful
                                ' parent update marks the form as saved before the check below.
                                fs.Message = "Success"
                            Else
                                fs.Message = "Fail"
                                GoTo OepnConnectionFail
                            End If
                        End If
                    End If
                    ' Checked once per form. Any Fail left at this point jumps to the label and so
                    ' to the rollback; otherwise the next form is processed.
                    If fs.Message <> "Fail" Then
                    Else
                        GoTo OepnConnectionFail
                    End If
                End While

            Else
                fs.Message = "Fail"
' Landing point for every early exit; control falls through to Finally.
OepnConnectionFail:
            End If
        Catch ex As Exception
            fs.Message = "Fail"
        Finally
            ' Single commit point: Success commits and returns Main_id, and anything else rolls
            ' back and returns -1. The connection is closed either way.
            If fs.Message = "Success" Then
                Call con.Commit()
                TmpRet = Main_id
            Else
                Call con.RollBack()
                TmpRet = -1
            End If
            ret = con.Close()
            con = Nothing
        End Try
        Return TmpRet
    End Function

    ''' <summary>
    ''' Saves resolution/agreement rows on their own in one transaction, inserting rows with ID 0
    ''' and updating the rest. It returns True unless Finally rolls back. Unlike Insert, it stops at
    ''' the first write that affects no row. Nothing here sets FlagN1, so each object must already
    ''' carry its form link.
    ''' </summary>
    Public Function Insert_ResoAgreement(ByVal alist_Form23_ResoAgreement As System.Collections.ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim com As OleDbCommand
        Dim con As New ConClass(m_ConString)
        Dim obj_Form23 As Form23
        Dim obj_Form23_ResoAgreement As Form23_ResoAgreement
        Dim TmpRet As Boolean = True
        obj_Form23 = New Form23
        obj_Form23_ResoAgreement = New Form23_ResoAgreement

        Try
            fs = webexception
            If con.Open Then
                If Not con.BeginTransaction Then GoTo OepnConnectionFail
                Dim enum_Form23_ResoAgreement As IEnumerator = alist_Form23_ResoAgreement.GetEnumerator()
                Dim i As Integer = 0
                While enum_Form23_ResoAgreement.MoveNext()
                    obj_Form23_ResoAgreement = CType(enum_Form23_ResoAgreement.Current, Form23_ResoAgreement)
                    ' ID 0 means insert; a nonzero ID is updated in place.
                    If obj_Form23_ResoAgreement.ID = 0 Then
                        com = New OleDbCommand
                        If DatabaseSetup.GetInsertQuery(obj_Form23_ResoAgreement, com, Form23_ResoAgreement_TBName) Then
                            Dim int_cnt12 As Integer = con.ExecuteNonQuery(com)
                            If int_cnt12 > 0 Then
                                fs.Message = "Success"
                            Else
                                fs.Message = "Fail"
                                Exit While
                            End If
                        Else
                            fs.Message = "Fail"
                            Exit While
                        End If
                    Else
                        com = New OleDbCommand
                        ' When GetUpdateQuery returns False, the row is skipped and Message keeps
                        ' its previous value.
                        If DatabaseSetup.GetUpdateQuery(obj_Form23_ResoAgreement, com, Form23_ResoAgreement_TBName) Then
                            Dim int_cnt12 As Integer = con.ExecuteNonQuery(com)
                            If int_cnt12 > 0 Then
                                fs.Message = "Success"
                            Else
                                fs.Message = "Fail"
                                Exit While
                            End If
                        End If
                    End If
                    If fs.Message <> "Fail" Then
                    Else
                        Exit While
                    End If
                End While
            Else
                fs.Message = "Fail"
OepnConnectionFail:
            End If
            ' GoTo Cleanup leaves the Try block, so Finally runs before the Return.
            GoTo Cleanup
        Catch ex As Exception
            fs.Message = "Fail"
        Finally

            ' With an empty list no write runs. The commit decision then rests on whatever Message
            ' already held in the caller's object.
            If fs.Message = "Success" Then
                Call con.Commit()
            Else
                Call con.RollBack()
                TmpRet = False
            End If
            Call con.Close()
            con = Nothing
        End Try

Cleanup:
        Return TmpRet
    End Function

    ''' <summary>
    ''' Same flow as Insert_ResoAgreement, for liquidator rows. It uses one transaction, inserts
    ''' rows with ID 0 and updates the others, and stops at the first write that affects no row. The
    ''' result is False only when Finally rolls back.
    ''' </summary>
    Public Function Insert_Liquidator(ByVal alist_Form23_Liquidator As System.Collections.ArrayList, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim com As OleDbCommand
        Dim con As New ConClass(m_ConString)
        Dim obj_Form23_Liquidator As Form23_Liquidator
        Dim TmpRet As Boolean = True

        Try
            fs = webexception
            If con.Open Then
                If Not con.BeginTransaction Then GoTo OepnConnectionFail
                Dim enum_Form23_Liquidator As IEnumerator = alist_Form23_Liquidator.GetEnumerator()
                Dim i As Integer = 0
                While enum_Form23_Liquidator.MoveNext()
                    obj_Form23_Liquidator = CType(enum_Form23_Liquidator.Current, Form23_Liquidator)
                    If obj_Form23_Liquidator.ID = 0 Then
                        com = New OleDbCommand
                        If DatabaseSetup.GetInsertQuery(obj_Form23_Liquidator, com, Form23_Liquidator_TBName) Then
                            Dim int_cnt12 As Integer = con.ExecuteNonQuery(com)
                            If int_cnt12 > 0 Then
                                fs.Message = "Success"
                            Else
                                fs.Message = "Fail"
                                Exit While
                            End If
                        Else
                            fs.Message = "Fail"
                            Exit While
                        End If
                    Else
                        com = New OleDbCommand
                        ' A False from GetUpdateQuery skips the row without touching Message.
                        If DatabaseSetup.GetUpdateQuery(obj_Form23_Liquidator, com, Form23_Liquidator_TBName) Then
                            Dim int_cnt12 As Integer = con.ExecuteNonQuery(com)
                            If int_cnt12 > 0 Then
                                fs.Message = "Success"
                            Else
                                fs.Message = "Fail"
                                Exit While
                            End If
                        End If
                    End If
                    If fs.Message <> "Fail" Then
                    Else
                        Exit While
                    End If
                End While
            Else
                fs.Message = "Fail"
OepnConnectionFail:
            End If
            ' Jumping out of Try still runs Finally before the Return below.
            GoTo Cleanup
        Catch ex As Exception
            fs.Message = "Fail"
        Finally

            ' Commit only on Success; a rollback also turns the return value to False.
            If fs.Message = "Success" Then
                Call con.Commit()
            Else
                Call con.RollBack()
                TmpRet = False
            End If
            con.Close()
            con = Nothing
        End Try

Cleanup:
        Return TmpRet
    End Function
    ''' <summary>
    ''' Returns the live form rows of one financial year in a table named Form23_TBName. FYear is
    ''' concatenated into the SQL as a number, and soft-deleted rows are left out.
    ''' </summary>
    Public Function GetData(ByVal FYear As Integer) As DataSet

        Dim sqlstr As String
        Dim com As OleDbCommand
        Dim con As New ConClass(m_ConString)
        ' Starts empty, so a failed open or a caught exception returns an empty DataSet.
        Dim objDS As New DataSet
        Dim aras As New ArrayList
        Dim aras_tblnme As New ArrayList
        Try
            If con.Open Then
                com = New OleDbCommand
                sqlstr = "Select * from " & Form23_TBName & " Where FinYear=" & FYear & " and Deleted <> true"
                ' Query and table name are added at the same index, and GetDataSet receives them
                ' as parallel lists.
                aras.Add(sqlstr)
                aras_tblnme.Add(Form23_TBName)
                com.CommandType = CommandType.Text
                objDS = con.GetDataSet(com, aras, aras_tblnme)
            End If

        Catch ex As Exception
        Finally
            ' Close runs even after a failed open or an exception.
            Dim ret As Boolean = con.Close
            com = Nothing
            con = Nothing
        End Try
        Return objDS
    End Function
    ''' <summary>
    ''' Reads form rows by ID_tbl2. Unlike GetData, it does not filter out soft-deleted rows.
    ''' </summary>
    Public Function GetDataForm23(ByVal _frmType As String, ByVal ID_tbl2 As Integer) As DataSet

        Dim sqlstr As String
        Dim com As OleDbCommand
        Dim con As New ConClass(m_ConString)
        Dim objDS_FederationTypeOcc As New DataSet
        Dim aras As New ArrayList
        Dim aras_tblnme As New ArrayList
        Try
            If con.Open Then
                com = New OleDbCommand
                sqlstr = "Select * from " & Form23_TBName & " Where ID_tbl2=" & ID_tbl2
                aras.Add(sqlstr)
                aras_tblnme.Add(Form23_TBName)
                com.CommandType = CommandType.Text
                objDS_FederationTypeOcc = con.GetDataSet(com, aras, aras_tblnme)
            End If

        Catch ex As Exception
        Finally
            con.Close()
            com = Nothing
            con = Nothing
        End Try
        Return objDS_FederationTypeOcc
    End Function
    Public Function GetDataForm23_ResoAgreement(ByVal _Type As String) As DataSet

        Dim CLSTRING As String
        Dim com As OleDbCommand
        Dim con As New ConClass(m_ConString)
        Dim Ds_Resolution As New DataSet
        Dim aras As New ArrayList
        Dim aras_tblnme As New ArrayList

        m_method = _Type
        Try
            If con.Open Then
                com = New OleDbCommand
                ' The Type value is bound as the '?' parameter on com, while the statement text
                ' goes in aras, so both reach GetDataSet.
                CLSTRING = "SELECT * FROM " & Form23_ResoAgreement_TBName & " Where Type = ? and Deleted <> true"
                aras.Add(CLSTRING)

                aras_tblnme.Add(Form23_ResoAgreement_TBName)
                com.CommandType = CommandType.Text
                com.Parameters.AddWithValue("?", _Type)
                Ds_Resolution = con.GetDataSet(com, aras, aras_tblnme)
            End If

        Catch ex As Exception
        Finally
            Dim ret As Boolean = con.Close
            com = Nothing
            con = Nothing
        End Try
        Return Ds_Resolution
    End Function

    ''' <summary>
    ''' Reads the live liquidators of one form through FlagN1, the parent link that Insert writes.
    ''' </summary>
    Public Function GetDataForm23_Liquidator(ByVal Data_Form23_ID As Integer) As DataSet

        Dim sqlstr As String
        Dim com As OleDbCommand
        Dim con As New ConClass(m_ConString)
        Dim objDS_FederationTypeOcc As New DataSet
        Dim aras As New ArrayList
        Dim aras_tblnme As New ArrayList
        Try
            If con.Open Then
                com = New OleDbCommand
                ' Data_Form23_ID is concatenated as a number; rows with Deleted set are left out.
                sqlstr = "Select * from " & Form23_Liquidator_TBName & " Where Deleted <> true and FlagN1=" & Data_Form23_ID
                aras.Add(sqlstr)
                aras_tblnme.Add(Form23_Liquidator_TBName)
                com.CommandType = CommandType.Text
                objDS_FederationTypeOcc = con.GetDataSet(com, aras, aras_tblnme)
            End If

        Catch ex As Exception
        Finally
            Dim ret As Boolean = con.Close
            com = Nothing
            con = Nothing
        End Try
        Return objDS_FederationTypeOcc
    End Function

    ''' <summary>
    ''' Gathers reference tables and one form with its live children into one DataSet. The form row
    ''' is selected by ID_tbl2, and the children by FlagN1 compared with the same ID_tbl2 value.
    ''' </summary>
    Public Function GetData_FormMGT14_Gen(ByVal FYear As Integer, ByVal ID_tbl2 As Integer) As DataSet

        Dim com As OleDbCommand
        Dim con As New ConClass(m_ConString)
        Dim objDSMain As New DataSet
        Dim aras As New ArrayList
        Dim aras_tblnme As New ArrayList
        Try
            If con.Open Then
                com = New OleDbCommand
                ' Every aras.Add has a matching aras_tblnme.Add in the same order. Adding or
                ' removing a query without its name would shift every later table name.
                aras.Add("Form23")
                aras_tblnme.Add("AuthorisedCapital")
                Dim intArr_Com As Integer
                Dim intArr_ResoAgree_Table As Integer
                intArr_Com = aras.Add("Select * from " & Federation_Table)
                intArr_ResoAgree_Table = aras_tblnme.Add("Federation_Table")

                intArr_Com = aras.Add("Select * from AuthorisedCapital")
                intArr_ResoAgree_Table = aras_tblnme.Add("AuthorisedCapital")
                intArr_Com = aras.Add("Select * from FormOfShares")
                aras_tblnme.Add("FormOfShares")
                intArr_Com = aras.Add("Select * from FormOfShares")
                aras_tblnme.Add("FormOfShares")

                intArr_Com = aras.Add("Select * from " & Form23_TBName & " Where ID_tbl2=" & ID_tbl2)
                intArr_ResoAgree_Table = aras_tblnme.Add(Form23_TBName)

                ' Resolution/agreement and liquidator rows exclude soft-deleted entries; the form
                ' row above does not.
                intArr_Com = aras.Add("Select * from " & Form23_ResoAgreement_TBName & " Where Deleted <> true and FlagN1=" & ID_tbl2)
                intArr_ResoAgree_Table = aras_tblnme.Add(Form23_ResoAgreement_TBName)

                intArr_Com = aras.Add("Select * from " & Form23_Liquidator_TBName & " Where Deleted <> true and FlagN1=" & ID_tbl2)
                intArr_ResoAgree_Table = aras_tblnme.Add(Form23_Liquidator_TBName)
                com.CommandType = CommandType.Text
                objDSMain = con.GetDataSet(com, aras, aras_tblnme)
            End If

        Catch ex As Exception
        Finally
            Dim ret As Boolean = con.Close
            com = Nothing
            con = Nothing
        End Try
        Return objDSMain
    End Function
    ''' <summary>
    ''' Returns all rows of the AuthorisedCapital reference table, in a table of that name.
    ''' </summary>
    Public Function GetDataAuthCap() As DataSet

        Dim com As OleDbCommand
        Dim con As New ConClass(m_ConString)
        Dim objDSMain As New DataSet
        Dim aras As New ArrayList
        Dim aras_tblnme As New ArrayList
        Try
            If con.Open Then
                com = New OleDbCommand
                Dim intArr_Federation_Table As Integer
                Dim intArr_Federation_TableT As Integer
                intArr_Federation_Table = aras.Add("Select * from AuthorisedCapital")
                intArr_Federation_TableT = aras_tblnme.Add("AuthorisedCapital")

                com.CommandType = CommandType.Text
                objDSMain = con.GetDataSet(com, aras, aras_tblnme)
            End If

        Catch ex As Exception
        Finally
            Dim ret As Boolean = con.Close
            com = Nothing
            con = Nothing
        End Try
        Return objDSMain
    End Function
    ''' <summary>
    ''' Soft-deletes a form and cascades to its children by FlagN1 in one transaction. Each step
    ''' runs only if the previous one changed rows, and Success needs all three. Example: a form
    ''' with two liquidators and one resolution gives counts 1, 2 and 1, commits and returns True.
    ''' With no liquidators the second count is 0, no resolution update runs, and Message keeps its
    ''' prior value.
    ''' </summary>
    Public Function DeleteRec(ByVal id As Integer, ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim com As OleDbCommand
        Dim con As New ConClass(m_ConString)
        Dim sqlstr As String
        Dim sqlstr1 As String
        Dim ret As Boolean = True
        Try
            fs = webexception
            If con.Open Then
                ' If BeginTransaction fails nothing runs, and Message is left unchanged for
                ' Finally.
                If con.BeginTransaction Then
                    com = New OleDbCommand
                    sqlstr = "update " & Form23_TBName & " set DELETED='TRUE' Where ID=" & id
                    com.CommandType = CommandType.Text
                    com.CommandText = sqlstr
                    Dim int_cnt As Integer = con.ExecuteNonQuery(com)
                    If int_cnt > 0 Then
                        ' The same command object is reused; only its text changes between the
                        ' three steps.
                        com.CommandType = CommandType.Text
                        sqlstr1 = "update " & Form23_Liquidator_TBName & " set DELETED='TRUE' Where FlagN1 = " & id
                        com.CommandText = sqlstr1
                        Dim int_cnt12 As Integer = con.ExecuteNonQuery(com)

                        If int_cnt12 > 0 Then
                            sqlstr1 = "update " & Form23_ResoAgreement_TBName & " set DELETED='TRUE' Where FlagN1 = " & id
                            com.CommandType = CommandType.Text
                            com.CommandText = sqlstr1

                            Dim int_cntEx2 As Integer = con.ExecuteNonQuery(com)
                            If int_cntEx2 > 0 Then
                                fs.Message = "Success"
                            Else
                                fs.Message = "Fail"
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            fs.Message = "Fail"
        Finally
            ' ret stays True only on commit; any other Message rolls back and returns False.
            If fs.Message = "Success" Then
                Call con.Commit()
            Else
                ret = False
                Call con.RollBack()
            End If
            Call con.Close()
            com = Nothing
            con = Nothing
        End Try
        Return ret
    End Function
End Class
