Imports System.Data.SqlClient
Imports Brasatia.AccessControl.EntityLayer
Imports BrasatiaException.BrasatiaException
Imports W23ACBLL

Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    Dim ObjFinTag As FinancialTag_BLL
    ''' <summary>
    ''' Year paired with the amounts in column 4 of the grid. Each record built from column 4 is
    ''' saved with this year.
    ''' </summary>
    Dim AccountFinYear As Integer
    ''' <summary>
    ''' Year paired with the amounts in column 5, used for the previous-year record of each element.
    ''' </summary>
    Dim AccountFinYear2 As Integer
    'For Result Summary
    Dim ResultSum As DataSet
    ''' <summary>
    ''' Copied into FlagN2 only on the record built for AccountFinYear2. The current-year record
    ''' never sets it.
    ''' </summary>
    Dim IsCopiedXBRLGroupWiseType As Integer

    ''' <summary>
    ''' Turns the node's own label into a parent group name and finds the grid row with that element
    ''' name. That row's two amount cells become the sum of three fixed balance-sheet group rows. It
    ''' then queues records for both years through a new FinancialTag_BLL, inserts them and
    ''' refreshes the grid. Amount3 and Amount4 are not read in the body.
    ''' </summary>
    Private Sub Sum_Amount(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal Amount3 As Double, ByVal Amount4 As Double)
        Dim Row2 As AdvancedDataGridView.TreeGridNode
        Dim ObjFinTagBll As New FinancialTag_BLL
        Dim HIID As Integer = 0
        Dim HIID2 As Integer = 0
        ' Keeps the lower-cased text of cell 0 before the first "(". A two-character prefix "b.",
        ' "c." or "a." is replaced by Balance, Cash or Assets. For example, "B.Equity(BS)" gives
        ' "b.equity", whose prefix "b." yields "Balance", while "Reserves(X)" gives "reserves".
        ' The text must contain "(", because its position minus one is passed to Mid as a length.
        Dim ParentAcName As String = IIf(Strings.Mid(Strings.Mid(LCase(CStr(e.Cells(0).Value)), 1, InStr(LCase(CStr(e.Cells(0).Value)), "(") - 1), 1, 2) = "b.", "Balance", IIf(Strings.Mid(Strings.Mid(LCase(CStr(e.Cells(0).Value)), 1, InStr(LCase(CStr(e.Cells(0).Value)), "(") - 1), 1, 2) = "c.", "Cash", IIf(Strings.Mid(Strings.Mid(LCase(CStr(e.Cells(0).Value)), 1, InStr(LCase(CStr(e.Cells(0).Value)), "(") - 1), 1, 2) = "a.", "Assets", Strings.Mid(LCase(CStr(e.Cells(0).Value)), 1, InStr(LCase(CStr(e.Cells(0).Value)), "(") - 1))))
        ' A label that starts with "(" gives an empty name. The whole lookup is then skipped, but
        ' the Insert below still runs on an empty FinancialTag_BLL.
        If ParentAcName.Trim.Length > 0 Then
            Call FindParentAccountName(ParentAcName, HIID, HIID2)
            ' When no row has this element name, nothing is written to the grid and nothing is
            ' queued.
            Row2 = FindTreeChildrenByElementName(ParentAcName)
            If Not Row2 Is Nothing Then

                Dim VAmount3 As Double = 0
                Dim VAmount4 As Double = 0

                ' Each group row is found by a fixed element name, and a missing row adds 0. For
                ' example, if the three rows hold 100, 60 and 40 in column 4, the parent row gets
                ' 200.
                Dim bsGroupNode As AdvancedDataGridView.TreeGridNode = FindTreeChildrenByElementName("BalanceSheet(BS)")
                If Not bsGroupNode Is Nothing Then
                    ' Val reads only the leading number of the converted text and returns 0 for
                    ' text it cannot read.
                    VAmount3 = Val(CurrConvert(CStr(bsGroupNode.Cells(4).Value)))
                    VAmount4 = Val(CurrConvert(CStr(bsGroupNode.Cells(5).Value)))
                End If
                Dim bsassetGroupNode As AdvancedDataGridView.TreeGridNode = FindTreeChildrenByElementName("a.Assets(BS)")
                If Not bsassetGroupNode Is Nothing Then
                    VAmount3 = VAmount3 + Val(CurrConvert(CStr(bsassetGroupNode.Cells(4).Value)))
                    VAmount4 = VAmount4 + Val(CurrConvert(CStr(bsassetGroupNode.Cells(5).Value)))
                End If
                Dim bsEquityGroupNode As AdvancedDataGridView.TreeGridNode = FindTreeChildrenByElementName("b.EquityAndLiabilities(BS)")
                If Not bsEquityGroupNode Is Nothing Then
                    VAmount3 = VAmount3 + Val(CurrConvert(CStr(bsEquityGroupNode.Cells(4).Value)))
                    VAmount4 = VAmount4 + Val(CurrConvert(CStr(bsEquityGroupNode.Cells(5).Value)))
                End If
                ' Column 4 holds the AccountFinYear amount and column 5 the AccountFinYear2
                ' amount, matching the records queued below.
                Row2.Cells(4).Value = CurrConvert(CStr(VAmount3))
                Row2.Cells(5).Value = CurrConvert(CStr(VAmount4))

                ' Every field is set again before each AddfinTag call. Each record therefore
                ' carries the element name from column 2 of the parent row and empty parent,
                ' account and role names.
                ObjFinTagBll.Data_finTag.ID = HIID
                ObjFinTagBll.Data_finTag.Amount = CDbl(VAmount3)
                ObjFinTagBll.Data_finTag.FYear = AccountFinYear
                ObjFinTagBll.Data_finTag.ParentElementName = ""
                ObjFinTagBll.Data_finTag.AccountName = ""
                ObjFinTagBll.Data_finTag.RoleName = ""
                ObjFinTagBll.Data_finTag.ElementName = CStr(Row2.Cells(2).Value)
                ObjFinTagBll.AddfinTag()

                ObjFinTagBll.Data_finTag.ID = HIID2
                ObjFinTagBll.Data_finTag.Amount = CDbl(VAmount4)
                ObjFinTagBll.Data_finTag.FYear = AccountFinYear2
                ObjFinTagBll.Data_finTag.ParentElementName = ""
                ObjFinTagBll.Data_finTag.AccountName = ""
                ObjFinTagBll.Data_finTag.RoleName = ""
                ObjFinTagBll.Data_finTag.ElementName = CStr(Row2.Cells(2).Value)
                ObjFinTagBll.Data_finTag.FlagN2 = IsCopiedXBRLGroupWiseType
                ObjFinTagBll.AddfinTag()

                ' An extra record that sets FlagN1 is queued only when the id for that year is
                ' above 0. The current-year record uses FinanceYearCount.
                If HIID > 0 Then
                    ObjFinTagBll.Data_finTag.ID = HIID
                    ObjFinTagBll.Data_finTag.FlagN1 = FinanceYearCount
                    ObjFinTagBll.AddfinTag()
                End If
                If HIID2 > 0 Then
                    ObjFinTagBll.Data_finTag.ID = HIID2
                    ' FlagN1 for the previous year is the absolute value of the number in the Tag
                    ' of column 2 of the starting node. For example, a Tag of "-3" gives 3.
                    ObjFinTagBll.Data_finTag.FlagN1 = Math.Abs(Val(CStr(e.Cells(2).Tag)))
                    ObjFinTagBll.AddfinTag()
                End If
            End If
        End If

        Dim ObjError As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        Dim msgResult As DialogResult

        ' All queued records are written in one Insert call under the current user code. On
        ' failure, the database error is shown with the company name as caption and the method
        ' returns before the grid is refreshed.
        If ObjFinTagBll.Insert(ObjError, FormData.UserCode) = True Then
            Call RefreshGridView()
        Else
            msgResult = MessageBox.Show(ObjError.DatabaseError, FormData.CompanyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ObjFinTagBll = Nothing
        ObjError = Nothing
        msgResult = Nothing
    End Sub

    ''' <summary>
    ''' Has two modes. With IsParent False, each child of e whose element name contains Assets or
    ''' EquityAndLiabilities gets its amount cells from the saved summary data, and its records are
    ''' inserted right away. With IsParent True, the same rows are adjusted by swapping the old
    ''' amounts for the new ones. In both modes, the method then calls itself on e.Parent in parent
    ''' mode, so the change moves up the tree.
    ''' </summary>
    Private Sub Sum_Amount(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal Amount3 As Double, ByVal Amount4 As Double, ByVal OldAmount3 As Double, ByVal OldAmount4 As Double, Optional ByVal IsParent As Boolean = False)
        Dim Row As AdvancedDataGridView.TreeGridNode
        Dim IsSubTotal As Boolean = CBool(0)
        Dim HIID As Integer = 0
        Dim HIID2 As Integer = 0
        If IsParent = False Then
            Dim VAmount3 As Double = 0.0
            ' Running totals of the DEEquity(SE) rows already passed in this loop. They are only
            ' the fallback for a matching row later in e.Nodes that has no saved summary row.
            Dim VAmount4 As Double = 0.0

            For Each Row In e.Nodes
                HIID = 0
                HIID2 = 0
                ' Contains is case-sensitive, so only exact "Assets" or "EquityAndLiabilities"
                ' substrings match.
                If CStr(Row.Cells(2).Value).Trim.Contains("Assets") = True Or CStr(Row.Cells(2).Value).Trim.Contains("EquityAndLiabilities") = True Then

                    ' The two equity-and-liabilities group rows skip the recompute. They are still
                    ' saved below with whatever their cells already hold.
                    If (CStr(Row.Cells(2).Value).Trim() <> "b.EquityAndLiabilities(BS)") = CBool(1) And (CStr(Row.Cells(2).Value).Trim() <> "EquityAndLiabilities(BS)") = CBool(1) Then
                        If Not ResultSum Is Nothing Then
                            If Not ResultSum.Tables("DataTreeGridView") Is Nothing Then
                                Try

                                    ' The filter puts the trimmed element name inside single
                                    ' quotes and compares fyear as text. A name containing a quote
                                    ' makes the expression invalid. That exception lands in the
                                    ' empty Catch, which leaves both cells unchanged.
                                    Dim dr() As DataRow = ResultSum.Tables("DataTreeGridView").Select("elementname='" + CStr(Row.Cells(2).Value).Trim() + "' and fyear='" + CStr(AccountFinYear) + "'")
                                    Dim dr2() As DataRow = ResultSum.Tables("DataTreeGridView").Select("elementname='" + CStr(Row.Cells(2).Value).Trim() + "' and fyear='" + CStr(AccountFinYear2) + "'")

                                    If dr.Length > 0 Then
                                        ' Compute adds every matching row, but the id is taken
                                        ' from the first one. For example, saved rows of 500 and
                                        ' 250 for AccountFinYear show 750 in column 4.
                                        Dim Q4Property As Double = CDbl(ResultSum.Tables("DataTreeGridView").Compute("Sum(amount)", "elementname='" + CStr(Row.Cells(2).Value).Trim() + "' and fyear='" + CStr(AccountFinYear) + "'"))
                                        Row.Cells(4).Value = CurrConvert(CStr(Q4Property))
                                        HIID = CInt(dr(0)("id"))
                                    Else
                                        ' With no saved row, the cell gets the DEEquity total
                                        ' collected so far in this loop, which is 0 if no such row
                                        ' came earlier.
                                        Row.Cells(4).Value = CurrConvert(CStr(VAmount3))
                                    End If

                                    If dr2.Length > 0 Then
                                        Dim Q4Property2 As Double = CDbl(ResultSum.Tables("DataTreeGridView").Compute("Sum(amount)", "elementname='" + CStr(Row.Cells(2).Value).Trim() + "' and fyear='" + CStr(AccountFinYear2) + "'"))
                                        Row.Cells(5).Value = CurrConvert(CStr(Q4Property2))
                                        HIID2 = CInt(dr2(0)("id"))
                                        Exit Try
                                    Else
                                        Row.Cells(5).Value = CurrConvert(CStr(VAmount4))
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        End If

                    End If

                    Try
                        ' A new FinancialTag_BLL is made for every matching row, and its Insert
                        ' runs before the next row is read. Each row is therefore written by its
                        ' own Insert call.
                        ObjFinTag = New FinancialTag_BLL
                        ObjFinTag.Data_finTag.ID = 0
                        ' The amount is read back from the cell just set, so it matches what the
                        ' grid shows.
                        ObjFinTag.Data_finTag.Amount = CDbl(CurrConvert(CStr(Row.Cells(4).Value)))
                        ObjFinTag.Data_finTag.FYear = AccountFinYear
                        ObjFinTag.Data_finTag.ParentElementName = ""
                        ObjFinTag.Data_finTag.AccountName = ""
                        ObjFinTag.Data_finTag.RoleName = ""
                        ObjFinTag.Data_finTag.ElementName = CStr(Row.Cells(2).Value)
                    Catch ex As Exception
                        Continue For
                    End Try

                    ' An error while queuing skips this row, so nothing is inserted for it.
                    Try
                        ObjFinTag.AddfinTag()
                        ObjFinTag.Data_finTag.ID = 0
                        ObjFinTag.Data_finTag.Amount = CDbl(CurrConvert(CStr(Row.Cells(5).Value)))
                        ObjFinTag.Data_finTag.FYear = AccountFinYear2
                        ObjFinTag.Data_finTag.ParentElementName = ""
                        ObjFinTag.Data_finTag.AccountName = ""
                        ObjFinTag.Data_finTag.RoleName = ""
                        ObjFinTag.Data_finTag.ElementName = CStr(Row.Cells(2).Value)
                        ObjFinTag.Data_finTag.FlagN2 = IsCopiedXBRLGroupWiseType
                        ObjFinTag.AddfinTag()
                    Catch ex As Exception
                        Continue For
                    End Try


                    If HIID > 0 Then
                        ObjFinTag.Data_finTag.ID = HIID
                        ObjFinTag.Data_finTag.FlagN1 = FinanceYearCount
                        ObjFinTag.AddfinTag()
                    End If
                    If HIID2 > 0 Then
                        ObjFinTag.Data_finTag.ID = HIID2
                        ObjFinTag.Data_finTag.FlagN1 = Math.Abs(Val(CStr(e.Cells(2).Tag)))
                        ObjFinTag.AddfinTag()
                    End If
                    ObjException = BrasatiaException.BrasatiaException.getNewObject
                    ' A failed Insert shows the database error and leaves the method at once.
                    ' Later rows are skipped, and so is the call for the parent node.
                    If ObjFinTag.Insert(ObjException, FormData.UserCode) = True Then
                    Else
                        Dim msgResult As DialogResult = MessageBox.Show(ObjException.DatabaseError, FormData.CompanyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                ElseIf CStr(Row.Cells(2).Value).Trim = "DEEquity(SE)" = CBool(1) And CStr(Row.Cells(3).Value).Trim = "(DEEquity)" = CBool(1) Then
                    VAmount3 = VAmount3 + Val(CurrConvert(CStr(Row.Cells(4).Value)))
                    VAmount4 = VAmount4 + Val(CurrConvert(CStr(Row.Cells(5).Value)))
                End If
            Next

        Else

            For Each Row In e.Nodes
                HIID = 0
                HIID2 = 0
                If CStr(Row.Cells(2).Value).Trim.Contains("Assets") = True Or CStr(Row.Cells(2).Value).Trim.Contains("EquityAndLiabilities") = True Then
                    If (CStr(Row.Cells(2).Value).Trim() <> "b.EquityAndLiabilities(BS)") = CBool(1) And (CStr(Row.Cells(2).Value).Trim() <> "EquityAndLiabilities(BS)") = CBool(1) Then
                        If Not ResultSum Is Nothing Then
                            If Not ResultSum.Tables("DataTreeGridView") Is Nothing Then
                                Try
                                    Dim dr() As DataRow = ResultSum.Tables("DataTreeGridView").Select("elementname='" + CStr(Row.Cells(2).Value).Trim() + "' and fyear='" + CStr(AccountFinYear) + "'")
                                    If dr.Length > 0 Then
                                        Dim Q4Property As Double = CDbl(ResultSum.Tables("DataTreeGridView").Compute("Sum(amount)", "elementname='" + CStr(Row.Cells(2).Value).Trim() + "' and fyear='" + CStr(AccountFinYear) + "'"))
                                        ' The saved total is kept, but the old child amount is
                                        ' replaced by the new one. For example, a saved 1000 with
                                        ' OldAmount3 200 and Amount3 250 gives 1050.
                                        Row.Cells(4).Value = CurrConvert(CStr(Q4Property - OldAmount3 + Amount3))
                                        HIID = CInt(dr(0)("id"))
                                    Else
                                        ' With no saved row, only the difference is written. With
                                        ' the same numbers, that is 250 − 200 = 50.
                                        Row.Cells(4).Value = CurrConvert(CStr(Amount3 - OldAmount3))
                                    End If
                                    Dim dr2() As DataRow = ResultSum.Tables("DataTreeGridView").Select("elementname='" + CStr(Row.Cells(2).Value).Trim() + "' and fyear='" + CStr(AccountFinYear2) + "'")
                                    If dr2.Length > 0 Then
                                        Dim Q4Property2 As Double = CDbl(ResultSum.Tables("DataTreeGridView").Compute("Sum(amount)", "elementname='" + CStr(Row.Cells(2).Value).Trim() + "' and fyear='" + CStr(AccountFinYear2) + "'"))
                                        Row.Cells(5).Value = CurrConvert(CStr(Q4Property2 - OldAmount4 + Amount4))
                                        HIID2 = CInt(dr2(0)("id"))
                                        Exit Try
                                    Else
                                        Row.Cells(5).Value = CurrConvert(CStr(Amount4 - OldAmount4))
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                    End If
                    ' This branch has no Try around queuing, so an exception here goes to the
                    ' caller.
                    ObjFinTag = New FinancialTag_BLL
                    ObjFinTag.Data_finTag.ID = 0
                    ObjFinTag.Data_finTag.Amount = CDbl(CurrConvert(CStr(Row.Cells(4).Value)))
                    ObjFinTag.Data_finTag.FYear = AccountFinYear
                    ObjFinTag.Data_finTag.ParentElementName = ""
                    ObjFinTag.Data_finTag.AccountName = ""
                    ObjFinTag.Data_finTag.RoleName = ""
                    ObjFinTag.Data_finTag.ElementName = CStr(Row.Cells(2).Value)
                    ObjFinTag.AddfinTag()
                    ObjFinTag.Data_finTag.ID = 0
                    ObjFinTag.Data_finTag.Amount = CDbl(CurrConvert(CStr(Row.Cells(5).Value)))
                    ObjFinTag.Data_finTag.FYear = AccountFinYear2
                    ObjFinTag.Data_finTag.ParentElementName = ""
                    ObjFinTag.Data_finTag.AccountName = ""
                    ObjFinTag.Data_finTag.RoleName = ""
                    ObjFinTag.Data_finTag.ElementName = CStr(Row.Cells(2).Value)
                    ObjFinTag.Data_finTag.FlagN2 = IsCopiedXBRLGroupWiseType
                    ObjFinTag.AddfinTag()
                    If HIID > 0 Then
                        ObjFinTag.Data_finTag.ID = HIID
                        ObjFinTag.Data_finTag.FlagN1 = FinanceYearCount
                        ObjFinTag.AddfinTag()
                    End If
                    If HIID2 > 0 Then
                        ObjFinTag.Data_finTag.ID = HIID2
                        ObjFinTag.Data_finTag.FlagN1 = Math.Abs(Val(CStr(e.Cells(2).Tag)))

                        ObjFinTag.AddfinTag()
                    End If
                    ObjException = BrasatiaException.BrasatiaException.getNewObject
                    If ObjFinTag.Insert(ObjException, FormData.UserCode) = True Then
                    Else
                        Dim msgResult As DialogResult = MessageBox.Show(ObjException.DatabaseError, FormData.CompanyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                ElseIf CStr(Row.Cells(2).Value).Trim = "DEEquity(SE)" = CBool(1) And CStr(Row.Cells(3).Value).Trim = "(DEEquity)" = CBool(1) Then
                    ' The cell text is read with Val after CurrConvert. The raised
                    ' Amount3 and Amount4 are used for later rows in this loop and are passed to
                    ' the parent call below.
                    Amount3 = Amount3 + Val(CurrConvert(CStr(Row.Cells(4).Value)))
                    Amount4 = Amount4 + Val(CurrConvert(CStr(Row.Cells(5).Value)))
                End If
            Next
        End If
        If Not e.Parent Is Nothing Then
            ' The same old amounts are passed on. Each ancestor's matching children therefore get
            ' the new amount in place of the old one, and the recursion stops at a node whose
            ' Parent is Nothing.
            Call Sum_Amount(e.Parent, Amount3, Amount4, OldAmount3, OldAmount4, CBool(1))
        End If

    End Sub
End Class
