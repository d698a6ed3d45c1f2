Partial Public Class frm_Form2
    Inherits System.Windows.Forms.Form
#Region "WebForm Designer generated code "

    Friend WithEvents txtField1 As WebControl.WebTextBox
    Friend WithEvents txtField2 As WebControl.WebTextBox
    Friend WithEvents dtpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCaption1 As System.Windows.Forms.Label
    Friend WithEvents txtField3 As WebControl.WebTextBox
    Friend WithEvents txtField4 As WebControl.WebTextBox
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCaption2 As System.Windows.Forms.Label
    Friend WithEvents lblCaption3 As System.Windows.Forms.Label
    Friend WithEvents lblCaption4 As System.Windows.Forms.Label
    Friend WithEvents lblCaption5 As System.Windows.Forms.Label
    Friend WithEvents lblCaption6 As System.Windows.Forms.Label
    Friend WithEvents lblCaption7 As System.Windows.Forms.Label
    Friend WithEvents lblCaption8 As System.Windows.Forms.Label
    Friend WithEvents lblCaption9 As System.Windows.Forms.Label
    Friend WithEvents lblCaption10 As System.Windows.Forms.Label
    Friend WithEvents lblCaption11 As System.Windows.Forms.Label
    Friend WithEvents grpSection1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtField5 As WebControl.WebTextBox
    Friend WithEvents lblCaption12 As System.Windows.Forms.Label
    Friend WithEvents txtField6 As WebControl.WebTextBox
    Friend WithEvents txtField7 As WebControl.WebTextBox
    Friend WithEvents txtField8 As WebControl.WebTextBox
    Friend WithEvents txtField9 As WebControl.WebTextBox
    Friend WithEvents txtField10 As WebControl.WebTextBox
    Friend WithEvents txtField11 As WebControl.WebTextBox
    Friend WithEvents txtField12 As WebControl.WebTextBox
    Friend WithEvents txtField13 As WebControl.WebTextBox
    Friend WithEvents txtField14 As WebControl.WebTextBox
    Friend WithEvents lblCaption13 As System.Windows.Forms.Label
    Friend WithEvents lblCaption14 As System.Windows.Forms.Label
    Friend WithEvents lblCaption15 As System.Windows.Forms.Label
    Friend WithEvents txtField15 As WebControl.WebTextBox
    Friend WithEvents txtField16 As WebControl.WebTextBox
    Friend WithEvents txtField17 As WebControl.WebTextBox
    Friend WithEvents txtField18 As WebControl.WebTextBox
    Friend WithEvents txtField19 As WebControl.WebTextBox
    Friend WithEvents txtField20 As WebControl.WebTextBox
    Friend WithEvents txtField21 As WebControl.WebTextBox
    Friend WithEvents txtField22 As WebControl.WebTextBox
    Friend WithEvents txtField23 As WebControl.WebTextBox
    Friend WithEvents txtField24 As WebControl.WebTextBox
    Friend WithEvents txtField25 As WebControl.WebTextBox
    Friend WithEvents txtField26 As WebControl.WebTextBox
    Friend WithEvents lblCaption16 As System.Windows.Forms.Label
    Friend WithEvents lblCaption17 As System.Windows.Forms.Label
    Friend WithEvents lblCaption18 As System.Windows.Forms.Label
    Friend WithEvents txtField27 As WebControl.WebTextBox
    Friend WithEvents txtField28 As WebControl.WebTextBox
    Friend WithEvents txtField29 As WebControl.WebTextBox
    Friend WithEvents lblCaption19 As System.Windows.Forms.Label
    Friend WithEvents txtField30 As WebControl.WebTextBox
    Friend WithEvents txtField31 As WebControl.WebTextBox
    Friend WithEvents txtField32 As WebControl.WebTextBox
    Friend WithEvents txtField33 As WebControl.WebTextBox
    Friend WithEvents lblCaption20 As System.Windows.Forms.Label
    Friend WithEvents lblCaption21 As System.Windows.Forms.Label
    Friend WithEvents lblCaption22 As System.Windows.Forms.Label
    Friend WithEvents lblCaption23 As System.Windows.Forms.Label
    Friend WithEvents lblCaption24 As System.Windows.Forms.Label
    Friend WithEvents lblCaption25 As System.Windows.Forms.Label
    Friend WithEvents lblCaption26 As System.Windows.Forms.Label
    Friend WithEvents lblCaption27 As System.Windows.Forms.Label
    Friend WithEvents grpSection2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkOption1 As WebControl.WebCheckBox
    Friend WithEvents chkOption2 As WebControl.WebCheckBox
    Friend WithEvents chkOption3 As WebControl.WebCheckBox
    Friend WithEvents chkOption4 As WebControl.WebCheckBox
    Friend WithEvents chkOption5 As WebControl.WebCheckBox
    Friend WithEvents lblCaption28 As System.Windows.Forms.Label
    Friend WithEvents lblCaption29 As System.Windows.Forms.Label
    Friend WithEvents grpSection3 As System.Windows.Forms.GroupBox
    Friend WithEvents cboList1 As WebControl.WebCombo
    Friend WithEvents lblCaption30 As System.Windows.Forms.Label
    Friend WithEvents lblCaption31 As System.Windows.Forms.Label
    Friend WithEvents cboList2 As WebControl.WebCombo
    Friend WithEvents dtpDate3 As System.Windows.Forms.DateTimePicker
