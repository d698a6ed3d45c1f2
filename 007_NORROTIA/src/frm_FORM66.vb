Imports W23ACBLL
Imports BrasatiaException
Imports System.ComponentModel
Imports System.IO
Imports Brasatia.web.webutil23AC
Imports WebUtilCs
Imports WebControlCS.UtilHelper
Imports iTextSharp.text.pdf

''' <summary>
''' Lets the user enter and save one year's statutory filing values, then produce the filled PDF. On
''' load, a background worker hands Form_Load back to the UI thread. Form_Load sets default dates
''' from Fy_year, loads company details and directors into dscombo, then lays any saved values from
''' ds over them. Each value is stored as a row whose element name is the label's Tag, and the saved
''' row ID is kept in the input control's Tag so the next save reuses it. Save validates, passes
''' each field through an Insert overload to the shared Cls_GenF_BLL, and reloads. The Reports
''' button validates, writes a temporary XML file, and fills and flattens the PDF template from it.
''' </summary>
Public Class frm_FORM66

#Region "Variable Declaration"

    ''' <summary>
    ''' Wait window shown during Save; Button1_Click uses its own local variable of the same name
    ''' instead.
    ''' </summary>
    Dim sf_wait As frm_wait
    ''' <summary>
    ''' Created just before each GetData call and set to Nothing right after, so no instance
    ''' outlives a query.
    ''' </summary>
    Dim ClsXMLData_BLL As W23ACBLL.XMLData66_BLL
    ''' <summary>
    ''' Company details and director list loaded by BindCombo; Display_text also reads it to find
    ''' the saved signer, so it must be loaded before Display runs.
    ''' </summary>
    Dim dscombo As System.Data.DataSet
    ''' <summary>
    ''' Shared across one Save: each Insert overload fills its Data_GeneralInfo and queues it with
    ''' AddGeneralInfo, and the final Insert call decides success.
    ''' </summary>
    Dim Cls_GenF_BLL As GeneralInfo_BLL
    Dim ErrXE As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Saved values for the current year; filled by Display and set to Nothing once
    ''' Display_frm66RecordXBRL has copied them into the controls.
    ''' </summary>
    Dim ds As System.Data.DataSet
    ''' <summary>
    ''' Year used for the default dates and for every stored or loaded row; it stays 0 until
    ''' SendOption runs.
    ''' </summary>
    Dim Fy_year As Integer
    ''' <summary>
    ''' Form type passed to SendOption; written as FlagC1 on every saved row and passed to the
    ''' saved-data query.
    ''' </summary>
    Dim StrXmlFlagC1 As String
    Dim blnNoFinancialYearUpload As Boolean

#End Region

#Region "Add args"

    ''' <summary>
    ''' Must be called before the form loads: with Fy_year still 0, Display_DateForm's New Date(0,
    ''' 3, 31) throws because a Date year must be at least 1.
    ''' </summary>
    Public Sub SendOption(ByVal Frmtype As String)
        SetFormProperties(Me)
        Fy_year = Brasatia.W23ACLib.fnGetCurrentYear()
        StrXmlFlagC1 = Frmtype
    End Sub

#End Region

#Region "Form Load"

    ''' <summary>
    ''' Runs on the UI thread through the delegate invoked by bkw_loaddata_DoWork. Defaults come
    ''' first so saved values overwrite them, and BindCombo comes before Display_DataFromDb and
    ''' Display because both read dscombo.
    ''' </summary>
    Private Sub Form_Load()

        blnNoFinancialYearUpload = False

        Display_DateForm()
        BindCombo()
        Display_DataFromDb()
        Display()

    End Sub
#End Region

