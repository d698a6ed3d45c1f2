Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Form8
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares every control of the charge-registration entry screen as a Friend WithEvents field
    ''' of a Windows Forms class marked DesignerGenerated, followed by a region of private working
    ''' fields that the form's methods share. Because each control field is WithEvents, any method
    ''' of this class that names it in a Handles clause is hooked to whatever instance the field
    ''' holds at that moment, and assigning a different control to the field unhooks the old one.
    ''' Most inputs follow a recurring shape: a caption label named lbl_ plus the question, a
    ''' numbered LabelN, and the input itself (txt_, cmb_, dtp_, chk_ or rdb_), with Yes/No radio
    ''' pairs declared beside a grpBox_ container. The private fields at the end start as Nothing or
    ''' zero and keep their values for the form's whole lifetime. Friend access lets any code in the
    ''' same assembly reach these controls directly, so renaming one breaks those references as well
    ''' as the Handles clauses.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    ''' <summary>
    ''' The TabPageN fields are not declared in numeric order (TabPage6, TabPage7 and TabPage8
    ''' appear well below TabPage1 to TabPage5), and declaration order has no effect on the order
    ''' the tabs appear in TabControl1.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Click handlers bound with Handles follow these fields, so setting either field to Nothing
    ''' detaches its handler while the button itself can stay on screen and do nothing when clicked.
    ''' </summary>
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Controls whose names carry Modi_ repeat the creation-side ones (nature description,
    ''' instrument date, amount in figures and in words, amount equivalent, address parts,
    ''' outside-India question, date of receipt), so a change to one side of a matching pair usually
    ''' needs the same change on the other.
    ''' </summary>
    Friend WithEvents rdb_Modification_Of_Charge As WebControl.WebRadioButton
    Friend WithEvents rdb_Creation_Of_Charge As WebControl.WebRadioButton
    Friend WithEvents lbl_Registration_Of As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChgHol_Authorised As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChargeModified As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl_After300Days As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' txt_Reason_For_Delay is declared among the late-filing questions (after 30 days, between 30
    ''' and 300 days, after 300 days), but nothing in these declarations ties it to those answers,
    ''' so any rule that enables it or makes it required has to come from the handlers.
    ''' </summary>
    Friend WithEvents txt_Reason_For_Delay As WebControl.WebTextBox
    Friend WithEvents lbl_Reason_For_Delay As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl_btw_30and300_Days As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_Form_Filed_after30Days As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rdb_ChargeHolder As WebControl.WebRadioButton
    Friend WithEvents rdb_Company As WebControl.WebRadioButton
    Friend WithEvents lbl_Applicant As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each grpBox_ GroupBox is declared next to the Yes and No radio buttons named for the same
    ''' question; reading an answer means finding which of the two is checked, and code doing so
    ''' should allow for the state where neither has been chosen yet.
    ''' </summary>
    Friend WithEvents grpBox_ChgHol_Authorised As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ChgHolAuth_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ChgHolAuth_No As WebControl.WebRadioButton
    Friend WithEvents grpBox_ChargeModified As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ChargeModified_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ChargeModified_No As WebControl.WebRadioButton
    Friend WithEvents grpBox_After300Days As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_After300Days_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_After300Days_No As WebControl.WebRadioButton
    Friend WithEvents grpBox_Form_Filed_after30Days As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_FormFiled_after30Days_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_FormFiled_after30Days_No As WebControl.WebRadioButton
    Friend WithEvents grpBox_Applicant As System.Windows.Forms.GroupBox
    Friend WithEvents grpBox_Registration_Of As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Add_City As System.Windows.Forms.Label
    Friend WithEvents lbl_Add_LineII As System.Windows.Forms.Label
    Friend WithEvents lbl_Add_LineI As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents lbl_CIN As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents lbl_Category As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    ''' <summary>
    ''' The number of charge holders is entered in a text box rather than a numeric control, so it
    ''' reaches the code as text and an empty or non-numeric entry has to be handled wherever it is
    ''' parsed.
    ''' </summary>
    Friend WithEvents txt_Num_Of_ChgHol As WebControl.WebTextBox
    Friend WithEvents lbl_Num_Of_ChgHol As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents grpBox_Joint_Charge As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_JointCharge_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_JointCharge_No As WebControl.WebRadioButton
    Friend WithEvents lbl_Joint_Charge As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents grpBox_Consortium_Fin As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ConsortiumFin_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ConsortiumFin_No As WebControl.WebRadioButton
    Friend WithEvents lbl_Consortium_Fin As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' The address is split into separate inputs for two lines, city, state, country, pin code and
    ''' email; state and country are combos whose choices come from whatever items are loaded into
    ''' them, while the remaining parts are free text.
    ''' </summary>
    Friend WithEvents txt_Add_City As WebControl.WebTextBox
    Friend WithEvents txt_Add_LineII As WebControl.WebTextBox
    Friend WithEvents txt_Add_LineI As WebControl.WebTextBox
    Friend WithEvents txt_Name As WebControl.WebTextBox
    Friend WithEvents txt_CIN As WebControl.WebTextBox
    Friend WithEvents lbl_Add_Pin_Code As System.Windows.Forms.Label
    Friend WithEvents lbl_Add_Country As System.Windows.Forms.Label
    Friend WithEvents lbl_Add_State As System.Windows.Forms.Label
    Friend WithEvents lbl_Category_Name As System.Windows.Forms.Label
    Friend WithEvents lbl_Add_EmailID As System.Windows.Forms.Label
    Friend WithEvents txt_Add_EmailID As WebControl.WebTextBox
    Friend WithEvents txt_Add_Pin_Code As WebControl.WebTextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Amt_Sec_Words As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents lbl_Amt_Sec_Figures As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    ''' <summary>
    ''' Rate of interest, margin and terms of repayment are all free text boxes, so their units and
    ''' format are whatever the user types.
    ''' </summary>
    Friend WithEvents txt_Rate_Of_Interest As WebControl.WebTextBox
    Friend WithEvents lbl_Rate_Of_Interest As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents txt_esuuhg As WebControl.WebTextBox
    Friend WithEvents lbl_amtsecuu As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents txt_Amt_Sec_Words As WebControl.WebTextBox
    ''' <summary>
    ''' The amount secured is entered twice, in figures and in words, through two separate text
    ''' boxes; no control declared here keeps the two in agreement.
    ''' </summary>
    Friend WithEvents txt_Amt_Sec_Figures As WebControl.WebTextBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_OtherParticulars As WebControl.WebTextBox
    Friend WithEvents txt_ExtentOfCharge As WebControl.WebTextBox
    Friend WithEvents lbl_OtherParticulars As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents lbl_ExtentOfCharge As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents txt_BriefParticulars_Modification As WebControl.WebTextBox
    Friend WithEvents lbl_BriefParticulars_Modification As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents txt_Modi_OtherDetails As WebControl.WebTextBox
    Friend WithEvents lbl_Modi_OtherDetails As System.Windows.Forms.Label
    Friend WithEvents lbl_Modi_Amt_Equivalent As System.Windows.Forms.Label
    ''' <summary>
    ''' txt_Modi_Amt_Equivalent is the modification-side counterpart of txt_Amt_Equivalent, declared
    ''' further down the list.
    ''' </summary>
    Friend WithEvents txt_Modi_Amt_Equivalent As WebControl.WebTextBox
    Friend WithEvents grpBox_btw_30and300_Days As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_After30Days_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_After30Days_No As WebControl.WebRadioButton
    ''' <summary>
    ''' btn_PreFill is declared as a WebButton, while btn_save, btn_Close, btn_GeneratePDF and
    ''' btn_UplTemp are plain Buttons, so code written against one button type is not automatically
    ''' valid for the others.
    ''' </summary>
    Friend WithEvents btn_PreFill As WebControl.WebButton
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' The charge ID typed here and the Integer charge_Id and DataSet Ds_PreFillValuesFormC1 fields
    ''' in the Variables region are separate stores, so after a pre-fill the box and the fields can
    ''' disagree unless the handler updates both.
    ''' </summary>
    Friend WithEvents txt_ChgID_Num As WebControl.WebTextBox
    Friend WithEvents lbl_ChgID_Num As System.Windows.Forms.Label
    Friend WithEvents cmb_DigiSignBy As WebControl.WebCombo
    Friend WithEvents lbl_DigiSignBy As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker always holds a Value, which defaults to the moment the control was created,
    ''' so an untouched date reads as today rather than as blank; telling an entered date from an
    ''' untouched one needs something extra, such as ShowCheckBox together with Checked.
    ''' </summary>
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Dated As System.Windows.Forms.Label
    Friend WithEvents txt_ResoNo As WebControl.WebTextBox
    Friend WithEvents lbl_ResoNo As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like dtp_Dated, this picker always reports a date, even when the user never opened it.
    ''' </summary>
    Friend WithEvents dtp_Date_Last_Modification As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Date_Last_Modification As System.Windows.Forms.Label
    Friend WithEvents txt_Modi_Amt_Sec_Words As WebControl.WebTextBox
    Friend WithEvents txt_Modi_Amt_Sec_Figures As WebControl.WebTextBox
    Friend WithEvents lbl_Modi_Amt_Sec_Words As System.Windows.Forms.Label
    Friend WithEvents lbl_Modi_Amt_Sec_Figures As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents grpBox_Charge_Modified_Outside_Ind As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ChargeModifiedOutInd_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ChargeModifiedOutInd_No As WebControl.WebRadioButton
    ''' <summary>
    ''' The modification-side date of receipt has the same always-has-a-value behaviour as the other
    ''' pickers.
    ''' </summary>
    Friend WithEvents dtp_Modi_Date_Of_Receipt As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Modi_Date_Of_Receipt As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents lbl_Charge_Modified_Outside_Ind As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    ''' <summary>
    ''' cmb_Modi_Country and cmb_Modi_State are declared as plain ComboBoxes, whereas the
    ''' creation-side cmb_Country and cmb_State are WebCombos, so code that loads or reads one set
    ''' is not automatically valid for the other.
    ''' </summary>
    Friend WithEvents cmb_Modi_Country As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Modi_State As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Modi_Country As System.Windows.Forms.Label
    Friend WithEvents lbl_Modi_State As System.Windows.Forms.Label
    Friend WithEvents txt_Modi_District As WebControl.WebTextBox
    Friend WithEvents lbl_Modi_District As System.Windows.Forms.Label
    Friend WithEvents txt_Modi_Area As WebControl.WebTextBox
    Friend WithEvents lbl_Modi_Area As System.Windows.Forms.Label
    Friend WithEvents txt_Modi_Street_Num As WebControl.WebTextBox
    Friend WithEvents txt_Modi_Flat_Num As WebControl.WebTextBox
    Friend WithEvents lbl_Modi_Street_Num As System.Windows.Forms.Label
    Friend WithEvents lbl_Modi_Flat_Num As System.Windows.Forms.Label
    ''' <summary>
    ''' The instrument date for a modification is a picker like its creation-side counterpart
    ''' dtp_Date_Instrument_Creating_Charge, and it also reads as today when left untouched.
    ''' </summary>
    Friend WithEvents dtp_Date_Instrument_Modifying_Charge As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_Modi_Nature_Desc As WebControl.WebTextBox
    Friend WithEvents lbl_Modi_Nature_Desc As System.Windows.Forms.Label
    Friend WithEvents lbl_Date_Instrument_Modifying_Charge As System.Windows.Forms.Label
    Friend WithEvents txt_Category_Others As WebControl.WebTextBox
    Friend WithEvents lbl_Category_Others As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents cmb_Category_Name As WebControl.WebCombo
    Friend WithEvents cmb_Category As WebControl.WebCombo
    Friend WithEvents cmb_Add_Country As WebControl.WebCombo
    Friend WithEvents cmb_Add_State As WebControl.WebCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents grpBox_Charge_Created_Outside_Ind As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ChargeCreatedOutInd_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ChargeCreatedOutInd_No As WebControl.WebRadioButton
    Friend WithEvents lbl_Charge_Created_Outside_Ind As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    ''' <summary>
    ''' As with the other pickers, an untouched instrument date reports the form's creation date
    ''' rather than an empty value.
    ''' </summary>
    Friend WithEvents dtp_Date_Instrument_Creating_Charge As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_Nature_Desc As WebControl.WebTextBox
    Friend WithEvents lbl_Nature_Desc As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents lbl_Date_Instrument_Creating_Charge As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents cmb_Country As WebControl.WebCombo
    Friend WithEvents cmb_State As WebControl.WebCombo
    Friend WithEvents lbl_Country As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lbl_State As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txt_District As WebControl.WebTextBox
    Friend WithEvents lbl_District As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txt_Area As WebControl.WebTextBox
    ''' <summary>
    ''' chk_Prop_Issue_Debentures is declared among the address fields but shares the
    ''' chk_Prop_Issue_ prefix with chk_Prop_Issue_SecDeposits in the charge-type list; a control's
    ''' container is set when it is added to a parent's Controls, not by where its field is
    ''' declared.
    ''' </summary>
    Friend WithEvents chk_Prop_Issue_Debentures As WebControl.WebCheckBox
    Friend WithEvents lbl_Area As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txt_Street_Num As WebControl.WebTextBox
    Friend WithEvents txt_Flat_Num As WebControl.WebTextBox
    Friend WithEvents lbl_Street_Num As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lbl_Flat_Num As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' The charge types are check boxes rather than radio buttons, so each one is independent: any
    ''' combination can be ticked, including none, and code reading them must cover both multiple
    ''' choices and an empty selection.
    ''' </summary>
    Friend WithEvents grpBox_Charge_Type As System.Windows.Forms.GroupBox
    Friend WithEvents chk_Others As WebControl.WebCheckBox
    Friend WithEvents chk_Ship As WebControl.WebCheckBox
    Friend WithEvents chk_BookDebts As WebControl.WebCheckBox
    Friend WithEvents chk_Solely_of_Prop As WebControl.WebCheckBox
    Friend WithEvents chk_Copyright As WebControl.WebCheckBox
    Friend WithEvents chk_TradeMark As WebControl.WebCheckBox
    Friend WithEvents chk_Licence As WebControl.WebCheckBox
    Friend WithEvents chk_Patent As WebControl.WebCheckBox
    Friend WithEvents chk_Goodwill As WebControl.WebCheckBox
    Friend WithEvents chk_Prop_Issue_SecDeposits As WebControl.WebCheckBox
    Friend WithEvents chk_Floating_Charge As WebControl.WebCheckBox
    Friend WithEvents chk_Movable_Prop As WebControl.WebCheckBox
    Friend WithEvents chk_Intrst_Immovable_Prop As WebControl.WebCheckBox
    Friend WithEvents chk_MotorVehicle As WebControl.WebCheckBox
    Friend WithEvents chk_CallsMade_NotPaid As WebControl.WebCheckBox
    Friend WithEvents chk_Uncalled_ShCapital As WebControl.WebCheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lbl_Charge_Type As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txt_LeadBankerName As WebControl.WebTextBox
    Friend WithEvents lbl_LeadBankerName As System.Windows.Forms.Label
    Friend WithEvents txt_OtherCharge As WebControl.WebTextBox
    Friend WithEvents lbl_OtherCharge As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txt_Amt_Equivalent As WebControl.WebTextBox
    Friend WithEvents lbl_Amt_Equivalent As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txt_Margin As WebControl.WebTextBox
    Friend WithEvents txt_TermsOfRepayment As WebControl.WebTextBox
    Friend WithEvents lbl_TermsOfRepayment As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents lbl_Margin As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents txt_Particulars_Of_Prop As WebControl.WebTextBox
    Friend WithEvents lbl_Particulars_Of_Prop As System.Windows.Forms.Label
    Friend WithEvents txt_Amt_Secured As WebControl.WebTextBox
    Friend WithEvents lbl_Amt_Secured As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    ''' <summary>
    ''' The date of acquisition of the property is a picker, so it also carries a date even when the
    ''' user never set one.
    ''' </summary>
    Friend WithEvents dtp_DateOfAcq_Prop As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DateOfAcq_Prop As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents txt_DescOfInstrumnt_Evidencing As WebControl.WebTextBox
    Friend WithEvents dtp_DateOfInstrumnt_Evidencing As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_DescOfInstrumnt_Evidencing As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents lbl_DateOfInstrumnt_Evidencing As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    ''' <summary>
    ''' Period From and Period To are two independent pickers; nothing in them keeps From on or
    ''' before To, so a reversed period is possible unless a handler checks it.
    ''' </summary>
    Friend WithEvents lbl_Period_From As System.Windows.Forms.Label
    Friend WithEvents lbl_Period_To As System.Windows.Forms.Label
    Friend WithEvents dtp_Period_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_Period_To As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txt_ShortPar_i As WebControl.WebTextBox
    Friend WithEvents lbl_ShortPar_i As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents txt_DigiSignBy_ARC As WebControl.WebTextBox
    Friend WithEvents txt_DigiSignBy_ChgHol As WebControl.WebTextBox
    Friend WithEvents lbl_DigiSignBy_ARC As System.Windows.Forms.Label
    Friend WithEvents lbl_DigiSignBy_ChgHol As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txt_NameOfPrsn_Regd As WebControl.WebTextBox
    Friend WithEvents lbl_NameOfPrsn_Regd As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents grpBox_Prop_NotRegd As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_PropNotRegd_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_PropNotRegd_No As WebControl.WebRadioButton
    Friend WithEvents lbl_Prop_NotRegd As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    ''' <summary>
    ''' The iTextSharp.text, iTextSharp.text.pdf and iTextSharp.text.html namespaces are imported
    ''' for this class, so iTextSharp types used in its code, such as Document and PdfWriter, need
    ''' no namespace prefix.
    ''' </summary>
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    Friend WithEvents lbl_PAN_ARC As System.Windows.Forms.Label
    Friend WithEvents txt_PAN_ARC As WebControl.WebTextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents lbl_PAN_ChrgHldr As System.Windows.Forms.Label
    Friend WithEvents txt_PAN_ChrgHldr As WebControl.WebTextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents cmb_CertifiedBy As WebControl.WebCombo
    Friend WithEvents lbl_CertifiedBy As System.Windows.Forms.Label
    Friend WithEvents dtp_Date_Of_Receipt As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Date_Of_Receipt As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button
    ''' <summary>
    ''' grd_rank and grddocument are the form's two GenericDataGridView grids; the column fields
    ''' declared near the end are attached to one grid or the other only when they are added to that
    ''' grid's Columns collection.
    ''' </summary>
    Friend WithEvents grd_rank As GenericDataGridView.GenericDataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbtn_passuY As WebControl.WebRadioButton
    Friend WithEvents rdbtn_passuN As WebControl.WebRadioButton
    Friend WithEvents lbl_Passu As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Txt_Pan As WebControl.WebTextBox
    Friend WithEvents lbl_accPan As System.Windows.Forms.Label
    Friend WithEvents Txt_Bsr As WebControl.WebTextBox
    Friend WithEvents lbl_Bsrcode As System.Windows.Forms.Label
    Friend WithEvents lbl_Pann As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbpanY As WebControl.WebRadioButton
    Friend WithEvents rbpanN As WebControl.WebRadioButton
    ''' <summary>
    ''' Misspelled field names such as rb_dweling, Txt_Dewelingf, Txt_bulinding, lbl_distruct and
    ''' Txt_AreaPloatt are the real identifiers; Handles clauses and any other references use these
    ''' exact spellings, so correcting one means renaming it everywhere it is used.
    ''' </summary>
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_Plot As WebControl.WebRadioButton
    Friend WithEvents rb_dweling As WebControl.WebRadioButton
    Friend WithEvents lbl_Price As System.Windows.Forms.Label
    Friend WithEvents lbl_Nturepro As System.Windows.Forms.Label
    Friend WithEvents Txt_Price As WebControl.WebTextBox
    Friend WithEvents Txt_nature As WebControl.WebTextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Sector As System.Windows.Forms.Label
    Friend WithEvents Txt_sector As WebControl.WebTextBox
    Friend WithEvents Txt_locality As WebControl.WebTextBox
    Friend WithEvents lbl_locality As System.Windows.Forms.Label
    Friend WithEvents lbl_bulinding As System.Windows.Forms.Label
    Friend WithEvents Txt_bulinding As WebControl.WebTextBox
    Friend WithEvents txt_StreetNo As WebControl.WebTextBox
    Friend WithEvents lbl_streetNo As System.Windows.Forms.Label
    Friend WithEvents lbl_Deweling As System.Windows.Forms.Label
    Friend WithEvents Txt_Dewelingf As WebControl.WebTextBox
    Friend WithEvents Txt_floor As WebControl.WebTextBox
    Friend WithEvents lbl_floorNO As System.Windows.Forms.Label
    Friend WithEvents lbl_PlotId As System.Windows.Forms.Label
    Friend WithEvents Txt_PlotId As WebControl.WebTextBox
    Friend WithEvents Txt_surveyNo As WebControl.WebTextBox
    Friend WithEvents lbl_SurveyNo As System.Windows.Forms.Label
    Friend WithEvents lbl_Taulka As System.Windows.Forms.Label
    Friend WithEvents Txt_Taulka As WebControl.WebTextBox
    Friend WithEvents lbl_distruct As System.Windows.Forms.Label
    Friend WithEvents lbl_landMark As System.Windows.Forms.Label
    Friend WithEvents Txt_landMark As WebControl.WebTextBox
    Friend WithEvents Txt_village As WebControl.WebTextBox
    Friend WithEvents lbl_village As System.Windows.Forms.Label
    ''' <summary>
    ''' cmd_dissd and Cmd_plotStae are both WebCombos; Visual Basic identifiers are not
    ''' case-sensitive, so the differing capitalisation of their prefixes makes no difference to how
    ''' they are referenced.
    ''' </summary>
    Friend WithEvents cmd_dissd As WebControl.WebCombo
    Friend WithEvents Cmd_plotStae As WebControl.WebCombo
    Friend WithEvents lbl_statePlot As System.Windows.Forms.Label
    Friend WithEvents Txt_plotPin As WebControl.WebTextBox
    Friend WithEvents lbl_plotPin As System.Windows.Forms.Label
    ''' <summary>
    ''' Latitude and longitude are text boxes, so turning them into numbers depends on the text the
    ''' user typed and on the decimal separator of the current culture when a default parse is used.
    ''' </summary>
    Friend WithEvents lbl_lattude As System.Windows.Forms.Label
    Friend WithEvents Txt_latitude As WebControl.WebTextBox
    Friend WithEvents Txt_logh As WebControl.WebTextBox
    Friend WithEvents lbl_longitudde As System.Windows.Forms.Label
    Friend WithEvents lbl_areadewling As System.Windows.Forms.Label
    Friend WithEvents Txt_areadewlingg As WebControl.WebTextBox
    ''' <summary>
    ''' The four boundaries (east, west, north, south) are separate free-text boxes with no shared
    ''' validation between them.
    ''' </summary>
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_byEast As System.Windows.Forms.Label
    Friend WithEvents Txt_byEast As WebControl.WebTextBox
    Friend WithEvents lbl_ByWest As System.Windows.Forms.Label
    Friend WithEvents Txt_ByWest As WebControl.WebTextBox
    Friend WithEvents lbl_byNorth As System.Windows.Forms.Label
    Friend WithEvents Txt_ByNorth As WebControl.WebTextBox
    Friend WithEvents lbl_BySouth As System.Windows.Forms.Label
    Friend WithEvents Txt_BySouth As WebControl.WebTextBox
    Friend WithEvents lbl_AreaPlottt As System.Windows.Forms.Label
    Friend WithEvents Txt_AreaPloatt As WebControl.WebTextBox
    Friend WithEvents grddocument As GenericDataGridView.GenericDataGridView
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' dt_secuu and dt_disurement are also DateTimePickers and follow the same rule: each always
    ''' returns a date, defaulting to when the form was built.
    ''' </summary>
    Friend WithEvents dt_secuu As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_datesecu As System.Windows.Forms.Label
    Friend WithEvents lbl_Broweser As System.Windows.Forms.Label
    Friend WithEvents Txt_Browesr As WebControl.WebTextBox
    Friend WithEvents dt_disurement As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_disures As System.Windows.Forms.Label
    Friend WithEvents Txt_Naturef As WebControl.WebTextBox
    Friend WithEvents lbl_naturef As System.Windows.Forms.Label
    Friend WithEvents Txt_miss As WebControl.WebTextBox
    Friend WithEvents lbl_Misscu As System.Windows.Forms.Label
    Friend WithEvents lbl_plot As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Lbl_month As System.Windows.Forms.Label
    Friend WithEvents Txt_Month As WebControl.WebTextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' The form has two context menus, each with a single item; only the item of the first is named
    ''' for deleting a row, and which grid each menu appears on is decided by the ContextMenuStrip
    ''' assignments, not by these declarations.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' CmbAuditorName is declared as a text box column even though its name starts with Cmb; the
    ''' order of the columns in a grid is set when they are added to its Columns collection, not by
    ''' their order here.
    ''' </summary>
    Friend WithEvents CmbAuditorName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column6, Column5 and Column7 are combo-box columns: a cell value that is not among the
    ''' column's items raises the grid's DataError event when it is displayed, so rows loaded from
    ''' data must only use values found in that column's item list.
    ''' </summary>
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

#Region "    v A R I A B L E S  "
    ''' <summary>
    ''' The field has the same name as its type, and within this class the bare name frm_wait refers
    ''' to the field, which stays Nothing until a wait form is created and assigned to it.
    ''' </summary>
    Dim frm_wait As frm_wait

    'Crea the object of the BLL
    Dim bll_Form8 As W23ACBLL.Form8_BLL

    'Creo the object of the Exception Handling
    Dim Exc As BrasatiaException.BrasatiaException

    'create the variable Destination Folder
    Dim Str_Dir As String

    'calculate the charge id number
    Dim charge_Id As Integer

    ''' <summary>
    ''' An instance Integer that starts at zero for every new frm_Form8; because it is a field
    ''' rather than a local, its value carries over from one handler call to the next for as long as
    ''' the form stays open.
    ''' </summary>
    Dim intSrNo As Integer

    'after charge id number prefill the form C 1
    Dim Ds_PreFillValuesFormC1 As DataSet

    'calculate the activity id
    Dim Activity_Id As Integer

    ''' <summary>
    ''' Zero until assigned, so a zero here cannot be told apart from an id that was never loaded.
    ''' </summary>
    Dim intRegId As Integer
    ''' <summary>
    ''' These DataSets stay Nothing until they are filled; reading Tables from one before then
    ''' throws a NullReferenceException, and a filled set can still contain no rows, so both cases
    ''' need checking.
    ''' </summary>
    Dim ds_CertId As DataSet
    Dim ds_DirDin As DataSet
    Dim ds_AppliId As DataSet


    ''' <summary>
    ''' Like the other DataSet fields, ds_Category is Nothing until a result is assigned to it.
    ''' </summary>
    Dim ds_Category As DataSet


    ''' <summary>
    ''' dtdeign and dt_xml hold business-layer objects (W23ACBLL.DesignationMaster and
    ''' W23ACBLL.XmlStructureMas_BLL), not DataTables; both are Nothing until they are constructed,
    ''' and calling a member through either one before that throws a NullReferenceException.
    ''' </summary>
    Dim dtdeign As W23ACBLL.DesignationMaster
    Dim dt_xml As W23ACBLL.XmlStructureMas_BLL
    Dim ds_list As DataSet
    ''' <summary>
    ''' A Dim at class level in Visual Basic makes these Private instance fields, so each open
    ''' frm_Form8 has its own three counters; they all start at zero and nothing declared here
    ''' resets them while the form stays open.
    ''' </summary>
    Dim icountbantext As Integer
    Dim icountpropertytext As Integer
    Dim icountinventext As Integer
#End Region

End Class
