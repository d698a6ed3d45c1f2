#Region "Imports"

Imports System.Data.SqlClient

Imports W23ACBLL
Imports Brasatia.Web.WebUtil23AC
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

#End Region

Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

#Region "Insert  Clicked"
    ''' <summary>
    ''' Handles a click on the insert link by asking the user, through getInsertSelect, whether to
    ''' insert, delete or modify the tagging of the current tree-grid row, and then doing that.
    ''' Insert and modify read widths from the row's cells and load the row and the active
    ''' spreadsheet cell with GetFinancialNode. They then pick a storage routine from the row's
    ''' kind, matching cells 3 to 37 against the node arrays and crt constants, and pass it the
    ''' row's parent. Both finish by clearing the popup search and reloading the tag view for the
    ''' type chosen in cmb_tagtype. Delete confirms, loads only the active cell, calls the business
    ''' layer's Insert with strOpus_Fin_Taging and reopens the context menu.
    ''' </summary>
    Private Sub lnk_insert_Click() Handles lnk_insert.Click

        Try

            ' validate_treegridview checks the current row and active cell together; if it rejects
            ' them, the click ends before the user is asked anything.
            If Not validate_treegridview(Me.TreeGridView1.CurrentNode, Me.AxSpreadsheet1.ActiveCell) Then Exit Sub

            ' Rows drawn in DimGray are ignored here, so whatever sets that colour elsewhere
            ' decides which rows can be tagged at all.
            If Me.TreeGridView1.CurrentNode.DefaultCellStyle.ForeColor = Color.DimGray Then Exit Sub

            ' Each branch below handles one of resultInsert, resultDelete, resultModifyYes and
            ' resultModifyNO; any other value matches no branch and the click does nothing.
            Dim int_Result As Integer : int_Result = getInsertSelect()

            If int_Result = resultInsert Then
                ' The wait cursor is reset to the default only after the views reload at the end
                ' of this branch.
                Me.Cursor = Cursors.WaitCursor

                ' Cells 7 and 8 are read before GetFinancialNode runs, while cells 1 and 2 are
                ' read after it; Null_To_Value turns an empty cell into "0", so CDbl gives 0.
                Dim width_cell_five As Double = CDbl(Null_To_Value(Me.TreeGridView1.CurrentNode.Cells(7).Value, "0"))

                Dim width_cell_six As Double = CDbl(Null_To_Value(Me.TreeGridView1.CurrentNode.Cells(8).Value, "0"))

                ' A new FinancialTag_BLL replaces the one in the shared field, so each action
                ' works through its own instance.
                Cls_FinTag_BLL = New W23ACBLL.FinancialTag_BLL

                ' The two-argument overload loads both the row and the active cell; the
                ' report-name check and the routines chosen below run after it.
                GetFinancialNode(Me.TreeGridView1.CurrentNode, Me.AxSpreadsheet1.ActiveCell)

                ' When the check fails, the insert ends here without storing anything or reloading
                ' the views.
                If checkReportNodeName() = False Then
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' Cells 1 and 2 become the two widths passed to every width-taking routine below,
                ' with an empty cell counting as 0.
                Dim width_cell_Two As Double = CDbl(Null_To_Value(Me.TreeGridView1.CurrentNode.Cells(1).Value, "0"))

                Dim width_cell_Three As Double = CDbl(Null_To_Value(Me.TreeGridView1.CurrentNode.Cells(2).Value, "0"))

                ' The first match wins, so the order of these tests is the priority of row kinds.
                ' Cells 3 to 5 are tested against the arrays and cells 6 to 37 against one
                ' constant each, after clear_space and Trim. For example, a row whose cell 12
                ' equals crtBfrTlyRnge, and that matches none of the earlier tests, goes to
                ' Node_Text_Before.
                If arr_nodeDetail.Contains(clear_space(Me.TreeGridView1.CurrentNode.Cells(3).Value).Trim()) Then
                    Node_Sub_Before(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three, width_cell_five, width_cell_six)

                ElseIf arr_nodeTitle.Contains(clear_space(Me.TreeGridView1.CurrentNode.Cells(4).Value).Trim()) Then
                    ' Title rows store nothing and jump straight to the shared clean-up and
                    ' reload.
                    GoTo endinsert
                ElseIf arr_nodeHead.Contains(clear_space(Me.TreeGridView1.CurrentNode.Cells(5).Value).Trim()) Then
                    ' Head rows, like detail rows, get all four widths; most later kinds get only
                    ' the widths from cells 1 and 2.
                    Node_Mas_Head(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three, width_cell_five, width_cell_six)

                ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(6).Value).Trim() = crtBeforeMaxMin Then
                    Node_Mas_Before(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three)

                ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(7).Value).Trim() = crtBeforeRpt Then
                    Node_RptBefore(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three)

                ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(8).Value).Trim() = crtBeforePrd Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(9).Value).Trim() = crtBeforeSec Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(10).Value).Trim() = crtBeforeWhl Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(11).Value).Trim() = crtBeforeUnit Then
                    ' VB's Or does not short-circuit, so all four cells are cleaned and compared
                    ' even when the first one already matches.
                    Node_Post_Before(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three)

                ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(12).Value).Trim() = crtBfrTlyRnge Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(13).Value).Trim() = crtBfrTlyDim Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(14).Value).Trim() = crtBfrTlyYrs Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(15).Value).Trim() = crtBfrTlyType Then
                    Node_Text_Before(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three)

                ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(16).Value).Trim() = crtBfrRngInt Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(17).Value).Trim() = crtBfrDimInt Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(18).Value).Trim() = crtBefYrsInt Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(19).Value).Trim() = crtBfrTypInt Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(20).Value).Trim() = crtBfrItmInt Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(21).Value).Trim() = crtBfrMrktInt Then
                    ' This kind runs two routines in order: the text routine with the widths, then
                    ' the head routine with only the parent.
                    Node_Text_Before(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three)

                    Node_Head_Before(Me.TreeGridView1.CurrentNode.Parent)
                ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(22).Value).Trim() = crtAfterRnge Or _
                         clear_space(Me.TreeGridView1.CurrentNode.Cells(23).Value).Trim() = crtAfterDim Or _
                         clear_space(Me.TreeGridView1.CurrentNode.Cells(24).Value).Trim() = crtAfterYrs Or _
                         clear_space(Me.TreeGridView1.CurrentNode.Cells(25).Value).Trim() = crtAfterType Or _
                         clear_space(Me.TreeGridView1.CurrentNode.Cells(26).Value).Trim() = crtAfterItm Or _
                         clear_space(Me.TreeGridView1.CurrentNode.Cells(27).Value).Trim() = crtAfterMrkt Then
                    ' The six "after" values for range, dimension, years, type, item and market
                    ' all use the same routine.
                    Node_Text_After(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three)
                ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(28).Value).Trim() = crtBfrRngEx Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(29).Value).Trim() = crtBfrDimEx Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(30).Value).Trim() = crtBfrYrsEx Then
                    ' Only three extension values (range, dimension and years) select this
                    ' routine.
                    Node_Ext_Before(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three)
                ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(31).Value).Trim() = crtAftRngExt Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(32).Value).Trim() = crtAftDimExt Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(33).Value).Trim() = crtAftYrsExt Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(34).Value).Trim() = crtAftTypExt Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(35).Value).Trim() = crtAftItmExt Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(36).Value).Trim() = crtAftMrktExt Or _
                        clear_space(Me.TreeGridView1.CurrentNode.Cells(37).Value).Trim() = crtAftRPPPExt Then
                    ' Any of the seven "after extension" values selects Node_Head_After, which
                    ' gets only the parent and no widths.
                    Node_Head_After(Me.TreeGridView1.CurrentNode.Parent)
                Else
                    ' The fallback for rows matching no test. CBool(0) is False here, while the
                    ' modify path passes CBool(1), which is True; that flag is the only difference
                    ' between the two fallback calls.
                    Node_Text_Before_2(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three, width_cell_five, width_cell_six, CBool(0))
                End If

