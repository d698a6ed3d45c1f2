#Region " Namespaces Used "
Imports System.Data.OleDb

Imports W23ACEntity
Imports BrasatiaException
Imports Brasatia.Web.WebUtil23AC
Imports RegistrationCommn
#End Region 'End Namespaces Used

''' <summary>
''' Every public method builds its own ConClass, opens it, runs its SQL and closes it in
''' Finally, so no connection outlives a call. Write methods open a transaction and record each
''' step's outcome in lc_webexception.Message. Finally commits only when the last value set is
''' MSG_ROW_INSERTED and otherwise rolls back, so the last statement that sets Message decides
''' the outcome. Read methods start from a new, empty DataSet and return it unchanged when Open
''' fails or any exception is caught, so callers get empty tables rather than an exception.
''' </summary>
Public Class WordUtility_DALC
    Implements IDisposable

#Region "Private Variables"
    ''' <summary>
    ''' Holds the per-company database file name, DBComp followed by the company id and ".mdb".
    ''' Only the New(CompID) constructor sets it, and only InsertTemplateNodeTagDataComp reads
    ''' it, passing it to ConClass. Every other method uses DatabaseSetup.DBWordAutomation.
    ''' </summary>
    Dim connstr As String
    Private lc_conobj As ConClass
    ''' <summary>
    ''' Each write and check method copies its webexception argument into this field before
    ''' running SQL. The Catch and Finally blocks then set and read Message and DatabaseError
    ''' through it. The commit-or-rollback choice is made from this field, not from the ByRef
    ''' parameter name.
    ''' </summary>
    Private lc_webexception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Set by Dispose(Boolean). Connections are created and closed inside each method, so the
    ''' flag is all that disposal changes.
    ''' </summary>
    Private disposed As Boolean = False
#End Region  'End Private Variables

#Region "Constructor and destructor"

    ''' <summary>
    ''' Calls ConClass.CreateAccessConnection with DBPath, the fixed user name,
    ''' DBWordAutomation_passwd and DBWordAutomation before any method is used. The methods then
    ''' reach that database by name through New ConClass(DatabaseSetup.DBWordAutomation). The
    ''' Boolean result is kept in a local and not tested here.
    ''' </summary>
    Public Sub New()

        Dim new_conn As Boolean = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "brasatia", DatabaseSetup.DBWordAutomation_passwd, DatabaseSetup.DBWordAutomation)

    End Sub

    ''' <summary>
    ''' Calls CreateAccessConnection for a company database file instead, using DBComp, the
    ''' company id and the company password. The same file name is kept in connstr, so
    ''' InsertTemplateNodeTagDataComp works on the company file while every other method still
    ''' uses the word automation database. For CompID 12 the name is DBComp followed by
    ''' "12.mdb".
    ''' </summary>
    Public Sub New(ByVal CompID As Integer)

        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "brasatia", DatabaseSetup.DBCompPwd, DatabaseSetup.DBComp & CompID & ".mdb")
        ' Builds the same string as the call above, so ConClass(connstr) later names the same
        ' file that was passed to CreateAccessConnection.
        connstr = DatabaseSetup.DBComp & CompID & ".mdb"

    End Sub

    ' Implement IDisposable
    Protected Overridable Overloads Sub Dispose( _
       ByVal disposing As Boolean)

        ' The check releases nothing. No class-level connection is opened, because each method
        ' opens and closes its own ConClass, so only the flag changes.
        If Not Me.disposed Then
        End If
        disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Runs the disposing overload, then tells the garbage collector to skip finalization,
        ' following the usual IDisposable pattern. A second call does no more than set the
        ' flag to True again.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region  'End Constructor and destructor

