<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_MdiMain
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents VEforms As FormContCS.vSplitButton
    Friend WithEvents VSplitButton1 As FormContCS.vSplitButton
    Friend WithEvents Vtm_master As FormContCS.vSplitButton
    Friend WithEvents VRegister As FormContCS.vSplitButton
    Friend WithEvents Vutilites As FormContCS.vSplitButton
    Friend WithEvents VMGT7 As FormContCS.vSplitButton
    Friend WithEvents VAoc4 As FormContCS.vSplitButton
    Friend WithEvents VButton1 As FormContCS.vButton
    Friend WithEvents ConMGT1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareLedgerFolioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SharePaymentDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransferOfSharesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SWQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalanceSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfitLossAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShareCapitalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditorsCommentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EarningAndExpenseDetailsInForeignExchangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CSRRPTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrincipalProductsOrServicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeneratePDFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextRegis As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Contextdrafting As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctextmaster As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModifyCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PersonalDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdditionalDetailForDIR3INC29ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InterestInOtherEntitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Contexteform As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormCHG1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormCHG4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormSH7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormPAS3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormDIR12ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormINC1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormINC22ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormDPT3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormADT1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormMGT14ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormMGT15ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormGNL2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormGNL3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextUtility As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SingleFormMGT7FormAOC4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultipleFormMGT7FormAOC4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteExcelTemplateAOC4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompanyFinancialPeriodToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MCALoginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMGT As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SharesDebenturesTransferDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeneratePDFToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VBubbleBar1 As FormContCS.vBubbleBar
    Friend WithEvents VButton8 As FormContCS.vButton
    Friend WithEvents VButton7 As FormContCS.vButton
    Friend WithEvents VButton6 As FormContCS.vButton
    Friend WithEvents VButton5 As FormContCS.vButton
    Friend WithEvents VButton4 As FormContCS.vButton
    Friend WithEvents VButton3 As FormContCS.vButton
    Friend WithEvents VButton2 As FormContCS.vButton
    Friend WithEvents VButton9 As FormContCS.vButton

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Private frmWait As frm_wait
End Class