#End Region
    Friend WithEvents ButtonUpperCase As System.Windows.Forms.Button
    Friend WithEvents TextBox1258 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonKeyCheck As System.Windows.Forms.Button
    Friend WithEvents PanelKeyCheck As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Amount_5_6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Rate_5_6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Amount_10_11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Rate_10_11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOutcryMinutes_10_11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_DiaryActualMinutes As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDiaryMinutes_5_6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Amount_15_16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Rate_15_16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Rate_20_21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Amount_20_21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxActualMinutes_15_16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxInterpreterMinutes_20_21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Rate_35_36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Amount_35_36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Rate_40_41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Amount_40_41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_MinutesFor_40_41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMinutesFor_35_36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Rate_45_46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Amount_45_46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Amount_50_51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Rate_50_51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMinutesFor_50_51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMileageminutes_45_46 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_Other_Paid_Time_Off As System.Windows.Forms.CheckBox
    Friend WithEvents CommandButton4861 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1171 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1174 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1177 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1180 As System.Windows.Forms.CheckBox
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents btn_Other As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btn_AddCash As System.Windows.Forms.Button
    Friend WithEvents lst_Securities_to_whom_shares_allotted_for_cash As System.Windows.Forms.ListView
    Friend WithEvents btn_AddOtherThanCash As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtGroupB1 As WebControl.WebTextBox
    Friend WithEvents txtGroupA1 As WebControl.WebTextBox
    Friend WithEvents txtGroupE1 As WebControl.WebTextBox
    Friend WithEvents txtGroupD1 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_Debentures3 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_EqShrWithDiffRights2 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_EqShrWithDiffRights2 As WebControl.WebTextBox
    Friend WithEvents txtMnnWholeTimedir_Smlr As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Debentures1 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_Debentures1 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Debentures3 As WebControl.WebTextBox
    Friend WithEvents btn_Form2_Edit As System.Windows.Forms.Button
    Friend WithEvents grid_Form2_Cash As WebControl.WebCombo
    Friend WithEvents txtWhole_Time_Director As WebControl.WebTextBox
    Friend WithEvents __n1d862ab0c2c6246bdfa5a7e5 As WebControl.WebTextBox
    Friend WithEvents __nd10c8375d0a88efd1bb0fa1a As WebControl.WebTextBox
    Friend WithEvents __n7ca19a2994e0f667ba5e504e As WebControl.WebTextBox
    Friend WithEvents __n39d286a801db89a2f9790778 As WebControl.WebTextBox
    Friend WithEvents txtFilter1 As WebControl.WebTextBox
    Friend WithEvents txtFilter2 As WebControl.WebTextBox
    Friend WithEvents txtCompanyID As WebControl.WebTextBox
    Friend WithEvents txtTaxYearS As WebControl.WebTextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.txtField1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField1)
        Me.txtField2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField2)
        Me.dtpDate1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpDate1)
        Me.lblCaption1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption1)
        Me.txtField3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField3)
        Me.txtField4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField4)
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpDate2)
        Me.lblCaption2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption2)
        Me.lblCaption3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption3)
        Me.lblCaption4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption4)
        Me.lblCaption5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption5)
        Me.lblCaption6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption6)
        Me.lblCaption7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption7)
        Me.lblCaption8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption8)
        Me.lblCaption9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption9)
        Me.lblCaption10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption10)
        Me.lblCaption11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption11)
        Me.grpSection1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpSection1)
        Me.txtField5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField5)
        Me.lblCaption12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption12)
        Me.txtField6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField6)
        Me.txtField7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField7)
        Me.txtField8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField8)
        Me.txtField9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField9)
        Me.txtField10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField10)
        Me.txtField11 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField11)
        Me.txtField12 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField12)
        Me.txtField13 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField13)
        Me.txtField14 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField14)
        Me.lblCaption13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption13)
        Me.lblCaption14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption14)
        Me.lblCaption15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption15)
        Me.txtField15 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField15)
        Me.txtField16 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField16)
        Me.txtField17 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField17)
        Me.txtField18 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField18)
        Me.txtField19 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField19)
        Me.txtField20 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField20)
        Me.txtField21 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField21)
        Me.txtField22 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField22)
        Me.txtField23 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField23)
        Me.txtField24 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField24)
        Me.txtField25 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField25)
        Me.txtField26 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField26)
        Me.lblCaption16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption16)
        Me.lblCaption17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption17)
        Me.lblCaption18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption18)
        Me.txtField27 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField27)
        Me.txtField28 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField28)
        Me.txtField29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField29)
        Me.lblCaption19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption19)
        Me.txtField30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField30)
        Me.txtField31 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField31)
        Me.txtField32 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField32)
        Me.txtField33 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtField33)
        Me.lblCaption20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption20)
        Me.lblCaption21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption21)
        Me.lblCaption22 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption22)
        Me.lblCaption23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption23)
        Me.lblCaption24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption24)
        Me.lblCaption25 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption25)
        Me.lblCaption26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption26)
        Me.lblCaption27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption27)
        Me.grpSection2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpSection2)
        Me.chkOption1 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chkOption1)
        Me.chkOption2 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chkOption2)
        Me.chkOption3 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chkOption3)
        Me.chkOption4 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chkOption4)
        Me.chkOption5 = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chkOption5)
        Me.lblCaption28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption28)
        Me.lblCaption29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption29)
        Me.grpSection3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpSection3)
        Me.cboList1 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboList1)
        Me.lblCaption30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption30)
        Me.lblCaption31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblCaption31)
        Me.cboList2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboList2)
        Me.dtpDate3 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtpDate3)
        Me.Cash_Debt11 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS12 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR12 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR12 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt12 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS13 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR13 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR13 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt13 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS14 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR14 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR14 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt14 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS15 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR15 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR15 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt15 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS16 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR16 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR16 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt16 = New System.Windows.Forms.ColumnHeader()
        Me.ID_Cash = New System.Windows.Forms.ColumnHeader()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label27)
        Me.txt_10_ii_IssuedCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_ii_IssuedCapital)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label33)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label32)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label31)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label30)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label29)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label28)
        Me.btn_AddDtlsOfConsideration = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_AddDtlsOfConsideration)
        Me.lvw_DtlsOfConsideration = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_DtlsOfConsideration)
        Me.d2 = New System.Windows.Forms.ColumnHeader()
        Me.a2 = New System.Windows.Forms.ColumnHeader()
        Me.d3 = New System.Windows.Forms.ColumnHeader()
        Me.a3 = New System.Windows.Forms.ColumnHeader()
        Me.d4 = New System.Windows.Forms.ColumnHeader()
        Me.a4 = New System.Windows.Forms.ColumnHeader()
        Me.ID_Considrtn = New System.Windows.Forms.ColumnHeader()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label6)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label34)
        Me.grpBox_9b_Declrtn = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_9b_Declrtn)
        Me.chk_OfferdSecurities = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_OfferdSecurities)
        Me.chk_RecvdMoney = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_RecvdMoney)
        Me.chk_CompltdAllotmnt = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_CompltdAllotmnt)
        Me.chk_NotAllotdSecurities = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_NotAllotdSecurities)
        Me.chk_AllotdSecurities = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_AllotdSecurities)
        Me.txt_9a_Others = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_9a_Others)
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label36)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label35)
        Me.chk_MaintainedRecord = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_MaintainedRecord)
        Me.chk_MadeOfferToPrsn = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_MadeOfferToPrsn)
        Me.btn_GeneratePDF = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_GeneratePDF)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label15)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label13)
        Me.btn_UplTemp = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_UplTemp)
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.Tabcntrl = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.Tabcntrl)
        Me.Tbcnsldtdbalsht = New System.Windows.Forms.TabPage()
        Me.Tbcnsldtdincmstmnt = New System.Windows.Forms.TabPage()
        Me.Tbcncshflwstmnt = New System.Windows.Forms.TabPage()
        Me.lblText = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblText)
        Me.Btnprevious = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Btnprevious)
        Me.btnNext = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnNext)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label1)
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.gb1)
        Me.Btnadd1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Btnadd1)
        Me.lvw_balsht = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_balsht)
        Me.ch_head = New System.Windows.Forms.ColumnHeader()
        Me.ch_assets = New System.Windows.Forms.ColumnHeader()
        Me.ch_ref = New System.Windows.Forms.ColumnHeader()
        Me.ch_crnt = New System.Windows.Forms.ColumnHeader()
        Me.ch_prviys = New System.Windows.Forms.ColumnHeader()
        Me.ch_ref1 = New System.Windows.Forms.ColumnHeader()
        Me.ch_lblty = New System.Windows.Forms.ColumnHeader()
        Me.ch_crnt1 = New System.Windows.Forms.ColumnHeader()
        Me.ch_prvys1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.btn_delt1 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_delt1)
        Me.lvw_crntass = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_crntass)
        Me.ch_nocrntass = New System.Windows.Forms.ColumnHeader()
        Me.ch_nocrntasscrnt = New System.Windows.Forms.ColumnHeader()
        Me.ch_nocrntaspryr = New System.Windows.Forms.ColumnHeader()
        Me.ch_crntass = New System.Windows.Forms.ColumnHeader()
        Me.ch_crntasscrnt = New System.Windows.Forms.ColumnHeader()
        Me.ch_crntassprys = New System.Windows.Forms.ColumnHeader()
        Me.ch_ttlcrntass = New System.Windows.Forms.ColumnHeader()
        Me.ch_ttlcrntasscrnt = New System.Windows.Forms.ColumnHeader()
        Me.ch_ttlcrntassprys = New System.Windows.Forms.ColumnHeader()
        Me.ch_ttlass = New System.Windows.Forms.ColumnHeader()
        Me.ch_ttlasscrnt = New System.Windows.Forms.ColumnHeader()
        Me.ch_ttlassprys = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.lbl_crntass = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_crntass)
        Me.lbl_ttlcrntass = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ttlcrntass)
        Me.lbl_ncrntass = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ncrntass)
        Me.lbl_ttlass = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ttlass)
        Me.Tbcnsldtdbsnss = New System.Windows.Forms.TabPage()
        Me.gb = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.gb)
        Me.txt_bsbx = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_bsbx)
        Me.txt_crnt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_crnt)
        Me.lbl_details = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_details)
        Me.lbl_balinsht = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_balinsht)
        Me.lbl_titl = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_titl)
        Me.lbl_Coname = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Coname)
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker3)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox1)
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox2)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label3)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label4)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label5)
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox10)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label7)
        Me.Datetime2 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.Datetime2)
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label9)
        Me.lbladdres = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbladdres)
        Me.lblentity = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lblentity)
        Me.lbancl_ends = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbancl_ends)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox1)
        Me.ch_nte = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ch_nte)
        Me.ch_ibylty = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ch_ibylty)
        Me.ch_acmrd = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ch_acmrd)
        Me.chk_lblty = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_lblty)
        Me.chk_cpitl = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_cpitl)
        Me.chk_slmon = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_slmon)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox1)
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox2)
        Me.lnbal = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lnbal)
        Me.txt_lblty = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_lblty)
        Me.lbl_lby = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_lby)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label2)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox2)
        Me.txt_ratio = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_ratio)
        Me.chk_levrptio = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_levrptio)
        Me.ch_invstmntin = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.ch_invstmntin)
        Me.chk_bswpe = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_bswpe)
        Me.chk_slsqspe = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_slsqspe)
        Me.chk_va = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_va)
        Me.chk_prpty = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_prpty)
        Me.lbl_resavles = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_resavles)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label10)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label11)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label17)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label20)
        Me.GradientPanel2 = New UIComponents.GradientPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_save)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Close)
        Me.btn_AddSecAllottedForNonCash = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_AddSecAllottedForNonCash)
        Me.lvw_SecAllottedForNonCash = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_SecAllottedForNonCash)
        Me.ColumnHeader_ = New System.Windows.Forms.ColumnHeader()
        Me.PS1 = New System.Windows.Forms.ColumnHeader()
        Me.ESWODR1 = New System.Windows.Forms.ColumnHeader()
        Me.ESWDR1 = New System.Windows.Forms.ColumnHeader()
        Me.Debt1 = New System.Windows.Forms.ColumnHeader()
        Me.PS2 = New System.Windows.Forms.ColumnHeader()
        Me.ESWODR2 = New System.Windows.Forms.ColumnHeader()
        Me.ESWDR2 = New System.Windows.Forms.ColumnHeader()
        Me.Debt2 = New System.Windows.Forms.ColumnHeader()
        Me.btn_AddSecAllottedForCash = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_AddSecAllottedForCash)
        Me.lvw_SecAllottedForCash = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_SecAllottedForCash)
        Me.DateOfAllotment = New System.Windows.Forms.ColumnHeader()
        Me.DateOfPassinShrhldrReso = New System.Windows.Forms.ColumnHeader()
        Me.SRN_FormMGT_14 = New System.Windows.Forms.ColumnHeader()
        Me.PrefShr_Cash = New System.Windows.Forms.ColumnHeader()
        Me.EqShrWithoutDiffRights_Cash = New System.Windows.Forms.ColumnHeader()
        Me.EqShrWithDiffRights_Cash = New System.Windows.Forms.ColumnHeader()
        Me.Debentures_Cash = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS1 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR1 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR1 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt1 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS2 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR2 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR2 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt2 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS3 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR3 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR3 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt3 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS4 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR4 = New System.Windows.Forms.ColumnHeader()
        Me.lbl_SecuritiesAllotted = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SecuritiesAllotted)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label24)
        Me.lbl_SecuritiesAllotedCash = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SecuritiesAllotedCash)
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.txt_OtherThanCash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_OtherThanCash)
        Me.txt_Cash = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Cash)
        Me.lbl_OtherThanCash = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_OtherThanCash)
        Me.lbl_Cash = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Cash)
        Me.lbl_ConsiderationReceived = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ConsiderationReceived)
        Me.dtp_DateOfAllotment = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfAllotment)
        Me.txt_BriefParticulars = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_BriefParticulars)
        Me.txt_NoOfSecuritiesAlloted = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_NoOfSecuritiesAlloted)
        Me.lbl_BriefParticulars = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_BriefParticulars)
        Me.lbl_NoOfSecuritiesAlloted = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NoOfSecuritiesAlloted)
        Me.lbl_DateOfAllotment = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateOfAllotment)
        Me.txt_SRN = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_SRN)
        Me.lbl_SRN = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SRN)
        Me.dtp_DatePassingSpecialReso = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DatePassingSpecialReso)
        Me.dtp_DatePassingBoardReso = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DatePassingBoardReso)
        Me.lbl_DatePassingSpecialReso = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DatePassingSpecialReso)
        Me.lbl_DatePassingBoardReso = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DatePassingBoardReso)
        Me.lbl_ParticularsOfAllotment = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ParticularsOfAllotment)
        Me.grpBox_TypeOfIssue = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_TypeOfIssue)
        Me.chk_ConversionOfLoan = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_ConversionOfLoan)
        Me.chk_ConversionType = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_ConversionType)
        Me.chk_ReIssue = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_ReIssue)
        Me.chk_SharesIssued = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_SharesIssued)
        Me.chk_PreferentialIssue = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_PreferentialIssue)
        Me.chk_BonusIssue = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_BonusIssue)
        Me.chk_RightIssue = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_RightIssue)
        Me.chk_PublicIssue = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_PublicIssue)
        Me.lbl_TypeOfIssue = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_TypeOfIssue)
        Me.txt_ClassOfSecurities = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_ClassOfSecurities)
        Me.lbl_ClassOfSecurities = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ClassOfSecurities)
        Me.grpBox_KindOfSecurity = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_KindOfSecurity)
        Me.txt_1_Others = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.txt_1_Others)
        Me.chk_1_Others = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_1_Others)
        Me.chk_Bonds = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Bonds)
        Me.chk_Debentures = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Debentures)
        Me.chk_EquityShares_Rights = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_EquityShares_Rights)
        Me.chk_EquityShares = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_EquityShares)
        Me.chk_PreferenceShares = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_PreferenceShares)
        Me.lbl_KindOfSecurty = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_KindOfSecurty)
        Me.lbl_SRN_SpclReso = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SRN_SpclReso)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label23)
        Me.lbl_DateOfPassingSpclReso = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DateOfPassingSpclReso)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label21)
        Me.txt_SRN_SpclReso = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SRN_SpclReso)
        Me.txt_BS_AmtTreatdAsPaidUp = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_BS_AmtTreatdAsPaidUp)
        Me.dtp_DateOfPassingSpclReso = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_DateOfPassingSpclReso)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label19)
        Me.txt_NomAmtPerBonusShr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NomAmtPerBonusShr)
        Me.txt_NumOfBonusShrs = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_NumOfBonusShrs)
        Me.dtp_BS_DateOfAllotment = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_BS_DateOfAllotment)
        Me.lbl_BS_AmtTreatdAsPaidUp = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_BS_AmtTreatdAsPaidUp)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label18)
        Me.lbl_NomAmtPerBonusShr = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NomAmtPerBonusShr)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label16)
        Me.lbl_NumOfBonusShrs = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_NumOfBonusShrs)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label14)
        Me.lbl_BS_DateOfAllotment = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_BS_DateOfAllotment)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label12)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox3)
        Me.txt_10_viii_AuthCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_viii_AuthCapital)
        Me.lbl_10_viii_AmtOfUnclassifiedShares = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_10_viii_AmtOfUnclassifiedShares)
        Me.txt_10_Total_PaidCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_Total_PaidCapital)
        Me.txt_10_Total_SubsCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_Total_SubsCapital)
        Me.txt_10_Total_IssuedCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_Total_IssuedCapital)
        Me.txt_10_Total_AuthCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_Total_AuthCapital)
        Me.txt_10_vii_AuthCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_vii_AuthCapital)
        Me.txt_10_vi_PaidCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_vi_PaidCapital)
        Me.txt_10_vi_SubsCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_vi_SubsCapital)
        Me.txt_10_vi_IssuedCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_vi_IssuedCapital)
        Me.txt_10_vi_AuthCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_vi_AuthCapital)
        Me.lbl_10_Total = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_10_Total)
        Me.lbl_10_vii_UnclassifiedShares = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_10_vii_UnclassifiedShares)
        Me.lbl_10vi_TotalAmtPrefShares = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_10vi_TotalAmtPrefShares)
        Me.txt_10_v_PaidCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_v_PaidCapital)
        Me.txt_10_v_SubsCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_v_SubsCapital)
        Me.txt_10_v_IssuedCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_v_IssuedCapital)
        Me.txt_10_v_AuthCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_v_AuthCapital)
        Me.txt_10_iv_PaidCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_iv_PaidCapital)
        Me.txt_10_iv_SubsCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_iv_SubsCapital)
        Me.txt_10_iv_IssuedCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_iv_IssuedCapital)
        Me.txt_10_iv_AuthCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_iv_AuthCapital)
        Me.txt_10_iii_PaidCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_iii_PaidCapital)
        Me.txt_10_iii_SubsCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_iii_SubsCapital)
        Me.txt_10_iii_IssuedCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_iii_IssuedCapital)
        Me.txt_10_iii_AuthCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_iii_AuthCapital)
        Me.lbl_10v_NominalVal = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_10v_NominalVal)
        Me.lbl_10_iv_NoOfPrefShares = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_10_iv_NoOfPrefShares)
        Me.lbl_10iii_TotalAmtEqShares = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_10iii_TotalAmtEqShares)
        Me.txt_10_ii_PaidCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_ii_PaidCapital)
        Me.txt_10_ii_SubsCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_ii_SubsCapital)
        Me.txt_10_ii_AuthCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_ii_AuthCapital)
        Me.lbl_10ii_NominalAmt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_10ii_NominalAmt)
        Me.txt_10_i_PaidCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_i_PaidCapital)
        Me.txt_10_i_SubsCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_i_SubsCapital)
        Me.txt_10_i_IssuedCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_i_IssuedCapital)
        Me.txt_10_i_AuthCapital = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_10_i_AuthCapital)
        Me.lbl_10i_NoOfEqShares = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_10i_NoOfEqShares)
        Me.lbl_PaidCapital = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_PaidCapital)
        Me.lbl_SubsCapital = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_SubsCapital)
        Me.lbl_10_IssuedCapital = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_10_IssuedCapital)
        Me.lbl_10_AuthCapital = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_10_AuthCapital)
        Me.lbl_10_Particulars = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_10_Particulars)
        Me.lbl_10_CapitalStruct = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_10_CapitalStruct)
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label48)
        Me.grpBox_9a_Category = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_9a_Category)
        Me.chk_9a_Dir = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_9a_Dir)
        Me.chk_9a_Others = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_9a_Others)
        Me.chk_9a_QIB = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_9a_QIB)
        Me.chk_9a_Emp = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_9a_Emp)
        Me.chk_9a_ExistingShareholders = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.chk_9a_ExistingShareholders)
        Me.lbl_9_PrvtPlacement = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_9_PrvtPlacement)
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label46)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.GroupBox5)
        Me.cmb_DigiSignBy = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_DigiSignBy)
        Me.lbl_DigiSignBy = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DigiSignBy)
        Me.lbl_CertifiedBy = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_CertifiedBy)
        Me.cmb_CertifiedBy = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_CertifiedBy)
        Me.dtp_Dated = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Dated)
        Me.lbl_Dated = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Dated)
        Me.txt_ResoNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ResoNo)
        Me.lbl_ResoNo = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ResoNo)
        Me.lbl_Verification = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Verification)
        Me.txt_11_iii_TotalAmt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_11_iii_TotalAmt)
        Me.txt_11_iii_NominalVal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_11_iii_NominalVal)
        Me.txt_11_iii_TotalSecurities = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_11_iii_TotalSecurities)
        Me.txt_11_ii_TotalAmt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_11_ii_TotalAmt)
        Me.txt_11_ii_NominalVal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_11_ii_NominalVal)
        Me.txt_11_ii_TotalSecurities = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_11_ii_TotalSecurities)
        Me.lbl_11iii_Others = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_11iii_Others)
        Me.lbl_11ii_SecuredLoans = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_11ii_SecuredLoans)
        Me.txt_11_i_TotalAmt = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_11_i_TotalAmt)
        Me.txt_11_i_NominalVal = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_11_i_NominalVal)
        Me.txt_11_i_TotalSecurities = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_11_i_TotalSecurities)
        Me.lbl_11i_Debentures = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_11i_Debentures)
        Me.lbl_11_TotalAmt = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_11_TotalAmt)
        Me.lbl_11_NominalVal = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_11_NominalVal)
        Me.lbl_11_TotalSecurities = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_11_TotalSecurities)
        Me.lbl_DebtStruct = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_DebtStruct)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label8)
        Me.lbl_Designation = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_Designation)
        Me.cmb_Designation = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Designation)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.Label26)
        Me.grpBox_ListOfAllotteesAttached = New System.Windows.Forms.GroupBox()
        Me.Controls.Add(Me.grpBox_ListOfAllotteesAttached)
        Me.rdb_ListOfAllotteesAttached_Yes = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ListOfAllotteesAttached_Yes)
        Me.rdb_ListOfAllotteesAttached_No = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdb_ListOfAllotteesAttached_No)
        Me.lbl_ListOfAllotteesAttached = New System.Windows.Forms.Label()
        Me.Controls.Add(Me.lbl_ListOfAllotteesAttached)
        Me.PS3 = New System.Windows.Forms.ColumnHeader()
        Me.ESWODR3 = New System.Windows.Forms.ColumnHeader()
        Me.ESWDR3 = New System.Windows.Forms.ColumnHeader()
        Me.Debt3 = New System.Windows.Forms.ColumnHeader()
        Me.PS4 = New System.Windows.Forms.ColumnHeader()
        Me.ESWODR4 = New System.Windows.Forms.ColumnHeader()
        Me.ESWDR4 = New System.Windows.Forms.ColumnHeader()
        Me.Debt4 = New System.Windows.Forms.ColumnHeader()
        Me.PS5 = New System.Windows.Forms.ColumnHeader()
        Me.ESWODR5 = New System.Windows.Forms.ColumnHeader()
        Me.ESWDR5 = New System.Windows.Forms.ColumnHeader()
        Me.Debt5 = New System.Windows.Forms.ColumnHeader()
        Me.PS6 = New System.Windows.Forms.ColumnHeader()
        Me.ESWODR6 = New System.Windows.Forms.ColumnHeader()
        Me.ESWDR6 = New System.Windows.Forms.ColumnHeader()
        Me.Debt6 = New System.Windows.Forms.ColumnHeader()
        Me.PS7 = New System.Windows.Forms.ColumnHeader()
        Me.ESWODR7 = New System.Windows.Forms.ColumnHeader()
        Me.ESWDR7 = New System.Windows.Forms.ColumnHeader()
        Me.Debt7 = New System.Windows.Forms.ColumnHeader()
        Me.PS8 = New System.Windows.Forms.ColumnHeader()
        Me.ESWODR8 = New System.Windows.Forms.ColumnHeader()
        Me.ESWDR8 = New System.Windows.Forms.ColumnHeader()
        Me.Debt8 = New System.Windows.Forms.ColumnHeader()
        Me.Prop_Desc = New System.Windows.Forms.ColumnHeader()
        Me.Prop_Value = New System.Windows.Forms.ColumnHeader()
        Me.Goodwill_Desc = New System.Windows.Forms.ColumnHeader()
        Me.Goodwill_Value = New System.Windows.Forms.ColumnHeader()
        Me.Services_Desc = New System.Windows.Forms.ColumnHeader()
        Me.Services_Value = New System.Windows.Forms.ColumnHeader()
        Me.ConvrtDebt_Desc = New System.Windows.Forms.ColumnHeader()
        Me.ConvrtDebt_Value = New System.Windows.Forms.ColumnHeader()
        Me.ConvrtLoans_Desc = New System.Windows.Forms.ColumnHeader()
        Me.ConvrtLoans_Value = New System.Windows.Forms.ColumnHeader()
        Me.OtherItems_Desc = New System.Windows.Forms.ColumnHeader()
        Me.OtherItems_Value = New System.Windows.Forms.ColumnHeader()
        Me.Agreement = New System.Windows.Forms.ColumnHeader()
        Me.ValRpt = New System.Windows.Forms.ColumnHeader()
        Me.ID_NonCash = New System.Windows.Forms.ColumnHeader()
        Me.PrefShr = New System.Windows.Forms.ColumnHeader()
        Me.EqShrWithoutDiffRights = New System.Windows.Forms.ColumnHeader()
        Me.EqShrWithDiffRights = New System.Windows.Forms.ColumnHeader()
        Me.Debentures = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR4 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt4 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS5 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR5 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR5 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt5 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS6 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR6 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR6 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt6 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS7 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR7 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR7 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt7 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS8 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR8 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR8 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt8 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS9 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR9 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR9 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt9 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS10 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR10 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR10 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_Debt10 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_PS11 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWODR11 = New System.Windows.Forms.ColumnHeader()
        Me.Cash_ESWDR11 = New System.Windows.Forms.ColumnHeader()
        Me.ButtonUpperCase = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ButtonUpperCase)
        Me.TextBox1258 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox1258)
        Me.ButtonKeyCheck = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.ButtonKeyCheck)
        Me.PanelKeyCheck = New System.Windows.Forms.Panel()
        Me.Controls.Add(Me.PanelKeyCheck)
        Me.TextBox_Amount_5_6 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Amount_5_6)
        Me.TextBox_Rate_5_6 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Rate_5_6)
        Me.TextBox_Amount_10_11 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Amount_10_11)
        Me.TextBox_Rate_10_11 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Rate_10_11)
        Me.TextBoxOutcryMinutes_10_11 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxOutcryMinutes_10_11)
        Me.TextBox_DiaryActualMinutes = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_DiaryActualMinutes)
        Me.TextBoxDiaryMinutes_5_6 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxDiaryMinutes_5_6)
        Me.TextBox_Amount_15_16 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Amount_15_16)
        Me.TextBox_Rate_15_16 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Rate_15_16)
        Me.TextBox_Rate_20_21 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Rate_20_21)
        Me.TextBox_Amount_20_21 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Amount_20_21)
        Me.TextBoxActualMinutes_15_16 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxActualMinutes_15_16)
        Me.TextBoxInterpreterMinutes_20_21 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxInterpreterMinutes_20_21)
        Me.TextBox_Rate_35_36 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Rate_35_36)
        Me.TextBox_Amount_35_36 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Amount_35_36)
        Me.TextBox_Rate_40_41 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Rate_40_41)
        Me.TextBox_Amount_40_41 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Amount_40_41)
        Me.TextBox_MinutesFor_40_41 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_MinutesFor_40_41)
        Me.TextBoxMinutesFor_35_36 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxMinutesFor_35_36)
        Me.TextBox_Rate_45_46 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Rate_45_46)
        Me.TextBox_Amount_45_46 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Amount_45_46)
        Me.TextBox_Amount_50_51 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Amount_50_51)
        Me.TextBox_Rate_50_51 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_Rate_50_51)
        Me.TextBoxMinutesFor_50_51 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxMinutesFor_50_51)
        Me.TextBoxMileageminutes_45_46 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxMileageminutes_45_46)
        Me.CheckBox_Other_Paid_Time_Off = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox_Other_Paid_Time_Off)
        Me.CommandButton4861 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.CommandButton4861)
        Me.CheckBox1171 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox1171)
        Me.CheckBox1174 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox1174)
        Me.CheckBox1177 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox1177)
        Me.CheckBox1180 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox1180)
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.Button43)
        Me.btn_Other = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Other)
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnClose)
        Me.btn_AddCash = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_AddCash)
        Me.lst_Securities_to_whom_shares_allotted_for_cash = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lst_Securities_to_whom_shares_allotted_for_cash)
        Me.btn_AddOtherThanCash = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_AddOtherThanCash)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.ListView1)
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btnSave)
        Me.txtGroupB1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtGroupB1)
        Me.txtGroupA1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtGroupA1)
        Me.txtGroupE1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtGroupE1)
        Me.txtGroupD1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtGroupD1)
        Me.txt_Form2_Cash_Debentures3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_Debentures3)
        Me.txt_Form2_Cash_EqShrWithDiffRights2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_EqShrWithDiffRights2)
        Me.txt_Form2_EqShrWithDiffRights2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_EqShrWithDiffRights2)
        Me.txtMnnWholeTimedir_Smlr = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtMnnWholeTimedir_Smlr)
        Me.txt_Form2_Debentures1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Debentures1)
        Me.txt_Form2_Cash_Debentures1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_Debentures1)
        Me.txt_Form2_Debentures3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Debentures3)
        Me.btn_Form2_Edit = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn_Form2_Edit)
        Me.grid_Form2_Cash = New WebControl.WebCombo()
        Me.Controls.Add(Me.grid_Form2_Cash)
        Me.txtWhole_Time_Director = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtWhole_Time_Director)
        Me.__n1d862ab0c2c6246bdfa5a7e5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n1d862ab0c2c6246bdfa5a7e5)
        Me.__nd10c8375d0a88efd1bb0fa1a = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__nd10c8375d0a88efd1bb0fa1a)
        Me.__n7ca19a2994e0f667ba5e504e = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n7ca19a2994e0f667ba5e504e)
        Me.__n39d286a801db89a2f9790778 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.__n39d286a801db89a2f9790778)
        Me.txtFilter1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFilter1)
        Me.txtFilter2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtFilter2)
        Me.txtCompanyID = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtCompanyID)
        Me.txtTaxYearS = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtTaxYearS)
        Me.txt_Pa_Co_Sa_Spec_28 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Pa_Co_Sa_Spec_28)
        Me.txt_Amt_Pa_Pa_Non_Equi_Cur_29 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Amt_Pa_Pa_Non_Equi_Cur_29)
        Me.txt_Pa_Offer_Pr_App_Spe_Cur_30 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Pa_Offer_Pr_App_Spe_Cur_30)
        Me.txt_Pa_Pre_Pr_App_31 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Pa_Pre_Pr_App_31)
        Me.txt_Pa_Offer_Pr_Offer_32 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Pa_Offer_Pr_Offer_32)
        Me.txt_Pa_Pre_Pr_Offer_33 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Pa_Pre_Pr_Offer_33)
        Me.TABCON = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TABCON)
        Me.TABCON.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.TabPage1, Me.TabPage2, Me.TabPage3, Me.TabPage5})
        Me.txt_Pr_Offer_Pai_Sh_Can_Offer = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Pr_Offer_Pai_Sh_Can_Offer)
        Me.txt_Pr_Offer_Pai_Sh_Can_Offer_Ind = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Pr_Offer_Pai_Sh_Can_Offer_Ind)
        Me.txt_Pr_Offer_Pai_Sh_Can_Offer_Ot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Pr_Offer_Pai_Sh_Can_Offer_Ot)
        Me.txt_Pr_Offer_Pr_Is = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Pr_Offer_Pr_Is)
        Me.txt_Pr_Offer_Pr_Is_Pu_Iss = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Pr_Offer_Pr_Is_Pu_Iss)
        Me.txt_Pr_Offer_Pr_Is_Rights_Iss = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Pr_Offer_Pr_Is_Rights_Iss)
        Me.txt_W_Pr_Offer_Pr_Is = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_W_Pr_Offer_Pr_Is)
        Me.txt_W_Pr_Offer_Pr_Is_Pu_Iss = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_W_Pr_Offer_Pr_Is_Pu_Iss)
        Me.txt_W_Pr_Offer_Pr_Is_Rights_Iss = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_W_Pr_Offer_Pr_Is_Rights_Iss)
        Me.txt_W_QIP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_W_QIP)
        Me.txt_W_QIP_Equity_Share = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_W_QIP_Equity_Share)
        Me.txt_W_QIP_CCPS = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_W_QIP_CCPS)
        Me.txt_C_QIP = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_C_QIP)
        Me.txt_C_QIP_SEBI = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_C_QIP_SEBI)
        Me.txt_C_QIP_ESCCPPS = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_C_QIP_ESCCPPS)
        Me.txt_C_Pr_Offer_Pr_Is = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_C_Pr_Offer_Pr_Is)
        Me.txt_C_Pr_Offer_Pr_Is_Pu_Iss = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_C_Pr_Offer_Pr_Is_Pu_Iss)
        Me.txt_C_Pr_Offer_Pr_Is_Rights_Iss = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_C_Pr_Offer_Pr_Is_Rights_Iss)
        Me.txt_W_Pr_Offer_Pai_Sh_Can_Offer = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_W_Pr_Offer_Pai_Sh_Can_Offer)
        Me.txt_W_Pr_Offer_Pai_Sh_Can_Offer_Ind = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_W_Pr_Offer_Pai_Sh_Can_Offer_Ind)
        Me.txt_W_Pr_Offer_Pai_Sh_Can_Offer_Ot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_W_Pr_Offer_Pai_Sh_Can_Offer_Ot)
        Me.txt_C_Pr_Offer_Pai_Sh_Can_Offer = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_C_Pr_Offer_Pai_Sh_Can_Offer)
        Me.txt_C_Pr_Offer_Pai_Sh_Can_Offer_Ind = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_C_Pr_Offer_Pai_Sh_Can_Offer_Ind)
        Me.txt_C_Pr_Offer_Pai_Sh_Can_Offer_Ot = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_C_Pr_Offer_Pai_Sh_Can_Offer_Ot)
        Me.txt_Pa_Co_Sa_27 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Pa_Co_Sa_27)
        Me.cmb_Data66 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Data66)
        Me.cmb_Desig_Pe_Aut_Sp_Mee = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Desig_Pe_Aut_Sp_Mee)
        Me.cmb_Cat_sub = New WebControl.WebCombo()
        Me.Controls.Add(Me.cmb_Cat_sub)
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DTP1)
        Me.DTP3 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DTP3)
        Me.DTP5 = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.DTP5)
        Me.txt_ValueB1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ValueB1)
        Me.TabCtrl = New System.Windows.Forms.TabControl()
        Me.Controls.Add(Me.TabCtrl)
        Me.TabCtrl.TabPages.AddRange(New System.Windows.Forms.TabPage() {New TabPage(), New TabPage(), New TabPage(), New TabPage(), New TabPage(), New TabPage(), New TabPage(), New TabPage(), New TabPage()})
        Me.txt_DetailB1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DetailB1)
        Me.txt_SubValueB1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubValueB1)
        Me.txt_Code1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Code1)
        Me.txt_CodeDetail1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_CodeDetail1)
        Me.txt_Required1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Required1)
        Me.txt_ValueA2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ValueA2)
        Me.txt_DetailA2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DetailA2)
        Me.txt_SubValueA2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubValueA2)
        Me.chk_MFSONLN = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_MFSONLN)
        Me.txt_ValueB2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ValueB2)
        Me.txt_DetailB2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DetailB2)
        Me.txt_SubValueB2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubValueB2)
        Me.txt_Required2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Required2)
        Me.txt_ValueA3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ValueA3)
        Me.text7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.text7)
        Me.txt_DetailA3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DetailA3)
        Me.txt_SubValueA3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubValueA3)
        Me.txt_ValueB3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ValueB3)
        Me.txt_DetailB3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DetailB3)
        Me.txt_SubValueB3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubValueB3)
        Me.txt_Required3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Required3)
        Me.txt_ValueA4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ValueA4)
        Me.txt_DetailA4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DetailA4)
        Me.txt_SubValueA4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubValueA4)
        Me.text3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.text3)
        Me.txt_ValueB4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ValueB4)
        Me.txt_DetailB4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DetailB4)
        Me.txt_SubValueB4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubValueB4)
        Me.txt_TotalValue = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_TotalValue)
        Me.txt_Required4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Required4)
        Me.txt_Required5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Required5)
        Me.txt_Required6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Required6)
        Me.txt_Required7 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Required7)
        Me.txt_Required8 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Required8)
        Me.txt_Required9 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Required9)
        Me.txt_Required10 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Required10)
        Me.txt_mas211 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_mas211)
        Me.txt_ValueA1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_ValueA1)
        Me.txt_SubValueA1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_SubValueA1)
        Me.lvw_Items1 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_Items1)
        Me.lvw_Items2 = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lvw_Items2)
        Me.rdo_Type1 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_Type1)
        Me.rdo_Type2 = New WebControl.WebRadioButton()
        Me.Controls.Add(Me.rdo_Type2)
        Me.txt_DecisionNo = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DecisionNo)
        Me.chk_Confirm = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_Confirm)
        Me.chk_0073 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_0073)
        Me.cbo_Manager = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbo_Manager)
        Me.cbo_IssuingAuthority = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbo_IssuingAuthority)
        Me.cbo_TechnicalOffice = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbo_TechnicalOffice)
        Me.txt_mas011 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_mas011)
        Me.chk_0077 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_0077)
        Me.chk_0094 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_0094)
        Me.chk_0095 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_0095)
        Me.chk_0096 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_0096)
        Me.chk_0091 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_0091)
        Me.chk_0097 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_0097)
        Me.chk_0092 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_0092)
        Me.chk_0093 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.chk_0093)
        Me.txt_DetailA1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_DetailA1)
        Me.TextBoxTotalQualifyingMinutesFaultyEquip = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxTotalQualifyingMinutesFaultyEquip)
        Me.TextBoxTotalQualifyingMinutes_FacilityFee = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxTotalQualifyingMinutes_FacilityFee)
        Me.TextBoxTotalInterpreterMinutes = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxTotalInterpreterMinutes)
        Me.TextBoxMileageminutesTotal_55_56_57 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxMileageminutesTotal_55_56_57)
        Me.CheckBox_Sick = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox_Sick)
        Me.CheckBox_Bereavement = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox_Bereavement)
        Me.CheckBox_Personal = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox_Personal)
        Me.CheckBox_Jury_Duty = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox_Jury_Duty)
        Me.TextBox_FreeRide_Amount = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox_FreeRide_Amount)
        Me.NoShow = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.NoShow)
        Me.CheckBox_School_District = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox_School_District)
        Me.No_ID = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.No_ID)
        Me.CheckBox_Other = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox_Other)
        Me.CheckBox_AllStaff = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox_AllStaff)
        Me.CheckBox_Teacher_Aid = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox_Teacher_Aid)
        Me.CheckBox_Driver = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox_Driver)
        Me.TextBoxNoofFacilities_2_2a = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxNoofFacilities_2_2a)
        Me.TextBoxNoofStaffFacLocations = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxNoofStaffFacLocations)
        Me.TextBoxTotalStaffFacLocations = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBoxTotalStaffFacLocations)
        Me.TextBox116 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox116)
        Me.TextBox115 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox115)
        Me.TextBox113 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox113)
        Me.CheckBox1183 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox1183)
        Me.TextBox149 = New System.Windows.Forms.TextBox()
        Me.Controls.Add(Me.TextBox149)
        Me.CheckBox1170 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox1170)
        Me.CheckBox1173 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox1173)
        Me.CheckBox1176 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox1176)
        Me.CheckBox1179 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox1179)
        Me.CheckBox1182 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox1182)
        Me.CheckBox1185 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox1185)
        Me.CheckBox1188 = New System.Windows.Forms.CheckBox()
        Me.Controls.Add(Me.CheckBox1188)
        Me.grid_Form2_NonCash = New WebControl.WebCombo()
        Me.Controls.Add(Me.grid_Form2_NonCash)
        Me.dtp_Form2_Cash_PassingShrHldrResodt = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Form2_Cash_PassingShrHldrResodt)
        Me.dtp_Form2_NonCash_PassingShrHldrResodt = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Form2_NonCash_PassingShrHldrResodt)
        Me.dtp_Form2_Booking_PassingShrHldrResodt = New System.Windows.Forms.DateTimePicker()
        Me.Controls.Add(Me.dtp_Form2_Booking_PassingShrHldrResodt)
        Me.rdBtn_form2DtlsHavingDiffRights = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.rdBtn_form2DtlsHavingDiffRights)
        Me.CB_Form2_PrefShr = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CB_Form2_PrefShr)
        Me.CB_Form2_EqShrWithoutDiffRights = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CB_Form2_EqShrWithoutDiffRights)
        Me.CB_Form2_EqShrWithDiffRights = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CB_Form2_EqShrWithDiffRights)
        Me.CB_Form2_Debentures = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CB_Form2_Debentures)
        Me.CB_Form2_Cash_PrefShr = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CB_Form2_Cash_PrefShr)
        Me.CB_Form2_Cash_EqShrWithoutDiffRights = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CB_Form2_Cash_EqShrWithoutDiffRights)
        Me.CB_Form2_Cash_EqShrWithDiffRights = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CB_Form2_Cash_EqShrWithDiffRights)
        Me.CB_Form2_Cash_Debentures = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CB_Form2_Cash_Debentures)
        Me.CB_Form2_NonCash_PrefShr = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CB_Form2_NonCash_PrefShr)
        Me.CB_Form2_NonCash_EqShrWithoutDiffRights = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CB_Form2_NonCash_EqShrWithoutDiffRights)
        Me.CB_Form2_NonCash_EqShrWithDiffRights = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CB_Form2_NonCash_EqShrWithDiffRights)
        Me.CB_Form2_NonCash_Debentures = New WebControl.WebCheckBox()
        Me.Controls.Add(Me.CB_Form2_NonCash_Debentures)
        Me.cboIssueCapital_Base_Form2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboIssueCapital_Base_Form2)
        Me.cboListing_of_ShrSecr_Form2 = New WebControl.WebCombo()
        Me.Controls.Add(Me.cboListing_of_ShrSecr_Form2)
        Me.cbo_Form2_Cash_ModeOfPayment_Other_cust = New WebControl.WebCombo()
        Me.Controls.Add(Me.cbo_Form2_Cash_ModeOfPayment_Other_cust)
        Me.txtBID_att = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtBID_att)
        Me.txtDIN_att = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtDIN_att)
        Me.txtNames_att = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtNames_att)
        Me.txtManag_or_Wholtimedir = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txtManag_or_Wholtimedir)
        Me.txt_Form2_Prefshr1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Prefshr1)
        Me.txt_Form2_EqShrWithoutDiffRights1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_EqShrWithoutDiffRights1)
        Me.txt_Form2_EqShrWithDiffRights1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_EqShrWithDiffRights1)
        Me.txt_Form2_Prefshr2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Prefshr2)
        Me.txt_Form2_EqShrWithoutDiffRights2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_EqShrWithoutDiffRights2)
        Me.txt_Form2_Debentures2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Debentures2)
        Me.txt_Form2_Prefshr3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Prefshr3)
        Me.txt_Form2_EqShrWithoutDiffRights3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_EqShrWithoutDiffRights3)
        Me.txt_Form2_EqShrWithDiffRights3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_EqShrWithDiffRights3)
        Me.txt_Form2_Cash_Prefshr1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_Prefshr1)
        Me.txt_Form2_Cash_EqShrWithoutDiffRights1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_EqShrWithoutDiffRights1)
        Me.txt_Form2_Cash_EqShrWithDiffRights1 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_EqShrWithDiffRights1)
        Me.txt_Form2_Cash_Prefshr2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_Prefshr2)
        Me.txt_Form2_Cash_EqShrWithoutDiffRights2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_EqShrWithoutDiffRights2)
        Me.txt_Form2_Cash_Debentures2 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_Debentures2)
        Me.txt_Form2_Cash_Prefshr3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_Prefshr3)
        Me.txt_Form2_Cash_EqShrWithoutDiffRights3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_EqShrWithoutDiffRights3)
        Me.txt_Form2_Cash_EqShrWithDiffRights3 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_EqShrWithDiffRights3)
        Me.txt_Form2_Cash_Prefshr4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_Prefshr4)
        Me.txt_Form2_Cash_EqShrWithoutDiffRights4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_EqShrWithoutDiffRights4)
        Me.txt_Form2_Cash_EqShrWithDiffRights4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_EqShrWithDiffRights4)
        Me.txt_Form2_Cash_Debentures4 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_Debentures4)
        Me.txt_Form2_Cash_Prefshr5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_Prefshr5)
        Me.txt_Form2_Cash_EqShrWithoutDiffRights5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_EqShrWithoutDiffRights5)
        Me.txt_Form2_Cash_EqShrWithDiffRights5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_EqShrWithDiffRights5)
        Me.txt_Form2_Cash_Debentures5 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_Debentures5)
        Me.txt_Form2_Cash_Prefshr6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_Prefshr6)
        Me.txt_Form2_Cash_EqShrWithoutDiffRights6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_EqShrWithoutDiffRights6)
        Me.txt_Form2_Cash_EqShrWithDiffRights6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_EqShrWithDiffRights6)
        Me.txt_Form2_Cash_Debentures6 = New WebControl.WebTextBox()
        Me.Controls.Add(Me.txt_Form2_Cash_Debentures6)
        Me.lsvNonCash = New System.Windows.Forms.ListView()
        Me.Controls.Add(Me.lsvNonCash)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents txt_Pa_Co_Sa_Spec_28 As WebControl.WebTextBox
    Friend WithEvents txt_Amt_Pa_Pa_Non_Equi_Cur_29 As WebControl.WebTextBox
    Friend WithEvents txt_Pa_Offer_Pr_App_Spe_Cur_30 As WebControl.WebTextBox
    Friend WithEvents txt_Pa_Pre_Pr_App_31 As WebControl.WebTextBox
    Friend WithEvents txt_Pa_Offer_Pr_Offer_32 As WebControl.WebTextBox
    Friend WithEvents txt_Pa_Pre_Pr_Offer_33 As WebControl.WebTextBox
    Friend WithEvents TABCON As System.Windows.Forms.TabControl
    Friend WithEvents txt_Pr_Offer_Pai_Sh_Can_Offer As WebControl.WebTextBox
    Friend WithEvents txt_Pr_Offer_Pai_Sh_Can_Offer_Ind As WebControl.WebTextBox
    Friend WithEvents txt_Pr_Offer_Pai_Sh_Can_Offer_Ot As WebControl.WebTextBox
    Friend WithEvents txt_Pr_Offer_Pr_Is As WebControl.WebTextBox
    Friend WithEvents txt_Pr_Offer_Pr_Is_Pu_Iss As WebControl.WebTextBox
    Friend WithEvents txt_Pr_Offer_Pr_Is_Rights_Iss As WebControl.WebTextBox
    Friend WithEvents txt_W_Pr_Offer_Pr_Is As WebControl.WebTextBox
    Friend WithEvents txt_W_Pr_Offer_Pr_Is_Pu_Iss As WebControl.WebTextBox
    Friend WithEvents txt_W_Pr_Offer_Pr_Is_Rights_Iss As WebControl.WebTextBox
    Friend WithEvents txt_W_QIP As WebControl.WebTextBox
    Friend WithEvents txt_W_QIP_Equity_Share As WebControl.WebTextBox
    Friend WithEvents txt_W_QIP_CCPS As WebControl.WebTextBox
    Friend WithEvents txt_C_QIP As WebControl.WebTextBox
    Friend WithEvents txt_C_QIP_SEBI As WebControl.WebTextBox
    Friend WithEvents txt_C_QIP_ESCCPPS As WebControl.WebTextBox
    Friend WithEvents txt_C_Pr_Offer_Pr_Is As WebControl.WebTextBox
    Friend WithEvents txt_C_Pr_Offer_Pr_Is_Pu_Iss As WebControl.WebTextBox
    Friend WithEvents txt_C_Pr_Offer_Pr_Is_Rights_Iss As WebControl.WebTextBox
    Friend WithEvents txt_W_Pr_Offer_Pai_Sh_Can_Offer As WebControl.WebTextBox
    Friend WithEvents txt_W_Pr_Offer_Pai_Sh_Can_Offer_Ind As WebControl.WebTextBox
    Friend WithEvents txt_W_Pr_Offer_Pai_Sh_Can_Offer_Ot As WebControl.WebTextBox
    Friend WithEvents txt_C_Pr_Offer_Pai_Sh_Can_Offer As WebControl.WebTextBox
    Friend WithEvents txt_C_Pr_Offer_Pai_Sh_Can_Offer_Ind As WebControl.WebTextBox
    Friend WithEvents txt_C_Pr_Offer_Pai_Sh_Can_Offer_Ot As WebControl.WebTextBox
    Friend WithEvents txt_Pa_Co_Sa_27 As WebControl.WebTextBox
    Friend WithEvents cmb_Data66 As WebControl.WebCombo
    Friend WithEvents cmb_Desig_Pe_Aut_Sp_Mee As WebControl.WebCombo
    Friend WithEvents cmb_Cat_sub As WebControl.WebCombo
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_ValueB1 As WebControl.WebTextBox
    Friend WithEvents TabCtrl As System.Windows.Forms.TabControl
    Friend WithEvents txt_DetailB1 As WebControl.WebTextBox
    Friend WithEvents txt_SubValueB1 As WebControl.WebTextBox
    Friend WithEvents txt_Code1 As WebControl.WebTextBox
    Friend WithEvents txt_CodeDetail1 As WebControl.WebTextBox
    Friend WithEvents txt_Required1 As WebControl.WebTextBox
    Friend WithEvents txt_ValueA2 As WebControl.WebTextBox
    Friend WithEvents txt_DetailA2 As WebControl.WebTextBox
    Friend WithEvents txt_SubValueA2 As WebControl.WebTextBox
    Friend WithEvents chk_MFSONLN As System.Windows.Forms.CheckBox
    Friend WithEvents txt_ValueB2 As WebControl.WebTextBox
    Friend WithEvents txt_DetailB2 As WebControl.WebTextBox
    Friend WithEvents txt_SubValueB2 As WebControl.WebTextBox
    Friend WithEvents txt_Required2 As WebControl.WebTextBox
    Friend WithEvents txt_ValueA3 As WebControl.WebTextBox
    Friend WithEvents text7 As WebControl.WebTextBox
    Friend WithEvents txt_DetailA3 As WebControl.WebTextBox
    Friend WithEvents txt_SubValueA3 As WebControl.WebTextBox
    Friend WithEvents txt_ValueB3 As WebControl.WebTextBox
    Friend WithEvents txt_DetailB3 As WebControl.WebTextBox
    Friend WithEvents txt_SubValueB3 As WebControl.WebTextBox
    Friend WithEvents txt_Required3 As WebControl.WebTextBox
    Friend WithEvents txt_ValueA4 As WebControl.WebTextBox
    Friend WithEvents txt_DetailA4 As WebControl.WebTextBox
    Friend WithEvents txt_SubValueA4 As WebControl.WebTextBox
    Friend WithEvents text3 As WebControl.WebTextBox
    Friend WithEvents txt_ValueB4 As WebControl.WebTextBox
    Friend WithEvents txt_DetailB4 As WebControl.WebTextBox
    Friend WithEvents txt_SubValueB4 As WebControl.WebTextBox
    Friend WithEvents txt_TotalValue As WebControl.WebTextBox
    Friend WithEvents txt_Required4 As WebControl.WebTextBox
    Friend WithEvents txt_Required5 As WebControl.WebTextBox
    Friend WithEvents txt_Required6 As WebControl.WebTextBox
    Friend WithEvents txt_Required7 As WebControl.WebTextBox
    Friend WithEvents txt_Required8 As WebControl.WebTextBox
    Friend WithEvents txt_Required9 As WebControl.WebTextBox
    Friend WithEvents txt_Required10 As WebControl.WebTextBox
    Friend WithEvents txt_mas211 As WebControl.WebTextBox
    Friend WithEvents txt_ValueA1 As WebControl.WebTextBox
    Friend WithEvents txt_SubValueA1 As WebControl.WebTextBox
    Friend WithEvents lvw_Items1 As System.Windows.Forms.ListView
    Friend WithEvents lvw_Items2 As System.Windows.Forms.ListView
    Friend WithEvents rdo_Type1 As WebControl.WebRadioButton
    Friend WithEvents rdo_Type2 As WebControl.WebRadioButton
    Friend WithEvents txt_DecisionNo As WebControl.WebTextBox
    Friend WithEvents chk_Confirm As System.Windows.Forms.CheckBox
    Friend WithEvents chk_0073 As System.Windows.Forms.CheckBox
    Friend WithEvents cbo_Manager As WebControl.WebCombo
    Friend WithEvents cbo_IssuingAuthority As WebControl.WebCombo
    Friend WithEvents cbo_TechnicalOffice As WebControl.WebCombo
    Friend WithEvents txt_mas011 As WebControl.WebTextBox
    Friend WithEvents chk_0077 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_0094 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_0095 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_0096 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_0091 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_0097 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_0092 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_0093 As System.Windows.Forms.CheckBox
    Friend WithEvents txt_DetailA1 As WebControl.WebTextBox
    Friend WithEvents TextBoxTotalQualifyingMinutesFaultyEquip As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalQualifyingMinutes_FacilityFee As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalInterpreterMinutes As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMileageminutesTotal_55_56_57 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_Sick As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Bereavement As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Personal As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Jury_Duty As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_FreeRide_Amount As System.Windows.Forms.TextBox
    Friend WithEvents NoShow As WebControl.WebCheckBox
    Friend WithEvents CheckBox_School_District As System.Windows.Forms.CheckBox
    Friend WithEvents No_ID As WebControl.WebCheckBox
    Friend WithEvents CheckBox_Other As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_AllStaff As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Teacher_Aid As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Driver As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxNoofFacilities_2_2a As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNoofStaffFacLocations As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalStaffFacLocations As System.Windows.Forms.TextBox
    Friend WithEvents TextBox116 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox115 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox113 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1183 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox149 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1170 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1173 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1176 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1179 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1182 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1185 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1188 As System.Windows.Forms.CheckBox
    Friend WithEvents grid_Form2_NonCash As WebControl.WebCombo
    Friend WithEvents dtp_Form2_Cash_PassingShrHldrResodt As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_Form2_NonCash_PassingShrHldrResodt As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_Form2_Booking_PassingShrHldrResodt As System.Windows.Forms.DateTimePicker
    Friend WithEvents rdBtn_form2DtlsHavingDiffRights As WebControl.WebCheckBox
    Friend WithEvents CB_Form2_PrefShr As WebControl.WebCheckBox
    Friend WithEvents CB_Form2_EqShrWithoutDiffRights As WebControl.WebCheckBox
    Friend WithEvents CB_Form2_EqShrWithDiffRights As WebControl.WebCheckBox
    Friend WithEvents CB_Form2_Debentures As WebControl.WebCheckBox
    Friend WithEvents CB_Form2_Cash_PrefShr As WebControl.WebCheckBox
    Friend WithEvents CB_Form2_Cash_EqShrWithoutDiffRights As WebControl.WebCheckBox
    Friend WithEvents CB_Form2_Cash_EqShrWithDiffRights As WebControl.WebCheckBox
    Friend WithEvents CB_Form2_Cash_Debentures As WebControl.WebCheckBox
    Friend WithEvents CB_Form2_NonCash_PrefShr As WebControl.WebCheckBox
    Friend WithEvents CB_Form2_NonCash_EqShrWithoutDiffRights As WebControl.WebCheckBox
    Friend WithEvents CB_Form2_NonCash_EqShrWithDiffRights As WebControl.WebCheckBox
    Friend WithEvents CB_Form2_NonCash_Debentures As WebControl.WebCheckBox
    Friend WithEvents cboIssueCapital_Base_Form2 As WebControl.WebCombo
    Friend WithEvents cboListing_of_ShrSecr_Form2 As WebControl.WebCombo
    Friend WithEvents cbo_Form2_Cash_ModeOfPayment_Other_cust As WebControl.WebCombo
    Friend WithEvents txtBID_att As WebControl.WebTextBox
    Friend WithEvents txtDIN_att As WebControl.WebTextBox
    Friend WithEvents txtNames_att As WebControl.WebTextBox
    Friend WithEvents txtManag_or_Wholtimedir As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Prefshr1 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_EqShrWithoutDiffRights1 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_EqShrWithDiffRights1 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Prefshr2 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_EqShrWithoutDiffRights2 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Debentures2 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Prefshr3 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_EqShrWithoutDiffRights3 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_EqShrWithDiffRights3 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_Prefshr1 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_EqShrWithoutDiffRights1 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_EqShrWithDiffRights1 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_Prefshr2 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_EqShrWithoutDiffRights2 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_Debentures2 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_Prefshr3 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_EqShrWithoutDiffRights3 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_EqShrWithDiffRights3 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_Prefshr4 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_EqShrWithoutDiffRights4 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_EqShrWithDiffRights4 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_Debentures4 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_Prefshr5 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_EqShrWithoutDiffRights5 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_EqShrWithDiffRights5 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_Debentures5 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_Prefshr6 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_EqShrWithoutDiffRights6 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_EqShrWithDiffRights6 As WebControl.WebTextBox
    Friend WithEvents txt_Form2_Cash_Debentures6 As WebControl.WebTextBox
    Friend WithEvents lsvNonCash As System.Windows.Forms.ListView
End Class
