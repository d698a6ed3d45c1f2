Option Explicit On
Imports W23ACBLL
Imports W23ACEntity
Imports System.Data
Imports WebControlCS

''' <summary>
''' Collects one director entry, checks it, and writes it into one row of frm_Form32.grd_Director.
''' Sendoption is the entry point and must run first: it stores the row index, mode and date of
''' birth, loads the three combo lists, clears the controls, reads the existing grid row back into
''' them and, for row ID 0, fills the DIN and designation from the director master. While the user
''' edits, the transaction, designation and check-box handlers enable, disable and clear dependent
''' controls. The handlers read the shared NewOrExisting flag. On Add, validation runs its checks in
''' order and stops at the first failure. Only a full pass leads to AddRow, which writes each
''' control into a fixed grid cell. controlDataForDirectorMaster reads the same cells back, so the
''' two methods must keep the same cell numbers and codes.
''' </summary>
Public Class frm_Form32_DtlsOfDirector

#Region "variable declaration"
    ''' <summary>
    ''' Wait window shown while AddRow writes to the grid. SaveData creates a new one for each save
    ''' and disposes it there.
    ''' </summary>
    Private objWait As frm_wait
#End Region

#Region "Property"

    Dim eForm32_Dir_ID As Integer       ''-- Row ID
    Dim eRow_Num As Integer             ''-- Current Row Index
    Dim emainformID As Integer          ''-- Main Form  ID
    ''' <summary>
    ''' effDat and StDat receive the dates decoded from grid cells 6 and 26 in
    ''' controlDataForDirectorMaster.
    ''' </summary>
    Dim effDat, StDat, dtDOB As DateTime  ''-- Declaring Effective Date, Start Date, Date of Birth
    ''' <summary>
    ''' Set by Sendoption to "E" or "N". "E" restricts the form to Appointment and rejects some
    ''' designations. The check-box handler and the first part of the designation handler act only
    ''' in "N".
    ''' </summary>
    Dim NewOrExisting As String = ""
    ''' <summary>
    ''' Date of birth as a numeric date string. validation decodes it with UtilHelper.NumberToDate
    ''' for the age check in new mode.
    ''' </summary>
    Dim StrDOB As String
    Dim eDirMasID As Integer
    ''' <summary>
    ''' dtsd, dsd, dtsd_Leave and tbl are working objects of formControlDataForDescriptionWithKMP.
    ''' The two master objects are set to Nothing straight after their query.
    ''' </summary>
    Dim dtsd As DirectorMaster
    Dim dsd As DataSet
    Dim dtsd_Leave As DesignationMaster
    Dim tbl As DataSet

#End Region

#Region "Send Option"
    ''-- This method is called from the Director Master
    ''-- for getting the Current Main Form ID and Row Index
    Public Sub Sendoption(ByVal Form32_Dir_ID As Integer, ByVal rowNum As Integer, ByVal MainFormId As Integer, ByVal strNewOrExisting As String, ByVal DOB As String, ByVal DirMasID As Integer)
        ' These fields are stored before any control is touched. Setting control values below
        ' raises the CheckedChanged and SelectedIndexChanged handlers, which already test
        ' NewOrExisting and read the grid through eRow_Num.
        eForm32_Dir_ID = Form32_Dir_ID
        eRow_Num = rowNum
        emainformID = MainFormId
        NewOrExisting = strNewOrExisting
        StrDOB = DOB
        eDirMasID = DirMasID

        ''-- Designation Combo box
        FillDesignationCombo()

        ''-- Another person holding the directorship Combo box
        FillCategoryCombo()

        ''-- Reason Combo box
        FillReasonCombo()

        ' Existing mode allows only Appointment, so the other two transaction types are locked.
        ' The date picker is emptied and disabled because this mode takes no appointment date.
        If NewOrExisting = "E" Then
            rdb_Appointment.Checked = True
            rdb_Cessation.Checked = False
            rdb_ChngInDesig.Checked = False
            rdb_Cessation.Enabled = False
            rdb_ChngInDesig.Enabled = False

            ' Value is set before Checked is cleared so the hidden date is the current one. AddRow
            ' skips cell 6 while the picker is unchecked.
            dtp_DateOfAppOrChngInDesig.Value = DateTime.Now
            dtp_DateOfAppOrChngInDesig.Checked = False
            dtp_DateOfAppOrChngInDesig.Enabled = False

        End If
        ''-- Filling the values of the Form
        FillEmptyControlsHoldingSubsidiary()
        ' Runs after the reset so that any cell with no recognised value leaves its control at the
        ' default. The combos were filled first because this method selects items by their label
        ' text.
        controlDataForDirectorMaster()
        ''-- Displaying the values from the director master
        If eForm32_Dir_ID = 0 Then
            ' Only for row ID 0 are the DIN and designation taken from the director master. These
            ' values overwrite what the grid row supplied.
            formControlDataForDescriptionWithKMP()
        End If

    End Sub
#End Region

