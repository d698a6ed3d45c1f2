Partial Class frm_Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control sits in a Friend WithEvents field. Any code in the same assembly can reach it,
    ''' and handlers declared with a Handles clause move to whatever new instance the field is
    ''' given. Renaming or retyping a field breaks every Handles clause and outside reference that
    ''' names it.
    ''' </summary>
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    ''' <summary>
    ''' UcBtnText7 and UcBtnText3 are declared as the standard Windows Forms Button, so only that
    ''' type's members and events are available through these fields.
    ''' </summary>
    Friend WithEvents UcBtnText7 As System.Windows.Forms.Button
    Friend WithEvents UcBtnText3 As System.Windows.Forms.Button
    ''' <summary>
    ''' CASH_EQUIPRICEF and the other entry fields are typed WebControl.WebTextBox rather than the
    ''' standard TextBox, so what they accept and return is set by that type.
    ''' </summary>
    Friend WithEvents CASH_EQUIPRICEF As WebControl.WebTextBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents ECTRIGHTSF As WebControl.WebTextBox
    Friend WithEvents ARTWQUOTEDF As WebControl.WebTextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents EERTUNQUOTEDF As WebControl.WebTextBox
    Friend WithEvents HELDTOMATURITYF As WebControl.WebTextBox
    Friend WithEvents AVAILABLEFORSALEF As WebControl.WebTextBox
    Friend WithEvents LOANSANDRECEIVABLESF As WebControl.WebTextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents OTHERINVESTMENTSF As WebControl.WebTextBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value always holds a DateTime between MinDate and MaxDate. Assigning a
    ''' date outside that range throws ArgumentOutOfRangeException, so any stored date loaded here
    ''' must fall inside those bounds.
    ''' </summary>
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents RDB_MODE_ENTRY_BALANCE_SALESPURCHASES As WebControl.WebRadioButton
    Friend WithEvents RDB_MODE_ENTRY_PL_DEPOSITS As WebControl.WebRadioButton
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents BtnResetDepBal As WebControl.WebButton
    Friend WithEvents BANK_DEPOSIT As WebControl.WebTextBox
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RDB_ADVANCE_PAYMENTS_Y, RDB_ADVANCE_PAYMENTS_N and WebRadioButton1 are three separate
    ''' fields, and nothing here joins them into one value, so code reading the choice has to test
    ''' each field.
    ''' </summary>
    Friend WithEvents RDB_ADVANCE_PAYMENTS_Y As WebControl.WebRadioButton
    Friend WithEvents RDB_ADVANCE_PAYMENTS_N As WebControl.WebRadioButton
    Friend WithEvents WebRadioButton1 As WebControl.WebRadioButton
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    ''' <summary>
    ''' COMBO_EMPLOYEE_CAT is a WebControl.WebCombo, so its items and selection follow that type
    ''' rather than the standard ComboBox.
    ''' </summary>
    Friend WithEvents COMBO_EMPLOYEE_CAT As WebControl.WebCombo
    ''' <summary>
    ''' DateTimePicker5 shares no value with DateTimePicker4, so each date must be read from its own
    ''' field.
    ''' </summary>
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents NONCASHSHAREBENEFITF As WebControl.WebTextBox
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaring TabPage5 after the other controls sets neither its position nor its tab order,
    ''' because a page's place follows its position in TabControl1's TabPages collection.
    ''' </summary>
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents FCSNEW As WebControl.WebTextBox
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents FCSINCREASEF As WebControl.WebTextBox
    Friend WithEvents TEXTOTHEROTHERF As WebControl.WebTextBox
    Friend WithEvents OTHEROTHERF As WebControl.WebTextBox
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label fields take no input, so every value to be saved comes from the WebTextBox, WebCombo,
    ''' WebRadioButton and DateTimePicker fields.
    ''' </summary>
    Friend WithEvents NONINTERESTBEARINGF As WebControl.WebTextBox
    Friend WithEvents OTHERCOMPREHENSIVEINCOMEF As WebControl.WebTextBox
    Friend WithEvents ROUNDF As WebControl.WebTextBox
    ''' <summary>
    ''' WebTextBox5 is reached the same way as the named entry fields, and any code that finds
    ''' controls by name must use WebTextBox5 exactly as written.
    ''' </summary>
    Friend WithEvents WebTextBox5 As WebControl.WebTextBox
End Class
