Imports W23ACEntity
Imports W23ACBLL
Imports NORROTIA.W23ACEntity
Imports NORROTIA.W23ACBLL
Imports Brasatia.Web.WebUtil23AC
Imports NRTFTree
Imports System.Web
Imports WebWinFormsUI.Docking
Imports WebControlCS
Imports WebWinFormsUI.Controls

Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form
#Region "Declarations"
    ''' <summary>
    ''' Recomputes parent total rows in the tagging tree grid from the amounts of their child
    ''' section rows, writes each total into the grid, and records it as tag values for the current
    ''' and prior year. Each handler finds a parent row by role name, then sums the current and
    ''' prior amounts of whichever child rows it can find. It writes the sums into the parent row,
    ''' fills the shared Data_finTag record of one FinancialTag_BLL object and calls AddfinTag for
    ''' each value. After all totals are done, it calls Insert once. A successful Insert reloads the
    ''' data through get_TagData; a failed one shows the database error and leaves the handler. The
    ''' year and flag fields below are only read here, so they hold whatever the rest of the form
    ''' last assigned, or zero by default.
    ''' </summary>
    Private y_current_year As Integer
    ''' <summary>
    ''' Fiscal year written to FYear on the prior-year record of each total. Its partner
    ''' y_current_year goes on the current-year record.
    ''' </summary>
    Private y_last_year As Integer
    ''' <summary>
    ''' Assigned to FlagN2 only on the prior-year record of each total. The current-year record is
    ''' added before this assignment, so it goes out with whatever FlagN2 held at that point.
    ''' </summary>
    Private n_Priorflag_A As Integer
#End Region
#Region "Button Type Tagging"
    '----------------Add in New Structure            
    Private Sub btn_AddStructure_Click(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal _amount_current As Double, ByVal _amount_prior As Double)
        ' Recomputes one parent total from three child rows and adds the _amount_current and
        ' _amount_prior arguments on top. It writes the results into the parent row and adds
        ' records for both years plus up to two tag IDs. Insert at the end runs even when no
        ' records were added.
        Dim obj_tag As New FinancialTag_BLL
        Dim tagValueID_1, tagValueID_2 As Integer
        Dim str_selectedRoleName As String
        ' Starting tag IDs. They are passed to get_TagID with the role name, and the checks before
        ' the last two AddfinTag calls use whatever values they hold after that call.
        tagValueID_1 = A.j.re(300648)
        tagValueID_2 = A.j.re(300652)
        str_selectedRoleName = get_SelectedRoleName(A.k.sj(521204))

        ' Nothing is added unless the trimmed role name is longer than the A.j.re threshold.
        ' get_SelectedRoleName must return a string here, because Trim is called on its result
        ' directly.
        If str_selectedRoleName.Trim.Length > A.j.re(300656) Then
            get_TagID(str_selectedRoleName, tagValueID_1, tagValueID_2)
            ' If no row comes back for the role name, this total is skipped, but the Insert call
            ' below still runs.
            Dim p_node As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(str_selectedRoleName)
            If Not p_node Is Nothing Then

                'GET SUM OF OTHER ROLES BELONGS TO HEAD TOTAL EXPENSES or TOTAL INCOME
                'This is just for sum calculation purpose. Sum of all category displaying in TOTAL EXPENSE or TOTAL INCOME 
                Dim _total_Income_amount_current, _total_Income_amount_prior As Double
                ' These start values survive only when the first child row is missing. If that row
                ' is found, its amounts replace them instead of adding to them.
                _total_Income_amount_current = A.j.aaos(300660) : _total_Income_amount_prior = A.j.aaos(300668)
                Dim tgt_totLen_Inc As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(521261)))
                If Not tgt_totLen_Inc Is Nothing Then
                    ' The first child row found sets the running totals by plain assignment; the
                    ' rows after it add to them.
                    _total_Income_amount_current = get_DoubleValue(CStr(A.ea.vxv(tgt_totLen_Inc.Cells(A.j.re(300676)).Value, A.k.sj(244543))))
                    _total_Income_amount_prior = get_DoubleValue(CStr(A.ea.vxv(tgt_totLen_Inc.Cells(A.j.re(300680)).Value, A.k.sj(244543))))
                End If
                ' Each further child row is optional: a missing row simply contributes nothing to
                ' either year's sum.
                Dim tgt_rentInc As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(521395)))
                If Not tgt_rentInc Is Nothing Then
                    _total_Income_amount_current = _total_Income_amount_current + get_DoubleValue(CStr(A.ea.vxv(tgt_rentInc.Cells(A.j.re(300684)).Value, A.k.sj(244543))))
                    _total_Income_amount_prior = _total_Income_amount_prior + get_DoubleValue(CStr(A.ea.vxv(tgt_rentInc.Cells(A.j.re(300688)).Value, A.k.sj(244543))))
                End If
                Dim tgt_totos As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(521454)))
                If Not tgt_totos Is Nothing Then
                    _total_Income_amount_current = _total_Income_amount_current + get_DoubleValue(CStr(A.ea.vxv(tgt_totos.Cells(A.j.re(300692)).Value, A.k.sj(244543))))
                    _total_Income_amount_prior = _total_Income_amount_prior + get_DoubleValue(CStr(A.ea.vxv(tgt_totos.Cells(A.j.re(300696)).Value, A.k.sj(244543))))
                End If
                ' The parent row gets the child sum plus the handler's own amount arguments.
                ' Example: first child 1000 current and 900 prior, second 250 and 200, third
                ' missing, _amount_current 50 and _amount_prior 0 give 1300 current and 1100
                ' prior.
                p_node.Cells(A.j.re(300700)).Value = get_DoubleValue(CStr(_total_Income_amount_current + _amount_current))
                p_node.Cells(A.j.re(300704)).Value = get_DoubleValue(CStr(_total_Income_amount_prior + _amount_prior))

                ' -- Insert Value in DataBase
                obj_tag.Data_finTag.ID = A.j.re(300708)
                ' The saved amount is read back from the parent row's cells rather than taken from
                ' the local sums. CDbl raises InvalidCastException if the A.ea.vxv result cannot
                ' be converted to a number.
                obj_tag.Data_finTag.Amount = CDbl(A.ea.vxv(p_node.Cells(A.j.re(300712)).Value, A.k.sj(244543)))
                obj_tag.Data_finTag.FYear = y_current_year
                ' Parent totals are saved with empty parent element, account and role names. Only
                ' the element name taken from the row identifies them.
                obj_tag.Data_finTag.ParentElementName = ""
                obj_tag.Data_finTag.AccountName = ""
                obj_tag.Data_finTag.RoleName = ""
                obj_tag.Data_finTag.ElementName = A.ea.aazp(p_node.Cells(A.j.re(300716)).Value)
                ' The current-year record is added first. The prior-year record below then
                ' overwrites the same Data_finTag fields before its own AddfinTag call.
                obj_tag.AddfinTag()

                obj_tag.Data_finTag.ID = A.j.re(300720)
                obj_tag.Data_finTag.Amount = CDbl(A.ea.vxv(p_node.Cells(A.j.re(300724)).Value, A.k.sj(244543)))
                obj_tag.Data_finTag.FYear = y_last_year
                obj_tag.Data_finTag.ParentElementName = ""
                obj_tag.Data_finTag.AccountName = ""
                obj_tag.Data_finTag.RoleName = ""
                obj_tag.Data_finTag.ElementName = A.ea.aazp(p_node.Cells(A.j.re(300728)).Value)
                ' Only the prior-year record sets FlagN2, so the value stays in Data_finTag for
                ' any record added later in this handler.
                obj_tag.Data_finTag.FlagN2 = n_Priorflag_A
                obj_tag.AddfinTag()

                ' An extra record is added only when get_TagID leaves the ID above the A.j.re
                ' threshold. Only ID and FlagN1 are assigned, so the amount, year, element name
                ' and FlagN2 stay as set for the prior-year record above.
                If tagValueID_1 > A.j.re(300732) Then
                    obj_tag.Data_finTag.ID = tagValueID_1
                    obj_tag.Data_finTag.FlagN1 = A.j.aaos(300736)
                    obj_tag.AddfinTag()
                End If
                ' Same rule for the second tag ID. FlagN1 is assigned again here, so it does not
                ' keep the value from the block above.
                If tagValueID_2 > A.j.re(300744) Then
                    obj_tag.Data_finTag.ID = tagValueID_2
                    obj_tag.Data_finTag.FlagN1 = A.j.aaos(300748)
                    obj_tag.AddfinTag()
                End If
            End If
        End If
        ' One Insert covers every record added above. It is still called when nothing was added
        ' because the role name was too short or the row was missing.
        Dim ex As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        If obj_tag.Insert(ex, A.dy.vvs) Then
            ' A successful Insert reloads the tag data, so the grid then shows the stored values
            ' rather than only the values written in memory above.
            Call get_TagData()
        Else
            ' On failure the cursor is reset and the handler exits before the cleanup line below.
            ' That line therefore runs only after a successful Insert.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.DatabaseError, A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        obj_tag = Nothing : ex = Nothing
    End Sub
    ''' <summary>
    ''' Recomputes two totals in a fixed order. First, five child rows are summed into one parent
    ''' row. Then that same parent row plus one more row is summed into a second parent. The order
    ''' matters: the second total reads the cells the first section has just written. Both sections
    ''' add to the same obj_tag, and Insert runs once at the end.
    ''' </summary>
    Private Sub btn_RevenueRes_Click(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal _amount_current As Double, ByVal _amount_prior As Double)
        Dim obj_tag As New FinancialTag_BLL
        Dim tagValueID_1, tagValueID_2 As Integer
        Dim str_selectedRoleName As String
        tagValueID_1 = A.j.re(300764)
        tagValueID_2 = A.j.re(300768)
        str_selectedRoleName = get_SelectedRoleName(A.k.sj(521520))

        ' The first section runs only when its trimmed role name is longer than the A.j.re
        ' threshold and its row exists.
        If str_selectedRoleName.Trim.Length > A.j.re(300772) Then
            get_TagID(str_selectedRoleName, tagValueID_1, tagValueID_2)
            Dim p_node As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(str_selectedRoleName)
            If Not p_node Is Nothing Then

                'GET SUM OF OTHER ROLES BELONGS TO HEAD TOTAL EXPENSES or TOTAL INCOME
                'This is just for sum calculation purpose. Sum of all category displaying in TOTAL EXPENSE or TOTAL INCOME 
                Dim _total_exp_amount_current, _total_exp_amount_prior As Double
                ' Start values for the running sum. They are used only if the first child row is
                ' absent, because a found first row assigns rather than adds.
                _total_exp_amount_current = A.j.aaos(300776) : _total_exp_amount_prior = A.j.aaos(300784)
                Dim tgt_totLen_Exp As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(521569)))
                If Not tgt_totLen_Exp Is Nothing Then
                    _total_exp_amount_current = get_DoubleValue(CStr(A.ea.vxv(tgt_totLen_Exp.Cells(A.j.re(300792)).Value, A.k.sj(244543))))
                    _total_exp_amount_prior = get_DoubleValue(CStr(A.ea.vxv(tgt_totLen_Exp.Cells(A.j.re(300796)).Value, A.k.sj(244543))))
                End If
                Dim tgt_prsExp As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(521606)))
                If Not tgt_prsExp Is Nothing Then
                    ' Each of the remaining four child rows adds its current and prior amounts
                    ' when present and is skipped otherwise.
                    _total_exp_amount_current = _total_exp_amount_current + get_DoubleValue(CStr(A.ea.vxv(tgt_prsExp.Cells(A.j.re(300800)).Value, A.k.sj(244543))))
                    _total_exp_amount_prior = _total_exp_amount_prior + get_DoubleValue(CStr(A.ea.vxv(tgt_prsExp.Cells(A.j.re(300804)).Value, A.k.sj(244543))))
                End If
                Dim tgt_adoReslt As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(521653)))
                If Not tgt_adoReslt Is Nothing Then
                    _total_exp_amount_current = _total_exp_amount_current + get_DoubleValue(CStr(A.ea.vxv(tgt_adoReslt.Cells(A.j.re(300808)).Value, A.k.sj(244543))))
                    _total_exp_amount_prior = _total_exp_amount_prior + get_DoubleValue(CStr(A.ea.vxv(tgt_adoReslt.Cells(A.j.re(300812)).Value, A.k.sj(244543))))
                End If
                Dim tgt_adoResnull As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(521704)))
                If Not tgt_adoResnull Is Nothing Then
                    _total_exp_amount_current = _total_exp_amount_current + get_DoubleValue(CStr(A.ea.vxv(tgt_adoResnull.Cells(A.j.re(300816)).Value, A.k.sj(244543))))
                    _total_exp_amount_prior = _total_exp_amount_prior + get_DoubleValue(CStr(A.ea.vxv(tgt_adoResnull.Cells(A.j.re(300820)).Value, A.k.sj(244543))))
                End If
                Dim tgt_otexp As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(521761)))
                If Not tgt_otexp Is Nothing Then
                    _total_exp_amount_current = _total_exp_amount_current + get_DoubleValue(CStr(A.ea.vxv(tgt_otexp.Cells(A.j.re(300824)).Value, A.k.sj(244543))))
                    _total_exp_amount_prior = _total_exp_amount_prior + get_DoubleValue(CStr(A.ea.vxv(tgt_otexp.Cells(A.j.re(300828)).Value, A.k.sj(244543))))
                End If
                ' The parent row receives the child sum alone, with no amount argument added on
                ' top. Example: 400, 300, 0, 50 and 250 current give 1000.
                p_node.Cells(A.j.re(300832)).Value = get_DoubleValue(CStr(_total_exp_amount_current))
                p_node.Cells(A.j.re(300836)).Value = get_DoubleValue(CStr(_total_exp_amount_prior))

                ' -- Insert Value in DataBase
                obj_tag.Data_finTag.ID = A.j.re(300840)
                ' As in the other sections, the saved amount comes from the parent row's cells,
                ' not from the local sums.
                obj_tag.Data_finTag.Amount = CDbl(A.ea.vxv(p_node.Cells(A.j.re(300844)).Value, A.k.sj(244543)))
                obj_tag.Data_finTag.FYear = y_current_year
                obj_tag.Data_finTag.ParentElementName = ""
                obj_tag.Data_finTag.AccountName = ""
                obj_tag.Data_finTag.RoleName = ""
                obj_tag.Data_finTag.ElementName = A.ea.aazp(p_node.Cells(A.j.re(300848)).Value)
                obj_tag.AddfinTag()

                obj_tag.Data_finTag.ID = A.j.re(300852)
                obj_tag.Data_finTag.Amount = CDbl(A.ea.vxv(p_node.Cells(A.j.re(300856)).Value, A.k.sj(244543)))
                ' Prior-year record of the first total. It carries n_Priorflag_A in FlagN2, and
                ' that value stays in Data_finTag into the second section.
                obj_tag.Data_finTag.FYear = y_last_year
                obj_tag.Data_finTag.ParentElementName = ""
                obj_tag.Data_finTag.AccountName = ""
                obj_tag.Data_finTag.RoleName = ""
                obj_tag.Data_finTag.ElementName = A.ea.aazp(p_node.Cells(A.j.re(300860)).Value)
                obj_tag.Data_finTag.FlagN2 = n_Priorflag_A
                obj_tag.AddfinTag()

                ' The extra tag records reuse the amount, year and element name of the prior-year
                ' record just added, changing only ID and FlagN1.
                If tagValueID_1 > A.j.re(300864) Then
                    obj_tag.Data_finTag.ID = tagValueID_1
                    obj_tag.Data_finTag.FlagN1 = A.j.aaos(300868)
                    obj_tag.AddfinTag()
                End If
                If tagValueID_2 > A.j.re(300876) Then
                    obj_tag.Data_finTag.ID = tagValueID_2
                    obj_tag.Data_finTag.FlagN1 = A.j.aaos(300880)
                    obj_tag.AddfinTag()
                End If
            End If
        End If



        '-------TOTAL EXPENSES
        str_selectedRoleName = get_SelectedRoleName(A.k.sj(521810))
        ' Second total. str_selectedRoleName is reused, and tagValueID_1 and tagValueID_2 are not
        ' reset, so get_TagID receives the values the first section left in them.
        If str_selectedRoleName.Trim.Length > A.j.re(300888) Then

            get_TagID(str_selectedRoleName, tagValueID_1, tagValueID_2)
            Dim p_node As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(str_selectedRoleName)
            If Not p_node Is Nothing Then
                Dim _Op_amount_current, _Op_amount_last As Double

                _Op_amount_current = A.j.aaos(300892) : _Op_amount_last = A.j.aaos(300900)
                ' This lookup uses the same role key as the first section, so it finds the row
                ' that section wrote, provided the first section ran.
                Dim tgt_node As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(521520)))
                If Not tgt_node Is Nothing Then
                    _Op_amount_current = get_DoubleValue(CStr(A.ea.vxv(tgt_node.Cells(A.j.re(300908)).Value, A.k.sj(244543))))
                    _Op_amount_last = get_DoubleValue(CStr(A.ea.vxv(tgt_node.Cells(A.j.re(300912)).Value, A.k.sj(244543))))
                End If
                ' The second row is added on top when present. If neither row is found, the sums
                ' stay at the A.j.aaos start values.
                Dim tgt_node1 As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(521835)))
                If Not tgt_node1 Is Nothing Then
                    _Op_amount_current = _Op_amount_current + get_DoubleValue(CStr(A.ea.vxv(tgt_node1.Cells(A.j.re(300916)).Value, A.k.sj(244543))))
                    _Op_amount_last = _Op_amount_last + get_DoubleValue(CStr(A.ea.vxv(tgt_node1.Cells(A.j.re(300920)).Value, A.k.sj(244543))))
                End If
                ' Example: first total 5000 current and 4800 prior, plus a second row of 700 and
                ' 650, gives 5700 and 5450 in this parent row.
                p_node.Cells(A.j.re(300924)).Value = get_DoubleValue(CStr(_Op_amount_current))
                p_node.Cells(A.j.re(300928)).Value = get_DoubleValue(CStr(_Op_amount_last))

                '--INSERT
                obj_tag.Data_finTag.ID = A.j.re(300932)
                ' The amount is read back from the row, so it matches the total just written to
                ' the grid cells.
                obj_tag.Data_finTag.Amount = CDbl(A.ea.vxv(p_node.Cells(A.j.re(300936)).Value, A.k.sj(244543)))
                obj_tag.Data_finTag.FYear = y_current_year
                obj_tag.Data_finTag.ParentElementName = ""
                obj_tag.Data_finTag.AccountName = ""
                obj_tag.Data_finTag.RoleName = ""
                obj_tag.Data_finTag.ElementName = A.ea.aazp(p_node.Cells(A.j.re(300940)).Value)
                obj_tag.AddfinTag()

                ' The prior-year record of the second total, again flagged with n_Priorflag_A.
                obj_tag.Data_finTag.ID = A.j.re(300944)
                obj_tag.Data_finTag.Amount = CDbl(A.ea.vxv(p_node.Cells(A.j.re(300948)).Value, A.k.sj(244543)))
                obj_tag.Data_finTag.FYear = y_last_year
                obj_tag.Data_finTag.ParentElementName = ""
                obj_tag.Data_finTag.AccountName = ""
                obj_tag.Data_finTag.RoleName = ""
                obj_tag.Data_finTag.ElementName = A.ea.aazp(p_node.Cells(A.j.re(300952)).Value)
                obj_tag.Data_finTag.FlagN2 = n_Priorflag_A
                obj_tag.AddfinTag()
                ' The extra tag records follow the same threshold check and reuse the fields of
                ' the prior-year record just added.
                If tagValueID_1 > A.j.re(300956) Then
                    obj_tag.Data_finTag.ID = tagValueID_1
                    obj_tag.Data_finTag.FlagN1 = A.j.aaos(300960)
                    obj_tag.AddfinTag()
                End If
                If tagValueID_2 > A.j.re(300968) Then
                    obj_tag.Data_finTag.ID = tagValueID_2
                    obj_tag.Data_finTag.FlagN1 = A.j.aaos(300972)
                    obj_tag.AddfinTag()
                End If
            End If
        End If


        ' A single Insert commits the records of both sections together. On failure no reload
        ' happens and the cleanup line is skipped.
        Dim ex As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        If obj_tag.Insert(ex, A.dy.vvs) Then
            Call get_TagData()
        Else
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.DatabaseError, A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        obj_tag = Nothing : ex = Nothing
    End Sub
    ''' <summary>
    ''' Sums up to six child rows into one parent total for both years. It writes the sums into the
    ''' parent row and adds the current-year, prior-year and tag ID records. Its structure matches
    ''' btn_AddStructure_Click, except that no amount arguments are added to the sum.
    ''' </summary>
    Private Sub btn_KeyFinData_Click(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal _amount_current As Double, ByVal _amount_prior As Double)
        Dim obj_tag As New FinancialTag_BLL
        Dim tagValueID_1, tagValueID_2 As Integer
        Dim str_selectedRoleName As String
        tagValueID_1 = A.j.re(300988)
        tagValueID_2 = A.j.re(300992)
        str_selectedRoleName = get_SelectedRoleName(A.k.sj(521876))

        ' Records are added only when the trimmed role name passes the A.j.re threshold and its
        ' row is found. Insert runs in every case.
        If str_selectedRoleName.Trim.Length > A.j.re(300996) Then
            get_TagID(str_selectedRoleName, tagValueID_1, tagValueID_2)
            Dim p_node As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(str_selectedRoleName)
            If Not p_node Is Nothing Then
                'GET SUM OF OTHER ROLES BELONGS TO HEAD TOTAL EXPENSES or TOTAL INCOME
                'This is just for sum calculation purpose. Sum of all category displaying in TOTAL EXPENSE or TOTAL INCOME 
                Dim _total_Income_amount_current, _total_Income_amount_prior As Double
                ' Start values used only if the first child row is missing, because a found first
                ' row assigns its amounts rather than adding them.
                _total_Income_amount_current = A.j.aaos(301000) : _total_Income_amount_prior = A.j.aaos(301008)

                Dim tgt_totLen_Inc As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(521951)))
                If Not tgt_totLen_Inc Is Nothing Then
                    _total_Income_amount_current = get_DoubleValue(CStr(A.ea.vxv(tgt_totLen_Inc.Cells(A.j.re(301016)).Value, A.k.sj(244543))))
                    _total_Income_amount_prior = get_DoubleValue(CStr(A.ea.vxv(tgt_totLen_Inc.Cells(A.j.re(301020)).Value, A.k.sj(244543))))
                End If
                ' Each of the following rows is optional and adds its current and prior amounts to
                ' the running sums when present.
                Dim _total_grants As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(521984)))
                If Not _total_grants Is Nothing Then
                    _total_Income_amount_current = _total_Income_amount_current + get_DoubleValue(CStr(A.ea.vxv(_total_grants.Cells(A.j.re(301024)).Value, A.k.sj(244543))))
                    _total_Income_amount_prior = _total_Income_amount_prior + get_DoubleValue(CStr(A.ea.vxv(_total_grants.Cells(A.j.re(301028)).Value, A.k.sj(244543))))
                End If
                Dim tgt_totos As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(522017)))
                If Not tgt_totos Is Nothing Then
                    _total_Income_amount_current = _total_Income_amount_current + get_DoubleValue(CStr(A.ea.vxv(tgt_totos.Cells(A.j.re(301032)).Value, A.k.sj(244543))))
                    _total_Income_amount_prior = _total_Income_amount_prior + get_DoubleValue(CStr(A.ea.vxv(tgt_totos.Cells(A.j.re(301036)).Value, A.k.sj(244543))))
                End If
                ' This row is looked up with the A.k.sj key directly, not through
                ' get_SelectedRoleName like the other rows.
                Dim tgt_land As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(A.k.sj(519640))
                If Not tgt_land Is Nothing Then
                    _total_Income_amount_current = _total_Income_amount_current + get_DoubleValue(CStr(A.ea.vxv(tgt_land.Cells(A.j.re(301040)).Value, A.k.sj(244543))))
                    _total_Income_amount_prior = _total_Income_amount_prior + get_DoubleValue(CStr(A.ea.vxv(tgt_land.Cells(A.j.re(301044)).Value, A.k.sj(244543))))
                End If
                Dim tgt_ren As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(522074)))
                If Not tgt_ren Is Nothing Then
                    _total_Income_amount_current = _total_Income_amount_current + get_DoubleValue(CStr(A.ea.vxv(tgt_ren.Cells(A.j.re(301048)).Value, A.k.sj(244543))))
                    _total_Income_amount_prior = _total_Income_amount_prior + get_DoubleValue(CStr(A.ea.vxv(tgt_ren.Cells(A.j.re(301052)).Value, A.k.sj(244543))))
                End If
                Dim tgt_income As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(522153)))
                If Not tgt_income Is Nothing Then
                    _total_Income_amount_current = _total_Income_amount_current + get_DoubleValue(CStr(A.ea.vxv(tgt_income.Cells(A.j.re(301056)).Value, A.k.sj(244543))))
                    _total_Income_amount_prior = _total_Income_amount_prior + get_DoubleValue(CStr(A.ea.vxv(tgt_income.Cells(A.j.re(301060)).Value, A.k.sj(244543))))
                End If
                Dim tgt_expen As AdvancedDataGridView.TreeGridNode = get_SelectedRowNode(get_SelectedRoleName(A.k.sj(522252)))
                If Not tgt_expen Is Nothing Then
                    _total_Income_amount_current = _total_Income_amount_current + get_DoubleValue(CStr(A.ea.vxv(tgt_expen.Cells(A.j.re(301064)).Value, A.k.sj(244543))))
                    _total_Income_amount_prior = _total_Income_amount_prior + get_DoubleValue(CStr(A.ea.vxv(tgt_expen.Cells(A.j.re(301068)).Value, A.k.sj(244543))))
                End If
                ' Example: child rows of 2000, 500, 0, 300, 150 and 50 current give 3000 in the
                ' parent row. The prior column is summed the same way from its own cells.
                p_node.Cells(A.j.re(301072)).Value = get_DoubleValue(CStr(_total_Income_amount_current))
                p_node.Cells(A.j.re(301076)).Value = get_DoubleValue(CStr(_total_Income_amount_prior))

                ' -- Insert Value in DataBase
                obj_tag.Data_finTag.ID = A.j.re(301080)
                ' The saved amounts come from the parent row's cells. CDbl raises
                ' InvalidCastException if the converted cell value is not numeric.
                obj_tag.Data_finTag.Amount = CDbl(A.ea.vxv(p_node.Cells(A.j.re(301084)).Value, A.k.sj(244543)))
                obj_tag.Data_finTag.FYear = y_current_year
                obj_tag.Data_finTag.ParentElementName = ""
                obj_tag.Data_finTag.AccountName = ""
                obj_tag.Data_finTag.RoleName = ""
                obj_tag.Data_finTag.ElementName = A.ea.aazp(p_node.Cells(A.j.re(301088)).Value)
                obj_tag.AddfinTag()

                obj_tag.Data_finTag.ID = A.j.re(301092)
                obj_tag.Data_finTag.Amount = CDbl(A.ea.vxv(p_node.Cells(A.j.re(301096)).Value, A.k.sj(244543)))
                obj_tag.Data_finTag.FYear = y_last_year
                obj_tag.Data_finTag.ParentElementName = ""
                obj_tag.Data_finTag.AccountName = ""
                obj_tag.Data_finTag.RoleName = ""
                obj_tag.Data_finTag.ElementName = A.ea.aazp(p_node.Cells(A.j.re(301100)).Value)
                ' Only the prior-year record sets FlagN2. The current-year record above is added
                ' with whatever FlagN2 held before.
                obj_tag.Data_finTag.FlagN2 = n_Priorflag_A
                obj_tag.AddfinTag()

                ' The tag ID records are added only above the A.j.re threshold and reuse the
                ' prior-year record's fields, changing only ID and FlagN1.
                If tagValueID_1 > A.j.re(301104) Then
                    obj_tag.Data_finTag.ID = tagValueID_1
                    obj_tag.Data_finTag.FlagN1 = A.j.aaos(301108)
                    obj_tag.AddfinTag()
                End If
                If tagValueID_2 > A.j.re(301116) Then
                    obj_tag.Data_finTag.ID = tagValueID_2
                    obj_tag.Data_finTag.FlagN1 = A.j.aaos(301120)
                    obj_tag.AddfinTag()
                End If
            End If
        End If
        Dim ex As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        ' One Insert commits everything added above. Success reloads the data through get_TagData.
        If obj_tag.Insert(ex, A.dy.vvs) Then
            Call get_TagData()
        Else
            ' This failure branch shows the database error without setting Me.Cursor first, then
            ' exits before the cleanup line.
            Dim result As DialogResult
            result = MessageBox.Show(ex.DatabaseError, A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        obj_tag = Nothing : ex = Nothing
    End Sub
#End Region
End Class
