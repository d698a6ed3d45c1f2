#Region "Imports"

Imports System.Windows.Forms
Imports W23ACEntity.Entity
Imports Brasatia.Web.Registration

#End Region

Partial Public Class frm_FinancialTaggingAOC4
    Inherits Form

    ''' <summary>
    ''' Adds up the ESG and greenhouse-gas rows of the tagging grid for the current and previous
    ''' year, writes the sums back into the grid cells, and queues them on a FinancialTag_BLL before
    ''' one Insert call persists the whole batch. Each save routine resolves a screen key through
    ''' getElementKey, lets setMappingForTotals fill in the parent and parent-total ids, finds the
    ''' target node, computes the two amounts, and then adds a current-year row, a previous-year row
    ''' and, where ids were found, parent rows marked with FlagN1. The two year fields and
    ''' M_FinalParentTotal are shared form state that all three routines read, so they must be set
    ''' before any save runs. After a successful Insert, bindsavedData reloads the stored data; on
    ''' failure the database error is shown and the reload is skipped.
    ''' </summary>
    Private currentFinancialYear As Integer
    ''' <summary>
    ''' Stamped as FYear on every previous-year row, always paired with the value from the PY
    ''' column.
    ''' </summary>
    Private preFinancialYear As Integer
    ''' <summary>
    ''' Copied into FlagN2 of each previous-year row; none of these routines assigns it, so it
    ''' carries whatever the rest of the form last set.
    ''' </summary>
    Private M_FinalParentTotal As Integer

#Region "Functions"
    ''' <summary>
    ''' Stores the ESG total as the entity total row plus the amounts passed in, for both years.
    ''' </summary>
    Private Sub saveData(ByVal p_node As AdvancedDataGridView.TreeGridNode, ByVal p_CYAmount As Double, ByVal p_PYAmount As Double)
        Dim objBLL As New W23ACBLL.FinancialTag_BLL
        Dim l_nodeFinTag As AdvancedDataGridView.TreeGridNode
        Dim l_ParentId As Integer = 0
        Dim l_parentTotalId As Integer = 0
        Dim l_Key As String = ""
        Dim l_Amount As Double
        l_Key = ""
        l_Key = getElementKey("522518")  ' ESG Screen Key
        If l_Key.Trim().Length > 0 Then
            ' The two ids start at 0 and are read again only after this call; if they are still 0,
            ' the parent rows further down are skipped.
            setMappingForTotals(l_Key, l_ParentId, l_parentTotalId)
            l_nodeFinTag = findNode(l_Key)
            If Not l_nodeFinTag Is Nothing Then
                ' If the entity-total row is missing, both base amounts stay 0, so the stored
                ' totals equal the passed-in amounts alone.
                l_Amount = 0
                Dim l_Amount2 As Double = 0

                Dim l_nodeCheckTotal_CY As AdvancedDataGridView.TreeGridNode = findNode(getElementKey("522519")) 'ESG Total as per entity
                If Not l_nodeCheckTotal_CY Is Nothing Then
                    l_Amount = convertAmount(l_nodeCheckTotal_CY.Cells(ClmIndexCY).Value)
                    l_Amount2 = convertAmount(l_nodeCheckTotal_CY.Cells(ClmIndexPY).Value)

                End If
                ' Example: an entity total of 1,000 in the CY column plus p_CYAmount 250 puts
                ' 1,250 in the CY cell; the PY column is summed the same way with l_Amount2.
                l_nodeFinTag.Cells(ClmIndexCY).Value = convertAmount(l_Amount + p_CYAmount)
                l_nodeFinTag.Cells(ClmIndexPY).Value = convertAmount(l_Amount2 + p_PYAmount)
                ' Current-year and previous-year totals go under separate fixed ids, each with its
                ' own FYear, so one node yields two stored rows.
                objBLL.Data_finTag.ID = 522520 ' ESG - Total as per Table-Indian Accounting Standards
                ' CDbl reads back the value that convertAmount just wrote, so the stored amount
                ' matches what the grid now shows.
                objBLL.Data_finTag.Amount = CDbl(l_nodeFinTag.Cells(ClmIndexCY).Value)
                objBLL.Data_finTag.FYear = currentFinancialYear
                objBLL.Data_finTag.ParentElementName = ""
                objBLL.Data_finTag.AccountName = ""
                objBLL.Data_finTag.RoleName = ""
                objBLL.Data_finTag.ElementName = findLabel(l_nodeFinTag.Cells(ClmIndexLabel).Value)
                objBLL.AddfinTag()


                objBLL.Data_finTag.ID = 522521 ' ESG - Total as per Table-Indian Accounting Standards
                objBLL.Data_finTag.Amount = CDbl(l_nodeFinTag.Cells(ClmIndexPY).Value)
                objBLL.Data_finTag.FYear = preFinancialYear
                objBLL.Data_finTag.ParentElementName = ""
                objBLL.Data_finTag.AccountName = ""
                objBLL.Data_finTag.RoleName = ""
                objBLL.Data_finTag.ElementName = findLabel(l_nodeFinTag.Cells(ClmIndexLabel).Value)
                objBLL.Data_finTag.FlagN2 = M_FinalParentTotal

                objBLL.AddfinTag()

                ' Data_finTag still holds the previous-year amount, year, label and FlagN2
                ' assigned above; only ID and FlagN1 change for these parent rows.
                If l_ParentId > 0 Then
                    objBLL.Data_finTag.ID = l_ParentId
                    objBLL.Data_finTag.FlagN1 = 1
                    objBLL.AddfinTag()
                End If
                ' FlagN1 is already 1 if the parent row was added, and it is set again here so
                ' that this row is marked even when no parent id was found.
                If l_parentTotalId > 0 Then
                    objBLL.Data_finTag.ID = l_parentTotalId
                    objBLL.Data_finTag.FlagN1 = 1
                    objBLL.AddfinTag()
                End If
            End If
        End If

        Dim obj As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        ' Insert is reached on every path, even when no key or node was found and nothing was
        ' queued; on success, bindsavedData refreshes the grid from storage.
        If objBLL.Insert(obj, Registration.getCompRegID) = True Then
            bindsavedData()

        Else
            ' The cursor is reset before the dialog so the error message is not shown under a busy
            ' cursor.
            Me.Cursor = Cursors.Default
            Dim dr_details As DialogResult = MessageBox.Show(obj.DatabaseError, msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Leaving here skips the two Nothing assignments, which run only after a successful
            ' save.
            Exit Sub
        End If
        objBLL = Nothing
        obj = Nothing
    End Sub
    ''' <summary>
    ''' Follows saveData step by step, with the same keys, ids and grid writes; it is wired to
    ''' btnSaveNet and does not reset the cursor when Insert fails.
    ''' </summary>
    Private Sub saveData_Net(ByVal p_node As AdvancedDataGridView.TreeGridNode, ByVal p_CYAmount As Double, ByVal p_PYAmount As Double)
        Dim objBLL As New W23ACBLL.FinancialTag_BLL
        Dim l_nodeFinTag As AdvancedDataGridView.TreeGridNode
        Dim l_ParentId As Integer = 0
        Dim l_parentTotalId As Integer = 0
        Dim l_Key As String = ""
        Dim l_Amount As Double
        l_Key = ""
        l_Key = getElementKey("522518")

        If l_Key.Trim().Length > 0 Then
            ' Fills the parent and parent-total ids exactly as in saveData; the parent rows below
            ' depend on them.
            setMappingForTotals(l_Key, l_ParentId, l_parentTotalId)
            l_nodeFinTag = findNode(l_Key)
            If Not l_nodeFinTag Is Nothing Then
                l_Amount = 0
                Dim l_Amount2 As Double = 0

                Dim l_nodeCheckTotal_CY As AdvancedDataGridView.TreeGridNode = findNode(getElementKey("522519")) 'ESG Total as per entity
                If Not l_nodeCheckTotal_CY Is Nothing Then
                    l_Amount = convertAmount(l_nodeCheckTotal_CY.Cells(ClmIndexCY).Value)
                    l_Amount2 = convertAmount(l_nodeCheckTotal_CY.Cells(ClmIndexPY).Value)

                End If
                ' The same sum as in saveData: the entity total plus the passed-in amount, with 0
                ' as the base when that row is missing.
                l_nodeFinTag.Cells(ClmIndexCY).Value = convertAmount(l_Amount + p_CYAmount)
                l_nodeFinTag.Cells(ClmIndexPY).Value = convertAmount(l_Amount2 + p_PYAmount)
                objBLL.Data_finTag.ID = 522520 ' ESG - Total as per Table-Indian Accounting Standards
                objBLL.Data_finTag.Amount = CDbl(l_nodeFinTag.Cells(ClmIndexCY).Value)
                objBLL.Data_finTag.FYear = currentFinancialYear
                objBLL.Data_finTag.ParentElementName = ""
                objBLL.Data_finTag.AccountName = ""
                objBLL.Data_finTag.RoleName = ""
                objBLL.Data_finTag.ElementName = findLabel(l_nodeFinTag.Cells(ClmIndexLabel).Value)
                objBLL.AddfinTag()

                objBLL.Data_finTag.ID = 522521 ' ESG - Total as per Table-Indian Accounting Standards
                objBLL.Data_finTag.Amount = CDbl(l_nodeFinTag.Cells(ClmIndexPY).Value)
                objBLL.Data_finTag.FYear = preFinancialYear
                objBLL.Data_finTag.ParentElementName = ""
                objBLL.Data_finTag.AccountName = ""
                objBLL.Data_finTag.RoleName = ""
                objBLL.Data_finTag.ElementName = findLabel(l_nodeFinTag.Cells(ClmIndexLabel).Value)
                objBLL.Data_finTag.FlagN2 = M_FinalParentTotal

                objBLL.AddfinTag()

                If l_ParentId > 0 Then
                    objBLL.Data_finTag.ID = l_ParentId
                    objBLL.Data_finTag.FlagN1 = 1
                    objBLL.AddfinTag()
                End If
                If l_parentTotalId > 0 Then
                    objBLL.Data_finTag.ID = l_parentTotalId
                    objBLL.Data_finTag.FlagN1 = 1
                    objBLL.AddfinTag()
                End If
            End If
        End If

        Dim obj As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        ' A failed Insert shows the database error and skips bindsavedData, so the grid keeps the
        ' totals just written and they are not reloaded.
        If objBLL.Insert(obj, Registration.getCompRegID) = True Then
            bindsavedData()
        Else
            Dim dr_details As DialogResult = MessageBox.Show(obj.DatabaseError, msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        objBLL = Nothing
        obj = Nothing
    End Sub

    ''' <summary>
    ''' Sets the gross GHG emissions row to the sum of the three scope rows for each year, then
    ''' stores both years and the parent links.
    ''' </summary>
    Private Sub SaveData_E(ByVal p_node As AdvancedDataGridView.TreeGridNode)
        Dim objBLL As New W23ACBLL.FinancialTag_BLL
        Dim l_nodeFinTag As AdvancedDataGridView.TreeGridNode
        Dim l_ParentId As Integer = 0
        Dim l_parentTotalId As Integer = 0
        Dim l_Key As String = ""

        l_Key = getElementKey("522522") '' Environment and climate changes - Gross amount of greenhouse gas (GHG) emissions
        If l_Key.Trim().Length > 0 Then
            setMappingForTotals(l_Key, l_ParentId, l_parentTotalId)
            l_nodeFinTag = findNode(l_Key)
            If Not l_nodeFinTag Is Nothing Then
                Dim l_Amount1 As Double = 0
                Dim l_Amount2 As Double = 0
                Dim l_Child_AmountCY As Double = 0
                Dim l_Child_AmountPY As Double = 0
                ' The scope rows are looked up with findNode on raw ids, not through
                ' getElementKey; a missing scope row adds nothing to the total.
                Dim l_nodeChild As AdvancedDataGridView.TreeGridNode

                '' parent node
                l_nodeChild = findNode("522550") '' 1. Direct (Scope 1)
                If Not l_nodeChild Is Nothing Then
                    l_Child_AmountCY = convertAmount(l_nodeChild.Cells(ClmIndexCY).Value)
                    l_Child_AmountPY = convertAmount(l_nodeChild.Cells(ClmIndexPY).Value)
                End If
                l_nodeChild = findNode("522555") '' 2. Energy Indirect (Scope 2)
                If Not l_nodeChild Is Nothing Then
                    l_Child_AmountCY += convertAmount(l_nodeChild.Cells(ClmIndexCY).Value)
                    l_Child_AmountPY += convertAmount(l_nodeChild.Cells(ClmIndexPY).Value)
                End If
                l_nodeChild = findNode("522557") '' 3. Other indirect (Scope 3)
                If Not l_nodeChild Is Nothing Then
                    l_Child_AmountCY += convertAmount(l_nodeChild.Cells(ClmIndexCY).Value)
                    l_Child_AmountPY += convertAmount(l_nodeChild.Cells(ClmIndexPY).Value)
                End If

                ' Example: Scope 1 CY 100, Scope 2 CY 40 and no Scope 3 node give 140 in the CY
                ' cell; the PY column is totalled the same way.
                l_nodeFinTag.Cells(ClmIndexCY).Value = convertAmount(l_Child_AmountCY)
                l_nodeFinTag.Cells(ClmIndexPY).Value = convertAmount(l_Child_AmountPY)

                ''CY
                objBLL.Data_finTag.ID = 522523 ''S3. Environment & climate changes - Gross amount of greenhouse gas (GHG) emissions 
                ' The amount is read back through convertAmount, where the ESG routines use CDbl,
                ' so both amounts come out of the same conversion.
                objBLL.Data_finTag.Amount = convertAmount(l_nodeFinTag.Cells(ClmIndexCY).Value)
                objBLL.Data_finTag.FYear = currentFinancialYear
                objBLL.Data_finTag.ParentElementName = ""
                objBLL.Data_finTag.AccountName = ""
                objBLL.Data_finTag.RoleName = ""
                objBLL.Data_finTag.ElementName = findLabel(l_nodeFinTag.Cells(ClmIndexLabel).Value)
                objBLL.AddfinTag()

                ''PY
                objBLL.Data_finTag.ID = 522524 ''S3. Environment & climate changes - Gross amount of greenhouse gas (GHG) emissions 
                objBLL.Data_finTag.Amount = convertAmount(l_nodeFinTag.Cells(ClmIndexPY).Value)
                objBLL.Data_finTag.FYear = preFinancialYear
                objBLL.Data_finTag.ParentElementName = ""
                objBLL.Data_finTag.AccountName = ""
                objBLL.Data_finTag.RoleName = ""
                objBLL.Data_finTag.ElementName = findLabel(l_nodeFinTag.Cells(ClmIndexLabel).Value)
                ' FlagN2 is set only after the current-year row has been added, so within this
                ' call it goes with the previous-year row and the parent rows that follow.
                objBLL.Data_finTag.FlagN2 = M_FinalParentTotal
                objBLL.AddfinTag()

                ' The parent rows keep the previous-year values still held on Data_finTag, as in
                ' the ESG routines.
                If l_ParentId > 0 Then
                    objBLL.Data_finTag.ID = l_ParentId
                    objBLL.Data_finTag.FlagN1 = 1
                    objBLL.AddfinTag()
                End If
                If l_parentTotalId > 0 Then
                    objBLL.Data_finTag.ID = l_parentTotalId
                    objBLL.Data_finTag.FlagN1 = 1
                    objBLL.AddfinTag()
                End If
            End If
        End If

        Dim obj As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        ' One Insert commits every queued row; bindsavedData runs only when it returns True.
        If objBLL.Insert(obj, Registration.getCompRegID) = True Then
            bindsavedData()
        Else
            ' The database error text from the exception object is shown as it is, and the routine
            ' ends without reloading.
            Dim dr_details As DialogResult = MessageBox.Show(obj.DatabaseError, msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        objBLL = Nothing
        obj = Nothing
    End Sub

#End Region
End Class
