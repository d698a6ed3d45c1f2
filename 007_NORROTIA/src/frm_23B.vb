#Region "<<< IMPORTS >>>"

Imports System.IO
Imports WebControlCS.UtilHelper
Imports BrasatiaException

#End Region

''' <summary>
''' Loads one financial year's saved auditor-appointment answers into date pickers, yes/no radio
''' groups and two auditor combos, validates them, writes them back element by element, and fills a
''' PDF form from generated XML. The Load event starts a BackgroundWorker that marshals LoadData
''' onto the UI thread. LoadData fetches a DataSet and fills both combos from M_CERTIFICATE. The
''' SignedBy overloads then match each label's Tag against ELEMENTNAME in C1_ELEMENTNAME, set the
''' control, and keep the row's C1_ID in the control's Tag. On save, AuditorCase gates Execute_Data,
''' whose SignedBy23B overloads read those Tags back as record IDs, so SendOption and LoadData must
''' run first.
''' </summary>
Public Class frm_23B

#Region "<<< DECLARATIONS >>>"

    ''' <summary>
    ''' Becomes True when LoadData finds a stored yes/no element or after a successful save; PDF
    ''' generation runs only while it is True.
    ''' </summary>
    Dim Firstopencall As Boolean
    ''' <summary>
    ''' Created fresh for each load and each save, then released with Nothing once that operation
    ''' ends.
    ''' </summary>
    Private objform23B As W23ACBLL.Form23B_BLL
    Private objCert_Master_BLL As W23ACBLL.Certificate_Master_BLL
    ''' <summary>
    ''' Calendar year of FromDate; it drives the default audit period and is stamped as Fyear on
    ''' every saved element.
    ''' </summary>
    Private mFyear As Integer
    ''' <summary>
    ''' Holds data only between GetData and the end of LoadData, which sets it back to Nothing.
    ''' </summary>
    Private Ds23B As DataSet
    Private frm_wait As frm_wait
    Private objBrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Passed to GetData when loading and stored as FlagC1 on every element saved.
    ''' </summary>
    Private mFrmtype As String

#End Region

#Region "<<< FORM OPTION >>>"

    ''' <summary>
    ''' Must be called before the form is shown, because the Load event starts LoadData, which reads
    ''' mFyear and mFrmtype.
    ''' </summary>
    Public Sub SendOption(ByVal Frmtype As String)
        Call AplyGridSetting(Me)
        mFyear = FromDate.Year
        mFrmtype = Frmtype
    End Sub

#End Region

