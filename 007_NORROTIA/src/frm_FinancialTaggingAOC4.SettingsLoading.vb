Imports W23ACBLL
Imports W23ACEntity
Imports WebControl
Imports WebControlCS

Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up a financial tagging form and loads its data. SendOption sizes the form, works out
    ''' the current, previous, tag and limit years, and builds the hashtables of field keys that the
    ''' other loaders fill. LoadAllData then shows a wait form and runs the loaders in a fixed
    ''' order: tag details, context-menu flags, financial details, tree grid, autofill settings,
    ''' Excel data, colours and buttons. ManageContextMenu sets four flags from row filters on the
    ''' current and prior-year datasets, and it also reruns on every key press. The years,
    ''' hashtables, datasets and flags are class fields, so the loaders depend on SendOption having
    ''' set them.
    ''' </summary>
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Public WithEvents WebTextBox1 As WebControl.WebTextBox
    Public WithEvents cmb_tagtype As WebControl.WebCombo
    Friend WithEvents Section As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContentNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Maintag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tgvMain As AdvancedDataGridView.TreeGridView
    Friend WithEvents CtxMenuXBRL As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuAddDefinition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gpbExcel As System.Windows.Forms.GroupBox
    Friend WithEvents axSpreadSheet As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents imlGridImages As System.Windows.Forms.ImageList
    Friend WithEvents mnuFinancialItems As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuAddItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMaintainDimention As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuModifyItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRemoveAddItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAddDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bgwVoilateCheck As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10s As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents mnufinaliseitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAddFootNote As System.Windows.Forms.Button
    Friend WithEvents mnuFootnoteMaintain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOpenExcel As System.Windows.Forms.Button
    Friend WithEvents ContentDetail As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents GridData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridHiddenColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GridDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mnuEditDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditFinancialTag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnNextYear As System.Windows.Forms.Button
    Friend WithEvents btnQuestionReport As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label

