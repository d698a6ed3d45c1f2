Imports W23ACBLL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class formAOC4
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form's Dispose still runs if disposing the component
        ' container throws, so the window handle and child controls are released either way.
        Try
            ' Disposing is True only when Dispose is called from code, not from the finalizer, so
            ' managed components are released only on that path.
            If disposing Then
                ' The Nothing check lets Dispose run safely when the component container was never
                ' assigned.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' The base Form's Dispose releases the window handle and disposes the child controls,
            ' so this call must run last.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents tbDoc1 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc2 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc3 As System.Windows.Forms.TabPage
    Friend WithEvents tbDoc4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A BackgroundWorker raises DoWork on a thread pool thread, so handlers of that event must not
    ''' touch the form's controls directly; ProgressChanged and RunWorkerCompleted are the events
    ''' meant for updating the form.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents lbl_Case As System.Windows.Forms.Label
    Friend WithEvents lbl_giveDetils As System.Windows.Forms.Label
    Friend WithEvents btn_delEx As System.Windows.Forms.Button
    Friend WithEvents txt_givedetails As WebControl.WebTextBox
    Friend WithEvents txt_amontany As WebControl.WebTextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Txt_fyear As WebControl.WebTextBox
    Friend WithEvents Txt_exp As WebControl.WebTextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents lbl_any As System.Windows.Forms.Label
    Friend WithEvents lbl_tot As System.Windows.Forms.Label
    Friend WithEvents lbl_Exp As System.Windows.Forms.Label
    Friend WithEvents lbl_Amt As System.Windows.Forms.Label
    Friend WithEvents lbl_Total As System.Windows.Forms.Label
    Friend WithEvents lbl_Exprn As System.Windows.Forms.Label
    Friend WithEvents btn_Excel1 As System.Windows.Forms.Button
    Friend WithEvents btn_Excel2 As System.Windows.Forms.Button
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents btn_Previous As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lbl_trun As System.Windows.Forms.Label
    Friend WithEvents Txt_trun As WebControl.WebTextBox
    Friend WithEvents lbl_profit As System.Windows.Forms.Label
    Friend WithEvents txt_profit1 As WebControl.WebTextBox
    Friend WithEvents lbl_finyear As System.Windows.Forms.Label
    Friend WithEvents lbl_net As System.Windows.Forms.Label
    Friend WithEvents txt_net As WebControl.WebTextBox
    Friend WithEvents lbl_netpro As System.Windows.Forms.Label
    Friend WithEvents txt_netpro1 As WebControl.WebTextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons are mutually exclusive only among siblings in the same parent container, so
    ''' each yes/no pair gives a single answer only while both buttons share one parent.
    ''' </summary>
    Friend WithEvents rb_subNo As System.Windows.Forms.RadioButton
    Friend WithEvents rb_subYes As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_nIndusAct As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_netpro2 As WebControl.WebTextBox
    Friend WithEvents txt_netpro3 As WebControl.WebTextBox
    Friend WithEvents txt_profit2 As WebControl.WebTextBox
    Friend WithEvents txt_profit3 As WebControl.WebTextBox
    Friend WithEvents grp_fincsr As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_finyear2 As System.Windows.Forms.Label
    Friend WithEvents lbl_finyear3 As System.Windows.Forms.Label
    Friend WithEvents lbl_finyear1 As System.Windows.Forms.Label
    Friend WithEvents txt_avgnetprofit As WebControl.WebTextBox
    Friend WithEvents lbl_netprofit As System.Windows.Forms.Label
    Friend WithEvents btn_exportexobj As System.Windows.Forms.Button
    Friend WithEvents cmb_Explanation As WebControl.WebCombo
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_ploiN As System.Windows.Forms.RadioButton
    Friend WithEvents rb_ploiY As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_poli As System.Windows.Forms.Label
    Friend WithEvents Txt_othsefy As WebControl.WebTextBox
    Friend WithEvents lbl_othSpecify As System.Windows.Forms.Label

#Region "Variables Declaration"
    ''' <summary>
    ''' Fields declared with Dim at class level are Private to the form and start as Nothing, or
    ''' zero for Integer, until code assigns them.
    ''' </summary>
    Dim fWait As frm_wait
    Dim intCaseTyp As Integer
    Dim intTemplate As Integer
    Dim intCaseNo As Integer
    Dim intSRNo As Integer
    Dim intMaxRow As Integer
    ''' <summary>
    ''' The DataSet is not created here, so reading dsAOC4 before it is assigned raises a
    ''' NullReferenceException.
    ''' </summary>
    Dim dsAOC4 As DataSet
    Dim objAOC4 As AOC4_BLL
    ''' <summary>
    ''' Both ArrayLists hold items as Object, so code reading them must cast each item back to its
    ''' actual type.
    ''' </summary>
    Dim chkAcIndusAct As ArrayList
    Dim chkPolIndusOp As ArrayList
    Dim err As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Field initializers run after the implicit base constructor call but before the rest of the
    ''' constructor body, so toolTip1 already exists when InitializeComponent runs.
    ''' </summary>
    Dim toolTip1 As New ToolTip()
    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because every control field
    ''' stays Nothing until it has run.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

    End Sub
#End Region
End Class
