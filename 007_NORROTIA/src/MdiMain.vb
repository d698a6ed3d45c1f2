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
    Friend WithEvents CompanyMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModifyCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesignationMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents SubsidiaryCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DirectorListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' VB identifiers are case-insensitive, so FORM23ACAToolStripMenuItem and
    ''' Form23ACAToolStripMenuItem1 would be the same name without the trailing 1. Renaming either
    ''' to drop the suffix causes a duplicate declaration error.
    ''' </summary>
    Friend WithEvents FORM23ACAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form23ACToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form23ACAToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The numbered suffixes on this item and on FinancialParametersToolStripMenuItem3 only keep
    ''' the identifiers apart from FinancialParametersToolStripMenuItem. They are separate menu
    ''' items, and each needs its own handler or a shared Handles list.
    ''' </summary>
    Friend WithEvents FinancialParametersToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents Form66ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form20BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CapitalStructureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EquityShareBreakupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form20BToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents ChangePasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetUninstallTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalanceSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfitLossToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PdfSignerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupCertificateDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreCertificateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form33ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WordUtilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EFormsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNo33ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNo64ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompanyActToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoGNL2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormNoGNL2WithToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttacToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents DeleteCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherFormsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents CommitteeMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoardMeetingMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrincipalProductsOrServicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoOfDirAndKMPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormMGT7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SharesDebenturesTransferDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdditionalDetailForDIR3INC29ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents AuthorisedCapitalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IssuedCapitalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaidUpShareCapitalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareApplicatonMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareAllotmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareLedgerFolioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SharePaymentDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteExcelTempleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckNewUPDATEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransferOfSharesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents CompanyListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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

End Class
