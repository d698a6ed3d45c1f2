Imports WebUtilCs.WebUtilCs23AC
Imports WebControl
Imports System.Data.Odbc
Imports System.Windows.Forms
Imports W23ACEntity
Imports W23ACBLL
Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaced with a new instance by the retrieve and grid-leave handlers; FeedData_gnb_liab uses
    ''' it without creating one, so one of those handlers must run first.
    ''' </summary>
    Private bll_finTag As FinancialTag_BLL
    Private GLAccType As Integer
    ''' <summary>
    ''' Compared with enumReportingFS.SS to choose between the guarantee and the LPA disaggregation
    ''' routines when the tag type is not Combined Disclosure.
    ''' </summary>
    Private GLVerNoType As Integer
    ''' <summary>
    ''' Holds the TmpAutoAssignAccToNRTF table read by FeedData_gnb_liab, which does nothing while
    ''' this is Nothing.
    ''' </summary>
    Private ds_IMport As DataSet
    ''' <summary>
    ''' Looked up with upper-cased, trimmed cell text: level4 by account code, level5 by
    ''' Description, level6 by GL description.
    ''' </summary>
    Private hst_level4 As Hashtable
    Private hst_level5 As Hashtable
    Private hst_level6 As Hashtable

    ''' <summary>
    ''' Recomputes amounts for the current grid node. Operating values are captured first, then the
    ''' tag is refilled and amounts formatted, then liability values are read. The node's cells are
    ''' tested in a fixed order and the first match picks one roll-up routine, which always targets
    ''' the node's Parent. The disaggregation amounts are refreshed last.
    ''' </summary>
    Private Sub RetrieveAmount_TrGrd9(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Retrieve.Click
        Dim ValNow, ValFormer As Double
        Dim OpAmt As Boolean

        ' Read before tagFill and Format_Amount run, so the roll-up receives the operating values
        ' from before those calls.
        ValNow = calnul(Me._Grd1_TrGrd1.CurrentNode.Cells("gnb_opernow").Value)
        ValFormer = calnul(Me._Grd1_TrGrd1.CurrentNode.Cells("gnb_operfrm").Value)
        bll_finTag = New FinancialTag_BLL
        Call tagFill(Me._Grd1_TrGrd1.CurrentNode, Me._Grd1_TrGrd1.ActiveCell)
        ' Passed only to RetrieveLine1_Amount, the fallback branch.
        OpAmt = Format_Amount()
        Dim ValNowLiab, ValFormerLiab As Double
        ValNowLiab = calnul(Me._Grd1_TrGrd1.CurrentNode.Cells("gnb_liabnow").Value)
        ValFormerLiab = calnul(Me._Grd1_TrGrd1.CurrentNode.Cells("gnb_liabfrm").Value)

        ' The first match wins, so a node found here is never checked against the later tests. A
        ' node whose Description is in hst_level5 runs no roll-up but still reaches the
        ' disaggregation refresh.
        If hst_level4.Contains(uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("gcb_faccode").Value).Trim) Then
            RetrieveLine3_Amount(Me._Grd1_TrGrd1.CurrentNode.Parent, ValNow, ValFormer, ValNowLiab, ValFormerLiab)
        ElseIf hst_level5.Contains(uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("Description").Value).Trim) Then

        ElseIf hst_level6.Contains(uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("gcb_gldesc").Value).Trim) Then
            RetrieveLine4_Amount(Me._Grd1_TrGrd1.CurrentNode.Parent, ValNow, ValFormer)
        ElseIf uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("gcb_standacc").Value).Trim = uCase("ParPosCoOrd").Trim Then
            RetrieveLine6_Amount(Me._Grd1_TrGrd1.CurrentNode.Parent, ValNow, ValFormer)
        ElseIf uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("gcb_standaccPar").Value).Trim = uCase("ComprehInc_ProfLoss").Trim Or uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("gcb_standaccParL1").Value).Trim = uCase("PR_Property,Plant,Equipment_FairValueModel").Trim Or uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("gcb_standaccParL2").Value).Trim = uCase("PR_Property,Plant,Equipment_CostModel").Trim Or uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("gcb_standaccParL3").Value).Trim = uCase("PR_InvestmentProperty_FairValueModel").Trim Or uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("gcb_standaccParL4").Value).Trim = uCase("PR_InvestmentProperty_CostModel").Trim Or uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("gcb_standaccParL5").Value).Trim = uCase("PR_IntangibleAssets_otherthanGW").Trim Or uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("gcb_standaccParL6").Value).Trim = uCase("PR_NetInvestmentinFinanceLease").Trim Or uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("gcb_standaccPRL7").Value).Trim = uCase("PR_Livestock").Trim Then
            RetrieveLine2_Amount(Me._Grd1_TrGrd1.CurrentNode.Parent, ValNow, ValFormer, ValNowLiab, ValFormerLiab)
        ElseIf uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("Standard Tag").Value).Trim = uCase("Operating,Investing,Financing_5112_7").Trim Or uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("Standard Tag").Value).Trim = uCase("DiscOp,Operating_Financing,Investing_8.1_7").Trim Then
            RetrieveLine7_Amount_Dnumber(Me._Grd1_TrGrd1.CurrentNode.Parent, ValNow, ValFormer)
        ElseIf uCase(Me._Grd1_TrGrd1.CurrentNode.Cells("Standard Tag").Value).Trim = uCase("AOperating,Investing,Financing_Cashflowhedge").Trim Then
            RetrieveLine7_Amount(Me._Grd1_TrGrd1.CurrentNode.Parent, ValNow, ValFormer)
        Else
            ' Reached only when no earlier test matched.
            RetrieveLine1_Amount(Me._Grd1_TrGrd1.CurrentNode.Parent, ValNow, ValFormer, ValNowLiab, ValFormerLiab, OpAmt)
        End If