#Region "Description Form Open"
    ''-- This Method is Called for displaying the values in the form from director master
    Private Sub formControlDataForDescriptionWithKMP()
        dtsd = New DirectorMaster
        dsd = New DataSet
        ' Looks up the director by eDirMasID within gCompanyID. The result is expected to hold the
        ' tables "DirectorMaster" and "KeyMgmtPart".
        dsd = dtsd.Getdetail(eDirMasID, gCompanyID)
        dtsd = Nothing

        dtsd_Leave = New DesignationMaster
        tbl = New DataSet
        ' Full designation list, searched below by the director's KeyMgmtPartID.
        tbl = dtsd_Leave.GetDesignationData
        dtsd_Leave = Nothing

        ' Each level is tested for Nothing or no rows. A director with no master record keeps
        ' whatever DIN the grid row gave.
        If Not dsd Is Nothing Then
            If Not dsd.Tables("DirectorMaster") Is Nothing Then
                If dsd.Tables("DirectorMaster").Rows.Count > 0 Then
                    ' txt_EmailID holds the director's DIN. validation checks it with IsValidDIN,
                    ' and AddRow writes it to cell 23.
                    txt_EmailID.Text = CStr(GetVal(dsd.Tables("DirectorMaster").Rows(0).Item("DIN"), "STR"))

                End If
            End If
        End If

        If Not dsd Is Nothing Then
            If Not dsd.Tables("KeyMgmtPart") Is Nothing Then
                If dsd.Tables("KeyMgmtPart").Rows.Count > 0 Then
                    If Not tbl Is Nothing Then
                        If Not tbl.Tables("Designation") Is Nothing Then
                            If tbl.Tables("Designation").Rows.Count > 0 Then
                                Dim dr() As DataRow
                                ' Builds a filter such as "KeyMgmtPartID=3" from the first
                                ' KeyMgmtPart row. Only the first matching designation row is
                                ' used.
                                dr = tbl.Tables("Designation").Select(CStr("KeyMgmtPartID=" & GetVal(dsd.Tables("KeyMgmtPart").Rows(0).Item("KeyMgmtPartID"), "NUM")))
                                If dr.Length > 0 Then

                                    ' The text must equal a label added in FillDesignationCombo.
                                    ' validation and the handlers compare cmb_Designation.Text
                                    ' against those labels, and AddRow writes the code found by
                                    ' SelectedIndex.
                                    cmb_Designation.Text = CStr(GetVal(dr(0).Item("Designation"), "STR"))

                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub
#End Region


#Region "Form Load"
    ''-- Designation Combo box for populating the values
    Private Sub FillDesignationCombo()

        Dim i, j As Integer

        ' Items and ItemData are parallel lists, so a label's position picks its code. For
        ' example, "Executive Director" is added fourth, at index 3, and AddRow writes "MD" for
        ' it. controlDataForDirectorMaster maps codes back to these exact labels, so renaming or
        ' reordering an entry needs both methods kept in step.
        cmb_Designation.Items.Add("Director")
        cmb_Designation.ItemData.Add("DIR")

        cmb_Designation.Items.Add("Chairman and Executive Director")
        j = cmb_Designation.ItemData.Add("CHRMN&MD")

        cmb_Designation.Items.Add("Chairman")
        j = cmb_Designation.ItemData.Add("CHRMN")

        i = cmb_Designation.Items.Add("Executive Director")
        cmb_Designation.ItemData.Add("MD")

        cmb_Designation.Items.Add("Manager")
        cmb_Designation.ItemData.Add("MNG")

        i = cmb_Designation.Items.Add("Chairman and Non-Executive Director")
        j = cmb_Designation.ItemData.Add("CHRMN&NED")

        i = cmb_Designation.Items.Add("Fiscal Related Agreement")
        j = cmb_Designation.ItemData.Add("OTHER")

    End Sub

    ''-- Another person holding the directorship Combo box for populating the values
    Private Sub FillCategoryCombo()
        Dim i, j As Integer

        ' Category codes pair with labels by position. For example, "No Other Person" at index 2
        ' is stored as "NOP" in cell 12.
        i = cmb_Category.Items.Add("Yes")
        j = cmb_Category.ItemData.Add("Y")

        cmb_Category.Items.Add("No")
        j = cmb_Category.ItemData.Add("N")

        i = cmb_Category.Items.Add("No Other Person")
        j = cmb_Category.ItemData.Add("NOP")

        i = cmb_Category.Items.Add("Others")
        j = cmb_Category.ItemData.Add("OTH")

    End Sub

    ''-- Reason Combo box for populating the values
    Private Sub FillReasonCombo()
        Dim i, j As Integer

        ' Reason codes pair with labels by position. For example, "Section 164" at index 4 gives
        ' "SEC164". validation compares the upper-cased label "SECTION 164", not the code.
        cmb_Reason.Items.Add("Article 196")
        i = cmb_Reason.ItemData.Add("ART196")

        j = cmb_Reason.Items.Add("Article 200")
        i = cmb_Reason.ItemData.Add("ART200")

        cmb_Reason.Items.Add("Section 161")
        i = cmb_Reason.ItemData.Add("SEC161")

        j = cmb_Reason.Items.Add("Section 162")
        i = cmb_Reason.ItemData.Add("SEC162")

        j = cmb_Reason.Items.Add("Section 164")
        i = cmb_Reason.ItemData.Add("SEC164")

        j = cmb_Reason.Items.Add("Section 167")
        i = cmb_Reason.ItemData.Add("SEC167")

        cmb_Reason.Items.Add("Section 169")
        i = cmb_Reason.ItemData.Add("SEC169")

        cmb_Reason.Items.Add("Section 196")
        i = cmb_Reason.ItemData.Add("SEC196")

        j = cmb_Reason.Items.Add("Section 203")
        cmb_Reason.ItemData.Add("SEC203")

        j = cmb_Reason.Items.Add("Other Agreement")
        i = cmb_Reason.ItemData.Add("OTHAGR")

    End Sub
