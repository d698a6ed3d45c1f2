<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Form32_DtlsOfKMP
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_KMP_Desig As System.Windows.Forms.Label
    Friend WithEvents grpBox_Gender As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Male As WebControl.WebRadioButton
    Friend WithEvents rdb_Female As WebControl.WebRadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_SameAddrs As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_PAN As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_KMP_Name As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl_KMP_FName As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbl_Nationality As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbl_DOB As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbl_Gender As System.Windows.Forms.Label
    Friend WithEvents dtp_DOB As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_PAN As WebControl.WebTextBox
    Friend WithEvents txt_KMP_Name As WebControl.WebTextBox
    Friend WithEvents txt_KMP_FName As WebControl.WebTextBox
    Friend WithEvents txt_Nationality As WebControl.WebTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbl_PermAddrs_LineI As System.Windows.Forms.Label
    Friend WithEvents txt_PermAddrs_LineI As WebControl.WebTextBox
    Friend WithEvents lbl_PermAddrs_City As System.Windows.Forms.Label
    Friend WithEvents txt_PermAddrs_City As WebControl.WebTextBox
    Friend WithEvents lbl_PermAddrs_LineII As System.Windows.Forms.Label
    Friend WithEvents txt_PermAddrs_LineII As WebControl.WebTextBox
    Friend WithEvents lbl_PermAddrs_State As System.Windows.Forms.Label
    Friend WithEvents cmb_PermAddrs_State As WebControl.WebCombo
    Friend WithEvents lbl_PermAddrs_Country As System.Windows.Forms.Label
    Friend WithEvents cmb_PermAddrs_Country As WebControl.WebCombo
    Friend WithEvents lbl_PermAddrs_PinCode As System.Windows.Forms.Label
    Friend WithEvents txt_PermAddrs_PinCode As WebControl.WebTextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents grpBox_SameAddrs As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_SameAddrs_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_SameAddrs_No As WebControl.WebRadioButton
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents lbl_PrsntAddrs_LineI As System.Windows.Forms.Label
    Friend WithEvents txt_PrsntAddrs_LineI As WebControl.WebTextBox
    Friend WithEvents lbl_PrsntAddrs_City As System.Windows.Forms.Label
    Friend WithEvents txt_PrsntAddrs_City As WebControl.WebTextBox
    Friend WithEvents lbl_PrsntAddrs_LineII As System.Windows.Forms.Label
    Friend WithEvents txt_PrsntAddrs_LineII As WebControl.WebTextBox
    Friend WithEvents lbl_PrsntAddrs_State As System.Windows.Forms.Label
    Friend WithEvents cmb_PrsntAddrs_State As WebControl.WebCombo
    Friend WithEvents lbl_PrsntAddrs_Country As System.Windows.Forms.Label
    Friend WithEvents cmb_PrsntAddrs_Country As WebControl.WebCombo
    Friend WithEvents lbl_PrsntAddrs_PinCode As System.Windows.Forms.Label
    Friend WithEvents txt_PrsntAddrs_PinCode As WebControl.WebTextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox5 As WebControl.WebTextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents lbl_MembOfICSI As System.Windows.Forms.Label
    Friend WithEvents grpBox_MembOfICSI As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_MembOfICSI_Yes As WebControl.WebRadioButton
    Friend WithEvents rdb_MembOfICSI_No As WebControl.WebRadioButton
    Friend WithEvents cmb_KMP_Desig As WebControl.WebCombo
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents lbl_Assoc_Fellow As System.Windows.Forms.Label
    Friend WithEvents grpBox_Assoc_Fellow As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_Associate As WebControl.WebRadioButton
    Friend WithEvents rdb_Fellow As WebControl.WebRadioButton
    Friend WithEvents lbl_MembrshpNum As System.Windows.Forms.Label
    Friend WithEvents txt_MembrshpNum As WebControl.WebTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpBox_KMP_App_Cess_ChngInDesig As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_KMP_ChngInDesig As WebControl.WebRadioButton
    Friend WithEvents rdb_KMP_Appointment As WebControl.WebRadioButton
    Friend WithEvents rdb_KMP_Cessation As WebControl.WebRadioButton
    Friend WithEvents lbl_KMP_App_Cess_ChngInDesig As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents dtp_KMP_DateOfApp As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_KMP_App_Desig As System.Windows.Forms.Label
    Friend WithEvents lbl_KMP_DateOfApp As System.Windows.Forms.Label
    Friend WithEvents cmb_KMP_App_Desig As WebControl.WebCombo
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents dtp_KMP_Cess_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_KMP_Cess_From As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents grpBox_KMP_Confirmed As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_CFO As WebControl.WebRadioButton
    Friend WithEvents rdb_CEO As WebControl.WebRadioButton
    Friend WithEvents rdb_Manager As WebControl.WebRadioButton
    Friend WithEvents rdb_CS As WebControl.WebRadioButton
    Friend WithEvents lbl_KMP_Confirmed As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents dtp_KMP_Cess_To As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_KMP_Cess_To As System.Windows.Forms.Label
End Class