' Both the title-row jump and every routine above arrive here, so the reload always follows an
' insert that got this far.
endinsert:
                Clear_PopupSearch()

                ' The reload is chosen by the combo text first, then by int_SelectedTagType.
                ' Duration loads period, section, unit, whole and the tag list in that order; a
                ' value of 1 loads instant tags; anything else loads reporting tags.
                If Me.cmb_tagtype.Text = Typ_Selected_Duration Then
                    Load_Duration_Period()
                    Load_Duration_Section()
                    Load_Duration_Unit()
                    Load_Duration_Whole()
                    Load_Duration_Tag()
                ElseIf int_SelectedTagType = 1 Then
                    Load_Instant_Tag()
                Else
                    Load_Reporting_Tag()
                End If

                Me.Cursor = Cursors.Default

            ElseIf int_Result = resultDelete Then
                ' Delete goes ahead only on Yes; on No the branch ends with no change and no
                ' context menu.
                Dim Result As DialogResult = MessageBox.Show(msgConfDel, msgCaption, _
                                                             MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If Result = System.Windows.Forms.DialogResult.Yes Then
retrydelete:
                    Me.Cursor = Cursors.WaitCursor
                    Cls_FinTag_BLL = New W23ACBLL.FinancialTag_BLL

                    ' The one-argument overload loads only the active spreadsheet cell, not the
                    ' tree row.
                    GetFinancialNode(Me.AxSpreadsheet1.ActiveCell)

                    ' A new error object is made for this call, so the message shown below
                    ' reflects only this database call.
                    resError = BrasatiaException.BrasatiaException.getNewObject

                    ' The business call reports success as a Boolean; on success the popup search
                    ' is cleared, and on failure resError.DatabaseError is shown.
                    If Cls_FinTag_BLL.Insert(resError, strOpus_Fin_Taging) Then
                        Clear_PopupSearch()
                    Else
                        Me.Cursor = Cursors.Default

                        Dim Resulterr As DialogResult = MessageBox.Show(resError.DatabaseError, msgCaption, _
                                                                  MessageBoxButtons.RetryCancel, MessageBoxIcon.Error)
                        If Resulterr = System.Windows.Forms.DialogResult.Retry Then GoTo retrydelete
                    End If
                    Me.Cursor = Cursors.Default
                    ' After a confirmed delete, whatever its outcome, the context menu reopens at
                    ' UIpt_x, UIpt_y, and Exit Sub skips the tag reload.
                    Me.cms_treegridview_insert_Delete.Show(Me.TreeGridView1, UIpt_x, UIpt_y)
                    Exit Sub
                End If

            ElseIf int_Result = resultModifyYes Then
                ' Modify asks with the same msgConfDel text as delete, and nothing happens unless
                ' the answer is Yes.
                Dim Result As DialogResult = MessageBox.Show(msgConfDel, msgCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If Result = System.Windows.Forms.DialogResult.Yes Then
                    Me.Cursor = Cursors.WaitCursor

                    Cls_FinTag_BLL = New W23ACBLL.FinancialTag_BLL

                    ' GetFinancialNode is called twice on this path: first with the active cell
                    ' only, then with the row and the cell.
                    GetFinancialNode(Me.AxSpreadsheet1.ActiveCell)

                    Dim width_cell_five As Double = CDbl(Null_To_Value(Me.TreeGridView1.CurrentNode.Cells(7).Value, "0"))

                    Dim width_cell_six As Double = CDbl(Null_To_Value(Me.TreeGridView1.CurrentNode.Cells(8).Value, "0"))

                    GetFinancialNode(Me.TreeGridView1.CurrentNode, Me.AxSpreadsheet1.ActiveCell)

                    ' Unlike insert, the report-name result is only kept in bln_ReportNode and
                    ' does not stop the modify.
                    Dim bln_ReportNode As Boolean = checkReportNodeName()

                    Dim width_cell_Two As Double = CDbl(Null_To_Value(Me.TreeGridView1.CurrentNode.Cells(1).Value, "0"))

                    Dim width_cell_Three As Double = CDbl(Null_To_Value(Me.TreeGridView1.CurrentNode.Cells(2).Value, "0"))

                    ' These tests repeat the insert tests in the same order with the same cells,
                    ' so a change to one copy must be made to the other.
                    If arr_nodeDetail.Contains(clear_space(Me.TreeGridView1.CurrentNode.Cells(3).Value).Trim()) Then
                        Node_Sub_Before(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three, width_cell_five, width_cell_six)

                    ElseIf arr_nodeTitle.Contains(clear_space(Me.TreeGridView1.CurrentNode.Cells(4).Value).Trim()) Then
                        ' Title rows are left unchanged and go straight to the clean-up.
                        GoTo endcase
                    ElseIf arr_nodeHead.Contains(clear_space(Me.TreeGridView1.CurrentNode.Cells(5).Value).Trim()) Then
                        Node_Mas_Head(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three, width_cell_five, width_cell_six)

                    ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(6).Value).Trim() = crtBeforeMaxMin Then
                        Node_Mas_Before(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three)

                    ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(7).Value).Trim() = crtBeforeRpt Then
                        Node_RptBefore(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three)

                    ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(8).Value).Trim() = crtBeforePrd Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(9).Value).Trim() = crtBeforeSec Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(10).Value).Trim() = crtBeforeWhl Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(11).Value).Trim() = crtBeforeUnit Then
                        Node_Post_Before(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three)

                    ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(12).Value).Trim() = crtBfrTlyRnge Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(13).Value).Trim() = crtBfrTlyDim Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(14).Value).Trim() = crtBfrTlyYrs Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(15).Value).Trim() = crtBfrTlyType Then
                        Node_Text_Before(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three)

                    ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(16).Value).Trim() = crtBfrRngInt Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(17).Value).Trim() = crtBfrDimInt Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(18).Value).Trim() = crtBefYrsInt Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(19).Value).Trim() = crtBfrTypInt Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(20).Value).Trim() = crtBfrItmInt Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(21).Value).Trim() = crtBfrMrktInt Then

                        ' As in insert, this kind calls the text routine with the widths and then
                        ' the head routine.
                        Node_Text_Before(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three)

                        Node_Head_Before(Me.TreeGridView1.CurrentNode.Parent)
                    ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(22).Value).Trim() = crtAfterRnge Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(23).Value).Trim() = crtAfterDim Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(24).Value).Trim() = crtAfterYrs Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(25).Value).Trim() = crtAfterType Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(26).Value).Trim() = crtAfterItm Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(27).Value).Trim() = crtAfterMrkt Then
                        Node_Text_After(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three)
                    ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(28).Value).Trim() = crtBfrRngEx Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(29).Value).Trim() = crtBfrDimEx Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(30).Value).Trim() = crtBfrYrsEx Then
                        Node_Ext_Before(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three)
                    ElseIf clear_space(Me.TreeGridView1.CurrentNode.Cells(31).Value).Trim() = crtAftRngExt Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(32).Value).Trim() = crtAftDimExt Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(33).Value).Trim() = crtAftYrsExt Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(34).Value).Trim() = crtAftTypExt Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(35).Value).Trim() = crtAftItmExt Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(36).Value).Trim() = crtAftMrktExt Or _
                            clear_space(Me.TreeGridView1.CurrentNode.Cells(37).Value).Trim() = crtAftRPPPExt Then
                        Node_Head_After(Me.TreeGridView1.CurrentNode.Parent)
                    Else
                        ' CBool(1) is True, which marks this fallback call as a modify rather than
                        ' an insert.
                        Node_Text_Before_2(Me.TreeGridView1.CurrentNode.Parent, width_cell_Two, width_cell_Three, width_cell_five, width_cell_six, CBool(1))
                    End If

' Every modify routine, and the title-row jump, arrive here before the popup is cleared and the
' views reload.
endcase:
                    Clear_PopupSearch()

                    ' The reload follows the same rule as after insert: the combo text first, then
                    ' int_SelectedTagType 1 for instant tags, and reporting tags otherwise.
                    If Me.cmb_tagtype.Text = Typ_Selected_Duration Then
                        Load_Duration_Period()
                        Load_Duration_Section()
                        Load_Duration_Unit()
                        Load_Duration_Whole()
                        Load_Duration_Tag()
                    ElseIf int_SelectedTagType = 1 Then
                        Load_Instant_Tag()
                    Else
                        Load_Reporting_Tag()
                    End If

                    Me.Cursor = Cursors.Default
                End If

            ElseIf int_Result = resultModifyNO Then
                ' When the user declines to modify, only the context menu reopens at the saved
                ' point; nothing is stored or reloaded.
                Me.cms_treegridview_insert_Delete.Show(Me.TreeGridView1, UIpt_x, UIpt_y)
                Exit Sub
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, msgCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

End Class
