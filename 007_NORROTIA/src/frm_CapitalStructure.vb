Imports WebControl
Imports BrasatiaException.BrasatiaException
Imports WinHTMLEditorControl.WinEditorWC
Imports WebControl.RichTextBoxControl
Imports W23ACBLL
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_CapitalStructure
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose still runs and releases the window handle
        ' even if disposing the component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already be finalized, so only the base cleanup in the Finally block
            ' runs.
            If disposing Then
                ' The container can be Nothing if no container-owned components were ever created,
                ' so it is checked before Dispose is called on it.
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
    ''' Every control field is declared WithEvents, so any Handles clause on this class follows the
    ''' field: assigning a new instance to one of these fields detaches handlers from the old
    ''' control and attaches them to the new one, and setting a field to Nothing silently stops its
    ''' handlers firing.
    ''' </summary>
    Friend WithEvents GradientPanel2 As UIComponents.GradientPanel
    ''' <summary>
    ''' Input boxes come in txt_ and lbl_ pairs with the same suffix, such as txt_AuthCapOfCmp and
    ''' lbl_AuthCapOfCmp, so code that shows or hides a field or flags it must change both members
    ''' of a pair together.
    ''' </summary>
    Friend WithEvents txt_AuthCapOfCmp As WebControl.WebTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents lbl_AuthCapOfCmp As System.Windows.Forms.Label
    ''' <summary>
    ''' The tab pages split the form's sections; controls on pages not yet shown still exist as
    ''' fields, so their values can be read or set before the user opens that page.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_SubsCapOfCmp As WebControl.WebTextBox
    Friend WithEvents lbl_SubsCapOfCmp As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_TotalDevntrOfCmp As WebControl.WebTextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalDevntrOfCmp As System.Windows.Forms.Label
    ''' <summary>
    ''' Each share block repeats the same three suffixes, N, NominalAmtPer and V, for the ES and PS
    ''' groups; the UCS group has only N and V, so loops or copy-paste over the groups must allow
    ''' for the missing nominal-amount box.
    ''' </summary>
    Friend WithEvents txt_AuthCapESN As WebControl.WebTextBox
    Friend WithEvents lbl_AuthCapESN As System.Windows.Forms.Label
    Friend WithEvents txt_AuthNominalAmtPerES As WebControl.WebTextBox
    Friend WithEvents lbl_AuthNominalAmtPerES As System.Windows.Forms.Label
    Friend WithEvents txt_AuthCapESV As WebControl.WebTextBox
    Friend WithEvents lbl_AuthCapESV As System.Windows.Forms.Label
    Friend WithEvents txt_AuthCapPSN As WebControl.WebTextBox
    Friend WithEvents lbl_AuthCapPSN As System.Windows.Forms.Label
    Friend WithEvents txt_AuthNominalAmtPerPS As WebControl.WebTextBox
    Friend WithEvents lbl_AuthNominalAmtPerPS As System.Windows.Forms.Label
    Friend WithEvents txt_AuthCapPSV As WebControl.WebTextBox
    Friend WithEvents lbl_AuthCapPSV As System.Windows.Forms.Label
    Friend WithEvents txt_AuthCapUCSN As WebControl.WebTextBox
    Friend WithEvents lbl_AuthCapUCSN As System.Windows.Forms.Label
    Friend WithEvents txt_AuthCapUCSV As WebControl.WebTextBox
    Friend WithEvents lbl_AuthCapUCSV As System.Windows.Forms.Label
    ''' <summary>
    ''' The Issued, Subs and Paidup fields repeat the Auth naming exactly, with only the prefix
    ''' changed, so a value from one block can be paired with its counterpart in another by swapping
    ''' the prefix.
    ''' </summary>
    Friend WithEvents txt_IssuedCapOfCmp As WebControl.WebTextBox
    Friend WithEvents lbl_IssuedCapOfCmp As System.Windows.Forms.Label
    Friend WithEvents txt_IssuedCapESN As WebControl.WebTextBox
    Friend WithEvents lbl_IssuedCapESN As System.Windows.Forms.Label
    Friend WithEvents txt_IssuedNominalAmtPerES As WebControl.WebTextBox
    Friend WithEvents lbl_IssuedNominalAmtPerES As System.Windows.Forms.Label
    Friend WithEvents txt_IssuedCapESV As WebControl.WebTextBox
    Friend WithEvents lbl_IssuedCapESV As System.Windows.Forms.Label
    Friend WithEvents txt_IssuedCapPSN As WebControl.WebTextBox
    Friend WithEvents lbl_IssuedCapPSN As System.Windows.Forms.Label
    Friend WithEvents txt_IssuedNominalAmtPerPS As WebControl.WebTextBox
    Friend WithEvents lbl_IssuedNominalAmtPerPS As System.Windows.Forms.Label
    Friend WithEvents txt_IssuedCapPSV As WebControl.WebTextBox
    Friend WithEvents lbl_IssuedCapPSV As System.Windows.Forms.Label
    Friend WithEvents txt_SubsCapESN As WebControl.WebTextBox
    Friend WithEvents lbl_SubsCapESN As System.Windows.Forms.Label
    Friend WithEvents txt_SubsNominalAmtPerES As WebControl.WebTextBox
    Friend WithEvents lbl_SubsNominalAmtPerES As System.Windows.Forms.Label
    Friend WithEvents txt_SubsCapESV As WebControl.WebTextBox
    Friend WithEvents lbl_SubsCapESV As System.Windows.Forms.Label
    Friend WithEvents txt_SubsCapPSN As WebControl.WebTextBox
    Friend WithEvents lbl_SubsCapPSN As System.Windows.Forms.Label
    Friend WithEvents txt_SubsNominalAmtPerPS As WebControl.WebTextBox
    Friend WithEvents lbl_SubsNominalAmtPerPS As System.Windows.Forms.Label
    Friend WithEvents txt_SubsCapPSV As WebControl.WebTextBox
    Friend WithEvents lbl_SubsCapPSV As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCapOfCmp As WebControl.WebTextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents lbl_PaidupCapOfCmp As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCapESN As WebControl.WebTextBox
    Friend WithEvents lbl_PaidupCapESN As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupNominalAmtPerES As WebControl.WebTextBox
    Friend WithEvents lbl_PaidupNominalAmtPerES As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCapESV As WebControl.WebTextBox
    Friend WithEvents lbl_PaidupCapESV As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCapPSN As WebControl.WebTextBox
    Friend WithEvents lbl_PaidupCapPSN As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupNominalAmtPerPS As WebControl.WebTextBox
    Friend WithEvents lbl_PaidupNominalAmtPerPS As System.Windows.Forms.Label
    Friend WithEvents txt_PaidupCapPSV As WebControl.WebTextBox
    Friend WithEvents lbl_PaidupCapPSV As System.Windows.Forms.Label
    ''' <summary>
    ''' The debenture fields use Num and Val suffixes and DevntrNominalAmtPer with NCDeb, PCDeb or
    ''' FCDeb instead of the share-capital pattern, so name-based lookups written for the share
    ''' blocks will not match them.
    ''' </summary>
    Friend WithEvents txt_NonConvDebNum As WebControl.WebTextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents lbl_NonConvDebNum As System.Windows.Forms.Label
    Friend WithEvents txt_DevntrNominalAmtPerNCDeb As WebControl.WebTextBox
    Friend WithEvents lbl_DevntrNominalAmtPerNCDeb As System.Windows.Forms.Label
    Friend WithEvents txt_NonConvDebVal As WebControl.WebTextBox
    Friend WithEvents lbl_NonConvDebVal As System.Windows.Forms.Label
    Friend WithEvents txt_PartlyConvDebNum As WebControl.WebTextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lbl_PartlyConvDebNum As System.Windows.Forms.Label
    Friend WithEvents txt_DevntrNominalAmtPerPCDeb As WebControl.WebTextBox
    Friend WithEvents lbl_DevntrNominalAmtPerPCDeb As System.Windows.Forms.Label
    Friend WithEvents txt_PartlyConvDebVal As WebControl.WebTextBox
    Friend WithEvents lbl_PartlyConvDebVal As System.Windows.Forms.Label
    Friend WithEvents txt_FullyConvDebNum As WebControl.WebTextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents lbl_FullyConvDebNum As System.Windows.Forms.Label
    Friend WithEvents txt_DevntrNominalAmtPerFCDeb As WebControl.WebTextBox
    Friend WithEvents lbl_DevntrNominalAmtPerFCDeb As System.Windows.Forms.Label
    Friend WithEvents txt_FullyConvDebVal As WebControl.WebTextBox
    Friend WithEvents lbl_FullyConvDebVal As System.Windows.Forms.Label
    ''' <summary>
    ''' The DoWork handler of a BackgroundWorker runs on a thread-pool thread, so it must not touch
    ''' any of the controls above; results have to reach the form through ProgressChanged or
    ''' RunWorkerCompleted, which run on the UI thread when RunWorkerAsync is called from it.
    ''' Calling RunWorkerAsync again while the worker is busy throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents bkw_filldata As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button1 As System.Windows.Forms.Button

    ''' <summary>
    ''' A Dim at class level is Private, so this field and the ones below it are reachable only from
    ''' inside this class; it stays Nothing until code assigns it.
    ''' </summary>
    Dim wait As frm_wait
    Private exp_MngCmn As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' RtrnMsg starts as Nothing, not as a text value, so code that reads it before any assignment
    ''' has to allow for Nothing.
    ''' </summary>
    Dim RtrnMsg As String
    ''' <summary>
    ''' InsRtrn starts at 0 until assigned, so a check made before any save call has run cannot tell
    ''' that default apart from a result of 0.
    ''' </summary>
    Dim InsRtrn As Integer
    ''' <summary>
    ''' No instance is created here, so this field is Nothing until code assigns it, and any use
    ''' before then throws NullReferenceException.
    ''' </summary>
    Private frm_Cptl_bll As CapitalStructure_BLL
    ''' <summary>
    ''' ds_check is also Nothing until assigned; code that reads its Tables must check for Nothing
    ''' first.
    ''' </summary>
    Private ds_check As DataSet

End Class
