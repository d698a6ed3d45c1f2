Imports Microsoft.Office.Interop

Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

#Region " Variables"

    ''' <summary>
    ''' Business object that collects the text-field entries, security rows and share rows, then
    ''' writes them all in one Insert call; SaveData creates a fresh instance on every save, so
    ''' entries added during an earlier save are not sent again.
    ''' </summary>
    Private obj_MGT7 As W23ACBLL.MGT7
    ''' <summary>
    ''' Stamped as Fyear on every text-field entry and every security row, so all entries saved in
    ''' one pass share the same year key.
    ''' </summary>
    Private lng_id As Integer


    ''' <summary>
    ''' Created anew at the start of each save; when Insert returns False, its DatabaseError text is
    ''' shown to the user.
    ''' </summary>
    Dim msgException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Last spreadsheet row read by SaveSecurityDetails, which scans from row 5 up to and including
    ''' this row; a value below 5 makes that loop run zero times.
    ''' </summary>
    Dim lngMaxRow_Certificate_of_Res As Integer
    ''' <summary>
    ''' Created and shown by btnSave_Click before SaveData runs; SaveData closes it before any
    ''' message box, and the click handler then disposes it, so SaveData must only be called while
    ''' this is set.
    ''' </summary>
    Dim wait As frm_wait
    ''' <summary>
    ''' Shared by both grid click handlers; it is set before the modal dialog opens and read after
    ''' it closes, to write the dialog result back to the clicked row.
    ''' </summary>
    Dim lastRow As Integer
    Dim col As Integer
    ''' <summary>
    ''' Last spreadsheet row cleared by Delete_Insert_RowS_in_XML_Excel, counting from row 5.
    ''' </summary>
    Dim lngMaxRow_Securities As Integer
    ''' <summary>
    ''' Source for refilling the sheet from its "DataSecuDetails" table; when the dataset or the
    ''' table is Nothing, the sheet is only cleared.
    ''' </summary>
    Dim dtb_MGT7 As DataSet
#End Region

#Region " Controls"
    ''' <summary>
    ''' In this grid, clicking column 3 opens Frm_ShareCapital_MGT_7; column 0's value and column
    ''' 1's Tag feed the dialog, and column 2's Tag receives its list.
    ''' </summary>
    Friend WithEvents DataGridView1 As DataGridView
    ''' <summary>
    ''' Works like DataGridView1, but column 3 opens Frm_PrefanceShareCapital_MGT_7.
    ''' </summary>
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents AxSpreadsheet1 As AxMicrosoft.Office.Interop.Owc11.AxSpreadsheet

    ''' <summary>
    ''' The Tag strings of these labels build the tag IDs used when saving; a margin label's Tag is
    ''' followed by a section label's Tag, while lblNoofAuthorised's Tag is used alone.
    ''' </summary>
    Friend WithEvents lblNoofAuthorised As Label
    Friend WithEvents Lbl_MGT71_Share_Margin As Label
    Friend WithEvents Lbl_MGT72_Share_Margin As Label
    Friend WithEvents Lbl_MGT73_Share_Margin As Label
    Friend WithEvents Lbl_MGT74_Share_Margin As Label
    Friend WithEvents Lbl_MGT75_Share_Margin As Label
    Friend WithEvents Lbl_MGT76_Share_Margin As Label
    Friend WithEvents Lbl_MGT77_Share_Margin As Label
    Friend WithEvents Lbl_MGT7_Pref1_Margin As Label
    Friend WithEvents Lbl_MGT7_Pref2_Margin As Label
    Friend WithEvents Lbl_MGT7_Pref3_Margin As Label
    Friend WithEvents lblAuthorisedCapital As Label
    Friend WithEvents lblIssuedCapital As Label
    Friend WithEvents lblSubscribedPaidupCapital As Label
    Friend WithEvents lblCallsInArrears As Label
    Friend WithEvents lblCallsPaid As Label
    Friend WithEvents lblTotalConsisting As Label
    Friend WithEvents lblSharesToBeIssued As Label

    ''' <summary>
    ''' Each box's Text is saved as DataInput, and its Tag supplies the Id of the stored entry
    ''' through subchknull.
    ''' </summary>
    Friend WithEvents txtNoofAuthorised_D1 As TextBox
    Friend WithEvents txtNominalValue_of_Each_Share_D2 As TextBox
    Friend WithEvents txtShare_Capital_Total_D3 As TextBox
    Friend WithEvents txtNicCode_D4 As TextBox
    Friend WithEvents txtNumberofItsued_D5 As TextBox
    Friend WithEvents txtNumberOfEachShare_D6 As TextBox
    Friend WithEvents txtShareCaptialTota_D7 As TextBox
    Friend WithEvents txtNICCode_D8 As TextBox
    Friend WithEvents txtNumberofIssuedandpaidup_D9 As TextBox
    Friend WithEvents txtNumberOfEachShare_D10 As TextBox
    Friend WithEvents txtShareCaptialTota_D11 As TextBox
    Friend WithEvents txtNICCode_D12 As TextBox
    Friend WithEvents txtNumberofIssuedandSubcribed_D13 As TextBox
    Friend WithEvents txtNumberOfEachShare_D14 As TextBox
    Friend WithEvents txtShareCaptialTota_D15 As TextBox
    Friend WithEvents txtNICCode_D16 As TextBox
    Friend WithEvents txtNumberofSubcribedCallsPaid_D17 As TextBox
    Friend WithEvents txtNumberOfEachShare_D18 As TextBox
    Friend WithEvents txtShareCaptialTota_D19 As TextBox
    Friend WithEvents txtNICCode_D20 As TextBox
    Friend WithEvents txtNumberofRQ_D21 As TextBox
    Friend WithEvents txtNumberOfEachShare_D22 As TextBox
    Friend WithEvents txtShareCaptialTota_D23 As TextBox
    Friend WithEvents txtNICCode_D24 As TextBox
    Friend WithEvents txtSharestobeReorisedent_D25 As TextBox
    Friend WithEvents txtNumberOfEachShare_D26 As TextBox
