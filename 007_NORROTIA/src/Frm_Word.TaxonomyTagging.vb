Imports W23ACEntity
Imports W23ACBLL
Imports Brasatia.Web
Imports Brasatia.Web.Classic
Imports Microsoft.Office.Interop


Partial Public Class Frm_Word
    Inherits System.Windows.Forms.Form

    Friend WithEvents HTMLEditor1 As SpiceLogic.WinHTMLEditor.HTMLEditor

    ''' <summary>
    ''' Holds the rows loaded for the current report type and year; FillDataGridHead reads its
    ''' "Data_NewNotesTagging" table, and it stays Nothing until bkw_data_DoWork runs.
    ''' </summary>
    Private dt_Location As System.Data.DataSet
    ''' <summary>
    ''' Document id set by SendOption1; it prefixes the account name saved for each tag and the
    ''' bookmark names matched in Proc_TakeText.
    ''' </summary>
    Private myDocId As Integer
    Private strfilename As String
    Private BLL As W23ACBLL.NewNotesTagging_BLL
    Private dlg_Wait As frm_wait
    ''' <summary>
    ''' Year from DBa.GetCurrentYear, used both to load rows and as YYear on every saved row.
    ''' </summary>
    Private myYear As Integer
    ''' <summary>
    ''' Replaced with a fresh object before each insert, so its DatabaseError reflects only the
    ''' latest save.
    ''' </summary>
    Private wx As BrasatiaException.BrasatiaException
    Private dr_Report As DataRow
    ''' <summary>
    ''' Report type passed to GetData as a filter and saved as Flag_S2, so loads and saves stay in
    ''' the same report type.
    ''' </summary>
    Private Type_Report As String
    ''' <summary>
    ''' Maps each element key to the description shown in the tree and used to look up saved rows.
    ''' </summary>
    Private Dic_NameElement As Hashtable
    ''' <summary>
    ''' Keeps the element keys in display order, which the Hashtable does not preserve.
    ''' </summary>
    Private List_NameElement As ArrayList


    ''' <summary>
    ''' Both collections must list the same keys: FillTaxonomyNew looks up every list entry in the
    ''' Hashtable, and a missing key gives Nothing, whose ToString throws; adding a key twice to the
    ''' Hashtable throws ArgumentException.
    ''' </summary>
    Private Sub Fill_Elemen()

        Dic_NameElement = New Hashtable

        Dic_NameElement.Add("IBL_RE051101_InvestmentsInSubsidiariesJointVenturesAndAssociates", "Investments in Subsidiaries, Joint Ventures, and Associates")
        Dic_NameElement.Add("IBL_RE051102_InvestmentsInAssociatesAccountingPolicy", "Investments in Associates, Accounting Policy Text Block")
        Dic_NameElement.Add("IBL_RE051103_JointVenturesAccountingPolicy", "Joint Ventures, Accounting Policy Text Block")
        Dic_NameElement.Add("IBL_RE051104_SummaryOfSignificantInvestment", "Summary of Significant Investment")
        Dic_NameElement.Add("IBL_RE051105_ReconciliationOfCarryingAmountOfinvestment", "Reconciliation Of Carrying Amount Of investment in an Associate Text Block")
        Dic_NameElement.Add("IBL_RE051106_SummaryFinancialInformationForIndividuallyImmaterialAssociates", "Summary Financial Information For Individually Immaterial Associates")
        Dic_NameElement.Add("IBL_RE051107_SummarizedFinancialInformationOfAssociates", "Summarized Financial Information Of Associates")
        Dic_NameElement.Add("IBL_RE051108_ReconciliationOfCarryingAmount", "Reconciliation Of Carrying Amount Text Block")
        Dic_NameElement.Add("IBL_RE051109_SummaryOfSignificantUnconsolidatedInterest", "Summary Of Significant Unconsolidated Interest")
        Dic_NameElement.Add("IBL_RE051201_InvestmentProperty", "Investment Property")
        Dic_NameElement.Add("IBL_RE051202_InvestmentPropertySubsequentMeasurementAccountingPolicy", "Investment Property Subsequent measurement Accounting Policy Text Block")
        Dic_NameElement.Add("IBL_RE051203_InvestmentPropertyFairValueMeasurementAccountingPolicy", "Investment Property Fair Value Measurement Accounting Policy Text Block")
        Dic_NameElement.Add("IBL_RE051204_InvestmentPropertiesXbrlTable", "Investment Properties [Table]")
        Dic_NameElement.Add("IBL_RE051210_InvestmentPropertiesReconciliationOfChangesInCarryingAmountXbrlTable", "Investment Properties, Reconciliation of Changes in Carrying Amount [Table]")

        List_NameElement = New ArrayList
        List_NameElement.Add("IBL_RE051101_InvestmentsInSubsidiariesJointVenturesAndAssociates")
        List_NameElement.Add("IBL_RE051102_InvestmentsInAssociatesAccountingPolicy")
        List_NameElement.Add("IBL_RE051103_JointVenturesAccountingPolicy")
        List_NameElement.Add("IBL_RE051104_SummaryOfSignificantInvestment")
        List_NameElement.Add("IBL_RE051105_ReconciliationOfCarryingAmountOfinvestment")
        List_NameElement.Add("IBL_RE051106_SummaryFinancialInformationForIndividuallyImmaterialAssociates")
        List_NameElement.Add("IBL_RE051107_SummarizedFinancialInformationOfAssociates")
        List_NameElement.Add("IBL_RE051108_ReconciliationOfCarryingAmount")
        List_NameElement.Add("IBL_RE051109_SummaryOfSignificantUnconsolidatedInterest")
        List_NameElement.Add("IBL_RE051201_InvestmentProperty")
        List_NameElement.Add("IBL_RE051202_InvestmentPropertySubsequentMeasurementAccountingPolicy")
        List_NameElement.Add("IBL_RE051203_InvestmentPropertyFairValueMeasurementAccountingPolicy")
        List_NameElement.Add("IBL_RE051204_InvestmentPropertiesXbrlTable")
        List_NameElement.Add("IBL_RE051210_InvestmentPropertiesReconciliationOfChangesInCarryingAmountXbrlTable")

    End Sub

    ''' <summary>
    ''' Must run before the form loads data or builds the tree, because it fills the element
    ''' collections and the fields that bkw_data_DoWork, FillTaxonomyNew and DatabaseOp read.
    ''' </summary>
    Public Sub SendOption1(ByVal frmtype As String, ByVal FilePath As String, ByVal DocId As Integer, ByVal DocumentRow As DataRow)

        SetFormStyle(Me)

        Fill_Elemen()

        myDocId = DocId
        strfilename = FilePath
        Type_Report = frmtype
        myYear = DBa.GetCurrentYear()
        dr_Report = DocumentRow

    End Sub