#Region "<<< EVENT HANDLERS >>>"

    Private Sub btn_GeneratePDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_GeneratePDF.Click
        ' When nothing has been loaded or saved yet, only a Yes/No message is shown and no PDF is
        ' built.
        If Firstopencall = True Then
            GeneratePDF()
        Else
            MessageBox.Show(QRYCLOSE2, TitleForMessageBox, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        End If
    End Sub

    ''' <summary>
    ''' Each certificate row adds its name to Items and its AUDITORCERTIFICATE_ID to ItemData at the
    ''' same index; Execute_Data saves the ItemData entry at SelectedIndex, so both lists must stay
    ''' index-aligned.
    ''' </summary>
    Private Sub Load_CmbsignedBy()
        cmb_signdby.Items.Clear()
        cmb_signdby.ItemData.Clear()

        If Not Ds23B Is Nothing Then
            If Not Ds23B.Tables("M_CERTIFICATE") Is Nothing Then
                For Each R As DataRow In Ds23B.Tables("M_CERTIFICATE").Rows
                    Dim i As Integer = cmb_signdby.Items.Add(R.Item("CERTIFICATEORGANIZATION_NAME"))
                    Dim j As Integer = cmb_signdby.ItemData.Add(R.Item("AUDITORCERTIFICATE_ID"))
                Next
            End If
        End If

        ' With exactly one certificate it is preselected; with none or several the user must
        ' choose, which AuditorCase enforces.
        If Ds23B.Tables("M_CERTIFICATE").Rows.Count = 1 Then
            cmb_signdby.SelectedIndex = 0
        Else
            cmb_signdby.SelectedIndex = -1
        End If

    End Sub

    ''' <summary>
    ''' Order matters: defaults first so stored dates overwrite them, and the combos are filled
    ''' before SignedBy sets their text.
    ''' </summary>
    Private Sub LoadData()

        objform23B = New W23ACBLL.Form23B_BLL

        Ds23B = objform23B.GetData(mFyear, FromDate, mFrmtype)

        objform23B = Nothing

        SetDefaultDates()
        Load_CmbsignedBy()
        Load_CmbAudNameorFirm()

        ' Each call pairs a label whose Tag names an element with the controls that show it; the
        ' Tag is also the element name saved back.
        SignedBy(lbl_DateAnnualGMeeting, dt_DateAnnualGMeeting)
        SignedBy(lbl_DateRecptintimation, dt_DateRecptintimation)
        SignedBy(lbl_AccTobeAuditedFrom, dt_AccTobeAuditedFrom)
        SignedBy(lbl_AccTobeAuditedTo, dt_AccTobeAuditedTo)
        ' Only the Yes button of each pair receives the C1_ID Tag, and the matching SignedBy23B
        ' call reads it from there.
        SignedBy(lbl_WhtrAudiAppt, rb_WhtrAudiAppt_Yes, rb_WhtrAudiAppt_No)
        SignedBy(lbl_Appointmentstatus, rb_Appointmentstatus_Yes, rb_Appointmentstatus_No)
        SignedBy(lbl_WhtrAudtiorwithinLimit, rb_WhtrAudtiorwithinLimit_Yes, rb_WhtrAudtiorwithinLimit_No, rbn_nA)
        SignedByAssociate(lbl_WhthrAssocorFellw, rb_WhthrAssociate, rb_WhthrFellow)
        SignedBy(lbl_frmAudname, cmb_AudNameorFirm)
        SignedBySignatory(lbl_Signedby, cmb_signdby)

        ' Dropped once the controls hold their values; the only copy of each record ID that
        ' remains is in the control Tags.
        Ds23B = Nothing

    End Sub

    ''' <summary>
    ''' DoWork runs on a worker thread, so InvokeRequired is normally True and Invoke runs LoadData
    ''' on the UI thread, blocking the worker until it finishes.
    ''' </summary>
    Private Sub bkw_loaddata_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork
        If Me.InvokeRequired Then
            Dim Executeobj As Object = Me.Invoke(New lddat(AddressOf LoadData))
        Else
            Dim ar As IAsyncResult = Me.BeginInvoke(New lddat(AddressOf LoadData))
        End If
    End Sub
    ''' <summary>
    ''' Parameterless signature used to marshal LoadData to the UI thread.
    ''' </summary>
    Private Delegate Sub lddat()

    Private Sub frm_23B_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        WindowState = FormWindowState.Maximized
        ' Loading is started here rather than in the constructor so that mFyear and mFrmtype from
        ' SendOption are already set.
        bkw_loaddata.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Fills Items and ItemData like Load_CmbsignedBy and adds CERTIFICATE_TYPE to ItemData1, which
    ''' the SelectedIndexChanged handler reads; both combos list the same rows in the same order.
    ''' </summary>
    Private Sub Load_CmbAudNameorFirm()
        cmb_AudNameorFirm.Items.Clear()
        cmb_AudNameorFirm.ItemData.Clear()

        If Not Ds23B Is Nothing Then
            If Not Ds23B.Tables("M_CERTIFICATE") Is Nothing Then
                For Each R As DataRow In Ds23B.Tables("M_CERTIFICATE").Rows
                    cmb_AudNameorFirm.Items.Add(R.Item("CERTIFICATEORGANIZATION_NAME"))
                    cmb_AudNameorFirm.ItemData.Add(R.Item("AUDITORCERTIFICATE_ID"))
                    Dim iAdd As Integer = cmb_AudNameorFirm.ItemData1.Add(R.Item("CERTIFICATE_TYPE"))
                Next
            End If
        End If

        If Ds23B.Tables("M_CERTIFICATE").Rows.Count = 1 Then
            cmb_AudNameorFirm.SelectedIndex = 0
        Else
            cmb_AudNameorFirm.SelectedIndex = -1
        End If
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' Nothing is written unless every check in AuditorCase passes.
        If AuditorCase() Then
            Execute_Data()
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Close()
    End Sub

    Private Sub frm_23B_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview is set in the designer, so Escape reaches the form even while a child control
        ' has focus.
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub rb_WhtrAudiAppt_Yes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_WhtrAudiAppt_Yes.CheckedChanged
        ' The AGM date applies only when the appointment is after the AGM, so the picker is
        ' disabled otherwise.
        If rb_WhtrAudiAppt_Yes.Checked Then
            dt_DateAnnualGMeeting.Enabled = True
        Else
            dt_DateAnnualGMeeting.Enabled = False
        End If
    End Sub

    Private Sub lbl_Appointmentstatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_Appointmentstatus.Click

    End Sub

    Private Sub cmb_AudNameorFirm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_AudNameorFirm.SelectedIndexChanged

        Dim iSelectedIndex As Integer

        ' Reads the CERTIFICATE_TYPE of the chosen row; both branches copy the same index into the
        ' signed-by combo, keeping the two selections on the same certificate.
        If cmb_AudNameorFirm.SelectedIndex < 0 Then Exit Sub
        iSelectedIndex = CInt(cmb_AudNameorFirm.ItemData1(cmb_AudNameorFirm.SelectedIndex))
        If iSelectedIndex = 1 Then
            cmb_signdby.SelectedIndex = cmb_AudNameorFirm.SelectedIndex
        Else
            cmb_signdby.SelectedIndex = cmb_AudNameorFirm.SelectedIndex
        End If
    End Sub

#End Region

#Region "<<< DATA PROCEDURES >>>"

    Private Sub SetDefaultDates()
        ' For mFyear 2015 the period runs from 1 April 2015 to 31 March 2016.
        Dim dt1 As Date = New Date(mFyear, 4, 1)
        Dim dt2 As Date = New Date(mFyear + 1, 3, 31)

        ' The boxes are ticked so the default period counts as entered when AuditorCase checks it.
        dt_AccTobeAuditedTo.Checked = True
        dt_AccTobeAuditedFrom.Checked = True

        dt_AccTobeAuditedFrom.Value = dt1.Date
        dt_AccTobeAuditedTo.Value = dt2.Date

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message, focuses the
    ''' control and returns False; True is returned only when every check passes.
    ''' </summary>
    Private Function AuditorCase() As Boolean
        Dim blnValid As Boolean = False

        ' The AGM date is required only when the post-AGM answer is Yes.
        If rb_WhtrAudiAppt_Yes.Checked Then
            If Not dt_DateAnnualGMeeting.Checked Then
                MessageBox.Show("Please enter the date of annual general meeting.", TitleForMessageBox, MessageBoxButtons.OK, MessageBoxIcon.Information)
                dt_DateAnnualGMeeting.Focus()
                Return blnValid
            End If
        End If

        If Not dt_AccTobeAuditedFrom.Checked Then
            MessageBox.Show("Please enter the start date of the financial year.", TitleForMessageBox, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim blnFocus As Boolean = dt_AccTobeAuditedFrom.Focus()
        ElseIf Not dt_AccTobeAuditedTo.Checked Then
            MessageBox.Show("Please enter the end date of the financial year.", TitleForMessageBox, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim blnFocus As Boolean = dt_AccTobeAuditedTo.Focus()
        ElseIf Not dt_DateRecptintimation.Checked Then
            MessageBox.Show("Please enter the date of receipt of intimation of appointment.", TitleForMessageBox, MessageBoxButtons.OK, MessageBoxIcon.Information)
            dt_DateRecptintimation.Focus()
        ElseIf rb_WhtrAudiAppt_Yes.Checked AndAlso dt_DateAnnualGMeeting.Value.Date > dt_DateRecptintimation.Value.Date Then
            MessageBox.Show("The date of receipt of intimation cannot be earlier than the date of annual general meeting.", TitleForMessageBox, MessageBoxButtons.OK, MessageBoxIcon.Information)
            dt_DateRecptintimation.Focus()
        ElseIf cmb_AudNameorFirm.SelectedIndex = -1 Then
            MessageBox.Show("Please select the auditor.", TitleForMessageBox, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmb_AudNameorFirm.Focus()
        ElseIf cmb_signdby.SelectedIndex = -1 Then
            MessageBox.Show("Please select the signing partner/proprietor.", TitleForMessageBox, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmb_signdby.Focus()
        Else
            blnValid = True
            Return blnValid
        End If

        Return blnValid
    End Function

#End Region

#Region " <<< SIGNED BY >>> "

    ''' <summary>
    ''' Queues one element per field on a new BLL object, writes them all in one Insert, then
    ''' reloads so every control Tag holds the stored C1_ID again.
    ''' </summary>
    Private Sub Execute_Data()
        frm_wait = New frm_wait
        frm_wait.Show()
        ' Lets the wait form paint before the blocking work starts.
        Application.DoEvents()

        objform23B = New W23ACBLL.Form23B_BLL
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()

        ' Each call reads the C1_ID that LoadData left in the control's Tag, so every element
        ' needs a row found during loading.
        Call SignedBy23B(lbl_DateAnnualGMeeting, dt_DateAnnualGMeeting)
        Call SignedBy23B(lbl_DateRecptintimation, dt_DateRecptintimation)
        Call SignedBy23B(lbl_AccTobeAuditedFrom, dt_AccTobeAuditedFrom)
        Call SignedBy23B(lbl_AccTobeAuditedTo, dt_AccTobeAuditedTo)
        ' Only the Yes button is passed, so any state other than Yes is saved as No.
        Call SignedBy23B(lbl_WhtrAudiAppt, rb_WhtrAudiAppt_Yes)
        Call SignedBy23B(lbl_Appointmentstatus, rb_Appointmentstatus_Yes)
        Call SignedBy23B(lbl_WhtrAudtiorwithinLimit, rb_WhtrAudtiorwithinLimit_Yes, rbn_nA)
        Call SignedBy23BAssociate(lbl_WhthrAssocorFellw, rb_WhthrAssociate)
        Call SignedBy23B(lbl_frmAudname, cmb_AudNameorFirm)
        Call SignedBy23B(lbl_Signedby, cmb_signdby)

        ' The exception object is handed to Insert so that on failure its DatabaseError text can
        ' be shown.
        If objform23B.Insert(FromDate, objBrasatiaException) Then

            ' Marks the year as saved so the PDF button will now generate.
            Firstopencall = True
            LoadData()

            frm_wait.Close()
            Application.DoEvents()
            MessageBox.Show(SAVEMESSAGE, TitleForMessageBox, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            frm_wait.Close()
            Application.DoEvents()

            MessageBox.Show(objBrasatiaException.DatabaseError, TitleForMessageBox, MessageBoxButtons.OK, MessageBoxIcon.[Error])

        End If

        objform23B = Nothing

        ' The wait form is closed in both branches above and disposed here.
        frm_wait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Finds the element row named by the label's Tag; empty DATA still ticks the picker and keeps
    ''' its current value, otherwise NumberToDate converts the stored number, and C1_ID goes into
    ''' the picker's Tag.
    ''' </summary>
    Private Sub SignedBy(ByVal LBL As Label, ByVal DT As DateTimePicker)
        If Not Ds23B Is Nothing Then
            If Not Ds23B.Tables("C1_ELEMENTNAME") Is Nothing Then
                ' The filter is built by string concatenation with the Tag value inside single
                ' quotes.
                Dim R() As DataRow = Ds23B.Tables("C1_ELEMENTNAME").Select("ELEMENTNAME='" & LBL.Tag & "'")

                If R.Length > 0 Then
                    If R(0).Item("DATA") = "" Then
                        DT.Checked = True
                        DT.Tag = R(0).Item("C1_ID")
                    Else
                        DT.Value = NumberToDate(R(0).Item("DATA"))
                        DT.Tag = R(0).Item("C1_ID")
                        DT.Checked = True
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' DATA is compared with RB_YES and RB_NO; any other value leaves the designer's default choice
    ''' checked.
    ''' </summary>
    Private Sub SignedBy(ByVal LBL As Label, ByVal RBYES As RadioButton, ByVal RBNO As RadioButton)
        If Not Ds23B Is Nothing Then
            If Not Ds23B.Tables("C1_ELEMENTNAME") Is Nothing Then
                Dim R() As DataRow = Ds23B.Tables("C1_ELEMENTNAME").Select("ELEMENTNAME='" & LBL.Tag & "'")

                If R.Length > 0 Then
                    Firstopencall = True
                    If R(0).Item("DATA").ToString = RB_YES Then
                        RBYES.Checked = True
                    ElseIf R(0).Item("DATA").ToString = RB_NO Then
                        RBNO.Checked = True
                    End If
                    RBYES.Tag = R(0).Item("C1_ID")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as the two-button overload plus RB_NA for the third button; other values keep the
    ''' designer default, which is NA for this group.
    ''' </summary>
    Private Sub SignedBy(ByVal LBL As Label, ByVal RBYES As RadioButton, ByVal RBNO As RadioButton, ByVal RBNA As RadioButton)
        If Not Ds23B Is Nothing Then
            If Not Ds23B.Tables("C1_ELEMENTNAME") Is Nothing Then
                Dim R() As DataRow = Ds23B.Tables("C1_ELEMENTNAME").Select("ELEMENTNAME='" & LBL.Tag & "'")

                If R.Length > 0 Then
                    Firstopencall = True
                    If R(0).Item("DATA").ToString = RB_YES Then
                        RBYES.Checked = True
                    ElseIf R(0).Item("DATA").ToString = RB_NA Then
                        RBNA.Checked = True
                    ElseIf R(0).Item("DATA").ToString = RB_NO Then
                        RBNO.Checked = True
                    End If
                    RBYES.Tag = R(0).Item("C1_ID")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The element row's VALUE_TBL holds an AUDITORCERTIFICATE_ID, which is looked up in
    ''' M_CERTIFICATE to set the combo text to that certificate's trimmed name.
    ''' </summary>
    Private Sub SignedBy(ByVal LBL As Label, ByRef CMB As WebControl.WebCombo)
        If Not Ds23B Is Nothing Then
            If Not Ds23B.Tables("C1_ELEMENTNAME") Is Nothing Then
                Dim R() As DataRow = Ds23B.Tables("C1_ELEMENTNAME").Select("ELEMENTNAME='" & LBL.Tag & "'")

                If R.Length > 0 Then
                    If Not Ds23B.Tables("M_CERTIFICATE") Is Nothing Then
                        If Ds23B.Tables("M_CERTIFICATE").Rows.Count > 0 Then
                            Dim R1() As DataRow = Ds23B.Tables("M_CERTIFICATE").Select("AUDITORCERTIFICATE_ID=" & R(0).Item("VALUE_TBL").ToString)
                            If R1.Length > 0 Then
                                CMB.Text = R1(0).Item("CERTIFICATEORGANIZATION_NAME").Trim

                            End If
                        End If
                    End If
                    CMB.Tag = R(0).Item("C1_ID")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as the combo overload of SignedBy, used for the signing partner.
    ''' </summary>
    Private Sub SignedBySignatory(ByVal LBL As Label, ByRef CMB As WebControl.WebCombo)
        If Not Ds23B Is Nothing Then
            If Not Ds23B.Tables("C1_ELEMENTNAME") Is Nothing Then
                Dim R() As DataRow = Ds23B.Tables("C1_ELEMENTNAME").Select("ELEMENTNAME='" & LBL.Tag & "'")

                If R.Length > 0 Then
                    If Not Ds23B.Tables("M_CERTIFICATE") Is Nothing Then
                        If Ds23B.Tables("M_CERTIFICATE").Rows.Count > 0 Then
                            Dim R1() As DataRow = Ds23B.Tables("M_CERTIFICATE").Select("AUDITORCERTIFICATE_ID=" & R(0).Item("VALUE_TBL").ToString)
                            If R1.Length > 0 Then
                                CMB.Text = R1(0).Item("CERTIFICATEORGANIZATION_NAME").Trim

                            End If
                        End If
                    End If
                    CMB.Tag = R(0).Item("C1_ID")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Compares against the literals YES and NO after trimming, matching what SignedBy23BAssociate
    ''' writes; unlike the yes/no overloads it leaves Firstopencall unchanged.
    ''' </summary>
    Private Sub SignedByAssociate(ByVal LBL As Label, ByVal RBYES As RadioButton, ByVal RBNO As RadioButton)
        If Not Ds23B Is Nothing Then
            If Not Ds23B.Tables("C1_ELEMENTNAME") Is Nothing Then
                Dim R() As DataRow = Ds23B.Tables("C1_ELEMENTNAME").Select("ELEMENTNAME='" & LBL.Tag & "'")

                If R.Length > 0 Then
                    If R(0).Item("DATA").Trim = "YES" Then
                        RBYES.Checked = True
                    ElseIf R(0).Item("DATA").Trim = "NO" Then
                        RBNO.Checked = True
                    End If
                    RBYES.Tag = R(0).Item("C1_ID")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the trimmed DATA into the text box and keeps C1_ID in its Tag, for SignedBy23B's
    ''' text-box overload.
    ''' </summary>
    Private Sub SignedBy(ByVal LBL As Label, ByVal TXT As TextBox)

        If Not Ds23B Is Nothing Then
            If Not Ds23B.Tables("C1_ELEMENTNAME") Is Nothing Then
                Dim R() As DataRow = Ds23B.Tables("C1_ELEMENTNAME").Select("ELEMENTNAME='" & LBL.Tag & "'")
                If R.Length > 0 Then
                    TXT.Text = CStr(R(0).Item("DATA")).Trim
                    TXT.Tag = R(0).Item("C1_ID")
                End If
            End If
        End If

    End Sub

#End Region

#Region "<<< DATA INSERTION >>>"

    ''' <summary>
    ''' Every SignedBy23B overload fills the shared Data_GeneralInfo fields and then calls
    ''' AddGeneralInfo to queue that element for Insert.
    ''' </summary>
    Private Sub SignedBy23B(ByVal LBL As Label, ByVal RBYES As RadioButton)
        objform23B.Data_GeneralInfo.ID = CInt(RBYES.Tag)
        If (RBYES.Checked) Then
            objform23B.Data_GeneralInfo.Data = RB_YES
        Else
            objform23B.Data_GeneralInfo.Data = RB_NO
        End If
        objform23B.Data_GeneralInfo.Fyear = mFyear
        objform23B.Data_GeneralInfo.Elementname = LBL.Tag
        objform23B.Data_GeneralInfo.FlagC1 = mFrmtype
        objform23B.AddGeneralInfo()
    End Sub

    ''' <summary>
    ''' Yes takes priority, then NA, and only when neither is checked is RB_NO saved.
    ''' </summary>
    Private Sub SignedBy23B(ByVal LBL As Label, ByVal RBYES As RadioButton, ByVal RBNA As RadioButton)
        objform23B.Data_GeneralInfo.ID = CInt(RBYES.Tag)
        If (RBYES.Checked) Then
            objform23B.Data_GeneralInfo.Data = RB_YES
        ElseIf RBNA.Checked Then
            objform23B.Data_GeneralInfo.Data = RB_NA
        Else
            objform23B.Data_GeneralInfo.Data = RB_NO
        End If
        objform23B.Data_GeneralInfo.Fyear = mFyear
        objform23B.Data_GeneralInfo.Elementname = LBL.Tag
        objform23B.Data_GeneralInfo.FlagC1 = mFrmtype
        objform23B.AddGeneralInfo()
    End Sub

    Private Sub SignedBy23B(ByVal LBL As Label, ByVal CMB As WebControl.WebCombo)
        objform23B.Data_GeneralInfo.ID = CInt(CMB.Tag.ToString)
        Try

            ' ItemData at the selected index is the certificate ID; if this lookup throws, the
            ' exception is ignored and Data is left as it was before this call.
            objform23B.Data_GeneralInfo.Data = CMB.ItemData(CMB.SelectedIndex)

        Catch ex As Exception

        End Try
        objform23B.Data_GeneralInfo.Fyear = mFyear
        objform23B.Data_GeneralInfo.Elementname = LBL.Tag
        objform23B.Data_GeneralInfo.FlagC1 = mFrmtype
        objform23B.AddGeneralInfo()
    End Sub

    Private Sub SignedBy23B(ByVal LBL As Label, ByVal DT As DateTimePicker)
        objform23B.Data_GeneralInfo.ID = CInt(DT.Tag.ToString)
        ' An unticked picker leaves Data as it was; a ticked one is saved through DateToNumber,
        ' the reverse of the NumberToDate used when loading.
        If DT.Checked Then
            objform23B.Data_GeneralInfo.Data = DateToNumber(DT.Value)
        End If
        objform23B.Data_GeneralInfo.Fyear = mFyear
        objform23B.Data_GeneralInfo.Elementname = LBL.Tag
        objform23B.Data_GeneralInfo.FlagC1 = mFrmtype
        objform23B.AddGeneralInfo()
    End Sub

    Private Sub SignedBy23B(ByVal LBL As Label, ByVal TXT As TextBox)
        objform23B.Data_GeneralInfo.ID = CInt(TXT.Tag.ToString)
        objform23B.Data_GeneralInfo.Data = TXT.Text
        objform23B.Data_GeneralInfo.Fyear = mFyear
        objform23B.Data_GeneralInfo.Elementname = LBL.Tag
        objform23B.Data_GeneralInfo.FlagC1 = mFrmtype
        objform23B.AddGeneralInfo()
    End Sub

    ''' <summary>
    ''' Writes the literals YES and NO that SignedByAssociate reads back.
    ''' </summary>
    Private Sub SignedBy23BAssociate(ByVal LBL As Label, ByVal RBYES As RadioButton)
        objform23B.Data_GeneralInfo.ID = CInt(RBYES.Tag)
        If RBYES.Checked Then
            objform23B.Data_GeneralInfo.Data = "YES"
        Else
            objform23B.Data_GeneralInfo.Data = "NO"
        End If
        objform23B.Data_GeneralInfo.Fyear = mFyear
        objform23B.Data_GeneralInfo.Elementname = LBL.Tag
        objform23B.Data_GeneralInfo.FlagC1 = mFrmtype
        objform23B.AddGeneralInfo()
    End Sub

#End Region

#Region "<<< BUTTONS >>>"

    ''' <summary>
    ''' The template comes from the Report folder; the XML goes to a timestamped temporary path, is
    ''' merged into a PDF the user saves, and is deleted once that PDF is opened.
    ''' </summary>
    Private Sub GeneratePDF()
        Dim strInpath As String = Application.StartupPath & "\Report\23B.pdf"
        Dim strOutpath As String = Application.StartupPath & TempXML & Now.ToString(Date23Format) & ".pdf"
        Application.DoEvents()
        Dim FW As New frm_wait
        FW.Show()
        Application.DoEvents()

        Dim gen As New cls_GenerateXML23B(mFyear)

        ' Validation covers the saved data for mFyear; when it fails, this form closes and the
        ' error summary opens in its own window.
        If gen.Validate = True Then

            gen.GenerateXml(strOutpath)

            FW.Close()
            Application.DoEvents()

            ' When AutoGererate is set, the demo form is shown in place of the save dialog and no
            ' PDF is filled.
            If AutoGererate = False Then
                Dim dlg As New SaveFileDialog
                dlg.Title = USERGUIDE_TITLE
                dlg.Filter = SAVEFILTER
                dlg.FileName = TempC1 & FileNameC1 & ".pdf"

                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        ' Fills the template into the chosen file, opens it with the shell's
                        ' default handler, deletes the temporary XML and closes this form.
                        FillData(strInpath, dlg.FileName, strOutpath)

                        Dim pro As Process = Process.Start(dlg.FileName)
                        File.Delete(strOutpath)
                        Me.Close()
                    Catch e1 As Exception
                        MessageBox.Show(e1.Message)
                    End Try
                End If

            Else

                Dim frm As New frm_demoform
                frm.ShowDialog()
                frm = Nothing

            End If

        Else
            FW.Close()
            Application.DoEvents()
            ' This form closes before the validation summary is shown, so the user fixes errors
            ' after reopening it.
            Me.Close()
            Dim obj As New frm_Validationsumlist
            obj.Sendoption(USERGUIDE_TITLE, gen.ErrorSummary)
            obj.Show()
            Exit Sub
        End If
        FW = Nothing
    End Sub

    ''' <summary>
    ''' Stamps the template into savepdfpath by filling its XFA data from the XML file at the third
    ''' argument; on any exception the files are closed and the exception is passed to the caller.
    ''' </summary>
    Private Sub FillData(ByVal path As String, ByVal savepdfpath As String, ByVal empxacrofromscbCCI As String)
        Dim pdfreader As New iTextSharp.text.pdf.PdfReader(path)
        Dim x As Char
        x = "0"c
        Dim fsOut As System.IO.FileStream = Nothing

        Try
            Dim oFormFillIn1 As iTextSharp.text.pdf.AcroFields
            ' Append mode is on, so the stamper adds its changes as an incremental update to the
            ' template's content.
            fsOut = New System.IO.FileStream(savepdfpath, IO.FileMode.Create)
            Dim pdfstamper1 As iTextSharp.text.pdf.PdfStamper = New iTextSharp.text.pdf.PdfStamper(pdfreader, fsOut, x, True)

            oFormFillIn1 = pdfstamper1.AcroFields

            Dim Xfa1 As iTextSharp.text.pdf.XfaForm = oFormFillIn1.Xfa
            ' Reads the XML that GenerateXml wrote at that path.
            Xfa1.FillXfaForm(empxacrofromscbCCI)

            ' Flattening stays off: a stamper in append mode can't flatten (it throws on Close).
            pdfstamper1.FormFlattening = False
            pdfstamper1.Close()
            pdfreader.Close()
        Catch Catchexception As Exception
            If fsOut IsNot Nothing Then fsOut.Close()
            pdfreader.Close()
            Throw
        End Try

    End Sub

#End Region

End Class
