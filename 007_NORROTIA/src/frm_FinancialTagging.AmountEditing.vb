Imports System.Text
Imports System.Net.Mail
Imports System.Drawing.Color
Imports W23ACEntity
Imports W23ACBLL
Imports System.Runtime.InteropServices
Imports BrasatiaException
Imports System.Web
Imports System.Data.SqlClient
Imports System.Runtime.Remoting.Messaging
Imports System.Windows.Forms.VisualStyles
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Brasatia.Web.WebUtil23AC
Imports System.Security.Cryptography
Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates an edited amount in the tagging grid and then recalculates the sibling rows that
    ''' depend on it. When a cell in either of the two amount columns (fcAcc or fcAcc2) is
    ''' committed, a row that is not in an accepted status must hold at least 4000, or it is
    ''' reverted with a warning. The row's option and calc-marker cells then pick exactly one
    ''' searchnode… routine, which walks the edited node's parent. Afterwards, tag attributes are
    ''' cleared and precision, year and scale fields, the integer initial value, or the total row
    ''' are refreshed, depending on the tag type and the current schema format.
    ''' </summary>
    Friend WithEvents FG As AdvancedDataGridView.TreeGridView

#Region "DataGridView Load"
    Private Sub FG_CellEndEdit(ByVal e As Object, ByVal i As DataGridViewCellEventArgs) Handles FG.CellEndEdit, btn_Calculate.Click
        Dim k, v, n, h As Double

        ' `a = b = True` groups as `(a = b) = True`. This branch therefore runs only when the
        ' edited column is fcAcc and its trimmed text equals geteditvalue. Because `And` does not
        ' short-circuit, the cell text is read even when the column differs.
        If i.ColumnIndex = fcAcc And CStr(FG.Item(i.ColumnIndex, i.RowIndex).Value & "").ToString.Trim = geteditvalue = True Then
            ' The 4000 floor applies only to rows whose valid-status text is not in
            ' validStatusList.
            If validStatusList.Contains(CStr(FG.Item(fcValidStatus, i.RowIndex).Value).Trim) = False Then
                ' Commas are stripped and the text is converted implicitly to a number. For
                ' example, "3,500" becomes 3500, which is below 4000, so the edit is rejected;
                ' "12,000" becomes 12000 and passes.
                If Replace(FG.Item(i.ColumnIndex, i.RowIndex).Value, ",", "") < 4000 Then
                    ' Writes geteditvalue back into the cell and stops before any recalculation or
                    ' cursor change.
                    FG.Item(i.ColumnIndex, i.RowIndex).Value = geteditvalue
                    Dim result As DialogResult = MessageBox.Show(frmmsg.Instance.getMsgByID(5803), "Dorvidex Access, Connect and Collaborate", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            End If

            ' Both stored edit values are passed on as v and n, whichever of the two columns was
            ' edited.
            v = Replace(geteditvalue, ",", "")
            n = Replace(geteditvalue2, ",", "")

            Me.Cursor = Cursors.WaitCursor
            ' A new business-layer instance is created for every edit.
            objFinancialTagBLL = New FinancialTag_BLL
            ' Loads the attribute collection of the current node before the unit/calc attributes
            ' are read. The fcAcc2 branch uses getnodeattributecollection2 here.
            getnodeattributecollection(FG.CurrentNode)
            ' If the unit/calc attributes fail to load, the handler returns at once and no sibling
            ' is recalculated.
            If loaduomcalcattr() = False Then Me.Cursor = Cursors.Default : Exit Sub
            ' k and h come from the row's length and calc-length cells, with commas removed, and
            ' go to most of the search routines.
            k = Replace(FG.Item(fcLen, i.RowIndex).Value, ",", "")
            h = Replace(FG.Item(fcCalcLen, i.RowIndex).Value, ",", "")
            ' Rows whose note option is in noteOptionList take precedence over every calc marker
            ' below.
            If noteOptionList.Contains(CStr(FG.CurrentNode.Cells(fcNoteOption).Value).Trim) Then

                Me.SearchNodeByUomCalcType(FG.CurrentNode.Parent, k, h, v, n)

            Else
                ' The ElseIf chain is first-match-wins. A row in tranOptionList matches here and
                ' does nothing, so none of the later recalculations run for it.
                If tranOptionList.Contains(CStr(FG.CurrentNode.Cells(fcTranOption).Value).Trim) Then

                ElseIf numCalcList.Contains(CStr(FG.CurrentNode.Cells(fcNumCal).Value).Trim) Then

                    ' Every branch passes the parent node, so the routine works across the edited
                    ' row's siblings rather than the row itself. The numeric-calc routine is the
                    ' only one besides the unit and generic routines that receives v and n.
                    Me.searchnodebynumcalctype(FG.CurrentNode.Parent, k, h, v, n)

                ElseIf CStr(FG.CurrentNode.Cells(fcDateCal).Value).Trim = "*" Then

                    Me.searchnodebydatecalctype(FG.CurrentNode.Parent, k, h)

                ElseIf CStr(FG.CurrentNode.Cells(fcTimeCal).Value).Trim = "*" Then

                    Me.searchnodebytimecalctype(FG.CurrentNode.Parent, k, h)

                ElseIf CStr(FG.CurrentNode.Cells(fcDateTimeCal).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcRptUnitCal).Value).Trim = "*" Then

                    ' Only a "*" in the date-time or report-unit cell selects this branch.
                    Me.searchnodebydatetimecalctype(FG.CurrentNode.Parent, k, h)

                ElseIf CStr(FG.CurrentNode.Cells(fcBussAddressCal).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcContacts).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcAddress).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcPostalCode).Value).Trim = "*" Then

                    Me.searchnodebyaddresscalctype(FG.CurrentNode.Parent, k, h)

                ElseIf CStr(FG.CurrentNode.Cells(fcTruncReason).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcNoTruncReason).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcOpinionReason).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcqualifiedOpinionReason).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcMaterialReason).Value).Trim = "*" Then

                    ' Text-block recalculation takes only the parent node and no lengths.
                    Me.searchnodebytextblockcalctype(FG.CurrentNode.Parent)

                ElseIf CStr(FG.CurrentNode.Cells(fcOpinionPara).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcReportToWho).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcAuditorNameSign).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcReportNameSign).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcManagementNameSign).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcComplyNonFinRequirement).Value).Trim = "*" Then

                    Me.searchnodebysignaturecalctype(FG.CurrentNode.Parent, k, h)

                ElseIf CStr(FG.CurrentNode.Cells(fcKeyaudit).Value).Trim = "*" _
               Or CStr(FG.CurrentNode.Cells(fcKeyauditNo).Value).Trim = "*" _
               Or CStr(FG.CurrentNode.Cells(fcKeyAuditorReason).Value).Trim = "*" Then

                    Me.searchnodeByKeyAuditMattersCalcType(FG.CurrentNode.Parent, k, h)

                ElseIf CStr(FG.CurrentNode.Cells(fcOpinionReasonDoubtGAGC).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcOpinionReasonDoubtGAGC2).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcOpinionReasonOtherCase).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcOpinionReasonDisclaimer).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcOpinionReasonDisclaimer2).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcOpinionReasonDisclaimer3).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcOpinionReasonDisclaimer4).Value).Trim = "*" Then

                    Me.searchnodeByTextBlockWithinTableCalcType(FG.CurrentNode.Parent)

                Else
                    ' Rows with no recognised marker fall through to the generic calc-type search,
                    ' which gets both lengths, both edit values and True.
                    Me.searchnodebycalctype(FG.CurrentNode.Parent, k, h, v, n, True)
                End If
            End If
            ' Tag attributes are cleared only after the selected recalculation has finished.
            cleartagattr()

            ' If the tag type matches message 1850, the five date, year, scale and precision
            ' refreshes run in this order. Otherwise, the int-32 schema format gets an
            ' initial-value refresh, and every other format recomputes the total row.
            If cmb_tagtype.Text = myTextMsg.getString(frmmsg.Instance.getMsgByID(1850)) Then
                Call jmp_txt_dtp_precn()
                Call jmp_txt_dtp_year()
                Call jmp_year()
                Call jmp_scale_above_below()
                Call jmp_precision()
            ElseIf objcurrentxsd = enumFormat.xbrl_vol_int_32 Then
                Call jmp_init_int_value()
            Else
                Call jmp_getTotalRow()
            End If
            Me.Cursor = Cursors.Default
            ' Returns here so the cursor reset and refreshes happen once, for the fcAcc path only.
            Exit Sub
        ElseIf i.ColumnIndex = fcAcc2 And CStr(FG.Item(i.ColumnIndex, i.RowIndex).Value & "").ToString.Trim = geteditvalue2 = True Then
            If validStatusList.Contains(CStr(FG.Item(fcValidStatus, i.RowIndex).Value).Trim) = False Then

                If Replace(FG.Item(i.ColumnIndex, i.RowIndex).Value, ",", "") < 4000 Then
                    ' On a value below 4000, geteditvalue2 is written back and the handler stops
                    ' before any recalculation.
                    FG.Item(i.ColumnIndex, i.RowIndex).Value = geteditvalue2
                    Dim result As DialogResult = MessageBox.Show(frmmsg.Instance.getMsgByID(5803), "Dorvidex Access, Connect and Collaborate", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            End If

            ' v still comes from geteditvalue and n from geteditvalue2, matching the order used in
            ' the fcAcc path.
            v = Replace(geteditvalue, ",", "")
            n = Replace(geteditvalue2, ",", "")

            Me.Cursor = Cursors.WaitCursor
            objFinancialTagBLL = New FinancialTag_BLL
            ' This path differs from the fcAcc path only in loading the node attributes through
            ' getnodeattributecollection2. The dispatch and refresh steps that follow are the
            ' same.
            getnodeattributecollection2(FG.CurrentNode)
            If loaduomcalcattr() = False Then Me.Cursor = Cursors.Default : Exit Sub

            k = Replace(FG.Item(fcLen, i.RowIndex).Value, ",", "")
            h = Replace(FG.Item(fcCalcLen, i.RowIndex).Value, ",", "")
            ' Dispatch order and first-match precedence are the same as in the fcAcc path, so any
            ' change to one chain has to be repeated in the other.
            If noteOptionList.Contains(CStr(FG.CurrentNode.Cells(fcNoteOption).Value).Trim) Then

                Me.SearchNodeByUomCalcType(FG.CurrentNode.Parent, k, h, v, n)

            Else
                If tranOptionList.Contains(CStr(FG.CurrentNode.Cells(fcTranOption).Value).Trim) Then

                ElseIf numCalcList.Contains(CStr(FG.CurrentNode.Cells(fcNumCal).Value).Trim) Then

                    Me.searchnodebynumcalctype(FG.CurrentNode.Parent, k, h, v, n)

                ElseIf CStr(FG.CurrentNode.Cells(fcDateCal).Value).Trim = "*" Then

                    Me.searchnodebydatecalctype(FG.CurrentNode.Parent, k, h)

                ElseIf CStr(FG.CurrentNode.Cells(fcTimeCal).Value).Trim = "*" Then

                    Me.searchnodebytimecalctype(FG.CurrentNode.Parent, k, h)

                ElseIf CStr(FG.CurrentNode.Cells(fcDateTimeCal).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcRptUnitCal).Value).Trim = "*" Then

                    ' As in the first path, only a "*" in the date-time or report-unit cell
                    ' selects this branch.
                    Me.searchnodebydatetimecalctype(FG.CurrentNode.Parent, k, h)

                ElseIf CStr(FG.CurrentNode.Cells(fcBussAddressCal).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcContacts).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcAddress).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcPostalCode).Value).Trim = "*" Then

                    Me.searchnodebyaddresscalctype(FG.CurrentNode.Parent, k, h)

                ElseIf CStr(FG.CurrentNode.Cells(fcTruncReason).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcNoTruncReason).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcOpinionReason).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcqualifiedOpinionReason).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcMaterialReason).Value).Trim = "*" Then

                    Me.searchnodebytextblockcalctype(FG.CurrentNode.Parent)

                ElseIf CStr(FG.CurrentNode.Cells(fcOpinionPara).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcReportToWho).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcAuditorNameSign).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcReportNameSign).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcManagementNameSign).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcComplyNonFinRequirement).Value).Trim = "*" Then

                    Me.searchnodebysignaturecalctype(FG.CurrentNode.Parent, k, h)

                ElseIf CStr(FG.CurrentNode.Cells(fcKeyaudit).Value).Trim = "*" _
               Or CStr(FG.CurrentNode.Cells(fcKeyauditNo).Value).Trim = "*" _
               Or CStr(FG.CurrentNode.Cells(fcKeyAuditorReason).Value).Trim = "*" Then

                    Me.searchnodeByKeyAuditMattersCalcType(FG.CurrentNode.Parent, k, h)

                ElseIf CStr(FG.CurrentNode.Cells(fcOpinionReasonDoubtGAGC).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcOpinionReasonDoubtGAGC2).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcOpinionReasonOtherCase).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcOpinionReasonDisclaimer).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcOpinionReasonDisclaimer2).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcOpinionReasonDisclaimer3).Value).Trim = "*" _
                Or CStr(FG.CurrentNode.Cells(fcOpinionReasonDisclaimer4).Value).Trim = "*" Then

                    Me.searchnodeByTextBlockWithinTableCalcType(FG.CurrentNode.Parent)

                Else
                    ' Generic fallback for the second column, with the same arguments and flag as
                    ' in the fcAcc path.
                    Me.searchnodebycalctype(FG.CurrentNode.Parent, k, h, v, n, True)
                End If
            End If
            ' Clears tag attributes after recalculation, as in the first path.
            cleartagattr()

            ' Uses the same tag-type and schema-format selection of refresh routines as the first
            ' path.
            If cmb_tagtype.Text = myTextMsg.getString(frmmsg.Instance.getMsgByID(1850)) Then
                Call jmp_txt_dtp_precn()
                Call jmp_txt_dtp_year()
                Call jmp_year()
                Call jmp_scale_above_below()
                Call jmp_precision()
            ElseIf objcurrentxsd = enumFormat.xbrl_vol_int_32 Then
                Call jmp_init_int_value()
            Else
                Call jmp_getTotalRow()
            End If
            ' Restores the normal cursor only after the refresh step; the early returns above exit
            ' without reaching this line.
            Me.Cursor = Cursors.Default
        End If
    End Sub
#End Region

End Class