L_1:
        ' Runs for every node, before one tag-type-specific group.
        Retrieve_TransDisagg_Amount()
        ' The combo text is compared with the upper-cased literal, so this branch needs the text
        ' to match in that case.
        If Me.cmb_tagtype.Text = uCase("Combined Disclosure").Trim Then
            Retrieve_TransDisagg_PayAble()
            Retrieve_TransDisagg_Receivable()
            Retrieve_TransDisagg_Remun()
            Retrieve_TransDisagg_DefinedBenPlan()
            Retrieve_TransDisagg_OpLease()
        Else
            ' Any version other than SS takes the LPA routine.
            If GLVerNoType = enumReportingFS.SS Then
                Retrieve_TransDisagg_Gntee()
            Else
                Retrieve_TransDisagg_LPA()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refills the tag for the active cell when focus leaves the grid, without recalculating
    ''' amounts.
    ''' </summary>
    Private Sub _Grd1_TrGrd1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Grd1_TrGrd1.Leave
        bll_finTag = New FinancialTag_BLL
        Call tagFill(Me._Grd1_TrGrd1.CurrentNode, Me._Grd1_TrGrd1.ActiveCell)
    End Sub

    ''' <summary>
    ''' Form key presses, tag-type changes and finished cell edits all recalculate amounts first.
    ''' Condition rules are then applied, chosen by the same tag-type and version tests that the
    ''' retrieval uses.
    ''' </summary>
    Private Sub cmb_tagtype_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.KeyDown, cmb_tagtype.SelectedIndexChanged, _Grd1_TrGrd1.CellEndEdit

        Call RetrieveAmount_TrGrd9(sender, e)

        Call Condition_TransDisagg()

        If Me.cmb_tagtype.Text = uCase("Combined Disclosure").Trim Then
            Call Condition_TransDisagg_Remun()
            Call Condition_TransDisagg_PayReceGntee()
            Call condition_TransDisagg_receivable()
            Call Condition_TransDisagg_OpLease()
            Call Condition_LiquidFin_Cols()
        Else
            If GLVerNoType = enumReportingFS.SS Then
                Call Condition_TransDisagg_Rules()
            Else
                Call Condition_TransDisagg_LPASS()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Resets tagging for the current account's non-summary rows (gcb_summ = '0') in the
    ''' auto-assign table, then blanks the node's liability cells. Any exception is caught and
    ''' reported to the user.
    ''' </summary>
    Private Sub FeedData_gnb_liab(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_FeedLiab.Click
        Dim _DrGl As DataRow
        Try
            If ds_IMport IsNot Nothing Then
                If Not ds_IMport Is Nothing Then
                    If Not ds_IMport.Tables("TmpAutoAssignAccToNRTF") Is Nothing Then
                        ' Doubling quotes keeps the filter valid when the account code contains an
                        ' apostrophe, e.g. O'Brien becomes 'O''Brien'.
                        Dim _drArr() As DataRow = ds_IMport.Tables("TmpAutoAssignAccToNRTF").Select(ds_IMport.Tables("TmpAutoAssignAccToNRTF").Columns("gcb_faccode").ColumnName & "='" & VB6.Format(Me._Grd1_TrGrd1.CurrentNode.Cells("gcb_faccode").Value, "").Replace("'", "''") & "' and gcb_summ='0'")

                        For n As Integer = 0 To _drArr.Length - 1
                            _DrGl = _drArr(n)
                            If VB6.Format((_DrGl("gcb_desc")), "").Trim <> "" Then
                                If VB6.Format((_DrGl("gcb_tag")), "").Trim <> "" Then
                                    ' Highlight removal needs both a description and a tag that
                                    ' are non-blank.
                                    Call RemoveColor(VB6.Format((_DrGl("gcb_tag")), ""))
                                End If
                            End If
                            ' CInt throws on a blank or non-numeric gcb_autocode, and the Catch
                            ' then ends the loop at that row.
                            bll_finTag.Data_finTag.ID = CInt(VB6.Format(_DrGl(ds_IMport.Tables("TmpAutoAssignAccToNRTF").Columns("gcb_autocode").ColumnName), ""))
                            bll_finTag.Data_finTag.FlagN1 = True
                            bll_finTag.AddfinTag()
                        Next
                    End If
                End If


                ' Reached whenever ds_IMport exists, even if no rows matched the filter.
                Me._Grd1_TrGrd1.CurrentNode.Cells("gnb_liabnow").Value = ""
                Me._Grd1_TrGrd1.CurrentNode.Cells("gnb_liabfrm").Value = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
