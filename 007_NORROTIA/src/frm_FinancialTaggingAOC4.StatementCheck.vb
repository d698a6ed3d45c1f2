Imports W23ACBLL

Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' lbTotal_L shows the total for iyear and lbTotal2_L the total for iyear2. checkstatement
    ''' writes both as text, and its later steps read them back with Val.
    ''' </summary>
    Friend WithEvents lbTotal_L As System.Windows.Forms.Label
    Friend WithEvents lbTotal2_L As System.Windows.Forms.Label
    ''' <summary>
    ''' Each node of this tree grid carries an element name (egElment), an abstract label
    ''' (egAbstrat) and two amount cells, egcol_L for iyear and egcol2_L for iyear2.
    ''' checkstatement colours some nodes, and the Please Specify button reads the current node.
    ''' </summary>
    Friend WithEvents tg_L As AdvancedDataGridView.TreeGridView
    Friend WithEvents btnPleaseSpecify As System.Windows.Forms.Button

    ''' <summary>
    ''' These are the two financial years. Every lookup filters on FYear=iyear for the first
    ''' amount column and on FYear=iyear2 for the second. checkstatement also branches on iyear:
    ''' 2009 or later, exactly 2008, or any other year, which leaves the labels and colours
    ''' untouched.
    ''' </summary>
    Dim iyear As Integer
    Dim iyear2 As Integer
    ''' <summary>
    ''' In-memory tag rows, queried through DataTable.Select and Compute. Every method first
    ''' checks that the set and its tag table are not Nothing, and otherwise skips that work.
    ''' </summary>
    Dim myds As DataSet
    ''' <summary>
    ''' This value is written into FlagN2, but only on the iyear2 row that addrecord_2mul adds.
    ''' </summary>
    Dim msFlag_E1 As Integer

    ''' <summary>
    ''' Walks only the direct children of nmainnode. For each qualifying child it adds one tag
    ''' row per year from the child's grid amounts, re-adds the IDs of any rows already stored,
    ''' and inserts the batch. Each child gets its own FinancialTag_BLL and its own Insert call.
    ''' A failed insert exits the method, so the children after it are not written.
    ''' </summary>
    Private Sub addrecord_2mul(ByVal nmainnode As AdvancedDataGridView.TreeGridNode, ByVal Fcurrent As Double, ByVal scurrent As Double, ByVal ferrior As Double, ByVal scurrior As Double)

        Dim writefin As Boolean

        Dim firstnewID As Integer
        Dim secondnewID As Integer

        Dim fyearcurrent As Double
        Dim fyearcurrent2 As Double

        writefin = True

        firstnewID = 0
        secondnewID = 0
        fyearcurrent = 0
        fyearcurrent2 = 0

        ' A child qualifies only when its element cell contains "abstract" and its abstract
        ' cell contains "Hive-off" or "Step up". Every other child is skipped without any
        ' database call.
        For Each nchild As AdvancedDataGridView.TreeGridNode In nmainnode.Nodes
            If (HideNul(nchild.Cells(egElment).Value).Trim().Contains("abstract")) Then
                If (HideNul(nchild.Cells(egAbstrat).Value).Trim().Contains("Hive-off") Or HideNul(nchild.Cells(egAbstrat).Value).Trim().Contains("Step up")) Then
                    If (HideNul(nchild.Cells(egAbstrat).Value).Trim() = "(-)") = False And (HideNul(nchild.Cells(egAbstrat).Value).Trim() = "(+/ -)") = False Then

                        If (Not myds Is Nothing) Then
                            If (Not myds.Tables(FinancialTag_BLL.Tables_finTag) Is Nothing) Then
                                Try
                                    Dim fdr() As DataRow
                                    firstnewID = 0
                                    secondnewID = 0
                                    fyearcurrent = RoundAmount(HideNul(nchild.Cells(egcol_L).Value))
                                    fyearcurrent2 = RoundAmount(HideNul(nchild.Cells(egcol2_L).Value))

                                    ' Existing iyear rows for this element. The element text
                                    ' passes through FixQuote before it is placed inside the
                                    ' single-quoted filter, and Trim is applied after
                                    ' FixQuote.
                                    fdr = myds.Tables(FinancialTag_BLL.Tables_finTag).Select(FinancialTag_BLL.Field_finTagElementname + "='" + FixQuote(HideNul(nchild.Cells(egElment).Value)).Trim() + "' and fyear=" + CStr(iyear))
                                    If (fdr.Length > 0) Then
                                        ' An element can have several rows for a year, so this
                                        ' sums all of their amounts. Only the first row's ID
                                        ' is kept below.
                                        Dim fyearcurrior As Double = CDbl(NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", FinancialTag_BLL.Field_finTagElementname + "='" + FixQuote(HideNul(nchild.Cells(egElment).Value)).Trim() + "' and fyear=" + CStr(iyear)), 0))
                                        nchild.Cells(egcol_L).Value = RoundAmount(CStr(fyearcurrent))

                                        ' The ID stays 0 when no row matched. That decides,
                                        ' near the insert, whether an entry carrying this ID
                                        ' is added.
                                        firstnewID = CInt(NulVal(fdr(0).Item(FinancialTag_BLL.Field_finTagID), 0))
                                        If (fyearcurrent <> RoundAmount(CStr(fyearcurrior - ferrior + Fcurrent))) Then
                                            Fcurrent = Fcurrent + ferrior - fyearcurrior
                                        End If
                                    Else
                                        nchild.Cells(egcol_L).Value = RoundAmount(CStr(fyearcurrent))
                                    End If

                                    ' The same lookup is repeated for iyear2. It feeds the
                                    ' egcol2_L cell and secondnewID.
                                    fdr = myds.Tables(FinancialTag_BLL.Tables_finTag).Select(FinancialTag_BLL.Field_finTagElementname + "='" + FixQuote(HideNul(nchild.Cells(egElment).Value)).Trim() + "' and fyear=" + CStr(iyear2))
                                    If (fdr.Length > 0) Then
                                        Dim fyearcurrior2 As Double = CDbl(NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", FinancialTag_BLL.Field_finTagElementname + "='" + FixQuote(HideNul(nchild.Cells(egElment).Value)).Trim() + "' and fyear=" + CStr(iyear2)), 0))
                                        nchild.Cells(egcol2_L).Value = RoundAmount(CStr(fyearcurrent2))

                                        secondnewID = CInt(NulVal(fdr(0).Item(FinancialTag_BLL.Field_finTagID), 0))
                                        If (fyearcurrent2 <> RoundAmount(CStr(fyearcurrior2 - scurrior + scurrent))) Then
                                            scurrent = scurrent + scurrior - fyearcurrior2
                                        End If
                                    Else
                                        nchild.Cells(egcol2_L).Value = RoundAmount(CStr(fyearcurrent2))
                                    End If

                                Catch ex As Exception

                                End Try

                            End If
                        End If

                        ' Any exception in the lookups above is swallowed, so this
                        ' row-building still runs with whatever the grid cells hold.
                        ' Data_finTag fields are reassigned before each AddfinTag call, and
                        ' Insert runs once after all of them.
                        Dim ds As FinancialTag_BLL = New FinancialTag_BLL

                        ds.Data_finTag.ID = (-1)
                        ' NulVal is given a fallback of 0 for an empty egcol_L cell.
                        ds.Data_finTag.Amount = NulVal(nchild.Cells(egcol_L).Value, 0)
                        ds.Data_finTag.FYear = iyear
                        ds.Data_finTag.ParentElementName = ""
                        ds.Data_finTag.AccountName = ""
                        ds.Data_finTag.RoleName = ""
                        ds.Data_finTag.ElementName = HideNul(nchild.Cells(egElment).Value)
                        ds.AddfinTag()

                        ' Second entry, for iyear2. Parent, account and role names are blank
                        ' on both year entries, and FlagN2 is assigned only here.
                        ds.Data_finTag.ID = (-1)
                        ds.Data_finTag.Amount = NulVal(nchild.Cells(egcol2_L).Value, 0)
                        ds.Data_finTag.FYear = iyear2
                        ds.Data_finTag.ParentElementName = ""
                        ds.Data_finTag.AccountName = ""
                        ds.Data_finTag.RoleName = ""
                        ds.Data_finTag.ElementName = HideNul(nchild.Cells(egElment).Value)
                        ds.Data_finTag.FlagN2 = msFlag_E1
                        ds.AddfinTag()

                        ' Only ID and FlagN1 are reassigned before these two calls. Every
                        ' other field keeps the iyear2 values set just above, including Amount
                        ' and FYear, even when the ID came from the iyear lookup.
                        If (firstnewID > 0) Then
                            ds.Data_finTag.ID = firstnewID
                            ds.Data_finTag.FlagN1 = 0
                            ds.AddfinTag()
                        End If

                        If (secondnewID > 0) Then
                            ds.Data_finTag.ID = secondnewID
                            ds.Data_finTag.FlagN1 = 0
                            ds.AddfinTag()
                        End If

                        Dim E As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()

                        ' Insert runs on the shared connection mycon. On failure the cursor is
                        ' restored, the database error from E is shown under the msobjecktname
                        ' caption, and the method exits.
                        If (ds.Insert(E, mycon)) Then
                        Else
                            Me.Cursor = Cursors.Default
                            MessageBox.Show(E.DatabaseError, msobjecktname, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                        ds = Nothing
                        E = Nothing
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Recomputes the two year totals and colours four parent rows red when the summed amounts
    ''' of their checked children exceed the parent's sum in either year. Any exception is
    ''' swallowed, so the labels and colours can be left partly updated.
    ''' </summary>
    Private Sub checkstatement()

        If (Not myds Is Nothing) Then
            If (Not myds.Tables(FinancialTag_BLL.Tables_finTag) Is Nothing) Then
                Try
                    If (iyear >= 2009) Then
                        ' For 2009 and later, the base total is the sum of Amount over rows
                        ' whose parent is "(-)" or "(+/ -)". When no row matches, Compute
                        ' returns DBNull, and NulVal is given 0 for that case.
                        lbTotal_L.Text = RoundAmount(CStr(NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "(ParentElementName='(-)' or ParentElementName='(+/ -)') and FYear=" + CStr(iyear)), 0)))
                        lbTotal2_L.Text = RoundAmount(CStr(NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "(ParentElementName='(-)' or ParentElementName='(+/ -)') and FYear=" + CStr(iyear2)), 0)))

                        ' Amounts under the "Information about intended methods for the
                        ' acquisition of liabilities" parent are subtracted. Each operand goes
                        ' through RoundAmount and Val first. Example: sign rows summing to
                        ' 1500 and intended-method rows summing to 200 give 1300.
                        lbTotal_L.Text = RoundAmount(CStr(Val(RoundAmount(CStr(Val(lbTotal_L.Text)))) - Val(RoundAmount(CStr(NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='Information about intended methods for the acquisition of liabilities'and FYear=" + CStr(iyear)), 0))))))
                        lbTotal2_L.Text = RoundAmount(CStr(Val(RoundAmount(CStr(Val(lbTotal2_L.Text)))) - Val(RoundAmount(CStr(NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='Information about intended methods for the acquisition of liabilities'and FYear=" + CStr(iyear2)), 0))))))

                        ' First check compares the intangible_fixed_asset children against the
                        ' special_nonrepetitive parent, year by year. Example: parent 100 and
                        ' 100, children 120 and 90; 120 > 100 in iyear, so the row turns red.
                        Dim ccol2minusE11, ccol2minusE12, col2minusE11, col2minusE12 As Double

                        ccol2minusE11 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='special_nonrepetitive' and FYear=" + CStr(iyear)), 0)
                        ccol2minusE12 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='special_nonrepetitive' and FYear=" + CStr(iyear2)), 0)

                        col2minusE11 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='intangible_fixed_asset' and FYear=" + CStr(iyear)), 0)
                        col2minusE12 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='intangible_fixed_asset' and FYear=" + CStr(iyear2)), 0)

                        If (col2minusE11 > ccol2minusE11 Or col2minusE12 > ccol2minusE12) Then
                            ' If no node has this key, FindNode's result is Nothing and no
                            ' colour changes. The else branch repaints white, so a row whose
                            ' figures are corrected loses its red.
                            Dim mn As AdvancedDataGridView.TreeGridNode = FindNode("9b8a7a1")
                            If (Not mn Is Nothing) Then
                                mn.DefaultCellStyle.BackColor = Color.Red
                            End If
                        Else

                            Dim mn As AdvancedDataGridView.TreeGridNode = FindNode("9b8a7a1")
                            If (Not mn Is Nothing) Then
                                mn.DefaultCellStyle.BackColor = Color.White
                            End If
                        End If

                        ' Second check compares intangible_fixed_asset_within_twelve_months
                        ' against special_repetitive, with the same either-year rule.
                        Dim ccol2minusE21, ccol2minusE22, col2minusE21, col2minusE22 As Double
                        ccol2minusE21 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='special_repetitive' and FYear=" + CStr(iyear)), 0)
                        ccol2minusE22 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='special_repetitive' and FYear=" + CStr(iyear2)), 0)

                        col2minusE21 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='intangible_fixed_asset_within_twelve_months' and FYear=" + CStr(iyear)), 0)
                        col2minusE22 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='intangible_fixed_asset_within_twelve_months' and FYear=" + CStr(iyear2)), 0)

                        If (col2minusE21 > ccol2minusE21 Or col2minusE22 > ccol2minusE22) Then
                            Dim mn As AdvancedDataGridView.TreeGridNode = FindNode("9b8F020")
                            If (Not mn Is Nothing) Then
                                mn.DefaultCellStyle.BackColor = Color.Red
                            End If
                        Else

                            Dim mn As AdvancedDataGridView.TreeGridNode = FindNode("9b8F020")
                            If (Not mn Is Nothing) Then
                                mn.DefaultCellStyle.BackColor = Color.White
                            End If
                        End If

                        ' Third check compares the unearned-premiums gross sum plus the
                        ' claims-outstanding gross sum against Reserves_repetitive. Example:
                        ' 60 + 50 = 110 against a parent of 100 turns the row red.
                        Dim ccol2minusE41, ccol2minusE42, col2minusE41, col2minusE42 As Double

                        ccol2minusE41 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='Reserves_repetitive' and FYear=" + CStr(iyear)), 0)
                        ccol2minusE42 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='Reserves_repetitive' and FYear=" + CStr(iyear2)), 0)

                        col2minusE41 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='Technical_Provisions_Unearned_Premiums_Gross' and FYear=" + CStr(iyear)), 0)
                        col2minusE41 = col2minusE41 + Val(NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='Technical_Provisions_Claims_Outstanding_Gross' and FYear=" + CStr(iyear)), 0))

                        col2minusE42 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='Technical_Provisions_Unearned_Premiums_Gross' and FYear=" + CStr(iyear2)), 0)
                        col2minusE42 = col2minusE42 + Val(NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='Technical_Provisions_Claims_Outstanding_Gross' and FYear=" + CStr(iyear2)), 0))

                        If (col2minusE41 > ccol2minusE41 Or col2minusE42 > ccol2minusE42) Then
                            Dim mn As AdvancedDataGridView.TreeGridNode = FindNode("9b8B4a9")
                            If (Not mn Is Nothing) Then
                                mn.DefaultCellStyle.BackColor = Color.Red
                            End If
                        Else

                            Dim mn As AdvancedDataGridView.TreeGridNode = FindNode("9b8B4a9")
                            If (Not mn Is Nothing) Then
                                mn.DefaultCellStyle.BackColor = Color.White
                            End If
                        End If

                        ' Fourth check compares two net-of-reinsurance groups with each other.
                        ' It turns the row red when claims outstanding exceed unearned
                        ' premiums in either year.
                        Dim Ecol2minusE11, Ecol2minusE12, Ecol2minusE21, Ecol2minusE22 As Double

                        Ecol2minusE11 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='Technical_Provisions_Unearned_Premiums_net_of_reinsurance' and FYear=" + CStr(iyear)), 0)
                        Ecol2minusE12 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='Technical_Provisions_Unearned_Premiums_net_of_reinsurance' and FYear=" + CStr(iyear2)), 0)
                        Ecol2minusE21 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='Technical_Provisions_Claims_outstanding_net_of_reinsurance' and FYear=" + CStr(iyear)), 0)
                        Ecol2minusE22 = NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='Technical_Provisions_Claims_outstanding_net_of_reinsurance' and FYear=" + CStr(iyear2)), 0)

                        If (Ecol2minusE21 > Ecol2minusE11 Or Ecol2minusE22 > Ecol2minusE12) Then
                            Dim mn As AdvancedDataGridView.TreeGridNode = FindNode("9b8D397")
                            If (Not mn Is Nothing) Then
                                mn.DefaultCellStyle.BackColor = Color.Red
                            End If
                        Else

                            Dim mn As AdvancedDataGridView.TreeGridNode = FindNode("9b8D397")
                            If (Not mn Is Nothing) Then
                                mn.DefaultCellStyle.BackColor = Color.White
                            End If
                        End If

                    ElseIf (iyear = 2008) Then
                        ' For 2008, the total is every Amount of the year, not only the sign
                        ' rows, minus the intended-method rows. Neither figure is passed
                        ' through RoundAmount. Example: 900 for the year minus 100 gives
                        ' "800".
                        lbTotal_L.Text = CStr(NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "FYear=" + CStr(iyear)), 0))
                        lbTotal_L.Text = CStr(Val(lbTotal_L.Text) - NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='Information about intended methods for the acquisition of liabilities'and FYear=" + CStr(iyear)), 0))

                        lbTotal2_L.Text = CStr(NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "FYear=" + CStr(iyear2)), 0))
                        lbTotal2_L.Text = CStr(Val(lbTotal2_L.Text) - NulVal(myds.Tables(FinancialTag_BLL.Tables_finTag).Compute("Sum(Amount)", "ParentElementName='Information about intended methods for the acquisition of liabilities'and FYear=" + CStr(iyear2)), 0))

                    End If

                Catch ex As Exception

                End Try

            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the details dialog for the selected grid node. It looks up the "_1" companion row
    ''' of that node's element for iyear.
    ''' </summary>
    Private Sub btnPleaseSpecify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPleaseSpecify.Click

        Dim resourses As String
        ' The key is the current node's element text, passed through FixQuote and Trim,
        ' followed by "_1". Example: element "X" gives "X_1".
        If (tg_L.CurrentNode Is Nothing) Then
            Exit Sub
        End If
        resourses = FixQuote(HideNul(tg_L.CurrentNode.Cells(egElment).Value)).Trim() + "_1"

        Dim roleid As Integer = (-1)
        Dim rolename As String = ""
        If (Not myds Is Nothing) Then
            If (Not myds.Tables(FinancialTag_BLL.Tables_finTag) Is Nothing) Then
                Dim fdr() As DataRow
                ' Only iyear is searched. The first matching row supplies the ID and role
                ' name. If no row matches, or the dataset or table is missing, the defaults -1
                ' and "" are passed instead.
                fdr = myds.Tables(FinancialTag_BLL.Tables_finTag).Select(FinancialTag_BLL.Field_finTagElementname + "='" + resourses.Trim() + "' and fyear=" + CStr(iyear))
                If (fdr.Length > 0) Then
                    roleid = NulVal(fdr(0)(FinancialTag_BLL.Field_finTagID), 0)
                    rolename = HideNul(fdr(0)(FinancialTag_BLL.Field_finTagRolename))
                End If

            End If

        End If

        Dim myfrm As New frm_PleaseSpecify

        myfrm.SendOption(resourses, roleid, iyear, rolename)

        ' ShowDialog blocks until the dialog closes. FillGrid is then called whatever the
        ' dialog's result, so changes made there show on this screen.
        myfrm.ShowDialog()

        Call FillGrid()

    End Sub

End Class
