Imports BrasatiaException
Imports W23ACBLL
Imports W23ACEntity
Imports WebControl
Imports WebControlCS

Partial Public Class formAOC4
    Inherits System.Windows.Forms.Form

    Private WithEvents AxFramerControl1 As AxDSOFramer.AxFramerControl
    Private WithEvents AxFramerControl2 As AxDSOFramer.AxFramerControl
    Private WithEvents AxFramerControl3 As AxDSOFramer.AxFramerControl
    Private WithEvents AxFramerControl4 As AxDSOFramer.AxFramerControl

    ''' <summary>
    ''' A new wait form is created for each reload or save, and it is disposed when that operation
    ''' ends.
    ''' </summary>
    Dim frmwaitobj As frm_wait
    ''' <summary>
    ''' Sets the last spreadsheet row that SaveFormData reads, starting at row 12; formAOC4_Load
    ''' sets it to 30, so 19 rows are read.
    ''' </summary>
    Dim totCouseFound As Integer
    Dim totCourseProvided As Integer
    Dim totCertFound As Integer
    Dim totCertProvided As Integer
    ''' <summary>
    ''' Financial year read in SendOption; it is stamped on most saved records and is the key for
    ''' GetData. Until SendOption runs it holds 0.
    ''' </summary>
    Dim fYear As Integer
    ''' <summary>
    ''' Filled by FormBind with the stored rows for the current year and company, before
    ''' FillFormData runs.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' Created at the start of a save or load and set to Nothing afterwards; the Save and Bind
    ''' helpers write into its Data_ buffers, so they only work while btnSave_Click holds an
    ''' instance.
    ''' </summary>
    Dim aoc4bl As AOC4_BLL
    Dim exc1 As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Prepares the form for its caller: it applies the shared form settings, reads the financial
    ''' year and fixes the grid layouts, so it must run before any save or reload.
    ''' </summary>
    Public Sub SendOption()
        Common.GenFunction.FormSetting(Me)
        fYear = Common.Glob.GetFYear()
        totCertProvided = 0
        SetSheetColumns()
    End Sub

    ''' <summary>
    ''' Shows the wait form and calls Application.DoEvents so it paints before the blocking loads.
    ''' It then disables the controls, loads the answers, certificate data and expenditure sections,
    ''' and closes and disposes the wait form.
    ''' </summary>
    Private Sub ReloadData()
        frmwaitobj = New frm_wait
        frmwaitobj.Show()
        Application.DoEvents()
        Common.GenFunction.FormControlsState(Me, False, "", "", "", "", "", "", "", "")
        FormBind()
        CertBind()
        ExpenditureBind()
        frmwaitobj.Close()
        Application.DoEvents()
        frmwaitobj.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Maximizes the window, starts the background worker and sets the row limits used when reading
    ''' the grids.
    ''' </summary>
    Private Sub formAOC4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        BackgroundWorker1.RunWorkerAsync()
        totCouseFound = 30
        totCourseProvided = 30
        totCertFound = 50
    End Sub

    ''' <summary>
    ''' Also bound to btnColumns. Each grid gets 20-wide captioned columns, and the column after the
    ''' last caption is hidden with width zero. Protection blocks inserting or deleting columns and
    ''' filtering, so the column letters that SaveFormData reads stay fixed.
    ''' </summary>
    Private Sub SetSheetColumns() Handles btnColumns.Click
        SetHeaderSheet1("Col1", 1, 20, "Caption1")
        SetHeaderSheet1("Col2", 2, 20, "Caption2")
        SetHeaderSheet1("Col3", 3, 20, "Caption3")
        SetHeaderSheet1("Col4", 4, 20, "Caption4")
        SetHeaderSheet1("Col5", 5, 20, "Caption5")
        SetHeaderSheet1("Col6", 6, 20, "Caption6")
        SetHeaderSheet1("Col7", 7, 20, "Caption7")
        SetHeaderSheet1("Col8", 8, 20, "Caption8")
        SetHeaderSheet1("Col9", 9, 20, "Caption9")
        ' Column 10 is J, which holds the row id that SaveFormData reads back so that existing
        ' rows keep their identity.
        AxSpreadsheet1.ActiveSheet.Columns(10).ColumnWidth = 0
        AxSpreadsheet1.ActiveSheet.Protection.AllowInsertingColumns = False
        AxSpreadsheet1.ActiveSheet.Protection.AllowDeletingColumns = False
        AxSpreadsheet1.ActiveSheet.Protection.AllowFiltering = False

        SetHeaderSheet2("Col1", 1, 20, "Caption10")
        SetHeaderSheet2("Col2", 2, 20, "Caption11")
        SetHeaderSheet2("Col3", 3, 20, "Caption12")
        SetHeaderSheet2("Col4", 4, 20, "Caption13")
        SetHeaderSheet2("Col5", 5, 20, "Caption14")
        SetHeaderSheet2("Col6", 6, 20, "Caption15")
        SetHeaderSheet2("Col7", 7, 20, "Caption16")
        ' The same hidden-column and protection pattern as the first grid, here hiding column 8.
        AxSpreadsheet2.ActiveSheet.Columns(8).ColumnWidth = 0
        AxSpreadsheet2.ActiveSheet.Protection.AllowInsertingColumns = False
        AxSpreadsheet2.ActiveSheet.Protection.AllowDeletingColumns = False
        AxSpreadsheet2.ActiveSheet.Protection.AllowFiltering = False

        SetHeaderSheet3("Col1", 1, 20, "Caption10")
        SetHeaderSheet3("Col2", 2, 20, "Caption11")
        SetHeaderSheet3("Col3", 3, 20, "Caption12")
        SetHeaderSheet3("Col4", 4, 20, "Caption13")
        SetHeaderSheet3("Col5", 5, 20, "Caption14")
        SetHeaderSheet3("Col6", 6, 20, "Caption15")
        ' The third grid hides column 7 after its six captioned columns.
        AxSpreadsheet3.ActiveSheet.Columns(7).ColumnWidth = 0
        AxSpreadsheet3.ActiveSheet.Protection.AllowInsertingColumns = False
        AxSpreadsheet3.ActiveSheet.Protection.AllowDeletingColumns = False
        AxSpreadsheet3.ActiveSheet.Protection.AllowFiltering = False
    End Sub

    ''' <summary>
    ''' Escape closes the form. A form-level KeyDown only sees keys typed into child controls when
    ''' KeyPreview is on.
    ''' </summary>
    Private Sub formAOC4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs only when checkingForm approves the input. It gathers every section into one AOC4_BLL
    ''' buffer and writes them all with a single Insert for the current company code.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If checkingForm() Then

            frmwaitobj = New frm_wait
            frmwaitobj.Show()
            Me.Refresh()

            ' exc1 collects the error details that Insert reports; its DatabaseError text is shown
            ' on failure.
            exc1 = BrasatiaException.BrasatiaException.getNewObject()
            aoc4bl = New W23ACBLL.AOC4_BLL

            ' All four collectors must run before Insert, because they only append records to the
            ' aoc4bl buffers.
            SavingBind()
            SaveFormData()
            SaveCertData()
            SaveEspenditure()

            ' Insert gives True once every record is written; False takes the error branch.
            If aoc4bl.Insert(Common.Glob.sUCie, exc1) Then
                ' After a successful insert the controls are reloaded from the database, so each
                ' control's Tag holds the stored id for the next save.
                Common.GenFunction.FormControlsState(Me, False, "", "", "", "", "", "", "", "")
                FormBind()
                CertBind()
                ExpenditureBind()
                frmwaitobj.Close()
                Me.Refresh()

                Dim Message As DialogResult
                Message = MessageBox.Show(classMessage.Success, Common.Glob.Massage_caption, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                frmwaitobj.Close()
                Application.DoEvents()
                Dim Message As DialogResult
                Message = MessageBox.Show(exc1.DatabaseError, Common.Glob.Massage_caption, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)

            End If

        End If

        ' This cleanup runs in both branches, and also when checkingForm rejects the input.
        aoc4bl = Nothing
        If frmwaitobj IsNot Nothing Then frmwaitobj.Dispose()
        Me.Refresh()

    End Sub

#Region "iscrizione Albo"
    ''' <summary>
    ''' Turns each row from 12 to totCouseFound of the first grid into one record. The columns map
    ''' as J id, A project, B mode, C FlagC2, D sector, E local area, F amount, G amount spent, H
    ''' cumulative report and I FlagC1. Every row in that range is added, whether blank or not.
    ''' </summary>
    Private Sub SaveFormData()

        For r = 12 To totCouseFound
            ' Each cell passes through NullCheck with a fallback code that matches the type it is
            ' cast to: "B" for the Long id, "E" for the Double amounts and "" for text.
            aoc4bl.Data_frmAOC4.id = CType(Common.GenFunction.NullCheck(AxSpreadsheet1.ActiveSheet.Range("J" + CStr(r)).Value, "B"), Long)
            aoc4bl.Data_frmAOC4.CsrProject = CType(Common.GenFunction.NullCheck(AxSpreadsheet1.ActiveSheet.Range("A" + CStr(r)).Value, ""), String)
            aoc4bl.Data_frmAOC4.Sector = CType(Common.GenFunction.NullCheck(AxSpreadsheet1.ActiveSheet.Range("D" + CStr(r)).Value, ""), String)
            aoc4bl.Data_frmAOC4.LocalArea = CType(Common.GenFunction.NullCheck(AxSpreadsheet1.ActiveSheet.Range("E" + CStr(r)).Value, ""), String)
            aoc4bl.Data_frmAOC4.FlagC2 = CType(Common.GenFunction.NullCheck(AxSpreadsheet1.ActiveSheet.Range("C" + CStr(r)).Value, ""), String)
            aoc4bl.Data_frmAOC4.Amount = CType(Common.GenFunction.NullCheck(AxSpreadsheet1.ActiveSheet.Range("F" + CStr(r)).Value, "E"), Double)
            aoc4bl.Data_frmAOC4.AmountSpent = CType(Common.GenFunction.NullCheck(AxSpreadsheet1.ActiveSheet.Range("G" + CStr(r)).Value, "E"), Double)
            aoc4bl.Data_frmAOC4.camulativereport = CType(Common.GenFunction.NullCheck(AxSpreadsheet1.ActiveSheet.Range("H" + CStr(r)).Value, ""), String)

            aoc4bl.Data_frmAOC4.ModeAmount = CType(Common.GenFunction.NullCheck(AxSpreadsheet1.ActiveSheet.Range("B" + CStr(r)).Value, ""), String)

            aoc4bl.Data_frmAOC4.FlagC1 = CType(Common.GenFunction.NullCheck(AxSpreadsheet1.ActiveSheet.Range("I" + CStr(r)).Value, ""), String)
            ' Every grid row carries the form's financial year, not a year from the sheet.
            aoc4bl.Data_frmAOC4.Fyear = fYear
            aoc4bl.AddfrmAoc4()
        Next

        ' The detail save runs after all grid rows have been appended.
        SaveFormDataDetail()

    End Sub