#Region "Take Copied Text into Grid"

    ''' <summary>
    ''' Closes whatever the Word control holds and then opens strfilename in normal view; a failure
    ''' in either step is ignored, so the viewer may stay empty.
    ''' </summary>
    Public Sub sendoption()
        Try
            WinWordControlDesign1.CloseControl()
        Catch ex As Exception

        End Try

        Try
            WinWordControlDesign1.LoadDocument(strfilename, Word.WdViewType.wdNormalView)
        Catch ex As Exception

        End Try

    End Sub

#Region "Fill Data into Table"

    ''' <summary>
    ''' Runs on the calling thread: it replaces dt_Location with the rows for Type_Report and
    ''' myYear, then drops the BLL object.
    ''' </summary>
    Private Sub bkw_data_DoWork()
        dt_Location = New DataSet
        BLL = New W23ACBLL.NewNotesTagging_BLL


        dt_Location = BLL.GetData(Type_Report, myYear, DBa.Connstr)
        BLL = Nothing
    End Sub

    Private Sub Frm_Word_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        bkw_LoadData.RunWorkerAsync()
        bkw_LoadWord.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' The order matters: the data must be loaded before FillTaxonomyNew, because FillDataGridHead
    ''' reads dt_Location while building each element row.
    ''' </summary>
    Private Sub btn_Sync_Click()
        Try

            ' The work below blocks the UI thread, so DoEvents lets the wait dialog paint before
            ' the load starts and repaint after it closes.
            dlg_Wait = New frm_wait
            dlg_Wait.Show()
            Application.DoEvents()
            bkw_data_DoWork()
            FillTaxonomyNew()
            Call Fill_Data()
            dlg_Wait.Close()
            Application.DoEvents()

        Catch ex As Exception
            If dlg_Wait IsNot Nothing Then dlg_Wait.Close()
            MessageBox.Show(ex.Message, DBa.MsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the tree as one root with a child per element, in List_NameElement order; column 2
    ''' holds the level passed to SetNodeStyle, 0 for the root and 1 for the elements.
    ''' </summary>
    Public Sub FillTaxonomyNew()

        tgv_Taxonomy.Nodes.Clear()

        Dim myNode As AdvancedDataGridView.TreeGridNode = tgv_Taxonomy.Nodes.Add("IBLCorporateReport")
        myNode.ImageIndex = 0
        myNode.Cells.Item(0).Value = ""
        myNode.Cells.Item(1).Value = ""
        myNode.Cells.Item(2).Value = 0
        myNode.Cells.Item(3).Value = ""
        myNode.Cells.Item(4).Value = "SET_20130701"
        myNode.Cells.Item(5).Value = ""

        SetNodeStyle(0, myNode)

        For i As Integer = 0 To List_NameElement.Count - 1

            Dim myNode2 As AdvancedDataGridView.TreeGridNode = myNode.Nodes.Add(List_NameElement.Item(i).ToString)

            myNode2.ImageIndex = 1
            myNode2.Cells.Item(0).Value = ""
            ' Column 1 gets the description, which is also the key that FillDataGridHead looks up
            ' in the loaded rows.
            myNode2.Cells.Item(1).Value = Dic_NameElement(List_NameElement.Item(i).ToString).ToString
            myNode2.Cells.Item(2).Value = 1
            myNode2.Cells.Item(3).Value = ""
            myNode2.Cells.Item(4).Value = "SET_20130701"
            myNode2.Cells.Item(5).Value = ""

            SetNodeStyle(1, myNode2)

            FillDataGridHead(myNode2, Dic_NameElement(List_NameElement.Item(i).ToString).ToString)

        Next

        Try

            ' Calling Expand opens the nodes so the element rows show; any exception from a
            ' missing node is swallowed.
            Dim i As Boolean = tgv_Taxonomy.Nodes.Item(0).Expand
            Dim chk As Boolean = tgv_Taxonomy.Nodes.Item(1).Nodes.Item(0).Expand

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Fills columns 3 to 5 of an element row from the first loaded row whose ElementName equals
    ''' the description, or blanks them with year 0 when there is no data, no table or no match.
    ''' </summary>
    Private Sub FillDataGridHead(ByRef ChildNode As AdvancedDataGridView.TreeGridNode, ByVal NewElementName As String)

        If dt_Location Is Nothing = False Then

            If dt_Location.Tables("Data_NewNotesTagging") Is Nothing = False Then

                Dim rr_temp() As DataRow

                Try
                    ' Quotes are doubled for the Select filter, so a description such as
                    ' Investor's becomes 'Investor''s'.
                    rr_temp = dt_Location.Tables("Data_NewNotesTagging").Select("ElementName='" & NewElementName.Trim.Replace("'", "''") & "' ")


                    If rr_temp.Length > 0 Then

                        ChildNode.Cells.Item(3).Value = ClearTagHtml(rr_temp(0).Item("Data"))
                        ChildNode.Cells.Item(4).Value = rr_temp(0).Item("YYear")
                        ChildNode.Cells.Item(5).Value = ClearTagHtml(rr_temp(0).Item("AccountName"))

                    Else
                        ChildNode.Cells.Item(3).Value = ""
                        ChildNode.Cells.Item(4).Value = 0
                        ChildNode.Cells.Item(5).Value = ""
                    End If
                Catch ex As Exception

                End Try

            Else
                ChildNode.Cells.Item(3).Value = ""
                ChildNode.Cells.Item(4).Value = 0
                ChildNode.Cells.Item(5).Value = ""
            End If
        Else
            ChildNode.Cells.Item(3).Value = ""
            ChildNode.Cells.Item(4).Value = 0
            ChildNode.Cells.Item(5).Value = ""
        End If
    End Sub

    Private Sub tgv_Taxonomy_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tgv_Taxonomy.CellDoubleClick
        ' Only rows with a description are tagged; the root has an empty column 1, so
        ' double-clicking it does nothing.
        If ClearTagHtml(tgv_Taxonomy.CurrentNode.Cells.Item(1).Value).Trim.Length > 0 Then
            Call BTN_TAKECOPIES_newmet_Click()
        End If

    End Sub

    ''' <summary>
    ''' Reselects any earlier bookmark for this row, bookmarks the current Word selection, copies it
    ''' as text, and saves that text for the row.
    ''' </summary>
    Private Sub BTN_TAKECOPIES_newmet_Click()
        Try
            Call Proc_TakeText(tgv_Taxonomy.CurrentNode)
            Dim htm As String = ""
            Dim myBookmark As Word.Bookmark

            ' The bookmark name is "IBL" followed by the row's column 0 value, created over the
            ' current selection, which Proc_TakeText may have just moved.
            myBookmark = WinWordControlDesign1.document.Application.Selection.Bookmarks.Add("IBL" & tgv_Taxonomy.CurrentNode.Cells.Item(0).Value.ToString, WinWordControlDesign1.document.Application.Selection.Range)

            myBookmark.Range.Copy()


            ' The copied range is read back through the clipboard, so the two-second pause and
            ' DoEvents come before Clipboard.GetText.
            System.Threading.Thread.Sleep(2000)
            Application.DoEvents()


            htm = ReplaceEntitiesInHtml(ClearTagHtml(Clipboard.GetText).Trim)
            Me.HTMLEditor1.BodyHtml = htm
            Clipboard.Clear()

            tgv_Taxonomy.CurrentNode.Cells(3).Value = htm
            ' Column 6 and the saved account name both take the document id, an underscore and the
            ' bookmark name; document 12 with bookmark IBLx gives "12_IBLx".
            tgv_Taxonomy.CurrentNode.Cells(6).Value = myDocId & "_" & myBookmark.Name


            Call DatabaseOp(tgv_Taxonomy.CurrentNode, htm, myDocId & "_" & myBookmark.Name)
        Catch ex As Exception
            MessageBox.Show(ex.Message, DBa.MsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Selects every bookmark whose name, prefixed with the document id and lowercased, equals the
    ''' same prefix on "IBL" and the row's column 0, lowercased; each Select replaces the previous one, so only the last match
    ''' remains selected.
    ''' </summary>
    Private Sub Proc_TakeText(ByVal myrow As AdvancedDataGridView.TreeGridNode)

        Try
            Dim str As New ArrayList
            ' Every bookmark is compared; when none matches, the user's selection is left as it is.
            For i As Integer = 1 To WinWordControlDesign1.document.Bookmarks.Count
                ' Document 12 with a bookmark named IBLNote gives "12_iblnote", which matches a
                ' column 0 value of "Note".
                If (myDocId & "_" & ClearTagHtml(WinWordControlDesign1.document.Bookmarks.Item(i).Name).Trim.ToLower) = (myDocId & "_IBL" & ClearTagHtml(myrow.Cells(0).Value).ToString.Trim).ToLower Then

                    str.Add(WinWordControlDesign1.document.Bookmarks.Item(i))

                End If
            Next

            For Each w As Object In str
                w.Select()
            Next
        Catch ex As Exception
            MessageBox.Show("Couldn’t Finding The Matched Description")
        End Try

    End Sub

    ''' <summary>
    ''' Closes the Word document and control before the form disposes; errors during shutdown are
    ''' ignored so closing goes ahead.
    ''' </summary>
    Private Sub Frm_Word_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            Try
                WinWordControlDesign1.document.Close()
            Catch exClose As Exception

            End Try
            WinWordControlDesign1.CloseControl()
            Dispose(True)
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Saves one element row: column 0 gives the element name, column 1 the parent name, and column
    ''' 7 the record Id, which is read before the insert.
    ''' </summary>
    Private Sub DatabaseOp(ByVal myrow As AdvancedDataGridView.TreeGridNode, ByVal data As String, ByVal accname As String)
        Try
            Dim elementname As String = ClearTagHtml(myrow.Cells(0).Value).Trim
            Dim parentelementname As String
            Dim resultid As Integer

            parentelementname = ClearTagHtml(myrow.Cells(1).Value).Trim
            wx = BrasatiaException.BrasatiaException.getNewObject

            BLL = New W23ACBLL.NewNotesTagging_BLL

            BLL.Data_NewNotesTagging.Id = CInt(ClearTagHtml(myrow.Cells(7).Value, ""))
            BLL.Data_NewNotesTagging.AccountName = accname
            BLL.Data_NewNotesTagging.ElementName = elementname
            BLL.Data_NewNotesTagging.ParentElementName = parentelementname
            BLL.Data_NewNotesTagging.Data = data
            BLL.Data_NewNotesTagging.YYear = myYear
            BLL.Data_NewNotesTagging.Flag_S2 = Type_Report

            BLL.AddNewNotesTagging()

            ' A positive id is written back to column 7, so the next save of this row sends that
            ' Id; otherwise nothing changes and no message is shown.
            resultid = BLL.Insert(DBa.Connstr, wx)
            If resultid > 0 Then

                myrow.Cells(7).Value = resultid

                ' The save button handler runs only after a successful insert.
                Call btn_save_Click()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, DBa.MsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the row the same way as DatabaseOp, but reports success or wx.DatabaseError to the
    ''' user and does not call btn_save_Click.
    ''' </summary>
    Private Sub DatabaseOpForCurrentNode(ByVal myrow As AdvancedDataGridView.TreeGridNode, ByVal data As String, ByVal accname As String)
        Try
            Dim elementname As String = ClearTagHtml(myrow.Cells(0).Value).Trim
            Dim parentelementname As String
            Dim resultid As Integer

            parentelementname = ClearTagHtml(myrow.Cells(1).Value).Trim
            wx = BrasatiaException.BrasatiaException.getNewObject


            BLL = New W23ACBLL.NewNotesTagging_BLL

            BLL.Data_NewNotesTagging.Id = CInt(ClearTagHtml(myrow.Cells(7).Value, ""))

            BLL.Data_NewNotesTagging.AccountName = accname
            BLL.Data_NewNotesTagging.ElementName = elementname
            BLL.Data_NewNotesTagging.ParentElementName = parentelementname
            BLL.Data_NewNotesTagging.Data = data
            BLL.Data_NewNotesTagging.YYear = myYear
            BLL.Data_NewNotesTagging.Flag_S2 = Type_Report

            BLL.AddNewNotesTagging()

            resultid = BLL.Insert(DBa.Connstr, wx)
            If resultid > 0 Then
                myrow.Cells(7).Value = resultid
                MessageBox.Show("Success", DBa.MsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(wx.DatabaseError, DBa.MsgCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#End Region


End Class
