Imports System.Data.SqlClient
Imports System.Math

Partial Public Class frm_XMLGen20B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wait form shown at the start of frm_XMLGen_Load and closed once every fill step has
    ''' finished.
    ''' </summary>
    Dim objwait As frm_wait
    Dim clsXmlgen As W23ACBLL.XMLdata_BLL
    Dim clsAuditCmpny As W23ACBLL.DesignationMaster
    Dim clsstk As W23ACBLL.Dir_Detail20B_BLL
    ''' <summary>
    ''' Set by funGetClause from DesignationMaster.GetDesignationData; Store_comp_setting reads its
    ''' "ht_bocompany" table and funcheckvalue reads its "li_xml_gen" table.
    ''' </summary>
    Dim strHeaderxml As DataSet
    ''' <summary>
    ''' Filled by funGetClause from XMLdata_BLL.GetData for the financial year in strfinyear.
    ''' </summary>
    Dim Dsxmldesig As DataSet
    ''' <summary>
    ''' Numeric financial year set by SendOption. Fill_header builds its default dates from it, and
    ''' Fill_Company_Details passes it to Dir_Detail20B_BLL.GetData.
    ''' </summary>
    Dim CurYear As Integer
    Dim CurFinYear As String
    ''' <summary>
    ''' Set to True only while Store_Dir_Deatil writes saved rows back into the two grids, and reset
    ''' to False before that method returns.
    ''' </summary>
    Dim FirstTym As Boolean
    ''' <summary>
    ''' Saved filing details loaded by Fill_Company_Details. Store_Dir_Deatil reads table 1 for the
    ''' grids and table 2 for the header fields, then sets this back to Nothing.
    ''' </summary>
    Dim DS As DataSet

    ''' <summary>
    ''' Sets CurYear and CurFinYear, so call it before the fill methods. Fill_header and
    ''' Fill_Company_Details read CurYear and would otherwise use 0.
    ''' </summary>
    Public Sub SendOption(ByVal Frmtype As String)
        ThisFormSettings(Me)
        CurYear = CvNum(strfinyear)
        ' The save and the XML work on the same year.
        FY = CurYear : F_Year = CurYear
        CurFinYear = Frmtype
    End Sub

    ''' <summary>
    ''' Order matters. funGetClause loads strHeaderxml before Store_comp_setting builds the grids
    ''' from it. Fill_header then writes defaults into those rows, and Fill_Company_Details runs
    ''' last so saved values replace the defaults. DoEvents lets the wait form paint before the
    ''' blocking loads begin.
    ''' </summary>
    Private Sub frm_XMLGen_Load() Handles dgrid_declare_as_promoter.CurrentCellDirtyStateChanged, dgrid_GDR_Florating.DataError
        objwait = New frm_wait
        objwait.Show()
        Application.DoEvents()
        funGetClause()
        Store_comp_setting()
        Fill_Designation()
        Fill_header()
        btn_tag_Click()
        Fill_Company_Details()
        objwait.Close()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Copies the acceptance number from the first "li_xml_gen" row. If the dataset, the table or
    ''' any row is missing, the text box is left as it is.
    ''' </summary>
    Private Sub funcheckvalue() Handles btn_accptnote.Click
        If strHeaderxml IsNot Nothing Then
            If strHeaderxml.Tables("li_xml_gen") IsNot Nothing Then
                If strHeaderxml.Tables("li_xml_gen").Rows.Count > 0 Then
                    CType(Me.txt_accptnoteno, TextBox).Text = CvStr(strHeaderxml.Tables("li_xml_gen").Rows(0).Item("acceptance_No_f"))

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Also runs on form Load. Each business object is released as soon as its dataset has been
    ''' fetched.
    ''' </summary>
    Private Sub funGetClause() Handles MyBase.Load
        clsXmlgen = New W23ACBLL.XMLdata_BLL
        Dsxmldesig = clsXmlgen.GetData(strfinyear)
        clsXmlgen = Nothing
        clsAuditCmpny = New W23ACBLL.DesignationMaster
        strHeaderxml = clsAuditCmpny.GetDesignationData()
        clsAuditCmpny = Nothing
    End Sub

    ''' <summary>
    ''' Resets the header fields and every grid row to default values. Example: with CurYear 2023
    ''' the start date is 1 April 2024, and AddMonths(11) gives 1 March 2025 before fmtdate is
    ''' applied.
    ''' </summary>
    Private Sub Fill_header() Handles btn_Clear.Click
        Dim fstday As Date
        Dim fstyr As Date = New Date(CurYear + 1, 4, 1)
        fstday = New Date(CurYear + 1, 4, 1)
        dtp_prev_bal_sheet_dt.Checked = False
        dtp_start_date.Value = fstyr.Date
        CType(Me.txn_empfrmnume, TextBox).Text = ""
        CType(Me.txn_empfrmalpha, TextBox).Text = ""
        CType(Me.txt_ITNo, TextBox).Text = ""
        CType(Me.txt_firmname, TextBox).Text = ""
        CType(Me.txt_frmid, TextBox).Text = ""
        CType(Me.txt_yearcessation, TextBox).Text = ""
        dtp_enddate.Checked = False
        ' Reads dtp_start_date, so the start date must be assigned first.
        dtp_enddate.Value = Me.fmtdate(dtp_start_date.Value.AddMonths(11))
        ' Must come before the promoter loop, because cell 6 of every row copies this date.
        dtp_prev_bal_sheet_dt.Value = fstday.Date
        ' Needs at least one item in Cb_district. Store_comp_setting adds one item for each
        ' "ht_bocompany" row.
        Me.Cb_district.SelectedIndex = 0
        Me.Cb_whthr_resdnt.SelectedIndex = 0
        For cnt As Integer = 0 To Me.dgrid_declare_as_promoter.Rows.Count - 1
            Me.dgrid_declare_as_promoter.Rows(cnt).Cells(4).Value = False
            Me.dgrid_declare_as_promoter.Rows(cnt).Cells(1).Value = 0
            Me.dgrid_declare_as_promoter.Rows(cnt).Cells(3).Value = 0
            Me.dgrid_declare_as_promoter.Rows(cnt).Cells(5).Value = "9999"
            Me.dgrid_declare_as_promoter.Rows(cnt).Cells(6).Value = Me.dtp_prev_bal_sheet_dt.Value.Date
            Me.dgrid_declare_as_promoter.Rows(cnt).Cells(7).Value = 0
        Next
        For cnt As Integer = 0 To Me.dgrid_GDR_Florating.Rows.Count - 1
            Me.dgrid_GDR_Florating.Rows(cnt).Cells(0).Value = False

            Me.dgrid_GDR_Florating.Rows(cnt).Cells(2).Value = Now.Date
            Me.dgrid_GDR_Florating.Rows(cnt).Cells(3).Value = 0

        Next
    End Sub

    ''' <summary>
    ''' Fetches the saved details for CurYear and strfinyear, then applies them through
    ''' Store_Dir_Deatil.
    ''' </summary>
    Private Sub Fill_Company_Details() Handles rb_Organi_Yes.CheckedChanged
        clsstk = New W23ACBLL.Dir_Detail20B_BLL
        DS = clsstk.GetData(CurYear, strfinyear)
        clsstk = Nothing
        Store_Dir_Deatil()
    End Sub


    ''' <summary>
    ''' Rebuilds both grids and the district list from "ht_bocompany". Each source row adds one row
    ''' to each grid and one combo item. The grids are cleared first, so cmbCounter matches the new
    ''' row index in both grids.
    ''' </summary>
    Private Sub Store_comp_setting() Handles rb_nubru_Yes.CheckedChanged
        Dim j As Integer
        Cb_district.Items.Clear()
        Cb_district.ItemData.Clear()

        dgrid_declare_as_promoter.Rows.Clear()
        dgrid_GDR_Florating.Rows.Clear()
        Dim cmbCounter As Integer = 0
        If strHeaderxml IsNot Nothing Then
            If strHeaderxml.Tables("ht_bocompany") IsNot Nothing Then
                If strHeaderxml.Tables("ht_bocompany").Rows.Count > 0 Then
                    For Each dr As DataRow In strHeaderxml.Tables("ht_bocompany").Rows
                        j = Me.dgrid_declare_as_promoter.Rows.Add
                        Me.dgrid_declare_as_promoter.Rows(cmbCounter).Cells(1).Value = True
                        Me.dgrid_declare_as_promoter.Rows(cmbCounter).Cells(2).Value = CvStr(dr("Shrholue_Name"))
                        Me.dgrid_declare_as_promoter.Rows(cmbCounter).Cells(3).Value = fnRevConvertNameTo_ISIN(dr("IsinCode"))
                        Me.dgrid_declare_as_promoter.Rows(cmbCounter).Cells(4).Value = fnRevConvertAliasNameTo_IsinSeries(dr("Issueclass"), dr("IsinCode"))
                        Me.dgrid_declare_as_promoter.Rows(cmbCounter).Cells(5).Value = CvStr(dr("CategoryCode"))
                        Me.dgrid_declare_as_promoter.Rows(cmbCounter).Cells(6).Value = Now.Date()
                        Me.dgrid_declare_as_promoter.Rows(cmbCounter).Cells(7).Value = 0
                        j = Me.dgrid_GDR_Florating.Rows.Add
                        Me.dgrid_GDR_Florating.Rows(cmbCounter).Cells(0).Value = True
                        Me.dgrid_GDR_Florating.Rows(cmbCounter).Cells(1).Value = fnRevConvertAliasNameTo_IsinSeries(dr("Issueclass"), dr("IsinCode"))
                        ' The "#" pattern shows no decimals, and a value of zero becomes an empty
                        ' string.
                        Me.dgrid_GDR_Florating.Rows(cmbCounter).Cells(2).Value = Format(Without_Minus_With_ParanationSymbol(dr("No_of_shares")), "###########")
                        Me.dgrid_GDR_Florating.Rows(cmbCounter).Cells(3).Value = Now.Date()
                        Me.dgrid_GDR_Florating.Rows(cmbCounter).Cells(4).Value = 0
                        ' The display text is "ISIN - series". The parallel ItemData entry on the
                        ' next line stores the ShrNameId for the same index.
                        Cb_district.Items.Add(fnRevConvertNameTo_ISIN(dr("IsinCode")) & " - " & fnRevConvertAliasNameTo_IsinSeries(dr("Issueclass"), dr("IsinCode")))
                        Cb_district.ItemData.Add(CvNum(dr("ShrNameId")))
                        cmbCounter += 1
                    Next
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Writes saved details back onto the form. Table 1 drives the per-row grid values, with each
    ''' row's current cell 7 or cell 4 value passed in. Table 2 fills the header controls and
    ''' options. If either table is missing or empty, the matching controls keep their current
    ''' values.
    ''' </summary>
    Private Sub Store_Dir_Deatil() Handles btn_Refresh.Click
        FirstTym = False
        If DS IsNot Nothing Then
            If DS.Tables(1) IsNot Nothing Then
                If DS.Tables(1).Rows.Count > 0 Then
                    FirstTym = True
                    Dim i As Integer
                    For i = 0 To Me.dgrid_declare_as_promoter.Rows.Count - 1
                        ' Passes the "XXIII" key for promoter rows, while the GDR loop below
                        ' passes "CP".
                        storecombo(Me.dgrid_declare_as_promoter.Rows(i), "XXIII", CvNum(Me.dgrid_declare_as_promoter.Rows(i).Cells(7).Value))

                    Next
                    For i = 0 To Me.dgrid_GDR_Florating.Rows.Count - 1
                        storecombo_CP(Me.dgrid_GDR_Florating.Rows(i), "CP", CvNum(Me.dgrid_GDR_Florating.Rows(i).Cells(4).Value))
                    Next
                End If
            End If
        End If
        If DS IsNot Nothing Then
            If DS.Tables(2) IsNot Nothing Then
                If DS.Tables(2).Rows.Count > 0 Then
                    Store_value(Me.lbl_start_date, Me.dtp_start_date)
                    Store_value(Me.lbl_prev_bal_sheet_dt, Me.dtp_prev_bal_sheet_dt)
                    Store_value(Me.lbl_enddate, Me.dtp_enddate)
                    Store_value(Me.lbl_Pres_bal_sheet_dt, Me.txt_Pres_bal_sheet_dt)
                    Store_value(Me.lbl_legalstatus, Me.txt_legalstatus)

                    Store_value(Me.lbl_empfrmnume, Me.txn_empfrmnume)
                    Store_value(Me.lbl_empfrmalpha, Me.txn_empfrmalpha)
                    Store_value(Me.lbl_ITNo, Me.txt_ITNo)
                    Store_value(Me.lbl_frmid, Me.txt_frmid)
                    Store_value(Me.lbl_firmname, Me.txt_firmname)
                    Store_value(Me.lbl_yearcessation, Me.txt_yearcessation)
                    Store_value(Me.lbl_Dateestablishment, Me.txt_Dateestablishment)
                    Store_value(Me.Lbl_district, Me.Cb_district)
                    Store_Option(Me.Lbl_whthr_resdnt, Me.Cb_whthr_resdnt)
                    Store_Option(Me.lbl_nubru, Me.rb_nubru_Yes, Me.rb_nubru_No)
                    Store_Option(Me.lbl_Organi, Me.rb_Organi_Yes, Me.rb_Organi_No)
                    Store_Option(Me.lbl_securiti, Me.rb_securiti_Yes, Me.rb_securiti_No)
                    Store_value(Me.lbl_advanceloan, Me.cb_advanceloanyes, Me.cb_advanceloanno)
                    Store_Option(Me.lbl_WhtrListOfAttachmt, Me.rb_WhtrListOfAttachmt_Yes, Me.rb_WhtrListOfAttachmt_No)

                End If
            End If
        End If
        ' Cleared again here, because the flag is also left True when table 2 is empty.
        FirstTym = False

        ' Shows the stored acceptance number after the saved values are applied. Then DS is
        ' released, so a later Refresh click only shows the number again until
        ' Fill_Company_Details reloads the data.
        funcheckvalue()
        DS = Nothing
    End Sub

End Class
