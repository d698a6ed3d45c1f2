Imports W23ACBLL
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNonIndividual
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form disposal always runs, even if disposing the
        ' component container throws, so the window handle and child controls are still released.
        Try
            ' The container is only touched when disposing is True, meaning Dispose was called
            ' explicitly. When it is False the call comes from finalization, where other managed
            ' objects may already have been collected.
            If disposing Then
                ' The components field stays Nothing unless the form has designer components that
                ' need a container, so this check keeps an empty form from raising a null
                ' reference during disposal.
                If Not (components Is Nothing) Then
                    ' Disposing the container releases every component registered in it in a
                    ' single call, so they need no separate cleanup here.
                    components.Dispose()
                End If
            End If
        Finally
            ' The base call runs last, after this form's own components are released, and it
            ' disposes the child controls in the form's Controls collection.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because every control field is declared WithEvents, methods can attach to its events through
    ''' Handles clauses. Being Friend, the fields are also reachable from other code in the same
    ''' assembly.
    ''' </summary>
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The category list is a WebControl.WebCombo rather than a standard ComboBox, so its selection
    ''' and text members are those of that control type.
    ''' </summary>
    Friend WithEvents cmb_Category As WebControl.WebCombo
    Friend WithEvents lbl_nation As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The prefill, save, delete and clear buttons declared across this class back the form's
    ''' prefill, save, delete and clear actions on entries.
    ''' </summary>
    Friend WithEvents btn_prefill As System.Windows.Forms.Button
    Friend WithEvents txt_CIN As WebControl.WebTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_Spacify As WebControl.WebTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' The fields from here through lbl_line123 belong to one address and contact block: pincode,
    ''' phone code and number, fax, state, email, city, two address lines and country. State and
    ''' country are combos and the rest are text boxes.
    ''' </summary>
    Friend WithEvents GrpsmaeAddd As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_pincode As System.Windows.Forms.Label
    Friend WithEvents Txt_Pincode As WebControl.WebTextBox
    Friend WithEvents lbl_line12 As System.Windows.Forms.Label
    Friend WithEvents lbl_Phone12 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Txt_PhCode As WebControl.WebTextBox
    Friend WithEvents Txt_phone As WebControl.WebTextBox
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents lbl_FAx1 As System.Windows.Forms.Label
    Friend WithEvents lbl_counter12 As System.Windows.Forms.Label
    Friend WithEvents Txt_Fax As WebControl.WebTextBox
    Friend WithEvents cmb_state As WebControl.WebCombo
    Friend WithEvents Txt_Email12 As System.Windows.Forms.Label
    Friend WithEvents lbl_State12 As System.Windows.Forms.Label
    Friend WithEvents Txt_Email As WebControl.WebTextBox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Txt_City As WebControl.WebTextBox
    Friend WithEvents lbl_city12 As System.Windows.Forms.Label
    Friend WithEvents Txt_line1 As WebControl.WebTextBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Cmb_country As WebControl.WebCombo
    Friend WithEvents Txt_line2 As WebControl.WebTextBox
    Friend WithEvents lbl_Phone1234 As System.Windows.Forms.Label
    Friend WithEvents lbl_line123 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' The father's name is split into three text boxes, Txt_fatherFName, Txt_fatherMName and
    ''' Txt_fatherFLame. The person's own name is split the same way, into first, middle and surname
    ''' boxes.
    ''' </summary>
    Friend WithEvents Txt_fatherFLame As WebControl.WebTextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Txt_fatherMName As WebControl.WebTextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Txt_fatherFName As WebControl.WebTextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Txt_SurName As WebControl.WebTextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Txt_MiddleName As WebControl.WebTextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Txt_FirstName As WebControl.WebTextBox
    Friend WithEvents cmb_Eduction As WebControl.WebCombo
    Friend WithEvents Cmb_Nationality As WebControl.WebCombo
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker always carries a Value, so on its own this control cannot show that a date
    ''' of birth was left blank.
    ''' </summary>
    Friend WithEvents dtp_dob As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The tab control holds two pages, TabPage1 and TabPage2, which split the entry controls
    ''' across tabs.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Txt_Pstpin As WebControl.WebTextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Txt_PstPhCode As WebControl.WebTextBox
    Friend WithEvents Txt_PstPhNum As WebControl.WebTextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Txt_PstMob As WebControl.WebTextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Txt_PstFax As WebControl.WebTextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Txt_PstEmailId As WebControl.WebTextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Cmb_AddCountry As WebControl.WebCombo
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Cmb_occupation As WebControl.WebCombo
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Txt_PstCity As WebControl.WebTextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Txt_PAN As WebControl.WebTextBox
    Friend WithEvents Cmb_Gender As WebControl.WebCombo
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Cmb_AddState As WebControl.WebCombo
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Txt_Placebirth As WebControl.WebTextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Txt_PstLine1 As WebControl.WebTextBox
    Friend WithEvents Txt_PstLine2 As WebControl.WebTextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    ''' <summary>
    ''' The four share boxes Txt_preAmt, Txt_Amtshare, Txt_prenum and Txt_Equnun are plain text
    ''' boxes, so any numeric conversion of amounts or counts happens outside these declarations.
    ''' </summary>
    Friend WithEvents Txt_preAmt As WebControl.WebTextBox
    Friend WithEvents Txt_Amtshare As WebControl.WebTextBox
    Friend WithEvents Txt_prenum As WebControl.WebTextBox
    Friend WithEvents Txt_Equnun As WebControl.WebTextBox
    Friend WithEvents lbl_prrefance As System.Windows.Forms.Label
    Friend WithEvents lblEquity As System.Windows.Forms.Label
    Friend WithEvents lbl_amtshare As System.Windows.Forms.Label
    Friend WithEvents lbl_Numshar As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_Areaoupat As WebControl.WebTextBox
    ''' <summary>
    ''' The list view shows saved entries through four column headers. They are declared as
    ''' ColumnHeader1, 4 and 2 here, and ColumnHeader3 further down, so the declaration order does
    ''' not match the numbering.
    ''' </summary>
    Friend WithEvents lst_Indivisual As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The search box sits next to the entry list.
    ''' </summary>
    Friend WithEvents txt_search As WebControl.WebTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Txt_Pass As WebControl.WebTextBox
    Friend WithEvents lbl_Pass As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents btn_clear As System.Windows.Forms.Button

    ''' <summary>
    ''' This business-layer object comes from the imported W23ACBLL namespace. Like every field
    ''' below it, it is not created by the constructor and is Nothing until assigned.
    ''' </summary>
    Private objFrmNoINC_BLL As FormNoINC_BLL ' Non Individual BLL
    Private objBrasatiaException As BrasatiaException.BrasatiaException ' Exception
    ''' <summary>
    ''' Both objTable and intFormIndi hold DataSet references. Despite its int prefix, intFormIndi
    ''' is not an integer.
    ''' </summary>
    Private objTable As DataSet ' DataSet
    ''' <summary>
    ''' The country code, state code and form number are Integers that start at 0 until set, so 0 is
    ''' what they read before any assignment.
    ''' </summary>
    Private intCountryCode As Integer ' Code Of Country
    Private intStateCode As Integer ' Code Of State
    Private intFormNo As Integer ' Form Number
    ''' <summary>
    ''' The wait form reference starts as Nothing and is not shown by anything in this class.
    ''' </summary>
    Private objFrmwait As frm_wait
    Private iTemp As Integer
    Private intFormIndi As DataSet

    ''' <summary>
    ''' The constructor only calls the base Form constructor and then InitializeComponent. Every
    ''' WithEvents control field is Nothing until InitializeComponent assigns it.
    ''' </summary>
    Public Sub New()
        ' The base constructor must run first so the Form is fully set up before any of its
        ' controls are created and added to it.
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
