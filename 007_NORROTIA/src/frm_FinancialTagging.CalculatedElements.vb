Imports System.Runtime.CompilerServices
Imports W23ACEntity
Imports W23ACBLL
Imports BrasatiaException
Imports System.Windows.Forms
Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Year written into FYear for every record built from the current-year amount column
    ''' (xbrlAmountone); it is not assigned in this method, so it must be set before
    ''' calculateCalculatedElements runs.
    ''' </summary>
    Dim cyear_one As Integer
    ''' <summary>
    ''' Year written into FYear for every record built from the previous-year amount column
    ''' (xbrlAmountTwo); like cyear_one, it is only read here.
    ''' </summary>
    Dim cyear_two As Integer

    ''' <summary>
    ''' Copied into FlagN2 just before each previous-year record is queued; this method never
    ''' assigns FlagN2 anywhere else.
    ''' </summary>
    Dim cyear_tag As Integer
    
    ''' <summary>
    ''' Runs three calculation blocks in a fixed order, then saves every queued record with one
    ''' Insert call. Later blocks read grid cells written by earlier ones, so the blocks must not be
    ''' reordered.
    ''' </summary>
    Private Sub calculateCalculatedElements()
        ' One FinancialTag_BLL collects every record through AddfinTag. Nothing is written until
        ' the Insert call at the end, and each record is filled in on the shared Data_finTag
        ' object.
        Dim fintag As New W23ACBLL.FinancialTag_BLL

        ' These two ids are declared once and shared by all three blocks. The checked records of
        ' each block use whatever values they hold after that block's calculate_Getguid call.
        Dim SQL_stat_guid As Integer = 0
        Dim SQL_comm_guid As Integer = 0

        Dim str_SQL_stat As String = ""

        str_SQL_stat = "style='font-size:4"

        If Len(Trim(str_SQL_stat)) > 0 Then

            ' Called with the key before the node lookup; its results only decide whether the
            ' extra checked records at the end of the block are queued.
            calculate_Getguid(str_SQL_stat, SQL_stat_guid, SQL_comm_guid)

            ' When no row matches the key, the whole block is skipped: no cell is written and no
            ' record is queued for that total.
            Dim node As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid(str_SQL_stat)

            If Not node Is Nothing Then

                Dim amount As Double = 0
                Dim amount1 As Double = 0

                Dim node_add As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid("style='font-size:5")
                Dim node_minus As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid("style='font-size:6")

                ' A missing first operand leaves both amounts at 0, so the result becomes just the
                ' negated subtrahend.
                If Not node_add Is Nothing Then

                    amount = aeconvert(ReplaceNull(node_add.Cells(GridColumnCode.xbrlAmountone).Value, "0"))
                    amount1 = aeconvert(ReplaceNull(node_add.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))

                End If

                If Not node_minus Is Nothing Then
                    ' Result = "font-size:5" row minus "font-size:6" row. For example, 1000 and
                    ' 250 give 750. Val reads only the leading numeric part of the text and
                    ' returns 0 when there is none, so empty or non-numeric cells count as 0.
                    amount = aeconvert(amount - aeconvert(Val(ReplaceNull(node_minus.Cells(GridColumnCode.xbrlAmountone).Value, "0"))))
                    amount1 = aeconvert(amount1 - aeconvert(Val(ReplaceNull(node_minus.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))))
                End If

                ' The cells are written first because the records below read their amounts back
                ' from these cells rather than from the local variables.
                node.Cells(GridColumnCode.xbrlAmountone).Value = amount
                node.Cells(GridColumnCode.xbrlAmountTwo).Value = amount1

                ' ID 0 is used for the two amount records. Only the checked records further down
                ' carry a positive id.
                fintag.Data_finTag.ID = 0

                fintag.Data_finTag.Amount = CDbl(ReplaceNull(node.Cells(GridColumnCode.xbrlAmountone).Value, "0"))
                fintag.Data_finTag.FYear = cyear_one

                fintag.Data_finTag.ParentElementName = ""
                fintag.Data_finTag.AccountName = ""
                fintag.Data_finTag.RoleName = ""
                ' The current-year record takes its element name from xbrlxbrlqName, while the
                ' previous-year record below uses xbrlqName1.
                fintag.Data_finTag.ElementName = Clean(node.Cells(GridColumnCode.xbrlxbrlqName).Value)


                fintag.AddfinTag()


                fintag.Data_finTag.ID = 0

                fintag.Data_finTag.Amount = CDbl(ReplaceNull(node.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))
                fintag.Data_finTag.FYear = cyear_two

                fintag.Data_finTag.ParentElementName = ""
                fintag.Data_finTag.AccountName = ""
                fintag.Data_finTag.RoleName = ""
                fintag.Data_finTag.ElementName = Clean(node.Cells(GridColumnCode.xbrlqName1).Value)

                fintag.Data_finTag.FlagN2 = cyear_tag

                fintag.AddfinTag()

                ' The checked records reuse Data_finTag without reassigning Amount, FYear,
                ' ElementName or FlagN2. They therefore carry the previous-year values set just
                ' above, and change only ID and FlagN1.
                If SQL_stat_guid > 0 Then
                    fintag.Data_finTag.ID = SQL_stat_guid
                    fintag.Data_finTag.FlagN1 = 1 'Checked
                    fintag.AddfinTag()
                End If

                If SQL_comm_guid > 0 Then
                    fintag.Data_finTag.ID = SQL_comm_guid
                    fintag.Data_finTag.FlagN1 = 1 'Checked
                    fintag.AddfinTag()
                End If

            End If

        End If

        ' create new flow

        str_SQL_stat = "class=""datamember""><div style='font-size:9"

        ' Same pattern as the first block, but the target row is found by a different key.
        If Len(Trim(str_SQL_stat)) > 0 Then
            calculate_Getguid(str_SQL_stat, SQL_stat_guid, SQL_comm_guid)

            Dim node_two As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid(str_SQL_stat)

            If Not node_two Is Nothing Then

                Dim amount As Double = 0
                Dim amount1 As Double = 0

                ' This reads the "font-size:4" row that the first block has just overwritten. With
                ' 750 there and 200 in "font-size:5", the target gets 550.
                Dim node_one As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid("style='font-size:4")
                Dim node_minus As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid("style='font-size:5")

                If Not node_one Is Nothing Then
                    amount = aeconvert(ReplaceNull(node_one.Cells(GridColumnCode.xbrlAmountone).Value, "0"))
                    amount1 = aeconvert(ReplaceNull(node_one.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))
                End If

                ' Subtracted cells also go through Val, so a blank or non-numeric cell subtracts
                ' 0.
                If Not node_minus Is Nothing Then
                    amount = aeconvert(amount - aeconvert(Val(ReplaceNull(node_minus.Cells(GridColumnCode.xbrlAmountone).Value, "0"))))
                    amount1 = aeconvert(amount1 - aeconvert(Val(ReplaceNull(node_minus.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))))
                End If

                node_two.Cells(GridColumnCode.xbrlAmountone).Value = amount
                node_two.Cells(GridColumnCode.xbrlAmountTwo).Value = amount1

                fintag.Data_finTag.ID = 0

                fintag.Data_finTag.Amount = CDbl(ReplaceNull(node_two.Cells(GridColumnCode.xbrlAmountone).Value, "0"))
                fintag.Data_finTag.FYear = cyear_one

                fintag.Data_finTag.ParentElementName = ""
                fintag.Data_finTag.AccountName = ""
                fintag.Data_finTag.RoleName = ""
                fintag.Data_finTag.ElementName = Clean(node_two.Cells(GridColumnCode.xbrlxbrlqName).Value)


                fintag.AddfinTag()


                fintag.Data_finTag.ID = 0

                ' The amount is read back from the cell written above, so it equals amount1 from
                ' this block.
                fintag.Data_finTag.Amount = CDbl(ReplaceNull(node_two.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))
                fintag.Data_finTag.FYear = cyear_two

                fintag.Data_finTag.ParentElementName = ""
                fintag.Data_finTag.AccountName = ""
                fintag.Data_finTag.RoleName = ""
                fintag.Data_finTag.ElementName = Clean(node_two.Cells(GridColumnCode.xbrlqName1).Value)

                fintag.Data_finTag.FlagN2 = cyear_tag

                fintag.AddfinTag()

                ' If calculate_Getguid leaves an id at 0, no checked record is queued for it. A
                ' positive id left over from the first block would be queued again here.
                If SQL_stat_guid > 0 Then
                    fintag.Data_finTag.ID = SQL_stat_guid
                    fintag.Data_finTag.FlagN1 = 1 'Checked
                    fintag.AddfinTag()
                End If

                If SQL_comm_guid > 0 Then
                    fintag.Data_finTag.ID = SQL_comm_guid
                    fintag.Data_finTag.FlagN1 = 1 'Checked
                    fintag.AddfinTag()
                End If

            End If

        End If

        ' create new flow

        str_SQL_stat = "style='font-size:8"

        If Len(Trim(str_SQL_stat)) > 0 Then
            calculate_Getguid(str_SQL_stat, SQL_stat_guid, SQL_comm_guid)

            ' The third block sums eight rows into this target. Two of them are the totals written
            ' by the first and second blocks, so this block must run last.
            Dim node_three As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid(str_SQL_stat)

            If Not node_three Is Nothing Then

                Dim amount As Double = 0
                Dim amount1 As Double = 0

                ' Any of the eight rows may be missing. A missing row adds nothing to the sum and
                ' does not stop the block.
                Dim node_one As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid("style='font-size:4")
                Dim node_two As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid("style='font-size:5")
                Dim node_three_sub As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid("style='font-size:6")
                Dim node_four As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid("style='font-size:7")
                Dim node_five As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid("class=""datamember""><div style='font-size:9")
                Dim node_six As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid("style='font-size:10")
                Dim node_seven As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid("style='font-size:11")
                Dim node_eight As AdvancedDataGridView.TreeGridNode = Get_NodeFromGuid("style='font-size:9")

                ' The first row starts the running total; each later row is added. For example,
                ' 750, 200, 250, 0, 550, 100, 0 and 50 give 1900 for each year column separately.
                If Not node_one Is Nothing Then
                    amount = aeconvert(ReplaceNull(node_one.Cells(GridColumnCode.xbrlAmountone).Value, "0"))
                    amount1 = aeconvert(ReplaceNull(node_one.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))
                End If

                If Not node_two Is Nothing Then
                    ' Every partial sum passes through aeconvert again, so each addition is
                    ' converted before the next row is added.
                    amount = aeconvert(amount + aeconvert(Val(ReplaceNull(node_two.Cells(GridColumnCode.xbrlAmountone).Value, "0"))))
                    amount1 = aeconvert(amount1 + aeconvert(Val(ReplaceNull(node_two.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))))

                End If

                If Not node_three_sub Is Nothing Then
                    amount = aeconvert(amount + aeconvert(Val(ReplaceNull(node_three_sub.Cells(GridColumnCode.xbrlAmountone).Value, "0"))))
                    amount1 = aeconvert(amount1 + aeconvert(Val(ReplaceNull(node_three_sub.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))))

                End If

                If Not node_four Is Nothing Then
                    amount = aeconvert(amount + aeconvert(Val(ReplaceNull(node_four.Cells(GridColumnCode.xbrlAmountone).Value, "0"))))
                    amount1 = aeconvert(amount1 + aeconvert(Val(ReplaceNull(node_four.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))))

                End If

                If Not node_five Is Nothing Then
                    amount = aeconvert(amount + aeconvert(Val(ReplaceNull(node_five.Cells(GridColumnCode.xbrlAmountone).Value, "0"))))
                    amount1 = aeconvert(amount1 + aeconvert(Val(ReplaceNull(node_five.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))))

                End If

                If Not node_six Is Nothing Then
                    amount = aeconvert(amount + aeconvert(Val(ReplaceNull(node_six.Cells(GridColumnCode.xbrlAmountone).Value, "0"))))
                    amount1 = aeconvert(amount1 + aeconvert(Val(ReplaceNull(node_six.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))))

                End If

                If Not node_seven Is Nothing Then
                    amount = aeconvert(amount + aeconvert(Val(ReplaceNull(node_seven.Cells(GridColumnCode.xbrlAmountone).Value, "0"))))
                    amount1 = aeconvert(amount1 + aeconvert(Val(ReplaceNull(node_seven.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))))

                End If

                If Not node_eight Is Nothing Then
                    amount = aeconvert(amount + aeconvert(Val(ReplaceNull(node_eight.Cells(GridColumnCode.xbrlAmountone).Value, "0"))))
                    amount1 = aeconvert(amount1 + aeconvert(Val(ReplaceNull(node_eight.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))))

                End If

                ' Only the target row's two amount cells change. The eight source rows are read
                ' and never written here.
                node_three.Cells(GridColumnCode.xbrlAmountone).Value = amount
                node_three.Cells(GridColumnCode.xbrlAmountTwo).Value = amount1

                fintag.Data_finTag.ID = 0

                fintag.Data_finTag.Amount = CDbl(ReplaceNull(node_three.Cells(GridColumnCode.xbrlAmountone).Value, "0"))
                fintag.Data_finTag.FYear = cyear_one

                fintag.Data_finTag.ParentElementName = ""
                fintag.Data_finTag.AccountName = ""
                fintag.Data_finTag.RoleName = ""
                fintag.Data_finTag.ElementName = Clean(node_three.Cells(GridColumnCode.xbrlxbrlqName).Value)


                fintag.AddfinTag()


                fintag.Data_finTag.ID = 0

                fintag.Data_finTag.Amount = CDbl(ReplaceNull(node_three.Cells(GridColumnCode.xbrlAmountTwo).Value, "0"))
                fintag.Data_finTag.FYear = cyear_two

                fintag.Data_finTag.ParentElementName = ""
                fintag.Data_finTag.AccountName = ""
                fintag.Data_finTag.RoleName = ""
                fintag.Data_finTag.ElementName = Clean(node_three.Cells(GridColumnCode.xbrlqName1).Value)

                ' FlagN2 is set here for the previous-year record and stays set on Data_finTag for
                ' the checked records that follow.
                fintag.Data_finTag.FlagN2 = cyear_tag

                fintag.AddfinTag()

                ' As in the other blocks, the checked records are queued only after both amount
                ' records of this block.
                If SQL_stat_guid > 0 Then
                    fintag.Data_finTag.ID = SQL_stat_guid
                    fintag.Data_finTag.FlagN1 = 1 'Checked
                    fintag.AddfinTag()
                End If

                If SQL_comm_guid > 0 Then
                    fintag.Data_finTag.ID = SQL_comm_guid
                    fintag.Data_finTag.FlagN1 = 1 'Checked
                    fintag.AddfinTag()
                End If

            End If

        End If

        ' This error object is passed to Insert and read only when Insert returns False.
        Dim msgError As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()

        ' A single Insert over DB_CONNECTION writes every record queued by the three blocks.
        ' deletetags runs only when it succeeds.
        If fintag.Insert(msgError, DB_CONNECTION) Then

            deletetags()
        Else

            ' On failure the grid cells already show the new totals, but deletetags is not called,
            ' and the method returns before the references below are cleared.
            MessageBox.Show(msgError.DatabaseError, MESSAGE_APPLICATION, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Clearing the references is reached only on the success path.
        fintag = Nothing
        msgError = Nothing

    End Sub

End Class