#Region "Bind Combos"

    Private Sub BindCombo()
        ClsXMLData_BLL = New XMLData66_BLL()
        ' Only the company ID is passed, so this overload returns company-wide data rather than
        ' per-year values.
        dscombo = ClsXMLData_BLL.GetData(Brasatia.W23ACLib.CompanyID)
        ClsXMLData_BLL = Nothing
    End Sub
    Private Sub Display()
        ClsXMLData_BLL = New XMLData66_BLL()
        ' Year, company and form type together select the saved values for this filing.
        ds = ClsXMLData_BLL.GetData(Fy_year, Brasatia.W23ACLib.CompanyID, StrXmlFlagC1)
        ClsXMLData_BLL = Nothing
        Display_frm66RecordXBRL()
    End Sub
    Private Sub Display_frm66RecordXBRL()
        If ds IsNot Nothing Then
            If ds.Tables.Item(XBRLTable) IsNot Nothing Then
                If ds.Tables.Item(XBRLTable).Rows.Count > 0 Then
                    ' Values are copied only when at least one row carries the FORM66 flag; the
                    ' per-field helpers below then match rows by element name alone.
                    Dim datarow As DataRow() = ds.Tables.Item(XBRLTable).Select("FLAGC1 = 'FORM66'")
                    If datarow.Length > 0 Then
                        blnNoFinancialYearUpload = False
                        ' Each helper finds the row whose ELEMENTNAME equals the label's Tag and
                        ' stores that row's ID in the input control's Tag for the next save.
                        DisplayDate(lbl_finyearPeriodFRom, dt_finyearPeriodFRom)
                        DisplayDate(lbl_finyearPeriodTo, dt_finyearPeriodTo)
                        DisplayDate(lbl_frmAGMDate, dt_frmAGMDate)
                        DisplayDate(lbl_frmDueDateAGM, dt_frmDueDateAGM)
                        DisplayDate(lbl_dueAGM_Grant_Extension, dt_dueAGM_Grant_Extension)
                        DisplayDate(lbl_DeclDate66, dtp_dated)
                        DisplayNumeric(lbl_frmAuthCapital, txt_frmAuthCapital)
                        DisplayYesNo(lbl_frmWhthrAGMHeld, rb_frmWhthrAGMHeldYes, rb_frmWhthrAGMHeldNO)
                        DisplayYesNo(lbl_frmWhthrExtnsn, rb_frmWhthrExtnsnYes, rb_frmWhthrExtnsnNo)
                        Display_text(lbl_Signedby, cmb_signdby)
                    End If
                End If
            End If
        End If
        ' Cleared so later helper calls find no data until Display loads it again.
        ds = Nothing
    End Sub

#End Region