#Region "Public Property"

    ''' <summary>
    ''' Save Status of Foot Note due to Close Event Verification Check
    ''' </summary>
    Public Property FootNodeSaved() As Boolean
        Set(ByVal Value As Boolean)
            ' Plain pass-through with no checks. Any caller can mark the footnotes saved or
            ' unsaved, and TagDataSaved below works the same way.
            blnFootNoteSaved = Value
        End Set
        Get
            Return blnFootNoteSaved
        End Get
    End Property

    ''' <summary>
    ''' Save Status of Tagged Details due to Close Event Verification Check
    ''' </summary>
    Public Property TagDataSaved() As Boolean
        Set(ByVal Value As Boolean)
            blnTagDataSaved = Value
        End Set
        Get
            Return blnTagDataSaved
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Everything runs inside one Try. If a step throws, a message box shows and the later steps
    ''' are skipped. For example, a throw in LoadFacialItemList leaves the dimension and content
    ''' tables unbuilt.
    ''' </summary>
    Public Sub SendOption()
        Dim intTagYear As Integer, intLimitYear As Integer, blnViewContent As Boolean
        Try
            Dim objFormResizer As New FormResizer.FormResizer

            objFormResizer.SetGridAlternet(TagAlterNetColor)
            objFormResizer.ResizeForm(Me, DefaultFormWidth, DefaultFormHeight)

            intCurYear = CurrentYear
            ' PreviousYear is subtracted as an offset, so intPrevYear is PreviousYear years before
            ' CurrentYear, not always the year just before.
            intPrevYear = CurrentYear - PreviousYear

            ' The test is strictly greater, so when CurrentYear equals MinYear the previous tag
            ' year is used.
            If CurrentYear > MinYear Then
                intTagYear = TagCurrentYear
            Else
                intTagYear = TagPreviousYear
            End If

            ' VB evaluates this left to right as (CurrentYear < YearLimit) = False, which means
            ' CurrentYear >= YearLimit. The Or adds nothing new. The result is the smaller of the
            ' two: with YearLimit 5 and CurrentYear 7 it is 5, and with CurrentYear 3 it is 3.
            If CurrentYear < YearLimit = False Or CurrentYear = YearLimit Then
                intLimitYear = YearLimit
            Else
                intLimitYear = CurrentYear
            End If

            ' The three table builders run before LoadContentList, which comes last after the
            ' label text is cleared.
            LoadContentHiddenInformation()
            LoadFacialItemList()
            LoadDimentionList()
            blnViewContent = IsViewContent
            Label12.Text = ""
            Label11.Text = ""

            LoadContentList()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Called from LoadAllData and on every form KeyDown. Each call queries the prior-year data
    ''' again through a new FinancialTag_BLL. All four flags are reset first, so below
    ''' PCV765StartYear they stay False.
    ''' </summary>
    Private Sub ManageContextMenu() Handles Me.KeyDown
        Dim AddDetailExist As Boolean, EditTagExist As Boolean, AddExcelExist As Boolean, FinaliseTagExist As Boolean, dsPrevYearData As DataSet
        AddDetailExist = False
        EditTagExist = False
        AddExcelExist = False
        FinaliseTagExist = False

        If CurrentYear >= PCV765StartYear Then
            objFinancialTagBLL = New W23ACBLL.FinancialTag_BLL
            ' dsPrevYearData is replaced on every call, and the BLL object is dropped straight
            ' after the query.
            dsPrevYearData = objFinancialTagBLL.GetData(intPrevYear, CompanyID)
            objFinancialTagBLL = Nothing

            ''''''''''''''''''''''''''''''''''''''
            ' show the rightclick-Add Details only if user is blank in the sent data for that detail 
            '''''''''''''''''''''''''''''''''''''''''''

            ' examine the current year data & previous year data
            Dim drFilteredRows() As DataRow
            Dim drFilteredRowsPre() As DataRow
            ' The filter text is a column prefix joined to a year number. This reads
            ' dsFinancialData as it stands at call time; in LoadAllData that is before
            ' LoadFinancialDetails runs.
            drFilteredRows = dsFinancialData.Tables(LibFinancialDetails).Select(FD_Year & intCurYear)
            drFilteredRowsPre = dsFinancialData.Tables(LibFinancialDetails).Select(FD_Year & intPrevYear)

            Dim drPrevYearRows() As DataRow
            Dim drPrevYearRows3() As DataRow
            Dim drFilteredRows3() As DataRow
            Dim drFilteredRows4() As DataRow
            drFilteredRows3 = dsFinancialData.Tables(LibFinancialDetails).Select(FD_Year2 & intCurYear)
            drFilteredRows4 = dsFinancialData.Tables(LibFinancialDetails).Select(FD_Year2 & intPrevYear)

            ' The flags are named "Exist" but become True when nothing matches. Add Details is
            ' enabled only if neither year has rows under either the FD_Year or the FD_Year2
            ' filter.
            If drFilteredRows.Length = ZeroLength And drFilteredRowsPre.Length = ZeroLength And drFilteredRows3.Length = ZeroLength And drFilteredRows4.Length = ZeroLength Then
                AddDetailExist = True
            Else
                AddDetailExist = False
            End If

            drFilteredRows = dsFinancialData.Tables(LibFinancialDetails).Select(FD_Year3 & intCurYear)
            drFilteredRowsPre = dsFinancialData.Tables(LibFinancialDetails).Select(FD_Year3 & intPrevYear)
            ' drFilteredRows and drFilteredRowsPre are reused here for the FD_Year3 filter. Edit
            ' Tag is enabled only when neither year has such rows.
            If drFilteredRows.Length = ZeroLength And drFilteredRowsPre.Length = ZeroLength Then
                EditTagExist = True
            Else
                EditTagExist = False
            End If

            drPrevYearRows = dsPrevYearData.Tables(LibFinancialDetails).Select(FD_Year & intPrevYear)
            drPrevYearRows3 = dsPrevYearData.Tables(LibFinancialDetails).Select(FD_Year2 & intPrevYear)
            ' This check uses the freshly fetched prior-year dataset, not dsFinancialData, and
            ' looks only at intPrevYear.
            If drPrevYearRows.Length = ZeroLength And drPrevYearRows3.Length = ZeroLength Then
                AddExcelExist = True
            Else
                AddExcelExist = False
            End If

            drFilteredRowsPre = dsPrevYearData.Tables(LibFinancialDetails).Select(FD_Year3 & intPrevYear)
            ' Finalise is enabled when the prior-year dataset has no FD_Year3 rows for
            ' intPrevYear.
            If drFilteredRowsPre.Length = ZeroLength Then
                FinaliseTagExist = True
            Else
                FinaliseTagExist = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each hashtable maps a field key to an empty string for later filling. Hashtable.Add throws
    ''' ArgumentException on a repeated key, so two constants with the same value would abort
    ''' SendOption at this point.
    ''' </summary>
    Private Sub LoadContentList()
        Dim FinancialContent As Hashtable, FinancialContentPrevious As Hashtable, FinancialDimension As Hashtable, DimentionList As Hashtable
        FinancialContent = New Hashtable
        FinancialContent.Add(FinancialTag_ContentNo, "")
        FinancialContent.Add(FinancialTag_ContentRef, "")
        FinancialContent.Add(FinancialTag_ContentNameEng, "")
        FinancialContent.Add(FinancialTag_ContentNameBM, "")
        FinancialContent.Add(FinancialTag_MAI_Level, "")
        FinancialContent.Add(FinancialTag_Section, "")
        FinancialContent.Add(FinancialTag_SectionCode, "")
        FinancialContent.Add(FinancialTag_Dimension, "")
        FinancialContent.Add(FinancialTag_FinancialItem_Eng, "")
        FinancialContent.Add(FinancialTag_DisplayNameEng, "")
        FinancialContent.Add(FinancialTag_DisplayNameCts, "")
        FinancialContent.Add(FinancialTag_DisplayNameBM, "")
        FinancialContent.Add(FinancialTag_SortOrder, "")

        FinancialContentPrevious = New Hashtable
        FinancialContentPrevious.Add(FinancialTag_ContentID_N1, "")
        FinancialContentPrevious.Add(FinancialTag_ElementID_N1, "")
        FinancialContentPrevious.Add(FinancialTag_ElementName_N1, "")
        FinancialContentPrevious.Add(FinancialTag_DataType_N1, "")
        FinancialContentPrevious.Add(FinancialTag_PreferenceLabel_N1, "")
        FinancialContentPrevious.Add(FinancialTag_AccountType_N1, "")
        FinancialContentPrevious.Add(FinancialTag_AbstractInd_N1, "")

        ' Only one of the two display-label keys is added, chosen by comparing CurrentYear with
        ' DisplayLabelChangeYear.
        If CurrentYear >= DisplayLabelChangeYear Then
            FinancialContentPrevious.Add(FinancialTag_DisplayLabel_N1, "")
        Else
            FinancialContentPrevious.Add(FinancialTag_DisplayLabelold_N1, "")
        End If

        FinancialContentPrevious.Add(FinancialTag_SNNo_N1, "")
        FinancialContentPrevious.Add(FinancialTag_ERNo_N1, "")

        FinancialDimension = New Hashtable
        FinancialDimension.Add(FinancialTag_ElementID_DIM, "")
        FinancialDimension.Add(FinancialTag_ElementName_DIM, "")

        ' DimentionList is created only if it does not exist yet. The four code-to-name pairs
        ' below go into DimentionList, keeping any entries it already holds. Two dimension codes
        ' may share a name, because only keys must be distinct.
        If DimentionList Is Nothing Then DimentionList = New Hashtable
        DimentionList(AOC_Dimension2107) = AOC_DimensionAB200827_NAME
        DimentionList(AOC_Dimension2109) = AOC_DimensionABL200827_NAME
        DimentionList(AOC_Dimension2007) = AOC_DimensionAB200827_NAME
        DimentionList(AOC_Dimension2009) = AOC_DimensionABL200827_NAME
    End Sub

    ''' <summary>
    ''' The keys used to look up hidden and link information. Some of them, such as the N1 and DIM
    ''' element keys, also appear in the content and dimension tables, but each hashtable holds its
    ''' own copy.
    ''' </summary>
    Private Sub LoadContentHiddenInformation()
        Dim ContentHiddenList As Hashtable
        'Content list for getting hidden and link information
        ContentHiddenList = New Hashtable
        ContentHiddenList.Add(FinancialTag_HiddenInfo, "")
        ContentHiddenList.Add(FinancialTag_ContentID_N1, "")
        ContentHiddenList.Add(FinancialTag_ElementID_N1, "")
        ContentHiddenList.Add(FinancialTag_ElementName_DIM, "")
        ContentHiddenList.Add(FinancialTag_ElementID_DIM, "")
        ContentHiddenList.Add(FinancialTag_ElementName_N1, "")
        ContentHiddenList.Add(FinancialTag_DataType_N1, "")
        ContentHiddenList.Add(FinancialTag_PreferenceLabel_N1, "")
        ContentHiddenList.Add(FinancialTag_AccountType_N1, "")
        ContentHiddenList.Add(FinancialTag_ContentNameEng, "")
        ContentHiddenList.Add(FinancialTag_ContentNameBM, "")
        ContentHiddenList.Add(FinancialTag_MAI_Level, "")
        ContentHiddenList.Add(FinancialTag_LinkInfo, "")
    End Sub

    ''' <summary>
    ''' One key per data-type format (decimal places, text, amount, percent). Each starts with an
    ''' empty value.
    ''' </summary>
    Private Sub LoadFacialItemList()
        Dim FacialItem As Hashtable
        FacialItem = New Hashtable
        FacialItem.Add(FinancialTag_SmallNoSingleDecimal, "")
        FacialItem.Add(FinancialTag_SmallNo2Decimal, "")
        FacialItem.Add(FinancialTag_SmallNo8DigitDecimal, "")
        FacialItem.Add(FinancialTag_Text, "")
        FacialItem.Add(FinancialTag_AmountDecimal, "")
        FacialItem.Add(FinancialTag_PercentForDecimal, "")
    End Sub

    ''' <summary>
    ''' DoEvents after Show lets the wait form paint before the loaders block the UI thread. The
    ''' second DoEvents processes pending messages once it is closed. ManageContextMenu comes early
    ''' so the flags exist before SetButtonStatus and the grid work.
    ''' </summary>
    Private Sub LoadAllData()
        frmWaitForm = New frm_wait
        frmWaitForm.Show()
        Application.DoEvents()
        Try
            LoadTagDetails()
            ManageContextMenu()
            LoadFinancialDetails()
            FillTreeGrid()
            LoadSettings()
            LoadExcelData()
            ApplyTagColors()
            SetButtonStatus()
        Finally
            frmWaitForm.Close()
            frmWaitForm.Dispose()
            Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' Only the first row of the autofill table is read. A null column becomes NullDefault through
    ''' IsNullValue before CInt. If the dataset is Nothing, the table name is missing (Tables(name)
    ''' then returns Nothing) or there are no rows, AfCol, AfRw, AfSheet and AfMax keep their
    ''' earlier values.
    ''' </summary>
    Public Sub LoadSettings()
        Dim objAutofillBLL As W23ACBLL.AutofillDetail_BLL, AfCol As Integer, AfSheet As Integer, AfMax As Integer
        objAutofillBLL = New W23ACBLL.AutofillDetail_BLL
        Dim dsSettings As DataSet = objAutofillBLL.GetData(CompanyID)
        If dsSettings IsNot Nothing Then
            If dsSettings.Tables(LibAutofillDetails) IsNot Nothing Then
                If dsSettings.Tables(LibAutofillDetails).Rows.Count > ZeroLength Then
                    AfCol = CInt(IsNullValue(dsSettings.Tables(LibAutofillDetails).Rows(FirstRow)(AF_Column), NullDefault))
                    AfRw = CInt(IsNullValue(dsSettings.Tables(LibAutofillDetails).Rows(FirstRow)(AF_Row), NullDefault))
                    AfSheet = CInt(IsNullValue(dsSettings.Tables(LibAutofillDetails).Rows(FirstRow)(AF_Sheet), NullDefault))
                    AfMax = CInt(IsNullValue(dsSettings.Tables(LibAutofillDetails).Rows(FirstRow)(AF_Max), NullDefault))
                End If
            End If
        End If
    End Sub

End Class
