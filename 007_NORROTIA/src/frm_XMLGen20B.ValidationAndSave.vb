Imports System.Data.SqlClient
Imports Microsoft.VisualBasic

Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC
Imports W23ACBLL
Imports BrasatiaException
Imports WebControlCS.UtilHelper
Imports WebControlCS

Imports WebWinFormsUI.Docking


Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.xml

Partial Public Class frm_XMLGen20B
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Wait form shown while a save runs on the UI thread; DBSAVE_FromValidation creates it, then
    ''' closes and disposes it in both the success and the error branch.
    ''' </summary>
    Private wait As frm_wait

    ''' <summary>
    ''' Business object that gathers the general-info and detail records of one save; a new one is
    ''' created at the start of each save and set to Nothing at the end.
    ''' </summary>
    Private DirDetailBLL As Dir_Detail20B_BLL
    ''' <summary>
    ''' Passed to Insert; on failure its DatabaseError text is what the user sees.
    ''' </summary>
    Private exp As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Financial year written into the Fyear field of every general-info and detail record this
    ''' form saves.
    ''' </summary>
    Private FY As Integer

    ''' <summary>
    ''' Copied unchanged into FlagC1 of every general-info record.
    ''' </summary>
    Private FlagC As String
    ''' <summary>
    ''' Cleared after a successful save.
    ''' </summary>
    Private ChkCol As Boolean


#Region "Save"

    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first that fails: it shows an error box,
    ''' switches to the tab that holds the field, focuses the control where there is one, and
    ''' returns False. Only when every check passes does it return True, so reordering the checks
    ''' changes which problem the user is told about first.
    ''' </summary>
    Private Function Validation() As Boolean

        Dim ChkRow As Boolean
        ChkRow = False
        ' A checked Part III box needs a non-blank Part III explanation; the ElseIf below is
        ' reached only when that explanation is filled, and then the same box also needs the Part
        ' V explanation.
        If CBasic_in_part_III.Checked = True And TxBasic_in_part_III_explanation.Text.Trim.Length = 0 Then
            Dim resultError As DialogResult = MessageBox.Show(My.Resources.FillNullElement _
                                                              , strMessageBoxText, _
                                                              MessageBoxButtons.OK, _
                                                              MessageBoxIcon.Error)

            TabControlInfo.SelectedTab = TabPageDir
            TxBasic_in_part_III_explanation.Focus()
            Return False
        ElseIf CBasic_in_part_III.Checked = True And TxBasic_in_part_V_explanation.Text.Trim.Length = 0 Then
            Dim resultError As DialogResult = MessageBox.Show(My.Resources.FillNullElement _
                                                              , strMessageBoxText, _
                                                              MessageBoxButtons.OK, _
                                                              MessageBoxIcon.Error)

            TabControlInfo.SelectedTab = TabPageDir
            TxBasic_in_part_V_explanation.Focus()
            Return False
        End If

        ' The directors' confirmation box must always be ticked before saving.
        If CBasic_directors_confirmation.Checked = False Then
            MessageBox.Show(My.Resources.CCompulsory _
                            , strMessageBoxText, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            TabControlInfo.SelectedTab = TabPageDir
            CBasic_directors_confirmation.Focus()
            Return False
        End If

        ' DateTimePicker.Checked is the state of the picker's own check box, so this means the
        ' approval date was left unset while the report-approved box is ticked.
        If CBasic_report_approved.Checked = True And DTBasic_report_approved_on.Checked = False Then
            MessageBox.Show(My.Resources.FillNullElement _
                            , strMessageBoxText, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)

            TabControlInfo.SelectedTab = TabPageDir
            DTBasic_report_approved_on.Focus()
            Return False
        End If


        ' The beginning-of-year date is required only when the report-approved box is ticked.
        If DTBasic_Beginning_year.Checked = False And CBasic_report_approved.Checked = True Then
            Dim resultError As DialogResult = MessageBox.Show(My.Resources.FillNullElement _
                                                              , strMessageBoxText, _
                                                              MessageBoxButtons.OK, _
                                                              MessageBoxIcon.Error)

            TabControlInfo.SelectedTab = TabPageDir
            DTBasic_Beginning_year.Focus()
            Return False
        End If

        ' When a Dir34 date is said to be given, the Dir34 date picker must be set.
        If CBDir34_date_given.Checked = True And DTDir34_date.Checked = False Then
            Dim resultError As DialogResult = MessageBox.Show(My.Resources.FillNullElement _
                                                              , strMessageBoxText, _
                                                              MessageBoxButtons.OK, _
                                                              MessageBoxIcon.Error)

            TabControlInfo.SelectedTab = TabPageDir34
            DTDir34_date.Focus()
            Return False
        End If

        ' At least one row of the director grid must be selected; an empty grid or no ticked row
        ' fails the check below.
        For row As Integer = 0 To DG_Basic_Info.Rows.Count - 1
            If DG_Basic_Info.Rows(row).Cells(GRID_Select_COLUMN).Value = True Then
                ChkRow = True
                Exit For
            End If
        Next

        If ChkRow = False Then

            Dim resultError As DialogResult = MessageBox.Show(My.Resources.ChkRound _
                                                              , strMessageBoxText, _
                                                              MessageBoxButtons.OK, _
                                                              MessageBoxIcon.Error)


            TabControlInfo.SelectedTab = TabPageDir
            Return False
        End If

        ' Date order checks, only for selected rows: when the approval-date picker is set, it must
        ' not be later than the row's report-approved cell, otherwise the beginning-year picker's
        ' Value is compared with that cell instead. For example, a picker on the 10th against a
        ' row cell on the 5th of the same month fails.
        For row As Integer = 0 To DG_Basic_Info.Rows.Count - 1


            If DG_Basic_Info.Rows(row).Cells(GRID_Select_COLUMN).Value = True Then


                If DTBasic_report_approved_on.Checked Then
                    If DTBasic_report_approved_on.Value.Date > DG_Basic_Info.Rows(row).Cells(GRID_ReportApprovedOn_COLUMN).Value Then
                        ' Selecting the row points the user at the offending director before the
                        ' message appears.
                        DG_Basic_Info.Rows(row).Selected = True


                        TabControlInfo.SelectedTab = TabPageDir
                        Dim resultError As DialogResult = MessageBox.Show(My.Resources.ChkdtBasicbaseDateComp _
                                                                          , strMessageBoxText, _
                                                                          MessageBoxButtons.OK, _
                                                                          MessageBoxIcon.Error)
                        Return False
                    End If
                ElseIf DTBasic_Beginning_year.Value.Date > DG_Basic_Info.Rows(row).Cells(GRID_ReportApprovedOn_COLUMN).Value Then
                    DG_Basic_Info.Rows(row).Selected = True

                    TabControlInfo.SelectedTab = TabPageDir
                    Dim resultError As DialogResult = MessageBox.Show(My.Resources.ChkdtBasicbaseDateComp1 _
                                                                      , strMessageBoxText, _
                                                                     MessageBoxButtons.OK, _
                                                                     MessageBoxIcon.Error)
                    Return False
                End If

                ' A row's signing date must not be later than its report-approved date, checked
                ' whichever branch above ran.
                If DG_Basic_Info.Rows(row).Cells(GRID_DateofSigning_COLUMN).Value > DG_Basic_Info.Rows(row).Cells(GRID_ReportApprovedOn_COLUMN).Value Then
                    DG_Basic_Info.Rows(row).Selected = True
                    TabControlInfo.SelectedTab = TabPageDir
                    Dim resultError As DialogResult = MessageBox.Show(My.Resources.ChkdtBasicbaseDateComp2 _
                                                                      , strMessageBoxText, _
                                                                     MessageBoxButtons.OK, _
                                                                     MessageBoxIcon.Error)

                    Return False
                End If

            End If

        Next


        ' Totals the share numbers of the selected rows and compares them with the share box. Val
        ' reads only the leading number in the text and gives 0 for an empty box, so any positive
        ' total then fails. Example: selected rows with 300 and 500 give 800, and a box holding
        ' 700 is rejected.
        Dim sum1 As Double
        sum1 = 0
        For row As Integer = 0 To DG_Basic_Info.Rows.Count - 1
            If DG_Basic_Info.Rows(row).Cells(GRID_Select_COLUMN).Value = True Then
                sum1 = sum1 + extractNumber(DG_Basic_Info.Rows(row).Cells(GRID_DirDetailsNumOfShare_COLUMN).Value, "#")
            End If
        Next

        If sum1 > Val(TX_NumShare_Sub.Text) Then
            Dim resultError As DialogResult = MessageBox.Show(My.Resources.ChkIsinSecContr _
                                                              , strMessageBoxText, _
                                                              MessageBoxButtons.OK, _
                                                              MessageBoxIcon.Error)
            TabControlInfo.SelectedTab = TabPageDir
            Return False
        Else

            ' Reached only when the share total fits: no director may be selected in both the
            ' director grid and the Dir34 grid. Every selected row of one grid is matched on
            ' DirectorMasterId against every selected row of the other, and the first match is
            ' highlighted in the Dir34 grid and rejected.
            Dim Numbersh1 As Integer = 0
            Dim Numbersh2 As Integer = 0
            For row1 As Integer = 0 To DG_Basic_Info.Rows.Count - 1
                If DG_Basic_Info.Rows(row1).Cells(GRID_Select_COLUMN).Value = True Then
                    Numbersh1 = CInt(extractNumber(DG_Basic_Info.Rows(row1).Cells(GRID_DirectorMasterId_COLUMN).Value, "#"))
                    For row2 As Integer = 0 To DG_Audit_Dir34.Rows.Count - 1
                        If DG_Audit_Dir34.Rows(row2).Cells(GRID_Select_COLUMN).Value = True Then

                            Numbersh2 = CInt(extractNumber(DG_Audit_Dir34.Rows(row2).Cells(GRID_DirectorMasterId_COLUMN).Value, "#"))
                            If Numbersh1 = Numbersh2 Then
                                DG_Audit_Dir34.Rows(row2).Selected = True
                                Dim resultError As DialogResult = MessageBox.Show(My.Resources.ChkDir34Audit _
                                                                                  , strMessageBoxText, _
                                                                                  MessageBoxButtons.OK, _
                                                                                  MessageBoxIcon.Error)
                                TabControlInfo.SelectedTab = TabPageDir34
                                Return False
                            End If
                        End If
                    Next
                End If
            Next
        End If

        ' Only blankness is tested here; the bonus-share text is not checked to be a number.
        If TXDir34_number_of_fully_paid_bonus_share.Text.Trim.Length = 0 Then
            Dim resultError As DialogResult = MessageBox.Show(My.Resources.FillNullElement _
                                                              , strMessageBoxText, _
                                                              MessageBoxButtons.OK, _
                                                              MessageBoxIcon.Error)
            TabControlInfo.SelectedTab = TabPageDir34
            TXDir34_number_of_fully_paid_bonus_share.Focus()
            Return False
        End If


        ' The Dir35 submission box must be ticked, like the directors' confirmation.
        If CBDir35.Checked = False Then
            Dim resultError As DialogResult = MessageBox.Show(My.Resources.CCompulsory _
                                                                  , strMessageBoxText, _
                                                                  MessageBoxButtons.OK, _
                                                                  MessageBoxIcon.Error)
            TabControlInfo.SelectedTab = TabPageDir34
            CBDir35.Focus()
            Return False
        End If


        ' Both combo boxes need a non-blank text; their value is not checked against the list
        ' items.
        If CBDir36.Text.Trim = "" Then
            MessageBox.Show(My.Resources.FillNullElement _
                            , strMessageBoxText, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            TabControlInfo.SelectedTab = TabPageDir34
            CBDir36.Focus()
            Return False
        End If

        If CBDir37.Text.Trim = "" Then
            Dim resultError As DialogResult = MessageBox.Show(My.Resources.FillNullElement _
                                                              , strMessageBoxText, _
                                                              MessageBoxButtons.OK, _
                                                              MessageBoxIcon.Error)
            TabControlInfo.SelectedTab = TabPageDir34
            CBDir37.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Nothing is written unless every validation check passes.
    ''' </summary>
    Private Sub DB_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DB_Save.Click
        If Validation() = True Then
            DBSAVE_FromValidation()
        End If
    End Sub

    ''' <summary>
    ''' Shows the wait form, gives each general-info control and each grid row to one new
    ''' DirDetailBLL, then calls Insert once. Its Boolean result picks the path: reload the form,
    ''' reset its state and report success, or report the database error held in exp. Either way the
    ''' business object is released and the wait form disposed.
    ''' </summary>
    Private Sub DBSAVE_FromValidation()

        'Show wait 
        wait = New frm_wait
        wait.Show()
        ' DoEvents lets the wait form paint before the long work blocks the UI thread.
        System.Windows.Forms.Application.DoEvents()


        DirDetailBLL = New Dir_Detail20B_BLL
        ' Fresh exception holder for this save, so the error text shown can only come from this
        ' Insert.
        exp = BrasatiaException.BrasatiaException.getNewObject


        ' Each call pairs a label with the control holding its answer; the label's Tag gives the
        ' element name and the control's Tag the record ID. Overload resolution picks the handler
        ' by the control's type, and the DateTimePicker, TextBox and RadioButton cases are handled
        ' by the overloads below.
        SaveGeneralInfo(LBasic_directorsconfirmation, CBasic_directors_confirmation)
        SaveGeneralInfo(LBasic_report_approved_on, DTBasic_report_approved_on)
        SaveGeneralInfo(LBasic_Beginning_year, DTBasic_Beginning_year)
        SaveGeneralInfo(LDir34_date, DTDir34_date)
        SaveGeneralInfo(LDir35_submitted, CBDir35)
        SaveGeneralInfo(LBasic_name_of_director_person_authorized, TXBasic_name_of_director_person_authorized)
        SaveGeneralInfo(LBasic_in_part_III_explanation, TxBasic_in_part_III_explanation)
        SaveGeneralInfo(LBasic_in_part_V_explanation, TxBasic_in_part_V_explanation)
        SaveGeneralInfo(LBasic_data_type, TXBasic_data_type)
        SaveGeneralInfo(LDir38_1_name_of_director_person_authorized, TXDir38_1_name_of_director_person_authorized)
        SaveGeneralInfo(LDir38_2_designation_of_director_person_authorized, TXDir38_2_designation_of_director_person_authorized)
        SaveGeneralInfo(LDir34_number_of_fully_paid_bonus_share, TXDir34_number_of_fully_paid_bonus_share)
        SaveGeneralInfo(LDir37_general_manager, CBDir37)
        SaveGeneralInfo(LDir36_directors, CBDir36)
        SaveGeneralInfo(LBasic_report_approved, CBasic_report_approved)
        SaveGeneralInfo(LBasic_in_part_III, CBasic_in_part_III)
        SaveGeneralInfo(LDir34_date_given, CBDir34_date_given)
        SaveGeneralInfo(LBasic_ifrs, RBBasic_ifrs)
        SaveGeneralInfo(LBasic_date, DTBasic_date)
        SaveGeneralInfo(LNumShare_Sub, TX_NumShare_Sub)

        'Save Table Audit_Details 
        SaveAuditDetails()


        'Save Table Audit_Details_7 

        SaveAuditDetails_7()


        ' Insert receives exp and the connection string after all records have been added, and its
        ' result alone decides which message is shown.
        If DirDetailBLL.Insert(exp, strConnectionString) Then
            ' Reloading makes the grids and fields show what is now stored for the year.
            LoadData()
            ChkCol = False
            ' The data is saved: the XML may now be made (btn_genlexcel).
            isConfirm = True

            'Set property UIProperty For Object form 
            resetPropertyAfterSave()


            'Invisible Wait 
            wait.Close()

            ' Lets the closed wait form disappear before the modal success box opens.
            System.Windows.Forms.Application.DoEvents()
            Dim rlt As DialogResult = MessageBox.Show(My.Resources.ChkSaveSuccess _
                                                              , strMessageBoxText, _
                                                              MessageBoxButtons.OK, _
                                                              MessageBoxIcon.Information)
        Else
            wait.Close()

            ' Same repaint step before the modal error box.
            System.Windows.Forms.Application.DoEvents()
            Dim rlt As DialogResult = MessageBox.Show(exp.DatabaseError _
                                                              , strMessageBoxText, _
                                                              MessageBoxButtons.OK, _
                                                              MessageBoxIcon.Error)
        End If

        ' Runs after both branches, so the business object is released and the wait form disposed
        ' whether or not the save worked.
        DirDetailBLL = Nothing
        wait.Dispose()
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Walks the director grid. A selected row fills the shared detail record with its ID, approval
    ''' date, share count, percentage, signing data, year, type "Dir20-5" and DirectorMasterId, then
    ''' adds it. An unselected row with a stored ID above 0 is added with just its ID and FlagN1 set
    ''' to 1. Unselected rows with no stored ID are skipped.
    ''' </summary>
    Private Sub SaveAuditDetails()
        For row As Integer = 0 To DG_Basic_Info.Rows.Count - 1

            If DG_Basic_Info.Rows(row).Cells(GRID_Select_COLUMN).Value = True Then
                DirDetailBLL.Data_DirDetail20B.ID = CInt(extractNumber(DG_Basic_Info.Rows(row).Cells(GRID_Direct_ID_COLUMN).Value, "#"))

                ' Dates go through DateToNumber and are stored as Int32 values.
                DirDetailBLL.Data_DirDetail20B.DateOfApp = Convert.ToInt32(DateToNumber(DG_Basic_Info.Rows(row).Cells(GRID_ReportApprovedOn_COLUMN).Value))

                DirDetailBLL.Data_DirDetail20B.Num_EShare = CInt(extractNumber(DG_Basic_Info.Rows(row).Cells(GRID_DirDetailsNumOfShare_COLUMN).Value, "#"))

                ' Unlike the share count, the percentage is kept without CInt, so a fractional
                ' value is not truncated here.
                DirDetailBLL.Data_DirDetail20B.Per_Cent = extractNumber(DG_Basic_Info.Rows(row).Cells(GRID_DirDetailsPercent_COLUMN).Value, "#")

                ' Signed state and signing date are set only when the signed cell equals the Yes
                ' resource string.
                If extractNumber(DG_Basic_Info.Rows(row).Cells(GRID_DirDetailsSigned_COLUMN).Value, "#") = My.Resources.Yes Then

                    DirDetailBLL.Data_DirDetail20B.WhthrSigned = 1
                    DirDetailBLL.Data_DirDetail20B.DateOfsigning = Convert.ToInt32(DateToNumber(DG_Basic_Info.Rows(row).Cells(GRID_DateofSigning_COLUMN).Value))

                End If

                DirDetailBLL.Data_DirDetail20B.Fyear = FY

                ' This type tag is what separates director rows from the "Dir20-34" rows written
                ' by SaveAuditDetails_7.
                DirDetailBLL.Data_DirDetail20B.Detail_Type = "Dir20-5"

                DirDetailBLL.Data_DirDetail20B.DirectorMasterId = CInt(extractNumber(DG_Basic_Info.Rows(row).Cells(GRID_DirectorMasterId_COLUMN).Value, "#"))

                DirDetailBLL.AddDirDetail()

            ElseIf extractNumber(DG_Basic_Info.Rows(row).Cells(GRID_Direct_ID_COLUMN).Value, "#") > 0 Then
                DirDetailBLL.Data_DirDetail20B.ID = CInt(extractNumber(DG_Basic_Info.Rows(row).Cells(GRID_Direct_ID_COLUMN).Value, "#"))
                DirDetailBLL.Data_DirDetail20B.FlagN1 = 1
                DirDetailBLL.AddDirDetail()
            End If

        Next

    End Sub

    ''' <summary>
    ''' Same pattern as SaveAuditDetails for the Dir34 grid, tagged "Dir20-34". The approval date
    ''' comes from the auditors' date column, and the signing date is always set, not only when
    ''' signed. Previously stored unselected rows are again sent with FlagN1 = 1.
    ''' </summary>
    Private Sub SaveAuditDetails_7()

        For row As Integer = 0 To DG_Audit_Dir34.Rows.Count - 1

            If DG_Audit_Dir34.Rows(row).Cells(GRID_Select_COLUMN).Value = True Then
                DirDetailBLL.Data_DirDetail20B.ID = CInt(extractNumber(DG_Audit_Dir34.Rows(row).Cells(GRID_Direct_ID_COLUMN).Value, "#"))

                DirDetailBLL.Data_DirDetail20B.DirectorMasterId = CInt(extractNumber(DG_Audit_Dir34.Rows(row).Cells(GRID_DirectorMasterId_COLUMN).Value, "#"))

                DirDetailBLL.Data_DirDetail20B.DateOfApp = Convert.ToInt32(DateToNumber(DG_Audit_Dir34.Rows(row).Cells(GRID_Dir34_DateOfAuditors_COLUMN).Value))


                DirDetailBLL.Data_DirDetail20B.DateOfsigning = Convert.ToInt32(DateToNumber(DG_Audit_Dir34.Rows(row).Cells(GRID_Dir34_DateOfSign_COLUMN).Value))

                DirDetailBLL.Data_DirDetail20B.Fyear = FY
                DirDetailBLL.Data_DirDetail20B.Detail_Type = "Dir20-34"

                DirDetailBLL.AddDirDetail()

            ElseIf extractNumber(DG_Audit_Dir34.Rows(row).Cells(GRID_Direct_ID_COLUMN).Value, "#") > 0 Then

                DirDetailBLL.Data_DirDetail20B.ID = CInt(extractNumber(DG_Audit_Dir34.Rows(row).Cells(GRID_Direct_ID_COLUMN).Value, "#"))
                DirDetailBLL.Data_DirDetail20B.FlagN1 = 1
                DirDetailBLL.AddDirDetail()
            End If

        Next

    End Sub

    ''' <summary>
    ''' Date answer: the record ID comes from the picker's Tag. Data is set only when the picker is
    ''' checked, so an unset picker adds no date of its own. Year, element name from the label's Tag
    ''' and FlagC complete the record before it is added.
    ''' </summary>
    Private Sub SaveGeneralInfo(ByVal lb As Label, ByVal ob As DateTimePicker)

        DirDetailBLL.Data_GeneralInfo.ID = CInt(extractNumber(ob.Tag, "#"))
        If ob.Checked = True Then
            DirDetailBLL.Data_GeneralInfo.Data = DateToNumber(ob.Value)
        End If
        DirDetailBLL.Data_GeneralInfo.Fyear = FY
        DirDetailBLL.Data_GeneralInfo.Elementname = lb.Tag
        DirDetailBLL.Data_GeneralInfo.FlagC1 = FlagC
        DirDetailBLL.AddGeneralInfo()

    End Sub

    ''' <summary>
    ''' Text answer: the raw text is stored as typed, untrimmed and possibly empty; validation has
    ''' already required some of these boxes to be filled.
    ''' </summary>
    Private Sub SaveGeneralInfo(ByVal lb As Label, ByVal ob As TextBox)

        DirDetailBLL.Data_GeneralInfo.ID = CInt(extractNumber(ob.Tag, "#"))
        DirDetailBLL.Data_GeneralInfo.Data = ob.Text
        DirDetailBLL.Data_GeneralInfo.Fyear = FY
        DirDetailBLL.Data_GeneralInfo.Elementname = lb.Tag
        DirDetailBLL.Data_GeneralInfo.FlagC1 = FlagC
        DirDetailBLL.AddGeneralInfo()

    End Sub

    ''' <summary>
    ''' Radio answer: the Tag goes straight through CInt without extractNumber. The stored value
    ''' depends on CB_ifrs: when it is enabled, the Yes or No resource records whether the button is
    ''' checked; when it is disabled, an empty string is stored whatever the button shows.
    ''' </summary>
    Private Sub SaveGeneralInfo(ByVal lb As Label, ByVal ob As RadioButton)

        DirDetailBLL.Data_GeneralInfo.ID = CInt(ob.Tag)

        If CB_ifrs.Enabled = True Then
            If ob.Checked = True Then
                DirDetailBLL.Data_GeneralInfo.Data = My.Resources.Yes
            Else
                DirDetailBLL.Data_GeneralInfo.Data = My.Resources.No
            End If
        Else
            DirDetailBLL.Data_GeneralInfo.Data = ""

        End If

        DirDetailBLL.Data_GeneralInfo.Fyear = FY
        DirDetailBLL.Data_GeneralInfo.Elementname = lb.Tag
        DirDetailBLL.Data_GeneralInfo.FlagC1 = FlagC
        DirDetailBLL.AddGeneralInfo()

    End Sub

#End Region

End Class