#End Region

#Region "For Pressing "
    ''-- This Method is applied for key press on the form
    Private Sub frmForm32_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case CInt(e.KeyCode)
            ' KeyPreview is set on the form, so Escape closes it from any control without writing
            ' to the grid.
            Case Keys.Escape
                ''-- Closing the form when press ESC button
                Me.Close()
        End Select
    End Sub

    ''-- This Method is Called for closing the form
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''-- This Method is applied for adding the values in grid view of form
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        ' The grid is written only after validation returns True. A failed check leaves the grid
        ' row untouched.
        If validation() = False Then Exit Sub         ''-- Form Validation method 
        SaveData()

    End Sub
#End Region

#Region "Validation check"
    ''-- This Method validates the form before adding the values in grid view
    Private Function validation() As Boolean
        ' Every failed check leaves with Exit Function while rtVar is still False, so the function
        ' returns False. Each failure shows one message and moves focus to the control at fault.
        ' Reaching the end is the only way to return True.
        Dim rtVar As Boolean = False

        If rdb_Appointment.Checked = False And rdb_Cessation.Checked = False And rdb_ChngInDesig.Checked = False Then
            Dim result1 As DialogResult
            result1 = MessageBox.Show("Please Select The Nature Of Transaction", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            rdb_Appointment.Focus()
            Exit Function
        End If

        If cmb_Designation.Text.Trim.Length = 0 Then
            Dim result2 As DialogResult
            result2 = MessageBox.Show("Please Fill The Designation", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmb_Designation.Focus()
            Exit Function
        End If


        ' In existing mode these three designations are refused, and the selection is cleared so a
        ' new one must be chosen.
        If Me.NewOrExisting = "E" Then ''Existing Mode
            If cmb_Designation.Text.Trim.ToUpper = "DIRECTOR" Then
                Dim result3 As DialogResult
                result3 = MessageBox.Show("Director Category required in Section 164", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmb_Designation.SelectedIndex = -1
                cmb_Designation.Focus()
                Exit Function

            End If

            If cmb_Designation.Text.Trim.ToUpper = "CHAIRMAN" Then
                Dim result4 As DialogResult
                result4 = MessageBox.Show("Director Category i.e. Executive or Non-executive director" _
                                          & vbCrLf & "not applicable in Article 196", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmb_Designation.SelectedIndex = -1
                cmb_Designation.Focus()
                Exit Function
            End If

            If cmb_Designation.Text.Trim.ToUpper = "CHAIRMAN AND NON-EXECUTIVE DIRECTOR" Then
                Dim result5 As DialogResult
                result5 = MessageBox.Show("Director Category i.e. Executive or Non-executive director" _
                                          & vbCrLf & "not applicable in Article 200", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmb_Designation.SelectedIndex = -1
                cmb_Designation.Focus()
                Exit Function
            End If
        End If

        ''--- Checking the Director Category if Appointment is selected
        If rdb_Appointment.Checked = True Then
            ' For an appointment at least one of the three check boxes must be ticked.
            If chk_Chairman.Checked = False And chk_ExecDirector.Checked = False And chk_NonExecDirector.Checked = False Then
                MessageBox.Show("Please select the Director Category  ", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                chk_Chairman.Focus()
                Exit Function
            End If


            ' Rejects chk_Chairman when neither chk_ExecDirector nor chk_NonExecDirector is
            ' ticked. For example, Chairman with Exec or NonExec passes, and Chairman alone fails.
            If chk_Chairman.Checked = True And chk_ExecDirector.Checked = False And chk_NonExecDirector.Checked = False Then
                Dim result6 As DialogResult
                result6 = MessageBox.Show("Please select the Type of Director", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                chk_Chairman.Focus()
                Exit Function
            End If

        End If

        If rdb_Appointment.Checked = True Or rdb_ChngInDesig.Checked = True Then
            If Me.NewOrExisting = "N" Then ''New Mode
                ' Only new mode requires this date. In existing mode Sendoption disables the
                ' picker.
                If dtp_DateOfAppOrChngInDesig.Checked = False Then
                    Dim result7 As DialogResult
                    result7 = MessageBox.Show("Please select the Date of Appointment or Cessation or Change in designation", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    dtp_DateOfAppOrChngInDesig.Focus()

                    Exit Function
                Else
                    If dtp_DateOfAppOrChngInDesig.Checked = True Then
                        ' The date of birth plus 24 years must not fall after the appointment
                        ' date. For example, a birth date of 1 March 2000 gives 1 March 2024: an
                        ' appointment on 28 February 2024 fails, while one on 1 March 2024 passes
                        ' because the test is strictly greater.
                        Dim DateStart As DateTime = UtilHelper.NumberToDate(CDec(GetVal(StrDOB, "DEC")))
                        If DateStart.AddYears(24) > dtp_DateOfAppOrChngInDesig.Value.Date Then
                            Dim result8 As DialogResult
                            result8 = MessageBox.Show("Date of appointment of a Director can't be earlier than attaining the age of 24 years", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' A failing date is cleared so the user has to pick it again.
                            dtp_DateOfAppOrChngInDesig.Value = DateTime.Now
                            dtp_DateOfAppOrChngInDesig.Checked = False
                            dtp_DateOfAppOrChngInDesig.Focus()
                            Exit Function
                        End If
                    End If
                End If
            End If


            ''-- Validation for another person holding the directorship
            If cmb_Category.Text.Trim.Length = 0 Then
                Dim result9 As DialogResult
                result9 = MessageBox.Show("Please select Whether any other person is holding this Directorship", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmb_Category.Focus()
                Exit Function
            End If

            ' For Executive Director, Fiscal Related Agreement or Manager, the answer "Yes" is
            ' refused and the category is cleared.
            If cmb_Designation.Text.Trim.ToUpper = "EXECUTIVE DIRECTOR" Or cmb_Designation.Text.Trim.ToUpper = "FISCAL RELATED AGREEMENT" Or cmb_Designation.Text.Trim.ToUpper = "MANAGER" Then
                If cmb_Category.Text.Trim.ToUpper = "YES" Then
                    Dim result10 As DialogResult
                    result10 = MessageBox.Show("Directorship in the same company for common capacity as the same director cannot be allowed." & vbCrLf & "Please Enter another director who is holding " _
                                              & vbCrLf & "the identical position in the company at the time of Change in Designation.", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cmb_Category.SelectedIndex = -1
                    cmb_Category.Focus()
                    Exit Function
                End If
            End If

            ''-- Validation for the other person's details
            If cmb_Designation.Text.Trim.ToUpper = "DIRECTOR" Then
                ' For "DIRECTOR" both other-person fields are required. The designation and
                ' transaction handlers enable these fields only for that designation.
                If txt_NameOfDir.Text.Trim.Length = 0 Then
                    Dim result11 As DialogResult
                    result11 = MessageBox.Show("PAN of Other Director is required in case Other person is holding the Directorship", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txt_NameOfDir.Focus()
                    Exit Function
                End If

                If txt_DIN.Text.Trim.Length = 0 Then
                    MessageBox.Show("DIN of Other Director is required in case Other person is holding the Directorship", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txt_DIN.Focus()
                    Exit Function
                End If
            End If


            ''-- Validation for the name of company
            If cmb_Designation.Text.Trim.ToUpper = "FISCAL RELATED AGREEMENT" Then
                ' The company name is required only for Fiscal Related Agreement, the one
                ' designation for which txt_NameOfCmpny is enabled.
                If txt_NameOfCmpny.Text.Trim.Length = 0 Then
                    Dim result12 As DialogResult
                    result12 = MessageBox.Show("Please Enter the Name of Company", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txt_NameOfCmpny.Focus()
                    Exit Function
                End If
            End If
        End If

        ' The DIN check applies to every transaction type. IsValidDIN decides what format counts
        ' as valid.
        If txt_EmailID.Text.Trim.Length = 0 Then
            Dim result14 As DialogResult
            result14 = MessageBox.Show("Please Fill Director Identification Number(DIN)", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_EmailID.Focus()
            Exit Function
        Else
            If Not IsValidDIN(txt_EmailID.Text.Trim) Then
                Dim result15 As DialogResult
                result15 = MessageBox.Show("Please fill valid Director Identification Number(DIN)", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txt_EmailID.Focus()
                Exit Function
            End If
        End If

        ''----  Validation for Transaction Type Cessation
        If rdb_Cessation.Checked = True Then
            ' Cessation needs one of the two pt5 radio buttons, an effective date and a reason
            ' before the combination rules below are applied.
            If rdb_Director_pt5.Checked = False And rdb_MD_pt5.Checked = False Then
                MessageBox.Show("Select any one type of Director", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                rdb_Director_pt5.Focus()
                Exit Function
            End If

            If dtp_Date_From.Checked = False Then
                Dim result16 As DialogResult
                result16 = MessageBox.Show("Please select effective date of reason Appointment or Cessation*", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                dtp_Date_From.Focus()
                Exit Function
            End If

            If cmb_Reason.Text.Trim.Length = 0 Then
                MessageBox.Show("Please select the Reason for Appointment or Cessation*", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmb_Reason.Focus()
                Exit Function
            End If

            ' The reason "Other Agreement" is accepted only with the designation Fiscal Related
            ' Agreement. On failure the category combo is cleared and focused.
            If cmb_Reason.Text.Trim.ToUpper = "OTHER AGREEMENT" Then
                If cmb_Designation.Text.Trim.ToUpper <> "FISCAL RELATED AGREEMENT" Then
                    Dim result17 As DialogResult
                    result17 = MessageBox.Show("Please select Whether Any Other Person Is Holding This Directorship.", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cmb_Category.SelectedIndex = -1
                    cmb_Category.Focus()
                    Exit Function
                End If
            End If

            ' The reason "Section 164" is accepted only with the designations Director or
            ' Chairman.
            If cmb_Reason.Text.Trim.ToUpper = "SECTION 164" Then
                If cmb_Designation.Text.Trim.ToUpper <> "DIRECTOR" And cmb_Designation.Text.Trim.ToUpper <> "CHAIRMAN" Then
                    MessageBox.Show("Please Fill Whether any other person is holding this Directorship", gMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cmb_Category.SelectedIndex = -1
                    cmb_Category.Focus()
                    Exit Function
                End If
            End If
        End If

        rtVar = True
        Return rtVar


    End Function
#End Region


#Region "Fill Grid"
    ''-- This Method is applied for adding the values in grid view of form when validation succeeded
    Private Sub SaveData()
        ' DoEvents lets the wait window paint before AddRow starts writing.
        objWait = New frm_wait
        objWait.Show()
        Application.DoEvents()

        ''----For Add/Update Grid
        AddRow()
        ' This form closes first, then the wait window is released. Focus then returns to the
        ' parent grid.
        Me.Close()
        objWait.Close()
        objWait.Dispose()
        Application.DoEvents()

        ''--- Finally the focus returns to the grid of the main form
        frm_Form32.grd_Director.Focus()
    End Sub

    ''-- This Method writes the values of the controls into the grid row
    Private Sub AddRow()
        ''--- Nature of transaction
        frm_Form32.grd_Director.Rows(eRow_Num).Cells(3).Value = ""
        frm_Form32.grd_Director.Rows(eRow_Num).Cells(4).Value = ""
        frm_Form32.grd_Director.Rows(eRow_Num).Cells(5).Value = ""
        If rdb_Appointment.Checked = True Then
            ' Each transaction type has its own cell: 3, 4 or 5. All three are cleared first, and
            ' only the chosen one is then written. controlDataForDirectorMaster tests 3, then
            ' 4, then 5 and takes the first match.
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(3).Value = "AP01"
        ElseIf rdb_Cessation.Checked = True Then
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(4).Value = "CS02"
        ElseIf rdb_ChngInDesig.Checked = True Then
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(5).Value = "AP02"
        End If
        ' An unchecked picker leaves cell 6 as it was. Otherwise the date is stored as a number
        ' string from UtilHelper.DateToNumber.
        If dtp_DateOfAppOrChngInDesig.Checked = True Then
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(6).Value = GetVal(UtilHelper.DateToNumber(dtp_DateOfAppOrChngInDesig.Value), "STR")
        End If

        ' SelectedIndex -1, meaning no choice, leaves cell 25 unchanged. Otherwise the code at the
        ' same index in ItemData is written.
        If cmb_Designation.SelectedIndex >= 0 Then
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(25).Value = cmb_Designation.ItemData(cmb_Designation.SelectedIndex)
        End If

        If cmb_Category.SelectedIndex >= 0 Then
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(12).Value = cmb_Category.ItemData(cmb_Category.SelectedIndex)
        End If

        ''--- Director Category check boxes
        If chk_Chairman.Checked = True Then
            ' Each check-box cell is always written: AP01 when ticked and CS02 when not. These are
            ' the same two codes used for the transaction cells.
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(11).Value = "AP01"
        ElseIf chk_Chairman.Checked = False Then
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(11).Value = "CS02"
        End If

        If chk_ExecDirector.Checked = True Then
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(9).Value = "AP01"
        ElseIf chk_ExecDirector.Checked = False Then
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(9).Value = "CS02"
        End If

        If chk_NonExecDirector.Checked = True Then
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(10).Value = "AP01"
        ElseIf chk_NonExecDirector.Checked = False Then
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(10).Value = "CS02"
        End If

        ''--- Details of the other person, the company and the DIN
        frm_Form32.grd_Director.Rows(eRow_Num).Cells(17).Value = txt_NameOfDir.Text
        ' The text cells are written unconditionally. Fields the handlers cleared and disabled
        ' therefore store empty strings.
        frm_Form32.grd_Director.Rows(eRow_Num).Cells(19).Value = txt_DIN.Text
        frm_Form32.grd_Director.Rows(eRow_Num).Cells(16).Value = txt_NameOfCmpny.Text
        frm_Form32.grd_Director.Rows(eRow_Num).Cells(23).Value = txt_EmailID.Text

        ' Cell 24 gets AP01 for rdb_Director_pt5 and CS02 for rdb_MD_pt5. If neither is checked,
        ' cell 24 keeps its old value.
        If rdb_Director_pt5.Checked = True Then
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(24).Value = "AP01"
        ElseIf rdb_MD_pt5.Checked = True Then
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(24).Value = "CS02"
        End If

        ''--- Effective date of cessation
        If dtp_Date_From.Checked = True Then
            ' The 0 written when no effective date is set is what controlDataForDirectorMaster
            ' skips with its greater-than-zero test.
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(26).Value = GetVal(UtilHelper.DateToNumber(dtp_Date_From.Value), "STR")
        Else
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(26).Value = 0
        End If

        If cmb_Reason.SelectedIndex >= 0 Then
            frm_Form32.grd_Director.Rows(eRow_Num).Cells(7).Value = cmb_Reason.ItemData(cmb_Reason.SelectedIndex)
        End If

        ' The row ID passed to Sendoption is written back to cell 1.
        frm_Form32.grd_Director.Rows(eRow_Num).Cells(1).Value = eForm32_Dir_ID
    End Sub
#End Region

#Region "Form Empty"
    ''-- This Method is applied for empty the controls in form
    Private Sub FillEmptyControlsHoldingSubsidiary()
        ' Brings every control to its empty state before the grid row is read. The date pickers
        ' get the current date and are then unchecked.
        rdb_Appointment.Checked = True
        dtp_DateOfAppOrChngInDesig.Value = DateTime.Now
        dtp_DateOfAppOrChngInDesig.Checked = False
        cmb_Designation.SelectedIndex = -1

        cmb_Category.SelectedIndex = -1

        chk_Chairman.Checked = False
        chk_ExecDirector.Checked = False
        chk_NonExecDirector.Checked = False

        txt_NameOfDir.Text = ""
        txt_DIN.Text = ""
        txt_NameOfCmpny.Text = ""
        txt_EmailID.Text = ""

        rdb_Director_pt5.Checked = False
        dtp_Date_From.Value = DateTime.Now
        dtp_Date_From.Checked = False
        cmb_Reason.SelectedIndex = -1

    End Sub
#End Region

#Region "GRID FIELD ENALBE AND DISABLE"
    ''-- This method fills the controls from the grid row
    Private Sub controlDataForDirectorMaster()

        ''-- Appointment,Cessation,Change In designation of the Director
        If frm_Form32.grd_Director.Rows(eRow_Num).Cells(3).Value = "AP01" Then
            ' Mirror of AddRow: each cell is read back into the control that wrote it. A value
            ' that matches none of the tested codes leaves the control as the reset left it.
            rdb_Appointment.Checked = True
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(4).Value = "CS02" Then
            rdb_Cessation.Checked = True
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(5).Value = "AP02" Then
            rdb_ChngInDesig.Checked = True
        End If


        ' The date cell is decoded only when it is not blank. The number becomes a date, is
        ' formatted as "dd/MM/yyyy" and is converted back with CDate.
        If Not GetVal(frm_Form32.grd_Director.Rows(eRow_Num).Cells(6).Value, "STR").ToString.Trim.Length = 0 Then
            effDat = UtilHelper.NumberToDate(CDec(GetVal(frm_Form32.grd_Director.Rows(eRow_Num).Cells(6).Value, "DEC")))
            Dim d As String = effDat.ToString("dd/MM/yyyy")
            dtp_DateOfAppOrChngInDesig.Value = CDate(d)
            dtp_DateOfAppOrChngInDesig.Checked = True
        End If

        ''-- Designation of the Director
        If frm_Form32.grd_Director.Rows(eRow_Num).Cells(25).Value = "DIR" Then
            ' Codes are turned back into the exact labels of FillDesignationCombo. Setting Text
            ' raises cmb_Designation_SelectedIndexChanged, which enables or clears the dependent
            ' fields.
            cmb_Designation.Text = "Director"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(25).Value = "CHRMN&MD" Then
            cmb_Designation.Text = "Chairman and Executive Director"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(25).Value = "CHRMN" Then
            cmb_Designation.Text = "Chairman"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(25).Value = "MD" Then
            cmb_Designation.Text = "Executive Director"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(25).Value = "MNG" Then
            cmb_Designation.Text = "Manager"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(25).Value = "CHRMN&NED" Then
            cmb_Designation.Text = "Chairman and Non-Executive Director"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(25).Value = "OTHER" Then
            cmb_Designation.Text = "Fiscal Related Agreement"
        End If

        ''-- Another person holding the directorship
        If frm_Form32.grd_Director.Rows(eRow_Num).Cells(12).Value = "Y" Then
            ' Only the three values tested here restore a category selection. Any other value in
            ' cell 12 leaves the combo empty from the reset.
            cmb_Category.Text = "Yes"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(12).Value = "N" Then
            cmb_Category.Text = "No"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(12).Value = "NOP" Then
            cmb_Category.Text = "No Other Person"
        End If

        ''-- Chairman, Executive, Non Executive Chk box of the Form
        If frm_Form32.grd_Director.Rows(eRow_Num).Cells(11).Value = "AP01" Then
            ' AP01 ticks the box and CS02 unticks it. Anything else keeps the unticked state from
            ' the reset.
            chk_Chairman.Checked = True
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(11).Value = "CS02" Then
            chk_Chairman.Checked = False
        End If

        If frm_Form32.grd_Director.Rows(eRow_Num).Cells(9).Value = "AP01" Then
            chk_ExecDirector.Checked = True
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(9).Value = "CS02" Then
            chk_ExecDirector.Checked = False
        End If

        If frm_Form32.grd_Director.Rows(eRow_Num).Cells(10).Value = "AP01" Then
            chk_NonExecDirector.Checked = True
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(10).Value = "CS02" Then
            chk_NonExecDirector.Checked = False
        End If

        ''-- Details of the other person, the company and the DIN
        txt_NameOfDir.Text = CStr(frm_Form32.grd_Director.Rows(eRow_Num).Cells(17).Value)
        ' The text cells are copied as they are. For row ID 0, the DIN in txt_EmailID is later
        ' overwritten from the director master.
        txt_DIN.Text = CStr(frm_Form32.grd_Director.Rows(eRow_Num).Cells(19).Value)
        txt_NameOfCmpny.Text = CStr(frm_Form32.grd_Director.Rows(eRow_Num).Cells(16).Value)
        txt_EmailID.Text = CStr(frm_Form32.grd_Director.Rows(eRow_Num).Cells(23).Value)

        If frm_Form32.grd_Director.Rows(eRow_Num).Cells(24).Value = "AP01" Then
            rdb_Director_pt5.Checked = True
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(24).Value = "CS02" Then
            rdb_MD_pt5.Checked = True
        End If

        ''--  If Cessation is Selected
        If Not GetVal(frm_Form32.grd_Director.Rows(eRow_Num).Cells(26).Value, "STR").ToString.Trim.Length = 0 Then
            ' The greater-than-zero test skips the 0 that AddRow stores when no cessation date was
            ' picked.
            If GetVal(frm_Form32.grd_Director.Rows(eRow_Num).Cells(26).Value, "DEC") > 0 Then
                StDat = UtilHelper.NumberToDate(CDec(GetVal(frm_Form32.grd_Director.Rows(eRow_Num).Cells(26).Value, "DEC")))
                Dim f As String = StDat.ToString("dd/MM/yyyy")
                dtp_Date_From.Value = CDate(f)
                dtp_Date_From.Checked = True
            End If
        End If

        ''-- Reason for Cessation
        If frm_Form32.grd_Director.Rows(eRow_Num).Cells(7).Value = "ART196" Then
            ' Reason codes are mapped back to the labels of FillReasonCombo, so both lists must
            ' change together.
            cmb_Reason.Text = "Article 196"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(7).Value = "ART200" Then
            cmb_Reason.Text = "Article 200"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(7).Value = "SEC161" Then
            cmb_Reason.Text = "Section 161"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(7).Value = "SEC162" Then
            cmb_Reason.Text = "Section 162"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(7).Value = "SEC164" Then
            cmb_Reason.Text = "Section 164"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(7).Value = "SEC167" Then
            cmb_Reason.Text = "Section 167"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(7).Value = "SEC169" Then
            cmb_Reason.Text = "Section 169"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(7).Value = "SEC196" Then
            cmb_Reason.Text = "Section 196"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(7).Value = "SEC203" Then
            cmb_Reason.Text = "Section 203"
        ElseIf frm_Form32.grd_Director.Rows(eRow_Num).Cells(7).Value = "OTHAGR" Then
            cmb_Reason.Text = "Other Agreement"
        End If

    End Sub

    ''-- Executive and Non Executive check boxes exclude each other
    Private Sub chkDirector_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_NonExecDirector.CheckedChanged, chk_ExecDirector.CheckedChanged, chk_Chairman.CheckedChanged

        ' Only in new mode for Appointment or Change does ticking Exec untick and lock NonExec,
        ' and the reverse. chk_Chairman is not restricted. Unticking a box raises this handler
        ' again, but that second pass finds nothing further to change.
        If NewOrExisting = "N" Then ''New Mode
            If rdb_Appointment.Checked = True Or rdb_ChngInDesig.Checked = True Then
                If chk_ExecDirector.Checked = True Then
                    chk_NonExecDirector.Checked = False
                    chk_NonExecDirector.Enabled = False
                Else
                    chk_NonExecDirector.Enabled = True
                End If
                If chk_NonExecDirector.Checked = True Then
                    chk_ExecDirector.Checked = False
                    chk_ExecDirector.Enabled = False
                Else
                    chk_ExecDirector.Enabled = True
                End If

            End If
        End If
    End Sub

    ''-- Controls are enabled and disabled according to the Designation
    Private Sub cmb_Designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Designation.SelectedIndexChanged

        If NewOrExisting = "N" Then ''New Mode
            If rdb_Cessation.Checked = True Then

                ' For a cessation of an Executive Director, rdb_MD_pt5 is forced on and both
                ' radios are locked. For any other designation only rdb_Director_pt5 stays
                ' selectable.
                If cmb_Designation.Text.Trim.ToUpper = "EXECUTIVE DIRECTOR" Then

                    rdb_MD_pt5.Enabled = False
                    rdb_MD_pt5.Checked = True
                    rdb_Director_pt5.Checked = False
                    rdb_Director_pt5.Enabled = False

                Else

                    rdb_Director_pt5.Enabled = True
                    rdb_Director_pt5.Checked = False
                    rdb_MD_pt5.Checked = False
                    rdb_MD_pt5.Enabled = False

                End If

            End If
        End If

        ' The other-person fields open only for "DIRECTOR" and the company name only for "FISCAL
        ' RELATED AGREEMENT". Disabling a field also clears it, so AddRow does not write a stale
        ' value.
        If rdb_Appointment.Checked = True Or rdb_ChngInDesig.Checked = True Then
            If cmb_Designation.Text.Trim.ToUpper = "DIRECTOR" Then

                txt_NameOfDir.Enabled = True
                txt_DIN.Enabled = True

            Else

                txt_NameOfDir.Text = ""
                txt_NameOfDir.Enabled = False
                txt_DIN.Text = ""
                txt_DIN.Enabled = False

            End If

            If cmb_Designation.Text.Trim.ToUpper = "FISCAL RELATED AGREEMENT" Then
                txt_NameOfCmpny.Enabled = True
            Else
                txt_NameOfCmpny.Text = ""
                txt_NameOfCmpny.Enabled = False
            End If
        End If
    End Sub

    ''-- Controls are enabled and disabled according to the Nature of Transaction
    Private Sub rdb_Transaction_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_ChngInDesig.CheckedChanged, rdb_Appointment.CheckedChanged, rdb_Cessation.CheckedChanged

        ' Runs for the radio being unchecked and for the one being checked. Its result depends
        ' only on whether rdb_Cessation is checked at that moment, so the last call sets the final
        ' state. Cessation opens the cessation block and clears and locks the appointment fields.
        If rdb_Cessation.Checked = True Then
            grpBox_Confirmed.Enabled = True
            dtp_Date_From.Enabled = True
            cmb_Reason.Enabled = True
            dtp_DateOfAppOrChngInDesig.Value = DateTime.Now
            dtp_DateOfAppOrChngInDesig.Checked = False
            dtp_DateOfAppOrChngInDesig.Enabled = False
            cmb_Category.SelectedIndex = -1
            cmb_Category.Enabled = False
            chk_Chairman.Checked = False
            chk_ExecDirector.Checked = False
            chk_NonExecDirector.Checked = False
            grpBox_Chrman_ExDir_NonExDir.Enabled = False
            txt_DIN.Text = ""
            txt_DIN.Enabled = False
            txt_NameOfDir.Text = ""
            txt_NameOfDir.Enabled = False
            txt_NameOfCmpny.Text = ""
            txt_NameOfCmpny.Enabled = False
        Else

            ' Leaving Cessation clears and locks the cessation block, so AddRow writes 0 to cell
            ' 26 and leaves cells 7 and 24 alone.
            rdb_Director_pt5.Checked = False
            rdb_MD_pt5.Checked = False
            grpBox_Confirmed.Enabled = False
            dtp_Date_From.Value = DateTime.Now
            dtp_Date_From.Checked = False
            dtp_Date_From.Enabled = False
            cmb_Reason.SelectedIndex = -1
            cmb_Reason.Enabled = False

            dtp_DateOfAppOrChngInDesig.Enabled = True
            cmb_Category.Enabled = True

            grpBox_Chrman_ExDir_NonExDir.Enabled = True

            ''-- Depending upon the Designation the details of the other person are enabled and disabled
            If cmb_Designation.Text.Trim.ToUpper = "DIRECTOR" Then
                ' Repeats the designation handler's rule so that switching back from Cessation
                ' reopens the fields the current designation needs.
                txt_NameOfDir.Enabled = True
                txt_DIN.Enabled = True
            Else
                txt_NameOfDir.Text = ""
                txt_NameOfDir.Enabled = False
                txt_DIN.Text = ""
                txt_DIN.Enabled = False
            End If

            If cmb_Designation.Text.Trim.ToUpper = "FISCAL RELATED AGREEMENT" Then
                txt_NameOfCmpny.Enabled = True
            Else
                txt_NameOfCmpny.Text = ""
                txt_NameOfCmpny.Enabled = False
            End If
        End If
    End Sub
#End Region

End Class
