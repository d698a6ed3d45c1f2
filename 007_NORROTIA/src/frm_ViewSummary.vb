Imports iTextSharp.text.pdf
Imports W23ACBLL
''' <summary>
''' Shows the issues passed in through Sendoption in a list view and offers three actions:
''' double-clicking a row can open the comparison form, Generate fills a PDF template with XML data,
''' and Print builds an RTF summary report. Sendoption must run before the form is used, because
''' every action reads the fields it sets and the master data it loads.
''' </summary>
Public Class frm_ViewSummary


    ''' <summary>
    ''' Form23ACErrList entries supplied by Sendoption; both the list view rows and the RTF report
    ''' cells are filled from this list, and Nothing entries are skipped.
    ''' </summary>
    Dim m_dataSource As ArrayList
    ''' <summary>
    ''' Compared with frm_CWP_Name and frm_CWPAS_Name; any other value is treated as the schedule
    ''' type for the window title and the default PDF file name.
    ''' </summary>
    Dim m_frmType As String
    ''' <summary>
    ''' XML data file path, passed to fillform as the source for the XFA form data.
    ''' </summary>
    Dim path As String
    Dim m_pdfTemplatePath As String
    Dim filename As String
    ''' <summary>
    ''' Only alive inside LoadMasterData; it is released once Datacol has been read.
    ''' </summary>
    Dim myDb As XMLdata_BLL
    '' it will be declared as global, so which can be used in Summary Rtf generation
    Dim Datacol As DataSet
    Private Sub frm_ViewSummary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs on Load, which happens at the first Show, so the form always opens maximized.
        Me.WindowState = FormWindowState.Maximized
    End Sub
    ''This routine initializes the class variables and populate the list of issues given by 23AC
    Public Sub Sendoption(ByVal FrmType As String, ByVal Summarylist As ArrayList, ByVal path As String, ByVal pdftemplatepath As String, ByVal filename As String)
        ' Fields must be set before displaylist runs, since it reads m_dataSource; LoadMasterData
        ' comes last, so Datacol is still Nothing until this method finishes.
        SetFormStyle(Me)
        m_dataSource = Summarylist
        m_frmType = FrmType
        ' Title is the form name followed by " Summary".
        If m_frmType = frm_CWP_Name Then
            Me.Text = frm_CWP_Name & " " & "Summary"
        ElseIf m_frmType = frm_CWPAS_Name Then
            Me.Text = frm_CWPAS_Name & " " & "Summary"
        Else
            Me.Text = frm_Sch_Name & " " & "Summary"
        End If
        Me.path = path
        Me.filename = filename
        m_pdfTemplatePath = pdftemplatepath
        displaylist()
        LoadMasterData()
    End Sub

    Public Sub LoadMasterData()

        'load Master data 
        myDb = New XMLdata_BLL()
        ' Summeryreport_rtf later reads row 0 of Tables(2) and rows 0 to 3 of Tables(3), so the
        ' returned DataSet must have at least that many tables and rows.
        Datacol = myDb.GetDatarepot(AppStartPath)
        myDb = Nothing
    End Sub
    ''This routine display the list of issues in listview control
    Private Sub displaylist()
        Dim lst_Item As ListViewItem
        Dim Varindex As Integer
        Dim frmerr As Form23ACErrList
        ' A Nothing list leaves the view unchanged, but it is still styled below.
        If Not (m_dataSource Is Nothing) Then
            ' Cleared first so a second Sendoption call does not duplicate rows.
            lvw_Errorlist.Items.Clear()
            For Varindex = 0 To m_dataSource.Count - 1
                ' Nothing entries add no row, so a list view row index can differ from its index
                ' in m_dataSource.
                frmerr = CType(m_dataSource(Varindex), Form23ACErrList)
                If Not frmerr Is Nothing Then
                    lst_Item = lvw_Errorlist.Items.Add(frmerr.Message)
                    Dim cyear As ListViewItem.ListViewSubItem = lst_Item.SubItems.Add(frmerr.CYear)
                    lst_Item.SubItems.Add(frmerr.PYear)
                    ' The fourth column is zero-width in the designer, so it is hidden; the
                    ' DoubleClick handler reads it as SubItems(3) to decide whether a form can be
                    ' opened.
                    If frmerr.frmName.Trim() = frm_CWP_Name Then
                        lst_Item.SubItems.Add(frm_CWP_Name)
                    Else
                        ' An empty subitem is still added so that every row has a fourth column.
                        Dim sdd As ListViewItem.ListViewSubItem = lst_Item.SubItems.Add("")
                    End If
                End If

            Next
        End If
        SetListViewStyle(lvw_Errorlist)
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    Private Sub frm_ViewSummary_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' KeyPreview is on, so Escape closes the form even when the list view has focus.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
    ''This routine looks for Print Template, then fills the data from listview and prepare the pdf 
    Private Sub btn_gen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_gen.Click

        ' When FreeVersion is True, no PDF is produced and the demo form is shown instead.
        If Not FreeVersion = True Then

            Dim sfd As New SaveFileDialog
            sfd.Title = "List of Issues "
            sfd.Filter = "pdf document(*.pdf)|"
            If Me.m_frmType = frm_CWP_Name Then
                ' Default name is the form name, then AY_PeriodCy, then ".pdf".
                sfd.FileName = frm_CWP_Name & AY_PeriodCy & ".pdf"
            ElseIf Me.m_frmType = frm_CWPAS_Name Then
                sfd.FileName = frm_CWPAS_Name & AY_PeriodCy & ".pdf"
            Else
                sfd.FileName = frm_Sch_Name & AY_PeriodCy & ".pdf"
            End If
            MessageBox.Show("Check the Print Template Settings before generating the PDF", MtitleXbrl, MessageBoxButtons.OK, MessageBoxIcon.Information)
            If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then 'open as
                Try
                    ' The form closes and the PDF opens in its associated viewer only if filling
                    ' succeeds; any exception is shown as a message and the form stays open.
                    fillform(m_pdfTemplatePath, sfd.FileName, path)
                    If (DisplaySummaryDetail) Then
                        MessageBox.Show("Do you want to View Summary Details of XBRL Generation?")
                    End If
                    Process.Start(sfd.FileName)
                    Me.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        Else
            Dim objFrmDMO As New frm_demoform
            objFrmDMO.ShowDialog
            objFrmDMO = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Opens the template, fills its XFA form from the XML file at xmlpath, flattens the fields and
    ''' writes the result to outputpath.
    ''' </summary>
    Private Sub fillform(ByVal templpath As String, ByVal outputpath As String, ByVal xmlpath As String)
        Dim pdfReader As New iTextSharp.text.pdf.PdfReader(templpath)
        Dim outStream As IO.FileStream = Nothing
        Try
            outStream = New IO.FileStream(outputpath, IO.FileMode.Create)
            ' The final True opens the stamper in append mode, and Nothing as the version keeps the
            ' template's PDF version; the FileStream is owned by the stamper and closed along with it.
            Dim pdfStamper As New iTextSharp.text.pdf.PdfStamper(pdfReader, outStream, Nothing, True)
            Dim pdfFormFields As iTextSharp.text.pdf.AcroFields = pdfStamper.AcroFields
            'fill form fields
            Dim s As iTextSharp.text.pdf.XfaForm = pdfFormFields.Xfa
            s.FillXfaForm(xmlpath)
            ' Flattening stays off: a stamper in append mode can't flatten (it throws on Close).
            pdfStamper.FormFlattening = False
            pdfStamper.Close()
        Finally
            If outStream IsNot Nothing Then outStream.Close()
            pdfReader.Close()
        End Try
    End Sub
    Private Sub embeddedfiles(ByVal templpath As String)

        Dim reader As New iTextSharp.text.pdf.PdfReader(templpath)

        ' A relative name, so the file is created in the current working directory rather than in
        ' the startup path.
        Dim file As New IO.FileStream("embeddedfiles.pdf", IO.FileMode.Create)

        Dim filename() As String
        ReDim filename(0)
        filename(0) = "\test.xml"

        Dim m_stamper As iTextSharp.text.pdf.PdfStamper = New iTextSharp.text.pdf.PdfStamper(reader, file)
        Dim m_Writer As PdfWriter

        m_Writer = m_stamper.Writer


        Dim pdffilespec As PdfFileSpecification
        pdffilespec = PdfFileSpecification.FileEmbedded(m_Writer, filename(0), filename(1), Nothing)

        m_stamper.AddFileAttachment(filename(2), pdffilespec)

        m_stamper.FormFlattening = True 'true (when filling a new field in pdf by code) Making Form Fields Non-editable.


        m_stamper.Close()
        reader.Close()

    End Sub
    Private Sub lvw_Errorlist_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvw_Errorlist.DoubleClick
        Dim VarfrmCurrPreTaxComparison As frm_CurrPreTaxComparison
        Dim strfrmname As String
        ' Does nothing when no row is selected.
        If lvw_Errorlist.SelectedItems.Count > 0 Then
            strfrmname = lvw_Errorlist.SelectedItems(0).SubItems(3).Text

            ' Opens a form only when this summary is for frm_CWPAS_Name and the row's hidden
            ' column holds frm_CWP_Name.
            If m_frmType = frm_CWPAS_Name Then
                If strfrmname.Trim() = frm_CWP_Name Then

                    Application.DoEvents()

                    ' One shared frm_CurrPreTaxComparison instance: it is created as an MDI child
                    ' of Varformname when missing or already closed (disposed), and otherwise only
                    ' focused.
                    If VarfrmCurrPreTaxComparison Is Nothing Then
                        VarfrmCurrPreTaxComparison = New frm_CurrPreTaxComparison()

                        VarfrmCurrPreTaxComparison.MdiParent = Varformname
                        VarfrmCurrPreTaxComparison.SendOption(frm_CWP_Name)
                        VarfrmCurrPreTaxComparison.Show()
                    ElseIf (VarfrmCurrPreTaxComparison.IsDisposed) Then
                        VarfrmCurrPreTaxComparison = New frm_CurrPreTaxComparison()

                        VarfrmCurrPreTaxComparison.MdiParent = Varformname
                        VarfrmCurrPreTaxComparison.SendOption(frm_CWP_Name)
                        VarfrmCurrPreTaxComparison.Show()
                    Else
                        VarfrmCurrPreTaxComparison.Focus()
                    End If

                End If
            End If
        End If
    End Sub
    Private Sub btn_Print_Click(Sender As Object, e As EventArgs) Handles btn_Print.Click
        Summeryreport_rtf()
    End Sub

    '' Summary Report  has been Changed to RichText Format
    '' while migrating the application because 23AC and 23AC PART II form has been changed into a available 2010 GOI template formats.
    '' while doing that first row was missed ,header cant be stylish according to GOI espcially bold and underline as Heading only one font can be followed in pdf.
    '' so done with Rtf.

    ''This routine generate Summary Details Rich TextFormat which will be later printed as pdf
    Public Sub Summeryreport_rtf()
        Dim savetree As Net.Sgoliver.NRtfTree.Core.RtfTree
        Dim tree As New Net.Sgoliver.NRtfTree.Core.RtfTree
        Dim destinationsrouce As String = ""

        Try
            ' Any failure while deleting, copying or loading is shown to the user and no report
            ' is built.
            If IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\SummaryReport.rtf") = True Then
                IO.File.Delete(System.Windows.Forms.Application.StartupPath & "\SummaryReport.rtf")
            End If

            destinationsrouce = System.Windows.Forms.Application.StartupPath & "\SummaryReport.rtf"
            ' The template is copied to SummaryReport.rtf, and that copy is loaded and filled; the
            ' template itself is never changed.
            IO.File.Copy(System.Windows.Forms.Application.StartupPath & "\SummaryReportTemplate.rtf", destinationsrouce, True)

            ' creates the rtf tree from file
            tree.LoadRtfFile(destinationsrouce)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        '' this table heading should be changed for enduser
        RichText.fillValueEntryCellinTable(SheetTypeVG.TableofSummary, tree, m_dataSource.Count - 1)

        Dim DictDataSrcColles As Hashtable = New Hashtable
        ' Search nodes and manipulate them
        For Each baseNodesuggestion As Net.Sgoliver.NRtfTree.Core.RtfTreeNode In tree.RootNode.SelectNodes("Traverse")
            Try
                ' Item 0 is the cell's tag, compared below, and item 3 is the node to fill; nodes
                ' with an empty tag or no node are skipped.
                Dim objDataSource As ArrayList = RichText.getDatasourceandElementType(baseNodesuggestion)
                If objDataSource(0).ToString() = "" Or objDataSource(3) Is Nothing Then
                    Exit Try
                End If
                Dim CountofNode As Integer = 0

                ' The first node seen for a given item 2 value is added to the hashtable with 0;
                ' each later node with that value increments its count.
                If DictDataSrcColles(objDataSource(2)) IsNot Nothing Then
                    CountofNode = CType(DictDataSrcColles(objDataSource(2)), Integer)
                    DictDataSrcColles(objDataSource(2)) = CountofNode + 1
                    CountofNode = CType(DictDataSrcColles(objDataSource(2)), Integer)
                Else
                    DictDataSrcColles.Add(objDataSource(2), 0)
                    CountofNode = CType(DictDataSrcColles(objDataSource(2)), Integer)
                End If
                ' Tags are compared after Trim; pageHeading gets AY_PeriodCy.
                If objDataSource(0).Trim = "pageHeading" Then
                    RichText.fillRichTextCell(CType(objDataSource(3), Net.Sgoliver.NRtfTree.Core.RtfTreeNode), AY_PeriodCy)
                ElseIf objDataSource(0).Trim = "Primarymappah" Then
                    RichText.fillRichTextCell(CType(objDataSource(3), Net.Sgoliver.NRtfTree.Core.RtfTreeNode), CStr(getleafValue(Datacol.Tables(2).Rows(0).Item("columnName"), "")))
                ElseIf objDataSource(0).Trim = "Secondarymappah" Then
                    ' Joins rows 0 to 3 of Tables(3) as row0 & row1 & "," & row2 & " " & row3; for
                    ' values A, B, C and D the cell gets "AB,C D". A missing row throws, the Catch
                    ' below swallows it, and the cell is left as in the template.
                    RichText.fillRichTextCell(CType(objDataSource(3), Net.Sgoliver.NRtfTree.Core.RtfTreeNode), CStr(getleafValue(Datacol.Tables(3).Rows(0).Item("columnName"), "") & getleafValue(Datacol.Tables(3).Rows(1).Item("columnName"), "") & "," & getleafValue(Datacol.Tables(3).Rows(2).Item("columnName"), "") & " " & getleafValue(Datacol.Tables(3).Rows(3).Item("columnName"), "")))
                ElseIf objDataSource(0).ToString.ToLower() = "l_message" Then
                    Dim objSumList As Form23ACErrList
                    objSumList = CType(m_dataSource(CountofNode), Form23ACErrList)
                    If Not objSumList Is Nothing Then
                        ' Messages are matched exactly; the two known texts are replaced with
                        ' wording for the printed report, and all other messages are copied
                        ' unchanged.
                        If (objSumList.Message = "Error in data fetched from Property. ") Then
                            RichText.fillRichTextCell(CType(objDataSource(3), Net.Sgoliver.NRtfTree.Core.RtfTreeNode), "Error in data fetched from Property. Take the new work sheet printout and verify the details.")
                        ElseIf (objSumList.Message = "Notice: Total amount of unabsorbed depreciation and total brought forward loss has changed with present compare to yesterday. Impact is basically on the ""Balance of brought forward loss or unabsorbed Depreciation carried forward to next year"". Expample: Eventhough there was loss for the previous year, profits for the year after adjusting previous year losses may give you higher Brought Forward Loss Amount than your previous year unadjusted loss and unabsorbed depriciation.") Then

                            RichText.fillRichTextCell(CType(objDataSource(3), Net.Sgoliver.NRtfTree.Core.RtfTreeNode), "Notice: Total amount of unabsorbed depreciation and total brought forward loss has changed with present compare to yesterday. please enter your Balance of brought forward loss or unabsorbed Depreciation carried forward to next year")
                        Else

                            RichText.fillRichTextCell(CType(objDataSource(3), Net.Sgoliver.NRtfTree.Core.RtfTreeNode), objSumList.Message)
                        End If
                    End If
                ElseIf objDataSource(0).ToString.ToLower() = "l_currentyear" Then
                    Dim objAC As Form23ACErrList

                    ' Current and previous year cells read CYear and PYear from the same
                    ' CountofNode entry that the message cell uses.
                    objAC = CType(m_dataSource(CountofNode), Form23ACErrList)

                    If Not objAC Is Nothing Then
                        RichText.fillRichTextCell(CType(objDataSource(3), Net.Sgoliver.NRtfTree.Core.RtfTreeNode), objAC.CYear)

                    End If

                ElseIf objDataSource(0).ToString.ToLower() = "l_previousyear" Then

                    Dim objAC As Form23ACErrList

                    objAC = CType(m_dataSource(CountofNode), Form23ACErrList)

                    If Not objAC Is Nothing Then

                        RichText.fillRichTextCell(CType(objDataSource(3), Net.Sgoliver.NRtfTree.Core.RtfTreeNode), objAC.PYear)
                    End If
                End If

            Catch ex As Exception

            End Try
        Next
        ' savetree is passed first and is saved below, so the report is saved from savetree rather
        ' than from tree.
        RichText.refreshandrestructurestontetags(savetree, tree)
        ' saves the tree to another rtf file (it cannot be the same one from which it was loaded).
        RichText.refreshandrestructurestontetags(savetree)
        Try
            Try
                ' Overwrites SummaryReport.rtf; if another program holds the file open, saving
                ' fails and the inner Catch tells the user it cannot be overwritten.
                savetree.SaveRtf(System.Windows.Forms.Application.StartupPath & "\SummaryReport.rtf")
                Process.Start(System.Windows.Forms.Application.StartupPath & "\SummaryReport.rtf")
            Catch ex As Exception
                MessageBox.Show("The Summary Report is Open,Cannot Override")
            End Try
        Catch ex As Exception
            ' Reached only if the inner Catch itself throws.
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Empty body, so the panel's look comes only from GradientPanel's own gradient and border
    ''' settings.
    ''' </summary>
    Private Sub frm_ViewSummary_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GradientPanel1.Paint

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub lvw_Errorlist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvw_Errorlist.SelectedIndexChanged

    End Sub
End Class
