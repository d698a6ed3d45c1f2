Imports Microsoft.Office.Interop.Excel
Imports DSOFramer

''' <summary>
''' Form that shows a register in the embedded Excel control and keeps it in step with the database.
''' It fills sheet rows from the loaded records, reads edited rows back for saving, and removes
''' selected rows from both the database and the sheet.
''' </summary>
Public Class RegisterKmp_Ex
    Private frm As frm_wait
    ''' <summary>
    ''' Full path of the template workbook. It is set by sendoption and opened by OpenDocument.
    ''' </summary>
    Private filename As String
    ''' <summary>
    ''' Register records for the selected directory, loaded by LoadFormData. MappingFromDbToexcel
    ''' writes these rows into the sheet.
    ''' </summary>
    Private m_oData As DataSet
    ''' <summary>
    ''' Last sheet row that holds data, set by FixTheError. Rows start at 6, so 5 means no rows. For
    ''' example, names in rows 6 to 8 give 8, and MappingFromExcelToDb then reads rows 6 through 8.
    ''' </summary>
    Private FromDocument As Int32
    ''' <summary>
    ''' Directory list loaded by LoadMasterData. It feeds the combo items and the directory name
    ''' lookups.
    ''' </summary>
    Private m_oDataKmpmony As DataSet
    Private RegCode As Int32
    ''' <summary>
    ''' Business object created fresh for each load, save or delete and set to Nothing afterwards.
    ''' Save and delete code must create it before use.
    ''' </summary>
    Private MyDocumnetmanger As W23ACBLL.Rgister_BLL
    ''' <summary>
    ''' Shared workbook and sheet references. Each operation gets them again from ActiveDocument,
    ''' and some release them when done.
    ''' </summary>
    Private oWorkBook As Excel.Workbook
    Private oSheet As Excel.Worksheet
    ''' <summary>
    ''' Error holder passed to Insert and DeleteRecEx. On a failed save its DatabaseError is shown.
    ''' </summary>
    Private Exepio As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Filled by btn_delete_Click. Annualreport_regist holds the stored ids to delete from the
    ''' database. Annualreport_Index_register holds the sheet row numbers to remove.
    ''' </summary>
    Private Annualreport_regist As ArrayList
    Private Annualreport_Index_register As ArrayList
    Private Annualreport_Index_registerTheSame As ArrayList
    ''' <summary>
    ''' Directory id taken from the selected combo item's ItemData. It is the key LoadFormData
    ''' passes to GetData_Form_main.
    ''' </summary>
    Private RegisterName As Int32
    ''' <summary>
    ''' Directory name passed in through sendoption. FillCombobox uses it to preselect an item.
    ''' </summary>
    Private strNameOfDirectrType As String

    ''' <summary>
    ''' Must be called before the form loads, because RegisterKmp_Ex_Load opens the template path
    ''' set here.
    ''' </summary>
    Public Sub sendoption(ByVal dirName As String)
        CenterForm(Me)
        strNameOfDirectrType = dirName
        ' Template workbook under the application's startup folder, opened by OpenDocument.
        filename = System.Windows.Forms.Application.StartupPath & "\XBRLTemplate\kmp1.xls"
    End Sub

    ''' <summary>
    ''' Rebuilds the combo from the directory table. Items and ItemData are kept as parallel lists,
    ''' so an item's index also finds its directory id.
    ''' </summary>
    Private Sub FillCombobox()
        cmb_NameOfDir.Items.Clear()
        cmb_NameOfDir.ItemData.Clear()
        Dim myRow As DataRow
        If m_oDataKmpmony Is Nothing = False Then
            If m_oDataKmpmony.Tables(KmpKeys.DirectoryTable) Is Nothing = False Then
                For Each myRow In m_oDataKmpmony.Tables(KmpKeys.DirectoryTable).Rows
                    ' Display text joins the three name parts, with missing parts replaced by
                    ' KmpKeys.TextDefault, and is converted to proper case.
                    Dim fldCode As Integer = cmb_NameOfDir.Items.Add(StrConv(JoinName(CStr(NullToDefault(myRow.Item(KmpKeys.DirNamePart1), KmpKeys.TextDefault)), CStr(NullToDefault(myRow.Item(KmpKeys.DirNamePart2), KmpKeys.TextDefault)), CStr(NullToDefault(myRow.Item(KmpKeys.DirNamePart3), KmpKeys.TextDefault))), vbProperCase))
                    cmb_NameOfDir.ItemData.Add(NullToDefault(myRow.Item(KmpKeys.IdField), KmpKeys.NumberDefault))
                Next
            End If
        End If
        ' A single directory is chosen automatically. Otherwise a non-blank name from sendoption
        ' selects the matching item, and a blank name selects the first. A Nothing name leaves no
        ' item selected. A selection raises SelectedIndexChanged, which loads that directory's
        ' data.
        If cmb_NameOfDir.Items.Count = 1 Then
            cmb_NameOfDir.SelectedIndex = 0
        Else
            If strNameOfDirectrType Is Nothing = False Then
                If strNameOfDirectrType.Trim.Length > 0 Then
                    cmb_NameOfDir.Text = strNameOfDirectrType
                ElseIf cmb_NameOfDir.Items.Count > 0 Then
                    cmb_NameOfDir.SelectedIndex = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through the BackgroundWorker's Invoke. Order matters: directories are
    ''' loaded before the combo is filled, and form data is loaded before it is written to the
    ''' sheet.
    ''' </summary>
    Private Sub LoadAllData()
        frm = New frm_wait()
        frm.Show()
        ' Lets the wait form paint before the blocking database calls start.
        System.Windows.Forms.Application.DoEvents()
        Try
            Call LoadMasterData()
            Call FillCombobox()
            Call LoadFormData()
            Call MappingFromDbToexcel()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        frm.Close()
        System.Windows.Forms.Application.DoEvents()
        frm.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Replaces m_oDataKmpmony with the directory table for CompanyFileNo. The business object is
    ''' released straight after the call.
    ''' </summary>
    Public Sub LoadMasterData()
        MyDocumnetmanger = New W23ACBLL.Rgister_BLL
        m_oDataKmpmony = MyDocumnetmanger.GetData_Form_reg(CompanyFileNo)
        MyDocumnetmanger = Nothing
    End Sub

    ''' <summary>
    ''' Loads the records for the current RegisterName and CompanyFileNo into m_oData, then shows
    ''' the matching directory name in the combo.
    ''' </summary>
    Public Sub LoadFormData()
        MyDocumnetmanger = New W23ACBLL.Rgister_BLL
        m_oData = MyDocumnetmanger.GetData_Form_main(RegisterName, CompanyFileNo)
        MyDocumnetmanger = Nothing
        Call ShowDirectoryName(RegisterName)
    End Sub

    ''' <summary>
    ''' Finds the first register row matching regId and shows its directory's name in the combo.
    ''' Nothing changes if the data, the table or a matching row is missing.
    ''' </summary>
    Private Sub ShowDirectoryName(ByVal regId As Integer)
        If m_oData Is Nothing = False Then
            If m_oData.Tables("الـسـجـل") Is Nothing = False Then
                ' The filter is KmpKeys.RegisterFilter followed by the id. For example, id 12
                ' becomes that prefix with "12" appended.
                Dim foundRows() As DataRow = m_oData.Tables("الـسـجـل").Select(KmpKeys.RegisterFilter & regId)
                If foundRows.Length > 0 Then
                    cmb_NameOfDir.Text = GetDirectoryName(CInt(NullToDefault(foundRows(0).Item(KmpKeys.DirectoryIdField), KmpKeys.NumberDefault)))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the joined three-part name for dirId, or "" when no directory row matches. Unlike
    ''' the combo items, the name is not converted to proper case.
    ''' </summary>
    Private Function GetDirectoryName(ByVal dirId As Integer) As String
        Dim dirName As String = ""
        If m_oDataKmpmony Is Nothing = False Then
            If m_oDataKmpmony.Tables(KmpKeys.DirectoryTable) Is Nothing = False Then
                Dim foundRows() As DataRow = m_oDataKmpmony.Tables(KmpKeys.DirectoryTable).Select(KmpKeys.DirectoryFilter & dirId)
                If foundRows.Length > 0 Then
                    dirName = JoinName(CStr(NullToDefault(foundRows(0).Item(KmpKeys.DirNamePart1), KmpKeys.TextDefault)), CStr(NullToDefault(foundRows(0).Item(KmpKeys.DirNamePart2), KmpKeys.TextDefault)), CStr(NullToDefault(foundRows(0).Item(KmpKeys.DirNamePart3), KmpKeys.TextDefault)))
                End If
            End If
        End If
        Return dirName
    End Function

    ''' <summary>
    ''' Reloads the directories and the selected directory's records, then writes them into the
    ''' sheet.
    ''' </summary>
    Private Sub cmb_NameOfDir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_NameOfDir.SelectedIndexChanged
        RegisterName = CInt(cmb_NameOfDir.ItemData(cmb_NameOfDir.SelectedIndex))
        ' A null id reads as KmpKeys.NumberDefault. Only ids above zero trigger a reload.
        If RegisterName > 0 Then
            Call LoadMasterData()
            Call LoadFormData()
            Call MappingFromDbToexcel()
        End If
    End Sub

    ''' <summary>
    ''' DoWork runs on a worker thread, so InvokeRequired is true. Invoke then runs LoadAllData on
    ''' the UI thread, which owns the ActiveX control and the combo, and blocks the worker until it
    ''' finishes.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Me.InvokeRequired Then
                Dim invokeResult As Object = Me.Invoke(New LoadDataCallback(AddressOf LoadAllData))
                Exit Sub
            End If
            ' Reached only when DoWork runs on the UI thread. LoadAllData is then queued instead
            ' of run inline.
            Dim asyncResult As IAsyncResult = Me.BeginInvoke(New LoadDataCallback(AddressOf LoadAllData))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The template is opened synchronously before the worker starts, so ActiveDocument exists when
    ''' LoadAllData writes data into it.
    ''' </summary>
    Private Sub RegisterKmp_Ex_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        FromDocument = 0
        ' FromDocument is reset to 0 first and only becomes a row number once FixTheError runs
        ' during a save.
        Call StartOled()
        Me.BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub StartOled()
        Call InitializeEmsGird()
        Call OpenDocument()
    End Sub

    ''' <summary>
    ''' Opens the template in the Excel control, hides its menus, title bar and toolbars, and turns
    ''' off its own file commands. Each group of steps has its own Try, so a failure in one group
    ''' does not stop the later ones. An open failure is discarded, leaving the control empty.
    ''' </summary>
    Public Sub OpenDocument()
        With AxFramerControl2Kmpmoneyfin
            Try
                .Open(filename)
            Catch ex As Exception

            End Try

            ' Focus plus DoEvents gives the control time to activate the document before its
            ' properties are changed.
            Me.AxFramerControl2Kmpmoneyfin.Select()
            System.Windows.Forms.Application.DoEvents()
            Try
                .MenuAccelerators = False
                .Titlebar = False
                .Toolbars = False
                .Menubar = False

                '... Don't allow saving, closing, properties or printing.
                .EnableFileCommand(dsoFileCommandType.dsoFileSave) = False
                .EnableFileCommand(dsoFileCommandType.dsoFileSaveAs) = False
                .EnableFileCommand(dsoFileCommandType.dsoFileClose) = False
                .EnableFileCommand(dsoFileCommandType.dsoFileProperties) = False
                .EnableFileCommand(dsoFileCommandType.dsoFilePrint) = False

                Me.AxFramerControl2Kmpmoneyfin.Select()
                System.Windows.Forms.Application.DoEvents()
            Catch ex As Exception

            End Try


            Try
                ' Hides the sheet tabs, the formula bar and formula display in the hosting Excel
                ' window, leaving the user only the cells of the active sheet.
                oWorkBook = .ActiveDocument
                oWorkBook.Application.ActiveWindow.DisplayWorkbookTabs = False
                oWorkBook.Application.DisplayFormulaBar = False
                oWorkBook.Application.ActiveWindow.DisplayFormulas = False

                ' Releases the workbook wrapper taken here. Later operations get it again from
                ' ActiveDocument.
                Dim i As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(oWorkBook)
            Catch ex As Exception

            End Try
        End With
    End Sub

    ''' <summary>
    ''' Makes tbDoc1 the visible page hosting the Excel control and sets the control to embedded
    ''' activation with events off. StartOled runs this before OpenDocument.
    ''' </summary>
    Private Sub InitializeEmsGird()

        Try
            Dim docPage As TabPage = tbDoc1
            docPage.Text = "الـسـجـل"
            ' InitializeComponent puts no pages in tbcDocsCont, so this adds tbDoc1 as its page
            ' here.
            tbcDocsCont.Controls.Add(docPage)
            tbcDocsCont.SelectedTab = docPage

            With AxFramerControl2Kmpmoneyfin
                .Menubar = False
                .Titlebar = False
                .EventsEnabled = False
                .ActivationPolicy = dsoActivationPolicy.dsoEmbedded
                .Select()
            End With
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Save flow: take the active sheet, validate the rows with FixTheError, copy the valid rows
    ''' into the business object, insert them, then reload and redraw the sheet. The wait form is
    ''' shown only while saving.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Try
            ' FixTheError and MappingFromExcelToDb both read oSheet, so it must be set before they
            ' run. If it cannot be taken, the error is shown and nothing is saved.
            oWorkBook = AxFramerControl2Kmpmoneyfin.ActiveDocument
            oSheet = oWorkBook.ActiveSheet
        Catch ex As Exception
            Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show(ex.Message, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' FixTheError also sets FromDocument, which bounds the rows that MappingFromExcelToDb
        ' reads.
        If FixTheError() Then
            frm = New frm_wait()
            frm.Show()
            System.Windows.Forms.Application.DoEvents()
            Exepio = BrasatiaException.BrasatiaException.getNewObject

            MyDocumnetmanger = New W23ACBLL.Rgister_BLL
            ' Adds one record per sheet row to the business object before Insert sends them. The
            ' COM references are released only after these reads are finished.
            Try
                Call MappingFromExcelToDb()
            Catch ex As Exception
                frm.Close()
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.MessageBox.Show(ex.Message, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                MyDocumnetmanger = Nothing
                frm.Dispose()
                Exit Sub
            End Try

            Runtime.InteropServices.Marshal.ReleaseComObject(oWorkBook)
            Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
            oWorkBook = Nothing
            oSheet = Nothing

            ' A result above zero counts as success. The sheet is then redrawn from freshly loaded
            ' data. Otherwise the database error text from Exepio is shown.
            If MyDocumnetmanger.Insert(CompanyFileNo, Exepio) > 0 Then
                Call LoadMasterData()
                Call LoadFormData()
                Call MappingFromDbToexcel()
                frm.Close()
                System.Windows.Forms.Application.DoEvents()
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show(KmpMessages.SaveDone, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                frm.Close()
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.MessageBox.Show(Exepio.DatabaseError, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        ' Runs after both outcomes and after a failed validation, so the business object is always
        ' released here.
        MyDocumnetmanger = Nothing
        frm.Dispose()
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Copies rows 6 through FromDocument into Data_From_register, one row at a time, calling
    ''' AddFrom_Reg after each. A row that throws stops the copy and the error is passed on to the
    ''' caller.
    ''' </summary>
    Private Sub MappingFromExcelToDb()
        Dim i As Int32
        Try
            For i = 6 To FromDocument
                Try
                    ' The hidden id column, written by MappingFromDbToexcel, carries each stored
                    ' record's id. Rows typed in by the user read as KmpKeys.NumberDefault.
                    MyDocumnetmanger.Data_From_register.Id = NullToDefault(oSheet.Range(KmpCells.Id & i).Value, KmpKeys.NumberDefault)
                    ' Every row is tagged with the directory selected in the combo, so a selection
                    ' must exist when saving.
                    MyDocumnetmanger.Data_From_register.dirId = Me.cmb_NameOfDir.ItemData(cmb_NameOfDir.SelectedIndex)
                    MyDocumnetmanger.Data_From_register.NameComapny = NullToDefault(oSheet.Range(KmpCells.CompanyName & i).Value, KmpKeys.TextDefault)
                    MyDocumnetmanger.Data_From_register.NumSecurity = NullToDefault(oSheet.Range(KmpCells.SecurityCount & i).Value, KmpKeys.NumberDefault)
                    MyDocumnetmanger.Data_From_register.DesSecurity = NullToDefault(oSheet.Range(KmpCells.SecurityDesc & i).Value, KmpKeys.TextDefault)
                    MyDocumnetmanger.Data_From_register.NominalValue = NullToDefault(oSheet.Range(KmpCells.NominalValue & i).Value, KmpKeys.NumberDefault)
                    ' A non-blank date cell is parsed with CDate and stored as the number from
                    ' DateToNumber. A blank cell is stored as 0, which MappingFromDbToexcel later
                    ' shows as an empty cell.
                    If NullToDefault(oWorkBook.ActiveSheet.Range(KmpCells.AcquisitionDate & i).Value, KmpKeys.TextDefault).Trim.Length > 0 Then
                        MyDocumnetmanger.Data_From_register.DateAcusaction = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(CDate(NullToDefault(oSheet.Range(KmpCells.AcquisitionDate & i).Value, KmpKeys.TextDefault))))
                    Else
                        MyDocumnetmanger.Data_From_register.DateAcusaction = 0
                    End If
                    MyDocumnetmanger.Data_From_register.PricePaid = NullToDefault(oSheet.Range(KmpCells.PricePaid & i).Value, KmpKeys.NumberDefault)
                    MyDocumnetmanger.Data_From_register.OtherConsi = NullToDefault(oSheet.Range(KmpCells.OtherConsideration & i).Value, KmpKeys.NumberDefault)
                    If NullToDefault(oWorkBook.ActiveSheet.Range(KmpCells.DisposalDate & i).Value, KmpKeys.TextDefault).Trim.Length > 0 Then
                        MyDocumnetmanger.Data_From_register.Datedisposal = Convert.ToInt64(WebControlCS.UtilHelper.DateToNumber(CDate(NullToDefault(oSheet.Range(KmpCells.DisposalDate & i).Value, KmpKeys.TextDefault))))
                    Else
                        MyDocumnetmanger.Data_From_register.Datedisposal = 0
                    End If

                    MyDocumnetmanger.Data_From_register.PriceRecived = NullToDefault(oSheet.Range(KmpCells.PriceReceived & i).Value, KmpKeys.NumberDefault)
                    MyDocumnetmanger.Data_From_register.OtherConsiRec = NullToDefault(oSheet.Range(KmpCells.OtherConsiderationReceived & i).Value, KmpKeys.NumberDefault)
                    MyDocumnetmanger.Data_From_register.camlatveBal = NullToDefault(oSheet.Range(KmpCells.CumulativeBalance & i).Value, KmpKeys.NumberDefault)
                    MyDocumnetmanger.Data_From_register.Modeof = NullToDefault(oSheet.Range(KmpCells.AcquisitionMode & i).Value, KmpKeys.TextDefault)
                    MyDocumnetmanger.Data_From_register.ModeofHolding = NullToDefault(oSheet.Range(KmpCells.HoldingMode & i).Value, KmpKeys.TextDefault)
                    MyDocumnetmanger.Data_From_register.Securityplag = NullToDefault(oSheet.Range(KmpCells.SecurityPledge & i).Value, KmpKeys.TextDefault)

                    ' Adds the filled record to the batch sent by Insert.
                    MyDocumnetmanger.AddFrom_Reg()

                Catch ex As Exception
                    Throw
                End Try


            Next
        Catch ex As Exception
            Throw
        End Try


    End Sub

    ''' <summary>
    ''' Writes every row of m_oData into the sheet from row 6 down, numbering them from 1 in the
    ''' serial column and writing the record id last. Dates stored as numbers are turned back into
    ''' formatted text.
    ''' </summary>
    Private Sub MappingFromDbToexcel()
        Dim i As Int32
        Try
            oWorkBook = AxFramerControl2Kmpmoneyfin.ActiveDocument
            oSheet = oWorkBook.ActiveSheet
        Catch ex As Exception
            Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show(ex.Message, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Row 6 is the first data row, so the serial is i - 5. For example, the third record goes
        ' to row 8 with serial 3.
        i = 6
        If m_oData Is Nothing = False Then
            If m_oData.Tables("الـسـجـل") Is Nothing = False Then
                oWorkBook = AxFramerControl2Kmpmoneyfin.ActiveDocument
                oSheet = oWorkBook.ActiveSheet
                Dim ltrItemXbrl As System.Data.DataRow
                For Each ltrItemXbrl In m_oData.Tables("الـسـجـل").Rows
                    ' Each row has its own Try, so a bad field leaves that row partly written and
                    ' the loop still moves on to the next row.
                    Try
                        oSheet.Range(KmpCells.Serial & i).Value = i - 5
                        oSheet.Range(KmpCells.CompanyName & i).Value = NullToDefault(ltrItemXbrl.Item(KmpKeys.CompanyName), KmpKeys.TextDefault)
                        oSheet.Range(KmpCells.SecurityCount & i).Value = NullToDefault(ltrItemXbrl.Item(KmpKeys.SecurityCount), KmpKeys.NumberDefault)
                        oSheet.Range(KmpCells.SecurityDesc & i).Value = NullToDefault(ltrItemXbrl.Item(KmpKeys.SecurityDesc), KmpKeys.TextDefault)
                        oSheet.Range(KmpCells.NominalValue & i).Value = NullToDefault(ltrItemXbrl.Item(KmpKeys.NominalValue), KmpKeys.NumberDefault)
                        ' Only stored values greater than zero are converted with NumberToDate,
                        ' formatted with KmpKeys.DateFormat and prefixed with KmpKeys.DatePrefix.
                        ' Any other value clears the cell.
                        If NullToDefault(ltrItemXbrl.Item(KmpKeys.AcquisitionDate), KmpKeys.TextDefault) > 0 Then
                            Dim DateSaid As Decimal
                            DateSaid = CDec(NullToDefault(ltrItemXbrl.Item(KmpKeys.AcquisitionDate), KmpKeys.TextDefault))
                            oSheet.Range(KmpCells.AcquisitionDate & i).Value = KmpKeys.DatePrefix & WebControlCS.UtilHelper.NumberToDate(DateSaid).Date.ToString(KmpKeys.DateFormat)
                        Else
                            oSheet.Range(KmpCells.AcquisitionDate & i).Value = ""
                        End If
                        oSheet.Range(KmpCells.PricePaid & i).Value = NullToDefault(ltrItemXbrl.Item(KmpKeys.PricePaid), KmpKeys.NumberDefault)
                        oSheet.Range(KmpCells.OtherConsideration & i).Value = NullToDefault(ltrItemXbrl.Item(KmpKeys.OtherConsideration), KmpKeys.NumberDefault)
                        If NullToDefault(ltrItemXbrl.Item(KmpKeys.DisposalDate), KmpKeys.TextDefault) > 0 Then
                            Dim DateSaidVal As Decimal
                            DateSaidVal = CDec(NullToDefault(ltrItemXbrl.Item(KmpKeys.DisposalDate), KmpKeys.TextDefault))
                            oSheet.Range(KmpCells.DisposalDate & i).Value = KmpKeys.DatePrefix & WebControlCS.UtilHelper.NumberToDate(DateSaidVal).Date.ToString(KmpKeys.DateFormat)
                        Else
                            oSheet.Range(KmpCells.DisposalDate & i).Value = ""
                        End If

                        oSheet.Range(KmpCells.PriceReceived & i).Value = NullToDefault(ltrItemXbrl.Item(KmpKeys.PriceReceived), KmpKeys.NumberDefault)
                        oSheet.Range(KmpCells.OtherConsiderationReceived & i).Value = NullToDefault(ltrItemXbrl.Item(KmpKeys.OtherConsiderationReceived), KmpKeys.NumberDefault)
                        oSheet.Range(KmpCells.CumulativeBalance & i).Value = NullToDefault(ltrItemXbrl.Item(KmpKeys.CumulativeBalance), KmpKeys.NumberDefault)
                        oSheet.Range(KmpCells.AcquisitionMode & i).Value = NullToDefault(ltrItemXbrl.Item(KmpKeys.AcquisitionMode), KmpKeys.TextDefault)
                        oSheet.Range(KmpCells.HoldingMode & i).Value = NullToDefault(ltrItemXbrl.Item(KmpKeys.HoldingMode), KmpKeys.TextDefault)
                        oSheet.Range(KmpCells.SecurityPledge & i).Value = NullToDefault(ltrItemXbrl.Item(KmpKeys.SecurityPledge), KmpKeys.TextDefault)

                        ' This stored id is what MappingFromExcelToDb and btn_delete_Click read
                        ' back from the same column.
                        oSheet.Range(KmpCells.Id & i).Value = NullToDefault(ltrItemXbrl.Item(KmpKeys.IdField), KmpKeys.NumberDefault)
                    Catch ex As Exception

                    End Try

                    ' The row counter moves on even when a row fails, so each record keeps its own
                    ' sheet row.
                    i = i + 1
                Next

                ' Clears leftover rows below the written records, up to the first blank name.
                Do While NullToDefault(oSheet.Range(KmpCells.CompanyName & i).Value, KmpKeys.TextDefault).Trim.Length > 0
                    oSheet.Range(KmpCells.CompanyName & i).EntireRow.ClearContents()
                    i = i + 1
                Loop

                Runtime.InteropServices.Marshal.ReleaseComObject(oWorkBook)
                Dim jx As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
            End If
        End If
        ' Clears the shared references so later code gets them again from ActiveDocument.
        oWorkBook = Nothing
        oSheet = Nothing
    End Sub

    ''' <summary>
    ''' Checks the sheet from row 6 down and stops at the first row with a blank company name. The
    ''' first bad field shows a message with the data row number (FromDocument - 5), selects that
    ''' cell and returns False. It returns True only when at least one row exists and every checked
    ''' field passes. A check that throws is treated as passed.
    ''' </summary>
    Private Function FixTheError() As Boolean
        FixTheError = False
        ' FromDocument counts the filled rows on top of 5. For example, two filled rows leave it
        ' at 7.
        FromDocument = 5
        Dim firstRow As Integer
        firstRow = 6
        Dim i As Int32
        ' The loop bound is the sheet's full row count. In practice the first blank name ends the
        ' scan.
        For i = firstRow To oSheet.Rows.Count
            If NullToDefault(oSheet.Range(KmpCells.CompanyName & i).Value, KmpKeys.TextDefault).Trim.Length > 0 Then
                FromDocument = FromDocument + 1
                If NullToDefault(oSheet.Range(KmpCells.CompanyName & i).Value, KmpKeys.TextDefault).Trim.Length = 0 Then
                    Dim result As DialogResult = MessageBox.Show(KmpMessages.NameError, MsgTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
                    Dim rowsel As Object = oSheet.Range(KmpCells.CompanyName & i).Select
                    Exit Function
                End If

                Try
                    If Not IsValidNumber(CStr(oSheet.Range(KmpCells.SecurityCount & i).Value)) Then
                        MessageBox.Show(KmpMessages.NumberError & CStr(FromDocument - 5), MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        oSheet.Range(KmpCells.SecurityCount & i).Select()
                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                Try
                    If Not IsValidNumber(CStr(oSheet.Range(KmpCells.NominalValue & i).Value)) Then
                        Dim result As DialogResult = MessageBox.Show(KmpMessages.NumberError & CStr(FromDocument - 5), MsgTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
                        Dim rowsel As Object = oSheet.Range(KmpCells.NominalValue & i).Select
                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                Try
                    ' Date checks apply only to cells that hold a value, so empty date cells pass.
                    If oSheet.Range(KmpCells.AcquisitionDate & i).Value Is Nothing = False Then
                        If Not IsValidDate(CStr(NullToDefault(oSheet.Range(KmpCells.AcquisitionDate & i).Value, KmpKeys.TextDefault))) Then
                            MessageBox.Show(KmpMessages.DateError & CStr(FromDocument - 5), MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            oSheet.Range(KmpCells.AcquisitionDate & i).Select()
                            Exit Function
                        End If
                    End If
                Catch ex As Exception

                End Try

                Try
                    If Not IsValidNumber(CStr(oSheet.Range(KmpCells.PricePaid & i).Value)) Then
                        Dim result As DialogResult = MessageBox.Show(KmpMessages.NumberError & CStr(FromDocument - 5), MsgTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
                        oSheet.Range(KmpCells.PricePaid & i).Select()
                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                Try
                    If Not IsValidNumber(CStr(oSheet.Range(KmpCells.OtherConsideration & i).Value)) Then
                        Dim result As DialogResult = MessageBox.Show(KmpMessages.NumberError & CStr(FromDocument - 5), MsgTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
                        Dim rowsel As Object = oSheet.Range(KmpCells.OtherConsideration & i).Select
                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                Try
                    If oSheet.Range(KmpCells.DisposalDate & i).Value Is Nothing = False Then
                        If Not IsValidDate(CStr(NullToDefault(oSheet.Range(KmpCells.DisposalDate & i).Value, KmpKeys.TextDefault))) Then
                            Dim result As DialogResult = MessageBox.Show(KmpMessages.DateError & CStr(FromDocument - 5), MsgTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
                            Dim rowsel As Object = oSheet.Range(KmpCells.DisposalDate & i).Select
                            Exit Function
                        End If
                    End If
                Catch ex As Exception

                End Try

                ' When a disposal date is present, the acquisition date must not be later than it.
                ' Compare returns a positive value when acquisition comes after disposal, and the
                ' disposal cell is then selected.
                Try
                    If NullToDefault(oSheet.Range(KmpCells.DisposalDate & i).Value, KmpKeys.DateDefault).Trim.Length > 0 Then
                        Dim acquisitionDate As Date = CDate(oSheet.Range(KmpCells.AcquisitionDate & i).Value)
                        Dim disposalDate As Date = CDate(oSheet.Range(KmpCells.DisposalDate & i).Value)
                        If Date.Compare(acquisitionDate.Date, disposalDate.Date) > 0 Then
                            MessageBox.Show(KmpMessages.DateOrderError & CStr(FromDocument - 5), MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Dim rowsel As Object = oSheet.Range(KmpCells.DisposalDate & i).Select
                            Exit Function
                        End If
                    End If
                Catch ex As Exception

                End Try

                Try
                    If Not IsValidNumber(CStr(oSheet.Range(KmpCells.PriceReceived & i).Value)) Then
                        Dim result As DialogResult = MessageBox.Show(KmpMessages.NumberError & CStr(FromDocument - 5), MsgTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
                        Dim rowsel As Object = oSheet.Range(KmpCells.PriceReceived & i).Select
                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                Try
                    If Not IsValidNumber(CStr(oSheet.Range(KmpCells.OtherConsiderationReceived & i).Value)) Then
                        Dim result As DialogResult = MessageBox.Show(KmpMessages.NumberError & CStr(FromDocument - 5), MsgTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
                        Dim rowsel As Object = oSheet.Range(KmpCells.OtherConsiderationReceived & i).Select
                        Exit Function
                    End If
                Catch ex As Exception

                End Try

                Try
                    If Not IsValidNumber(CStr(oSheet.Range(KmpCells.CumulativeBalance & i).Value)) Then
                        Dim result As DialogResult = MessageBox.Show(KmpMessages.NumberError & CStr(FromDocument - 5), MsgTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
                        oSheet.Range(KmpCells.CumulativeBalance & i).Select()
                        Exit Function
                    End If
                Catch ex As Exception

                End Try
            Else
                ' A blank name after at least one filled row ends the data. A blank row 6 means
                ' there is nothing to save, so False is returned.
                If FromDocument > 5 Then
                    Exit For
                Else
                    Exit Function
                End If
            End If
        Next

        FixTheError = True
    End Function

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub RegisterKmp_Ex_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Opens FormRegister as an MDI child of MainMenu.DefInstance, passing the selected combo item,
    ''' then closes this form.
    ''' </summary>
    Private Sub btn_NView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_NView.Click
        Dim NumCloseContrat1 As New FormRegister
        NumCloseContrat1.MdiParent = MainMenu.DefInstance
        NumCloseContrat1.sendoption(cmb_NameOfDir.SelectedItem)
        NumCloseContrat1.Show()
        NumCloseContrat1 = Nothing
        Me.Close()
    End Sub

    ''' <summary>
    ''' Collects the selected sheet rows and the stored ids in them, asks for confirmation, then
    ''' deletes through DeleteREgisterSubsidiaries. The selection must start below the five header
    ''' rows.
    ''' </summary>
    Private Sub btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete.Click
        Annualreport_regist = New ArrayList
        Annualreport_Index_register = New ArrayList
        Annualreport_Index_registerTheSame = New ArrayList
        Dim myRow As Object
        Dim Indexrow As Integer
        Dim yers As Integer

        Try
            oWorkBook = AxFramerControl2Kmpmoneyfin.ActiveDocument
            oSheet = oWorkBook.ActiveSheet
        Catch ex As Exception
            Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show(ex.Message, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End Try
        ' Reads the current Excel selection. Row gives its first row and Rows.Count gives its
        ' height.
        myRow = oWorkBook.Application.Selection
        Indexrow = myRow.Row
        yers = myRow.Rows.Count
        ' Rows 1 to 5 are the header. A selection starting there is refused with a warning.
        If Indexrow > 5 Then
            Dim result As DialogResult = MessageBox.Show(KmpMessages.DeleteConfirm, MsgTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If result = DialogResult.OK Then
                ' Covers every selected row. For example, a selection starting at row 7 with 3
                ' rows gives 7, 8 and 9.
                For ix As Integer = Indexrow To yers + Indexrow - 1
                    Dim Indexeleme As Integer
                    Indexeleme = NullToDefault(oSheet.Range(KmpCells.Id & ix).Value, KmpKeys.NumberDefault)
                    ' Only rows that carry a stored id go to the database. Every selected row is
                    ' still queued for removal from the sheet.
                    If Indexeleme > 0 Then
                        Dim reg As Integer
                        reg = Annualreport_regist.Add(Indexeleme)
                    End If
                    Annualreport_Index_register.Add(ix)
                Next
                Try
                    Dim i As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(myRow)
                    Dim j As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(oWorkBook)
                    Dim jx As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
                Catch ex As Exception

                End Try
                ' Runs after the COM references are released. The callee and
                ' DeleteData_in_ExelSheet get the workbook again themselves.
                Call DeleteREgisterSubsidiaries(Annualreport_regist)

            End If

        Else
            Dim result As DialogResult = MessageBox.Show(KmpMessages.SelectRows, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        Try
            If myRow Is Nothing = False Then
                Dim i As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(myRow)
            End If
            If oWorkBook Is Nothing = False Then
                Dim j As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(oWorkBook)
            End If
            If oSheet Is Nothing = False Then
                Dim jx As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' With stored ids, the records are deleted in the database first, and only after DeleteRecEx
    ''' succeeds are the rows removed from the sheet and the data reloaded. With no stored ids, only
    ''' the sheet rows are removed.
    ''' </summary>
    Private Sub DeleteREgisterSubsidiaries(ByVal Annualreport_regist As ArrayList)
        If Annualreport_regist.Count > 0 Then
            MyDocumnetmanger = New W23ACBLL.Rgister_BLL
            frm = New frm_wait
            frm.Show()
            System.Windows.Forms.Application.DoEvents()
            Exepio = BrasatiaException.BrasatiaException.getNewObject
            ' The ids and CompanyFileNo are passed together with Exepio for error details.
            If MyDocumnetmanger.DeleteRecEx(Annualreport_regist, CompanyFileNo, Exepio) Then
                DeleteData_in_ExelSheet()
                Call LoadMasterData()
                Call LoadFormData()
                Call MappingFromDbToexcel()
                frm.Close()
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.MessageBox.Show(KmpMessages.DeleteDone, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                frm.Close()
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.MessageBox.Show(Exepio.DatabaseError, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            DeleteData_in_ExelSheet()
            System.Windows.Forms.MessageBox.Show(KmpMessages.DeleteDone, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub

    ''' <summary>
    ''' Deletes the queued sheet rows from the bottom up, so removing one row does not shift the
    ''' numbers of rows still waiting to be deleted. For example, with rows 7, 8 and 9 queued, row 9
    ''' goes first.
    ''' </summary>
    Private Sub DeleteData_in_ExelSheet()
        Try
            oWorkBook = AxFramerControl2Kmpmoneyfin.ActiveDocument
            oSheet = oWorkBook.ActiveSheet
        Catch ex As Exception
            Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show(ex.Message, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End Try

        For k As Integer = Annualreport_Index_register.Count To 1 Step -1
            oWorkBook.ActiveSheet.Rows(Annualreport_Index_register.Item(k - 1)).Delete()
        Next
        Try
            If oWorkBook Is Nothing = False Then
                Dim i As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(oWorkBook)
            End If
            If oSheet Is Nothing = False Then
                Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Copies the current sheet, including unsaved edits, to a file the user chooses. The default
    ''' name is KmpKeys.ExportFilePrefix followed by TodayText and the Excel extension.
    ''' </summary>
    Private Sub btn_export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_export.Click

        oWorkBook = AxFramerControl2Kmpmoneyfin.ActiveDocument
        oSheet = oWorkBook.ActiveSheet

        Dim saveprint As System.Windows.Forms.SaveFileDialog = New System.Windows.Forms.SaveFileDialog

        saveprint.Title = KmpMessages.SaveTitle
        saveprint.Filter = KmpKeys.ExcelFilter
        saveprint.FileName = KmpKeys.ExportFilePrefix & TodayText & KmpKeys.ExcelExtension
        If saveprint.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Try
                ' Makes sure the ActiveX control has been created before Save is called on it.
                AxFramerControl2Kmpmoneyfin.CreateControl()
                Dim myguid As String
                ' A new GUID gives each temporary copy a unique name in the temp folder.
                myguid = System.Guid.NewGuid.ToString
                ' The second argument lets Save overwrite an existing file. The document is saved
                ' to the temporary path and then copied.
                AxFramerControl2Kmpmoneyfin.Save(System.Windows.Forms.Application.StartupPath & KmpKeys.TempFolder & myguid & KmpKeys.ExcelExtension, True, System.Type.Missing, System.Type.Missing)
                ' Copy overwrites the chosen destination if it already exists. Any failure is
                ' shown in a plain message box.
                System.IO.File.Copy(System.Windows.Forms.Application.StartupPath & KmpKeys.TempFolder & myguid & KmpKeys.ExcelExtension, saveprint.FileName, True)
                ' The framer may keep the saved file open; then it stays, and the export still succeeds.
                Try
                    System.IO.File.Delete(System.Windows.Forms.Application.StartupPath & KmpKeys.TempFolder & myguid & KmpKeys.ExcelExtension)
                Catch ex As Exception
                End Try
            Catch exx1 As Exception
                Dim result As DialogResult = MessageBox.Show(exx1.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the print form modally for the selected directory, passing its display text and its id
    ''' from ItemData. Without a selection a prompt is shown instead.
    ''' </summary>
    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click
        If cmb_NameOfDir.SelectedIndex >= 0 Then
            Dim frmx As New Frm_PrintKmpvb
            frmx.sendoption(cmb_NameOfDir.Text, CInt(cmb_NameOfDir.ItemData(cmb_NameOfDir.SelectedIndex)))
            frmx.ShowDialog()
            frmx = Nothing
        Else
            Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show(KmpMessages.SelectDirectory)
        End If
    End Sub

    ''' <summary>
    ''' Matches the parameterless LoadAllData signature, so DoWork can marshal it to the UI thread
    ''' with Invoke or BeginInvoke.
    ''' </summary>
    Private Delegate Sub LoadDataCallback()
End Class