#Region "Save Click"

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        If ValidateForm() = True Then
            Save()
        End If
    End Sub
    ''' <summary>
    ''' Checks run in screen order and stop at the first failure, showing a message and moving focus
    ''' to that control; returns True only when every check passes.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        ValidateForm = False

        If dt_finyearPeriodFRom.Checked = False Then
            MessageBox.Show("Please enter the start date of the financial year.", Brasatia.W23ACLib.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            dt_finyearPeriodFRom.Focus()
            Exit Function
        End If
        If dt_finyearPeriodTo.Checked = False Then
            MessageBox.Show("Please enter the end date of the financial year.", Brasatia.W23ACLib.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            dt_finyearPeriodTo.Focus()
            Exit Function
        End If
        ' Compares full values including time, so an end equal to the start is rejected as well as
        ' one before it.
        If Date.Compare(dt_finyearPeriodFRom.Value, dt_finyearPeriodTo.Value) >= 0 Then
            MessageBox.Show("The end date of the financial year must be later than the start date.", Brasatia.W23ACLib.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            dt_finyearPeriodTo.Focus()
            Exit Function
        End If
        ' Times are dropped for this limit. A start on 1 April allows an end up to 1 July of the
        ' next year; AddMonths clamps to month end, so a start on 31 January gives a limit of 30
        ' April of the next year.
        If Date.Compare(dt_finyearPeriodTo.Value.Date, dt_finyearPeriodFRom.Value.AddMonths(15).Date) > 0 Then
            MessageBox.Show("The financial year period cannot be longer than 15 months.", Brasatia.W23ACLib.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            dt_finyearPeriodTo.Focus()
            Exit Function
        End If

        ' The AGM date and due date are required only when Yes is chosen; choosing No unchecks and
        ' disables the AGM date through rb_frmWhthrAGMHeldNO_CheckedChanged.
        If rb_frmWhthrAGMHeldYes.Checked = True And dt_frmAGMDate.Checked = False Then
            MessageBox.Show("Please enter the date of AGM.", Brasatia.W23ACLib.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            dt_frmAGMDate.Focus()
            Exit Function
        End If
        If dt_frmDueDateAGM.Checked = False And rb_frmWhthrAGMHeldYes.Checked = True Then
            MessageBox.Show("Please enter the due date to hold AGM.", Brasatia.W23ACLib.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            dt_frmDueDateAGM.Focus()
            Exit Function
        End If

        ' The extension due date is required only when the extension answer is Yes.
        If rb_frmWhthrExtnsnYes.Checked = True And dt_dueAGM_Grant_Extension.Checked = False Then
            MessageBox.Show("Please enter the due date of AGM if the extension is granted.", Brasatia.W23ACLib.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            dt_dueAGM_Grant_Extension.Focus()
            Exit Function
        End If

        If dtp_dated.Checked = False Then
            MessageBox.Show("Please enter the date.", Brasatia.W23ACLib.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            dtp_dated.Focus()
            Exit Function
        End If

        ' SelectedIndex stays -1 when no directors were loaded, since Display_DataFromDb selects
        ' the first item only when rows exist.
        If cmb_signdby.SelectedIndex = -1 Then
            MessageBox.Show("Please select any item.", Brasatia.W23ACLib.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            cmb_signdby.Focus()
            Exit Function
        End If

        ValidateForm = True
    End Function
#End Region

#Region "Save"

    ''' <summary>
    ''' The wait window is shown and messages are pumped so it paints before the blocking database
    ''' work starts.
    ''' </summary>
    Private Sub Save()
        sf_wait = New frm_wait
        sf_wait.Show()
        Application.DoEvents()
        Cls_GenF_BLL = New GeneralInfo_BLL
        ErrXE = BrasatiaException.BrasatiaException.getNewObject()
        ' Every Insert overload writes into the same Data_GeneralInfo object and queues it; all
        ' ten rows are collected before the single Insert call below.
        Insert(lbl_finyearPeriodFRom, dt_finyearPeriodFRom)
        Insert(lbl_finyearPeriodTo, dt_finyearPeriodTo)
        Insert(lbl_frmAGMDate, dt_frmAGMDate)
        Insert(lbl_frmDueDateAGM, dt_frmDueDateAGM)
        Insert(lbl_dueAGM_Grant_Extension, dt_dueAGM_Grant_Extension)
        Insert(lbl_DeclDate66, dtp_dated)
        Insert(lbl_frmAuthCapital, txt_frmAuthCapital)
        Insert(lbl_frmWhthrAGMHeld, rb_frmWhthrAGMHeldYes)
        Insert(lbl_frmWhthrExtnsn, rb_frmWhthrExtnsnYes)
        Insert(lbl_Signedby, cmb_signdby)
        ' Returns False on failure and leaves the message in ErrXE.DatabaseError, which the else
        ' branch shows.
        If Cls_GenF_BLL.Insert(Brasatia.W23ACLib.CompanyID, ErrXE) = True Then
            sf_wait.Close()
            ' Resetting defaults and then reloading puts the stored values back on screen and
            ' refreshes each control's Tag with its row ID, so a second save reuses those IDs.
            Display_DateForm()
            blnNoFinancialYearUpload = False
            Display()
            Application.DoEvents()

            MessageBox.Show("Record saved successfully.", Brasatia.W23ACLib.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            sf_wait.Close()
            Application.DoEvents()
            Dim dr As DialogResult = MessageBox.Show(ErrXE.DatabaseError, Brasatia.W23ACLib.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        Cls_GenF_BLL = Nothing

        ' Disposed on both paths, after the Close call in each branch.
        sf_wait.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' The ID comes from the picker's Tag, which DisplayDate set from a saved row; CInt of an unset
    ''' Tag gives 0. Dates are stored as the number DateToNumber returns.
    ''' </summary>
    Private Sub Insert(ByVal lbl As System.Windows.Forms.Label, ByVal dtp As System.Windows.Forms.DateTimePicker)

        Cls_GenF_BLL.Data_GeneralInfo.ID = CInt(dtp.Tag)
        If dtp.Checked = True Then
            Cls_GenF_BLL.Data_GeneralInfo.Data = CStr(DateToNumber(dtp.Value))
        End If
        Cls_GenF_BLL.Data_GeneralInfo.Fyear = Fy_year
        ' The label's Tag, for example FINSTARTDATE, is the element name that the Display helpers
        ' search for.
        Cls_GenF_BLL.Data_GeneralInfo.Elementname = CStr(lbl.Tag)
        Cls_GenF_BLL.Data_GeneralInfo.FlagC1 = StrXmlFlagC1
        Cls_GenF_BLL.AddGeneralInfo()

    End Sub
    ''' <summary>
    ''' Stores the selected director's ID from ItemData, which Display_DataFromDb filled in step
    ''' with the item texts, so index n holds item n's ID.
    ''' </summary>
    Private Sub Insert(ByVal lbl As System.Windows.Forms.Label, ByVal cmb As WebControl.WebCombo)

        Cls_GenF_BLL.Data_GeneralInfo.ID = CInt(CheckNull(cmb.Tag, "0"))
        ' An exception from the lookup is swallowed and the row is still added.
        Try
            Cls_GenF_BLL.Data_GeneralInfo.Data = CStr(cmb.ItemData(cmb.SelectedIndex))
        Catch ex As Exception

        End Try

        Cls_GenF_BLL.Data_GeneralInfo.Fyear = Fy_year
        Cls_GenF_BLL.Data_GeneralInfo.Elementname = CStr(lbl.Tag)
        Cls_GenF_BLL.Data_GeneralInfo.FlagC1 = StrXmlFlagC1
        Cls_GenF_BLL.AddGeneralInfo()

    End Sub
    ''' <summary>
    ''' Used for txt_frmAuthCapital; the raw text is stored, and a Tag not yet set falls back to "0"
    ''' through CheckNull.
    ''' </summary>
    Private Sub Insert(ByVal lbl As System.Windows.Forms.Label, ByVal txt As System.Windows.Forms.TextBox)

        Cls_GenF_BLL.Data_GeneralInfo.ID = CInt(CheckNull(txt.Tag, "0"))
        Cls_GenF_BLL.Data_GeneralInfo.Data = txt.Text
        Cls_GenF_BLL.Data_GeneralInfo.Fyear = Fy_year
        Cls_GenF_BLL.Data_GeneralInfo.Elementname = CStr(lbl.Tag)
        Cls_GenF_BLL.Data_GeneralInfo.FlagC1 = StrXmlFlagC1
        Cls_GenF_BLL.AddGeneralInfo()

    End Sub
    ''' <summary>
    ''' Called with the Yes button only: 1 when Yes is checked, otherwise 0, matching what
    ''' DisplayYesNo reads back; the row ID sits in the Yes button's Tag.
    ''' </summary>
    Private Sub Insert(ByVal lbl As System.Windows.Forms.Label, ByVal rB As System.Windows.Forms.RadioButton)

        Cls_GenF_BLL.Data_GeneralInfo.ID = CInt(rB.Tag)
        If rB.Checked = True Then
            Cls_GenF_BLL.Data_GeneralInfo.Data = CInt(1)
        Else
            Cls_GenF_BLL.Data_GeneralInfo.Data = CInt(0)
        End If
        Cls_GenF_BLL.Data_GeneralInfo.Fyear = Fy_year
        Cls_GenF_BLL.Data_GeneralInfo.Elementname = CStr(lbl.Tag)
        Cls_GenF_BLL.Data_GeneralInfo.FlagC1 = StrXmlFlagC1
        Cls_GenF_BLL.AddGeneralInfo()

    End Sub
#End Region

#Region "Display Data"

    ''' <summary>
    ''' Defaults: start 31 March of Fy_year, end 31 March of Fy_year + 1, AGM date 31 March of
    ''' Fy_year + 2, with the start, AGM and due-date pickers unchecked.
    ''' </summary>
    Private Sub Display_DateForm()

        Dim dtp2 As Date = New Date(Fy_year, 3, 31)
        Dim dtp3 As Date = New Date(Fy_year + 1, 3, 31)
        Dim dtp6 As Date = New Date(Fy_year + 2, 3, 31)
        dt_finyearPeriodFRom.Checked = False
        dt_finyearPeriodFRom.Checked = False
        dt_frmAGMDate.Checked = False
        dt_finyearPeriodFRom.Value = dtp2.Date
        dt_finyearPeriodTo.Value = dtp3.Date
        txt_frmAuthCapital.Text = ""
        dt_frmAGMDate.Value = dtp6.Date
        dt_frmDueDateAGM.Checked = False
        ' The end default of 31 March plus 8 months is 30 November, and adddate turns that into 31
        ' December of Fy_year + 1.
        dt_frmDueDateAGM.Value = adddate(dt_finyearPeriodTo.Value.AddMonths(8))

    End Sub

    ''' <summary>
    ''' Each director's item text is built by CallAddressDisplay, and the director's ID goes into
    ''' ItemData at the same index.
    ''' </summary>
    Private Sub Display_DataFromDb()
        If dscombo IsNot Nothing Then
            If dscombo.Tables.Item(TCompanyDetails) IsNot Nothing Then
                If dscombo.Tables.Item(TCompanyDetails).Rows.Count > 0 Then
                    txt_frmAuthCapital.Text = CStr(CheckNull(dscombo.Tables.Item(TCompanyDetails).Rows.Item(0).Item(CNCompanyName), ""))
                End If
            End If
            ' Both lists are cleared together so texts and IDs stay aligned by index.
            cmb_signdby.Items.Clear()
            cmb_signdby.ItemData.Clear()
            If dscombo.Tables.Item(TCodeDirectors) IsNot Nothing Then
                If dscombo.Tables.Item(TCodeDirectors).Rows.Count > 0 Then
                    Dim dr As DataRow
                    For Each dr In dscombo.Tables.Item(TCodeDirectors).Rows
                        cmb_signdby.Items.Add(CallAddressDisplay(CStr(CheckNull(dr.Item(CNCodeDirectorName), "")), CStr(CheckNull(dr.Item(CNCodeDirectorAddress), "")), CStr(CheckNull(dr.Item(CNCodeDirectorPosition), ""))))
                        cmb_signdby.ItemData.Add(CheckNull(dr.Item(CNID), "0"))
                    Next dr
                    ' The first director is preselected; Display_text later replaces it with the
                    ' saved signer.
                    cmb_signdby.SelectedIndex = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Joins the non-empty parts, each followed by a space, so ("A", "", "Director") gives "A
    ''' Director " with a trailing space and all-empty input gives "". Display_text depends on
    ''' building the same string as the list items.
    ''' </summary>
    Private Function CallAddressDisplay(ByVal str1 As String, ByVal str2 As String, ByVal str3 As String) As String
        Dim AddRess As String = ""
        If str1 <> "" Then
            AddRess = str1 & " "
        End If
        If str2 <> "" Then
            AddRess = AddRess & str2 & " "
        End If
        If str3 <> "" Then
            AddRess = AddRess & str3 & " "
        End If
        Return AddRess
    End Function
    ''' <summary>
    ''' A stored single space only ticks the picker, keeping its default date; any other value is
    ''' parsed into it. Either way the row ID goes into the picker's Tag.
    ''' </summary>
    Private Sub DisplayDate(ByVal lbl As System.Windows.Forms.Label, ByVal dtp As System.Windows.Forms.DateTimePicker)
        If ds IsNot Nothing Then
            If ds.Tables.Item(XBRLTable) IsNot Nothing Then
                ' Filters on ELEMENTNAME only, with the label's Tag placed straight into the
                ' filter text.
                Dim datarow As DataRow() = ds.Tables.Item(XBRLTable).Select("ELEMENTNAME = '" & lbl.Tag & "'")
                If datarow.Length > 0 Then
                    If datarow(0).Item(CNData) = " " Then
                        dtp.Checked = True
                        dtp.Tag = datarow(0).Item(CNID)

                    Else
                        ' DateFromString reads back the value that Insert wrote through
                        ' DateToNumber.
                        dtp.Value = DateFromString(datarow(0).Item(CNData))
                        dtp.Tag = datarow(0).Item(CNID)
                        dtp.Checked = True
                    End If

                End If
            End If
        End If
    End Sub
    Private Sub DisplayNumeric(ByVal lbl As System.Windows.Forms.Label, ByVal txt As System.Windows.Forms.TextBox)
        If ds IsNot Nothing Then
            If ds.Tables.Item(XBRLTable) IsNot Nothing Then
                Dim datarow As DataRow() = ds.Tables.Item(XBRLTable).Select("ELEMENTNAME = '" & lbl.Tag & "'")
                If datarow.Length > 0 Then
                    txt.Text = CStr(datarow(0).Item(CNData))
                    txt.Tag = datarow(0).Item(CNID)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' rB is the Yes button and rB1 the No button; a stored value other than 0 or 1 changes
    ''' neither, leaving the designer default of AGM Yes and extension No.
    ''' </summary>
    Private Sub DisplayYesNo(ByVal lbl As System.Windows.Forms.Label, ByVal rB As System.Windows.Forms.RadioButton, ByVal rB1 As System.Windows.Forms.RadioButton)
        If ds IsNot Nothing Then
            If ds.Tables.Item(XBRLTable) IsNot Nothing Then
                Dim datarow As DataRow() = ds.Tables.Item(XBRLTable).Select("ELEMENTNAME = '" & lbl.Tag & "'")
                If datarow.Length > 0 Then
                    ' CheckNull turns a null into "0", so a null selects No.
                    If CheckNull(datarow(0).Item(CNData), "0") = 1 Then
                        rB.Checked = True
                    ElseIf CheckNull(datarow(0).Item(CNData), "0") = 0 Then
                        rB1.Checked = True
                    End If
                    rB.Tag = datarow(0).Item(CNID)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Finds the director whose ID equals the stored value and sets the combo text to that
    ''' director's display string, which matches the item text added earlier.
    ''' </summary>
    Private Sub Display_text(ByVal lbl As System.Windows.Forms.Label, ByRef cmb As WebControl.WebCombo)
        If ds IsNot Nothing Then
            If ds.Tables.Item(XBRLTable) IsNot Nothing Then
                Dim datarow As DataRow() = ds.Tables.Item(XBRLTable).Select("ELEMENTNAME = '" & lbl.Tag & "'")
                If datarow.Length > 0 Then
                    If dscombo.Tables.Item(TCodeDirectors) IsNot Nothing Then
                        If dscombo.Tables.Item(TCodeDirectors).Rows.Count > 0 Then
                            ' A null stored value becomes ID = 0 through CheckNull.
                            Dim datarowL As DataRow() = dscombo.Tables.Item(TCodeDirectors).Select("ID = " & CheckNull(datarow(0).Item(CNData), "0"))
                            If datarowL.Length > 0 Then
                                cmb.Text = CallAddressDisplay(CStr(CheckNull(datarowL(0).Item(CNCodeDirectorName), "")), CStr(CheckNull(datarowL(0).Item(CNCodeDirectorAddress), "")), CStr(CheckNull(datarowL(0).Item(CNCodeDirectorPosition), "")))
                            End If
                        End If
                    End If
                    ' Tag is set even when no director matches, so the next save still targets the
                    ' same row.
                    cmb.Tag = datarow(0).Item(CNID)
                End If
            End If
        End If
    End Sub
