<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Form32_IntrstInOtherEntities
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_SPF_PinCode As System.Windows.Forms.Label
    Friend WithEvents txt_SPF_PinCode As WebControl.WebTextBox
    Friend WithEvents cmb_SPF_Country As WebControl.WebCombo
    Friend WithEvents lbl_SPF_Country As System.Windows.Forms.Label
    Friend WithEvents cmb_SPF_State As WebControl.WebCombo
    Friend WithEvents lbl_SPF_State As System.Windows.Forms.Label
    Friend WithEvents lbl_SPF_City As System.Windows.Forms.Label
    Friend WithEvents txt_SPF_City As WebControl.WebTextBox
    Friend WithEvents lbl_SPF_LineII As System.Windows.Forms.Label
    Friend WithEvents txt_SPF_LineII As WebControl.WebTextBox
    Friend WithEvents lbl_SPF_LineI As System.Windows.Forms.Label
    Friend WithEvents txt_SPF_LineI As WebControl.WebTextBox
    Friend WithEvents txt_NameOfSPF As WebControl.WebTextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents lbl_NameOfSPF As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents grpBox_PartnrshpInSPF As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_PartnrshpInSPF_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_PartnrshpInSPF_No As WebControl.WebRadioButton
    Friend WithEvents lbl_PartnrshpInSPF As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents lbl_PF_PinCode As System.Windows.Forms.Label
    Friend WithEvents txt_PF_PinCode As WebControl.WebTextBox
    Friend WithEvents cmb_PF_Country As WebControl.WebCombo
    Friend WithEvents lbl_PF_Country As System.Windows.Forms.Label
    Friend WithEvents cmb_PF_State As WebControl.WebCombo
    Friend WithEvents lbl_PF_State As System.Windows.Forms.Label
    Friend WithEvents lbl_PF_City As System.Windows.Forms.Label
    Friend WithEvents txt_PF_City As WebControl.WebTextBox
    Friend WithEvents lbl_PF_LineII As System.Windows.Forms.Label
    Friend WithEvents txt_PF_LineII As WebControl.WebTextBox
    Friend WithEvents lbl_PF_LineI As System.Windows.Forms.Label
    Friend WithEvents txt_PF_LineI As WebControl.WebTextBox
    Friend WithEvents txt_NameOfPF As WebControl.WebTextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lbl_NameOfPF As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents grpBox_PartnrshpInPF As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_PartnrshpInPF_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_PartnrshpInPF_No As WebControl.WebRadioButton
    Friend WithEvents lbl_PartnrshpInPF As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lbl_LLP_PinCode As System.Windows.Forms.Label
    Friend WithEvents txt_LLP_PinCode As WebControl.WebTextBox
    Friend WithEvents cmb_LLP_Country As WebControl.WebCombo
    Friend WithEvents lbl_LLP_Country As System.Windows.Forms.Label
    Friend WithEvents cmb_DesigInOtherCmpny As WebControl.WebCombo
    Friend WithEvents cmb_LLP_State As WebControl.WebCombo
    Friend WithEvents lbl_LLP_State As System.Windows.Forms.Label
    Friend WithEvents lbl_LLP_City As System.Windows.Forms.Label
    Friend WithEvents txt_LLP_City As WebControl.WebTextBox
    Friend WithEvents lbl_LLP_LineII As System.Windows.Forms.Label
    Friend WithEvents txt_LLP_LineII As WebControl.WebTextBox
    Friend WithEvents lbl_LLP_LineI As System.Windows.Forms.Label
    Friend WithEvents txt_LLP_LineI As WebControl.WebTextBox
    Friend WithEvents txt_NameOfLLP As WebControl.WebTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_NameOfLLP As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents grpBox_PartnrshpInLLP As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_PartnrshpInLLP_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_PartnrshpInLLP_No As WebControl.WebRadioButton
    Friend WithEvents lbl_PartnrshpInLLP As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_NameOfCmpny As WebControl.WebTextBox
    Friend WithEvents txt_CINOfCmpny As WebControl.WebTextBox
    Friend WithEvents lbl_NameOfCmpny As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_DesigInOtherCmpny As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_CINOfCmpny As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents grpBox_DirctrshpOtherCmpny As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_DirctrshpOtherCmpny_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_DirctrshpOtherCmpny_No As WebControl.WebRadioButton
    Friend WithEvents txt_DIN_PAN As WebControl.WebTextBox
    Friend WithEvents lbl_DirctrshpOtherCmpny As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lbl_DIN_PAN As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
End Class