#Region "Insert and Update methods for Templates"

    ''' <summary>
    ''' Saves the first TemplateMas in alist_Template within one transaction. An ID of 0 inserts
    ''' a new row and returns the key read back with GetNewInsertedID. Any other ID updates that
    ''' row and returns the same ID. The result stays 0 on every path where no row was written,
    ''' including a failed Open, a failed BeginTransaction or a caught exception. Items after
    ''' index 0 are never read.
    ''' </summary>
    Public Function InsertTemplate(ByVal alist_Template As ArrayList, _
             ByRef webexception As BrasatiaException.BrasatiaException) As Integer

        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim lc_templatemas As W23ACEntity.TemplateMas
        Dim lc_objcmd As OleDbCommand
        Dim new_ID As Long = 0

        lc_webexception = webexception
        Try
            If obj_mem_conobj.Open() Then
                If (obj_mem_conobj.BeginTransaction()) Then
                    ' Only index 0 is read, and it must hold a TemplateMas. CType throws
                    ' InvalidCastException for any other type, and Catch turns that into
                    ' MSG_ROW_INSERTFAILED and a rollback.
                    lc_templatemas = CType(alist_Template.Item(0), W23ACEntity.TemplateMas)
                    lc_objcmd = New OleDbCommand

                    ' An ID of 0 marks a template that has not been stored yet. Any other
                    ' value is treated as the key of an existing TemplateMas row to overwrite.
                    If (lc_templatemas.ID = 0) Then

                        ' GetInsertQuery fills lc_objcmd from the entity's values for table
                        ' TemplateMas. A False result is reported the same way as an insert
                        ' that affected no rows.
                        If (DatabaseSetup.GetInsertQuery(lc_templatemas, lc_objcmd, "TemplateMas")) Then
                            If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                ' Runs on the same obj_mem_conobj and transaction immediately
                                ' after the insert, before any other statement, so the value
                                ' it reads follows this insert. For example, if the table's
                                ' last key was 41, new_ID becomes whatever GetNewInsertedID
                                ' reports for the row just added.
                                new_ID = DatabaseSetup.GetNewInsertedID(obj_mem_conobj, "TemplateMas")
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                            Else
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                            End If
                        Else
                            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                        End If

                    Else

                        ' The update path is built by GetUpdateQuery from the entity's values.
                        ' Success is judged only by a non-zero affected-row count.
                        If (DatabaseSetup.GetUpdateQuery(lc_templatemas, lc_objcmd, "TemplateMas")) Then
                            If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                new_ID = lc_templatemas.ID
                                ' An update also reports MSG_ROW_INSERTED, because Finally
                                ' commits only on that value. An update that touches zero
                                ' rows, for example an ID with no row behind it, leaves new_ID
                                ' at 0 and rolls back.
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                            Else
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                            End If

                        Else
                            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                        End If
                    End If

                Else
                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                End If

            Else
                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            End If


        Catch ex As Exception
            ' Any exception from the cast, the query builders or the commands lands here. The
            ' provider's message is copied into DatabaseError, and the failure Message makes
            ' Finally roll back.
            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            lc_webexception.DatabaseError = ex.Message

        Finally

            ' The choice rests only on the final Message. Every branch above sets it, so a
            ' success value cannot survive a later failure in this method.
            If (lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED) Then

                Dim bool_commit As Boolean = obj_mem_conobj.Commit()

            Else
                Dim bool_rollbk As Boolean = obj_mem_conobj.RollBack()

            End If


            ' Close runs on every path, after the transaction has been ended by Commit or
            ' RollBack.
            Dim bool_close As Boolean = obj_mem_conobj.Close()
            obj_mem_conobj = Nothing
            lc_objcmd = Nothing
        End Try

        Return new_ID
    End Function

    ''' <summary>
    ''' Loads one template as a DataSet with two tables. TemplateMas holds the row whose ID
    ''' equals TempmasterId, and TemplateNode holds that template's nodes. Each query in ar_List
    ''' is added together with its DataSet table name in dtable_name, in the same order, before
    ''' both lists go to GetDataSet. Any error is swallowed and an empty DataSet is returned.
    ''' </summary>
    Public Function GetTemplate(ByVal TempmasterId As Integer) As DataSet

        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim ds_get As New DataSet
        Dim ar_List As New ArrayList
        Dim dtable_name As New ArrayList
        Dim objcmd As OleDbCommand

        Try
            If (obj_mem_conobj.Open()) Then

                objcmd = New OleDbCommand

                ' The id is joined into the SQL text. For TempmasterId 5 the statement is
                ' select * from TemplateMas where ID = 5.
                ar_List.Add("select * from TemplateMas where ID = " & TempmasterId)
                dtable_name.Add("TemplateMas")
                ' Nodes come back sorted by Position in ascending order, so positions 3, 1, 2
                ' are returned as 1, 2, 3. The separate " ASC" piece only adds a second space,
                ' which the SQL parser ignores.
                ar_List.Add("select * from TemplateNode where TempMasterID = " & TempmasterId & " order by Position " & " ASC")
                dtable_name.Add("TemplateNode")

                objcmd.CommandType = CommandType.Text
                ds_get = obj_mem_conobj.GetDataSet(objcmd, ar_List, dtable_name)

            End If

        Catch ex As Exception

        Finally
            ' The connection is closed even when Open failed or GetDataSet threw, and ds_get
            ' is returned either way.
            Dim bool As Boolean = obj_mem_conobj.Close()
            objcmd = Nothing
            obj_mem_conobj = Nothing

        End Try

        Return ds_get

    End Function

    'Clean up one template completely
    Public Function DeleteTemplate(ByVal TempmasterId As Integer) As Boolean
        ' In one transaction, DeleteTemplate removes the TemplateMas row first. Only when that
        ' removes a row does it delete the template's Html and Text nodes and reset ParentID
        ' on the nodes that remain. The returned flag, and the commit, depend only on the
        ' first delete. If Open or BeginTransaction fails, del_flag stays False and False is
        ' returned.
        Dim del_flag As Boolean = False
        Dim objcmd As OleDbCommand
        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)

        Try
            If (obj_mem_conobj.Open()) Then
                If (obj_mem_conobj.BeginTransaction()) Then
                    objcmd = New OleDbCommand
                    objcmd.CommandType = CommandType.Text
                    objcmd.CommandText = "Delete from TemplateMas where ID = " & TempmasterId
                    ' A count of 0 means no template has this id. The node statements are then
                    ' skipped, del_flag stays False and the transaction rolls back.
                    If (obj_mem_conobj.ExecuteNonQuery(objcmd) > 0) Then
                        objcmd = New OleDbCommand
                        objcmd.CommandType = CommandType.Text
                        ' Only nodes whose TagType is exactly 'Html' or 'Text' are removed.
                        ' Nodes of any other TagType stay in TemplateNode under the same
                        ' TempMasterID.
                        objcmd.CommandText = "delete from TemplateNode where TempMasterID = " & TempmasterId & " and (TagType = 'Html' or TagType = 'Text')"
                        Dim i As Integer = obj_mem_conobj.ExecuteNonQuery(objcmd)

                        objcmd = New OleDbCommand
                        objcmd.CommandType = CommandType.Text
                        ' Runs after the node delete, so it sets ParentID to 0 only on the
                        ' surviving nodes of this template, leaving none of them pointing at a
                        ' parent.
                        objcmd.CommandText = "update TemplateNode set ParentID = 0 where TempMasterID = " & TempmasterId
                        Dim j As Integer = obj_mem_conobj.ExecuteNonQuery(objcmd)
                        del_flag = True

                    Else
                        del_flag = False
                    End If


                End If
            End If

        Catch ex As Exception
            del_flag = False

        Finally
            ' del_flag is also False after a caught exception, so any node changes made before
            ' the failure are undone along with the master delete.
            If del_flag Then
                Dim bool As Boolean = obj_mem_conobj.Commit
            Else
                Dim bool As Boolean = obj_mem_conobj.RollBack
            End If

            Dim bool_close As Boolean = obj_mem_conobj.Close()
            objcmd = Nothing
            obj_mem_conobj = Nothing
        End Try

        Return del_flag
    End Function

    ''' <summary>
    ''' Returns every TemplateMas row except the one with ID 0, in a single table named
    ''' TemplateMas, in whatever order the database returns them.
    ''' </summary>
    Public Function GetTemplateMasterlist() As DataSet

        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim ds_get As New DataSet
        Dim ar_List As New ArrayList
        Dim dtable_name As New ArrayList
        Dim objcmd As OleDbCommand

        Try
            If (obj_mem_conobj.Open()) Then

                objcmd = New OleDbCommand

                ' ID 0 is left out here. GetTemplateMasterdata deliberately adds that same row
                ' back for each company.
                ar_List.Add("select * from TemplateMas where ID <> 0")
                dtable_name.Add("TemplateMas")

                objcmd.CommandType = CommandType.Text
                ds_get = obj_mem_conobj.GetDataSet(objcmd, ar_List, dtable_name)

            End If

        Catch ex As Exception

        Finally
            obj_mem_conobj.Close()
            objcmd = Nothing
            obj_mem_conobj = Nothing

        End Try

        Return ds_get

    End Function

    ''' <summary>
    ''' Returns the templates of one company together with the row whose ID is 0, sorted by
    ''' TempName. For CompId 3 the filter reads CompID = 3 or ID = 0, so the ID 0 row appears in
    ''' every company's list.
    ''' </summary>
    Public Function GetTemplateMasterdata(ByVal CompId As Integer) As DataSet

        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim ds_get As New DataSet
        Dim ar_List As New ArrayList
        Dim dtable_name As New ArrayList
        Dim objcmd As OleDbCommand

        Try
            If (obj_mem_conobj.Open()) Then

                objcmd = New OleDbCommand

                ' The parentheses keep the OR as a single condition before ORDER BY. Rows with
                ' equal TempName come back in no fixed order.
                ar_List.Add("select * from TemplateMas where ( CompID = " & CompId & " or ID = 0) Order By TempName ASC")
                dtable_name.Add("TemplateMas")

                objcmd.CommandType = CommandType.Text
                ds_get = obj_mem_conobj.GetDataSet(objcmd, ar_List, dtable_name)

            End If

        Catch ex As Exception

        Finally
            Dim bool As Boolean = obj_mem_conobj.Close()
            objcmd = Nothing
            obj_mem_conobj = Nothing

        End Try

        Return ds_get

    End Function

    ''' <summary>
    ''' Finds templates by exact TempName 'Board Meeting' only. Several matches give several
    ''' rows, and no match gives an empty TemplateMas table.
    ''' </summary>
    Public Function GetTemplateMasterBoardMeeting() As DataSet

        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim ds_get As New DataSet
        Dim ar_List As New ArrayList
        Dim dtable_name As New ArrayList
        Dim objcmd As OleDbCommand

        Try
            If (obj_mem_conobj.Open()) Then

                objcmd = New OleDbCommand

                ' The name is a literal in the SQL, so it must match the stored TempName
                ' character for character, subject to the database's usual text comparison.
                ar_List.Add("select * from TemplateMas where TempName = 'Board Meeting'")
                dtable_name.Add("TemplateMas")

                objcmd.CommandType = CommandType.Text
                ds_get = obj_mem_conobj.GetDataSet(objcmd, ar_List, dtable_name)

            End If

        Catch ex As Exception

        Finally
            Dim bool As Boolean = obj_mem_conobj.Close()
            objcmd = Nothing
            obj_mem_conobj = Nothing

        End Try

        Return ds_get

    End Function

    ''' <summary>
    ''' Applies a list of TempNodeData changes to TemplateNode in one transaction, with a new
    ''' command for each item. An ID of 0 inserts the node. Otherwise DelFlag 1 deletes the
    ''' node's children, DelFlag 2 deletes child rows by TagName, and any other DelFlag updates
    ''' the node. With an empty list nothing sets Message, so the commit or rollback follows
    ''' whatever Message the passed object already held.
    ''' </summary>
    Public Function InsertTemplateNode(ByVal alist_TemplateNode As ArrayList, _
            ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim lc_TemplateNodeData As W23ACEntity.TempNodeData
        Dim lc_objcmd As OleDbCommand
        Dim bool_ret As Boolean = False

        lc_webexception = webexception
        Try
            If (obj_mem_conobj.Open()) Then

                If (obj_mem_conobj.BeginTransaction()) Then


                    ' For Each casts each element to TempNodeData. An element of another type
                    ' throws, is caught, and rolls back the items already applied.
                    For Each lc_TemplateNodeData In alist_TemplateNode

                        lc_objcmd = New OleDbCommand

                        ' An ID of 0 is the only signal for a new node. Any non-zero ID goes
                        ' to the DelFlag checks, even for an unchanged node.
                        If (lc_TemplateNodeData.ID = 0) Then

                            If (DatabaseSetup.GetInsertQuery(lc_TemplateNodeData, lc_objcmd, "TemplateNode")) Then

                                If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then

                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED

                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    ' Exit Try skips the remaining items and goes straight to
                                    ' Finally. Because the failure Message is the last one
                                    ' set, Finally also rolls back the items that had already
                                    ' succeeded.
                                    Exit Try
                                End If

                            Else
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                Exit Try
                            End If

                        Else

                            ' DelFlag 1 removes the rows whose Parent_ID equals this node's
                            ' ID, not the node itself. A node with no children deletes 0 rows,
                            ' which counts as a failure and rolls back the whole batch.
                            If (lc_TemplateNodeData.DelFlag = 1) Then

                                lc_objcmd.CommandType = CommandType.Text
                                lc_objcmd.CommandText = "DELETE FROM TemplateNode WHERE Parent_ID = ?"
                                Dim Param As OleDbParameter
                                ' DatabaseSetup.AddParameter builds the parameter, and it is
                                ' bound as VarChar. OLE DB fills ? placeholders by position,
                                ' so the name @ID plays no part in the matching.
                                Param = lc_objcmd.Parameters.Add(DatabaseSetup.AddParameter("@ID", lc_TemplateNodeData.ID, OleDbType.VarChar))
                                If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit Try
                                End If

                            ElseIf (lc_TemplateNodeData.DelFlag = 2) Then

                                lc_objcmd.CommandType = CommandType.Text
                                ' DelFlag 2 matches on TagName across the whole table, limited
                                ' only to rows that have a Parent_ID. Child rows with that
                                ' TagName are therefore removed whatever template they belong
                                ' to.
                                lc_objcmd.CommandText = "DELETE FROM TemplateNode WHERE IsNull(Parent_ID) = False and TagName = ?"

                                Dim Param As OleDbParameter
                                ' Appending an empty string turns a Nothing TagName into "",
                                ' so the parameter always receives a string.
                                Param = lc_objcmd.Parameters.Add(DatabaseSetup.AddParameter("@TagName", lc_TemplateNodeData.TagName & "", OleDbType.VarChar))

                                If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit Try
                                End If
                            Else

                                ' Every remaining DelFlag value, including 0, is an ordinary
                                ' update built by GetUpdateQuery for table TemplateNode.
                                If (DatabaseSetup.GetUpdateQuery(lc_TemplateNodeData, lc_objcmd, "TemplateNode")) Then

                                    If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then

                                        lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                    Else
                                        lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                        Exit Try
                                    End If
                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit Try
                                End If
                            End If


                        End If

                    Next

                Else
                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                End If

            Else
                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            End If

        Catch ex As Exception
            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            lc_webexception.DatabaseError = ex.Message

        Finally

            ' A commit needs the last item to have set MSG_ROW_INSERTED. Every failure path
            ' leaves the loop at once, so no later item can overwrite a failure.
            If (lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED) Then

                Dim bool_commit As Boolean = obj_mem_conobj.Commit()
                bool_ret = bool_commit

            Else
                Dim bool_rollbk As Boolean = obj_mem_conobj.RollBack()
                bool_ret = False
            End If

            Dim bool_close As Boolean = obj_mem_conobj.Close()
            obj_mem_conobj = Nothing
            lc_objcmd = Nothing
        End Try

        Return bool_ret
    End Function

    ''' <summary>
    ''' Follows the same per-item rules as InsertTemplateNode, with one difference. After
    ''' deleting a node's children, DelFlag 1 also clears that node's own NodeText, so the node
    ''' stays in TemplateNode but its text becomes empty.
    ''' </summary>
    Public Function InsertTemplateNodeBM(ByVal alist_TemplateNode As ArrayList, _
            ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim lc_TemplateNodeData As W23ACEntity.TempNodeData
        Dim lc_objcmd As OleDbCommand
        Dim bool_ret As Boolean = False

        lc_webexception = webexception
        Try
            If (obj_mem_conobj.Open()) Then

                If (obj_mem_conobj.BeginTransaction()) Then


                    For Each lc_TemplateNodeData In alist_TemplateNode

                        lc_objcmd = New OleDbCommand

                        If (lc_TemplateNodeData.ID = 0) Then

                            If (DatabaseSetup.GetInsertQuery(lc_TemplateNodeData, lc_objcmd, "TemplateNode")) Then

                                If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then

                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED

                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit Try
                                End If

                            Else
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                Exit Try
                            End If

                        Else

                            If (lc_TemplateNodeData.DelFlag = 1) Then

                                lc_objcmd.CommandType = CommandType.Text
                                lc_objcmd.CommandText = "DELETE FROM TemplateNode WHERE Parent_ID = ?"
                                Dim Param As OleDbParameter
                                Param = lc_objcmd.Parameters.Add(DatabaseSetup.AddParameter("@ID", lc_TemplateNodeData.ID, OleDbType.VarChar))

                                ' The NodeText update runs only when the delete removed at
                                ' least one child. A node without children fails the batch
                                ' before its text is touched.
                                If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then

                                    lc_objcmd.CommandType = CommandType.Text
                                    ' NodeText is set to an empty string rather than Null, and
                                    ' the row is matched by TempNodeID.
                                    lc_objcmd.CommandText = "update TemplateNode set NodeText = '' where TempNodeID = ?"
                                    lc_objcmd.Parameters.Add(DatabaseSetup.AddParameter("@ID", lc_TemplateNodeData.ID, OleDbType.VarChar))

                                    ' Both statements must affect rows for the item to count
                                    ' as done. If either reports 0, the loop ends and
                                    ' everything rolls back.
                                    If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                        lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                    Else
                                        lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                        Exit Try
                                    End If

                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit Try
                                End If

                            ElseIf (lc_TemplateNodeData.DelFlag = 2) Then

                                lc_objcmd.CommandType = CommandType.Text
                                ' Deletes child rows by TagName table-wide, exactly as DelFlag
                                ' 2 does in InsertTemplateNode.
                                lc_objcmd.CommandText = "DELETE FROM TemplateNode WHERE IsNull(Parent_ID) = False and TagName = ?"

                                Dim Param As OleDbParameter
                                Param = lc_objcmd.Parameters.Add(DatabaseSetup.AddParameter("@TagName", lc_TemplateNodeData.TagName & "", OleDbType.VarChar))

                                If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit Try
                                End If
                            Else

                                If (DatabaseSetup.GetUpdateQuery(lc_TemplateNodeData, lc_objcmd, "TemplateNode")) Then

                                    If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then

                                        lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                    Else
                                        lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                        Exit Try
                                    End If
                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit Try
                                End If
                            End If


                        End If

                    Next

                Else
                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                End If

            Else
                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            End If

        Catch ex As Exception
            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            lc_webexception.DatabaseError = ex.Message

        Finally

            If (lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED) Then

                Dim bool_commit As Boolean = obj_mem_conobj.Commit()
                bool_ret = bool_commit

            Else
                Dim bool_rollbk As Boolean = obj_mem_conobj.RollBack()
                bool_ret = False
            End If

            Dim bool_close As Boolean = obj_mem_conobj.Close()
            obj_mem_conobj = Nothing
            lc_objcmd = Nothing
        End Try

        Return bool_ret
    End Function

    'Returns integer
    Public Function InsertTemplateWithNode(ByVal alist_Template As ArrayList, ByVal alist_TemplateNode As ArrayList, _
            ByRef webexception As BrasatiaException.BrasatiaException) As Integer

        ' For a new template (ID 0), inserts the TemplateMas row, writes its new key into
        ' every node's TempMasterID, then processes the nodes in list order within the same
        ' transaction. For an existing template only the master row is updated, and
        ' alist_TemplateNode is never read. The return value is the template key, or 0 when
        ' the master row was not written.
        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim lc_TemplateNodeData As W23ACEntity.TempNodeData
        Dim lc_objcmd As OleDbCommand
        Dim new_ID As Long = 0
        Dim templ_masID As W23ACEntity.TemplateMas
        Dim bool_success As Boolean = False
        ' Holds the key of the most recently inserted node whose TagType is "Tag". It starts
        ' at 0, so the first Tag node in the list gets ParentID 0.
        Dim templ_nodeID As Long = 0
        lc_webexception = webexception
        Try
            If (obj_mem_conobj.Open()) Then
                If (obj_mem_conobj.BeginTransaction()) Then

                    templ_masID = CType(alist_Template.Item(0), W23ACEntity.TemplateMas)
                    lc_objcmd = New OleDbCommand
                    If (templ_masID.ID = 0) Then
                        If (DatabaseSetup.GetInsertQuery(templ_masID, lc_objcmd, "TemplateMas")) Then
                            If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                new_ID = DatabaseSetup.GetNewInsertedID(obj_mem_conobj, "TemplateMas")
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                For Each lc_TemplateNodeData In alist_TemplateNode
                                    lc_objcmd = New OleDbCommand
                                    ' Every node, including one with a non-zero ID, is
                                    ' assigned to the new template before its branch runs.
                                    lc_TemplateNodeData.TempMasterID = new_ID
                                    If (lc_TemplateNodeData.ID = 0) Then
                                        ' Each Tag node is parented to the Tag inserted just
                                        ' before it. For the nodes Tag A, Text, Tag B: A gets
                                        ' ParentID 0 and its new key (say 40) is remembered,
                                        ' Text keeps its own ParentID, B gets ParentID 40, and
                                        ' B's key then becomes the value for the next Tag.
                                        If (lc_TemplateNodeData.TagType = "Tag") Then
                                            lc_TemplateNodeData.ParentID = templ_nodeID
                                        End If
                                        If (DatabaseSetup.GetInsertQuery(lc_TemplateNodeData, lc_objcmd, "TemplateNode")) Then

                                            If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                                If (lc_TemplateNodeData.TagType = "Tag") Then

                                                    ' Read right after the insert on the same
                                                    ' connection, so the value is this Tag node's key.
                                                    ' Non-Tag inserts do not change templ_nodeID.
                                                    templ_nodeID = DatabaseSetup.GetNewInsertedID(obj_mem_conobj, "TemplateNode")
                                                End If
                                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED

                                            Else
                                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                                ' Exit For ends the node loop but not the method.
                                                ' With Message now set to failure, Finally also
                                                ' rolls back the master row inserted above.
                                                Exit For
                                            End If

                                        Else
                                            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                            Exit For
                                        End If

                                    Else
                                        ' Only DelFlag 1 is handled here. In this method every
                                        ' other value, including 2, goes to the update branch.
                                        If (lc_TemplateNodeData.DelFlag = 1) Then

                                            lc_objcmd.CommandType = CommandType.Text
                                            lc_objcmd.CommandText = "DELETE FROM TemplateNode WHERE Parent_ID = ?"
                                            Dim Param As OleDbParameter
                                            Param = lc_objcmd.Parameters.Add(DatabaseSetup.AddParameter("@ID", lc_TemplateNodeData.ID, OleDbType.VarChar))
                                            If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                            Else
                                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                                Exit For
                                            End If

                                        Else
                                            If (DatabaseSetup.GetUpdateQuery(lc_TemplateNodeData, lc_objcmd, "TemplateNode")) Then

                                                If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then

                                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                                Else
                                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                                    Exit For
                                                End If
                                            Else
                                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                                Exit For
                                            End If
                                        End If

                                    End If

                                Next

                            Else
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                ' Used when the master insert affected no rows. No node is
                                ' processed and the transaction rolls back.
                                Exit Try
                            End If
                        Else
                            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                            Exit Try
                        End If
                    Else

                        ' For an existing template this path returns after one TemplateMas
                        ' update, whatever alist_TemplateNode contains.
                        If (DatabaseSetup.GetUpdateQuery(templ_masID, lc_objcmd, "TemplateMas")) Then
                            If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                new_ID = templ_masID.ID
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                            Else
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                            End If
                        Else
                            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED

                        End If

                    End If
                Else
                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                End If

            Else
                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            End If

        Catch ex As Exception
            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            lc_webexception.DatabaseError = ex.Message

        Finally

            If (lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED) Then

                Dim bool_commit As Boolean = obj_mem_conobj.Commit()

            Else
                Dim bool_rollbk As Boolean = obj_mem_conobj.RollBack()
                bool_success = False
            End If


            Dim bool_close As Boolean = obj_mem_conobj.Close()
            obj_mem_conobj = Nothing
            lc_objcmd = Nothing
        End Try

        Return new_ID
    End Function

    ''' <summary>
    ''' Applies NodeTagData changes to table NodeTagData in the company database named by
    ''' connstr. The object must therefore have been built with New(CompID). An ID of 0 inserts;
    ''' otherwise DelFlag 1 deletes the rows whose ParentTagID equals the item's ID, and any
    ''' other value updates the row. There is no TagName delete here, and the first failure
    ''' rolls back the whole list.
    ''' </summary>
    Public Function InsertTemplateNodeTagDataComp(ByVal alist_TemplateNodeData As ArrayList, _
            ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        ' Uses connstr, which only the CompID constructor fills.
        Dim obj_comp_conobj As New ConClass(connstr)
        Dim lc_NodeTagData As W23ACEntity.NodeTagData
        Dim lc_objcmd As OleDbCommand
        Dim bool_ret As Boolean = False

        lc_webexception = webexception
        Try
            If (obj_comp_conobj.Open()) Then

                If (obj_comp_conobj.BeginTransaction()) Then


                    For Each lc_NodeTagData In alist_TemplateNodeData

                        lc_objcmd = New OleDbCommand

                        If (lc_NodeTagData.ID = 0) Then

                            If (DatabaseSetup.GetInsertQuery(lc_NodeTagData, lc_objcmd, "NodeTagData")) Then

                                If (obj_comp_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then

                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED

                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit Try
                                End If

                            Else
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                Exit Try
                            End If

                        Else

                            If (lc_NodeTagData.DelFlag = 1) Then

                                lc_objcmd.CommandType = CommandType.Text
                                ' Removes the tag's child rows, not the tag row itself. A tag
                                ' with no children affects 0 rows and fails the batch.
                                lc_objcmd.CommandText = "DELETE FROM NodeTagData WHERE ParentTagID = ?"

                                Dim Param As OleDbParameter
                                Param = lc_objcmd.Parameters.Add(DatabaseSetup.AddParameter("@ID", lc_NodeTagData.ID, OleDbType.VarChar))

                                If (obj_comp_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit Try
                                End If
                            Else
                                If (DatabaseSetup.GetUpdateQuery(lc_NodeTagData, lc_objcmd, "NodeTagData")) Then

                                    If (obj_comp_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then

                                        lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                    Else
                                        lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                        Exit Try
                                    End If
                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit Try
                                End If
                            End If


                        End If

                    Next

                Else
                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                End If

            Else
                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            End If

        Catch ex As Exception
            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            lc_webexception.DatabaseError = ex.Message

        Finally

            If (lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED) Then

                Dim bool_commit As Boolean = obj_comp_conobj.Commit()

            Else
                Dim bool_rollbk As Boolean = obj_comp_conobj.RollBack()
                bool_ret = False

            End If

            Dim bool_close As Boolean = obj_comp_conobj.Close()
            obj_comp_conobj = Nothing
            lc_objcmd = Nothing
        End Try

        Return bool_ret
    End Function

    ''' <summary>
    ''' Applies the same NodeTagData entities to table NodeData in the word automation database.
    ''' GetInsertQuery and GetUpdateQuery receive "NodeData" as the table name, so they build
    ''' their statements for that table from the NodeTagData fields. The insert, DelFlag 1 and
    ''' update rules, and the rollback on the first failure, match the company version.
    ''' </summary>
    Public Function InsertTemplateNodeTagData(ByVal alist_TemplateNodeData As ArrayList, _
            ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim lc_NodeTagData As W23ACEntity.NodeTagData
        Dim lc_objcmd As OleDbCommand
        Dim bool_ret As Boolean = False

        lc_webexception = webexception
        Try
            If (obj_mem_conobj.Open()) Then

                If (obj_mem_conobj.BeginTransaction()) Then


                    For Each lc_NodeTagData In alist_TemplateNodeData

                        lc_objcmd = New OleDbCommand

                        If (lc_NodeTagData.ID = 0) Then

                            If (DatabaseSetup.GetInsertQuery(lc_NodeTagData, lc_objcmd, "NodeData")) Then

                                If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then

                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED

                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit Try
                                End If

                            Else
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                Exit Try
                            End If

                        Else

                            If (lc_NodeTagData.DelFlag = 1) Then

                                lc_objcmd.CommandType = CommandType.Text
                                ' DelFlag 1 deletes NodeData rows by ParentTagID, using the
                                ' item's ID bound as a positional VarChar parameter.
                                lc_objcmd.CommandText = "DELETE FROM NodeData WHERE ParentTagID = ?"

                                Dim Param As OleDbParameter
                                Param = lc_objcmd.Parameters.Add(DatabaseSetup.AddParameter("@ID", lc_NodeTagData.ID, OleDbType.VarChar))

                                If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit Try
                                End If
                            Else
                                If (DatabaseSetup.GetUpdateQuery(lc_NodeTagData, lc_objcmd, "NodeData")) Then

                                    If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then

                                        lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                    Else
                                        lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                        Exit Try
                                    End If
                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit Try
                                End If
                            End If


                        End If

                    Next

                Else
                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                End If

            Else
                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            End If

        Catch ex As Exception
            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            lc_webexception.DatabaseError = ex.Message

        Finally

            If (lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED) Then

                Dim bool_commit As Boolean = obj_mem_conobj.Commit()
                bool_ret = bool_commit

            Else
                Dim bool_rollbk As Boolean = obj_mem_conobj.RollBack()
                bool_ret = False

            End If

            Dim bool_close As Boolean = obj_mem_conobj.Close()
            obj_mem_conobj = Nothing
            lc_objcmd = Nothing
        End Try

        Return bool_ret
    End Function

    ''' <summary>
    ''' Returns two tables read from NodeTagData. The table named NodeData holds the rows whose
    ''' TempNodeID equals TempNodeId. The table named NodeTagData holds the rows whose
    ''' ParentTagID equals the same value, sorted by Position. Callers must use these DataSet
    ''' table names, which differ from the source table name for the first query.
    ''' </summary>
    Public Function GetNodeTagData(ByVal TempNodeId As Integer) As DataSet

        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim ds_get As New DataSet
        Dim ar_List As New ArrayList
        Dim dtable_name As New ArrayList
        Dim objcmd As OleDbCommand

        Try
            If (obj_mem_conobj.Open()) Then

                objcmd = New OleDbCommand

                ar_List.Add("select * from NodeTagData where TempNodeID = " & TempNodeId)
                dtable_name.Add("NodeData")
                ' The same id filters by ParentTagID here, so this table lists the tag rows
                ' hanging under the node. Ordering by Position returns them as 1, 2, 3
                ' regardless of insertion order.
                ar_List.Add("select * from NodeTagData where ParentTagID = " & TempNodeId & " order by Position " & " ASC")
                dtable_name.Add("NodeTagData")

                objcmd.CommandType = CommandType.Text
                ds_get = obj_mem_conobj.GetDataSet(objcmd, ar_List, dtable_name)

            End If

        Catch ex As Exception

        Finally

            ' Close runs even when Open failed, and the empty or filled DataSet is returned
            ' either way.
            obj_mem_conobj.Close()
            objcmd = Nothing
            obj_mem_conobj = Nothing

        End Try

        Return ds_get

    End Function

#End Region  'End Insert and Update methods for Templates

#Region "Insert and Update methods for ResolutionTypeMas"

    ''' <summary>
    ''' Saves the first ResolutionTypeMas of the list the same way InsertTemplate saves a
    ''' template. An ID of 0 inserts and returns the new key from GetNewInsertedID, and any
    ''' other ID updates and returns that ID. The result is 0 when nothing was written, and the
    ''' transaction commits only when Message ends as MSG_ROW_INSERTED.
    ''' </summary>
    Public Function InsertResolutionType(ByVal alist_Template As ArrayList, _
             ByRef webexception As BrasatiaException.BrasatiaException) As Integer

        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim lc_resolutionmas As W23ACEntity.ResolutionTypeMas
        Dim lc_objcmd As OleDbCommand
        Dim new_ID As Long = 0

        lc_webexception = webexception
        Try
            If (obj_mem_conobj.Open()) Then
                If (obj_mem_conobj.BeginTransaction()) Then

                    ' The list must hold a ResolutionTypeMas at index 0. Any other type
                    ' throws, and the call ends in rollback.
                    lc_resolutionmas = CType(alist_Template.Item(0), W23ACEntity.ResolutionTypeMas)
                    lc_objcmd = New OleDbCommand

                    If (lc_resolutionmas.ID = 0) Then

                        If (DatabaseSetup.GetInsertQuery(lc_resolutionmas, lc_objcmd, "ResolutionTypeMas")) Then
                            If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                ' Read on the same connection right after the insert, before
                                ' the transaction ends, so the value follows this insert.
                                new_ID = DatabaseSetup.GetNewInsertedID(obj_mem_conobj, "ResolutionTypeMas")
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                            Else
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                            End If
                        Else
                            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                        End If

                    Else

                        If (DatabaseSetup.GetUpdateQuery(lc_resolutionmas, lc_objcmd, "ResolutionTypeMas")) Then
                            If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                new_ID = lc_resolutionmas.ID
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                            Else
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                            End If

                        Else
                            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                        End If
                    End If

                Else
                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                End If

            Else
                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            End If


        Catch ex As Exception
            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            lc_webexception.DatabaseError = ex.Message

        Finally

            If (lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED) Then

                Dim bool_commit As Boolean = obj_mem_conobj.Commit()

            Else
                Dim bool_rollbk As Boolean = obj_mem_conobj.RollBack()

            End If


            Dim bool_close As Boolean = obj_mem_conobj.Close()
            obj_mem_conobj = Nothing
            lc_objcmd = Nothing
        End Try

        Return new_ID
    End Function

    'Returns Resolution Type Master.
    Public Function GetResolutionTypeMas() As DataSet

        ' Reads the whole ResolutionTypeMas table into a DataSet table of the same name, with
        ' no filter or ordering.
        Dim conn_obj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim ds_get As New DataSet
        Dim ar_List As New ArrayList
        Dim dtable_name As New ArrayList
        Dim objcmd As OleDbCommand

        Try
            If (conn_obj.Open()) Then

                objcmd = New OleDbCommand

                ar_List.Add("select * from ResolutionTypeMas")
                dtable_name.Add("ResolutionTypeMas")

                objcmd.CommandType = CommandType.Text
                ds_get = conn_obj.GetDataSet(objcmd, ar_List, dtable_name)

            End If

        Catch ex As Exception

        Finally
            conn_obj.Close()
            objcmd = Nothing
            conn_obj = Nothing

        End Try

        Return ds_get

    End Function

    ''' <summary>
    ''' Counts the Resolutionmas rows whose ResolutionTypeID equals Id and returns True when the
    ''' count is above 0. A failed Open or a caught exception also returns False, so the result
    ''' alone cannot tell "not in use" from "could not check". DeleteResolutionType deletes
    ''' without consulting this check.
    ''' </summary>
    Public Function CheckResolutionTypeInUse(ByVal Id As Integer, _
        ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim bool_inuse As Boolean = False
        Dim objcmd As OleDbCommand
        Dim in_user_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim result As Object

        Try

            If (in_user_conobj.Open()) Then
                lc_webexception = webexception
                objcmd = New OleDbCommand
                objcmd.CommandType = CommandType.Text
                objcmd.CommandText = "select count(Id) from Resolutionmas where ResolutionTypeID = " & Id
                result = in_user_conobj.ExecuteScalar(objcmd)
                ' result is an Object compared with 0 through late binding, which compiles
                ' only with Option Strict Off. COUNT yields 0, not Null, when nothing matches.
                If (result > 0) Then
                    bool_inuse = True
                End If
            End If

        Catch ex As Exception
            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            lc_webexception.DatabaseError = ex.Message
        Finally
            in_user_conobj.Close()
            objcmd = Nothing
            in_user_conobj = Nothing
        End Try

        Return bool_inuse

    End Function

    ''' <summary>
    ''' Deletes the ResolutionTypeMas row with this Id as a single statement without a
    ''' transaction. It returns True only when a row was removed; an unknown Id, a failed Open
    ''' or a caught exception returns False.
    ''' </summary>
    Public Function DeleteResolutionType(ByVal Id As Integer, _
        ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim del_flag As Boolean = False
        Dim objcmd As OleDbCommand
        Dim conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim result As Object

        Try

            If (conobj.Open()) Then
                lc_webexception = webexception

                objcmd = New OleDbCommand
                objcmd.CommandType = CommandType.Text
                objcmd.CommandText = "Delete from ResolutionTypeMas where Id = " & Id
                ' The affected-row count is boxed into result and compared late-bound below,
                ' so 1 deleted row gives True and 0 gives False.
                result = conobj.ExecuteNonQuery(objcmd)

                If (result > 0) Then
                    del_flag = True
                End If

            End If


        Catch ex As Exception
            ' The same failure constant used by the insert methods is reused here, and the
            ' provider message goes to DatabaseError.
            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            lc_webexception.DatabaseError = ex.Message

        Finally
            Dim bool_close As Boolean = conobj.Close()
            objcmd = Nothing
            conobj = Nothing
        End Try

        Return del_flag
    End Function

#End Region  'End Insert and Update methods for ResolutionTypeMas

#Region "Insert and Update methods for Resolutionmas"

    ''' <summary>
    ''' Saves the first ResolutionMas of the list in one transaction, using the insert-or-update
    ''' rule of InsertTemplate. An ID of 0 inserts and returns the new key, any other ID updates
    ''' and returns itself, and 0 is returned when nothing was written.
    ''' </summary>
    Public Function InsertResolutionMas(ByVal alist_ResolutionMas As ArrayList, _
             ByRef webexception As BrasatiaException.BrasatiaException) As Integer

        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim lc_resolutionMas As W23ACEntity.ResolutionMas
        Dim lc_objcmd As OleDbCommand
        Dim new_ID As Long = 0

        lc_webexception = webexception
        Try
            If (obj_mem_conobj.Open()) Then
                If (obj_mem_conobj.BeginTransaction()) Then

                    lc_resolutionMas = CType(alist_ResolutionMas.Item(0), W23ACEntity.ResolutionMas)
                    lc_objcmd = New OleDbCommand

                    If (lc_resolutionMas.ID = 0) Then

                        If (DatabaseSetup.GetInsertQuery(lc_resolutionMas, lc_objcmd, "ResolutionMas")) Then
                            If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                ' Taken from the same open transaction immediately after the
                                ' insert, so it refers to the row just added.
                                new_ID = DatabaseSetup.GetNewInsertedID(obj_mem_conobj, "ResolutionMas")
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                            Else
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                            End If
                        Else
                            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                        End If

                    Else

                        If (DatabaseSetup.GetUpdateQuery(lc_resolutionMas, lc_objcmd, "ResolutionMas")) Then
                            If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                new_ID = lc_resolutionMas.ID
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                            Else
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                            End If

                        Else
                            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                        End If
                    End If

                Else
                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                End If

            Else
                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            End If

        Catch ex As Exception
            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            lc_webexception.DatabaseError = ex.Message

        Finally

            If (lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED) Then

                Dim bool_commit As Boolean = obj_mem_conobj.Commit()

            Else
                Dim bool_rollbk As Boolean = obj_mem_conobj.RollBack()

            End If


            Dim bool_close As Boolean = obj_mem_conobj.Close()
            obj_mem_conobj = Nothing
            lc_objcmd = Nothing
        End Try

        Return new_ID
    End Function

    'Returns ResolutionMas.
    Public Function GetResolutionMas() As DataSet

        ' Reads every ResolutionMas row, unfiltered and unsorted, into a table named
        ' ResolutionMas.
        Dim conn_obj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim ds_get As New DataSet
        Dim ar_List As New ArrayList
        Dim dtable_name As New ArrayList
        Dim objcmd As OleDbCommand

        Try
            If (conn_obj.Open()) Then

                objcmd = New OleDbCommand

                ar_List.Add("select * from ResolutionMas")
                dtable_name.Add("ResolutionMas")

                objcmd.CommandType = CommandType.Text
                ds_get = conn_obj.GetDataSet(objcmd, ar_List, dtable_name)

            End If

        Catch ex As Exception

        Finally
            conn_obj.Close()
            objcmd = Nothing
            conn_obj = Nothing

        End Try

        Return ds_get

    End Function

    ''' <summary>
    ''' Returns a ResolutionMas table holding the rows whose ID equals the argument. The table
    ''' is empty when none match or when the read fails.
    ''' </summary>
    Public Function GetResolutionMasById(ByVal ID As Integer) As DataSet

        Dim conn_obj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim ds_get As New DataSet
        Dim ar_List As New ArrayList
        Dim dtable_name As New ArrayList
        Dim objcmd As OleDbCommand

        Try
            If (conn_obj.Open()) Then

                objcmd = New OleDbCommand

                ar_List.Add("select * from ResolutionMas where ID = " & ID)
                dtable_name.Add("ResolutionMas")

                objcmd.CommandType = CommandType.Text
                ds_get = conn_obj.GetDataSet(objcmd, ar_List, dtable_name)

            End If

        Catch ex As Exception

        Finally
            conn_obj.Close()
            objcmd = Nothing
            conn_obj = Nothing

        End Try

        Return ds_get

    End Function

    ''' <summary>
    ''' Counts the TemplateMas rows whose ResolutionID equals Id, so True means at least one
    ''' template refers to this resolution. Like the type check, a failed Open or an exception
    ''' also yields False. DeleteResolutionMas does not call it.
    ''' </summary>
    Public Function CheckResolutionMasterInUse(ByVal Id As Integer, _
        ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim bool_inuse As Boolean = False
        Dim objcmd As OleDbCommand
        Dim in_user_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim result As Object

        Try

            If (in_user_conobj.Open()) Then
                lc_webexception = webexception
                objcmd = New OleDbCommand
                objcmd.CommandType = CommandType.Text
                objcmd.CommandText = "select count(Id) from TemplateMas where ResolutionID = " & Id
                result = in_user_conobj.ExecuteScalar(objcmd)
                ' The late-bound comparison of the scalar Object relies on Option Strict Off.
                ' For a count of 2 the result is True, and for 0 it is False.
                If (result > 0) Then
                    bool_inuse = True
                End If


            End If


        Catch ex As Exception
            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            lc_webexception.DatabaseError = ex.Message
        Finally
            in_user_conobj.Close()
            objcmd = Nothing
            in_user_conobj = Nothing
        End Try

        Return bool_inuse

    End Function

    ''' <summary>
    ''' Removes the ResolutionMas row with this Id in one statement, without a transaction. True
    ''' means a row was deleted; an unknown Id, a failed Open or an exception gives False.
    ''' </summary>
    Public Function DeleteResolutionMas(ByVal Id As Integer, _
        ByRef webexception As BrasatiaException.BrasatiaException) As Boolean
        Dim del_flag As Boolean = False
        Dim objcmd As OleDbCommand
        Dim conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim result As Object

        Try
            If (conobj.Open()) Then
                lc_webexception = webexception
                objcmd = New OleDbCommand
                objcmd.CommandType = CommandType.Text
                ' The double space before where is harmless. The Id is joined into the SQL
                ' text, giving Delete from ResolutionMas  where Id =7 for Id 7.
                objcmd.CommandText = "Delete from ResolutionMas  where Id =" & Id
                result = conobj.ExecuteNonQuery(objcmd)

                If (result > 0) Then
                    del_flag = True
                End If

            End If


        Catch ex As Exception
            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            lc_webexception.DatabaseError = ex.Message

        Finally
            Dim bool_close As Boolean = conobj.Close()
            objcmd = Nothing
            conobj = Nothing
        End Try

        Return del_flag
    End Function

#End Region  'End Insert and Update methods for ResolutionMas

#Region "Insert and Update methods for FormatSetting"

    ''' <summary>
    ''' Inserts or updates each FormatSettingMas in the list inside one transaction, choosing
    ''' insert when Id is 0 and update otherwise. The check after each item stops the loop at
    ''' the first failure, and the Finally block rolls back all items. There is no delete case
    ''' for format settings.
    ''' </summary>
    Public Function InsertFormatSetting(ByVal alist_FormatSettingMas As ArrayList, _
            ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim lc_FormatSettingMas As W23ACEntity.FormatSettingMas
        Dim lc_objcmd As OleDbCommand
        Dim bool_ret As Boolean = False

        lc_webexception = webexception
        Try
            If (obj_mem_conobj.Open()) Then
                If (obj_mem_conobj.BeginTransaction()) Then



                    For Each lc_FormatSettingMas In alist_FormatSettingMas

                        If (lc_FormatSettingMas.Id = 0) Then

                            ' A new command is created per item, inside each branch, so no
                            ' parameters carry over from the previous setting.
                            lc_objcmd = New OleDbCommand

                            If (DatabaseSetup.GetInsertQuery(lc_FormatSettingMas, lc_objcmd, "FormatSetting")) Then

                                If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then

                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED

                                End If

                            Else
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED

                            End If

                        Else
                            lc_objcmd = New OleDbCommand
                            If (DatabaseSetup.GetUpdateQuery(lc_FormatSettingMas, lc_objcmd, "FormatSetting")) Then

                                If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then

                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit For
                                End If

                            End If

                        End If


                        ' Catches the failure cases that did not leave the loop themselves,
                        ' such as a failed insert, so the loop never continues past a failed
                        ' item.
                        If (lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED) Then
                            Exit For
                        End If

                    Next

                Else
                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                End If

            Else
                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            End If


        Catch ex As Exception
            ' Only Message is set in this Catch. DatabaseError keeps whatever value it held
            ' before the call.
            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED

        Finally

            ' Commits only when the last processed setting reported success. Any earlier
            ' failure has already stopped the loop, so that failure is the final Message.
            If (lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED) Then

                Dim bool_commit As Boolean = obj_mem_conobj.Commit()
                bool_ret = bool_commit

            Else
                Dim bool_rollbk As Boolean = obj_mem_conobj.RollBack()
                bool_ret = False
            End If

            Dim bool_close As Boolean = obj_mem_conobj.Close()
            obj_mem_conobj = Nothing
            lc_objcmd = Nothing
        End Try

        Return bool_ret
    End Function

    Public Function GetDataFormatSetting() As DataSet

        ' Reads the whole FormatSetting table into a DataSet table of the same name. An empty
        ' DataSet comes back on any failure.
        Dim conn_obj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim ds_get As New DataSet
        Dim ar_List As New ArrayList
        Dim dtable_name As New ArrayList
        Dim objcmd As OleDbCommand

        Try
            If (conn_obj.Open()) Then

                objcmd = New OleDbCommand

                ar_List.Add("select * from FormatSetting")
                dtable_name.Add("FormatSetting")

                objcmd.CommandType = CommandType.Text
                ds_get = conn_obj.GetDataSet(objcmd, ar_List, dtable_name)

            End If

        Catch ex As Exception

        Finally
            conn_obj.Close()
            objcmd = Nothing
            conn_obj = Nothing

        End Try

        Return ds_get

    End Function

#End Region  'End Insert and Update methods for FormatSetting

#Region "Insert and Update methods for Designer"

    Public Function GetDesignerData() As DataSet

        ' Reads every DesignerMas row into a table named DesignerMas, with no ordering applied
        ' in SQL.
        Dim conn_obj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim ds_get As New DataSet
        Dim ar_List As New ArrayList
        Dim dtable_name As New ArrayList
        Dim objcmd As OleDbCommand

        Try
            If (conn_obj.Open()) Then

                objcmd = New OleDbCommand

                ar_List.Add("select * from DesignerMas")
                dtable_name.Add("DesignerMas")

                objcmd.CommandType = CommandType.Text
                ds_get = conn_obj.GetDataSet(objcmd, ar_List, dtable_name)

            End If

        Catch ex As Exception

        Finally
            conn_obj.Close()
            objcmd = Nothing
            conn_obj = Nothing

        End Try

        Return ds_get

    End Function


    ''' <summary>
    ''' Inserts or updates each DesignerMas in one transaction, choosing insert when Id is 0. A
    ''' new entry's Position is set to its own new Id, so fresh entries sort after older ones by
    ''' creation order. The first failed item stops the loop, and every item in the list is
    ''' rolled back.
    ''' </summary>
    Public Function Insert_DesignerMas(ByVal alist_DesignerMas As ArrayList, _
            ByRef webexception As BrasatiaException.BrasatiaException) As Boolean

        Dim obj_mem_conobj As New ConClass(DatabaseSetup.DBWordAutomation)
        Dim lc_DesignerMas As W23ACEntity.DesignerMas
        Dim lc_objcmd As OleDbCommand
        Dim bool_ret As Boolean = False

        lc_webexception = webexception
        Try
            If (obj_mem_conobj.Open()) Then
                If (obj_mem_conobj.BeginTransaction()) Then


                    For Each lc_DesignerMas In alist_DesignerMas

                        If (lc_DesignerMas.Id = 0) Then

                            lc_objcmd = New OleDbCommand

                            If (DatabaseSetup.GetInsertQuery(lc_DesignerMas, lc_objcmd, "DesignerMas")) Then

                                If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                    ' Read right after the insert on the same connection, so
                                    ' this is the new entry's key. It is then used both as the
                                    ' row to update and as the Position value.
                                    Dim intIDInserted As Integer = DatabaseSetup.GetNewInsertedID(obj_mem_conobj, "DesignerMas")
                                    ' A key of 0 or less counts as a failed insert. The check
                                    ' after the branch then stops the loop and the batch rolls
                                    ' back.
                                    If intIDInserted > 0 Then
                                        lc_objcmd = New OleDbCommand
                                        lc_objcmd.CommandType = CommandType.Text
                                        ' Position is written as quoted text. For a new Id of
                                        ' 17 the statement is update DesignerMas set Position
                                        ' = '17' where Id = 17.
                                        lc_objcmd.CommandText = "update DesignerMas set Position = '" & intIDInserted & "' where Id = " & intIDInserted
                                        If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then
                                            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                        Else
                                            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                        End If
                                    Else
                                        lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    End If

                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit For
                                End If

                            Else
                                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                Exit For
                            End If

                        Else
                            lc_objcmd = New OleDbCommand
                            ' Existing entries go through GetUpdateQuery, so their Position is
                            ' whatever the entity carries and is not reset to their Id.
                            If (DatabaseSetup.GetUpdateQuery(lc_DesignerMas, lc_objcmd, "DesignerMas")) Then

                                If (obj_mem_conobj.ExecuteNonQuery(lc_objcmd) > 0) Then

                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED
                                Else
                                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                                    Exit For
                                End If

                            End If

                        End If


                        ' Stops at the first failure that did not already leave the loop, such
                        ' as a Position update that affected no rows.
                        If (lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED) Then
                            Exit For
                        End If

                    Next

                Else
                    lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
                End If

            Else
                lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED
            End If


        Catch ex As Exception

            lc_webexception.Message = Utility23AC.MSG_ROW_INSERTFAILED

        Finally

            ' A commit needs the last processed entry's insert-and-position steps, or its
            ' update, to have succeeded. Anything else rolls back every entry in the list.
            If (lc_webexception.Message = Utility23AC.MSG_ROW_INSERTED) Then

                Dim bool_commit As Boolean = obj_mem_conobj.Commit()
                bool_ret = bool_commit

            Else
                Dim bool_rollbk As Boolean = obj_mem_conobj.RollBack()
                bool_ret = False
            End If

            Dim bool_close As Boolean = obj_mem_conobj.Close()
            obj_mem_conobj = Nothing
            lc_objcmd = Nothing
        End Try

        Return bool_ret
    End Function

#End Region  'End Insert and Update methods for Designer

End Class
