Imports W23ACBLL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared Friend WithEvents, so any method in the class with a Handles
    ''' clause naming the control gets its events, and other code in the same assembly can reach the
    ''' control too. If a field is reassigned to a new control, the handlers move to the new control
    ''' and leave the old one.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    ''' <summary>
    ''' TabControl1 shows only the pages in its TabPages collection, in that collection's order. The
    ''' numbers in TabPage1 to TabPage4 and TabPage7 don't set their position or whether they
    ''' appear.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' btn_save and btn_Close are plain System.Windows.Forms buttons, not WebControl types, so they
    ''' raise the standard Click event.
    ''' </summary>
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpBox_ApplicationF As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These two radio buttons are named for the two kinds of application, a new incorporation or a
    ''' change of name of an existing company.
    ''' </summary>
    Friend WithEvents rdb_IncorpNewCompany As WebControl.WebRadioButton
    Friend WithEvents rdb_ChngNameOfExistingComp As WebControl.WebRadioButton
    Friend WithEvents lbl_ApplicationFor As System.Windows.Forms.Label
    Friend WithEvents lbl_DtlsOfApplicant As System.Windows.Forms.Label
    Friend WithEvents grpBox_ProposedComp As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The three company-kind radio buttons are WebControl.WebRadioButton, not the framework
    ''' RadioButton, so how one selection clears the others depends on that control's own code.
    ''' </summary>
    Friend WithEvents rdb_Prvt1PrsnComp As WebControl.WebRadioButton
    Friend WithEvents rdb_PublicComp As WebControl.WebRadioButton
    Friend WithEvents rdb_PrivateComp As WebControl.WebRadioButton
    Friend WithEvents lbl_ProposedComp As System.Windows.Forms.Label
    Friend WithEvents grpBox_TypeOfComp As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' rdb_ProdComp, rdb_ChapXXIComp, rdb_NewComp and rdb_Sec8Comp are the type-of-company choices.
    ''' grpBox_TypeOfComp is declared alongside them as a separate field from grpBox_ProposedComp.
    ''' </summary>
    Friend WithEvents rdb_ProdComp As WebControl.WebRadioButton
    Friend WithEvents rdb_ChapXXIComp As WebControl.WebRadioButton
    Friend WithEvents rdb_NewComp As WebControl.WebRadioButton
    Friend WithEvents rdb_Sec8Comp As WebControl.WebRadioButton
    Friend WithEvents lbl_TypeOfComp As System.Windows.Forms.Label
    Friend WithEvents lbl_NameOfROC As System.Windows.Forms.Label
    ''' <summary>
    ''' The state and ROC lists are separate WebCombo fields, cmb_NameOfState and cmb_NameOfROC.
    ''' Nothing in these declarations ties one list's contents to the other.
    ''' </summary>
    Friend WithEvents cmb_NameOfState As WebControl.WebCombo
    Friend WithEvents lbl_NameOfState As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Proposed-name slots are numbered 1 to 6, but slots 3 to 6 are declared here and slots 1 and
    ''' 2 further down. Each slot's txt_ProposedName, txt_Significance, txt_NameOfVl and
    ''' lbl_ProposedName share the same numeric suffix, and that suffix is the only link between
    ''' them.
    ''' </summary>
    Friend WithEvents lbl_ProposedName_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_ProposedName_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_ProposedName_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_ProposedName_3 As System.Windows.Forms.Label
    Friend WithEvents txt_Significance_6 As WebControl.WebTextBox
    Friend WithEvents txt_Significance_5 As WebControl.WebTextBox
    Friend WithEvents txt_Significance_4 As WebControl.WebTextBox
    Friend WithEvents txt_Significance_3 As WebControl.WebTextBox
    Friend WithEvents txt_ProposedName_6 As WebControl.WebTextBox
    Friend WithEvents txt_ProposedName_5 As WebControl.WebTextBox
    Friend WithEvents txt_ProposedName_4 As WebControl.WebTextBox
    Friend WithEvents txt_ProposedName_3 As WebControl.WebTextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents grpBox_PartA_1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_ObjOfPropsdCmpny As WebControl.WebTextBox
    Friend WithEvents lbl_ObjOfPropsdCmpny As System.Windows.Forms.Label
    Friend WithEvents btn_DtlsOfPromoter As System.Windows.Forms.Button
    ''' <summary>
    ''' ListView SubItems line up with columns by position. So the order of Category, DIN,
    ''' NameOfPromoter, ID_Promoter and the other headers in the Columns collection decides which
    ''' SubItem index holds which value, not the header field names.
    ''' </summary>
    Friend WithEvents lvw_DtlsOfPromoter As System.Windows.Forms.ListView
    Friend WithEvents Category As System.Windows.Forms.ColumnHeader
    Friend WithEvents DIN As System.Windows.Forms.ColumnHeader
    Friend WithEvents NameOfPromoter As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmb_NameOfROC As WebControl.WebCombo
    ''' <summary>
    ''' The proposed company's category and sub-category are two separate WebCombo fields.
    ''' dscmbCategogry further down is a DataSet named for the category list.
    ''' </summary>
    Friend WithEvents cmb_SubCategory_ProposedComp As WebControl.WebCombo
    Friend WithEvents cmb_Category_ProposedComp As WebControl.WebCombo
    Friend WithEvents lbl_SubCategory_ProposedComp As System.Windows.Forms.Label
    Friend WithEvents lbl_Category_ProposedComp As System.Windows.Forms.Label
    ''' <summary>
    ''' cmb_DtlsOfApplicant is a WebCombo. The applicant's details are picked from a list rather
    ''' than typed in.
    ''' </summary>
    Friend WithEvents cmb_DtlsOfApplicant As WebControl.WebCombo
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents grpBox_PartA_2 As System.Windows.Forms.GroupBox
    Friend WithEvents grpBox_ProposedNameInConsonance As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each yes/no question in Part A is a pair of WebRadioButton fields ending in _Yes and _No,
    ''' with a group box and a label sharing the same stem. Keeping the stems matched keeps a
    ''' question's controls easy to find together.
    ''' </summary>
    Friend WithEvents rdb_ProposedNameInConsonance_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ProposedNameInConsonance_No As WebControl.WebRadioButton
    Friend WithEvents lbl_ProposedNameInConsonance As System.Windows.Forms.Label
    Friend WithEvents grpBox_ProposedNameIndicativeOfObjects As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ProposedNameIndicativeOfObjects_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ProposedNameIndicativeOfObjects_No As WebControl.WebRadioButton
    Friend WithEvents lbl_ProposedNameIndicativeOfObjects As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents grpBox_NameOfRelatives As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_NameOfRelatives_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_NameOfRelatives_No As WebControl.WebRadioButton
    Friend WithEvents lbl_NameOfRelatives As System.Windows.Forms.Label
    Friend WithEvents grpBox_NameOfPrsnOtherThanPromoter As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_NameOfPrsnOtherThanPromoter_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_NameOfPrsnOtherThanPromoter_No As WebControl.WebRadioButton
    Friend WithEvents lbl_NameOfPrsnOtherThanPromoter As System.Windows.Forms.Label
    Friend WithEvents grpBox_BusinessTakenOverByProposedComp As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_BusinessTakenOverByProposedComp_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_BusinessTakenOverByProposedComp_No As WebControl.WebRadioButton
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents lbl_BusinessTakenOverByProposedComp As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents grpBox_PromoterCarryingPartnershpFirm As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_PromoterCarryingPartnershpFirm_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_PromoterCarryingPartnershpFirm_No As WebControl.WebRadioButton
    Friend WithEvents lbl_PromoterCarryingPartnershpFirm As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    ''' <summary>
    ''' txt_NameOfVl_1 to txt_NameOfVl_6 make up the third box of each proposed-name slot, alongside
    ''' the name and its significance. They are declared in descending order apart from slot 2,
    ''' which is declared later.
    ''' </summary>
    Friend WithEvents txt_NameOfVl_6 As WebControl.WebTextBox
    Friend WithEvents txt_NameOfVl_5 As WebControl.WebTextBox
    Friend WithEvents txt_NameOfVl_4 As WebControl.WebTextBox
    Friend WithEvents txt_NameOfVl_3 As WebControl.WebTextBox
    Friend WithEvents txt_NameOfVl_1 As WebControl.WebTextBox
    Friend WithEvents txt_Significance_1 As WebControl.WebTextBox
    Friend WithEvents txt_ProposedName_1 As WebControl.WebTextBox
    Friend WithEvents lbl_ProposedName_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_ProposedName As System.Windows.Forms.Label
    ''' <summary>
    ''' txt_ClsOfTradeMark is a text box. cmb_ClsOfTradeMark, declared near the end, is a separate
    ''' combo, and the two controls hold independent values.
    ''' </summary>
    Friend WithEvents txt_ClsOfTradeMark As WebControl.WebTextBox
    Friend WithEvents lbl_ClsOfTradeMark As System.Windows.Forms.Label
    Friend WithEvents grpBox_ResembleWithTradeMark As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ResembleWithTradeMark_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ResembleWithTradeMark_No As WebControl.WebRadioButton
    Friend WithEvents lbl_ResembleWithTradeMark As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents grpBox_ProNameIncludePhrs As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ProNameIncludePhrs_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ProNameIncludePhrs_No As WebControl.WebRadioButton
    Friend WithEvents lbl_ProNameIncludePhrs As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    ''' <summary>
    ''' The in-principle approval question pairs its yes/no radio buttons with a combo and a
    ''' free-text txt_Others box under lbl_Others.
    ''' </summary>
    Friend WithEvents grpBox_InPrincipleApproval As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_InPrincipleApproval_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_InPrincipleApproval_No As WebControl.WebRadioButton
    Friend WithEvents lbl_Others As System.Windows.Forms.Label
    Friend WithEvents cmb_InPrincipleApproval As WebControl.WebCombo
    Friend WithEvents txt_Others As WebControl.WebTextBox
    Friend WithEvents lbl_InPrincipleApproval As System.Windows.Forms.Label
    Friend WithEvents grpBox_ProNameIncludeWord As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ProNameIncludeWord_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ProNameIncludeWord_No As WebControl.WebRadioButton
    Friend WithEvents lbl_ProNameIncludeWord As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents grpBox_CompanyIs As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ExistingComp As WebControl.WebRadioButton
    Friend WithEvents rdb_ForeignHldgComp As WebControl.WebRadioButton
    Friend WithEvents lbl_CompanyIs As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' btn_PreFill_14b sits beside the CIN and company-name boxes for an existing company. All
    ''' three are declared as fields here so a Click handler can fill the text boxes directly.
    ''' </summary>
    Friend WithEvents btn_PreFill_14b As System.Windows.Forms.Button
    Friend WithEvents txt_CINOfExistingComp As WebControl.WebTextBox
    Friend WithEvents txt_NameOfComp As WebControl.WebTextBox
    Friend WithEvents lbl_NameOfComp As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents lbl_CINOfExistingComp As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents grpBox_ProposedNameContainWord As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ProposedNameContainWord_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ProposedNameContainWord_No As WebControl.WebRadioButton
    Friend WithEvents lbl_ProposedNameContainWord As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents grpBox_PartD As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' txt_ReasonsForChngInName and the questions near it carry the change-of-name answers. They
    ''' sit with grpBox_PartD, apart from the new-company fields.
    ''' </summary>
    Friend WithEvents txt_ReasonsForChngInName As WebControl.WebTextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents lbl_ReasonsForChngInName As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents grpBox_ChngInNameReqChngInMainObj As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ChngInNameReqChngInMainObj_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ChngInNameReqChngInMainObj_No As WebControl.WebRadioButton
    Friend WithEvents lbl_ChngInNameReqChngInMainObj As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents lbl_ProNameAccrdnceWithRule8_8 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Rule8_8 group box, its label and both radio buttons share one stem. This is the pattern
    ''' used for every yes/no question on the form.
    ''' </summary>
    Friend WithEvents grpBox_ProNameAccrdnceWithRule8_8 As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ProNameAccrdnceWithRule8_8_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ProNameAccrdnceWithRule8_8_No As WebControl.WebRadioButton
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChngOfNameDueToCentralGovt As System.Windows.Forms.Label
    Friend WithEvents grpBox_ChngOfNameDueToCentralGovt As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ChngOfNameDueToCentralGovt_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ChngOfNameDueToCentralGovt_No As WebControl.WebRadioButton
    ''' <summary>
    ''' cmb_DigiSignBy, dtp_Dated and txt_ResoNo hold the signatory, the date and the resolution
    ''' number. dsDigiSign further down is the DataSet named for the signatory list.
    ''' </summary>
    Friend WithEvents cmb_DigiSignBy As WebControl.WebCombo
    Friend WithEvents lbl_DigiSignBy As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is never empty; it starts at the current date and time. A date the
    ''' user never touched can't be told apart from a chosen one by Value alone.
    ''' </summary>
    Friend WithEvents dtp_Dated As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Dated As System.Windows.Forms.Label
    Friend WithEvents txt_ResoNo As WebControl.WebTextBox
    Friend WithEvents lbl_ResoNo As System.Windows.Forms.Label
    Friend WithEvents lbl_Verification As System.Windows.Forms.Label
    Friend WithEvents txt_ParticularsOfTrdmark As WebControl.WebTextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lbl_ParticularsOfTrdmark As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    ''' <summary>
    ''' The registered-trademark question has its yes/no pair, and a separate
    ''' txt_ParticularsOfTrdmark box for the trademark details.
    ''' </summary>
    Friend WithEvents grpBox_ProNameBasedOnRegdTrdmark As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_ProNameBasedOnRegdTrdmark_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_ProNameBasedOnRegdTrdmark_No As WebControl.WebRadioButton
    Friend WithEvents lbl_ProNameBasedOnRegdTrdmark As System.Windows.Forms.Label
    ''' <summary>
    ''' The first-director ListView uses ColumnHeader7, ColumnHeader8, ColumnHeader10 and
    ''' ID_DirList. As with the promoter list, SubItem indexes follow the Columns collection order,
    ''' not these field names.
    ''' </summary>
    Friend WithEvents lvw_ParticularsOf1stDirector As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbl_ParticularsOf1stDirector As System.Windows.Forms.Label
    Friend WithEvents txt_NameOfVl_2 As WebControl.WebTextBox
    Friend WithEvents txt_Significance_2 As WebControl.WebTextBox
    Friend WithEvents txt_ProposedName_2 As WebControl.WebTextBox
    Friend WithEvents lbl_ProposedName_2 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ID_DirList As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    ''' <summary>
    ''' cmb_ClsOfTradeMark is a WebCombo, separate from the txt_ClsOfTradeMark text box.
    ''' </summary>
    Friend WithEvents cmb_ClsOfTradeMark As WebControl.WebCombo
    Friend WithEvents ID_Promoter As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A BackgroundWorker runs DoWork on a thread-pool thread, so controls must not be touched
    ''' there. When the worker is started from the UI thread, ProgressChanged and RunWorkerCompleted
    ''' run back on that thread, and that is where results can be moved into the controls.
    ''' </summary>
    Friend WithEvents bkw_loaddata As System.ComponentModel.BackgroundWorker
    Friend WithEvents Categorycode As System.Windows.Forms.ColumnHeader
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' btn_GeneratePDF is a separate button from btn_save.
    ''' </summary>
    Friend WithEvents btn_GeneratePDF As System.Windows.Forms.Button
    Friend WithEvents lbl_yesspecify As System.Windows.Forms.Label
    ''' <summary>
    ''' lblEnterParmoter and TxtEnter are a label and a WebTextBox declared with the same Friend
    ''' WithEvents access as the rest.
    ''' </summary>
    Friend WithEvents lblEnterParmoter As System.Windows.Forms.Label
    Friend WithEvents TxtEnter As WebControl.WebTextBox
    ''' <summary>
    ''' btn_UplTemp is a standard Button like btn_save, so its Click event is the one to handle.
    ''' </summary>
    Friend WithEvents btn_UplTemp As System.Windows.Forms.Button

    '#######################   DECLARATION OF VARIABLES. *********************
    Private FilePath As String
    ''' <summary>
    ''' An Integer field starts at 0 until assigned. Any code that treats MasterID as a record key
    ''' sees 0 before a value is set.
    ''' </summary>
    Private MasterID As Integer
    ''' <summary>
    ''' A Dim at class level is Private, the same as the explicit Private fields here.
    ''' Reference-type fields such as ds start as Nothing, and touching a member before assignment
    ''' throws NullReferenceException.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' frmWaitObj is Nothing until a frm_wait instance is assigned, so it has to be created before
    ''' it is shown or closed.
    ''' </summary>
    Private frmWaitObj As frm_wait
    ''' <summary>
    ''' Form1ABAL is the Form1A_BLL instance from the W23ACBLL namespace imported above. It stays
    ''' Nothing until it is constructed.
    ''' </summary>
    Private Form1ABAL As Form1A_BLL
    ''' <summary>
    ''' WEx is typed BrasatiaException.BrasatiaException and, like the other reference fields,
    ''' starts as Nothing.
    ''' </summary>
    Private WEx As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' mintCounter1 is an Integer that starts at 0 and keeps its value between calls for the form's
    ''' lifetime.
    ''' </summary>
    Private mintCounter1 As Integer
    ''' <summary>
    ''' ArrayList holds Object, so every item read from arrListXBRLValues or arrListXbrlIDs needs a
    ''' cast. Nothing in the types keeps the two lists the same length or in matching order.
    ''' </summary>
    Dim arrListXBRLValues As ArrayList
    Dim arrListXbrlIDs As ArrayList
    ''' <summary>
    ''' These DataSet fields start as Nothing. Each must be filled before its Tables are read, or
    ''' reading a table throws.
    ''' </summary>
    Dim dsDigiSign As DataSet
    Dim dsCorAdd As DataSet
    Dim dscmbCategogry As DataSet
    ''' <summary>
    ''' Both Boolean flags start at False and keep their values for the form's lifetime, so they
    ''' must be reset explicitly if needed.
    ''' </summary>
    Dim blnfileExist As Boolean
    Dim blnButtonClicked As Boolean
    Dim dsLoadData As DataSet
    Dim dsXLRDetailsofAddress As DataSet
    ''' <summary>
    ''' bll_xmlstructure_DTL is an XmlStructureMas_BLL field, Private through Dim, and Nothing until
    ''' constructed.
    ''' </summary>
    Dim bll_xmlstructure_DTL As XmlStructureMas_BLL
    ''' <summary>
    ''' lngFoundIndex is an Integer that starts at 0, which is also the first position of any
    ''' zero-based collection.
    ''' </summary>
    Dim lngFoundIndex As Integer
    ''' <summary>
    ''' dsFillListview is a DataSet that starts as Nothing. It is named for filling a ListView, and
    ''' both lvw_DtlsOfPromoter and lvw_ParticularsOf1stDirector are declared above.
    ''' </summary>
    Dim dsFillListview As DataSet

End Class
