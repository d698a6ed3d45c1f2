Imports W23ACBLL.XMLdata_BLL
Imports WebApp
Imports WebUtil23AC
Imports WebUtil23AC.WebUtil
Imports WebUtil23.WebUtil
Imports W23ACBLL

Partial Public Class Frm_genrateMGT7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each query below creates a fresh business-layer object and sets it back to Nothing right
    ''' after, so this field holds nothing between calls.
    ''' </summary>
    Dim GeneralInfoBll As GeneralInfo_BLL
    Dim ActiveSheet As Integer
    ''' <summary>
    ''' FillGridLY reads last year's records by subtracting offsets from this code, e.g. a value of
    ''' 20 queries GetData with 17 and GetDataMGT with 16.
    ''' </summary>
    Dim formCode As Integer
    Dim finYear As String
    Dim desig As DesignationMaster
    Dim xxbrl As XMLdata_BLL
    ''' <summary>
    ''' Designation rows feed the secretary and authorised-member lists, and FillComboLY uses them
    ''' to turn last year's stored value back into a display name.
    ''' </summary>
    Dim tbldesigMaster As DataSet
    Dim tblGeneralInfo As DataSet
    ''' <summary>
    ''' Holds the director table that ComboDirector reads; it stays Nothing until FillGrid or
    ''' FillGridLY has run.
    ''' </summary>
    Dim tblTag As DataSet
    Dim tbChk As DataSet
    ''' <summary>
    ''' Last-year general data read by FillComboLY; while it is Nothing, FillComboLY leaves its
    ''' combo untouched.
    ''' </summary>
    Dim tblGeneralInfoLY As DataSet
    Dim tblGeneralInfoLY1 As DataSet

    ''' <summary>
    ''' Loads the current-year tag, designation, general-info and check datasets that the combo and
    ''' fill methods read later, so it has to run before them for the lists to hold anything.
    ''' </summary>
    Private Sub FillGrid() Handles Spreadsheet3.ClickEvent
        xxbrl = New XMLdata_BLL
        tblTag = xxbrl.GetData(yrc)
        xxbrl = Nothing

        desig = New W23ACBLL.DesignationMaster
        tbldesigMaster = desig.GetDesignationData()
        desig = Nothing

        GeneralInfoBll = New GeneralInfo_BLL
        tblGeneralInfo = GeneralInfoBll.GetData(formCode, yrc, finYear)
        GeneralInfoBll = Nothing

        GeneralInfoBll = New GeneralInfo_BLL
        tbChk = GeneralInfoBll.GetDataMGT(formCode, yrc)
        GeneralInfoBll = Nothing

    End Sub
    ''' <summary>
    ''' Repeats the tag and designation loads from FillGrid, overwriting those fields with the same
    ''' queries, then loads last year's records into the separate LY fields so current-year data is
    ''' kept.
    ''' </summary>
    Private Sub FillGridLY() Handles btnLoadPrevious.Click
        xxbrl = New XMLdata_BLL
        tblTag = xxbrl.GetData(yrc)
        xxbrl = Nothing

        desig = New W23ACBLL.DesignationMaster
        tbldesigMaster = desig.GetDesignationData()
        desig = Nothing

        GeneralInfoBll = New GeneralInfo_BLL
        tblGeneralInfoLY = GeneralInfoBll.GetData(formCode - 3, yrc, finYear)
        GeneralInfoBll = Nothing

        GeneralInfoBll = New GeneralInfo_BLL
        tblGeneralInfoLY1 = GeneralInfoBll.GetDataMGT(formCode - 4, yrc)
        GeneralInfoBll = Nothing

    End Sub
    ''' <summary>
    ''' Rebuilds the director list with Items and ItemData filled in step, so position i in the
    ''' display list always matches position i in the value list.
    ''' </summary>
    Private Sub ComboDirector() Handles DataGridView1.CurrentCellDirtyStateChanged
        cmbDirector.Items.Clear()
        cmbDirector.ItemData.Clear()
        If Not tblTag Is Nothing Then
            If Not tblTag.Tables(tn.tname70) Is Nothing Then
                If tblTag.Tables(tn.tname70).Rows.Count > 0 Then
                    For Each drr As DataRow In tblTag.Tables(tn.tname70).Rows
                        ' The shown name is built from three fields of the director row, and the
                        ' matching fld65 value goes into ItemData.
                        cmbDirector.Items.Add(cv.FullName(cv.zs(drr(tn.fld49)), cv.zs(drr(tn.fld48)), cv.zs(drr(tn.fld39))))
                        cmbDirector.ItemData.Add(cv.zs(drr(tn.fld65)))
                    Next
                End If
            End If
        End If
        ' There is no blank first entry here, unlike the secretary and member lists, so index 0 is
        ' the first director read.
        cmbDirector.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Starts with a blank entry whose ItemData is 0, so index 0 stands for no secretary chosen and
    ''' each real designation sits one place lower.
    ''' </summary>
    Private Sub ComboSecretary() Handles DataGridView2.CurrentCellDirtyStateChanged
        cmbCompanySecretary.Items.Clear()
        cmbCompanySecretary.ItemData.Clear()
        cmbCompanySecretary.Items.Add("")
        cmbCompanySecretary.ItemData.Add(0)
        If Not tbldesigMaster Is Nothing Then
            If Not tbldesigMaster.Tables(dN.Dt1) Is Nothing Then
                For Each drr As DataRow In tbldesigMaster.Tables(dN.Dt1).Rows
                    cmbCompanySecretary.Items.Add(drr(dN.fld3))
                    cmbCompanySecretary.ItemData.Add(drr(tn.fld65))
                Next
            End If
        End If
        cmbCompanySecretary.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Builds the same list shape as ComboSecretary, with a blank entry at index 0 carrying
    ''' ItemData 0, but it adds only the designation rows that pass the test below.
    ''' </summary>
    Private Sub ComboAuthorisedMemberId() Handles btnAuthorisedMember.Click
        CmbAuthorisedMemberId.Items.Clear()
        CmbAuthorisedMemberId.ItemData.Clear()
        CmbAuthorisedMemberId.Items.Add("")
        CmbAuthorisedMemberId.ItemData.Add(0)
        If Not tbldesigMaster Is Nothing Then
            If Not tbldesigMaster.Tables(dN.Dt1) Is Nothing Then
                For Each drr As DataRow In tbldesigMaster.Tables(dN.Dt1).Rows
                    ' A row is kept only when its fld188 value matches and the trimmed text of the
                    ' other column is non-blank, so rows with blank text never appear.
                    If (cv.zs(drr(tn.fld188)) = "" Or cv.zs(drr(tn.fld188)) = "") And cv.ToText(drr("")).Trim().Length > 0 Then
                        CmbAuthorisedMemberId.Items.Add(drr(dN.fld3))
                        CmbAuthorisedMemberId.ItemData.Add(drr(tn.fld65))
                    End If
                Next
            End If
        End If
        CmbAuthorisedMemberId.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Writes the header cells in row 1: five columns on sheet 1, six on sheets 2 and 3, and four
    ''' on sheet 4.
    ''' </summary>
    Private Sub SetupSheets() Handles btnSetupSheets.Click
        Call SetSheet1Header("", 1, 1, "")
        Call SetSheet1Header("", 1, 2, "")
        Call SetSheet1Header("", 1, 3, "")
        Call SetSheet1Header("", 1, 4, "")
        Call SetSheet1Header("", 1, 5, "")
        ' On the first three sheets, column 1 is widened to 30, and protection blocks inserting or
        ' deleting columns and filtering, so the header layout set above stays in place.
        Spreadsheet1.ActiveSheet.Columns(1).ColumnWidth = 30
        Spreadsheet1.ActiveSheet.Protection.AllowInsertingColumns = False
        Spreadsheet1.ActiveSheet.Protection.AllowDeletingColumns = False
        Spreadsheet1.ActiveSheet.Protection.AllowFiltering = False

        Call SetSheet2Header("", 1, 1, "")
        Call SetSheet2Header("", 1, 2, "")
        Call SetSheet2Header("", 1, 3, "")
        Call SetSheet2Header("", 1, 4, "")
        Call SetSheet2Header("", 1, 5, "")
        Call SetSheet2Header("", 1, 6, "")
        Spreadsheet2.ActiveSheet.Columns(1).ColumnWidth = 30
        Spreadsheet2.ActiveSheet.Protection.AllowInsertingColumns = False
        Spreadsheet2.ActiveSheet.Protection.AllowDeletingColumns = False
        Spreadsheet2.ActiveSheet.Protection.AllowFiltering = False

        Call SetSheet3Header("", 1, 1, "")
        Call SetSheet3Header("", 1, 2, "")
        Call SetSheet3Header("", 1, 3, "")
        Call SetSheet3Header("", 1, 4, "")
        Call SetSheet3Header("", 1, 5, "")
        Call SetSheet3Header("", 1, 6, "")
        Spreadsheet3.ActiveSheet.Columns(1).ColumnWidth = 30
        Spreadsheet3.ActiveSheet.Protection.AllowInsertingColumns = False
        Spreadsheet3.ActiveSheet.Protection.AllowDeletingColumns = False
        Spreadsheet3.ActiveSheet.Protection.AllowFiltering = False

        Call SetSheet4Header("", 1, 1, "")
        Call SetSheet4Header("", 1, 2, "")
        Call SetSheet4Header("", 1, 3, "")
        Call SetSheet4Header("", 1, 4, "")
        ' Records sheet 1 as the active sheet once all four layouts are done.
        ActiveSheet = 1
    End Sub

    ''' <summary>
    ''' Maximizes the form and hands the loading work to BackgroundWorker1, so the window shows
    ''' before the data arrives.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView2.DataError, btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes every on-screen value back through one call per control, keyed by its label: option
    ''' pairs pass both boxes, single checks and text boxes pass one control, and the three pick
    ''' lists go through UpdateCombo.
    ''' </summary>
    Private Sub btnUpdate_Click() Handles btnUpdate.Click
        Call UpdateControl(lblOption1, chk, chkOption1B)
        Call UpdateControl(lblOption2, chkOption2A, chkOption2B)
        Call UpdateControl(lblOption3, chkOption3A, chkOption3B)
        Call UpdateControl(lblOption4, chkOption4A, chkOption4B)
        Call UpdateControl(lblOption5, chkOption5A, chkOption5B)
        Call UpdateControl(lblOption6, chkOption6A, chkOption6B)
        Call UpdateControl(lblCheck1, chkCheck1)
        Call UpdateControl(lblCheck2, chkCheck2)
        Call UpdateControl(lblCheck3, chkCheck3)
        Call UpdateControl(lblCheck4, chkCheck4)
        Call UpdateControl(lblCheck5, chkCheck5)
        Call UpdateControl(lblCheck6, chkCheck6)
        Call UpdateControl(lblText1, txtText1)
        Call UpdateControl(lblText2, txtText2)
        Call UpdateControl(lblText3, txtText3)
        Call UpdateControl(lblText4, txtText4)
        Call UpdateControl(lblText5, txtText5)
        Call UpdateControl(lblText6, txtText6)
        Call UpdateControl(lblText7, txtText7)
        Call UpdateCombo(lblAuthorisedMemberId, CmbAuthorisedMemberId)
        Call UpdateCombo(lblCompanySecretary, cmbCompanySecretary)
        Call UpdateCombo(lblDirector, cmbDirector)
    End Sub

    ''' <summary>
    ''' Refills the controls from last year's data, except for the first option pair.
    ''' SetControlState runs after the fill, and the dependency rules below run after that, so they
    ''' win over whatever it set.
    ''' </summary>
    Private Sub btnLastYear_Click() Handles btnLastYear.Click
        Call FillOptionLY(lblOption2, chkOption2A, chkOption2B)
        Call FillOptionLY(lblOption3, chkOption3A, chkOption3B)
        Call FillOptionLY(lblOption4, chkOption4A, chkOption4B)
        Call FillOptionLY(lblOption5, chkOption5A, chkOption5B)
        Call FillOptionLY(lblOption6, chkOption6A, chkOption6B)
        Call FillCheckLY(lblCheck1, chkCheck1)
        Call FillCheckLY(lblCheck2, chkCheck2)
        Call FillCheckLY(lblCheck3, chkCheck3)
        Call FillCheckLY(lblCheck4, chkCheck4)
        Call FillCheckLY(lblCheck5, chkCheck5)
        Call FillCheckLY(lblCheck6, chkCheck6)
        Call FillTextLY(lblText1, txtText1)
        Call FillTextLY(lblText2, txtText2)
        Call FillTextLY(lblText3, txtText3)
        Call FillTextLY(lblText4, txtText4)
        Call FillTextLY(lblText5, txtText5)
        Call FillTextLY(lblText6, txtText6)
        Call FillComboLY(lblAuthorisedMemberId, CmbAuthorisedMemberId)
        Call FillTextLY(lblText7, txtText7)
        Call FillComboLY(lblCompanySecretary, cmbCompanySecretary)
        Call FillDirectorComboLY(lblDirector, cmbDirector)
        Call SetControlState()
        ' When option 3A is chosen, txtText5 is cleared and locked. When 3B is chosen, chkCheck3
        ' is unticked and locked and txtText5 is opened. When 5A is chosen, txtText6 is cleared
        ' and locked.
        If chkOption3A.Checked Then
            txtText5.Text = ""
            txtText5.Enabled = False
        End If
        If chkOption3B.Checked Then
            chkCheck3.Checked = False
            chkCheck3.Enabled = False
            txtText5.Enabled = True
        End If
        If chkOption5A.Checked Then
            txtText6.Text = ""
            txtText6.Enabled = False
        End If
        ' CheckCompanyCase runs last, so it sees the values the rules above have already settled.
        Call CheckCompanyCase()
    End Sub

    ''' <summary>
    ''' Does the same refill-then-rules sequence as btnLastYear_Click, but from current-year data,
    ''' each time the first option box is toggled. That box is the trigger, so its own pair is not
    ''' refilled.
    ''' </summary>
    Private Sub chk_CheckedChanged() Handles chk.CheckedChanged
        Call FillOption(lblOption2, chkOption2A, chkOption2B)
        Call FillOption(lblOption3, chkOption3A, chkOption3B)
        Call FillOption(lblOption4, chkOption4A, chkOption4B)
        Call FillOption(lblOption5, chkOption5A, chkOption5B)
        Call FillOption(lblOption6, chkOption6A, chkOption6B)
        Call FillCheck(lblCheck1, chkCheck1)
        Call FillCheck(lblCheck2, chkCheck2)
        Call FillCheck(lblCheck3, chkCheck3)
        Call FillCheck(lblCheck4, chkCheck4)
        Call FillCheck(lblCheck5, chkCheck5)
        Call FillCheck(lblCheck6, chkCheck6)
        Call FillText(lblText1, txtText1)
        Call FillText(lblText2, txtText2)
        Call FillText(lblText3, txtText3)
        Call FillText(lblText4, txtText4)
        Call FillText(lblText5, txtText5)
        Call FillText(lblText6, txtText6)
        Call FillCombo(lblAuthorisedMemberId, CmbAuthorisedMemberId)
        Call FillText(lblText7, txtText7)
        Call FillCombo(lblCompanySecretary, cmbCompanySecretary)
        Call FillDirectorCombo(lblDirector, cmbDirector)
        Call SetControlState()
        If chkOption3A.Checked Then
            txtText5.Text = ""
            txtText5.Enabled = False
        End If
        If chkOption3B.Checked Then
            chkCheck3.Checked = False
            chkCheck3.Enabled = False
            txtText5.Enabled = True
        End If
        If chkOption5A.Checked Then
            txtText6.Text = ""
            txtText6.Enabled = False
        End If
        Call CheckCompanyCase()
    End Sub

    ''' <summary>
    ''' Finds last year's row for this label, reads the designation value stored in it, and shows
    ''' the matching designation name as the combo's text. If either lookup finds nothing, the text
    ''' is left as it was.
    ''' </summary>
    Private Sub FillComboLY(ByVal label As Label, ByRef combo As WebControl.WebCombo)
        If Not tblGeneralInfoLY Is Nothing Then
            If Not tblGeneralInfoLY.Tables("") Is Nothing Then
                Dim drstemp() As DataRow
                ' The filter is built around the label's Tag, so each label must carry the key of
                ' its field. Only the first matching row is used.
                drstemp = tblGeneralInfoLY.Tables("").Select("" & label.Tag & "")
                If drstemp.Length > 0 Then
                    If Not tbldesigMaster.Tables(dN.Dt1) Is Nothing Then
                        If tbldesigMaster.Tables(dN.Dt1).Rows.Count > 0 Then
                            Dim drsDesig() As DataRow
                            ' The designation table is searched again with the value taken from
                            ' last year's row, to get the name that goes into the combo.
                            drsDesig = tbldesigMaster.Tables(dN.Dt1).Select("" & cv.zs(drstemp(0)("")))
                            If drsDesig.Length > 0 Then
                                combo.Text = cv.zs(drsDesig(0)(dN.fld3))
                            End If
                        End If
                    End If
                    ' Tag is reset to 0 whenever a last-year row exists, even if no designation
                    ' matched and the text did not change.
                    combo.Tag = 0
                End If
            End If
        End If
    End Sub

End Class
