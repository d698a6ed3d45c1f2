Option Compare Text

Imports System.ComponentModel
Imports W23ACBLL
Imports WebControl
Imports WebControl.CBalloonToolTip
Imports System.IO
Imports RegistrationCommn
Imports BrasatiaException.clsException
Imports BrasatiaException.BrasatiaException
Imports iTextSharp.text.xml
Imports System.Data.OleDb
Imports iTextSharp.text.pdf


''' <summary>
''' Loads one financial year's meeting-report entries from the database into the controls, writes
''' them back, and builds the filled PDF. On load, a background worker marshals Initialize onto the
''' UI thread. Initialize caches everything in TheDs, fills the signatory combo, then copies each
''' stored item into its control. Each item pairs a label, whose Tag names the item, with a control,
''' whose Tag keeps the row id (MitemIds) read from TheDs so a save writes back to that id. Saving
''' validates, queues every item on a Form_MGT15_BLL object, inserts, and reloads. PDF generation
''' validates through cls_GenerateXML_FormMGT15, writes XML and merges it into the template's XFA
''' form.
''' </summary>
Public Class FormMGT_15vb
    ''' <summary>
    ''' Shared wait window, reused by Initialize, SaveData and the template button; each of them
    ''' creates a new one before showing it.
    ''' </summary>
    Dim F_wait As frm_wait
    ''' <summary>
    ''' Year every lookup and save is keyed on; it stays 0 until SendOption runs.
    ''' </summary>
    Dim FinancialYear As Integer
    Dim todate As Integer
    ''' <summary>
    ''' Cache of the company's data, filled by FetchDataFromDatabase and read by every Get method;
    ''' all readers skip work while it is Nothing.
    ''' </summary>
    Dim TheDs As DataSet
    Dim Masterid As Integer
    Dim intData As Integer
    ''' <summary>
    ''' Exists only during SaveData, because every Set method writes into it; calling a Set method
    ''' outside SaveData finds it Nothing.
    ''' </summary>
    Dim objBllMC_Form_MGT15 As Form_MGT15_BLL
    ''' <summary>
    ''' Receives database error text from Insert, shown to the user when the save fails.
    ''' </summary>
    Dim objFormMGT_Ex As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Lets the worker thread pass Initialize to Invoke or BeginInvoke.
    ''' </summary>
    Private Delegate Sub setControlValuesdelegate()

    Public Sub New()

        intData = 18
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Must run before the form loads, since Initialize reads FinancialYear; it also localizes the
    ''' control texts.
    ''' </summary>
    Sub SendOption(ByVal MasterRecordId As Integer)
        FinancialYear = knfinid
        Masterid = MasterRecordId
        UtilHelper.LocalizeControl(Me)

    End Sub
    ''' <summary>
    ''' Replaces TheDs with a fresh read for the current company, then drops the BLL object; in
    ''' SaveData this also clears the save-time instance, after Insert has already run.
    ''' </summary>
    Private Sub FetchDataFromDatabase()
        objBllMC_Form_MGT15 = New Form_MGT15_BLL

        TheDs = objBllMC_Form_MGT15.GetData(knCoId)
        objBllMC_Form_MGT15 = Nothing
    End Sub
    ''' <summary>
    ''' Order matters: TheDs must be loaded before anything reads it, and the combo needs its items
    ''' before GetDataFromDataBaseToControlMD sets its text. The DoEvents calls let the wait window
    ''' paint while the UI thread is busy.
    ''' </summary>
    Private Sub Initialize()
        F_wait = New frm_wait()
        F_wait.Show()
        Application.DoEvents()
        Try
            FetchDataFromDatabase()
            FillVerifiedCombo()
            GetDataFromDataBaseToControlMD()
        Catch ex As Exception
            MessageBox.Show(ex.Message, AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            F_wait.Close()
            Application.DoEvents()
            F_wait.Dispose()
            Application.DoEvents()
        End Try
    End Sub
    Private Sub FormMGT_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        ' Control values are not filled here but by the worker, so Load returns and the form can
        ' appear first.
        BackgroundWorker1.RunWorkerAsync()

    End Sub
    ''' <summary>
    ''' The worker only hands Initialize back to the UI thread, because it touches controls. From
    ''' the worker thread InvokeRequired is true, so Invoke runs Initialize and waits for it.
    ''' Initialize reports a failed load itself; any other exception is caught and ignored.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

            If Me.InvokeRequired Then
                Dim d As New setControlValuesdelegate(AddressOf Initialize)
                Me.Invoke(d)
            Else
                Dim d As New setControlValuesdelegate(AddressOf Initialize)
                Me.BeginInvoke(d)
            End If
        Catch ex As Exception

        End Try
    End Sub
#Region "for fetching a Record"
    ''' <summary>
    ''' The label sets the item key and FinancialYear picks the year; each overload matches its
    ''' control type, so the meeting date uses the numeric date format while start and end use text
    ''' dates.
    ''' </summary>
    Private Sub GetDataFromDataBaseToControlMD()

        Me.GetMDNumberDatecontent(bl_DateAnuMeeting, Txt_Dateofissue, FinancialYear)
        Me.GetMDDatecontent(lblStartDate, dtp_StrartDate, FinancialYear)
        Me.GetMDDatecontent(lblEnddate, dtp_EndDate, FinancialYear)
        Me.GetMDcontent(lblAnnualMe, txt_VenueCompany, FinancialYear)
        Me.GetMDcontent(LblDay, Txt_Day, FinancialYear)
        Me.GetMDRadioDatecontent(lblName, rub_AGM, Reb_AGM_No, FinancialYear)
        Me.GetMDRadioDatecontent(lblwetherquo, rubqoioum, rgb_Wether, FinancialYear)
        Me.GetMDcontent(lblchName, Txt_Name, FinancialYear)
        Me.GetMDcontent(lblMemberatt, Txt_Member, FinancialYear)
        Me.GetMDcontent(lblBuss, Txt_Busseness, FinancialYear)
        Me.GetMDcontent(lbl_participation, Txt_Particular, FinancialYear)
        Me.GetMDcontent(lblrespect, Txt_Respect, FinancialYear)
        Me.GetMDcontent(lbother, Txt_other, FinancialYear)
        Me.GetMDcontent(lbl_summary, Txt_Summary, FinancialYear)
        Me.GetMDcontent(lblcom, Txt_Com, FinancialYear)
        Me.GetMDcontent(lbl_Sign, cmb_verifyd, FinancialYear)

    End Sub

    ''' <summary>
    ''' Builds two parallel lists: Items holds the display text made by Combinedate from three
    ''' columns, and ItemData holds each row's MitemIds at the same index, which SetMDcontent later
    ''' stores. With rows present the first entry is preselected; with no rows the combo stays
    ''' empty.
    ''' </summary>
    Private Sub FillVerifiedCombo()
        Dim dr As DataRow
        If Not TheDs Is Nothing Then
            cmb_verifyd.Items.Clear()
            cmb_verifyd.ItemData.Clear()
            If Not TheDs.Tables(CollemsName) Is Nothing Then
                If TheDs.Tables(CollemsName).Rows.Count > 0 Then
                    For Each dr In TheDs.Tables(CollemsName).Rows
                        cmb_verifyd.Items.Add(UtilHelper.Combinedate(CStr(IsNull(dr(Item1), "")), CStr(IsNull(dr(Item2), "")), CStr(IsNull(dr(Item3), ""))))
                        cmb_verifyd.ItemData.Add(IsNull(dr(MitemIds), "0"))
                    Next
                    cmb_verifyd.SelectedIndex = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the stored item for this label's key and year; only the first matching row is used.
    ''' Its value is an id into the CollemsName table, so FinIdws turns it into the same display
    ''' text the combo lists. The combo is a DropDownList, so that text can only select an entry
    ''' already filled in by FillVerifiedCombo.
    ''' </summary>
    Private Sub GetMDcontent(ByVal LblFinancialYear As System.Windows.Forms.Label, ByVal combo As WebControl.WebCombo, ByVal valueFrom As Integer)
        If Not TheDs Is Nothing Then
            If Not TheDs.Tables(ClsstringMDetail) Is Nothing Then
                Dim dataRow() As DataRow = TheDs.Tables(ClsstringMDetail).Select(ClstrssMitemID & LblFinancialYear.Tag & ClsstringorderDownbymdetID & valueFrom)
                If dataRow.Length > 0 Then
                    combo.Text = FinIdws(CInt(IsNull(dataRow(0)(ItemOrderid), "0")))
                    combo.Tag = IsNull(dataRow(0)(MitemIds), "0")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing when TheDs, the table or a matching row is missing, so the combo text is
    ''' then cleared.
    ''' </summary>
    Private Function FinIdws(ByVal intFinId As Integer) As String
        Dim w23acfinyearfrom As String = Nothing
        If Not TheDs Is Nothing Then
            If Not TheDs.Tables(CollemsName) Is Nothing Then
                Dim dataRowQueryField0() As DataRow = TheDs.Tables(CollemsName).Select(CollemsId & intFinId)
                If dataRowQueryField0.Length > 0 Then
                    w23acfinyearfrom = UtilHelper.Combinedate(RegNull(dataRowQueryField0(0)(Item1)), RegNull(dataRowQueryField0(0)(Item2)), RegNull(dataRowQueryField0(0)(Item3)))

                End If
            End If
        End If

        Return w23acfinyearfrom
    End Function

    ''' <summary>
    ''' An empty stored value leaves the picker unchecked, so validation will ask for the date.
    ''' Otherwise the text is read with DateTime.Parse in the current culture, so it must be in a
    ''' form written by SetMDDatecontent that the culture can read back.
    ''' </summary>
    Private Sub GetMDDatecontent(ByVal LblFinancialYear As System.Windows.Forms.Label, ByVal Dtp As System.Windows.Forms.DateTimePicker, ByVal valueFrom As Integer)
        If Not TheDs Is Nothing Then
            If Not TheDs.Tables(ClsstringMDetail) Is Nothing Then
                Dim dataRow() As DataRow = TheDs.Tables(ClsstringMDetail).Select(ClstrssMitemID & LblFinancialYear.Tag & ClsstringorderDownbymdetID & valueFrom)
                If dataRow.Length > 0 Then
                    If RegNull(dataRow(0)(ItemOrderid)).Trim.Length = 0 Then
                        Dtp.Checked = False
                    Else
                        Dtp.Value = DateTime.Parse(CStr(IsNull(dataRow(0)(ItemOrderid), "")))
                        Dtp.Checked = True
                    End If
                    Dtp.Tag = IsNull(dataRow(0)(MitemIds), "0")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as GetMDDatecontent, but the value is a number that
    ''' WebControlCS.UtilHelper.NumberToDate turns into a date, pairing with DateToNumber in
    ''' SetMDNumberDatecontent.
    ''' </summary>
    Private Sub GetMDNumberDatecontent(ByVal LblFinancialYear As System.Windows.Forms.Label, ByVal Dtp As System.Windows.Forms.DateTimePicker, ByVal valueFrom As Integer)
        If Not TheDs Is Nothing Then
            If Not TheDs.Tables(ClsstringMDetail) Is Nothing Then
                Dim dataRow() As DataRow = TheDs.Tables(ClsstringMDetail).Select(ClstrssMitemID & LblFinancialYear.Tag & ClsstringorderDownbymdetID & valueFrom)
                If dataRow.Length > 0 Then
                    If RegNull(dataRow(0)(ItemOrderid)).Trim.Length = 0 Then
                        Dtp.Checked = False
                    Else
                        Dim decGrayDate As Decimal = CDec(IsNull(dataRow(0)(ItemOrderid), "0"))
                        Dtp.Value = WebControlCS.UtilHelper.NumberToDate(decGrayDate)
                        Dtp.Checked = True
                    End If
                    Dtp.Tag = IsNull(dataRow(0)(MitemIds), "0")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The value is trimmed before display, so leading or trailing spaces saved earlier do not come
    ''' back.
    ''' </summary>
    Private Sub GetMDcontent(ByVal LblAccounting As System.Windows.Forms.Label, ByVal Txt As System.Windows.Forms.TextBox, ByVal valueFrom As Integer)
        If Not TheDs Is Nothing Then
            If Not TheDs.Tables(ClsstringMDetail) Is Nothing Then
                Dim dataRow() As DataRow = TheDs.Tables(ClsstringMDetail).Select(ClstrssMitemID & LblAccounting.Tag & ClsstringorderDownbymdetID & valueFrom)
                If dataRow.Length > 0 Then
                    Txt.Text = RegNull(dataRow(0)(ItemOrderid)).Trim
                    Txt.Tag = IsNull(dataRow(0)(MitemIds), "0")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The stored value 1 checks rdb1 and 2 checks rdb2; any other value leaves the designer
    ''' default, where the first button of each pair is checked. Only rdb1 keeps the row id, because
    ''' saving reads the pair through rdb1 alone.
    ''' </summary>
    Private Sub GetMDRadioDatecontent(ByVal LblFinancialYear As System.Windows.Forms.Label, ByVal rdb1 As System.Windows.Forms.RadioButton, ByVal rdb2 As System.Windows.Forms.RadioButton, ByVal valueFrom As Integer)
        If Not TheDs Is Nothing Then
            If Not TheDs.Tables(ClsstringMDetail) Is Nothing Then
                Dim dataRow() As DataRow = TheDs.Tables(ClsstringMDetail).Select(ClstrssMitemID & LblFinancialYear.Tag & ClsstringorderDownbymdetID & valueFrom)

                If dataRow.Length > 0 Then
                    If IsNull(dataRow(0)(ItemOrderid), "0") = 1 Then
                        rdb1.Checked = True
                    ElseIf IsNull(dataRow(0)(ItemOrderid), "0") = 2 Then
                        rdb2.Checked = True
                    End If
                    rdb1.Tag = IsNull(dataRow(0)(MitemIds), "0")

                End If
            End If
        End If
    End Sub

#End Region
#Region "for updating a Record"
    ''' <summary>
    ''' This function commits the changes to database for the current record
    ''' </summary>
    Private Sub CommitToDataBaseMD()

        ' Each call adds one item to the BLL object; nothing reaches the database until Insert
        ' runs in SaveData.
        Me.SetMDNumberDatecontent(bl_DateAnuMeeting, Txt_Dateofissue)
        Me.SetMDDatecontent(lblStartDate, dtp_StrartDate)
        Me.SetMDDatecontent(lblEnddate, dtp_EndDate)
        Me.SetMDcontent(lblAnnualMe, txt_VenueCompany)
        Me.SetMDcontent(LblDay, Txt_Day)
        Me.SetMDRadioDatecontent(lblName, rub_AGM)
        Me.SetMDcontent(lblchName, Txt_Name)
        Me.SetMDcontent(lblMemberatt, Txt_Member)
        Me.SetMDRadioDatecontent(lblwetherquo, rubqoioum)
        Me.SetMDcontent(lblBuss, Txt_Busseness)
        Me.SetMDcontent(lbl_participation, Txt_Particular)
        Me.SetMDcontent(lblrespect, Txt_Respect)
        Me.SetMDcontent(lbother, Txt_other)
        Me.SetMDcontent(lbl_summary, Txt_Summary)
        Me.SetMDcontent(lblcom, Txt_Com)
        Me.SetMDcontent(lbl_Sign, cmb_verifyd)
    End Sub

    ''' <summary>
    ''' The BLL object must exist before CommitToDataBaseMD, because every Set method writes into
    ''' it. A result above 0 counts as success, and the reload then refreshes the values and the Tag
    ''' ids from the database. Otherwise the error text gathered in objFormMGT_Ex is shown.
    ''' </summary>
    Private Sub SaveData()
        F_wait = New frm_wait()
        F_wait.Show()
        Me.Refresh()
        objFormMGT_Ex = BrasatiaException.BrasatiaException.getNewObject()
        objBllMC_Form_MGT15 = New Form_MGT15_BLL
        CommitToDataBaseMD()
        Dim intResult As Integer = objBllMC_Form_MGT15.Insert(knCoId, objFormMGT_Ex)
        If intResult > 0 Then
            FetchDataFromDatabase()
            GetDataFromDataBaseToControlMD()
            F_wait.Close()
            Me.Refresh()
            MessageBox.Show("Record saved successfully.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            F_wait.Close()
            Application.DoEvents()
            MessageBox.Show(objFormMGT_Ex.DatabaseError, AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        objBllMC_Form_MGT15 = Nothing
        F_wait.Dispose()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Stores the selected entry's ItemData, its MitemIds, rather than its display text. With no
    ''' selection, SelectedIndex is -1, the lookup throws, the exception is ignored, and the item is
    ''' still added.
    ''' </summary>
    Private Sub SetMDcontent(ByVal LblAccounting As System.Windows.Forms.Label, ByVal combo As WebControl.WebCombo)
        objBllMC_Form_MGT15.Data_From_MGT15.Id = CLng(IsNull(combo.Tag, "0"))
        Try
            objBllMC_Form_MGT15.Data_From_MGT15.ElementName = CStr(combo.ItemData.Item(combo.SelectedIndex))
        Catch ex As Exception

        End Try
        objBllMC_Form_MGT15.Data_From_MGT15.DataInput = CStr(LblAccounting.Tag)
        objBllMC_Form_MGT15.Data_From_MGT15.Fyear = FinancialYear
        objBllMC_Form_MGT15.AddForm_Mgt15()
    End Sub

    ''' <summary>
    ''' Id comes from the Tag set on load and is 0 when no row was loaded. The text is saved
    ''' untrimmed.
    ''' </summary>
    Private Sub SetMDcontent(ByVal LblAccounting As System.Windows.Forms.Label, ByVal Txt As System.Windows.Forms.TextBox)

        objBllMC_Form_MGT15.Data_From_MGT15.Id = CLng(IsNull(Txt.Tag, "0"))
        objBllMC_Form_MGT15.Data_From_MGT15.ElementName = Txt.Text
        objBllMC_Form_MGT15.Data_From_MGT15.DataInput = CStr(LblAccounting.Tag)
        objBllMC_Form_MGT15.Data_From_MGT15.Fyear = FinancialYear
        objBllMC_Form_MGT15.AddForm_Mgt15()

    End Sub

    ''' <summary>
    ''' An unchecked picker is saved as an empty string, which GetMDDatecontent reads back as
    ''' unchecked.
    ''' </summary>
    Private Sub SetMDDatecontent(ByVal LblFinancialYear As System.Windows.Forms.Label, ByVal Dtp As System.Windows.Forms.DateTimePicker)
        objBllMC_Form_MGT15.Data_From_MGT15.Id = CLng(IsNull(Dtp.Tag, "0"))
        If Dtp.Checked Then
            objBllMC_Form_MGT15.Data_From_MGT15.ElementName = Dtp.Value.ToString(UtilHelper.Dateformatarea)
        Else
            objBllMC_Form_MGT15.Data_From_MGT15.ElementName = ""
        End If
        objBllMC_Form_MGT15.Data_From_MGT15.DataInput = CStr(LblFinancialYear.Tag)
        objBllMC_Form_MGT15.Data_From_MGT15.Fyear = FinancialYear
        objBllMC_Form_MGT15.AddForm_Mgt15()
    End Sub

    ''' <summary>
    ''' Only the date part is converted, so the time of day never reaches the stored number.
    ''' </summary>
    Private Sub SetMDNumberDatecontent(ByVal LblFinancialYear As System.Windows.Forms.Label, ByVal Dtp As System.Windows.Forms.DateTimePicker)
        objBllMC_Form_MGT15.Data_From_MGT15.Id = CLng(IsNull(Dtp.Tag, "0"))
        If Dtp.Checked Then
            objBllMC_Form_MGT15.Data_From_MGT15.ElementName = CStr(WebControlCS.UtilHelper.DateToNumber(Dtp.Value.Date))
        Else
            objBllMC_Form_MGT15.Data_From_MGT15.ElementName = ""
        End If
        objBllMC_Form_MGT15.Data_From_MGT15.DataInput = CStr(LblFinancialYear.Tag)
        objBllMC_Form_MGT15.Data_From_MGT15.Fyear = FinancialYear
        objBllMC_Form_MGT15.AddForm_Mgt15()
    End Sub

    ''' <summary>
    ''' Saves 1 when rdb1 is checked and 2 otherwise, matching the values GetMDRadioDatecontent
    ''' reads back.
    ''' </summary>
    Private Sub SetMDRadioDatecontent(ByVal LblFinancialYear As System.Windows.Forms.Label, ByVal rdb1 As System.Windows.Forms.RadioButton)
        objBllMC_Form_MGT15.Data_From_MGT15.Id = CLng(IsNull(rdb1.Tag, "0"))
        If rdb1.Checked Then
            objBllMC_Form_MGT15.Data_From_MGT15.ElementName = CStr(1)
        Else
            objBllMC_Form_MGT15.Data_From_MGT15.ElementName = CStr(2)
        End If
        objBllMC_Form_MGT15.Data_From_MGT15.Fyear = FinancialYear
        objBllMC_Form_MGT15.Data_From_MGT15.DataInput = CStr(LblFinancialYear.Tag)
        objBllMC_Form_MGT15.AddForm_Mgt15()
    End Sub


#End Region
    ''' <summary>
    ''' Shows the chair-name row. CheckedChanged fires on both checking and unchecking, and hiding
    ''' the row is left to the Reb_AGM_No handler.
    ''' </summary>
    Private Sub Procedure_Name_Change_Event(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rub_AGM.CheckedChanged
        lblchName.Visible = True
        lblsrr.Visible = True
        Txt_Name.Visible = True
    End Sub
    Private Sub Procedure_Name_Change_Event_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reb_AGM_No.CheckedChanged
        lblchName.Visible = False
        lblsrr.Visible = False
        Txt_Name.Visible = False
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' KeyPreview is on, so Escape reaches this handler even while a child control has focus.
    ''' </summary>
    Private Sub FormMGT_Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click

        If Validate_DataMGT() Then
            SaveData()
        End If

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows one message and focuses that
    ''' field where one exists. The end-date check compares the two dates as text in the
    ''' UtilHelper.Dateformatarea format, so it follows text order, and it runs before the check
    ''' that the end date is ticked. Txt_other and the signatory combo are not required. The member
    ''' count must convert with CDbl and not be 0, so "0" and "0.0" are both rejected.
    ''' </summary>
    Private Function Validate_DataMGT() As Boolean
        Dim blnValid As Boolean = False
        If Not Txt_Dateofissue.Checked Then
            MessageBox.Show("Please enter the date of the meeting.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Txt_Dateofissue.Focus()
        ElseIf Not dtp_StrartDate.Checked Then
            MessageBox.Show("Please enter the start date.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            dtp_StrartDate.Focus()
        ElseIf dtp_EndDate.Value.ToString(UtilHelper.Dateformatarea) <= dtp_StrartDate.Value.ToString(UtilHelper.Dateformatarea) Then
            MessageBox.Show("The end date must be later than the start date.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            dtp_EndDate.Focus()
        ElseIf Not dtp_EndDate.Checked Then
            MessageBox.Show("Please enter the end date.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            dtp_EndDate.Focus()
        ElseIf Len(Trim(txt_VenueCompany.Text)) = 0 Then
            MessageBox.Show("Please enter the venue of the meeting.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txt_VenueCompany.Focus()
        ElseIf rub_AGM.Checked AndAlso Len(Trim(Txt_Name.Text)) = 0 Then
            MessageBox.Show("Please enter the name.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Txt_Name.Focus()
        ElseIf rub_AGM.Checked = False And Reb_AGM_No.Checked = False Then
            MessageBox.Show("Please choose Yes or No.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf Len(Trim(Txt_Member.Text)) = 0 Then
            MessageBox.Show("Please enter the number of members present.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Txt_Member.Focus()
        ElseIf Not IsNumeric(Txt_Member.Text) OrElse CDbl(Txt_Member.Text) = 0 Then
            MessageBox.Show("The number of members present cannot be zero.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Txt_Member.Focus()
        ElseIf rubqoioum.Checked = False And rgb_Wether.Checked = False Then
            MessageBox.Show("Please say whether the quorum was present.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf Len(Trim(Txt_Busseness.Text)) = 0 Then
            MessageBox.Show("Please enter the business transacted.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Txt_Busseness.Focus()
        ElseIf Len(Trim(Txt_Particular.Text)) = 0 Then
            MessageBox.Show("Please enter the particulars of participation.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Txt_Particular.Focus()
        ElseIf Len(Trim(Txt_Respect.Text)) = 0 Then
            MessageBox.Show("Please enter the particulars in respect of the meeting.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Txt_Respect.Focus()
        ElseIf Len(Trim(Txt_Summary.Text)) = 0 Then
            MessageBox.Show("Please enter the summary.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Txt_Summary.Focus()
        ElseIf Len(Trim(Txt_Com.Text)) = 0 Then
            MessageBox.Show("Please enter the comments.", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Txt_Com.Focus()
        Else
            blnValid = True
        End If
        Return blnValid
    End Function

    Private Sub Delete_temp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_GeneratePDF.Click

        generatePDF()

    End Sub


    ''' <summary>
    ''' The temp file name carries a timestamp so repeated runs do not collide. It sits under
    ''' StartupPath\Temp_Form\MGT15\, and it receives the generated XML even though its extension is
    ''' .pdf.
    ''' </summary>
    Private Sub generatePDF()


        Dim stDocPath As String = Application.StartupPath & "\XIV_TemplateForm_MGT-14_GL_Bus_Form_4_4.pdf"
        Dim path3 As String = Application.StartupPath
        Dim path4 As String = "\Temp_Form\MGT15\"
        Dim F_Save As String

        F_Save = path3 & path4 & Date.Now.ToString("yyymmddHHmmss") & "_Form_MGT_15.pdf"
        IO.Directory.CreateDirectory(path3 & path4)
        Application.DoEvents()
        Dim oForm2 As New frm_wait
        oForm2.Show()
        Application.DoEvents()
        Dim objGenerateXMl As New cls_GenerateXML_FormMGT15(FinancialYear)
        ' If the data fails validation, this form closes and the error summary list opens instead;
        ' no file is written.
        If objGenerateXMl.Validate() Then
            objGenerateXMl.GenerateXml(F_Save)
            oForm2.Close()
            Application.DoEvents()
            ' When knTemp is set, frm_demoform is shown and no PDF is filled here.
            If knTemp Then
                Dim objXMLEditor As New frm_demoform
                objXMLEditor.ShowDialog()
                objXMLEditor = Nothing
            Else
                Dim dlg As New SaveFileDialog
                dlg.Title = "Save Generate Form"
                dlg.Filter = "PDF Files|*.pdf"

                dlg.FileName = "Form_MGT_15_" & w23acCoDesc & ".pdf"

                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try

                        ' fillForm reads the XML from F_Save. The temp file is deleted only after
                        ' filling and opening both succeed; any exception is shown as a message
                        ' and leaves the temp file in place.
                        fillForm(stDocPath, dlg.FileName, F_Save)

                        ' Opens the saved PDF with the program Windows associates with the file.
                        Dim p As Process = Process.Start(dlg.FileName)


                        IO.File.Delete(F_Save)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)

                    End Try

                End If

            End If
        Else

            oForm2.Close()

            Application.DoEvents()

            Me.Close()
            Dim objValidedDlg As New frm_Validationsumlist
            objValidedDlg.Sendoption(OptiontitlMGT15, objGenerateXMl.ErrorSummary)
            objValidedDlg.Show()
            Exit Sub
        End If

        oForm2 = Nothing

    End Sub


    ''' <summary>
    ''' Copies the template at stFormPath to stPdfpath and merges the XML file at strData into its
    ''' XFA data. Chr(0) keeps the template's PDF version, and False writes a new file rather than
    ''' appending. Flattening asks for the output to carry values instead of editable fields.
    ''' Closing the stamper writes the output and closes its FileStream, and it must come before the
    ''' reader closes.
    ''' </summary>
    Private Sub fillForm(ByVal stFormPath As String, ByVal stPdfpath As String, ByVal strData As String)

        Dim Reader As New PdfReader(stFormPath)
        Dim stamper As New PdfStamper(Reader, _
                                        New FileStream(stPdfpath, FileMode.Create), _
                                        Chr(0), _
                                        False)


        Dim PDFFormFields As AcroFields = stamper.AcroFields
        Dim XFA As XfaForm = PDFFormFields.Xfa
        XFA.FillXfaForm(strData)

        stamper.FormFlattening = True

        stamper.Close()
        Reader.Close()


    End Sub

    ''' <summary>
    ''' Fills the read-only day box from the chosen date with the English DayOfWeek name; a picker
    ''' dated on a Tuesday gives "Tuesday". When the picker is unchecked the box is cleared.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Dateofissue.ValueChanged

        If Txt_Dateofissue.Checked Then
            Txt_Day.Text = [Enum].GetName(GetType(DayOfWeek), Txt_Dateofissue.Value.DayOfWeek)
        Else
            Txt_Day.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' KillTask's result decides whether the message naming NamePDFMGT15 appears. The wait window
    ''' is disposed either way, and an exception is shown in a message.
    ''' </summary>
    Private Sub btn_UplTemp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_UplTemp.Click
        Try
            F_wait = New frm_wait()
            F_wait.Show()
            Application.DoEvents()
            If KillTask(pdfportable, True, True) Then
                F_wait.Close()
                MessageBox.Show((NamePDFMGT15).ToString)
            End If
            Application.DoEvents()
            F_wait.Dispose()
        Catch ex As Exception
            If F_wait IsNot Nothing Then F_wait.Dispose()
            MessageBox.Show(ex.Message, AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
