' Declares the fields of the application's main Windows Forms window. These are two
' CustomMenuStrip fields, a large number of menu items and separators, nine Windows Forms timers,
' eight BackgroundWorker components and two fields typed as the uc_MdiMain user control. A few
' private working values follow, then reference fields typed as the application's other forms. The
' controls and components are declared WithEvents, so their handlers attach through Handles
' clauses that name these exact identifiers, and renaming or removing a field changes which code
' runs. Timers raise Tick on the UI thread, while each worker runs DoWork away from it. The class
' ends with the read-only vqv property, which returns the form itself.
Imports W23ACEntity
Imports W23ACBLL
Imports System.Net.IPAddress
Imports System.Net
Imports System.Security.AccessControl
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports WebWinFormsUI.Docking
Imports BrasatiaException
Imports Brasatia.Web.WebUtil23AC

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MdiMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms designer container for non-visual components. A component constructed with
    ''' this container is disposed along with it, so it stays Nothing until the designer's
    ''' initialisation code creates it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The top menu strip is declared WithEvents like the items below. Handlers bound with Handles
    ''' clauses follow the field: if the field is reassigned, they detach from the old object and
    ''' attach to the new one.
    ''' </summary>
    Friend WithEvents CustomMenuUtilities As System.Windows.Forms.CustomMenuStrip
    ''' <summary>
    ''' Menu items are Friend, so any code in the same assembly can reach them to enable, hide or
    ''' click them. Removing one breaks every Handles clause that names it at compile time.
    ''' </summary>
    Friend WithEvents MasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripMenuItem field says nothing about the item's place in the menu. It can sit
    ''' directly in a strip's Items or inside another item's DropDownItems, and these declarations
    ''' do not fix which. Moving an item between collections keeps its Handles bindings intact,
    ''' because the binding follows the field, not the position.
    ''' </summary>
    Friend WithEvents CompanyMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Click handler runs synchronously on the UI thread, so the whole window stays unresponsive
    ''' while it works. Setting Enabled to False stops the user from clicking the item, and setting
    ''' Visible to False hides it. Both leave the field and its bindings in place.
    ''' </summary>
    Friend WithEvents AddCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModifyCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesignationMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separators are declared WithEvents like the items, yet they only draw a divider. Their
    ''' numbers, here 4 and 6 and elsewhere 1 and 10 to 12, are part of the identifier only. A
    ''' separator's position comes from its index in the collection that holds it.
    ''' </summary>
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CostAuditReportToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebCAXBRLHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutUsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoteSupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupRestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SubsidiaryCompanyToolStripMenuItem sits beside two screen fields of different types:
    ''' frmSubsdairy, spelled as written and typed frm_Subsidiary, and FrmSubsidiaryNew, typed
    ''' frm_SubsidiaryNew. Each field caches its own screen.
    ''' </summary>
    Friend WithEvents SubsidiaryCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' DirectorListToolStripMenuItem is a separate object from DirectorSpecificToolStripMenuItem
    ''' and DirectorsInforamtionMenuItem. The screen fields with Director in their type are
    ''' frmDirList, typed FrmDirectorList, and FrmDirectorMas, typed Frm_DirectorMas.
    ''' </summary>
    Friend WithEvents DirectorListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' VB identifiers are case-insensitive, so FORM23ACAToolStripMenuItem and
    ''' Form23ACAToolStripMenuItem1 would be the same name without the trailing 1. Renaming either
    ''' to drop the suffix causes a duplicate declaration error.
    ''' </summary>
    Friend WithEvents FORM23ACAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Form23ACToolStripMenuItem already differs from FORM23ACAToolStripMenuItem because it lacks
    ''' the final A, so it needs no suffix. The three 23AC-named items are three objects, each with
    ''' its own Click event.
    ''' </summary>
    Friend WithEvents Form23ACToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form23ACAToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The numbered suffixes on this item and on FinancialParametersToolStripMenuItem3 only keep
    ''' the identifiers apart from FinancialParametersToolStripMenuItem. They are separate menu
    ''' items, and each needs its own handler or a shared Handles list.
    ''' </summary>
    Friend WithEvents FinancialParametersToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ShareCapitalToolStripMenuItem1, AuditorsCommentsToolStripMenuItem1 and
    ''' EarningAndExpenseDetailsInForeignExchangeToolStripMenuItem1 each have an unsuffixed twin
    ''' declared further down. The twins are different objects, so enabling, hiding or handling one
    ''' leaves the other unchanged. A shared action needs both names in one Handles list.
    ''' </summary>
    Friend WithEvents ShareCapitalToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditorsCommentsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinancialParametersToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EarningAndExpenseDetailsInForeignExchangeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeFinancialYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditorsCommentTemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CertificateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' CertificateToolStripMenuItem, CertificateListToolStripMenuItem,
    ''' CertificateDetailsToolStripMenuItem and mnu_View_Certificate are four separately declared
    ''' items. A search by one name finds only that item's Handles clauses. frmCertList, typed
    ''' frm_CertList, is a cached screen field, not a menu item.
    ''' </summary>
    Friend WithEvents CertificateListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread through the message loop. Its handler can
    ''' touch controls directly, but a slow handler freezes the window, and ticks never overlap
    ''' because each waits for the message loop.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' BackgroundWorker runs DoWork on a thread-pool thread, so that handler must not touch
    ''' controls. ProgressChanged and RunWorkerCompleted are raised back on the UI thread when
    ''' RunWorkerAsync was called from it. Calling RunWorkerAsync again while IsBusy is True throws
    ''' InvalidOperationException.
    ''' </summary>
    Friend WithEvents bkw_Update As System.ComponentModel.BackgroundWorker
    Friend WithEvents WebMCAOnlineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CertificateDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Form66ToolStripMenuItem and mnu_Form66 are two separate menu items, each raising its own
    ''' Click, so one action reached from both needs both names bound.
    ''' </summary>
    Friend WithEvents Form66ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form20BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' CapitalStructureToolStripMenuItem and EquityShareBreakupToolStripMenuItem have counterparts
    ''' named mnu_CapitalStructure and mnu_EquityShareBreakup. For two items to reuse one cached
    ''' screen such as frmCapitalStructure, the code each triggers has to read and write that same
    ''' field.
    ''' </summary>
    Friend WithEvents CapitalStructureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EquityShareBreakupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Form20BToolStripMenuItem1 and the unsuffixed Form20BToolStripMenuItem are separate items.
    ''' mnu_XMLGen20B is a third item with 20B in its name, and frmXMLGen20B caches a frm_XMLGen20B
    ''' screen.
    ''' </summary>
    Friend WithEvents Form20BToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ProxySettingsToolStripMenuItem and mnu_ProxySettings are distinct items. The WebClient in
    ''' the client field sends requests through its Proxy property, which falls back to
    ''' WebRequest.DefaultWebProxy when never set. A proxy choice reaches client only through one of
    ''' those two.
    ''' </summary>
    Friend WithEvents ProxySettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form23BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A second UI-thread timer. Enabled and Interval control when Tick fires, and setting Enabled
    ''' to False from within Tick stops later ticks, which is the usual way to make a timer fire
    ''' once.
    ''' </summary>
    Friend WithEvents tmr_Registration As System.Windows.Forms.Timer
    ''' <summary>
    ''' CancelAsync only sets CancellationPending, and it throws unless WorkerSupportsCancellation
    ''' is True. DoWork must poll the flag and set e.Cancel itself. Likewise, ReportProgress throws
    ''' unless WorkerReportsProgress is True.
    ''' </summary>
    Friend WithEvents bkw_Registration As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' This timer's Tick also runs on the UI thread. If closing the form depends on it, the timer
    ''' must be enabled before the message loop can reach the tick.
    ''' </summary>
    Friend WithEvents tmr_Exit As System.Windows.Forms.Timer
    Friend WithEvents DataComparisonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateUserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ChangePasswordToolStripMenuItem, mnu_ChangePassword and CHNGPWORDToolStripMenuItem are three
    ''' separately declared items, and mnu_ResetPassword, CreateUserToolStripMenuItem and
    ''' mnu_CreateUser sit nearby. Each raises its own Click, so a change to user or password
    ''' handling has to be checked against every one of them.
    ''' </summary>
    Friend WithEvents ChangePasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetUninstallTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' BalanceSheetToolStripMenuItem, BalanceSheetToolStripMenuItem1 and mnu_ImportBalanceSheet are
    ''' separate objects, as are ProfitLossToolStripMenuItem, ProfitLossAccountToolStripMenuItem and
    ''' mnu_ImportProfitLoss. The suffix 1 is the only difference between the first two. A Handles
    ''' clause naming the wrong one compiles and simply binds the other item.
    ''' </summary>
    Friend WithEvents BalanceSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfitLossToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' PdfSignerToolStripMenuItem and mnu_PdfSign are two distinct items; each needs its own
    ''' binding.
    ''' </summary>
    Friend WithEvents PdfSignerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupCertificateDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreCertificateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Form33ToolStripMenuItem and FormNo33ToolStripMenuItem differ by the letters No, which is
    ''' enough to make them two identifiers and two menu items.
    ''' </summary>
    Friend WithEvents Form33ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WordUtilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EFormsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNo33ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNo64ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompanyActToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoGNL2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The word With, not a number, tells FormNoGNL2WithToolStripMenuItem apart from
    ''' FormNoGNL2ToolStripMenuItem. The cached screens fb_GNL2 and fb_GNL3 are typed frm_FormGNL2
    ''' and frm_FormGNL3.
    ''' </summary>
    Friend WithEvents FormNoGNL2WithToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttacToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' FormADT1pdfToolStripMenuItem and FormADT1ToolStripMenuItem are two items, and FrmADT1 is a
    ''' screen field typed FormADT_1. VB ignores case, so FrmADT1 and frmADT1 would be one name,
    ''' while the underscore keeps the type FormADT_1 a separate identifier.
    ''' </summary>
    Friend WithEvents FormADT1pdfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoADT2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoADT3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoDIR5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoDIR10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoDTP1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoDTP3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoDTP4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoINC12ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoMGT3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoNDH1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoNDH2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoNDH3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoPAS4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The trailing 1 makes this a second, distinct item next to FormNoPAS4ToolStripMenuItem. Each
    ''' one fires its own Click, so a handler written for one does not cover the other.
    ''' </summary>
    Friend WithEvents FormNoPAS4ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoGNL3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MCALoginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenTicketForQuerySupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' DeleteCompanyToolStripMenuItem and RestoreCompanyToolStripMenuItem sit beside FrmDeleteComp,
    ''' a Frm_DeleteComp field, and Frmrestore, which is typed Object. Members used through
    ''' FrmDeleteComp are checked at compile time, and members used through Frmrestore are not.
    ''' </summary>
    Friend WithEvents DeleteCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherFormsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' FormDPT3ToolStripMenuItem and the screen field DPT3Frm, typed FORMDPT_3, spell the form name
    ''' differently, so a text search for one spelling does not find the other.
    ''' </summary>
    Friend WithEvents FormDPT3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoMBP1ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepairDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DraftingAssistantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoSH2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoCHG7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoMBP2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoMBP3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoMBP4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoSH7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoSH3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuwebxbrl As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' mnuwebxbrl, mnu_aoc4 and mnumgt7 use lower-case prefixes, and VB ignores case, so a new
    ''' field named Mnu_AOC4 would clash with mnu_aoc4. mnu_aoc4, FormAOC4ToolStripMenuItem and
    ''' AOC4MenuItem are three separate items. So are mnumgt7, FormMGT7ToolStripMenuItem and pmmgt7.
    ''' </summary>
    Friend WithEvents mnu_aoc4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnumgt7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinancialParametersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareCapitalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditorsCommentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormAOC4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalanceSheetToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfitLossAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EarningAndExpenseDetailsInForeignExchangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CorporateSocialResponsibilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TurnoverAndNetWorthOfTheCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' CommitteeMasterToolStripMenuItem is spelled Committee, while CommiteemasMenu,
    ''' CommiteeNewMenuItem and the screen field CommiteemasFrm use Commitee with one t. A search
    ''' for either spelling misses the other group.
    ''' </summary>
    Friend WithEvents CommitteeMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoardMeetingMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrincipalProductsOrServicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoOfDirAndKMPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormMGT7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SharesDebenturesTransferDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdditionalDetailForDIR3INC29ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' mnuINC29, FormINC29ToolStripMenuItem, Form29menu and
    ''' AdditionalDetailForDIR3INC29ToolStripMenuItem are separate items. The screens with INC29 in
    ''' their type are cached in FormINC_29_Form, FormINC29Capitalstruct_Form,
    ''' FormINC29Nomnation_Form and FormINC29ParposedName_Form.
    ''' </summary>
    Friend WithEvents mnuINC29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MOAAOADetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CapitalMemberDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NomineeDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProposedNameDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubscribersToMOAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndividualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NonIndividualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportFormMGT7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SingleFormMGT7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SingleFormMGT7ToolStripMenuItem, MultipleFormMGT7ToolStripMenuItem and
    ''' ImportFormMGT7ToolStripMenuItem are three objects. So are mnu_ImportMultipleFiles and
    ''' MultiXMLFormAoc4ile, which also carry Multi in their names. Each has its own Click.
    ''' </summary>
    Friend WithEvents MultipleFormMGT7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormINC29ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormCHG1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' FormToolStripMenuItem through FormToolStripMenuItem5 are separate items told apart only by
    ''' suffix. Their captions, not their names, show which form each opens.
    ''' </summary>
    Friend WithEvents FormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormSH7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormDIR12ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormINC1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormADT1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormMGT15ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormGNL1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' GeneratePDFToolStripMenuItem and GeneratePDFToolStripMenuItem1 are two separate items with
    ''' the same base name. Each raises its own Click event.
    ''' </summary>
    Friend WithEvents GeneratePDFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeneratePDFToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinancialTaggingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnumgt1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The ToolStrip-named capital items and the pm-prefixed items further down, such as pmAuthCap,
    ''' pmisscap and pmppic, are distinct objects. Hiding or disabling an item in one set does not
    ''' affect its counterpart in the other. The screens with matching type names are cached in vum,
    ''' vup and vuq, typed frm_AuthorisedCapital, frm_issuedcaptial and frm_PaidUpShareCapital.
    ''' </summary>
    Friend WithEvents AuthorisedCapitalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IssuedCapitalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaidUpShareCapitalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareApplicatonMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareAllotmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareLedgerFolioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SharePaymentDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteExcelTempleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' CheckNewUPDATEToolStripMenuItem, UpdateSoftwareToolStripMenuItem and mnu_CheckUpdate are
    ''' three items. bkw_Update is a single component, so any of them that starts it shares that
    ''' worker's one running job with the others.
    ''' </summary>
    Friend WithEvents CheckNewUPDATEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransferOfSharesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' mnumgt1 and GenerateMGT1ToolStripMenuItem are separate items with MGT1 in their names.
    ''' </summary>
    Friend WithEvents GenerateMGT1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A user control hosted on the main form and declared WithEvents, so its public events can be
    ''' handled here with Handles clauses.
    ''' </summary>
    Friend WithEvents Uc_MdiMain1 As NORROTIA.uc_MdiMain
    ''' <summary>
    ''' VideoToolStripMenuItem1 to VideoToolStripMenuItem5 are distinct from VideoToolStripMenuItem,
    ''' declared earlier. The suffixes only keep the identifiers unique.
    ''' </summary>
    Friend WithEvents VideoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DdToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' CompanyListToolStripMenuItem stands apart from CompanyMasterToolStripMenuItem and
    ''' pmCompanyMaster. vvb caches a frm_CompMasterList screen, while frmCompany, FrmCompanyMas and
    ''' OBJcomp cache Frm_CompanyMas screens.
    ''' </summary>
    Friend WithEvents CompanyListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' GroupMasterToolStripMenuItem and pmgroupmast are two items, and mGroupMngr is a third object
    ''' with Group in its name.
    ''' </summary>
    Friend WithEvents GroupMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' A class-level Dim is Private, so only this class can read or change this path. It starts as
    ''' Nothing, not an empty string, until something assigns it.
    ''' </summary>
    Dim m_strpath As String
    ''' <summary>
    ''' Declared without WithEvents, so Handles clauses cannot bind to its events; completion events
    ''' need AddHandler. One WebClient instance does not allow a second asynchronous operation while
    ''' one is running.
    ''' </summary>
    Dim client As System.Net.WebClient
    ''' <summary>
    ''' Holds a frm_wait instance. The field starts as Nothing, so code that shows or closes it must
    ''' create it first or check for Nothing.
    ''' </summary>
    Dim fform As frm_wait
    ''' <summary>
    ''' Private business-layer object for XML data. It is Nothing until assigned, so each use
    ''' depends on an earlier assignment in this class.
    ''' </summary>
    Private objXmlData As XMLdata_BLL
    ''' <summary>
    ''' Private DesignationMaster reference. Like the other object fields here, it defaults to
    ''' Nothing.
    ''' </summary>
    Private objDesignation As DesignationMaster
    ''' <summary>
    ''' Both dsMain and dsTemp are DataSet references declared in one statement. Each starts as
    ''' Nothing, and assigning one does not affect the other.
    ''' </summary>
    Private dsMain, dsTemp As DataSet
    ''' <summary>
    ''' A Double field that starts at 0 until assigned.
    ''' </summary>
    Private dblSize As Double
    ''' <summary>
    ''' A Boolean field that starts as False. Any code that reads it before it is set sees False.
    ''' </summary>
    Private blnFlag As Boolean

    ''' <summary>
    ''' MdiMenuStrip is a second CustomMenuStrip beside CustomMenuUtilities. An item on one strip is
    ''' a different object from a like-named item on the other. The form's MainMenuStrip property,
    ''' not either field's name, decides which strip is used for menu merging and shortcut handling.
    ''' </summary>
    Friend WithEvents MdiMenuStrip As System.Windows.Forms.CustomMenuStrip
    Friend WithEvents mOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mHome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuNewDoc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuEditDoc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msmnuHouse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msmnuDept As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' mUserMngr and MenuUserMngr differ only in their prefixes, m and Menu, and are two objects.
    ''' The same pattern separates mGroupMngr and mOptions from the Menu-prefixed items.
    ''' </summary>
    Friend WithEvents mUserMngr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuUserMngr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStudentManagmnt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAccadmc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBizPartner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBizPartnerGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mGroupMngr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuChangeContext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuChangeLang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' MenuLogoff and MenuClose parallel LogOffToolStripMenuItem and ExitToolStripMenuItem. Each
    ''' pair is two objects, so code wired to one item does not run when the other is clicked.
    ''' </summary>
    Friend WithEvents MenuLogoff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSchoolYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSupplies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuppliesCategoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuppliesManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuthorisationDocumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripMenuItem44, 45, 40, 41 and the other default-numbered names are declared out of
    ''' numeric order. The number says nothing about where the item appears or which menu owns it;
    ''' only the collection holding the item shows that.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdmissionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdmissionManagmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem42 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCampus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StudentAttendanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DBExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportFirstEnrolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportQAReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportAcademichPerformance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportAnnouncment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExamWorkSheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReportCollection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MISReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInsightReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetNotetoolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetNoteAnecdoticToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EduCareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReportCardsGeneral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ReportSheetToolStripMenuItem5, 6 and 4 follow the unsuffixed ReportSheetToolStripMenuItem
    ''' out of order, and ReportCardsToolStripMenuItem1 to 3 follow ReportCardsToolStripMenuItem.
    ''' The suffixes only keep the identifiers unique, and each item needs its own Handles entry.
    ''' </summary>
    Friend WithEvents ReportSheetToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportSheetToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportSheetToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportCardsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportCardsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportCardsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportCardsToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EduCarePrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EduCarePrintToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsAnecdoticToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SharedFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txt_myfolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurriculumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' EduCarePrintToolStripMenuItem and its numbered forms 1 to 9 make ten fields, declared in
    ''' three runs rather than together. Four more items carry the same stem with a different
    ''' prefix: mnuEduCarePrintPDFV, mnuEduCarePrintDOMHTML, mnuEduCarePrintHTML and
    ''' mnuEduCarePrintPDF.
    ''' </summary>
    Friend WithEvents EduCarePrintToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EduCarePrintToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EduCarePrintToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EduCarePrintToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EduCarePrintToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EduCarePrintToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EduCarePrintToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideovideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebConferenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EduCarePrintToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEduCarePrintPDFV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEduCarePrintDOMHTML As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEduCarePrintHTML As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEduCarePrintPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Daily_Student_AttendanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Daily_Student_Attendance_CountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' mnu_DBExportXLS, DBExportToolStripMenuItem, ToolExportDBSlqSrveXLS, mnuESV2XLS and
    ''' mnuDatabaseToExcel are separate items. ToolExportDBSlqSrveXLS is spelled Slq as written, so
    ''' a search for Sql passes it over.
    ''' </summary>
    Friend WithEvents mnu_DBExportXLS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowMenuReportCards As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnnouncementsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhotoGalleryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhotoVideoLibraryMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mzn_archive_VidLibrary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mzn_articles_photoVid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhotoManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowMenuPlayGround As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripMenuItem12 to ToolStripMenuItem26 run in sequence here except for 24, which is
    ''' declared earlier. The numbering is no guide to menu order.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVideoArticles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuletinBoardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewRegistrationsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisteredUsersMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDatabase As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' mnuImportDatabase and mnuExportDatabase share the stem of mnuDatabase, but these
    ''' declarations set up no parent-child link between them. Nesting comes from DropDownItems, not
    ''' from names.
    ''' </summary>
    Friend WithEvents mnuImportDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExportDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBrasatiaNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuwebtelServer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTestChatPrj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdSqlSverXLSDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDBBrasatia23AC2ODL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolExportDBSlqSrveXLS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuESV2XLS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QASTUART4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExportDB2PDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToWordDB_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTestDumpSql As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDatabaseToExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem46 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem47 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem48 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem49 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem51 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem52 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem53 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem54 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem55 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem56 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem57 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem58 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem59 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem60 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGrantModule As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModuleAMreaport As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' mnuHelp and mnu_Help differ only by the underscore and are two items, and
    ''' HelpToolStripMenuItem and HelpFileToolStripMenuItem are two more. mnuAbout,
    ''' AboutToolStripMenuItem, AboutUsToolStripMenuItem and mnu_AboutUS form a similar group.
    ''' Finding every help or about entry takes a search for each name.
    ''' </summary>
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKnowledgeBase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CallCenterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnutestSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeployment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem61 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CHNGPWORDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem62 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem63 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem64 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem65 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem66 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem67 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintSetoolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Interval is an Integer count of milliseconds with a default of 100, and setting it below 1
    ''' throws ArgumentOutOfRangeException. An hour, for example, is 60 × 60 × 1000 = 3,600,000 ms,
    ''' far below the Integer limit of 2,147,483,647 ms, about 24.8 days. Longer waits have to count
    ''' ticks instead of raising Interval.
    ''' </summary>
    Friend WithEvents TimerHour As System.Windows.Forms.Timer
    ''' <summary>
    ''' tmrDwlVid and tmrDwlSwf are independent, each with its own Interval and Enabled state, so
    ''' stopping one leaves the other running. If the UI thread stays busy across several intervals,
    ''' a Windows Forms timer does not queue one Tick per missed interval; the pending ticks
    ''' collapse into one.
    ''' </summary>
    Friend WithEvents tmrDwlVid As System.Windows.Forms.Timer
    Friend WithEvents tmrDwlSwf As System.Windows.Forms.Timer
    ''' <summary>
    ''' MainWindoProgress is typed with the unqualified name uc_MdiMain, while Uc_MdiMain1 uses
    ''' NORROTIA.uc_MdiMain. Handles clauses bind per field, so a handler listing one field does not
    ''' receive the other field's events unless both are listed.
    ''' </summary>
    Friend WithEvents MainWindoProgress As uc_MdiMain
    ''' <summary>
    ''' An exception thrown in DoWork does not reach the caller of RunWorkerAsync. The worker
    ''' catches it and passes it to RunWorkerCompleted as e.Error. Reading e.Result there throws
    ''' TargetInvocationException when e.Error is set and InvalidOperationException when e.Cancelled
    ''' is True, so both have to be checked before e.Result.
    ''' </summary>
    Friend WithEvents bkwNetSignal As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' bkwStatus and bkwNetSignal are separate workers and can run at the same time on different
    ''' pool threads. A field of this class that both DoWork handlers touch is then shared across
    ''' threads, and BackgroundWorker adds no locking around it.
    ''' </summary>
    Friend WithEvents bkwStatus As System.ComponentModel.BackgroundWorker
    Friend WithEvents RegistrationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompanyCreationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditoreCreationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesignationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Despite Button in its name, this field is typed ToolStripMenuItem. It behaves as a menu item
    ''' with DropDownItems, and a ToolStripButton cannot be assigned to it.
    ''' </summary>
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateSoftwareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' BackupToolStripMenuItem and RestoreToolStripMenuItem sit beside
    ''' BackupRestoreToolStripMenuItem, BackupDataToolStripMenuItem, RestoreDataToolStripMenuItem,
    ''' BackupCertificateDataToolStripMenuItem, RestoreCertificateToolStripMenuItem and
    ''' mnu_DBBackup. Each is its own object with its own Click.
    ''' </summary>
    Friend WithEvents BackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' GenerateXMLToolStripMenuItem, mnu_GenXml, GenerateXMLMenuItem, GenerateXMLMGT7MenuItem and
    ''' GenerateXmlNew are five separate menu items. VB ignores case, so GenerateXML and GenerateXml
    ''' count as the same letters, and only the trailing words keep these names apart.
    ''' </summary>
    Friend WithEvents GenerateXMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutofillingDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditorsReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DirectorSpecificToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerateXBRLDocumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailsofWholly_jointToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinancialDetails_XBRL23AC_doc1VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' DetailedProfitAndLossToolStripMenuItem and DetailedProfitLossToolStripMenuItem differ only
    ''' by the word And, so a slip in a Handles clause binds the other item and still compiles.
    ''' DProfitLoss and frm_DetailedProfitLoss_Form are two screen fields, both typed
    ''' frm_DetailedProfitLoss.
    ''' </summary>
    Friend WithEvents DetailedProfitAndLossToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The pm-prefixed items, such as pmXBRLGenerate, pmmgt7 and pmfincialTaaging, form a second
    ''' set beside the ToolStrip-named ones. Their spellings, pmfincialTaaging included, have to be
    ''' matched letter for letter, though not in case, by every Handles clause and reference.
    ''' </summary>
    Friend WithEvents pmCapitalSub As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmLedgerFolioSub As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmXBRLGenerate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmmgt7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmfincialTaaging As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmAuthCap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmisscap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmppic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmshareAP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmshareAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmledgFolio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmshrepayemtdetl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmftgdel As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' pmchngefisyear parallels ChangeFinancialYearToolStripMenuItem, and pmtransshar parallels
    ''' TransferOfSharesToolStripMenuItem. Each pair is two items, and vuy, the field typed
    ''' Frm_Transdetails, caches one screen whichever item leads to it.
    ''' </summary>
    Friend WithEvents pmchngefisyear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmtransshar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmaddrespdetil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmAOC423 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmMGT73 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmMGT8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmMGT11sub As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmMGT14sub As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmEvote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmdspap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmrecptvch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmCompanyMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmgroupmast As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' bkwDowloadDVD is spelled Dowload as written and is a different object from the
    ''' mnu_DownloadVideo item. DoWork can pass progress out only through ReportProgress and its
    ''' outcome only through e.Result, and both arrive in handlers off the worker thread.
    ''' </summary>
    Friend WithEvents bkwDowloadDVD As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' worebackofmsg is a BackgroundWorker whose name is used as written. Handles clauses for its
    ''' DoWork, ProgressChanged and RunWorkerCompleted events must match it exactly, apart from
    ''' case.
    ''' </summary>
    Friend WithEvents worebackofmsg As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' This BackgroundWorker's identifier carries no readable meaning. What it does can only be
    ''' found from the handlers bound to it.
    ''' </summary>
    Friend WithEvents __n988af319139bfea146ca2abd As System.ComponentModel.BackgroundWorker
    Friend WithEvents mnu_SelectFY As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' mnu_Registration, mnu_Register, RegisterToolStripMenuItem and RegistrationToolStripMenuItem
    ''' are four items, and tmr_Registration and bkw_Registration are the timer and worker with
    ''' Registration in their names. Nothing in these declarations ties any item to that timer or
    ''' worker; only handlers can.
    ''' </summary>
    Friend WithEvents mnu_Registration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_AudtComments As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_GenXml As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_SetBusinessInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Register As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_View_Certificate As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' tmr_Schedule ticks only while Enabled is True. Its Tick shares the UI thread with every
    ''' other timer and handler here, so ticks from two timers never run at once, and a long tick
    ''' delays all the others.
    ''' </summary>
    Friend WithEvents tmr_Schedule As System.Windows.Forms.Timer
    Friend WithEvents mnu_CheckUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_AccountType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_DisclosureForCharitable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Form66 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_GetPackageBug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_DownloadVideo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_CapitalStructure As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_EquityShareBreakup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_XMLGen20B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_ProxySettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_AboutUS As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' tmr_Send_ReportHistory_offline and bkw_Send_Report_UseHistory are two components. If a Tick
    ''' starts the worker, the worker then runs on its own thread, and the next Tick can arrive
    ''' before it finishes.
    ''' </summary>
    Friend WithEvents tmr_Send_ReportHistory_offline As System.Windows.Forms.Timer
    Friend WithEvents bkw_Send_Report_UseHistory As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Windows Forms timers keep ticking while a modal dialog is open, because ShowDialog runs its
    ''' own message loop that still dispatches Tick. A tick from tmrForced_LogOut2 or any other
    ''' timer here can therefore fire while another screen is shown modally.
    ''' </summary>
    Friend WithEvents tmrForced_LogOut2 As System.Windows.Forms.Timer
    Friend WithEvents mnu_CreateUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_ChangePassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_ResetPassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_ImportBalanceSheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_ImportProfitLoss As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_ImportMultipleFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_PdfSign As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_AdminSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_DBBackup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Help As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The items named with the __n prefix have identifiers that carry no readable meaning. Which
    ''' entry each one is, and what it does, can only be learned from the item's own properties and
    ''' from the Handles clauses that name it. No spelling rule links them, so each name has to be
    ''' copied exactly.
    ''' </summary>
    Friend WithEvents __n2d88972e9536ba54deed37db As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nc8375c97ff4de7ffd388c9d4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nca358758f6d27e6cf4527293 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n9d1e0e2d9459d06523ad13e2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n2b4c342f5433ebe591a1da77 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n83891d7fe85c33e52c8b4e58 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nab897fbdedfa502b2d839b6a As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n332078622e9d44ebffd2e1df As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n7cb7c4547cf2653590d7a9ac As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n8f11b05da785e43e713d0377 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n3d73c0c831c942c1996ca667 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n19d2caac5b173e21e7f0e6a7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n907fc8ee5625eb4ce539e155 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n873003201bf934ec46e1bb3e As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nf25a3ecbac0116fdbb747757 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nae592fea7a46588094901044 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n0cbe2530826620a35c083d1e As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n2d37035d29adb13da1bc43a5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nf038decc242e73ab95e6a7bc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nba3f41a0f9a89d07b7bfb26e As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nb0dc5c381a7c21a3fa9fdc2b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n556fc67dccaa745d4770d698 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n742ef2bb209e9ea73760a276 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __ne52a17ac92fe77c8d553d5a4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nffd2b38b328fe2e10d03587f As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __ndc0e9c3658a1a3ed1ec94274 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n452ba1ddef80246c48be7690 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nf299791cddd3d6664f667084 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n68aa2e2ee5dff96e3355e6c7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n421dd6c30feb9149b349ae67 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n0ce3940bebf2b22a5d2108ec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n58f7b0780592032e4d8602a3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nb4cc09a903fa62a167ff8ad0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n9eefa461c6e7babd740914c9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nae73cbf5ed35a09a919057d9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n01ba4719c80b6fe911b091a7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nf0f639189843668f480629df As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n9652595f37edd08c51dfa265 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nab34c342b3b99152861b162b As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SH_2ToolStripMenuItem, SH_3ToolStripMenuItem, SH_6ToolStripMenuItem and
    ''' SH_10ToolStripMenuItem are separate from the FormNoSH items, and CHG_75ToolStripMenuItem is
    ''' separate from FormNoCHG7ToolStripMenuItem. Several cached screens come in pairs, such as
    ''' frmFormSH_6 with frmFormSH_6_Excel and frmFormSH_3 with frmFormSH_3Excel, and each field of
    ''' a pair caches its own screen.
    ''' </summary>
    Friend WithEvents SH_2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CHG_75ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MBPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MBP_3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MBP_4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SH_6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SH_10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SH_3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MCADownloadEFormsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Despite its Frm prefix, Frm_ShareCapital_xml is declared as a ToolStripMenuItem, not a form.
    ''' The share-capital screens are cached in frm_ShareCapital_form and FrmShare_Capital.
    ''' </summary>
    Friend WithEvents Frm_ShareCapital_xml As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TVSDetailsWithDivisorCompanies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MasterAttachmentDetailSheetTelecom2021_2b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherPerformaDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailedProfitLossToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' GenerateXmlNew is a menu item, while GenerateXmlNewFrm caches the frm_GenerateXmlNew screen
    ''' and FrmGenerateXml caches a frm_GenerateXml. The trailing New or Frm is the only sign of
    ''' which is which.
    ''' </summary>
    Friend WithEvents GenerateXmlNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AOC4MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommiteemasMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommiteeNewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoardMeetingMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecuritiesOfCompanyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TurnoveroptionMenuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerateXMLMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DirmemurunrationMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerateXMLMGT7MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form_8R1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DebenturesTransfermentmenuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DirectorsInforamtionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Additionaldetailsmenuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form29menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CapitalstructuremenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NomnationmenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This menu item's identifier is the same as the type of the FormINC29ParposedName_Form field.
    ''' A search for the name finds both, and the spelling Parposed has to be kept for either to
    ''' resolve.
    ''' </summary>
    Friend WithEvents FormINC29ParposedName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MATInformationMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DirDtsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartnerFirmMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' FromImportxml begins with From, not Form, so a search for FormImport or for the
    ''' Form-prefixed items passes over it.
    ''' </summary>
    Friend WithEvents FromImportxml As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CertificateofnottakeincMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Registeredoffice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultiXMLFormAoc4ile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailsofBeneficialInterestInSharesOfTheCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents achievedetails As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Form2ToolStripMenuItem and Form2Menuitem are two items, and frm_Form2_Form caches the
    ''' frm_Form2 screen. Form3MnuCreate is a separate item with a different naming pattern.
    ''' </summary>
    Friend WithEvents Form2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenAchievedetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeclartionOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form3MnuCreate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareholdingLtm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form2Menuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompanyauditorreportMenu As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' MCA21FormMGT_14 and pmMGT14sub are separate items. MCA21FormMGT_14 has an underscore that
    ''' pmMGT14sub lacks.
    ''' </summary>
    Friend WithEvents MCA21FormMGT_14 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' OtherFormMenuItem and OtherFormsToolStripMenuItem differ by a single s and are two objects.
    ''' A Handles clause naming the wrong one still compiles.
    ''' </summary>
    Friend WithEvents OtherFormMenuItem As System.Windows.Forms.ToolStripMenuItem
    ' The screens this window opens, kept between clicks so a click reuses a live one.
    Private frmCompany As Frm_CompanyMas
    ''' <summary>
    ''' Every field in this list starts as Nothing. A form opened with Show is disposed when it
    ''' closes, but the field keeps pointing at it, so a reuse check has to test IsDisposed as well
    ''' as Nothing; Show on a disposed form throws ObjectDisposedException. A form opened with
    ''' ShowDialog is only hidden on close and can be shown again.
    ''' </summary>
    Private frmRegister_SH_2 As Register_SH_2
    Private frmFrmSHExealReport As FrmSHExealReport
    Private frmFormCHG7 As FormCHG7
    Private frmFrmCHGExcel As FrmCHGExcel
    Private frmForm_MBP As Form_MBP
    Private frmFrm_MBPExcel1 As Frm_MBPExcel1
    Private frmRegisterMBP_3 As RegisterMBP_3
    Private frmFrmMBP_3Excel As FrmMBP_3Excel
    Private frmFormSH_6 As FormSH_6
    Private frmFormSH_6_Excel As FormSH_6_Excel
    Private frmFormSH_10 As FormSH_10
    Private frmFormSHEX_10 As FormSHEX_10
    Private frmFormSH_3 As FormSH_3
    Private frmFormSH_3Excel As FormSH_3Excel
    ''' <summary>
    ''' FrmCompanyMas, OBJcomp and frmCompany are three fields typed Frm_CompanyMas. Each holds its
    ''' own reference, so testing one for Nothing or IsDisposed says nothing about the others, and
    ''' they can point at different live instances at once. The underscore alone separates
    ''' FrmCompanyMas from its type name.
    ''' </summary>
    Private FrmCompanyMas As Frm_CompanyMas
    Private frmDocumentWord As frmWrdAutomation
    Private OBJcomp As Frm_CompanyMas
    Private frmAuditor As Frm_AuditorMaster
    ''' <summary>
    ''' Because the field is typed Object, member calls on it are bound at run time, which compiles
    ''' only with Option Strict Off. A misspelt member then fails only when the line runs, with
    ''' MissingMemberException. VB treats Frmrestore and frmRestore as one identifier, so both
    ''' spellings reach this single field.
    ''' </summary>
    Private Frmrestore As Object ' holds frm_restoredataBase or Frm_RestoreDeleteComp (the pieces spell it Frmrestore and frmRestore)
    Private FrmGenerateXml As frm_GenerateXml
    Private FrmSubsidiaryNew As frm_SubsidiaryNew
    Private frmSubsdairy As frm_Subsidiary
    Private frmDirList As FrmDirectorList
    Private frmNewFinanceEntry As frm_FinancialTaggingAOC4
    Private frmFinancialTag As frm_FinancialTagging
    Private frmDetailwrtCmply As frm_DetailswrtCompanies
    Private frmf23AC As frm_FinancialParameters_23ACA
    Private DProfitLoss As frm_DetailedProfitLoss
    ''' <summary>
    ''' vtz and frmNewFinanceEntry are both typed frm_FinancialTaggingAOC4, and vrg and
    ''' frmFinancialTag are both typed frm_FinancialTagging. Each pair gives two separate slots, so
    ''' a screen cached in one is not found by a check on the other, and the two slots can hold two
    ''' open copies of the same screen.
    ''' </summary>
    Private vtz As frm_FinancialTaggingAOC4
    Private vrg As frm_FinancialTagging
    Private vum As frm_AuthorisedCapital
    Private vup As frm_issuedcaptial
    Private vuq As frm_PaidUpShareCapital
    ''' <summary>
    ''' vus and vur have different types, frm_ShareApplicationMaster_NewOrUpdate and
    ''' frm_ShareApplicationMaster, and vuv and vuu likewise hold frm_ShareAllotmentList and
    ''' frm_ShareAllotment. The three-letter names give no hint of the screen; the declared type is
    ''' the only guide.
    ''' </summary>
    Private vus As frm_ShareApplicationMaster_NewOrUpdate
    Private vur As frm_ShareApplicationMaster
    Private vuv As frm_ShareAllotmentList
    Private vuu As frm_ShareAllotment
    Private vuw As frm_LedgerFolio
    Private vux As frm_SharePaymentDetail
    Private vuy As Frm_Transdetails
    Private vva As frm_DetlSpecBnkNotes
    Private frmFinParameter As frm_FinParameter
    Private frmCertList As frm_CertList
    Private frmAccountType As frm_AccountType
    ''' <summary>
    ''' frmFORM66 is typed frm_FORM66, and the underscore is what separates field from type. VB
    ''' would treat frmFORM66 and frmForm66 as the same name.
    ''' </summary>
    Private frmFORM66 As frm_FORM66
    Private frmCapitalStructure As frm_CapitalStructure
    Private frmEquityShareBreakup As frm_EquityShareBreakup
    Private frmXMLGen20B As frm_XMLGen20B
    Private frmAudtComments As AudtComments
    ''' <summary>
    ''' The type is written namespace-qualified as WMCASRV.frm_DBBackup, so it is looked up inside
    ''' WMCASRV rather than through the Imports at the top. mnu_DBBackup is the menu item with the
    ''' matching name.
    ''' </summary>
    Private frmDBBackup As WMCASRV.frm_DBBackup
    Private frmGenerateXML23ACA As frm_GenerateXML23ACA
    Private FrmDeleteComp As Frm_DeleteComp
    Private DPT3Frm As FORMDPT_3
    Private frmRegisterMBP_4 As RegisterMBP_4
    Private frmFormRegister As FormRegister
    Private frmRegisterKmp_Ex As RegisterKmp_Ex
    Private frm_ShareCapital_form As frm_ShareCapital
    Private FrmDetailswrtCompaniesNew As frm_DetailswrtCompaniesNew
    ''' <summary>
    ''' frm_FinancialParameters_23ACA_Form and frmf23AC share the type
    ''' frm_FinancialParameters_23ACA, and frm_DetailedProfitLoss_Form and DProfitLoss share
    ''' frm_DetailedProfitLoss. Each pair gives two independent cache slots for one screen type.
    ''' </summary>
    Private frm_FinancialParameters_23ACA_Form As frm_FinancialParameters_23ACA
    Private frm_DetailedProfitLoss_Form As frm_DetailedProfitLoss
    Private GenerateXmlNewFrm As frm_GenerateXmlNew
    Private formaoc4form As formAOC4
    ''' <summary>
    ''' FrmShare_Capital, typed Frm_Share_Capital, is a different field with a different type from
    ''' frm_ShareCapital_form, typed frm_ShareCapital. Both differ from the menu item
    ''' Frm_ShareCapital_xml. Underscore placement is the only difference between some of these
    ''' names, so they have to be copied exactly.
    ''' </summary>
    Private FrmShare_Capital As Frm_Share_Capital
    Private FrmShareHolding As Frm_ShareHolding
    ''' <summary>
    ''' GenerateXML23ACAFrm is typed frm_GenerateXML23ACANew, while frmGenerateXML23ACA is typed
    ''' frm_GenerateXML23ACA. The New suffix names a different type, so the two fields cache
    ''' different screens.
    ''' </summary>
    Private GenerateXML23ACAFrm As frm_GenerateXML23ACANew
    Private FrmAdditionaldetails As Additionaldetails
    Private FrmGenerateMGT7 As Frm_genrateMGT7
    Private FrmDebenturesTransfer As DebenturesTransfer
    Private FrmDirectorMas As Frm_DirectorMas
    Private FormINC_29_Form As FormINC_29
    Private FormINC29Capitalstruct_Form As FormINC29Capitalstruct
    Private FormINC29Nomnation_Form As FormINC29Nomnation
    Private FormINC29ParposedName_Form As FormINC29ParposedName
    Private FrmNonIndividual_Form As FrmNonIndividual
    Private FormNoINC_Form As FormNoINC
    ''' <summary>
    ''' Frmregdir__Form has a double underscore before Form. A single-underscore spelling is a
    ''' different name that is not declared here, so it would not compile.
    ''' </summary>
    Private Frmregdir__Form As Frmregdir
    Private FrmTelecom_MGT15_16 As FormMGT_15vb
    Private frmAdminPwd As frm_AdminPwd
    ''' <summary>
    ''' The fb fields cache screens typed frm_Form23, frm_FormGNL2, frm_Form1A, frm_Form8,
    ''' frm_FormMBP1, frm_Form17, frm_FormGNL3, frm_Form32 and frm_Form5. fbfrm1A has no underscore
    ''' after fb, unlike the rest, and a search for fb_ misses it.
    ''' </summary>
    Private fb_form23 As frm_Form23
    Private fb_GNL2 As frm_FormGNL2
    Private fbfrm1A As frm_Form1A
    Private FrmADT1 As FormADT_1
    Private fb_form8 As frm_Form8
    ''' <summary>
    ''' boardmeetingfrm is typed Frm_BoaeMeeting, spelled as written, so a search for BoardMeeting
    ''' finds BoardMeetingMenuItem and BoardMeetingMasterToolStripMenuItem but not this type.
    ''' </summary>
    Private boardmeetingfrm As Frm_BoaeMeeting
    Private frm_Form2_Form As frm_Form2
    Private vvb As frm_CompMasterList
    Private fb_MBP1 As frm_FormMBP1
    Private fb_form17 As frm_Form17
    Private fb_GNL3 As frm_FormGNL3
    Private fb_frm32 As frm_Form32
    Private fb_form5 As frm_Form5
    Private CommiteemasFrm As Frm_CommiteeMaster
    ''' <summary>
    ''' frm_OpenDlg caches a frm_OpenDialog. Like the other screen fields it is Private, so only
    ''' code in this class can read or reset the cached instance.
    ''' </summary>
    Private frm_OpenDlg As frm_OpenDialog
    ' The capital screens name the MDI parent vqv; it is this window.
    Private ReadOnly Property vqv As MdiMain
        Get
            ' Returning Me means each read of vqv yields this same form object and creates no new
            ' window. Code that uses vqv and code that uses Me act on one instance, fields and
            ' menus included. The property is ReadOnly, so vqv cannot be redirected to another
            ' window.
            Return Me
        End Get
    End Property
End Class
