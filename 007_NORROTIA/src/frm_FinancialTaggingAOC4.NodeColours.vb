Imports System.Data.SqlClient
Imports System.Math
Imports WebControl
Imports WebWinFormsUI.Docking
Imports Brasatia.Web.WebUtil23AC.DataAccessLayer
Imports RegistrationCommn
Imports BrasatiaException.ExceptionPolicy
Imports W23ACBLL.XBRL4
Imports W23ACEntity
Imports W23ACBLL
Imports W23ACBLL.Taxonomy_BLL

Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    Dim bllfintag As FinancialTag_BLL
    Private mintdefaultyear As Integer
    Dim dsfintag As DataSet
    Dim arrfintagtagged As ArrayList
    Dim straccno, strid As String
    Dim HashBSR As Hashtable
    Dim HashPLR As Hashtable
    Dim HashOCI As Hashtable

    ''' <summary>
    ''' Runs when an edit starts on tre_TransactionBS. It stores the trimmed text of cells 5 and 7
    ''' of the current node in straccno and strid, which keep those values until the next edit
    ''' begins.
    ''' </summary>
    Private Sub FillValues(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles tre_TransactionBS.CellBeginEdit
        straccno = CStr(tre_TransactionBS.CurrentNode.Cells(5).Value).ToString.Trim
        strid = CStr(tre_TransactionBS.CurrentNode.Cells(7).Value).ToString.Trim
    End Sub

    ''' <summary>
    ''' The FinTag table is queried twice with the same filter: once to test for matches, then to
    ''' fetch them. The filter keeps rows whose TransFrom is BSChangeEquity and whose ID equals cell
    ''' 8 of the node. RemoveColor is called only for matching rows with a non-blank
    ''' Relationshipname, so it can run several times for one node.
    ''' </summary>
    Private Sub RemoveColorInNodes(ByVal e As AdvancedDataGridView.TreeGridNode)
        If dsfintag.Tables("FinTag").Select("TransFrom='BSChangeEquity' and ID='" & CStr(e.Cells(8).Value) & "'").Length > 0 Then
            Dim rowsTagged As DataRow()

            Dim dr As DataRow
            rowsTagged = dsfintag.Tables("FinTag").Select("TransFrom='BSChangeEquity' and ID='" & CStr(e.Cells(8).Value) & "'")
            For Each dr In rowsTagged
                If CStr(dr("Relationshipname")).Trim <> "" Then
                    RemoveColor(CStr(dr("Relationshipname")))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' getsheetfromacc, getRowFromAcc and GetCurrentcolumn turn one relationship name into a sheet
    ''' number, row and column. Any error from those lookups or from the workbook is caught and
    ''' dropped, so the caller never sees a failure.
    ''' </summary>
    Public Sub RemoveColor(ByVal Relat As String)
        Dim shtno As Integer
        Dim rowInd As Integer
        Dim colInd As Integer
        Try
            shtno = getsheetfromacc(Relat)
            rowInd = getRowFromAcc(Relat)
            colInd = GetCurrentcolumn(Relat)
            ' Protection is switched off only for the single cell write and switched on again
            ' right after. This leaves the sheet protected once the colour has been changed.
            xlWorkBook.Sheets(shtno).Protection.Enabled = False
            xlWorkBook.Sheets(shtno).Cells(rowInd, colInd).Interior.ColorIndex = -4142
            xlWorkBook.Sheets(shtno).Protection.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs when focus leaves tre_TransactionBS. Every node collected in arrfintagtagged is
    ''' uncoloured, and the list is then emptied so the next round starts with no nodes.
    ''' </summary>
    Private Sub UnColorNodes(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tre_TransactionBS.Leave
        If arrfintagtagged.Count > 0 Then
            For i As Integer = 0 To arrfintagtagged.Count - 1
                UnColorNode(arrfintagtagged(i))
            Next
        End If
        arrfintagtagged.Clear()
    End Sub

    Private Sub UnColorNode(ByVal e As AdvancedDataGridView.TreeGridNode)
        ' The back colour is set before the Try, so it turns white even when the Tag comparison
        ' below throws.
        e.DefaultCellStyle.BackColor = Color.White
        Try
            ' A Tag that cannot be compared with True raises an error here, and the Catch swallows
            ' it. A Tag of True becomes False, and any other value is left as it is.
            If e.Tag = True Then
                e.Tag = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each amount is formatted to two decimals and then converted back with CDbl, which rounds it.
    ''' For example, 1234.567 becomes "1234.57" and then 1234.57. Cells 12 and 14 feed startdate and
    ''' enddate. Cells 16 and 18 feed the current and previous amounts.
    ''' </summary>
    Private Sub COASAddNodes(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_AddEquityNodes.Click
        Dim startdate As Double = CDbl(Format(tre_TransactionBS.CurrentNode.Cells(12).Value, "0.00"))
        Dim enddate As Double = CDbl(Format(tre_TransactionBS.CurrentNode.Cells(14).Value, "0.00"))
        bllfintag = New FinancialTag_BLL
        ' The tree is scrolled to the current node, using the workbook's active cell, before any
        ' entries are added.
        autoscrolltonodefromtextboxBS(tre_TransactionBS.CurrentNode, xlWorkBook.ActiveCell)
        Dim ET = CheckFlowRelationship()
        Dim Currentamount As Double = CDbl(Format(tre_TransactionBS.CurrentNode.Cells(16).Value, "0.00"))
        Dim PreviousAmount As Double = CDbl(Format(tre_TransactionBS.CurrentNode.Cells(18).Value, "0.00"))
        ' The trimmed description in cell 1 picks the handler, and the first match wins. HashBSR
        ' is tested first, then HashPLR, then HashOCI, then the fixed descriptions in the order
        ' written. A description found in both HashBSR and HashOCI therefore only gets
        ' balance-sheet entries. Every handler receives the current node's Parent, so new entries
        ' go beside the node, not beneath it.
        If (HashBSR.Contains(CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim)) Then
            AddBSRElementNodes(tre_TransactionBS.CurrentNode.Parent, Currentamount, PreviousAmount, startdate, enddate)
        ElseIf (HashPLR.Contains(CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim)) Then
        ElseIf (HashOCI.Contains(CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim)) Then
            AddOCIRElementNodes(tre_TransactionBS.CurrentNode.Parent, Currentamount, PreviousAmount, startdate, enddate)
        ElseIf (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Dividends to owners of Equity Parent") = True Then
            updateDivdNodes(tre_TransactionBS.CurrentNode.Parent, Currentamount, PreviousAmount)
        ElseIf (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Total Non-Controlling Interests") = True Then
            UpdateNonControllingInterestNodes(tre_TransactionBS.CurrentNode.Parent, Currentamount, PreviousAmount)
        ElseIf ((CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Capital Contribution by Parent") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Redemption of Shares by Parent") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Transfer from Retained Earnings") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity Interest Conversion") = True) Then
            ' These four descriptions all share one handler. It receives the parent and both
            ' amounts but not the dates.
            Addiss_shares_OutstandingNodes(tre_TransactionBS.CurrentNode.Parent, Currentamount, PreviousAmount)
        ElseIf ((CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Transition Adjustment") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Decrease (increase) through transfers and other changes, equity") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Decrease increase through changes in ownership interest in subsidiaries") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Deconsolidation of Subsidiary") = True) Then
            AddChangeequityFinanceNodes(tre_TransactionBS.CurrentNode.Parent, Currentamount, PreviousAmount)
        ElseIf ((CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Increase (decrease) through acquisition or disposal of subsidiaries") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Disposal Equity Accounted Investees") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Change in Accounting Policy") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Adjustment foreign exchange") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Changes in Fair value") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Accretion") = True) Then
            ' The adjustment handler receives only the parent node. The amounts read above are not
            ' passed to it.
            AddChangeequityAdjustmentNodes(tre_TransactionBS.CurrentNode.Parent)
        ElseIf ((CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Reclassification of the equity component of a convertible instrument") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Significant non-cash instrument") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity movement 1") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity movement 2") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity movement 3") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity movement 4") = True) Then
            AddChangeequityTransactionNodes(tre_TransactionBS.CurrentNode.Parent, Currentamount, PreviousAmount)
        ElseIf ((CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity movement 5") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity movement 6") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity movement 7") = True) Then
            AddChangeequityReserveNodes(tre_TransactionBS.CurrentNode.Parent, Currentamount, PreviousAmount)
        ElseIf ((CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity movement 8") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity movement 9") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity movement 10") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity movement 11") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity movement 12") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity movement 13") = True _
                Or (CStr(tre_TransactionBS.CurrentNode.Cells(1).Value).Trim = "Equity movement 14") = True) Then
            ' The other-movements handler also receives only the parent node.
            AddChangeequityOtherNodes(tre_TransactionBS.CurrentNode.Parent)
        Else
            ' Any description not matched above falls through to here. This branch gets the
            ' parent, both amounts, startdate and enddate, with False as the final argument.
            AddChangeequityNodes(tre_TransactionBS.CurrentNode.Parent, Currentamount, PreviousAmount, startdate, enddate, False)
        End If

        ' After any branch, the tree is reformatted before the view is chosen. A PePP tag type
        ' runs five steps in this order: label and comment, combo layout, group loading, group
        ' box, then grid enabling.
        formatTreeGridView1BS()
        If cmb_tagtype.Text = "PePP" Then
            ShowLabelAndComment()
            RearrangePEPPComboView()
            LoadGroupsForPePP()
            ShowPePPGroupBox()
            EnableDisableDatagridPePPView()
        Else
            ' With any other tag type, the grid mode depends on mintdefaultyear. A value of -1
            ' selects the normal balance-sheet views, and any other value selects the context
            ' view.
            If mintdefaultyear = -1 Then
                EnableDisableDatagridBalshtNormalViews()
            Else
                EnableDisableDatagridBalshtContextView()
            End If

        End If

    End Sub
End Class
