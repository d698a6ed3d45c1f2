Imports System.text
Imports su = System.Text.RegularExpressions.Regex
Imports System.Windows.Forms
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_PrefanceShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the controls of a preference-share-capital entry form, the few fields that hold its
    ''' working state, and the constructor and disposal code. The controls fall into groups:
    ''' three-column capital rows (authorised, issued, subscribed, paid-up, face value,
    ''' end-of-year), a grid of share-movement rows each holding a share count, nominal amount,
    ''' paid-up amount and mostly a premium, a yes/no split section with before and after counts and
    ''' face values, and save, close and add buttons. The constructor must build every control
    ''' before any other member touches them, and Dispose releases them through the components
    ''' container before the base form cleans up.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    ''' <summary>
    ''' Because every control is declared WithEvents, assigning a new instance to one of these
    ''' fields moves any Handles-clause event handlers to that instance, so replacing a control at
    ''' run time keeps its handlers attached.
    ''' </summary>
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Txt_other2 and Txt_otherSpecify are declared beside the labels of the "other" movement row,
    ''' which has a free-text field as well as numeric ones.
    ''' </summary>
    Friend WithEvents Txt_other2 As WebControl.WebTextBox
    Friend WithEvents Txt_otherSpecify As WebControl.WebTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lbl_Oth_Speci As System.Windows.Forms.Label
    ''' <summary>
    ''' Each movement row is declared as a group of number-of-shares, premium, nominal-amount and
    ''' paid-up boxes; the premium boxes are numbered differently from the other three in their
    ''' group (Txt_tot_prm1 sits with the boxes ending in 2, Txt_tot_prm19 with those ending in 10),
    ''' so the suffix alone does not tie a premium box to a row.
    ''' </summary>
    Friend WithEvents Txt_Num_Share10 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm19 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt10 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid10 As WebControl.WebTextBox
    Friend WithEvents lbl_redu As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share9 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm18 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt9 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid9 As WebControl.WebTextBox
    Friend WithEvents lbl_SharesFo As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share8 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm17 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt8 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid8 As WebControl.WebTextBox
    Friend WithEvents lbl_Redem As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share7 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm16 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt7 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid7 As WebControl.WebTextBox
    Friend WithEvents lbl_Derase As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share6 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm15 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt6 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid6 As WebControl.WebTextBox
    Friend WithEvents lbl_oth_Specify As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share5 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm14 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt5 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid5 As WebControl.WebTextBox
    Friend WithEvents lbl_ReIssue As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share4 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm3 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt4 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid4 As WebControl.WebTextBox
    Friend WithEvents lbl_Issu_Sharew As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share3 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm2 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt3 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid3 As WebControl.WebTextBox
    Friend WithEvents lbl_Incaresr As System.Windows.Forms.Label
    Friend WithEvents Txt_Num_Share2 As WebControl.WebTextBox
    Friend WithEvents Txt_tot_prm1 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt2 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid2 As WebControl.WebTextBox
    Friend WithEvents lbl_PreAt_beg As System.Windows.Forms.Label
    ''' <summary>
    ''' This first group, declared next to lbl_PreAt_beg, is the only one declared without a premium
    ''' box.
    ''' </summary>
    Friend WithEvents Txt_Num_Share1 As WebControl.WebTextBox
    Friend WithEvents Txt_TotNom_amt1 As WebControl.WebTextBox
    Friend WithEvents Txt_Tot_paid1 As WebControl.WebTextBox
    Friend WithEvents lbl_Tot_Prem As System.Windows.Forms.Label
    Friend WithEvents lbl__Tot_paid As System.Windows.Forms.Label
    Friend WithEvents lbl_Tot_Amt As System.Windows.Forms.Label
    Friend WithEvents lbl_Num_Shar As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents lbl_Classname As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_facevalue As System.Windows.Forms.Label
    ''' <summary>
    ''' The capital boxes come in sets of three with suffixes 1 to 3, one set each for face value,
    ''' authorised, issued, subscribed, paid-up and end-of-year; the suffix numbers the column
    ''' within a set.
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
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents lbl_atendyear As System.Windows.Forms.Label
    Friend WithEvents Txt_endofYear3 As WebControl.WebTextBox
    Friend WithEvents txt_endofYear2 As WebControl.WebTextBox
    Friend WithEvents Txt_endofyear As WebControl.WebTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' A BackgroundWorker runs work off the UI thread; its handlers may only touch the controls
    ''' above through its progress or completion events or by marshalling back to the form.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    ''' <summary>
    ''' rbn_yes and rbn_no act as one yes/no choice for whether a split happened, because radio
    ''' buttons sharing a container are mutually exclusive.
    ''' </summary>
    Friend WithEvents rbn_no As System.Windows.Forms.RadioButton
    Friend WithEvents rbn_yes As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' The split section holds the share count and face value before and after the split in
    ''' separate boxes.
    ''' </summary>
    Friend WithEvents txt_noshrbefor As WebControl.WebTextBox
    Friend WithEvents txt_facevalsplitbefor As WebControl.WebTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_noshrafter As WebControl.WebTextBox
    Friend WithEvents txt_facevaluesplitshrafter As WebControl.WebTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label

    ''' <summary>
    ''' Business-layer object for the MGT7 filing; it stays Nothing until assigned, so members must
    ''' not call into it before then.
    ''' </summary>
    Dim obj As W23ACBLL.MGT7
    Private _ProcessID As Integer
    ''' <summary>
    ''' Wait form, declared here so it can be shown and closed from different methods.
    ''' </summary>
    Dim dw As frm_wait
    Dim _Status As String
    Dim ex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Entity instance for the filing data this form reads and writes.
    ''' </summary>
    Dim MGT7 As W23ACEntity.FormMGT7
    ''' <summary>
    ''' Public so the caller can supply or collect the list of entities that belong to the filing.
    ''' </summary>
    Public alist_FormMGT7 As List(Of W23ACEntity.EntityBaseNew)
    ''' <summary>
    ''' Public flag the caller can read after the form closes to learn whether any data was changed.
    ''' </summary>
    Public IsDatachange As Boolean

    ''' <summary>
    ''' InitializeComponent creates every WithEvents control, so no code in the constructor or
    ''' elsewhere may touch those fields before this call has run.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Call InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form's disposal run even when disposing the components
        ' container throws.
        Try
            ' components is Nothing when the form has no container-held components, and disposal
            ' is skipped on the finalizer path where disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
