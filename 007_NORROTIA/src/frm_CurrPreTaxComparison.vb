Imports W23ACBLL
''' <summary>
''' Tree grid screen that lists presentation tags under their parents and fills two value cells per
''' row from the comparison data set, so both years of a tag can be read side by side and differing
''' values stand out.
''' </summary>
Public Class frm_CurrPreTaxComparison
    ''' <summary>
    ''' Holds the "Presentation" table for CurrentYearNum. BindData and BindSubTags walk its parent
    ''' links to build the tree.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' Holds the "tbl_temp" table that SetModifiedFont sums per tag caption, both for the
    ''' open-style value and for the previous year's value.
    ''' </summary>
    Dim dsCompare As DataSet
    ''' <summary>
    ''' Serves both as the year passed to the comparison and footnote queries and as the value
    ''' matched against the usercode column in every tbl_temp filter.
    ''' </summary>
    Dim CurDateNUM As Integer
    Dim CurrentDate As Boolean = (CInt(Common.GetCommonSetting("PreviousDateopt")) <> 0)
    Dim CurrentYearNum As Integer
    Dim PrevoiusYearNUM As Integer


    Dim BLL As Presentation_BLL
    Dim Tbll As FinancialTag_BLL
    Dim fcn As FootNotes_BLL
    Dim FootNoteds As DataSet
    Dim wafrm As frm_wait
    ''' <summary>
    ''' Only the keys are looked up, by trimmed caption; a caption found here gets the bold grey
    ''' monetary styling in BindSubTags.
    ''' </summary>
    Dim Monetary_tagexlcude As Hashtable
    Public Property FootNodeSaved As Boolean
    Public Property TagDataSaved As Boolean
    Dim TTip As New ToolTip
    ''' <summary>
    ''' Only the keys are consulted, through Contains on the trimmed tagname; a match is drawn grey
    ''' with image 1, the same as a type 0 row.
    ''' </summary>
    Dim FinalPathExist_Hashtable As Hashtable

    Public Sub New()
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' The call order matters: both lookup tables and the combo items must exist before
    ''' LoadComparison binds, because BindSubTags reads all three. The combo is refilled before its
    ''' Text is set, so Fintype can match only "All Tag" or "Statement Tag".
    ''' </summary>
    Public Sub SendOption(ByVal Fintype As String)
        Dim f As New FormResizer.FormResizer
        f.SetGridAlternet(CBool(Common.GetCommonSetting("EnableAlternate")))

        Call f.ResizeForm(Me, 25, 18)
        Call ExcludeMonetary_tabItems()
        Call Exe_IncludeTagsForCompare()
        Call IncludeNoStatement_Tquery()
        cmb_tagtype.Text = Fintype.Trim()
        LoadComparison()
    End Sub

    Private Sub LoadComparison()
        ' Starts from last calendar year, so any run in 2012 or later gives CurDateNUM of at least
        ' 2011 and the fixed pair 2011/2010. Only a last year of 2010 or earlier falls back to
        ' 2010/2009.
        CurDateNUM = Year(Date.Now) - 1
        If CurDateNUM >= 2011 Then
            PrevoiusYearNUM = 2010
            CurrentYearNum = 2011
        Else
            PrevoiusYearNUM = 2009
            CurrentYearNum = 2010
        End If
        ' Data must be loaded before binding: BindData reads ds directly, and SetModifiedFont and
        ' ShowNote read dsCompare and FootNoteds.
        LoadAllData()
        BindData()
        If trv_Presentation.Nodes.Count > 0 Then
            ExpandNodes(trv_Presentation.Nodes(0))
        End If


    End Sub
    Private Sub Exe_IncludeTagsForCompare()
        FinalPathExist_Hashtable = New Hashtable

        ' Keys are the exact trimmed tag names; Hashtable.Add throws on a duplicate key, so each
        ' name may appear only once.
        FinalPathExist_Hashtable.Add("Assets, Total", "")
        FinalPathExist_Hashtable.Add("Liabilities and Equity, Total", "")
        FinalPathExist_Hashtable.Add("Liabilities, Total", "Liabilities")
        FinalPathExist_Hashtable.Add("Liabilities and Equity, Total Noncurrent", "Liabilities and equity")
        FinalPathExist_Hashtable.Add("Liabilities, Total Noncurrent", "Liabilities")
        FinalPathExist_Hashtable.Add("Liabilities and Equity, Total Current", "Liabilities and equity")
    End Sub

    Private Sub ExcludeMonetary_tabItems()
        Monetary_tagexlcude = New Hashtable

        Monetary_tagexlcude.Add("Stockholders' equity information", "")
        Monetary_tagexlcude.Add("Unaudited interim financial statements", "")
        Monetary_tagexlcude.Add("Aggregate balance as of beginning of period from Franchisor", "")
        Monetary_tagexlcude.Add("Aggregate balance as of beginning of period from Partnership", "")
        Monetary_tagexlcude.Add("Aggregate balance as of beginning of period from Manager", "")
        Monetary_tagexlcude.Add("Aggregate net loss from Franchisor", "")

    End Sub

    Private Sub IncludeNoStatement_Tquery()
        ' Items and ItemData are cleared and filled in step, so the selected index picks the
        ' matching ItemData entry. "Statement Tag" at index 1 maps to "1", which BindSubTags uses
        ' as the type filter.
        cmb_tagtype.Items.Clear()
        cmb_tagtype.ItemData.Clear()
        cmb_tagtype.Items.Add("All Tag")
        cmb_tagtype.Items.Add("Statement Tag")
        cmb_tagtype.ItemData.Add("All")
        cmb_tagtype.ItemData.Add("1")
    End Sub

    Private Sub GetData()
        BLL = New Presentation_BLL
        ' Loads the tag tree for the current year of the pair, not for CurDateNUM. The BLL
        ' instance is dropped right after the call.
        ds = BLL.GetdataPresentation(CurrentYearNum, Common.UserCode)
        BLL = Nothing
    End Sub
    Private Sub GetDataCompare()
        Tbll = New FinancialTag_BLL
        dsCompare = Tbll.GetData_Compare(CurDateNUM, Common.UserCode)
        Tbll = Nothing
    End Sub

    Private Sub GetFootNotes()
        fcn = New FootNotes_BLL()
        FootNoteds = fcn.GetData_comparion(CurDateNUM, Common.UserCode)
        fcn = Nothing
    End Sub

    ''' <summary>
    ''' The wait form is shown and DoEvents lets it paint before the three blocking queries run on
    ''' the UI thread. The second DoEvents lets the screen repaint after the wait form closes.
    ''' </summary>
    Private Sub LoadAllData()
        wafrm = New frm_wait
        wafrm.Show()
        Application.DoEvents()
        Call GetData()
        Call GetDataCompare()


        Call GetFootNotes()
        wafrm.Close()
        Application.DoEvents()
    End Sub

    Private Sub cmb_tagtype_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_tagtype.SelectedIndexChanged

    End Sub
    Private Sub BindData()

        trv_Presentation.Nodes.Clear()
        Dim dbrow As DataRow()
        Dim pid As Integer
        ' The row whose parent is 0 supplies the root pid. If no such row exists, pid stays 0 and
        ' the rows with parent 0 themselves become the top-level nodes.
        Dim pidrow As DataRow() = ds.Tables("Presentation").Select("parent= 0")
        pid = 0
        If pidrow.Length > 0 Then
            pid = pidrow(0).Item("pid")
        End If
        dbrow = ds.Tables("Presentation").Select("Parent=" & pid)

        For Each dr As DataRow In dbrow
            Dim parentNode As AdvancedDataGridView.TreeGridNode = trv_Presentation.Nodes.Add(dr.Item("TagName"))

            parentNode.Cells(0).Value = dr.Item("TagName")
            ' Column 3 first gets the tag name. SetModifiedFont then overwrites it with the
            ' previous-year sum or an empty string, unless its query throws first.
            parentNode.Cells(3).Value = dr.Item("tagname")
            ' Top-level nodes carry only three Tag entries: tagname, type and style. Unlike child
            ' nodes, they get no footnote slots 3 and 4, because ShowNote is not called for them.
            parentNode.Tag = New ArrayList
            parentNode.Tag.Add(dr.Item("tagname"))
            parentNode.Tag.Add(dr.Item("Type"))
            parentNode.Tag.add(dr.Item("Style"))
            parentNode.DefaultCellStyle.ForeColor = Color.DimGray
            parentNode.Cells(0).Style.BackColor = Color.FromArgb(243, 245, 247)
            parentNode.Cells(1).Style.BackColor = Color.FromArgb(243, 245, 247)
            parentNode.Cells(2).Style.BackColor = Color.FromArgb(243, 245, 247)
            parentNode.ImageIndex = 3
            Call SetModifiedFont(parentNode, CStr(dr.Item("tagname")))
            ' Recurses through BindSubTags, so the whole subtree is built before the next
            ' top-level row is added.
            Call BindSubTags(parentNode)

        Next
        If Me.trv_Presentation.Nodes.Count > 0 Then
            Dim bbn As Boolean = Me.trv_Presentation.Nodes(0).Expand()

        End If
    End Sub
    ''' <summary>
    ''' Fills cell 2 with the summed open-style values and cell 3 with the summed values for
    ''' PrevoiusYearNUM. Both sums use the tag caption and usercode = CurDateNUM as the filter.
    ''' Single quotes are doubled so captions such as "Stockholders' equity information" stay valid
    ''' in the filter.
    ''' </summary>
    Private Sub SetModifiedFont(ByRef _ParentNode As AdvancedDataGridView.TreeGridNode, ByVal _Linecaption As String)
        ' Both values start at 0 on every call. A side with no matching rows therefore compares as
        ' 0; for example, open 5 against no previous rows turns both cells red.
        Dim cell_val, cell_val_pre As Double

        If dsCompare IsNot Nothing Then

            If dsCompare.Tables("tbl_temp") IsNot Nothing Then

                Try
                    Dim sunparentrow As DataRow()
                    sunparentrow = dsCompare.Tables("tbl_temp").Select("field='" & CommonFunctions.Convert2Text(_Linecaption).Trim.Replace("'", "''") & "'  AND usercode= " & CurDateNUM & " and Style ='open'")
                    If sunparentrow.Length > 0 Then
                        ' Select runs first so Compute is reached only when rows exist.
                        ' Convert2Type with "Numeric" turns the Sum result into a number before
                        ' CDbl.
                        cell_val = CDbl(CommonFunctions.Convert2Type(dsCompare.Tables("tbl_temp").Compute("Sum(Value)", "field='" & CommonFunctions.Convert2Text(_Linecaption).Trim.Replace("'", "''") & "'  AND usercode= " & CurDateNUM & " and Style ='open'"), "Numeric"))
                        _ParentNode.Cells(2).Value = cell_val
                    Else
                        _ParentNode.Cells(2).Value = ""
                    End If


                    sunparentrow = dsCompare.Tables("tbl_temp").Select("field='" & CommonFunctions.Convert2Text(_Linecaption).Trim.Replace("'", "''") & "'  AND usercode= " & CurDateNUM & " AND Year= " & PrevoiusYearNUM)
                    If sunparentrow.Length > 0 Then
                        cell_val_pre = CDbl(CommonFunctions.Convert2Type(dsCompare.Tables("tbl_temp").Compute("Sum(Value)", "field='" & CommonFunctions.Convert2Text(_Linecaption).Trim.Replace("'", "''") & "'  AND usercode= " & CurDateNUM & " AND Year= " & PrevoiusYearNUM), "Numeric"))
                        _ParentNode.Cells(3).Value = cell_val_pre
                    Else
                        _ParentNode.Cells(3).Value = ""
                    End If

                    ' The comparison uses the two-decimal "N" text, so 100.004 and 100.001 both
                    ' give "100.00" and are not marked. Cells whose values match keep their
                    ' existing colour.
                    If cell_val.ToString("N") <> cell_val_pre.ToString("N") Then
                        _ParentNode.Cells(2).Style.ForeColor = Color.Red
                        _ParentNode.Cells(3).Style.ForeColor = Color.Red
                    End If
                Catch ex As Exception

                End Try

            Else
                _ParentNode.Cells(2).Value = ""
                _ParentNode.Cells(3).Value = ""

            End If
        Else
            _ParentNode.Cells(2).Value = ""
            _ParentNode.Cells(3).Value = ""

        End If


    End Sub

    ''' <summary>
    ''' Adds child rows whose parent column equals this node's tagname (Tag(0)) and whose type
    ''' equals the selected ItemData. With index 0 ("All Tag") selected, no children are bound.
    ''' Relies on parent links forming a tree, since each child recurses into its own children.
    ''' </summary>
    Private Sub BindSubTags(ByVal _ParentNode As AdvancedDataGridView.TreeGridNode)
        Dim parentrow As DataRow()
        Dim dr As DataRow
        If (cmb_tagtype.SelectedIndex <> 0) Then
            parentrow = ds.Tables("Presentation").Select("parent = '" & Replace(_ParentNode.Tag(0) & "", "'", "''") & "' and type = '" & cmb_tagtype.ItemData(cmb_tagtype.SelectedIndex).ToString().Trim() & "'")

            For Each dr In parentrow

                Dim childNode As AdvancedDataGridView.TreeGridNode = _ParentNode.Nodes.Add(dr.Item("TagName"))

                childNode.Cells(0).Value = dr.Item("TagName")
                childNode.Cells(3).Value = dr.Item("tagname")
                childNode.Tag = New ArrayList
                childNode.Tag.Add(dr.Item("tagname"))
                childNode.Tag.Add(dr.Item("Type"))
                childNode.Tag.add(dr.Item("Style"))
                ' Empty slots 3 and 4 are reserved for the footnote texts that ShowNote writes.
                ' Without them, those index assignments would fail inside ShowNote's catch.
                childNode.Tag.add("")
                childNode.Tag.add("")

                ' Grouping rows (type 0), the tag "One" and the tags in FinalPathExist_Hashtable
                ' are drawn grey with image 1; all others use image 0.
                If CommonFunctions.Convert2Type(dr.Item("Type"), "Integer") = 0 Or (CommonFunctions.Convert2String(dr.Item("TagName")).Trim = "One") Or (FinalPathExist_Hashtable.Contains(dr.Item("tagname").ToString.Trim)) Then
                    childNode.DefaultCellStyle.ForeColor = Color.DimGray
                    childNode.ImageIndex = 1
                Else
                    childNode.ImageIndex = 0
                End If

                ' A row gets bold grey styling when its cell 2 text contains "$" or ")", or when
                ' its caption is in the exclusion table. A cell holding only "$" is left
                ' unchanged.
                If CommonFunctions.Convert2String(childNode.Cells(2).Value).Trim.Contains("$") = True Or CommonFunctions.Convert2String(childNode.Cells(2).Value).Trim.Contains(")") = True Or Monetary_tagexlcude.Contains(CommonFunctions.Convert2String(childNode.Cells(0).Value).Trim) = True Then
                    If CommonFunctions.Convert2String(childNode.Cells(2).Value).Trim <> "$" Then
                        'convert value with bracket into negative value
                        childNode.DefaultCellStyle.Font = New Font("Tahoma", 7.5, FontStyle.Bold)
                        childNode.DefaultCellStyle.ForeColor = Color.DimGray

                    End If
                End If

                ' Footnotes are marked before values are filled, and recursion happens last, so
                ' each node is fully styled before its children are added.
                Call ShowNote(childNode, CStr(dr.Item("tagname")))
                Call SetModifiedFont(childNode, CStr(dr.Item("tagname")))
                Call BindSubTags(childNode)

            Next
        End If

    End Sub

    ''' <summary>
    ''' Expands only children of type 0, depth first. Leaf-type rows stay collapsed, and DoEvents
    ''' after each expand lets the grid repaint during a long pass.
    ''' </summary>
    Private Sub ExpandNodes(ByVal _ParentNode As AdvancedDataGridView.TreeGridNode)
        For Each node As AdvancedDataGridView.TreeGridNode In _ParentNode.Nodes
            If CInt(node.Tag(1)) = 0 Then
                Dim bn As Boolean = node.Expand()
                Application.DoEvents()
                ExpandNodes(node)
            End If
        Next
    End Sub

    Private Sub frm_CurrPreTaxComparison_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        ' The worker's DoWork marshals LoadAllData back to the UI thread through Invoke, so the
        ' queries and the wait form run on the form's thread.
        bkw_LoadDAta.RunWorkerAsync()
    End Sub

    Private Sub bkw_LoadDAta_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_LoadDAta.DoWork

        Try
            ' On the worker thread InvokeRequired is true, so Invoke blocks the worker until
            ' LoadAllData finishes on the UI thread. BeginInvoke only queues the call when already
            ' on that thread.
            If Me.InvokeRequired Then
                Dim invokeret As Object = Me.Invoke(New InvokeCallback(AddressOf LoadAllData))
            Else
                Dim ar As IAsyncResult = Me.BeginInvoke(New InvokeCallback(AddressOf LoadAllData))

            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' These start as the configured padding and are then replaced by each mouse click, so the
    ''' context menu opens where the grid was last clicked.
    ''' </summary>
    Dim previous_locationX As Integer = Common.GetCommonSetting("ShowPositionPaddingX")
    Dim previous_locationY As Integer = Common.GetCommonSetting("ShowPositionPaddingY")
    Private Sub trv_Presentation_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv_Presentation.MouseClick
        previous_locationX = e.X
        previous_locationY = e.Y
    End Sub
    Private Sub ExpandAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandAllToolStripMenuItem.Click
        ' Acts on CurrentNode, the row selected when the menu opened. The node is expanded itself,
        ' and then its type 0 descendants are expanded.
        Dim bn As Boolean = Me.trv_Presentation.CurrentNode.Expand()
        Call ExpandNodes(Me.trv_Presentation.CurrentNode)
    End Sub

    Private Sub frm_CurrPreTaxComparison_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Key code 27 is Escape. KeyPreview set in the designer lets the form see it even while
        ' the grid has focus.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub trv_Presentation_NodeExpanding(ByVal sender As Object, ByVal e As AdvancedDataGridView.ExpandingEventArgs) Handles trv_Presentation.NodeExpanding

        For Each row As AdvancedDataGridView.TreeGridNode In CType(e.Node, AdvancedDataGridView.TreeGridNode).Nodes
            ' Gives type 0 children the same light shading as top-level rows each time their
            ' parent expands. Other rows keep their current colour.
            If CommonFunctions.Convert2Type(row.Tag(1), "Integer") = 0 Then

                row.Cells(0).Style.BackColor = Color.FromArgb(243, 245, 247)
                row.Cells(1).Style.BackColor = Color.FromArgb(243, 245, 247)
                row.Cells(2).Style.BackColor = Color.FromArgb(243, 245, 247)

            End If
        Next
    End Sub
    Private Sub fillcombo(ByRef _CMb As WebControl.WebCombo)
        _CMb.Items.Clear()
        _CMb.ItemData.Clear()


        _CMb.Items.Add("All A/C Statement")
        _CMb.ItemData.Add("All A/C Statement")

        _CMb.Items.Add("Balance Sheet")
        _CMb.ItemData.Add("Balance Sheet")

        ' Leaves "Balance Sheet" selected after filling, and the Items and ItemData lists stay
        ' index-aligned.
        _CMb.SelectedIndex = 1
    End Sub
    Private Sub cmb_FinYear_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_FinYear.SelectedIndexChanged
        ' ItemData must hold a year that CInt can parse. The same rule as LoadComparison then maps
        ' it to 2011/2010 or 2010/2009.
        CurDateNUM = CInt(cmb_FinYear.ItemData(cmb_FinYear.SelectedIndex))

        If CurDateNUM >= 2011 Then
            PrevoiusYearNUM = 2010
            CurrentYearNum = 2011
        Else
            PrevoiusYearNUM = 2009
            CurrentYearNum = 2010
        End If
        LoadAllData()
        BindData()
        ' After a rebind the tree auto-expands only in "Statement Tag" mode. LoadComparison, by
        ' contrast, always expands the first node.
        If cmb_tagtype.Text = "Statement Tag" Then
            If trv_Presentation.Nodes.Count > 0 Then
                Call ExpandNodes(trv_Presentation.Nodes(0))
            End If

        End If

    End Sub
    ''' <summary>
    ''' Overloads the caption version by cell index: it marks the given cell in blue bold Tahoma
    ''' 7.5, and UnsetModifiedFont reverses it to black regular.
    ''' </summary>
    Public Sub SetModifiedFont(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal i As Integer)

        node.Cells(i).Style.ForeColor = Color.Blue
        node.Cells(i).Style.Font = New Font("Tahoma", 7.5, FontStyle.Bold)

    End Sub
    Private Sub UnsetModifiedFont(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal i As Integer)

        node.Cells(i).Style.ForeColor = Color.Black
        node.Cells(i).Style.Font = New Font("Tahoma", 7.5, FontStyle.Regular)

    End Sub
    Private Sub ShowNote(ByRef _ParentNode As AdvancedDataGridView.TreeGridNode, ByVal _Linecaption As String)

        If FootNoteds IsNot Nothing Then

            If FootNoteds.Tables("tbl_temp") IsNot Nothing Then

                Dim sunparentrow As DataRow()
                Try
                    ' Matches footnote rows whose Style equals the previous year number and stores
                    ' the first row's Value in Tag(3). The second query stores the 'open' footnote
                    ' in Tag(4).
                    sunparentrow = FootNoteds.Tables("tbl_temp").Select("field='" & CommonFunctions.Convert2Text(_Linecaption).Trim.Replace("'", "''") & "'  AND usercode= " & CurDateNUM & " AND  Style= " & PrevoiusYearNUM)
                    If sunparentrow.Length > 0 Then
                        SetModifiedFont(_ParentNode, 9)
                        _ParentNode.Tag(3) = CommonFunctions.Convert2String(sunparentrow(0).Item("Value"))
                    End If

                    sunparentrow = FootNoteds.Tables("tbl_temp").Select("field='" & CommonFunctions.Convert2Text(_Linecaption).Trim.Replace("'", "''") & "'  AND usercode= " & CurDateNUM & " AND  Style= 'open'")
                    If sunparentrow.Length > 0 Then
                        SetModifiedFont(_ParentNode, 10)
                        _ParentNode.Tag(4) = CommonFunctions.Convert2String(sunparentrow(0).Item("Value"))
                    End If
                Catch ex As Exception

                End Try

            End If
        End If
    End Sub
    Private Sub trv_Presentation_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles trv_Presentation.CellMouseClick
        If e.Button = MouseButtons.Right Then
            ' Type 0 rows also show "View Details.."; other rows show only "Expand All". The menu
            ' always opens at the last click position in grid coordinates.
            If CommonFunctions.Convert2Type(Me.trv_Presentation.CurrentNode.Tag(1), "Integer") = 0 Then
                ViewDetailsToolStripMenuItem.Visible = True
                ExpandAllToolStripMenuItem.Visible = True
                Me.ContextMenuStrip1.Show(Me.trv_Presentation, previous_locationX, previous_locationY)
            Else
                ViewDetailsToolStripMenuItem.Visible = False
                ExpandAllToolStripMenuItem.Visible = True
                Me.ContextMenuStrip1.Show(Me.trv_Presentation, previous_locationX, previous_locationY)

            End If
        End If
    End Sub

    Private Sub trv_Presentation_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles trv_Presentation.CellMouseEnter
        ' Row 0 never gets a tooltip. Columns 5 and 6 read the tooltip text from Tag entries 6 and
        ' 7, and an empty string after trimming shows nothing.
        If e.RowIndex > 0 Then
            If e.ColumnIndex = 5 Then
                If CType(trv_Presentation.Rows(e.RowIndex).Tag, ArrayList).Count > 6 AndAlso CommonFunctions.Convert2String(trv_Presentation.Rows(e.RowIndex).Tag(6)).Trim.Length > 0 Then
                    PopupBalloon(CommonFunctions.Convert2String(trv_Presentation.Rows(e.RowIndex).Tag(6)).Trim, Me, ToolTipIcon.Info, "iXBRL Linker", 20, 10)
                End If

            ElseIf e.ColumnIndex = 6 Then
                If CType(trv_Presentation.Rows(e.RowIndex).Tag, ArrayList).Count > 7 AndAlso CommonFunctions.Convert2String(trv_Presentation.Rows(e.RowIndex).Tag(7)).Trim.Length > 0 Then
                    PopupBalloon(CommonFunctions.Convert2String(trv_Presentation.Rows(e.RowIndex).Tag(7)).Trim, Me, ToolTipIcon.Info, "iXBRL Linker", 20, 10)
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Places the balloon relative to the mouse: right by addXaXIS and up by addyaXIS. For example,
    ''' a mouse at (300, 200) with 20 and 10 shows it at (320, 190), and it hides after 5000 ms.
    ''' </summary>
    Public Sub PopupBalloon(ByVal _Message As String, ByVal _Control As Control, Optional ByVal _TipIcon As ToolTipIcon = ToolTipIcon.Info, Optional ByVal _TipTitle As String = "Input Validation Error..!!", Optional ByVal addXaXIS As Integer = 20, Optional ByVal addyaXIS As Integer = 20)
        TTip.IsBalloon = True
        TTip.ToolTipTitle = _TipTitle
        TTip.ToolTipIcon = _TipIcon
        TTip.UseAnimation = True
        TTip.UseFading = True
        TTip.Show(_Message, CType(_Control, IWin32Window), _Control.PointToClient(Control.MousePosition).X + addXaXIS, _Control.PointToClient(Control.MousePosition).Y - addyaXIS, 5000)
    End Sub

    Private Sub trv_Presentation_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles trv_Presentation.CellMouseLeave
        ' Hides the balloon on the form window, the same window PopupBalloon shows it on, so
        ' leaving any cell clears it.
        TTip.Hide(Me)
    End Sub

    Private Sub ViewDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewDetailsToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Parameterless delegate matching LoadAllData, used to marshal that call onto the UI thread
    ''' from the background worker.
    ''' </summary>
    Private Delegate Sub InvokeCallback()
End Class
