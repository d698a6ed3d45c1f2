Imports W23ACBLL
Imports WebControl
Imports System.Windows.Forms
Imports Brasatia.Web.WebUtil23AC
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_ShareCapital
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the component container throws,
        ' so the form's window handle and base resources are still released.
        Try
            ' disposing is True only on an explicit Dispose call; on the finalizer path (False)
            ' managed objects such as the container are left alone, since they may already have
            ' been finalized.
            If disposing Then
                ' components stays Nothing when the designer added no container-owned components,
                ' so this check avoids a NullReferenceException.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in another part of this partial class bind through Handles clauses;
    ''' every control field is Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_tot_amt_shr_cap_rpt_prd As System.Windows.Forms.Label
    Friend WithEvents lbl_other As System.Windows.Forms.Label
    Friend WithEvents lbl_emp_stck_opt_plan As System.Windows.Forms.Label
    Friend WithEvents lbl_oth_pref_allot As System.Windows.Forms.Label
    Friend WithEvents lbl_pref_allot_dbt_shr As System.Windows.Forms.Label
    Friend WithEvents lbl_oth_pvt_placement As System.Windows.Forms.Label
    Friend WithEvents lbl_pvt_place_debt_shr As System.Windows.Forms.Label
    Friend WithEvents lbl_right_issue As System.Windows.Forms.Label
    Friend WithEvents lbl_bonus_issue As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its txt_ prefix this field is a Label. The public-issue total entry box is
    ''' txt_tot_public_Issue, which does not follow the txt_total_ pattern of the other rows.
    ''' </summary>
    Friend WithEvents txt_total_public_Issue As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl_public_Issue As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    ''' <summary>
    ''' The WebTextBox fields form a grid of three columns, prefixed txt_total_, txt_pref_ and
    ''' txt_equity_. Each column has the same ten rows, from public issue down to the total amount
    ''' row, so there are 30 boxes in all.
    ''' </summary>
    Friend WithEvents txt_total_tot_amt_shr_cap_rpt_prd As WebControl.WebTextBox
    Friend WithEvents txt_total_other As WebControl.WebTextBox
    Friend WithEvents txt_total_emp_stck_opt_plan As WebControl.WebTextBox
    Friend WithEvents txt_total_oth_pref_allot As WebControl.WebTextBox
    Friend WithEvents txt_total_oth_pvt_placement As WebControl.WebTextBox
    Friend WithEvents txt_total_pvt_place_debt_shr As WebControl.WebTextBox
    Friend WithEvents txt_total_pref_allot_dbt_shr As WebControl.WebTextBox
    Friend WithEvents txt_total_right_issue As WebControl.WebTextBox
    Friend WithEvents txt_total_bonus_issue As WebControl.WebTextBox
    Friend WithEvents txt_tot_public_Issue As WebControl.WebTextBox
    Friend WithEvents txt_pref_tot_amt_shr_cap_rpt_prd As WebControl.WebTextBox
    Friend WithEvents txt_pref_other As WebControl.WebTextBox
    Friend WithEvents txt_pref_emp_stck_opt_plan As WebControl.WebTextBox
    Friend WithEvents txt_pref_oth_pref_allot As WebControl.WebTextBox
    Friend WithEvents txt_pref_oth_pvt_placement As WebControl.WebTextBox
    Friend WithEvents txt_pref_pvt_place_debt_shr As WebControl.WebTextBox
    Friend WithEvents txt_pref_pref_allot_dbt_shr As WebControl.WebTextBox
    Friend WithEvents txt_pref_right_issue As WebControl.WebTextBox
    Friend WithEvents txt_pref_bonus_issue As WebControl.WebTextBox
    Friend WithEvents txt_pref_public_Issue As WebControl.WebTextBox
    Friend WithEvents txt_equity_tot_amt_shr_cap_rpt_prd As WebControl.WebTextBox
    Friend WithEvents txt_equity_other As WebControl.WebTextBox
    Friend WithEvents txt_equity_emp_stck_opt_plan As WebControl.WebTextBox
    Friend WithEvents txt_equity_oth_pref_allot As WebControl.WebTextBox
    Friend WithEvents txt_equity_oth_pvt_placement As WebControl.WebTextBox
    Friend WithEvents txt_equity_pvt_place_debt_shr As WebControl.WebTextBox
    Friend WithEvents txt_equity_pref_allot_dbt_shr As WebControl.WebTextBox
    Friend WithEvents txt_equity_right_issue As WebControl.WebTextBox
    Friend WithEvents txt_equity_bonus_issue As WebControl.WebTextBox
    Friend WithEvents txt_equity_public_Issue As WebControl.WebTextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A BackgroundWorker runs DoWork on a thread-pool thread, so code in that handler must not
    ''' touch these controls. RunWorkerCompleted and ProgressChanged are raised on the UI thread
    ''' when the worker was started from it.
    ''' </summary>
    Friend WithEvents bkw_filldata As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_num_shrholder_shrs_alloted As System.Windows.Forms.Label
    ''' <summary>
    ''' The shareholder count is a single box with no equity, preference or total variant, unlike
    ''' the amount rows.
    ''' </summary>
    Friend WithEvents txt_num_shrholder_shrs_alloted As WebControl.WebTextBox
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents btn_Previous As System.Windows.Forms.Button

    ''' <summary>
    ''' Dim at class level declares a Private field, giving it the same access as the Private fields
    ''' beside it.
    ''' </summary>
    Dim frmWait As frm_wait
    Private Webtelexception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' msgid starts at 0 until it is assigned.
    ''' </summary>
    Dim msgid As Integer
    Private objApprovedShareCapital_bll As ShareCapitaldetail_BLL
    Private Constant_BLL As W23ACBLL.FinancialParameter_BLL
    ''' <summary>
    ''' This field holds Nothing until it is assigned, so any code that reads its tables must run
    ''' after it is filled.
    ''' </summary>
    Dim dtsKeyValuePair As DataSet
    Dim ThePlugInCode As String

    ''' <summary>
    ''' InitializeComponent must run first. New itself assigns none of the non-control fields
    ''' declared above, so they keep their default values (Nothing, or 0 for msgid) until other
    ''' members set them.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub


End Class