#End Region

#Region "input part"

    ''' <summary>
    ''' Each call appends one record, and the overload is chosen by control type. The year labels
    ''' are saved first as records of their own. The amounts and values for each year then take
    ''' their FYear from that label's text, so lblYear1 to lblYear3 must hold numeric text or CLng
    ''' throws.
    ''' </summary>
    Private Sub SavingBind()
        TextBindAdd(Label1, TextBox1)
        TextBindAdd(Label2, TextBox2)
        TextBindAdd(Label3, TextBox3)
        TextBindAdd2(Label4, TextBox4)
        TextBindAdd(Label5, CBcaph7_1)
        TextBindAdd(Label6, TextBox5)
        TextBindAdd(Label7, TextBox6)
        TextBindAdd(Label8, TextBox7)
        ' The saved record's key is the year label's Name rather than its Tag, for example
        ' "lblYear1".
        LabelBindAdd(lblAmount, lblYear1)
        LabelBindAdd(lblAmount, lblYear2)
        LabelBindAdd(lblAmount, lblYear3)
        ' With lblYear2 the key becomes "Amount_lblYear2", and FYear is the number shown in
        ' lblYear2.
        TextBindAdd(lblAmount, lblYear1, txtAmount1)
        TextBindAdd(lblAmount, lblYear2, txtAmount2)
        TextBindAdd(lblAmount, lblYear3, txtAmount3)
        ' The same scheme as the amounts, with the prefix "value_", so each year stores two
        ' separate records.
        TextBindAdd2(lblValue, lblYear1, txtValue1)
        TextBindAdd2(lblValue, lblYear2, txtValue2)
        TextBindAdd2(lblValue, lblYear3, txtValue3)
        TextBindAdd(Label40, CBcaph7_2)
        TextBindAdd(lbl_poli, rb_ploiY, rb_ploiN)
        TextBindAdd(lbl_othSpecify, Txt_othsefy)
    End Sub

    ''' <summary>
    ''' The id comes from the control's Tag, which holds the stored id after a reload. The answer's
    ''' key comes from the label's Tag.
    ''' </summary>
    Private Sub TextBindAdd(ByVal Label As Label, ByVal text As TextBox)
        aoc4bl.Data_FormAOC4.id = CType(Common.GenFunction.NullCheck(text.Tag, "B"), Long)
        aoc4bl.Data_FormAOC4.DataInput = text.Text
        aoc4bl.Data_FormAOC4.FlagC1 = Label.Tag
        aoc4bl.Data_FormAOC4.FYear = fYear
        aoc4bl.AddFormAOC4()
    End Sub

    Private Sub LabelBindAdd(ByVal Label As Label, ByVal Label2 As Label)
        aoc4bl.Data_FormAOC4.id = CType(Common.GenFunction.NullCheck(Label2.Tag, "B"), Long)
        aoc4bl.Data_FormAOC4.DataInput = Label2.Text
        aoc4bl.Data_FormAOC4.FlagC1 = Label2.Name
        aoc4bl.Data_FormAOC4.FYear = CLng(Label2.Text)
        aoc4bl.AddFormAOC4()
    End Sub

    ''' <summary>
    ''' Keys the record by "Amount_" plus the year label's name, and files it under the year shown
    ''' in that label instead of fYear.
    ''' </summary>
    Private Sub TextBindAdd(ByVal Label As Label, ByVal Label2 As Label, ByVal text As TextBox)

        aoc4bl.Data_FormAOC4.id = CType(Common.GenFunction.NullCheck(text.Tag, "B"), Long)
        aoc4bl.Data_FormAOC4.DataInput = text.Text
        aoc4bl.Data_FormAOC4.FlagC1 = "Amount_" + Label2.Name
        aoc4bl.Data_FormAOC4.FYear = CLng(Label2.Text)
        aoc4bl.AddFormAOC4()

    End Sub

    ''' <summary>
    ''' Keys the record by "value_" plus the year label's name, with FYear parsed from the label
    ''' text.
    ''' </summary>
    Private Sub TextBindAdd2(ByVal Label As Label, ByVal Label2 As Label, ByVal text As TextBox)
        aoc4bl.Data_FormAOC4.id = CType(Common.GenFunction.NullCheck(text.Tag, "B"), Long)
        aoc4bl.Data_FormAOC4.DataInput = text.Text
        aoc4bl.Data_FormAOC4.FlagC1 = "value_" + Label2.Name
        aoc4bl.Data_FormAOC4.FYear = CLng(Label2.Text)
        aoc4bl.AddFormAOC4()

    End Sub

    ''' <summary>
    ''' Stores the ItemData of the selected entry rather than its visible text. If that lookup
    ''' throws, the exception is ignored and the record is still added.
    ''' </summary>
    Private Sub TextBindAdd(ByVal Label As Label, ByVal combo As WebControl.WebCombo)
        aoc4bl.Data_FormAOC4.id = CType(Common.GenFunction.NullCheck(combo.Tag, "B"), Long)
        Try
            ' With nothing chosen the list gives no value: the answer is saved empty, as it is shown again.
            aoc4bl.Data_FormAOC4.datainput = Convert.ToString(combo.ItemData(combo.SelectedIndex))

        Catch ex As Exception


        End Try

        aoc4bl.Data_FormAOC4.FYear = fYear
        aoc4bl.Data_FormAOC4.FlagC1 = Label.Tag
        aoc4bl.AddFormAOC4()
    End Sub

    ''' <summary>
    ''' Writes the same fields as the TextBox overload of TextBindAdd: the Tag id, the text, the
    ''' label Tag as key and fYear.
    ''' </summary>
    Private Sub TextBindAdd2(ByVal Label As Label, ByVal text As TextBox)
        aoc4bl.Data_FormAOC4.id = CType(Common.GenFunction.NullCheck(text.Tag, "B"), Long)
        aoc4bl.Data_FormAOC4.DataInput = text.Text
        aoc4bl.Data_FormAOC4.FlagC1 = Label.Tag
        aoc4bl.Data_FormAOC4.FYear = fYear
        aoc4bl.AddFormAOC4()
    End Sub

    ''' <summary>
    ''' A single radio button is stored as "1" when checked and "0" otherwise.
    ''' </summary>
    Private Sub TextBindAdd(ByVal Label As Label, ByVal radioButton As RadioButton)
        aoc4bl.Data_FormAOC4.id = CType(Common.GenFunction.NullCheck(radioButton.Tag, "B"), Long)

        If radioButton.Checked = True Then
            aoc4bl.Data_FormAOC4.DataInput = "1"
        Else
            aoc4bl.Data_FormAOC4.DataInput = "0"
        End If
        aoc4bl.Data_FormAOC4.FYear = fYear
        aoc4bl.Data_FormAOC4.FlagC1 = Label.Tag
        aoc4bl.AddFormAOC4()
    End Sub
    ''' <summary>
    ''' Only the yes button's Tag supplies the id. The answer is "1" for yes, "0" for no and "2"
    ''' when neither button is checked, so an unanswered question stays distinct from no.
    ''' </summary>
    Private Sub TextBindAdd(ByVal Label As Label, ByVal rbyes As RadioButton, ByVal rbNo As RadioButton)
        aoc4bl.Data_FormAOC4.id = CType(Common.GenFunction.NullCheck(rbyes.Tag, "B"), Long)

        If rbyes.Checked = True Then
            aoc4bl.Data_FormAOC4.DataInput = "1"
        ElseIf rbNo.Checked = True Then
            aoc4bl.Data_FormAOC4.DataInput = "0"
        Else
            aoc4bl.Data_FormAOC4.DataInput = "2"

        End If

        aoc4bl.Data_FormAOC4.FYear = fYear
        aoc4bl.Data_FormAOC4.FlagC1 = Label.Tag
        aoc4bl.AddFormAOC4()
    End Sub
    Private Sub TextBindAdd(ByVal Label As Label, ByVal datePicker As System.Windows.Forms.DateTimePicker)
        aoc4bl.Data_FormAOC4.id = CType(Common.GenFunction.NullCheck(datePicker.Tag, "B"), Long)

        ' A checked picker stores its date as the number from DateToNumber, converted to a string.
        If datePicker.Checked = True Then
            aoc4bl.Data_FormAOC4.DataInput = CStr(WebControlCS.UtilHelper.DateToNumber(datePicker.Value.Date))
        Else
            aoc4bl.Data_FormAOC4.DataInput1 = ""
        End If

        aoc4bl.Data_FormAOC4.FlagC1 = Label.Tag

        aoc4bl.Data_FormAOC4.FYear = fYear
        aoc4bl.AddFormAOC4()
    End Sub


    ''' <summary>
    ''' Fetches the stored data for the current year and company code, releases the BLL instance,
    ''' then fills the controls from ds.
    ''' </summary>
    Private Sub FormBind()

        aoc4bl = New W23ACBLL.AOC4_BLL
        ds = aoc4bl.GetData(fYear, Common.Glob.sUCie)
        aoc4bl = Nothing
        FillFormData()
    End Sub


    ''' <summary>
    ''' Closes the form without saving, the same as pressing Escape.
    ''' </summary>
    Private Sub Btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub


#End Region

End Class
