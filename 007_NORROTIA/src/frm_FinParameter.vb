Imports BrasatiaException
Imports W23ACBLL
Imports Microsoft.Office.Interop
Partial Public Class frm_FinParameter

    ''' <summary>
    ''' Edits a financial year's disclosure parameters in an embedded spreadsheet and saves them as
    ''' tagged records through FinancialParameter_BLL. sendoption sets the year and flag, then
    ''' Form_Load lays out the sheet and fills it from saved data. That fill step also works out the
    ''' limits AD, AE and AF that CheckBox tests on save. On save, SaveData queues one record per
    ''' flagged row, plus records for the lease radio buttons, the detail text and the fromrow/torow
    ''' values. It writes them all with one Insert, then clears the sheet and reloads it.
    ''' Spreadsheet rows are the shared state: column A flags a parameter row, E holds the amount, F
    ''' the record ID and G the tag.
    ''' </summary>
    Dim WaitForm As frm_wait
    Dim objwebtelexception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Financial year from SystemSetting.Year. It is sent with every record and used to filter
    ''' GetData, so saves and loads stay within one year.
    ''' </summary>
    Dim intfyear As Integer
    Dim objfp As FinancialParameter_BLL
    Dim deltas As DataSet
    ''' <summary>
    ''' Form type passed to sendoption. It is stored as FlagC2 on every saved record and passed to
    ''' GetData, so different callers keep separate sets of parameters.
    ''' </summary>
    Dim strFlag As String
    ''' <summary>
    ''' Last sheet row that the save, clear and fill loops visit. ExportToExcel sets it to 170 and
    ''' then reduces it by one, so the loops run over rows 10 to 169.
    ''' </summary>
    Dim RowsToProtect As Integer
    ''' <summary>
    ''' Record IDs of the saved "fromrow" and "torow" entries. FillFinancialParameters loads them
    ''' and SaveData sends them back, so the same records are updated. MyProtectExcel resets both to
    ''' 0.
    ''' </summary>
    Dim current_col_RateInYear As Integer
    Dim current_row_RateInYear As Integer
    ''' <summary>
    ''' Free text saved in FlagC1 of the "FinSum" record. It is loaded by FillFinancialParameters
    ''' and cleared whenever No is selected.
    ''' </summary>
    Public Property _Detail As String

    ''' <summary>
    ''' Limits used by CheckBox, set in getSPECIFIC_CODE from saved amounts scaled by a power of
    ''' ten. They keep their last values when no data is loaded.
    ''' </summary>
    Private AD As Double
    Private AE As Double
    Private AF As Double
    ''' <summary>
    ''' Scaling exponent for AD, AE and AF. It is not reset between loads, so if no flag matches in
    ''' getSPECIFIC_CODE, the previous value stays.
    ''' </summary>
    Private decimalpontition As Integer = 0


    ''' <summary>
    ''' Public entry point that has to be called after the form is constructed. The Load event only
    ''' sets the window state, so without this call the sheet is never laid out or filled.
    ''' </summary>
    Public Sub sendoption(ByVal Frmtype As String)

        FIND_BOX(Me)
        intfyear = SystemSetting.Year
        strFlag = Frmtype
        Form_Load()
    End Sub

    ''' <summary>
    ''' Chooses the exponent from integer flags at fixed rows of "getsubmissionYear", then scales
    ''' the saved amounts into AD, AE and AF. The checks run in order and the first match wins: a
    ''' flag at row 10 or 13 gives 1 even if row 22 is also flagged.
    ''' </summary>
    Private Sub getSPECIFIC_CODE()
        If deltas.Tables("getsubmissionYear") IsNot Nothing Then
            If deltas.Tables("getsubmissionYear").Rows.Count > 22 Then
                If FIND_BOX(deltas.Tables("getsubmissionYear").Rows(10)("tagname"), "I") = 1 Or FIND_BOX(deltas.Tables("getsubmissionYear").Rows(13)("tagname"), "I") = 1 Then
                    decimalpontition = 1
                ElseIf FIND_BOX(deltas.Tables("getsubmissionYear").Rows(15)("tagname"), "I") = 1 Then
                    decimalpontition = 1
                ElseIf FIND_BOX(deltas.Tables("getsubmissionYear").Rows(18)("tagname"), "I") = 1 Then
                    decimalpontition = 2
                ElseIf FIND_BOX(deltas.Tables("getsubmissionYear").Rows(19)("tagname"), "I") = 1 Then
                    decimalpontition = 2
                ElseIf FIND_BOX(deltas.Tables("getsubmissionYear").Rows(21)("tagname"), "I") = 1 Then
                    decimalpontition = 2
                ElseIf FIND_BOX(deltas.Tables("getsubmissionYear").Rows(22)("tagname"), "I") = 1 Then
                    decimalpontition = 3
                End If

            End If

        End If

        If deltas.Tables("data") IsNot Nothing Then
            If deltas.Tables("data").Rows.Count > 0 Then

                Dim dr() As DataRow

                dr = deltas.Tables("SpecifyBreif").Select("tagname = 'SpecifyBreif'")
                If dr.Length > 0 Then
                    ' The amount is multiplied by 10 raised to the absolute exponent. With
                    ' decimalpontition 2 and an Amount of 1.5, AD becomes 150.
                    AD = CDbl(FIND_BOX(dr(0)("Amount"), "A") * (Math.Pow(10, Math.Abs(decimalpontition))))
                End If

                dr = deltas.Tables("SpecifyBreif").Select("tagname = 'SpecifyBreif'")
                If dr.Length > 0 Then
                    AE = CDbl(FIND_BOX(dr(0)("Amount"), "A") * (Math.Pow(10, Math.Abs(decimalpontition))))
                End If

                dr = deltas.Tables("SpecifyBreif").Select("tagname = 'Compute'")
                If dr.Length > 0 Then
                    AF = CDbl(FIND_BOX(dr(0)("Amount"), "A") * (Math.Pow(10, Math.Abs(decimalpontition))))
                End If

            End If

        End If
    End Sub


    ''' <summary>
    ''' Not the Load event handler; only sendoption calls it. The layout must come before the fill,
    ''' because the fill finds parameter rows by the column A flags and column G tags set up during
    ''' layout. DoEvents lets the wait form paint while the work runs on the UI thread.
    ''' </summary>
    Private Sub Form_Load()
        WaitForm = New frm_wait
        WaitForm.Show()

        Application.DoEvents()

        ExportToExcel()

        FillFinancialParameters()

        WaitForm.Close()

        Application.DoEvents()
        WaitForm.Dispose()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Clears the amount in E and the B cell, and sets the ID in F to -1, for every row from 10 to
    ''' RowsToProtect. After a save, rows with no stored record then carry ID -1 until the next
    ''' fill. Each row's exception is swallowed, so one bad cell does not stop the rest.
    ''' </summary>
    Private Sub MyProtectExcel()

        Dim Myi As Integer

        For Myi = 10 To RowsToProtect

            Try
                Me.AxSpreadsheet1.ActiveSheet.Range("B" & Myi).Value = ""
                Me.AxSpreadsheet1.ActiveSheet.Range("E" & Myi).Value = ""
                Me.AxSpreadsheet1.ActiveSheet.Range("F" & Myi).Value = -1
                current_col_RateInYear = 0
                current_row_RateInYear = 0
            Catch ex As Exception

            End Try

        Next


    End Sub


    ''' <summary>
    ''' Builds the sheet layout rather than exporting it. It adds three section headers and hides
    ''' columns B, F and G, which hold the internal ID and tag data. It then adds one labelled entry
    ''' per parameter, giving the row, the following row and the tag name that later loads and saves
    ''' key on.
    ''' </summary>
    Private Sub ExportToExcel()
        SetHeader("B10", 2, 7, "Key Audit Matters")
        SetHeader("B33", 2, 7, "Other Reporting Matters")
        SetHeader("B53", 2, 7, "Expected Credit Loss")

        Me.AxSpreadsheet1.ActiveSheet.Columns(2).Hidden = 1
        Me.AxSpreadsheet1.ActiveSheet.Columns(6).Hidden = 1
        Me.AxSpreadsheet1.ActiveSheet.Columns(7).Hidden = 1


        Me.AxSpreadsheet1.ActiveSheet.Protection.AllowInsertingColumns = False
        Me.AxSpreadsheet1.ActiveSheet.Protection.AllowDeletingColumns = False
        Me.AxSpreadsheet1.ActiveSheet.Protection.AllowFiltering = False

        ' Set before the AppendCheckBox calls and reduced by one afterwards, so the final value is
        ' 169.
        RowsToProtect = 170

        AppendCheckBox("C", "E10", True, 10, "Key audit matter 1", 11, "KAM1", False)
        AppendCheckBox("C", "E12", True, 12, "Key audit matter 2", 13, "KAM2", False)
        AppendCheckBox("C", "E14", True, 14, "Material uncertainty on assets", 15, "Material_Assest", False)
        AppendCheckBox("C", "E34", True, 34, "Cards issued during the year", 35, "Card_on_sub", False)
        AppendCheckBox("C", "E51", True, 51, "Other assurance services", 52, "Other_Assurance", False)
        AppendCheckBox("C", "E55", True, 55, "Breaches reported", 56, "Breaches", False)
        AppendCheckBox("C", "E58", True, 58, "Significant investments", 59, "TrailInv_Significance", False)
        AppendCheckBox("C", "E61", True, 61, "Investment compliance", 62, "TrailInv_Combliance", False)
        AppendCheckBox("C", "E66", True, 66, "Internal control", 67, "Trial_internal_control", False)
        AppendCheckBox("C", "E70", True, 70, "Internal fraud", 71, "Trial_internal_fraud", False)
        AppendCheckBox("C", "E74", True, 74, "Internal needs", 75, "Trial_internal_needs", False)
        AppendCheckBox("C", "E78", True, 78, "Funds managed", 79, "Funds_Managed", False)
        AppendCheckBox("C", "E80", True, 80, "Essential services", 81, "Sent_essential", False)
        AppendCheckBox("C", "E84", True, 84, "Approximation in accounts", 85, "Account_Approx", False)
        AppendCheckBox("C", "E88", True, 88, "Other insurance business", 89, "Other_Insurance_busi", False)
        AppendCheckBox("C", "E92", True, 92, "Classification of debt", 93, "Classification_Debt", False)
        AppendCheckBox("C", "E97", True, 97, "Opening annual expected credit loss", 98, "Opening_Annual", False)
        AppendCheckBox("C", "E99", True, 99, "Flow between stages", 100, "Flow_Between_Stage", False)
        AppendCheckBox("C", "E118", True, 118, "NPV on realisation", 119, "NPV_realisation", False)
        AppendCheckBox("C", "E121", True, 121, "Sensitivity measures", 122, "Sensitivity_Measures", False)
        AppendCheckBox("C", "E123", True, 123, "Going concern", 124, "Going_Concern", False)
        AppendCheckBox("C", "E125", True, 125, "Related party transactions", 126, "Related_Party", False)
        AppendCheckBox("C", "E127", True, 127, "Contingent liabilities", 128, "Contingent_Liab", False)
        AppendCheckBox("C", "E129", True, 129, "Subsequent events", 130, "Subsequent_Events", False)
        AppendCheckBox("C", "E131", True, 131, "Segment information", 132, "Segment_Info", False)
        AppendCheckBox("C", "E133", True, 133, "Lease commitments", 134, "Lease_Commitments", False)
        AppendCheckBox("C", "E135", True, 135, "Deferred tax", 136, "Deferred_Tax", False)
        AppendCheckBox("C", "E137", True, 137, "Employee benefits", 138, "Employee_Benefits", False)
        AppendCheckBox("C", "E139", True, 139, "Impairment loss", 140, "Impairment_Loss", False)
        AppendCheckBox("C", "E141", True, 141, "Fair value measurement", 142, "Fair_Value", False)
        AppendCheckBox("C", "E143", True, 143, "Hedge accounting", 144, "Hedge_Accounting", False)
        AppendCheckBox("C", "E145", True, 145, "Share capital", 146, "Share_Capital", False)
        AppendCheckBox("C", "E147", True, 147, "Borrowing cost", 148, "Borrowing_Cost", False)
        AppendCheckBox("C", "E149", True, 149, "Provisions", 150, "Provisions", False)
        AppendCheckBox("C", "E151", True, 151, "Government grants", 152, "Government_Grant", False)
        AppendCheckBox("C", "E153", True, 153, "Foreign currency transactions", 154, "Foreign_Currency", False)
        AppendCheckBox("C", "E155", True, 155, "Prior period items", 156, "Prior_Period", False)
        AppendCheckBox("C", "Financial Parameter", True, 157, "Dividend", 158, "Dividend", False)
        AppendCheckBox("C", "E159", True, 159, "Earnings per share", 160, "Earnings_Per_Share", False)
        AppendCheckBox("C", "E161", True, 161, "Restatement", 162, "Restatement", False)
        AppendCheckBox("C", "E163", True, 163, "Reclassification", 164, "Reclassification", False)
        AppendCheckBox("C", "E165", True, 165, "Capital adequacy", 166, "Capital_Adequacy", False)
        AppendCheckBox("C", "E167", True, 167, "Liquidity risk", 168, "Liquidity_Risk", False)
        AppendCheckBox("C", "E169", True, 169, "Remarks", 170, "Remarks", False)

        RowsToProtect = RowsToProtect - 1
    End Sub

    ''' <summary>
    ''' Checks every flagged row, then queues all records and writes them in one Insert call. A
    ''' negative amount stops the save, selects the cell and warns, except for the free-text tags
    ''' listed here. Nothing is written in that case, because Insert has not yet been called.
    ''' </summary>
    Private Sub SaveData()
        Dim strTag As String = ""
        Dim strPriorPeriod As String = "Prior_Period"
        Dim strRestatement As String = "Restatement"
        Dim strReclassification As String = "Reclassification"
        Dim strNotes As String = "Notes"
        Dim strRemarks As String = "Remarks"

        WaitForm = New frm_wait
        WaitForm.Show()
        Application.DoEvents()

        objwebtelexception = BrasatiaException.BrasatiaException.getNewObject()
        ' One BLL object collects every record for this save. Each AddFinancialParameter call adds
        ' the values currently set on Data_FinancialParameters, so all fields must be set before
        ' each call.
        objfp = New FinancialParameter_BLL

        Dim intRow As Integer
        For intRow = 10 To RowsToProtect
            If FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("A" & intRow).Value, "I") = 1 Then
                strTag = CStr(FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("G" & intRow).Value, "S"))
                If strTag <> strPriorPeriod And strTag <> strRestatement And strTag <> strReclassification And strTag <> strNotes And strTag <> strRemarks And FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("E" & intRow).Value, "A") < 0 Then
                    WaitForm.Close()
                    Me.AxSpreadsheet1.ActiveSheet.Range("E" & intRow).Select()
                    MessageBox.Show(CStr("Please enter a valid value for " & FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("C" & intRow).Value, "S")), ActiveTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                objfp.Data_FinancialParameters.ID = FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("F" & intRow).Value, "I")
                objfp.Data_FinancialParameters.Fyear = intfyear
                objfp.Data_FinancialParameters.Amount = FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("E" & intRow).Value, "A")
                objfp.Data_FinancialParameters.FlagC2 = strFlag
                objfp.Data_FinancialParameters.TagName = CStr(FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("G" & intRow).Value, "S"))
                objfp.AddFinancialParameter()
            End If
        Next

        ' These four calls queue the non-grid records on the same objfp. They must run before
        ' Insert so that they are written together with the grid rows.
        SaveFinancialParameters()
        SaveFinancialParameters1()
        ExportDataFromDLS("fromrow", CDbl(FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("F").Value, "A")), current_col_RateInYear)
        ExportDataFromDLS("torow", CDbl(FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("G").Value, "A")), current_row_RateInYear)

        ' On success the grid is cleared and reloaded from the database, so E and F show the
        ' stored amounts and the IDs just assigned. On failure the sheet is left as it was and the
        ' database error text is shown.
        If objfp.Insert(objwebtelexception, SystemSetting.FglCon) Then
            MyProtectExcel()
            FillFinancialParameters()
            WaitForm.Close()
            Application.DoEvents()
            Dim dialog As DialogResult = MessageBox.Show("Record Saved Successfully", ActiveTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            WaitForm.Close()
            Application.DoEvents()
            Dim dialog As DialogResult = MessageBox.Show(objwebtelexception.DatabaseError, ActiveTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        objfp = Nothing
        WaitForm.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Stores the lease answer as an amount: 2 for Yes and 1 for No. FillFinancialParameters reads
    ''' 2 back as Yes and any other value as No. The ID comes from rb_No.Tag, which the fill sets
    ''' from the stored record.
    ''' </summary>
    Private Sub SaveFinancialParameters()

        objfp.Data_FinancialParameters.ID = FIND_BOX(rb_No.Tag, "I")
        objfp.Data_FinancialParameters.Fyear = intfyear
        If rb_yes.Checked = True Then
            objfp.Data_FinancialParameters.Amount = 2
        Else
            objfp.Data_FinancialParameters.Amount = 1
        End If
        objfp.Data_FinancialParameters.FlagC2 = strFlag
        objfp.Data_FinancialParameters.TagName = lblwhr_operating_lease_finan_yesno.Tag.ToString
        objfp.AddFinancialParameter()

    End Sub

    ''' <summary>
    ''' Queues the "FinSum" record, which carries the _Detail text in FlagC1. Its ID comes from
    ''' lbl_detail.Tag, set during the fill.
    ''' </summary>
    Private Sub SaveFinancialParameters1()

        objfp.Data_FinancialParameters.ID = FIND_BOX(lbl_detail.Tag, "I")
        objfp.Data_FinancialParameters.Fyear = intfyear
        objfp.Data_FinancialParameters.FlagC1 = _Detail
        objfp.Data_FinancialParameters.FlagC2 = strFlag
        objfp.Data_FinancialParameters.TagName = "FinSum"
        objfp.AddFinancialParameter()

    End Sub
    ''' <summary>
    ''' Despite its name, this only queues one record with the given tag, amount and ID on the
    ''' shared objfp. It assumes objfp was already created by SaveData.
    ''' </summary>
    Private Sub ExportDataFromDLS(ByVal TagName As String, ByVal currencyValue As Double, ByVal currencyID As Integer)

        objfp.Data_FinancialParameters.ID = currencyID
        objfp.Data_FinancialParameters.Fyear = intfyear
        objfp.Data_FinancialParameters.Amount = currencyValue
        objfp.Data_FinancialParameters.FlagC2 = strFlag
        objfp.Data_FinancialParameters.TagName = TagName

        objfp.AddFinancialParameter()
    End Sub

    ''' <summary>
    ''' Loads the stored records for the flag and year. It writes each matching amount and ID into
    ''' columns E and F of rows 10 to RowsToProtect whose column A flag is 1, then restores the
    ''' radio buttons, the detail text and the fromrow/torow values. getSPECIFIC_CODE has to run
    ''' before deltas is cleared at the end, because it reads the same DataSet.
    ''' </summary>
    Private Sub FillFinancialParameters()

        objfp = New FinancialParameter_BLL
        deltas = objfp.GetData(strFlag, intfyear, SystemSetting.FglCon)
        objfp = Nothing
        If deltas IsNot Nothing Then
            If deltas.Tables("data") IsNot Nothing Then
                If deltas.Tables("data").Rows.Count > 0 Then
                    Dim intCmt As Integer
                    For intCmt = 10 To RowsToProtect
                        If FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("A" & intCmt).Value, "I") = 1 Then
                            ' The row's column G tag, trimmed, is matched against the tagname of
                            ' the loaded records; only the first match is used.
                            Dim drdata() As DataRow = deltas.Tables("data").Select("tagname='" & FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("G" & intCmt).Value, "S").ToString.Trim & "'")
                            If drdata.Length > 0 Then
                                ' Amounts are shown rounded to whole numbers by the "0" format.
                                ' For example, a stored 1234.6 is shown as "1235" and is then
                                ' saved back as that rounded value.
                                Me.AxSpreadsheet1.ActiveSheet.Range("E" & intCmt).Value = Val(FIND_BOX(drdata(0)("Amount"), "A")).ToString("0")
                                Me.AxSpreadsheet1.ActiveSheet.Range("F" & intCmt).Value = FIND_BOX(drdata(0)("ID"), "I")
                            End If

                        End If

                    Next


                    Dim drdis() As DataRow = deltas.Tables("data").Select("tagname='" & FIND_BOX(lblwhr_operating_lease_finan_yesno.Tag.ToString, "S").ToString.Trim & "'")
                    If drdis.Length > 0 Then
                        If Val(FIND_BOX(drdis(0)("Amount"), "A")) = 2 Then
                            rb_yes.Checked = True
                        Else
                            rb_No.Checked = True
                        End If
                        rb_No.Tag = FIND_BOX(drdis(0)("ID"), "I")
                    End If
                    Dim drre() As DataRow = deltas.Tables("data").Select("tagname='FinSum'")
                    If drre.Length > 0 Then
                        lbl_detail.Tag = FIND_BOX(drre(0)("ID"), "I")
                        _Detail = NullToString(drre(0)("FlagC1")).Trim
                    End If

                    ' The fromrow/torow values are restored only for a non-zero year. If no stored
                    ' record is found, the two IDs keep their earlier values.
                    If intfyear <> 0 Then
                        Dim drint As DataRow() = deltas.Tables("data").Select("tagname='fromrow'")
                        If drint.Length > 0 Then
                            current_col_RateInYear = FIND_BOX(drint(0)("ID"), "I")
                            Me.AxSpreadsheet1.ActiveSheet.Range("F").Value = Val(FIND_BOX(drint(0)("Amount"), "A")).ToString("0")
                        End If

                        Dim drInt1 As DataRow() = deltas.Tables("data").Select("tagname='torow'")
                        If drInt1.Length > 0 Then
                            current_row_RateInYear = FIND_BOX(drInt1(0)("ID"), "I")
                            Me.AxSpreadsheet1.ActiveSheet.Range("G").Value = Val(FIND_BOX(drInt1(0)("Amount"), "A")).ToString("0")
                        End If

                    End If
                End If
            End If

            getSPECIFIC_CODE()
        End If
        deltas = Nothing

    End Sub


    Private Sub frm_FinParameter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.WindowState = FormWindowState.Normal

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Turns sheet protection on or off depending on where a key is pressed. In row 9 or column C,
    ''' protection is turned on if it is off, then the handler waits 99 ms and sends F9. Column F
    ''' gets the same treatment unless the cell is in row 10 or row 4. Because And binds tighter
    ''' than Or, a year of -1 protects column F in every row. Any other cell turns protection off so
    ''' it can be edited; for example, a key pressed in F10 with year 2023 lands here.
    ''' </summary>
    Private Sub AxSpreadsheet1_KeyDownEvent(ByVal sender As System.Object, ByVal e As AxMicrosoft.Office.Interop.Owc11.ISpreadsheetEventSink_KeyDownEvent) Handles AxSpreadsheet1.KeyDownEvent
        If Me.AxSpreadsheet1.ActiveCell.Row = 9 Or Me.AxSpreadsheet1.ActiveCell.Column = 3 Then
            If Me.AxSpreadsheet1.ActiveSheet.Protection.Enabled = False Then
                Me.AxSpreadsheet1.ActiveSheet.Protection.Enabled = True
                Threading.Thread.Sleep(99)
                SendKeys.Send("{F9}")
            End If
        ElseIf Me.AxSpreadsheet1.ActiveCell.Column = 6 And (Me.AxSpreadsheet1.ActiveCell.Row <> 10 And Me.AxSpreadsheet1.ActiveCell.Row <> 4 Or intfyear = -1) Then
            If Me.AxSpreadsheet1.ActiveSheet.Protection.Enabled = False Then
                Me.AxSpreadsheet1.ActiveSheet.Protection.Enabled = True
                Threading.Thread.Sleep(99)
                SendKeys.Send("{F9}")
            End If
        Else
            Me.AxSpreadsheet1.ActiveSheet.Protection.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The description dialog opens only when Yes is selected. Otherwise a warning is shown and the
    ''' chosen button is ignored.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If rb_yes.Checked = True Then
            Dim hr As New frm_Descrpititon
            hr.SendOption("Note for completion of FS")
            hr.ShowDialog()
        Else
            Dim dialog As DialogResult = MessageBox.Show("Checkbox must be checked on Yes", ActiveTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
        End If

    End Sub

    ''' <summary>
    ''' The active cell is moved to B10 before CheckBox reads the cells. SaveData runs only when
    ''' every cross-check passes.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        AxSpreadsheet1.ActiveSheet.Range("B10").Select()
        If CheckBox() = True Then
            SaveData()
        End If
    End Sub
    ''' <summary>
    ''' Runs the cross-checks in order, shows the message for the first failure only and returns
    ''' False; it returns True only if every check passes. For example, with AD = AE = 200 and D97 =
    ''' 500, the check at 678 fails because 500 &gt; 400. If D97 is 300 but D100 + D101 is 350, the
    ''' next check fails. The buttons the user picks in these messages are not read.
    ''' </summary>
    Private Function CheckBox() As Boolean

        Dim IsValid As Boolean = True

        If FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("D33").Value, "A") > FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("D34").Value, "A") Then
            IsValid = False
            MessageBox.Show("Card Issue remark should match the number of Cards issued", ActiveTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
        ElseIf FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("D54").Value, "A") > FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("D56").Value, "A") Then
            IsValid = False
            Dim dialog As DialogResult = MessageBox.Show("Operating expense should match the break up given", ActiveTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
        ElseIf FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("D97").Value, "A") > AD + AE Then
            IsValid = False
            MessageBox.Show("Opening Annual expected credit loss cannot exceed Total Advances.", ActiveTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
        ElseIf FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("D97").Value, "A") < FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("D100").Value, "A") + FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("D101").Value, "A") Then
            IsValid = False
            MessageBox.Show("Transfer between stage, net figure should match the  recoveries from written off account and write off figures given in the Note", ActiveTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
        ElseIf FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("D89").Value, "A") > AD + AE Then
            IsValid = False
            Dim dialog As DialogResult = MessageBox.Show("ECL opening figure should match the accounts figure given in note", ActiveTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
        ElseIf FIND_BOX(Me.AxSpreadsheet1.ActiveSheet.Range("D98").Value, "A") < AF Then
            IsValid = False
            Dim dialog As DialogResult = MessageBox.Show("Change with CCE during the year in RMB TERMS, value cannot be more than loans and advances of RMB TERMS", ActiveTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
        Else
            Return IsValid
        End If

        Return IsValid
    End Function

    ''' <summary>
    ''' Clearing _Detail here means the "FinSum" record is saved with empty text whenever No is
    ''' selected.
    ''' </summary>
    Private Sub rb_No_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_No.CheckedChanged
        If rb_No.Checked = True Then
            _Detail = ""
        End If
    End Sub

    ''' <summary>
    ''' Protection is turned off so the export includes the whole sheet. It is not turned back on
    ''' here; the KeyDown handler turns it on again on the next key press in a protected area.
    ''' </summary>
    Private Sub btn_export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_export.Click
        If Me.AxSpreadsheet1.ActiveSheet.Protection.Enabled = True Then
            Me.AxSpreadsheet1.ActiveSheet.Protection.Enabled = False
        End If
        Me.AxSpreadsheet1.Export()
    End Sub


    ''' <summary>
    ''' Keeps a single frm_FinancialParameters instance in frmFinancialParameters. A new one is
    ''' created, attached to the main MDI window and initialised when none exists or the old one was
    ''' disposed; otherwise the existing one is focused. This form closes in every case.
    ''' </summary>
    Private Sub btn_guid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_NView.Click
        Dim frmFinancialParameters As frm_FinancialParameters
        If frmFinancialParameters Is Nothing Then
            frmFinancialParameters = New frm_FinancialParameters()
            frmFinancialParameters.MdiParent = MainMDIForm
            frmFinancialParameters.sendoption("Financial Parameters")
            frmFinancialParameters.Show()
        Else
            If frmFinancialParameters.IsDisposed Then
                frmFinancialParameters = New frm_FinancialParameters()
                frmFinancialParameters.MdiParent = MainMDIForm
                frmFinancialParameters.sendoption("Financial Parameters")
                frmFinancialParameters.Show()
            Else
                Dim a As Boolean = frmFinancialParameters.Focus()
            End If
        End If

        Me.Close()

    End Sub

End Class