#End Region

#Region "Update Form Function "
    ''' <summary>
    ''' Fills the single shared DataFormMGT7 buffer and queues it with AddDataFormMGT7; each call
    ''' overwrites the buffer, so the four assignments and the add must stay together in this order.
    ''' </summary>
    Private Sub SavetoFormContXBRLUpdate(ByVal strTagid As String, ByVal txtfield As TextBox)
        'Purpose : Save the Value in TextBox By giving Tag ID
        obj_MGT7.DataFormMGT7.Id = subchknull(txtfield.Tag)
        obj_MGT7.DataFormMGT7.DataInput = txtfield.Text
        obj_MGT7.DataFormMGT7.TagId = strTagid
        obj_MGT7.DataFormMGT7.Fyear = lng_id
        obj_MGT7.AddDataFormMGT7()
    End Sub
    ''' <summary>
    ''' Pairs each text box with a tag ID by argument position, not by name; for example,
    ''' txtNumberOfEachShare_D6 is saved under Lbl_MGT72_Share_Margin's Tag joined to
    ''' lblIssuedCapital's Tag. Every label used here needs a non-Nothing Tag, because Tag.ToString
    ''' on Nothing throws a NullReferenceException and stops the save before Insert.
    ''' </summary>
    Private Sub savetoformcontxbrl()
        '''--------------------------------------------------------
        '''<Update Form Function >
        '''--------------------------------------------------------
        SavetoFormContXBRLUpdate(lblNoofAuthorised.Tag.ToString, txtNoofAuthorised_D1)
        ' The authorised capital section uses the first three margin tags.
        SavetoFormContXBRLUpdate(Lbl_MGT71_Share_Margin.Tag.ToString & lblAuthorisedCapital.Tag.ToString, txtNominalValue_of_Each_Share_D2)
        SavetoFormContXBRLUpdate(Lbl_MGT72_Share_Margin.Tag.ToString & lblAuthorisedCapital.Tag.ToString, txtShare_Capital_Total_D3)
        SavetoFormContXBRLUpdate(Lbl_MGT73_Share_Margin.Tag.ToString & lblAuthorisedCapital.Tag.ToString, txtNicCode_D4)

        ' The issued capital section also uses margin tags 1 to 3.
        SavetoFormContXBRLUpdate(Lbl_MGT71_Share_Margin.Tag.ToString & lblIssuedCapital.Tag.ToString, txtNumberofItsued_D5)
        SavetoFormContXBRLUpdate(Lbl_MGT72_Share_Margin.Tag.ToString & lblIssuedCapital.Tag.ToString, txtNumberOfEachShare_D6)
        SavetoFormContXBRLUpdate(Lbl_MGT73_Share_Margin.Tag.ToString & lblIssuedCapital.Tag.ToString, txtShareCaptialTota_D7)

        ' The subscribed and paid-up section uses all seven margin tags, in order.
        SavetoFormContXBRLUpdate(Lbl_MGT71_Share_Margin.Tag.ToString & lblSubscribedPaidupCapital.Tag.ToString, txtNICCode_D8)
        SavetoFormContXBRLUpdate(Lbl_MGT72_Share_Margin.Tag.ToString & lblSubscribedPaidupCapital.Tag.ToString, txtNumberofIssuedandpaidup_D9)
        SavetoFormContXBRLUpdate(Lbl_MGT73_Share_Margin.Tag.ToString & lblSubscribedPaidupCapital.Tag.ToString, txtNumberOfEachShare_D10)
        SavetoFormContXBRLUpdate(Lbl_MGT74_Share_Margin.Tag.ToString & lblSubscribedPaidupCapital.Tag.ToString, txtShareCaptialTota_D11)
        SavetoFormContXBRLUpdate(Lbl_MGT75_Share_Margin.Tag.ToString & lblSubscribedPaidupCapital.Tag.ToString, txtNICCode_D12)
        SavetoFormContXBRLUpdate(Lbl_MGT76_Share_Margin.Tag.ToString & lblSubscribedPaidupCapital.Tag.ToString, txtNumberofIssuedandSubcribed_D13)
        SavetoFormContXBRLUpdate(Lbl_MGT77_Share_Margin.Tag.ToString & lblSubscribedPaidupCapital.Tag.ToString, txtNumberOfEachShare_D14)

        ' The remaining four sections each use the three Pref margin tags, giving three entries
        ' per section.
        SavetoFormContXBRLUpdate(Lbl_MGT7_Pref1_Margin.Tag.ToString & lblCallsInArrears.Tag.ToString, txtShareCaptialTota_D15)
        SavetoFormContXBRLUpdate(Lbl_MGT7_Pref2_Margin.Tag.ToString & lblCallsInArrears.Tag.ToString, txtNICCode_D16)
        SavetoFormContXBRLUpdate(Lbl_MGT7_Pref3_Margin.Tag.ToString & lblCallsInArrears.Tag.ToString, txtNumberofSubcribedCallsPaid_D17)

        SavetoFormContXBRLUpdate(Lbl_MGT7_Pref1_Margin.Tag.ToString & lblCallsPaid.Tag.ToString, txtNumberOfEachShare_D18)
        SavetoFormContXBRLUpdate(Lbl_MGT7_Pref2_Margin.Tag.ToString & lblCallsPaid.Tag.ToString, txtShareCaptialTota_D19)
        SavetoFormContXBRLUpdate(Lbl_MGT7_Pref3_Margin.Tag.ToString & lblCallsPaid.Tag.ToString, txtNICCode_D20)

        SavetoFormContXBRLUpdate(Lbl_MGT7_Pref1_Margin.Tag.ToString & lblTotalConsisting.Tag.ToString, txtNumberofRQ_D21)
        SavetoFormContXBRLUpdate(Lbl_MGT7_Pref2_Margin.Tag.ToString & lblTotalConsisting.Tag.ToString, txtNumberOfEachShare_D22)
        SavetoFormContXBRLUpdate(Lbl_MGT7_Pref3_Margin.Tag.ToString & lblTotalConsisting.Tag.ToString, txtShareCaptialTota_D23)

        SavetoFormContXBRLUpdate(Lbl_MGT7_Pref1_Margin.Tag.ToString & lblSharesToBeIssued.Tag.ToString, txtNICCode_D24)
        SavetoFormContXBRLUpdate(Lbl_MGT7_Pref2_Margin.Tag.ToString & lblSharesToBeIssued.Tag.ToString, txtSharestobeReorisedent_D25)
        SavetoFormContXBRLUpdate(Lbl_MGT7_Pref3_Margin.Tag.ToString & lblSharesToBeIssued.Tag.ToString, txtNumberOfEachShare_D26)

    End Sub
#End Region
#Region " Sheet Function"
    ''' <summary>
    ''' Key code 27 is Keys.Escape, so pressing Escape closes the form without saving.
    ''' </summary>
    Private Sub Sheet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '''--------------------------------------------------------
        '''<Description KeyDown for sheet>
        '''--------------------------------------------------------
        If e.KeyCode = 27 Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Header clicks have RowIndex -1 and are ignored. lastRow and col are updated on every cell
    ''' click, even when the row is not selected.
    ''' </summary>
    Private Sub DataGridView1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        '''--------------------------------------------------------
        '''<Description Cell Mouse down for Datagridview1>
        '''--------------------------------------------------------
        If e.RowIndex >= 0 Then
            ' This condition skips the last row and column 0 when selecting the clicked cell.
            If e.RowIndex < DataGridView1.Rows.Count - 1 And e.ColumnIndex > 0 Then
                DataGridView1.Rows(e.RowIndex).Selected = True
                DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
            End If
            lastRow = e.RowIndex
            col = e.ColumnIndex
            If e.ColumnIndex = 3 Then
                ' RowCount - 2 leaves out the last row; with four rows, rows 0 to 2 open the
                ' dialog and row 3 does not.
                If e.RowIndex <= DataGridView1.RowCount - 2 Then
                    Dim fs As New Frm_ShareCapital_MGT_7
                    fs.SendOption(DataGridView1.Rows(lastRow).Cells(0).Value, DataGridView1.Rows(lastRow).Cells(1).Tag)
                    Dim sv As DialogResult = fs.ShowDialog
                    ' The list is stored only when the dialog reports a change, so closing the
                    ' dialog without changes keeps the earlier list in the column 2 Tag.
                    If fs.IsDatachange = True Then
                        DataGridView1.Rows(lastRow).Cells(2).Tag = fs.alist_FormMGT7
                    End If
                    fs = Nothing
                End If
            End If
        End If


    End Sub
    ''' <summary>
    ''' Works like the DataGridView1 handler, except that selection skips the last column instead of
    ''' column 0.
    ''' </summary>
    Private Sub DataGridView2_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseClick
        '''--------------------------------------------------------
        '''<Description Cell Mouse down for Datagridview2>
        '''--------------------------------------------------------
        If e.RowIndex >= 0 Then
            lastRow = e.RowIndex
            col = e.ColumnIndex
            ' Both sides of And are always evaluated; each one only compares numbers.
            If e.RowIndex < DataGridView2.Rows.Count - 1 And e.ColumnIndex < DataGridView2.Columns.Count - 1 Then
                DataGridView2.Rows(e.RowIndex).Selected = True
                DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
            End If

            If e.ColumnIndex = 3 Then
                ' As in DataGridView1, RowCount - 2 limits the dialog to rows before the last one.
                If e.RowIndex <= DataGridView2.RowCount - 2 Then
                    Dim fs As New Frm_PrefanceShareCapital_MGT_7
                    fs.SendOption(DataGridView2.Rows(e.RowIndex).Cells(0).Value, DataGridView2.Rows(e.RowIndex).Cells(1).Tag)
                    Dim sv As DialogResult = fs.ShowDialog
                    If fs.IsDatachange = True Then
                        DataGridView2.Rows(lastRow).Cells(2).Tag = fs.alist_FormMGT7
                    End If
                    fs = Nothing
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Commits the edit as soon as the cell turns dirty, so the new value is in the cell without
    ''' waiting for the user to leave it.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellDirtyStateChanged
        '''--------------------------------------------------------
        '''<Description Cell Dirty State Change event>
        '''--------------------------------------------------------
        If DataGridView1.IsCurrentCellDirty Then
            DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If

    End Sub
    ''' <summary>
    ''' Handling this event keeps the grid from showing its default data-error dialog.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        '''--------------------------------------------------------
        '''<Description Data Grid view Error>
        '''--------------------------------------------------------
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Same immediate commit as for DataGridView1.
    ''' </summary>
    Private Sub DataGridView2_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView2.CurrentCellDirtyStateChanged
        '''--------------------------------------------------------
        '''<Description Cell Dirty State Change for datagrid2>
        '''--------------------------------------------------------
        If DataGridView2.IsCurrentCellDirty Then
            DataGridView2.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
    ''' <summary>
    ''' Same handling as DataGridView1_DataError.
    ''' </summary>
    Private Sub DataGridView2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView2.DataError
        '''--------------------------------------------------------
        '''<Description Data Grid View2 Error event>
        '''--------------------------------------------------------
        e.Cancel = True
    End Sub
    Private Sub Frm_Share_Capital_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '''--------------------------------------------------------
        '''<Maximized the form>
        '''--------------------------------------------------------
        Me.WindowState = FormWindowState.Maximized

    End Sub
#End Region

#Region " File Function "

    ''' <summary>
    ''' Registers one mapping row ("MGT7", 49, 1) followed by five blank rows, then stops users from
    ''' inserting columns, deleting columns or filtering on the active sheet.
    ''' </summary>
    Private Sub AddRowInMapping_Defendat()
        '''--------------------------------------------------------
        '''<AddRow In Mapping Defendant>
        '''--------------------------------------------------------
        AddRowinMappingControl("MGT7", 49, 1, "Keyword name of other details of management")
        AddRowinMappingControl("", 0, 0, "")
        AddRowinMappingControl("", 0, 0, "")
        AddRowinMappingControl("", 0, 0, "")
        AddRowinMappingControl("", 0, 0, "")
        AddRowinMappingControl("", 0, 0, "")

        CallByName(AxSpreadsheet1.ActiveSheet.Columns(1), "", CallType.Let, 0)
        AxSpreadsheet1.ActiveSheet.Protection.AllowInsertingColumns = False
        AxSpreadsheet1.ActiveSheet.Protection.AllowDeletingColumns = False
        AxSpreadsheet1.ActiveSheet.Protection.AllowFiltering = False
    End Sub

    ''' <summary>
    ''' Validation runs first; only when it passes is the wait form shown. DoEvents lets that form
    ''' paint before the blocking save, and the cursor is reset on both paths.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        If ValidateEntries() Then
            wait = New frm_wait
            wait.Show()
            Application.DoEvents()
            SaveData()
            Me.Cursor = Cursors.Default
            ' SaveData has already closed the wait form at this point; this call releases it.
            wait.Dispose()
            wait = Nothing
            Application.DoEvents()
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the new MGT7 object is filled first by the detail, text-field, security,
    ''' equity and preference steps, and only then does one Insert with Company_Code write
    ''' everything. On success, the stored data is reloaded and both grids are refilled.
    ''' </summary>
    Private Sub SaveData()
        msgException = BrasatiaException.BrasatiaException.getNewObject()
        obj_MGT7 = New W23ACBLL.MGT7
        SaveDetails()
        savetoformcontxbrl()
        SaveSecurityDetails()
        SaveEquityShares()
        SavePreferenceShares()
        If obj_MGT7.Insert(msgException, Company_Code) Then
            ReloadData()
            FillEquityShares()
            FillPreferenceShares()
            ' The wait form is closed before the message box, so the message box is not hidden
            ' behind it.
            wait.Close()
            Application.DoEvents()
            MessageBox.Show("Data saved successfully.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            wait.Close()
            Application.DoEvents()
            ' On failure, nothing is reloaded, so the grids and fields keep what the user entered.
            Dim result As DialogResult = MessageBox.Show(msgException.DatabaseError, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Reads rows 5 to lngMaxRow_Certificate_of_Res and queues only rows whose column F is
    ''' non-blank after trimming; for example, a row with a type in E but an empty F is skipped.
    ''' </summary>
    Private Sub SaveSecurityDetails()
        Dim fromRow As Integer = 5
        For k = fromRow To lngMaxRow_Certificate_of_Res
            If ChkNullStr(AxSpreadsheet1.ActiveSheet.Range("F" & k).Value).Trim().Length > 0 Then
                ' An empty column D gives the Id "0", and an empty column E gives an empty type.
                obj_MGT7.DataSecuDetailMGT7.Id = subchknull(AxSpreadsheet1.ActiveSheet.Range("D" & k).Value, "0")
                obj_MGT7.DataSecuDetailMGT7.Type = subchknull(AxSpreadsheet1.ActiveSheet.Range("E" & k).Value, "")
                obj_MGT7.DataSecuDetailMGT7.SecurityNumber = subchknull(AxSpreadsheet1.ActiveSheet.Range("F" & k).Value)
                obj_MGT7.DataSecuDetailMGT7.NominalValue = subchknull(AxSpreadsheet1.ActiveSheet.Range("G" & k).Value)
                obj_MGT7.DataSecuDetailMGT7.TotNominalValue = subchknull(AxSpreadsheet1.ActiveSheet.Range("H" & k).Value)
                obj_MGT7.DataSecuDetailMGT7.PaidUpvalue = subchknull(AxSpreadsheet1.ActiveSheet.Range("I" & k).Value)
                obj_MGT7.DataSecuDetailMGT7.TotpaidUpvalue = subchknull(AxSpreadsheet1.ActiveSheet.Range("J" & k).Value)
                ' Every queued security row gets the same year key as the text-field entries.
                obj_MGT7.DataSecuDetailMGT7.Fyear = lng_id
                obj_MGT7.AddDataSecurites()
            End If
        Next
    End Sub
#Region " Delete Row in xml and Insert a new row "
    ''' <summary>
    ''' Clears columns D to J from row 5 to lngMaxRow_Securities, then writes one row per stored
    ''' security record starting at row 5; for example, three records fill rows 5, 6 and 7.
    ''' </summary>
    Private Sub Delete_Insert_RowS_in_XML_Excel()
        '''--------------------------------------------------------
        '''<Delete Insert Row In Xml Excel>
        '''--------------------------------------------------------
        Dim fromRow As Integer = 5
        For k = fromRow To lngMaxRow_Securities
            AxSpreadsheet1.ActiveSheet.Range("D" & k).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("E" & k).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("F" & k).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("G" & k).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("H" & k).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("I" & k).Value = ""
            AxSpreadsheet1.ActiveSheet.Range("J" & k).Value = ""
        Next



        ' The refill starts at row 5, the same row where SaveSecurityDetails starts reading.
        Dim row As Integer = 5
        If Not dtb_MGT7 Is Nothing Then
            If Not dtb_MGT7.Tables("DataSecuDetails") Is Nothing Then
                For Each dr As DataRow In dtb_MGT7.Tables("DataSecuDetails").Rows
                    ' Every reloaded row gets an Id of 0 in column D, so the next save sends Id 0
                    ' for each of these rows.
                    AxSpreadsheet1.ActiveSheet.Range("D" & row).Value = 0
                    AxSpreadsheet1.ActiveSheet.Range("E" & row).Value = subchknull(dr("TypeOfShare"), "") 'cboShareType
                    AxSpreadsheet1.ActiveSheet.Range("F" & row).Value = subchknull(dr("NumberShares")) 'txtNumber
                    AxSpreadsheet1.ActiveSheet.Range("G" & row).Value = subchknull(dr("NominalValueshare")) 'txtNominalValue
                    AxSpreadsheet1.ActiveSheet.Range("H" & row).Value = subchknull(dr("TotalNominalValue")) 'txtTotalNominalValue
                    AxSpreadsheet1.ActiveSheet.Range("I" & row).Value = subchknull(dr("PaidUpValue")) 'txtPaidAmount
                    AxSpreadsheet1.ActiveSheet.Range("J" & row).Value = subchknull(dr("TotalPaidUpValue")) 'txtTotalPaidAmount
                    row = row + 1
                Next
            End If
        End If
    End Sub
#End Region
#End Region
End Class
