Imports W23ACBLL
Imports W23ACEntity
Imports BrasatiaException
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_ShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in this class attach to these controls through Handles clauses, and
    ''' assigning a different control to one of these fields moves those handlers onto the new
    ''' control. Like every field here, each one stays Nothing until the constructor's
    ''' InitializeComponent call runs.
    ''' </summary>
    Friend WithEvents lbl_classname As System.Windows.Forms.Label
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_facevalue As System.Windows.Forms.Label
    ''' <summary>
    ''' Face value, authorised, issued, subscribed and paid-up each have a box with the suffix 1, 2
    ''' or 3. Keep these suffixes in step when adding or renaming a box in any one of these groups.
    ''' </summary>
    Friend WithEvents Txt_FaceValue1 As WebControl.WebTextBox
    Friend WithEvents Txt_FaceValue2 As WebControl.WebTextBox
    Friend WithEvents Txt_FaceValue3 As WebControl.WebTextBox
    Friend WithEvents Lbl_Eqt_Share As System.Windows.Forms.Label
    Friend WithEvents lbl_PaidUp As System.Windows.Forms.Label
    Friend WithEvents txt_Eqt_Auth1 As WebControl.WebTextBox
    Friend WithEvents Txt_Eqt_paid3 As WebControl.WebTextBox
    Friend WithEvents txt_Eqt_Auth2 As WebControl.WebTextBox
    Friend WithEvents Txt_Eqt_paid2 As WebControl.WebTextBox
    Friend WithEvents lbl_Nom_value As System.Windows.Forms.Label
    Friend WithEvents Txt_Eqt_paid1 As WebControl.WebTextBox
    Friend WithEvents txt_Eqt_Auth3 As WebControl.WebTextBox
    Friend WithEvents lbl_sub_cap As System.Windows.Forms.Label
    Friend WithEvents Lbl_total_val As System.Windows.Forms.Label
    Friend WithEvents lbl_Issued_cap As System.Windows.Forms.Label
    Friend WithEvents Txt_Issu_Cap1 As WebControl.WebTextBox
    Friend WithEvents Lbl_Auth_cap As System.Windows.Forms.Label
    Friend WithEvents Txt_Issu_Cap2 As WebControl.WebTextBox
    Friend WithEvents Txt_sub_cap3 As WebControl.WebTextBox
    Friend WithEvents Txt_Issu_Cap3 As WebControl.WebTextBox
    Friend WithEvents Txt_sub_cap2 As WebControl.WebTextBox
    Friend WithEvents Txt_sub_cap1 As WebControl.WebTextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These two free-text boxes are declared with the two lbl_otherSpecify labels, so each "other"
    ''' line carries its own description.
    ''' </summary>
    Friend WithEvents Txt_other2 As WebControl.WebTextBox
    Friend WithEvents Txt_other1 As WebControl.WebTextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lbl_otherSpecify2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The suffixes do not line up across a row. For example, Txt_NumSh17 is declared with
    ''' Txt_tot_prem16, and Txt_NumSh3 with Txt_tot_prem2. Look a box up by its exact name, and do
    ''' not assume that the same number means the same row.
    ''' </summary>
    Friend WithEvents Txt_NumSh17 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem16 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt17 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt17 As WebControl.WebTextBox
    Friend WithEvents lbl_reduShare As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh16 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem15 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt16 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt16 As WebControl.WebTextBox
    Friend WithEvents lbl_Sharefofiled As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh15 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem14 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt15 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt15 As WebControl.WebTextBox
    Friend WithEvents lbl_byBackShare As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh14 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem13 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt14 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt14 As WebControl.WebTextBox
    Friend WithEvents lbl_Decraseyear As System.Windows.Forms.Label
    ''' <summary>
    ''' This total row uses an unsuffixed box and then boxes suffixed 2, 3 and 4, not 1 to 4.
    ''' Txt_total_incrase follows the same pattern below, while Txt_Atthe runs 1 to 4.
    ''' </summary>
    Friend WithEvents Txt_totladescrase As WebControl.WebTextBox
    Friend WithEvents Txt_totladescrase4 As WebControl.WebTextBox
    Friend WithEvents Txt_totladescrase2 As WebControl.WebTextBox
    Friend WithEvents Txt_totladescrase3 As WebControl.WebTextBox
    Friend WithEvents lbl_otherSpecify1 As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh12 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem11 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt12 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt12 As WebControl.WebTextBox
    Friend WithEvents lbl_Gd As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh11 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem10 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt11 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt11 As WebControl.WebTextBox
    Friend WithEvents lbl_debancture As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh10 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem9 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt10 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt10 As WebControl.WebTextBox
    Friend WithEvents lbl_prefanse As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh9 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem8 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt9 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt9 As WebControl.WebTextBox
    Friend WithEvents lbl_Sweat As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh8 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem7 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt8 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt8 As WebControl.WebTextBox
    Friend WithEvents lbl_esop As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh7 As WebControl.WebTextBox
    Friend WithEvents lbl_private As System.Windows.Forms.Label
    Friend WithEvents Txt_tot_prem6 As WebControl.WebTextBox
    Friend WithEvents Txt_NumSh6 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt7 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem5 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt7 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt6 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt6 As WebControl.WebTextBox
    Friend WithEvents lbl_Bonas As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh5 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem4 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt5 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt5 As WebControl.WebTextBox
    Friend WithEvents lbl_Right As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh4 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem3 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt4 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt4 As WebControl.WebTextBox
    Friend WithEvents lbl_Public As System.Windows.Forms.Label
    Friend WithEvents Txt_NumSh3 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prem2 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt3 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt3 As WebControl.WebTextBox
    Friend WithEvents lbl_incarse As System.Windows.Forms.Label
    Friend WithEvents Txt_total_incrase As WebControl.WebTextBox
    Friend WithEvents Txt_total_incrase4 As WebControl.WebTextBox
    Friend WithEvents Txt_total_incrase2 As WebControl.WebTextBox
    Friend WithEvents Txt_total_incrase3 As WebControl.WebTextBox
    Friend WithEvents lbl_Atbeg As System.Windows.Forms.Label
    ''' <summary>
    ''' The opening row has number, nominal and paid-up boxes but no premium box. Premium suffixes
    ''' therefore start one step behind the other columns.
    ''' </summary>
    Friend WithEvents Txt_NumSh1 As WebControl.WebTextBox
    Friend WithEvents Txt_TotalNom_Amt1 As WebControl.WebTextBox
    Friend WithEvents Txt_paidAmt1 As WebControl.WebTextBox
    Friend WithEvents lbl_Totprem As System.Windows.Forms.Label
    Friend WithEvents lbl_totPaidUp As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_nomnal As System.Windows.Forms.Label
    Friend WithEvents lbl_NumShare As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Attheend As System.Windows.Forms.Label
    Friend WithEvents Txt_Atthe1 As WebControl.WebTextBox
    Friend WithEvents Txt_Atthe4 As WebControl.WebTextBox
    Friend WithEvents Txt_Atthe2 As WebControl.WebTextBox
    Friend WithEvents Txt_Atthe3 As WebControl.WebTextBox
    Friend WithEvents lbl_Totaldescarse As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalIncrasr As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not read or write any of the text boxes
    ''' above. Results should go back through ReportProgress or RunWorkerCompleted, which run on the
    ''' UI thread when the worker is started from it.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' WinForms keeps RadioButtons that share a parent container mutually exclusive, so checking
    ''' one clears the other. Neither starts checked unless the designer sets one.
    ''' </summary>
    Friend WithEvents rbn_no As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_yes As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' The split details hold a share count and a face value before the split, and the same pair
    ''' after it.
    ''' </summary>
    Friend WithEvents txt_noshrbefor As WebControl.WebTextBox
    Friend WithEvents txt_facevalsplitbefor As WebControl.WebTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_noshrafter As WebControl.WebTextBox
    Friend WithEvents txt_facevaluesplitshrafter As WebControl.WebTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label

    ''' <summary>
    ''' This stays Nothing until assigned, so any call through it before then raises a
    ''' NullReferenceException.
    ''' </summary>
    Dim cap7_bll As W23ACBLL.MGT7

    ''' <summary>
    ''' An unassigned Integer field is 0, so code that reads this before it is set sees user 0.
    ''' </summary>
    Dim int_userid As Integer

    ''' <summary>
    ''' This stays Nothing until assigned; string comparisons in VB treat Nothing as equal to an
    ''' empty string.
    ''' </summary>
    Dim str_pagename As String
    ''' <summary>
    ''' The field has the same name as its type. Inside this class, the bare name frm_wait refers to
    ''' the field, so a new instance needs New frm_wait written where the type is expected.
    ''' </summary>
    Dim frm_wait As frm_wait

    ''' <summary>
    ''' The type is written with its namespace because the field shares its name. Anywhere in the
    ''' class, the unqualified FormMGT7 means this field, not the type.
    ''' </summary>
    Dim FormMGT7 As W23ACEntity.FormMGT7
    ''' <summary>
    ''' Both lists are Public and start as Nothing. Code outside the form can replace or read them,
    ''' so readers must check for Nothing before enumerating.
    ''' </summary>
    Public alist_FormMGT7 As List(Of EntityBaseNew)

    ''' <summary>
    ''' This second list has the same element type as alist_FormMGT7 but is a separate field, so
    ''' filling one leaves the other unchanged.
    ''' </summary>
    Public al_FormMGT7 As List(Of EntityBaseNew)

    ''' <summary>
    ''' This starts as False. Being Public, it can be read or reset by the code that opens the form,
    ''' as well as by the form itself.
    ''' </summary>
    Public IsDatachange As Boolean

    ''' <summary>
    ''' This is Nothing until an instance is assigned, and nothing else is declared here to create
    ''' one.
    ''' </summary>
    Dim webtelexp As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' InitializeComponent must run before any other statement that touches a control. Code added
    ''' to this constructor belongs after the call, or it will hit Nothing fields.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the component container
        ' throws. Without it, the form's window handle and base resources could be left behind.
        Try
            ' Managed components are released only when disposing is True, meaning Dispose was
            ' called explicitly. On a finalizer pass, those objects may already have been
            ' collected.
            If disposing Then
                ' The designer creates the container only when the form holds components that need
                ' it, so components can be Nothing here.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' The base Form dispose runs last so that it tears down the controls and the window
            ' handle after the components that may depend on them.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
