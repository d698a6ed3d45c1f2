Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DataSet whose DataTagging table holds the account tree: each row gives its account
    ''' number, its parent (AM_GA_Account_Code), its schema id, its IsCaptial flag and its value
    ''' date.
    ''' </summary>
    Private Report As DataSet
    ''' <summary>
    ''' Document type matched against ST_Document_Type to fill the Last Period column and
    ''' Tag(4).
    ''' </summary>
    Private perd As Integer
    ''' <summary>
    ''' Document type matched against ST_Document_Type to fill the This Period column and
    ''' Tag(3).
    ''' </summary>
    Private cper As Integer
    ''' <summary>
    ''' Source of the period amounts that are summed into the period cells.
    ''' </summary>
    Private sSD_PM_Templates As DataSet
    ''' <summary>
    ''' Source of the override rows; a match here marks a period cell as user-modified.
    ''' </summary>
    Private ssd_IC_Templates As DataSet
    ''' <summary>
    ''' Maps each trimmed account number to its node's FullIndexPath, so a node can be found by
    ''' account number after binding.
    ''' </summary>
    Private Gridrows As Hashtable
    ''' <summary>
    ''' Trimmed row names listed here are drawn bold, along with names containing Total or Net.
    ''' </summary>
    Private GridrowsBold As Hashtable
    ''' <summary>
    ''' Trimmed account numbers listed here get the same grey styling as capital accounts.
    ''' </summary>
    Private Gridrowsic As Hashtable
    ''' <summary>
    ''' Account numbers of non-capital nodes. Because each one is added after its subtree is
    ''' bound, children come before their parent.
    ''' </summary>
    Private fhnodelist As ArrayList

    ''' <summary>
    ''' Fills both period cells of a node by summing ST_Account_Amount over the rows with this
    ''' account number and the matching document type. For example, two perd rows of 100 and 50
    ''' give a Last Period value of 150. Any missing table or matching row gives an empty
    ''' string.
    ''' </summary>
    Private Sub BindLastPeriodRow(ByRef e As AdvancedDataGridView.TreeGridNode, ByVal colname As String)
        If sSD_PM_Templates IsNot Nothing Then
            If sSD_PM_Templates.Tables("ST_Short_Data") IsNot Nothing Then
                Dim dtr As DataRow()
                Dim calccolvalue As Double
                Try
                    ' Select is used only to test whether any row matches, because Compute's
                    ' Sum over no rows would not produce a number.
                    dtr = sSD_PM_Templates.Tables("ST_Short_Data").Select("ST_Account_No='" & str.Keep_SqlInjection(colname).Trim & "' and  ST_Document_Type=" & perd)
                    If dtr.Length > 0 Then
                        calccolvalue = str.GetValue(sSD_PM_Templates.Tables("ST_Short_Data").Compute("Sum(ST_Account_Amount)", "ST_Account_No='" & str.Keep_SqlInjection(colname).Trim & "' and  ST_Document_Type=" & perd))
                        e.Cells("Last Period").Value = calccolvalue
                    Else
                        e.Cells("Last Period").Value = ""
                    End If
                    dtr = sSD_PM_Templates.Tables("ST_Short_Data").Select("ST_Account_No='" & str.Keep_SqlInjection(colname).Trim & "' and  ST_Document_Type=" & cper)
                    If dtr.Length > 0 Then
                        calccolvalue = str.GetValue(sSD_PM_Templates.Tables("ST_Short_Data").Compute("Sum(ST_Account_Amount)", "ST_Account_No='" & str.Keep_SqlInjection(colname).Trim & "' and  ST_Document_Type=" & cper))
                        e.Cells("This Period").Value = calccolvalue
                    Else
                        e.Cells("This Period").Value = ""
                    End If
                Catch ex As Exception
                End Try
            Else
                e.Cells("Last Period").Value = ""
                e.Cells("This Period").Value = ""
            End If
        Else
            e.Cells("Last Period").Value = ""
            e.Cells("This Period").Value = ""
        End If
    End Sub

    ''' <summary>
    ''' Highlights an overridden value: cell i becomes blue, bold Arial 10. GridrowsCol undoes
    ''' it.
    ''' </summary>
    Public Sub SetModifiedFont(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal i As Integer)
        node.Cells(i).Style.ForeColor = Color.Blue
        node.Cells(i).Style.Font = New System.Drawing.Font("Arial", 10, FontStyle.Bold)
    End Sub

    ''' <summary>
    ''' Marks cells only and never clears them, so it suits freshly created nodes. It checks
    ''' both periods: perd marks cell 3 and stores the account number in Tag(4), and cper marks
    ''' cell 2 and fills Tag(3). The node's Tag must already have five entries.
    ''' </summary>
    Private Sub OverrideChildern(ByRef e As AdvancedDataGridView.TreeGridNode, ByVal colname As String)
        If ssd_IC_Templates IsNot Nothing Then
            If ssd_IC_Templates.Tables("ST_Short_Data") IsNot Nothing Then
                Dim dtr As DataRow()
                Try
                    dtr = ssd_IC_Templates.Tables("ST_Short_Data").Select("ST_Account_No='" & str.Keep_SqlInjection(colname).Trim & "' and  ST_Document_Type=" & perd)
                    If dtr.Length > 0 Then
                        SetModifiedFont(e, 3)
                        e.Tag(4) = CStr(dtr(0).Item("ST_Account_No"))
                    End If
                    dtr = ssd_IC_Templates.Tables("ST_Short_Data").Select("ST_Account_No='" & str.Keep_SqlInjection(colname).Trim & "' and  ST_Document_Type=" & cper)
                    If dtr.Length > 0 Then
                        SetModifiedFont(e, 2)
                        e.Tag(3) = CStr(dtr(0).Item("ST_Account_No"))
                    End If

                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the override state of one period only, chosen by SD. A match highlights the
    ''' cell and stores the account number, and no match clears the Tag slot and restores normal
    ''' styling. When SD equals neither perd nor cper, nothing changes. When perd equals cper,
    ''' only the perd branch runs.
    ''' </summary>
    Private Sub OverrideChildern(ByRef e As AdvancedDataGridView.TreeGridNode, ByVal colname As String, ByVal SD As Integer)
        Dim dtr As DataRow()
        If ssd_IC_Templates IsNot Nothing Then
            If ssd_IC_Templates.Tables("ST_Short_Data") IsNot Nothing Then
                Try
                    If SD = perd Then
                        dtr = ssd_IC_Templates.Tables("ST_Short_Data").Select("ST_Account_No='" & str.Keep_SqlInjection(colname).Trim & "' and  ST_Document_Type=" & perd)
                        If dtr.Length > 0 Then
                            SetModifiedFont(e, 3)
                            e.Tag(4) = CStr(dtr(0).Item("ST_Account_No"))
                        Else
                            e.Tag(4) = ""
                            GridrowsCol(e, 3)
                        End If
                    ElseIf SD = cper Then
                        dtr = ssd_IC_Templates.Tables("ST_Short_Data").Select("ST_Account_No='" & str.Keep_SqlInjection(colname).Trim & "' and  ST_Document_Type=" & cper)
                        If dtr.Length > 0 Then
                            SetModifiedFont(e, 2)
                            e.Tag(3) = CStr(dtr(0).Item("ST_Account_No"))
                        Else
                            e.Tag(3) = ""
                            GridrowsCol(e, 2)
                        End If
                    End If


                Catch ex As Exception
                End Try
            Else
                e.Tag(3) = ""
                GridrowsCol(e, 2)
                e.Tag(4) = ""
                GridrowsCol(e, 3)
            End If
        Else
            e.Tag(3) = ""
            GridrowsCol(e, 2)
            e.Tag(4) = ""
            GridrowsCol(e, 3)
        End If
    End Sub

    ''' <summary>
    ''' Restores the default look of a cell: black, regular Arial 10.
    ''' </summary>
    Private Sub GridrowsCol(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal col As Integer)
        e.Cells(col).Style.ForeColor = Color.Black
        e.Cells(col).Style.Font = New System.Drawing.Font("Arial", 10, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree from Report. It clears the node list, the grid and the path map,
    ''' adds each root node, then recurses into that root's children.
    ''' </summary>
    Private Sub BindTreeData_FromDataBase()
        fhnodelist = New ArrayList
        GxgvInputSheetTreeGrid.Nodes.Clear()
        Gridrows = New Hashtable
        Dim newnode As AdvancedDataGridView.TreeGridNode
        Dim parentacc As Integer
        Dim dtr As DataRow()
        ' The parent of the first row with account type 399 decides which rows are roots. With
        ' no such row, 399 itself is used as the parent code.
        dtr = Report.Tables("DataTagging").Select("AM_Account_Type=399")
        parentacc = 399
        If dtr.Length > 0 Then
            parentacc = CType(dtr(0).Item("AM_GA_Account_Code"), Integer)
        End If

        Dim dr() As DataRow = Report.Tables("DataTagging").Select("AM_GA_Account_Code=" & parentacc)
        Dim row As DataRow 'Hold each row one by one 
        For Each row In dr
            newnode = GxgvInputSheetTreeGrid.Nodes.Add(row.Item("AM_Account_Description"))
            newnode.Cells("Name").Value = row.Item("AM_Account_Description")
            newnode.Cells("AccountNo").Value = row.Item("AM_Account_No")
            ' Root Tags hold only account number, IsCaptial and value date. OverrideChildern
            ' is never called on roots, so slots 3 and 4 are never needed here.
            newnode.Tag = New ArrayList()
            newnode.Tag.Add(row.Item("AM_Account_No"))
            newnode.Tag.Add(row.Item("IsCaptial"))
            newnode.Tag.Add(row.Item("AM_Value_Date"))
            newnode.DefaultCellStyle.ForeColor = Color.DimGray
            ' Root rows get a light grey background on their AccountNo, Name and Aggregate
            ' columns.
            newnode.Cells("AccountNo").Style.BackColor = Color.FromArgb(224, 224, 224)
            newnode.Cells("Name").Style.BackColor = Color.FromArgb(224, 224, 224)
            newnode.Cells("Aggregate").Style.BackColor = Color.FromArgb(224, 224, 224)
            newnode.ImageIndex = 3
            BindLastPeriodRow(newnode, row.Item("AM_Account_No"))
            BindTreeData_FromDataBaseBasedonSchema(newnode)
        Next
        ' Only the first root is expanded. Its capital descendants are opened later by
        ' LoadTopFSGrid.
        If GxgvInputSheetTreeGrid.Nodes.Count > 0 Then
            GxgvInputSheetTreeGrid.Nodes.Item(0).Expand()
        End If
    End Sub

    ''' <summary>
    ''' Adds the children of node e: rows whose parent code equals e's account number and whose
    ''' schema id matches the combo. Each child is styled, filled with period amounts and
    ''' override marks, and recorded in Gridrows. The method then recurses, so the whole subtree
    ''' is built depth-first.
    ''' </summary>
    Private Sub BindTreeData_FromDataBaseBasedonSchema(ByVal e As AdvancedDataGridView.TreeGridNode)
        Dim newnode As AdvancedDataGridView.TreeGridNode
        Dim dr() As DataRow = Report.Tables("DataTagging").Select("AM_GA_Account_Code='" & e.Tag(0) & "' and AM_Schema_Id='" & cmb_tagtype.ItemData(cmb_tagtype.SelectedIndex).ToString.Trim & "'")
        Dim row As DataRow 'Hold each row one by one 

        For Each row In dr
            newnode = e.Nodes.Add(row.Item("AM_Account_Description"))
            newnode.Cells("AccountNo").Value = row.Item("AM_Account_No")
            newnode.Tag = New ArrayList()
            newnode.Tag.Add(row.Item("AM_Account_No"))
            newnode.Tag.Add(row.Item("IsCaptial"))
            newnode.Tag.Add(row.Item("AM_Value_Date"))
            ' Slots 3 and 4 hold the override account numbers for This Period and Last Period.
            ' They start empty so that OverrideChildern can assign them by index.
            newnode.Tag.Add("")
            newnode.Tag.Add("")

            ' Capital accounts, the named section headings and accounts in Gridrowsic all get
            ' grey text and image 3. Every other account gets image 6.
            If str.GetValue(row.Item("IsCaptial"), "0") = 1 Or CStr(row.Item("AM_Account_Description")).Trim = "LIABILITY" Or CStr(row.Item("AM_Account_Description")).Trim = "EQUITY" Or CStr(row.Item("AM_Account_Description")).Trim = "ASSET" Or CStr(row.Item("AM_Account_Description")).Trim = "NON-CURRENT ASSET" Or Gridrowsic.Contains(row.Item("AM_Account_No").ToString.Trim) Or CStr(row.Item("AM_Account_Description")).Trim = "Revenue and Expenses - HAVING NATURE RELATED TO FUNDS RECEIVED" Then
                newnode.DefaultCellStyle.ForeColor = Color.DimGray
                If CStr(row.Item("AM_Account_Description")).Trim = "Revenue and Expenses - HAVING NATURE RELATED TO FUNDS RECEIVED" Or CStr(row.Item("AM_Account_Description")).Trim = "EQUITY" Or CStr(row.Item("AM_Account_Description")).Trim = "ASSET" Or CStr(row.Item("AM_Account_Description")).Trim = "NON-CURRENT ASSET" Then
                    newnode.ImageIndex = 3
                    newnode.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 10, FontStyle.Bold)
                Else
                    newnode.ImageIndex = 3
                End If
            Else
                newnode.ImageIndex = 6
            End If
            If CStr(newnode.Cells("Name").Value).Trim.Contains("Total") Or CStr(newnode.Cells("Name").Value).Trim.Contains("Net") Or GridrowsBold.Contains(CStr(newnode.Cells("Name").Value).Trim) Then
                ' EQUITY is excluded here, even when GridrowsBold lists it.
                If CStr(newnode.Cells("Name").Value).Trim <> "EQUITY" Then
                    newnode.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 10, FontStyle.Bold)
                    newnode.DefaultCellStyle.ForeColor = Color.DimGray
                End If
            End If
            BindLastPeriodRow(newnode, row.Item("AM_Account_No"))
            OverrideChildern(newnode, row.Item("AM_Account_No"))
            ' If an account number appears twice, the first node's path is kept, since
            ' Hashtable.Add would throw on a duplicate key.
            If Not Gridrows.Contains(row.Item("AM_Account_No").ToString.Trim) Then
                Gridrows.Add(row.Item("AM_Account_No").ToString.Trim, GxgvInputSheetTreeGrid.FullIndexPath(newnode))
            End If
            BindTreeData_FromDataBaseBasedonSchema(newnode)
            ' This runs after the recursion, so a node's descendants are listed before the
            ' node itself.
            If str.GetValue(row.Item("IsCaptial"), "0") <> 1 Then
                fhnodelist.Add(row.Item("AM_Account_No"))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The form is disposed as soon as it starts closing, so it cannot be shown again.
    ''' </summary>
    Private Sub frm_FinancialTagging_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose(True)
    End Sub

    Private Sub frm_FinancialTagging_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' RunWorkerAsync throws if the worker is already busy, so Load must only start it
        ' once.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Changing the statement type rebuilds the tree for the new schema. For any type except
    ''' PL, the capital branches under the first root are then expanded, and BindPeriod runs
    ''' last.
    ''' </summary>
    Private Sub cmb_tagtype_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmb_tagtype.SelectedIndexChanged
        BindTreeData_FromDataBase()
        If Not cmb_tagtype.Text = "PL" Then
            If GxgvInputSheetTreeGrid.Nodes.Count > 0 Then
                LoadTopFSGrid(GxgvInputSheetTreeGrid.Nodes(0))
            End If
        End If
        BindPeriod()
    End Sub

    Private Sub GVtrialBalanceDetails_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GxgvInputSheetTreeGrid.CellClick
    End Sub

    Private Sub Lnk_Expand_one_level_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lnk_Expand_one_level.Click
        ' Requires a selected node. The node opens one level, and its capital children are
        ' then opened recursively.
        If GxgvInputSheetTreeGrid.CurrentNode IsNot Nothing Then
            GxgvInputSheetTreeGrid.CurrentNode.Expand()
            LoadTopFSGrid(GxgvInputSheetTreeGrid.CurrentNode)
        End If
    End Sub

    ''' <summary>
    ''' Walks e's children and expands every child flagged capital in Tag(1), then descends into
    ''' it. Non-capital children stop the descent, so only chains of capital accounts open.
    ''' </summary>
    Private Sub LoadTopFSGrid(ByVal e As AdvancedDataGridView.TreeGridNode)
        Dim cn As AdvancedDataGridView.TreeGridNode
        For Each cn In e.Nodes
            If CInt(str.GetValue(cn.Tag(1), "0")) = 1 Then
                cn.Expand()
                ' Lets the grid repaint between expansions, so a deep tree shows its progress
                ' while it is being opened.
                System.Windows.Forms.Application.DoEvents()
                LoadTopFSGrid(cn)
            End If
        Next
    End Sub
End Class
