Imports AxMicrosoft
Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    Friend WithEvents UiGradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents tableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnl_elements As System.Windows.Forms.Panel
    Friend WithEvents pnl_values As System.Windows.Forms.Panel
    Friend WithEvents pnl_lock As System.Windows.Forms.Panel
    Friend WithEvents lbl_pagename As System.Windows.Forms.Label
    Friend WithEvents tsb_ElementSearch As System.Windows.Forms.Button
    Friend WithEvents tsb_BlockTool As System.Windows.Forms.Button
    Public WithEvents WebTextBox1 As WebControl.WebTextBox
    Public WithEvents cmb_tagtype As WebControl.WebCombo
    Friend WithEvents Comp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xbrl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Element As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tv_elmntval As AdvancedDataGridView.TreeGridView
    Friend WithEvents cms_ribbon As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnu_removetag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grpbx_spredsheet As System.Windows.Forms.GroupBox
    Friend WithEvents axfi_viewer As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents cmd_pdf_viewer As System.Windows.Forms.Button
    Friend WithEvents imaglstbutn As System.Windows.Forms.ImageList
    Friend WithEvents cms_note As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnu_addnote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_deletenote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_editnote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_cleartagvalue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_principal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_label As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bw_tagedit As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_pg As System.Windows.Forms.Label
    Friend WithEvents axl_label As System.Windows.Forms.Label
    Friend WithEvents axl_definition As System.Windows.Forms.Label
    Friend WithEvents axl_element As System.Windows.Forms.Label
    Friend WithEvents axl_comp As System.Windows.Forms.Label
    Friend WithEvents mnu_focusnotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents spc_cont As System.Windows.Forms.SplitContainer
    Friend WithEvents btn_findnext As System.Windows.Forms.Button
    Friend WithEvents btn_copytagvalue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_JumptoDoc As System.Windows.Forms.Button
    Friend WithEvents barnes As AdvancedDataGridView.TreeGridColumn

    ''' <summary>
    ''' Business-layer object used only as a short-lived loader: LoadFinancialTag and
    ''' LoadsheetRowAccount create it, call GetData and set it back to Nothing, so between loads it
    ''' holds no instance.
    ''' </summary>
    Dim fnote As W23ACBLL.FinancialTag_BLL
    Dim footnote As W23ACBLL.FootNotes_BLL
    Dim AflmBll As W23ACBLL.AutofillDetail_BLL
    ''' <summary>
    ''' Set by SendOption from Rw: 2 when Rw is above 277, otherwise 1.
    ''' </summary>
    Dim tagtyp As Integer
    ''' <summary>
    ''' Row index one below the current row, so Rw = 250 gives 249; the previous-row dataset and
    ''' every "previous" lookup filter on it.
    ''' </summary>
    Dim PrvLvl As Integer
    ''' <summary>
    ''' Tag rows returned for the current row index; LoadsheetRowAccount reads it, so
    ''' LoadFinancialTag must fill it first.
    ''' </summary>
    Dim dtst_fintag As DataSet
    ''' <summary>
    ''' Tag rows fetched for PrvLvl, filled only when Rw is at least 1.
    ''' </summary>
    Dim dtst_prevfintag As DataSet
    Dim dtst_footnotes As DataSet
    Dim PrDetail As W23ACBLL.Presentation_BLL
    Dim dtst_prstn As DataSet
    ''' <summary>
    ''' Copy of Rw taken in SendOption and used as the row filter and the GetData argument for tags
    ''' and footnotes.
    ''' </summary>
    Dim curr_rw_indx As Integer
    ''' <summary>
    ''' Row index passed to the presentation loader, which is not always the current row (see
    ''' SendOption).
    ''' </summary>
    Dim rowtodisp As Integer
    ''' <summary>
    ''' The four flags below are all True when a lookup finds no matching row, and False otherwise.
    ''' </summary>
    Dim chng_clk As Boolean
    Dim chng_clk_tag As Boolean
    Dim PBox As Boolean
    Dim chng_clk_field As Boolean
    Dim chng_clk_autofill As Boolean
    ''' <summary>
    ''' Lvl, ClassI and Days are filled by LoadSettings from the first, third and fourth
    ''' AutoFillDetail rows.
    ''' </summary>
    Dim Lvl As Integer
    Dim ClassI As Integer
    Dim Days As Integer
    Dim waitForm As frm_wait
    Private _fn As Boolean
    Private _td As Boolean
    ''' <summary>
    ''' Rw must already be set before this is called, because every row index and the choice of one
    ''' tag in defaultHashtable come from it.
    ''' </summary>
    Public Sub SendOption()
        Dim objResizer As New FormResizer.FormResizer
        objResizer.SetGridAlternet(True)

        ' Resizes the form against a base size of 1284 by 700.
        objResizer.ResizeForm(Me, 1284, 700)

        curr_rw_indx = (Rw)
        ' Rw = 1 gives PrvLvl = 0, and Rw = 0 gives -1, so the previous-row filters then look for
        ' row 0 or -1.
        PrvLvl = Rw - 1
        ' Example: Rw = 300 gives tagtyp 2, while Rw = 277 gives 1 because the test is strictly
        ' greater.
        If Rw > 277 Then
            tagtyp = 2
        Else
            tagtyp = 1
        End If

        ' Rows above 247, and row 245 alone, all show presentation row 207. Rw = 246 or 247 keeps
        ' its own value, and so does Rw = 244.
        If (Rw > 247 Or Rw = 245) Then
            rowtodisp = 207
        Else
            rowtodisp = Rw
        End If
        ' Builds the lookup tables and the category list. It does not load any datasets; those are
        ' loaded by LoadSpreadSheet.
        ' The year chosen keys this form's stored document (FYear, FlagC1 = the form's name).
        FyearMaster = FinYear : strDocName = Me.Name
        Call BalanceSheetCategory()

        Call defaultmapping()
        Call LoadCategories()
        ' Lookup labels are cleared here so no element from an earlier row stays on screen.
        chng_clk = False
        axl_comp.Text = ""
        axl_element.Text = ""
        Call defaultHashtable()

    End Sub

#Region "Prop"
    Public Property FootNodeSaved() As Boolean
        Get
            Return _fn
        End Get
        Set(ByVal value As Boolean)
            _fn = value
        End Set
    End Property
    Public Property TagDataSaved() As Boolean
        Get
            Return _td
        End Get
        Set(ByVal value As Boolean)
            _td = value
        End Set
    End Property

#End Region

    Dim SheetNameList As Collections.Hashtable
    Dim AutofillCategory As Collections.Hashtable
    Dim copytaggvaluetable As Hashtable
    Dim BalanceSheetList As Hashtable
    Dim mappedElements As Hashtable

    Dim CompayNameList As Collections.Hashtable

    ''' <summary>
    ''' Rebuilt on each call, so calling SendOption twice does not hit Hashtable.Add's duplicate-key
    ''' exception. Only the keys are used; every value is an empty string.
    ''' </summary>
    Private Sub BalanceSheetCategory()
        BalanceSheetList = New Collections.Hashtable
        BalanceSheetList.Add("Mortgage Servicing Right prior", "")
        BalanceSheetList.Add("Accrued Interest Receivable", "")
        BalanceSheetList.Add("Cash and due from banks", "")
        BalanceSheetList.Add("Part_x0020_Time_x0020_Employees", "")
        BalanceSheetList.Add("Full_x0020_Time_x0020_Employees", "")
        BalanceSheetList.Add("Held-to-Maturity Securities-Carrying Value/Cost", "")
        BalanceSheetList.Add("Available for Sale Securities", "")
        BalanceSheetList.Add("Loans and lease receivables", "")
        BalanceSheetList.Add("Allowance for loan losses", "")
        BalanceSheetList.Add("Held-to-maturity securities", "")
        BalanceSheetList.Add("Total assets prior", "")
    End Sub

    ''' <summary>
    ''' Reads four settings by fixed row position: PrevYr from row 0, PrevYrTx from row 1, ClassI
    ''' from row 2 and DaysSQ from row 3. It expects the table to have at least four rows whenever
    ''' it has any.
    ''' </summary>
    Public Sub LoadSettings()
        AflmBll = New W23ACBLL.AutofillDetail_BLL
        Dim dt As DataSet = AflmBll.GetData(PropUsid)

        ' Null checks on the dataset and the table, and the row-count check, leave Lvl, AfRw,
        ' ClassI and Days unchanged when no settings come back.
        If Not dt Is Nothing Then
            If Not dt.Tables("AutoFillDetail") Is Nothing Then
                If dt.Tables("AutoFillDetail").Rows.Count > 0 Then
                    Lvl = CInt(CheckNull(dt.Tables("AutoFillDetail").Rows(0)("PrevYr"), CStr(Lvl)))
                    AfRw = CInt(CheckNull(dt.Tables("AutoFillDetail").Rows(1)("PrevYrTx"), CStr(AfRw)))
                    ClassI = CInt(CheckNull(dt.Tables("AutoFillDetail").Rows(2)("ClassI"), CStr(ClassI)))
                    Days = CInt(CheckNull(dt.Tables("AutoFillDetail").Rows(3)("DaysSQ"), CStr(Days)))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Both lists are cleared first so repeated calls do not stack duplicate entries. Two captions
    ''' go into Items and two into ItemData, each with two leading spaces.
    ''' </summary>
    Private Sub LoadCategories()

        cmb_tagtype.Items.Clear()
        cmb_tagtype.ItemData.Clear()
        Dim itw As Integer
        itw = cmb_tagtype.Items.Add("  " & "Financial Tagging")
        Dim itwel As Integer
        Dim itwtacx As Integer
        Dim itwtacxel As Integer
        itwel = cmb_tagtype.Items.Add("  " & "Financial Elements")
        itwtacx = cmb_tagtype.ItemData.Add("  " & "TACXI elements")
        itwtacxel = cmb_tagtype.ItemData.Add("  " & "Fill financial tagdata")
    End Sub

    Private Sub LoadFootnote()
        footnote = New W23ACBLL.FootNotes_BLL
        ' Keeps only the returned dataset; the loader object is released right away.
        dtst_footnotes = footnote.GetData(curr_rw_indx, PropUsid)
        footnote = Nothing


    End Sub

    Private Sub LoadFinancialTag()
        fnote = New W23ACBLL.FinancialTag_BLL
        dtst_fintag = fnote.GetData(curr_rw_indx, PropUsid)
        fnote = Nothing
        ' The current and "previous" lookups below use the same two filters on the same table. So
        ' chng_clk_tag and PBox are both True exactly when dtst_fintag has no row for curr_rw_indx
        ' and none for PrvLvl.
        Dim ft_current_row() As DataRow = dtst_fintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & curr_rw_indx)
        Dim ft_current_row1() As DataRow = dtst_fintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & PrvLvl)
        Dim ft_Previous_row() As DataRow = dtst_fintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & curr_rw_indx)
        Dim ft_Previous_row1() As DataRow = dtst_fintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & PrvLvl)
        If ft_current_row.Length = 0 And ft_current_row1.Length = 0 And ft_Previous_row.Length = 0 And ft_Previous_row1.Length = 0 Then
            chng_clk_tag = True
        Else
            chng_clk_tag = False
        End If
        ft_current_row = dtst_fintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & curr_rw_indx)
        ft_current_row1 = dtst_fintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & PrvLvl)
        If ft_current_row.Length = 0 And ft_current_row1.Length = 0 Then
            PBox = True
        Else
            PBox = False
        End If

    End Sub
    ''' <summary>
    ''' Hashtable.Add throws on a duplicate key, which is why each table is rebuilt as a new object
    ''' here. The keys in each table are all distinct.
    ''' </summary>
    Private Sub defaultHashtable()
        SheetNameList = New Collections.Hashtable
        SheetNameList.Add("Deposits and accrued interest receivable for preceding reporting period", "")
        SheetNameList.Add("Cash and due from depository institutions", "")
        SheetNameList.Add("Held-to-maturity securities", "")
        SheetNameList.Add("Available-for-sale securities", "")
        SheetNameList.Add("Loans and lease receivables", "")
        SheetNameList.Add("Allowance for loan and lease losses", "")
        SheetNameList.Add("Other intangible assets", "")
        SheetNameList.Add("Deposits", "")
        SheetNameList.Add("all liabilities", "")
        SheetNameList.Add("equity", "")
        SheetNameList.Add("Total assets for preceding reporting period", "")
        copytaggvaluetable = New Hashtable
        copytaggvaluetable.Add("Accrued Interest Receivable", "")
        copytaggvaluetable.Add("Cash and due from banks", "")
        copytaggvaluetable.Add("Held-to-Maturity Securities-Carrying Value/Cost", "")
        copytaggvaluetable.Add("Available for Sale Securities", "")
        copytaggvaluetable.Add("Loans and lease receivables", "")
        copytaggvaluetable.Add("Allowance for loan losses", "")
        copytaggvaluetable.Add("Mortgage Servicing", "")
        ' Rw = 297 and above adds the "despositors" variant of the prior-period liabilities key,
        ' and lower rows add the "shareholders" variant. Exactly one of the two is ever present.
        If Rw >= 297 Then
            copytaggvaluetable.Add("Total Liabilities and despositors Equity prior", "")
        Else
            copytaggvaluetable.Add("Total liabilities and shareholders equity prior", "")
        End If
        copytaggvaluetable.Add("Total Stockholders Equity prior", "")
        copytaggvaluetable.Add("Total Liabilities and stockholders Equity prior", "")
        CompayNameList = New Collections.Hashtable
        ' The employee and officer keys appear both in the _x0020_/_x0027_ escaped form and as
        ' plain text, so a lookup finds an entry by either spelling.
        CompayNameList.Add(("Full_x0020_Time_x0020_Employees"), "")
        CompayNameList.Add(("Part_x0020_Time_x0020_Employees"), "")
        ' AutofillCategory is created here and left empty; the four Add calls that follow all go
        ' into CompayNameList.
        AutofillCategory = New Collections.Hashtable
        CompayNameList.Add(("Officers_x0027__x0020_number_x0020_of_x0020_full_x0020_time_x0020_employees"), "Officers' number of full time employees")
        CompayNameList.Add(("Officers_x0027__x0020_number_x0020_of_x0020_part_x0020_time_x0020_employees"), "Officers' number of part time employees")
        CompayNameList.Add("Officers' number of full time employees", "Officers' number of full time employees")
        CompayNameList.Add("Officers' number of part time employees", "Officers' number of part time employees")
    End Sub
    ''' <summary>
    ''' Holds element names only, each with an empty value, so the table is used for membership
    ''' tests by key.
    ''' </summary>
    Private Sub defaultmapping()
        mappedElements = New Hashtable
        mappedElements.Add("AmountOfDaysSinceAccountOverdrawn", "")
        mappedElements.Add("DailyAverageAmountOfSecuritiesPledgedAsCollateralEndOfQuarter", "")
        mappedElements.Add("DailyAverageAmountOfSecurtiesPledgedAsCollateral90DaysOrMoreEndOfQuarter", "")
        mappedElements.Add("DailyAverageAmountOfSecuritiesPledgedAsCollateralNinetyDaysOrMoreEndOfPreviousQuarter", "")
        mappedElements.Add("DailyAverageAmountOfSecuritiesPledgedAsCollateralEndOfPreviousQuarter", "")
        mappedElements.Add("DailyAverageAmountOfSecuritiesPledgedAsCollateral90DaysOrMoreEndOfPreviousQuarter", "")
    End Sub
    Private Sub LoadPresentation()
        PrDetail = New W23ACBLL.Presentation_BLL
        ' Uses rowtodisp rather than curr_rw_indx, so for example Rw = 300 loads presentation row
        ' 207.
        dtst_prstn = PrDetail.GetdataPresentation(rowtodisp, PropUsid)
        PrDetail = Nothing
    End Sub
    Private Sub LoadsheetRowAccount()
        ' Resets all four flags first, so when Rw is below 1 they all stay False instead of
        ' keeping values from LoadFinancialTag.
        chng_clk_tag = False
        PBox = False
        chng_clk_field = False
        chng_clk_autofill = False
        If Rw >= 1 Then
            fnote = New W23ACBLL.FinancialTag_BLL
            ' Reads dtst_fintag below without reloading it, so LoadFinancialTag must run first, as
            ' LoadSpreadSheet does.
            dtst_prevfintag = fnote.GetData(PrvLvl, PropUsid)
            fnote = Nothing
            Dim ft_current_row() As DataRow = dtst_fintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & curr_rw_indx)
            Dim ft_current_row1() As DataRow = dtst_fintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & PrvLvl)
            Dim autofill_row As DataRow()
            Dim autofill_row1 As DataRow()
            Dim ft_Previous_row() As DataRow = dtst_fintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & curr_rw_indx)
            Dim ft_Previous_row1() As DataRow = dtst_fintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & PrvLvl)
            ' Gives the same chng_clk_tag and PBox results as LoadFinancialTag, because it applies
            ' the same filters to the same dataset.
            If ft_current_row.Length = 0 And ft_current_row1.Length = 0 And ft_Previous_row.Length = 0 And ft_Previous_row1.Length = 0 Then
                chng_clk_tag = True
            Else
                chng_clk_tag = False
            End If
            ft_current_row = dtst_fintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & curr_rw_indx)
            ft_current_row1 = dtst_fintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & PrvLvl)
            If ft_current_row.Length = 0 And ft_current_row1.Length = 0 Then
                PBox = True
            Else
                PBox = False
            End If
            ' Both autofill lookups filter the previous-row dataset on PrvLvl. chng_clk_field is
            ' True only when that dataset has no row for the previous row.
            autofill_row = dtst_prevfintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & PrvLvl)
            autofill_row1 = dtst_prevfintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & PrvLvl)
            If autofill_row.Length = 0 And autofill_row1.Length = 0 Then
                chng_clk_field = True
            Else
                chng_clk_field = False
            End If
            ' This check is the same as the one above, so chng_clk_autofill always equals
            ' chng_clk_field after this method.
            ft_current_row1 = dtst_prevfintag.Tables(W23ACBLL.FinancialTag_BLL.Tables_finTag).Select("FYear=" & PrvLvl)
            If ft_current_row1.Length = 0 Then
                chng_clk_autofill = True
            Else
                chng_clk_autofill = False
            End If
        End If
    End Sub

    Private Sub LoadSpreadSheet()
        ' The wait form is shown, and DoEvents lets it paint before the synchronous loads below
        ' block the UI thread.
        waitForm = New frm_wait
        waitForm.Show()
        Application.DoEvents()
        ' Order matters: the tag data, row flags, footnotes, presentation and settings are all
        ' loaded before the grid is bound, the tag values are filled and the view is refreshed.
        Try
        Call LoadFinancialTag()
        Call LoadsheetRowAccount()
        Call LoadFootnote()
        Call LoadPresentation()
        Call LoadSettings()
        Call BindElementGrid()
        Call FillTagValues()
        Call RefreshTagView()
        Finally
        ' The second DoEvents processes the close, so the wait form disappears before control
        ' returns.
        waitForm.Close()
        Application.DoEvents()
        End Try
    End Sub

End Class
