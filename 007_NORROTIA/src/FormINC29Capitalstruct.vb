Imports System.Data.DataTable
Imports System.Data.DataSet
Imports System.Math
Imports System.Windows.Forms.DockStyle
Imports System.Windows.Forms
Imports System.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormINC29Capitalstruct
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so event handlers can attach to it through
    ''' Handles clauses, and reassigning a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents grpAuthCapi As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Auth As System.Windows.Forms.Label
    Friend WithEvents lbl_equity As System.Windows.Forms.Label
    Friend WithEvents Llbl_prefer As System.Windows.Forms.Label
    Friend WithEvents lbl_undif As System.Windows.Forms.Label
    Friend WithEvents lbl_NumShare As System.Windows.Forms.Label
    ''' <summary>
    ''' The entry fields are WebControl.WebTextBox rather than the standard TextBox, so reading or
    ''' validating them depends on that control's own members.
    ''' </summary>
    Friend WithEvents Txt_AutEqtShare1 As WebControl.WebTextBox
    Friend WithEvents Txt_Autppre1 As WebControl.WebTextBox
    Friend WithEvents Txt_preSub3 As WebControl.WebTextBox
    Friend WithEvents txt_autundi1 As WebControl.WebTextBox
    Friend WithEvents Txt_eqtsub3 As WebControl.WebTextBox
    Friend WithEvents lbl_NomAut As System.Windows.Forms.Label
    Friend WithEvents lbl_totAmtSub As System.Windows.Forms.Label
    Friend WithEvents Txt_AutEqtShare2 As WebControl.WebTextBox
    Friend WithEvents Txt_preSub2 As WebControl.WebTextBox
    Friend WithEvents Txt_Autppre2 As WebControl.WebTextBox
    Friend WithEvents Txt_eqtsub2 As WebControl.WebTextBox
    Friend WithEvents txt_autundi2 As WebControl.WebTextBox
    Friend WithEvents lbl_nomAmt As System.Windows.Forms.Label
    Friend WithEvents lbl_amtAuth As System.Windows.Forms.Label
    Friend WithEvents Txt_preSub1 As WebControl.WebTextBox
    Friend WithEvents Txt_AutEqtShare3 As WebControl.WebTextBox
    Friend WithEvents Txt_eqtsub1 As WebControl.WebTextBox
    Friend WithEvents Txt_Autppre3 As WebControl.WebTextBox
    Friend WithEvents txt_subshare As System.Windows.Forms.Label
    Friend WithEvents txt_autundi3 As WebControl.WebTextBox
    Friend WithEvents lbl_subpre As System.Windows.Forms.Label
    Friend WithEvents lbl_TotSub As System.Windows.Forms.Label
    Friend WithEvents lbl_Eqtsub As System.Windows.Forms.Label
    ''' <summary>
    ''' Txt_totSub and Txt_TotAuth (below) sit beside their own labels, apart from the per-class
    ''' rows of boxes.
    ''' </summary>
    Friend WithEvents Txt_totSub As WebControl.WebTextBox
    Friend WithEvents Lbl_sub As System.Windows.Forms.Label
    Friend WithEvents lbl_straucter As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Txt_TotAuth As WebControl.WebTextBox
    Friend WithEvents lbl_totalAuth As System.Windows.Forms.Label
    Friend WithEvents grpdetaisMem As System.Windows.Forms.GroupBox
    Friend WithEvents lblNumMember As System.Windows.Forms.Label
    Friend WithEvents Txt_Nupar As WebControl.WebTextBox
    Friend WithEvents lbl_parposedBname As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Txt_nummnbt As WebControl.WebTextBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents lbl_NumMenbert As System.Windows.Forms.Label
    Friend WithEvents lbl_EnterMaxNum As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Txt_EnteterMax As WebControl.WebTextBox
    Friend WithEvents Txt_EnterEX As WebControl.WebTextBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents lbl_MaxEnterEX As System.Windows.Forms.Label
    ''' <summary>
    ''' The save and close buttons act only through whatever Click handlers are attached to these
    ''' WithEvents fields.
    ''' </summary>
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents grpSubscribe As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A BackgroundWorker runs its DoWork handler on a thread-pool thread. When started from the UI
    ''' thread, its progress and completion events come back on the UI thread, where touching
    ''' controls is allowed.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    ''' <summary>
    ''' A class-level Dim is Private. This field, Dsdata and FrmWaits start as Nothing and hold no
    ''' value until code assigns one.
    ''' </summary>
    Dim FormNoINC_BLL As W23ACBLL.FormNoINC_BLL
    Dim Dsdata As DataSet
    Dim FrmWaits As frm_wait

    Dim webtelexcp As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' All the control fields above stay Nothing until InitializeComponent runs, so any constructor
    ''' code that touches them must come after that call.
    ''' </summary>
    Sub New()

        ' The base Form constructor has to run before any controls are created or added to it.
        MyBase.New()

        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base class dispose even if disposing the component container
        ' throws.
        Try
            ' Disposing is True only on an explicit Dispose call, not during finalization. Managed
            ' objects such as the container are released only in that case.
            If disposing Then
                ' The container can be Nothing when the form holds no components that need it, so
                ' it is checked before use.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' The base call releases the window handle and disposes the child controls in the
            ' Controls collection.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
