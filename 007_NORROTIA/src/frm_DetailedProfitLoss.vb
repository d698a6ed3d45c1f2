Imports System.Runtime.InteropServices
Imports WebControl
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Threading.Thread
Imports BrasatiaException
Imports BrasatiaException.BrasatiaException
Imports NORROTIA.ARSL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_DetailedProfitLoss
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    ''' <summary>
    ''' Expenditure entry boxes come in pairs that differ only by the _pre or _curr suffix, one per
    ''' year, and both members of a pair share one lbl_expen_ label; any new item needs both boxes
    ''' and its label to keep the grid symmetric.
    ''' </summary>
    Friend WithEvents txt_expen_total_expen_forgn_exchg_pre As WebControl.WebTextBox
    Friend WithEvents txt_expen_dividend_paid_pre As WebControl.WebTextBox
    Friend WithEvents txt_expen_exp_acct_othr_matters_pre As WebControl.WebTextBox
    Friend WithEvents txt_expen_exp_acct_interest_pre As WebControl.WebTextBox
    Friend WithEvents txt_expen_exp_acct_profess_consult_fee_pre As WebControl.WebTextBox
    Friend WithEvents txt_expen_exp_acct_know_how_pre As WebControl.WebTextBox
    Friend WithEvents txt_expen_exp_acct_royalty_pre As WebControl.WebTextBox
    Friend WithEvents txt_expen_total_expen_forgn_exchg_curr As WebControl.WebTextBox
    Friend WithEvents txt_expen_dividend_paid_curr As WebControl.WebTextBox
    Friend WithEvents txt_expen_exp_acct_othr_matters_curr As WebControl.WebTextBox
    Friend WithEvents txt_expen_exp_acct_interest_curr As WebControl.WebTextBox
    Friend WithEvents txt_expen_exp_acct_profess_consult_fee_curr As WebControl.WebTextBox
    Friend WithEvents txt_expen_exp_acct_know_how_curr As WebControl.WebTextBox
    Friend WithEvents txt_expen_exp_acct_royalty_curr As WebControl.WebTextBox
    Friend WithEvents lbl_expen_total_expen_forgn_exchg As System.Windows.Forms.Label
    Friend WithEvents lbl_expen_dividend_paid As System.Windows.Forms.Label
    Friend WithEvents lbl_expen_exp_acct_othr_matters As System.Windows.Forms.Label
    Friend WithEvents lbl_expen_exp_acct_interest As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' Import value boxes for capital goods, components and spare parts, and raw material follow
    ''' the same _pre and _curr pairing as the other expenditure boxes, each pair labelled by the
    ''' matching lbl_expen_import_goods_cif_ label.
    ''' </summary>
    Friend WithEvents txt_expen_import_goods_cif_capital_goods_pre As WebControl.WebTextBox
    Friend WithEvents txt_expen_import_goods_cif_comp_spare_parts_pre As WebControl.WebTextBox
    Friend WithEvents txt_expen_import_goods_cif_raw_material_pre As WebControl.WebTextBox
    Friend WithEvents txt_expen_import_goods_cif_capital_goods_curr As WebControl.WebTextBox
    Friend WithEvents txt_expen_import_goods_cif_comp_spare_parts_curr As WebControl.WebTextBox
    Friend WithEvents txt_expen_import_goods_cif_raw_material_curr As WebControl.WebTextBox
    Friend WithEvents lbl_expen_exp_acct_profess_consult_fee As System.Windows.Forms.Label
    Friend WithEvents lbl_expen_exp_acct_know_how As System.Windows.Forms.Label
    Friend WithEvents lbl_expen_exp_acct_royalty As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lbl_expen_import_goods_cif_capital_goods As System.Windows.Forms.Label
    Friend WithEvents lbl_expen_import_goods_cif_comp_spare_parts As System.Windows.Forms.Label
    Friend WithEvents lbl_expen_import_goods_cif_raw_material As System.Windows.Forms.Label
    ''' <summary>
    ''' Previous-year earnings boxes are declared here, apart from their current-year twins further
    ''' down; the two blocks list the same items in the same order, so renaming or adding an
    ''' earnings item means touching both blocks and the matching lbl_earn_ label.
    ''' </summary>
    Friend WithEvents txt_earn_tot_earn_forgn_exchane_pre As WebControl.WebTextBox
    Friend WithEvents txt_earn_other_income_pre As WebControl.WebTextBox
    Friend WithEvents txt_earn_profess_consult_fees_pre As WebControl.WebTextBox
    Friend WithEvents txt_earn_know_how_pre As WebControl.WebTextBox
    Friend WithEvents txt_earn_royalty_pre As WebControl.WebTextBox
    Friend WithEvents txt_earn_interest_dividend_pre As WebControl.WebTextBox
    Friend WithEvents txt_earn_exp_goods_cal_fob_pre As WebControl.WebTextBox
    Friend WithEvents lbl_earn_tot_earn_forgn_exchane As System.Windows.Forms.Label
    Friend WithEvents lbl_earn_other_income As System.Windows.Forms.Label
    Friend WithEvents lbl_earn_profess_consult_fees As System.Windows.Forms.Label
    Friend WithEvents lbl_earn_know_how As System.Windows.Forms.Label
    Friend WithEvents lbl_earn_royalty As System.Windows.Forms.Label
    Friend WithEvents lbl_earn_interest_dividend As System.Windows.Forms.Label
    Friend WithEvents lbl_earn_exp_goods_cal_fob As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' Current-year earnings boxes mirror the previous-year block above one for one, suffix _curr
    ''' instead of _pre.
    ''' </summary>
    Friend WithEvents txt_earn_tot_earn_forgn_exchane_curr As WebControl.WebTextBox
    Friend WithEvents txt_earn_other_income_curr As WebControl.WebTextBox
    Friend WithEvents txt_earn_profess_consult_fees_curr As WebControl.WebTextBox
    Friend WithEvents txt_earn_know_how_curr As WebControl.WebTextBox
    Friend WithEvents txt_earn_royalty_curr As WebControl.WebTextBox
    Friend WithEvents txt_earn_interest_dividend_curr As WebControl.WebTextBox
    Friend WithEvents txt_earn_exp_goods_cal_fob_curr As WebControl.WebTextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    ''' <summary>
    ''' BackgroundWorker runs its DoWork handler on a thread-pool thread, so any code there must not
    ''' touch these controls directly; control updates belong in the RunWorkerCompleted or
    ''' ProgressChanged handlers, which run back on the thread that started the worker when it was
    ''' started from the UI thread.
    ''' </summary>
    Friend WithEvents bkw_filldata As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label85 As System.Windows.Forms.Label
    ''' <summary>
    ''' btn_previous and btn_next are distinct from btn_PreviousForm below, despite the similar
    ''' names.
    ''' </summary>
    Friend WithEvents btn_previous As System.Windows.Forms.Button
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents btn_PreviousForm As System.Windows.Forms.Button

    Private wait As frm_wait
    Private _Exp As BrasatiaException.BrasatiaException
    Dim Update_flag As Integer
    Dim Detailed_BLL As W23ACBLL.Forgnexchanearnexpdetail_BLL
    ''' <summary>
    ''' Despite its name, dt holds a whole DataSet rather than a single DataTable.
    ''' </summary>
    Dim dt As DataSet
    Dim xmlfilepath As String
    ''' <summary>
    ''' reault is a second DataSet, kept separate from dt.
    ''' </summary>
    Dim reault As DataSet

    ''' <summary>
    ''' InitializeComponent creates every control and assigns it to the WithEvents fields above, so
    ''' any code that reads or wires those fields must come after this call; until it runs, every
    ''' control field is Nothing.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws, so the window handle and child controls are still released.
        Try
            ' disposing is True only on an explicit Dispose call, not from the finalizer, and
            ' managed objects such as the component container may only be touched in that case.
            If disposing Then
                ' components stays Nothing when the designer added no component that needs the
                ' container, so it is checked before use.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' The base Form Dispose releases the window handle and disposes the child controls,
            ' which include all the text boxes, labels and buttons declared above.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
