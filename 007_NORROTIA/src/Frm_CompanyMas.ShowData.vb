#Region "Imports"
Imports W23ACBLL
Imports W23ACEntity
Imports System.Data.SqlClient
Imports BrasatiaException.Exceptions
Imports WebControlCS
Imports Brasatia.Web.WebUtil23AC
#End Region

Partial Public Class Frm_CompanyMas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the company master form from the DataSet already held in dsOrg, working one table at a
    ''' time: organisation, address, accounting settings, two signatories and registrar office. Each
    ''' block runs only when its table is present and reads only that table's first row. It copies
    ''' trimmed text into text boxes and maps stored codes and flags onto combo boxes, check boxes,
    ''' radio buttons and date pickers. Row ids and a few accounting values are kept in fields
    ''' rather than shown. The registrar name is looked up through a separate query keyed by the
    ''' company code, and the method ends by putting the button and bIsInsert into edit mode.
    ''' </summary>
    Private dsOrg As DataSet
    ''' <summary>
    ''' Set from the first organisation row in ShowData, and left at its earlier value when that
    ''' table is absent.
    ''' </summary>
    Private iOrg_Id As Integer
    ''' <summary>
    ''' iOrgAD_Id, iOrgAC_Id, iOrgFIN_Id and iOrgDIR_ID are each set only inside the block for their
    ''' own table, so a table missing from dsOrg leaves its id unchanged.
    ''' </summary>
    Private iOrgAD_Id As Integer
    Private iOrgAC_Id As Integer
    Private iOrgFIN_Id As Integer
    Private iOrgDIR_ID As Integer
    ''' <summary>
    ''' Set to False at the end of ShowData once a saved company has been loaded into the form.
    ''' </summary>
    Private bIsInsert As Boolean
    ''' <summary>
    ''' dblTAN_Cont and dblPCreDate take tan_no and current_books from the accounting row; ShowData
    ''' stores them without showing them on any control.
    ''' </summary>
    Private dblTAN_Cont As Double
    Private dblPCreDate As Integer
    ''' <summary>
    ''' Set to UtilConstants.CALENDAR only when enum_accounting_code matches TRUE_VALUE; ShowData
    ''' never assigns it any other value.
    ''' </summary>
    Private strCALENDAR As String
    ''' <summary>
    ''' Holds the registrar table fetched for the company code, which is used to turn the stored
    ''' Roc_Code into a name.
    ''' </summary>
    Private dsReg As DataSet
    Private objXmlStructureBLL As XmlStructureMas_BLL

    ''' <summary>
    ''' Must run after dsOrg is loaded; reading Rows(0) of a table that is present but empty throws
    ''' IndexOutOfRangeException, so every table found must hold at least one row.
    ''' </summary>
    Private Sub ShowData()

        Dim iEnum_Index As Integer
        Dim dLlpEndYr As Decimal
        Dim drRoc() As DataRow

        'Organization
        If dsOrg.Tables(CommonConstants.TbOrg) IsNot Nothing Then
            ' Tables(name) returns Nothing for a name that is not in the set, and each block's
            ' guard relies on this.
            iOrg_Id = CDA(dsOrg.Tables(CommonConstants.TbOrg).Rows(0)(Tb_OrgX.Org_Id), CommonConstants.StrZero)

            txtCor_name.Text = CDA(dsOrg.Tables(CommonConstants.TbOrg).Rows(0)(Tb_OrgX.Org_Name), CommonConstants.StrBlank)
            txtCor_add.Text = CDA(dsOrg.Tables(CommonConstants.TbOrg).Rows(0)(Tb_OrgX.Add_Name), CommonConstants.StrBlank).ToString.Trim
            ' The value passes through a string into an Integer, so the column must hold a whole
            ' number or the assignment throws.
            iEnum_Index = CDA(dsOrg.Tables(CommonConstants.TbOrg).Rows(0)(Tb_OrgX.Enum_Index), CommonConstants.StrZero).ToString.Trim
            ' cboStatus must hold more than iEnum_Index items, or setting SelectedIndex throws
            ' ArgumentOutOfRangeException.
            cboStatus.SelectedIndex = iEnum_Index
        End If

        'Organization Address
        If dsOrg.Tables(CommonConstants.TbOrgAD) IsNot Nothing Then
            iOrgAD_Id = CDA(dsOrg.Tables(CommonConstants.TbOrgAD).Rows(0)(Tb_OrgAC.Org_Id), CommonConstants.StrZero)

            txtAD_Add_Name.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgAD).Rows(0)(Tb_OrgAD.Add_Name), CommonConstants.StrBlank).ToString.Trim
            txtAD_Add_type.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgAD).Rows(0)(Tb_OrgAD.Off_Mail), CommonConstants.StrBlank).ToString.Trim
        End If

        'Organization Account 
        If dsOrg.Tables(CommonConstants.TbOrgAC) IsNot Nothing Then
            iOrgAC_Id = CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.Org_Id), CommonConstants.StrZero)

            txtCIN.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.Cin), CommonConstants.StrBlank).ToString.Trim

            ' A CIN that is blank after trimming leaves the check box and date picker as they
            ' were; for example "  " trims to length 0 and skips this block, while any non-space
            ' character enables the picker.
            If CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.Cin), CommonConstants.StrBlank).ToString.Trim.Length > CommonConstants.IntZero Then
                chkdtCinIncorporationDate.Checked = CommonConstants.BoolTrue
                dtCinIncorporationDate.Enabled = CommonConstants.BoolTrue
            End If
            txtbus.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.Bus_act), CommonConstants.StrBlank).ToString.Trim
            txtPri_act.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.Pri_Inv_Fil), CommonConstants.StrBlank).ToString.Trim
            ' GetEntityTypeName turns the entity type code into display text, which is written to
            ' Text rather than to an index.
            cboTypeEntity.Text = GetEntityTypeName(CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgX.Enum_Index), CommonConstants.StrZero))
            ' ShowRadComboValue matches industry, region, country and currency each against its
            ' own combo.
            ShowRadComboValue(CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.Industry), CommonConstants.StrBlank), rdoIndustry)
            ShowRadComboValue(CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.region), CommonConstants.StrBlank), rdoRegion)
            ShowRadComboValue(CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.Country), CommonConstants.StrBlank), rdoCountry)
            ShowRadComboValue(CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.Currency), CommonConstants.StrBlank), rdoCurrency)
            dblTAN_Cont = CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.tan_no), CommonConstants.StrDblZero)
            dblPCreDate = CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.current_books), CommonConstants.StrZero)

            If CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.enum_accounting_code), CommonConstants.StrZero) = UtilConstants.TRUE_VALUE Then
                strCALENDAR = UtilConstants.CALENDAR
            End If

            ' The two boxes work as a pair: a TRUE_VALUE flag ticks chktry_cur_bookss and any
            ' other value ticks chk_loan_fin. Neither box is unticked here.
            If CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.try_cur_books), CommonConstants.StrZero) = UtilConstants.TRUE_VALUE Then
                chktry_cur_bookss.Checked = True
            Else
                chk_loan_fin.Checked = True
            End If

            txt_loan_fin.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.loan_finance), CommonConstants.StrBlank).ToString.Trim

            ' Each of these radios is only ever switched on here, so a flag that does not match
            ' leaves that radio in its current state.
            If CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.Officeraddress_Flag), CommonConstants.StrZero) = UtilConstants.TRUE_VALUE Then
                RdoAsperoffice.Checked = True
            End If
            If CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.Declaration_Office), CommonConstants.StrZero) = UtilConstants.TRUE_VALUE Then
                rdoAsperdeclaration.Checked = True
            End If

            ' When the LLP date flag is not set, the text is cleared so no date remains from an
            ' earlier load.
            If CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.llp_dt_flag), CommonConstants.StrZero) = UtilConstants.TRUE_VALUE Then
                rdoAsperDateLLP.Checked = True
                TxtAsperDateLLP.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.Asper_Date_LLP), CommonConstants.StrZero)
            Else
                TxtAsperDateLLP.Text = ""
            End If

            txtWebsite.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.Web_sit), CommonConstants.StrBlank).ToString.Trim
            txtLLP_CIN_No.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.llp_cin_no), CommonConstants.StrBlank).ToString.Trim
            txt_dpan_no.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.Dpan_no), CommonConstants.StrBlank).ToString.Trim

            ' A stored llp_end_yr of zero or less means there is no date, so the picker is
            ' unchecked instead of converted.
            If CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.llp_end_yr), CommonConstants.StrDblZero) > CommonConstants.dblZero Then
                dLlpEndYr = CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.llp_end_yr), CommonConstants.StrDblZero)
                ' If NumberToDate or the picker rejects the value, the error text is shown in a
                ' critical message box and loading carries on, leaving the picker's value and
                ' check state as they were.
                Try
                    dtllp_end_yr.Value = UtilHelper.NumberToDate(dLlpEndYr).Date
                    dtllp_end_yr.Checked = BrasatiaConstants.Checked
                Catch ex As Exception
                    Dim sRes As MsgBoxResult = MsgBox(ex.Message, MsgBoxStyle.Critical)
                End Try
            Else
                dtllp_end_yr.Checked = BrasatiaConstants.Unchecked
            End If

            ' There are three outcomes: TRUE_VALUE picks radAudit_bk, FALSE_VALUE picks
            ' rdoAudit_bk, and any other value clears both so neither answer is shown.
            If CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.audit_bk_flag), CommonConstants.StrDblZero) = UtilConstants.TRUE_VALUE Then
                Me.radAudit_bk.Checked = True
            ElseIf CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.audit_bk_flag), CommonConstants.StrDblZero) = UtilConstants.FALSE_VALUE Then
                Me.rdoAudit_bk.Checked = True
            Else
                Me.radAudit_bk.Checked = False
                Me.rdoAudit_bk.Checked = False
            End If

            ' Unlike the audit flag there is no third branch, so a value matching neither constant
            ' leaves both controls as earlier steps set them, including the CIN check made above.
            If CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.enum_cin_incorp), CommonConstants.StrDblZero) = UtilConstants.TRUE_VALUE Then
                dtCinIncorporationDate.Checked = True
            ElseIf CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.enum_cin_incorp), CommonConstants.StrDblZero) = UtilConstants.FALSE_VALUE Then
                chkdtCinIncorporationDate.Checked = True
            End If
        End If

        'Organization Financial Info
        If dsOrg.Tables(CommonConstants.TbOrgFIN) IsNot Nothing Then
            iOrgFIN_Id = CDA(dsOrg.Tables(CommonConstants.TbOrgFIN).Rows(0)(Tb_OrgAC.Org_Id), CommonConstants.StrZero)
            txtfinya_Name.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgFIN).Rows(0)(Tb_OrgDIR.fin_name), CommonConstants.StrBlank).ToString.Trim
            txtfinya_pan.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgFIN).Rows(0)(Tb_OrgDIR.fin_pan), CommonConstants.StrBlank).ToString.Trim
            txtfinya_add.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgFIN).Rows(0)(Tb_OrgDIR.fin_add), CommonConstants.StrBlank).ToString.Trim
            txtfinya_des.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgFIN).Rows(0)(Tb_OrgDIR.fin_des), CommonConstants.StrBlank).ToString.Trim
            txtfinya_email.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgFIN).Rows(0)(Tb_OrgDIR.fin_email), CommonConstants.StrBlank).ToString.Trim

            ' A zero Dsc_Tot selects the first total entry and names the type from the Dsc_Type
            ' code. Any other total is named from its code, and the type text is copied from the
            ' free-text Dsc_Other column instead.
            If CDA(dsOrg.Tables(CommonConstants.TbOrgFIN).Rows(0)(Tb_OrgDIR.Dsc_Tot), CommonConstants.StrZero) = CommonConstants.IntZero Then
                cboDSC_Tot.SelectedIndex = CommonConstants.IntZero
                cboDSC_Type.Text = GetDscTypeName(CDA(dsOrg.Tables(CommonConstants.TbOrgFIN).Rows(0)(Tb_OrgDIR.Dsc_Type), CommonConstants.StrZero))
            Else
                cboDSC_Tot.Text = GetDscTotName(CDA(dsOrg.Tables(CommonConstants.TbOrgFIN).Rows(0)(Tb_OrgDIR.Dsc_Tot), CommonConstants.StrZero))
                cboDSC_Type.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgFIN).Rows(0)(Tb_OrgDIR.Dsc_Other), CommonConstants.StrBlank)
            End If

            cboselect.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgFIN).Rows(0)(Tb_OrgDIR.den_part), CommonConstants.StrBlank).ToString.Trim
            txtDirector_Telno.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgFIN).Rows(0)(Tb_OrgDIR.Telno), CommonConstants.StrBlank).ToString.Trim
            txtDSC_Remarks.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgFIN).Rows(0)(Tb_OrgAC.loan_finance), CommonConstants.StrBlank).ToString.Trim
        End If

        'Organization Directors
        If dsOrg.Tables(CommonConstants.TbOrgDIR) IsNot Nothing Then
            ' The second signatory is read into the pta controls using the same Tb_OrgDIR columns
            ' and the same DSC rules as the first; this block sets no telephone or remarks.
            iOrgDIR_ID = CDA(dsOrg.Tables(CommonConstants.TbOrgDIR).Rows(0)(Tb_OrgAC.Org_Id), CommonConstants.StrZero)
            txtptanam.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgDIR).Rows(0)(Tb_OrgDIR.fin_name), CommonConstants.StrBlank).ToString.Trim
            txtptapan.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgDIR).Rows(0)(Tb_OrgDIR.fin_pan), CommonConstants.StrBlank).ToString.Trim
            txtptaadd.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgDIR).Rows(0)(Tb_OrgDIR.fin_add), CommonConstants.StrBlank).ToString.Trim
            txtptades.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgDIR).Rows(0)(Tb_OrgDIR.fin_des), CommonConstants.StrBlank).ToString.Trim
            txtptaemail.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgDIR).Rows(0)(Tb_OrgDIR.fin_email), CommonConstants.StrBlank).ToString.Trim

            If CDA(dsOrg.Tables(CommonConstants.TbOrgDIR).Rows(0)(Tb_OrgDIR.Dsc_Tot), CommonConstants.StrZero) = CommonConstants.IntZero Then
                cboptaDSC_Tot.SelectedIndex = CommonConstants.IntZero
                cboptaDSC_Type.Text = GetDscTypeName(CDA(dsOrg.Tables(CommonConstants.TbOrgDIR).Rows(0)(Tb_OrgDIR.Dsc_Type), CommonConstants.StrZero))
            Else
                cboptaDSC_Tot.Text = GetDscTotName(CDA(dsOrg.Tables(CommonConstants.TbOrgDIR).Rows(0)(Tb_OrgDIR.Dsc_Tot), CommonConstants.StrZero))
                cboptaDSC_Type.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgDIR).Rows(0)(Tb_OrgDIR.Dsc_Other), CommonConstants.StrBlank)
            End If

            cboptaselect.Text = CDA(dsOrg.Tables(CommonConstants.TbOrgDIR).Rows(0)(Tb_OrgDIR.den_part), CommonConstants.StrBlank).ToString.Trim
        End If

        'Registrar of Companies
        If dsOrg.Tables(CommonConstants.TbOrgAC) IsNot Nothing Then
            ' The registrar block is guarded by the accounting table because the Roc_Code it
            ' filters on comes from that table's first row. The BLL object is created for this one
            ' fetch and its reference is dropped straight after.
            objXmlStructureBLL = New XmlStructureMas_BLL
            dsReg = objXmlStructureBLL.GetData_Form18_Roc(GetCompanyCode())
            objXmlStructureBLL = Nothing
            If dsReg IsNot Nothing Then
                If dsReg.Tables(CommonConstants.TbRoc) IsNot Nothing Then
                    If dsReg.Tables(CommonConstants.TbRoc).Rows.Count > CommonConstants.IntZero Then
                        ' The filter is built by placing the trimmed Roc_Code between ROC_FILTER
                        ' and FILTER_END. Only the first matching row is used, and with no match
                        ' cboRoc keeps its text.
                        drRoc = dsReg.Tables(CommonConstants.TbRoc).Select(UtilConstants.ROC_FILTER & CDA(dsOrg.Tables(CommonConstants.TbOrgAC).Rows(0)(Tb_OrgAC.Roc_Code), CommonConstants.StrBlank).ToString.Trim & UtilConstants.FILTER_END)
                        If drRoc.Length > CommonConstants.IntZero Then
                            cboRoc.Text = CDA(drRoc(0)(Tb_Roc.Roc_Name), CommonConstants.StrBlank)
                        End If
                    End If
                End If
            End If
        End If

        ' These two steps run even when every table was missing: the button shows EDIT_TEXT and
        ' bIsInsert becomes False, marking the form as holding a loaded company.
        Button1.Text = UtilConstants.EDIT_TEXT
        bIsInsert = CommonConstants.BoolFalse
    End Sub

End Class
