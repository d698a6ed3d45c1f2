Imports System.Data.SqlClient
Imports System.Drawing.Graphics
Imports iTextSharp.text
Imports iTextSharp.text.pdf


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Form2_SecuritiesAllottedForCash
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even when disposing the component container
        ' throws, so the form's own controls and window handle are still released.
        Try
            ' The container is touched only when disposing is True, meaning an explicit Dispose or
            ' Close. On the finalizer path, where disposing is False, other managed objects may
            ' already be finalized, so it is skipped. The Nothing check covers a form whose
            ' designer code created no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs last, after the container has released its components, so the base Form
            ' disposes the child controls itself.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes every control reachable from other code in the same assembly. WithEvents lets
    ''' handlers declared with Handles clauses attach as soon as an instance is assigned to the
    ''' field, and assigning a different instance moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The lbl_6 labels carry item numbers 6(i) to 6(x) in their names, one caption for each amount
    ''' line.
    ''' </summary>
    Friend WithEvents lbl_6x_AmtPaidOnCalls As System.Windows.Forms.Label
    Friend WithEvents lbl_6ix_AmtDiscount As System.Windows.Forms.Label
    Friend WithEvents lbl_6viii_PreAmtPaid As System.Windows.Forms.Label
    Friend WithEvents lbl_6vii_PreAmtDue As System.Windows.Forms.Label
    Friend WithEvents lbl_6vi_AmtPaidAllotment As System.Windows.Forms.Label
    Friend WithEvents lbl_6v_AmtDueAllotment As System.Windows.Forms.Label
    Friend WithEvents lbl_6iv_AmtPaidApp As System.Windows.Forms.Label
    Friend WithEvents lbl_6iii_AmtDueApp As System.Windows.Forms.Label
    Friend WithEvents lbl_6ii_AmountTreated As System.Windows.Forms.Label
    Friend WithEvents lbl_6i_NominalValue As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    ''' <summary>
    ''' Text box names follow txt_&lt;row&gt;_&lt;category&gt;, with rows i to xvi and four category
    ''' suffixes. In the declarations every row has all four boxes, so 16 rows by 4 categories gives
    ''' 64 amount boxes. Some boxes are declared as Brasatia.Web.WebUtil23AC.WebTextBox and others as
    ''' WebControl.WebTextBox, so code that loops over them or casts them must allow for both
    ''' declared types.
    ''' </summary>
    Friend WithEvents txt_iv_PrefShrs As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents txt_ix_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_ix_PrefShrs As WebControl.WebTextBox
    Friend WithEvents txt_x_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_x_PrefShrs As WebControl.WebTextBox
    Friend WithEvents txt_vii_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_vii_PrefShrs As WebControl.WebTextBox
    Friend WithEvents txt_iv_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_SRNOfMgt_14 As WebControl.WebTextBox
    ''' <summary>
    ''' The two DateTimePicker fields hold the allotment date and the resolution date. A
    ''' DateTimePicker Value is a DateTime and is never Nothing, so a blank date cannot be told
    ''' apart from a real one through Value alone.
    ''' </summary>
    Friend WithEvents dtp_DateOfPassinShrHldrReso As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_DateOfAllotmnt_Cash As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_SRNOfMgt_14 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_DateOfPassinShrHldrReso As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_DateOfAllotmnt_Cash As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' The four check boxes name the same four categories as the text box columns: preference
    ''' shares, equity shares without differential rights, equity shares with differential rights,
    ''' and debentures.
    ''' </summary>
    Friend WithEvents chk_Cash_Debentures As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Cash_EqShrsWithDiffRights As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Cash_EqShrsWithoutDiffRights As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Cash_PrefShrs As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_Particulars_Cash As System.Windows.Forms.Label
    Friend WithEvents txt_v_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_v_EqShrWithDiffRights As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents txt_v_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_v_PrefShrs As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents txt_iv_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_iv_EqShrWithDiffRights As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_iii_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_iii_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_iii_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_iii_PrefShrs As WebControl.WebTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_ii_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_ii_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_ii_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_ii_PrefShrs As WebControl.WebTextBox
    Friend WithEvents lbl_Cash_BrfParticlrs As System.Windows.Forms.Label
    Friend WithEvents txt_i_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_i_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_i_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_i_PrefShrs As WebControl.WebTextBox
    Friend WithEvents txt_viii_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_viii_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_viii_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_viii_PrefShrs As WebControl.WebTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_vii_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_vii_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_vi_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_vi_EqShrWithDiffRights As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents txt_vi_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_vi_PrefShrs As Brasatia.Web.WebUtil23AC.WebTextBox
    Friend WithEvents txt_ix_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_ix_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_xv_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_xv_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_xv_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_xv_PrefShrs As WebControl.WebTextBox
    Friend WithEvents txt_xiv_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_xiv_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_xiv_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_xiv_PrefShrs As WebControl.WebTextBox
    Friend WithEvents txt_xiii_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_xiii_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_xiii_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_xiii_PrefShrs As WebControl.WebTextBox
    Friend WithEvents txt_xii_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_xii_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_xii_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_xii_PrefShrs As WebControl.WebTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_xi_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_xi_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_xi_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_xi_PrefShrs As WebControl.WebTextBox
    Friend WithEvents txt_x_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_x_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_xvi_Debentures As WebControl.WebTextBox
    Friend WithEvents txt_xvi_EqShrWithDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_xvi_EqShrWithoutDiffRights As WebControl.WebTextBox
    Friend WithEvents txt_xvi_PrefShrs As WebControl.WebTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    ''' <summary>
    ''' Class-level Dim fields are Private to this form. This reference stays Nothing until
    ''' something assigns it, so code that uses it must assign it first.
    ''' </summary>
    Dim wait As frm_wait
    ''' <summary>
    ''' Boolean fields start as False.
    ''' </summary>
    Dim blnWindowClose As Boolean
    ''' <summary>
    ''' The Integer fields start at 0 until code assigns them.
    ''' </summary>
    Dim intResuID As Integer
    Dim intCmpyID As Integer
    Dim intStatus As Integer
    ''' <summary>
    ''' Both Double fields start at 0.0.
    ''' </summary>
    Dim dblPaidStatus As Double
    Dim dblTotalAmount As Double
    ''' <summary>
    ''' This flag is set once in the constructor, and no shown code changes it afterwards.
    ''' </summary>
    Dim bl_Is_XBRL_Stock_Exchange_or_Dynamic As Boolean
    ''' <summary>
    ''' The current and previous tab indexes both start at 0, so the two are equal until one of them
    ''' is assigned.
    ''' </summary>
    Dim intCurrentTabPageIndex As Integer
    Dim intPreviousTabPageIndex As Integer

    ''' <summary>
    ''' After designer setup the constructor sets KeyPreview, so the form receives key events before
    ''' the focused control does. A form-level KeyDown handler therefore also sees keys typed inside
    ''' the amount boxes and date pickers.
    ''' </summary>
    Sub New()
        ' The flag is assigned before InitializeComponent, so it already holds its value if any
        ' handler runs while the controls are being created. A.IsXBRLDynamicForm is called only
        ' once per form instance, and its result is kept for the life of the form.
        bl_Is_XBRL_Stock_Exchange_or_Dynamic = A.IsXBRLDynamicForm()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.KeyPreview = True
    End Sub
End Class