#End Region

#Region "Private function"

    ''' <summary>
    ''' Returns the first of the month after dt plus 30 days, because dtt.Day is always 1. A
    ''' November date gives 31 December and a February date 31 March, but a January date gives 2 or
    ''' 3 March.
    ''' </summary>
    Private Function adddate(ByVal dt As Date) As Date
        Dim dtt As New Date(dt.Year, dt.Month, 1)
        dtt = dtt.AddMonths(1)
        dtt = dtt.AddDays(31 - dtt.Day)
        Return dtt
    End Function
    ''' <summary>
    ''' Runs on a worker thread, where InvokeRequired is True, so Invoke runs Form_Load on the UI
    ''' thread and blocks the worker until it ends; every control is touched only on the UI thread.
    ''' </summary>
    Private Sub bkw_loaddata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork

        If Me.InvokeRequired Then
            Dim t As Object = Me.Invoke(New delegate_ReBind(AddressOf Form_Load))
        Else
            Me.BeginInvoke(New delegate_ReBind(AddressOf Form_Load))
        End If

    End Sub
#End Region

#Region "Event"
    ''' <summary>
    ''' RunWorkerAsync returns at once, so the form shows before Form_Load fills it.
    ''' </summary>
    Private Sub frm_FORM66_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        bkw_loaddata.RunWorkerAsync()
    End Sub

    Private Sub btn_Close_Click(sender As System.Object, e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fires while any child control has focus because the designer sets KeyPreview.
    ''' </summary>
    Private Sub KeyPreviewDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Only re-enables the picker; it stays unchecked until the user ticks it.
    ''' </summary>
    Private Sub rb_frmWhthrAGMHeldYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_frmWhthrAGMHeldYes.CheckedChanged
        If rb_frmWhthrAGMHeldYes.Checked = True Then
            dt_frmAGMDate.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clearing and disabling the picker keeps it out of the AGM-date check, which applies only for
    ''' Yes.
    ''' </summary>
    Private Sub rb_frmWhthrAGMHeldNO_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_frmWhthrAGMHeldNO.CheckedChanged
        If rb_frmWhthrAGMHeldNO.Checked = True Then
            dt_frmAGMDate.Checked = False
            dt_frmAGMDate.Enabled = False
        End If
    End Sub

    Private Sub rb_frmWhthrExtnsnYes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_frmWhthrExtnsnYes.CheckedChanged
        If rb_frmWhthrExtnsnYes.Checked = True Then
            dt_dueAGM_Grant_Extension.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same handling for the extension due date when No is chosen.
    ''' </summary>
    Private Sub rb_frmWhthrExtnsnNo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_frmWhthrExtnsnNo.CheckedChanged
        If rb_frmWhthrExtnsnNo.Checked = True Then
            dt_dueAGM_Grant_Extension.Checked = False
            dt_dueAGM_Grant_Extension.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Validates through cls_GenerateXMLForm66 for Fy_year. On success it writes the XML, asks for
    ''' a PDF path, fills the template and opens the result; on failure it closes this form and
    ''' lists the errors.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sf_wait As frm_wait
        Dim objXml As cls_GenerateXMLForm66
        Dim FilePath As String = Application.StartupPath & "\template\form66.pdf"
        Dim FilePath1 As String = Application.StartupPath
        Dim TempName As String = "\Temp"
        Dim XmlPath As String

        ' TempName has no trailing separator, so the file goes in the startup folder, named Temp
        ' followed by a MMddyyyyHHmmss timestamp.
        XmlPath = FilePath1 & TempName & Date.Now.ToString("MMddyyyyHHmmss") & ".xml"
        Application.DoEvents()
        sf_wait = New frm_wait
        sf_wait.Show()
        Application.DoEvents()
        objXml = New cls_GenerateXMLForm66(Fy_year)
        If objXml.Validate() = True Then

            objXml.GenerateXml(XmlPath)
            sf_wait.Close()
            Application.DoEvents()
            ' In demo mode no PDF is produced; a demo form is shown instead.
            If Not Brasatia.W23ACLib.DemoVersion Then

                Dim SaveFileDialog1 As New SaveFileDialog()
                SaveFileDialog1.Title = "Specify the path to save the file"
                SaveFileDialog1.Filter = "PDF Files(*.pdf)|*.pdf"
                SaveFileDialog1.FileName = "Form66_" & Brasatia.W23ACLib.StrCustomerName & ".pdf"
                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    Try

                        ' The XML file must still exist during this call; it is deleted once the
                        ' dialog and any PDF work have ended.
                        WriteAcroFields(FilePath, SaveFileDialog1.FileName, XmlPath)

                        ' Process.Start opens the PDF with the program associated with its
                        ' extension.
                        Dim myProcess As Process = Process.Start(SaveFileDialog1.FileName)
                        Me.Close()

                    Catch ex As Exception
                        ' Any failure in filling or opening ends here, with only the
                        ' message shown.
                        MessageBox.Show(ex.Message)
                    End Try
                End If
                File.Delete(XmlPath)
            Else ' show demo form
                Dim frmdemoform As New frm_demoform
                Dim ddr As DialogResult = frmdemoform.ShowDialog
                frmdemoform = Nothing
            End If

        Else
            ' This form closes before the summary opens, so the summary window stays open after
            ' this screen is gone.
            sf_wait.Close()
            Application.DoEvents()
            Me.Close()
            Dim vsum As New frm_Validationsumlist
            vsum.Sendoption("form66", objXml.ErrorSummary)
            vsum.Show()
            Exit Sub
        End If
        sf_wait = Nothing
    End Sub

    ''' <summary>
    ''' Fills the template's XFA data from the XML file, then flattens the fields so the output no
    ''' longer works as a fillable form.
    ''' </summary>
    Private Sub WriteAcroFields(ByVal Pdftemplate As String, ByVal newFile As String, ByVal xmldata As String)
        Dim pdfReader As PdfReader = New PdfReader(Pdftemplate)
        ' ChrW(0) keeps the template's PDF version, and False writes a complete new file rather
        ' than appending to it.
        Dim outStream As FileStream = New FileStream(newFile, FileMode.Create)
        Try
            Dim pdfStamper As PdfStamper = New PdfStamper(pdfReader, outStream, ChrW(0), False)
            Dim pdfFormFields As AcroFields = pdfStamper.AcroFields
            Dim xfa As XfaForm = pdfFormFields.Xfa
            xfa.FillXfaForm(xmldata)
            pdfStamper.FormFlattening = True
            ' The stamper closes before the reader; closing it writes the output file.
            pdfStamper.Close()
        Finally
            outStream.Close()
            pdfReader.Close()
        End Try
    End Sub

    Private Sub lbl_Signedby_Click(sender As Object, e As EventArgs) Handles lbl_Signedby.Click

    End Sub

#End Region

    ''' <summary>
    ''' Takes no parameters, matching Form_Load, so the worker can pass Form_Load to Invoke.
    ''' </summary>
    Private Delegate Sub delegate_ReBind()

End Class
