Partial Class FormINC29Capitalstruct
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub rnm() Handles MyBase.Load
        ' Runs each time one of the events in its Handles clause is raised, and each run makes a
        ' new instance of every control, component and group box and stores it in the form's
        ' fields. Every object is created here before any of them is configured or parented, so
        ' the later Controls.Add calls always refer to objects that already exist.
        ' DebuggerStepThrough makes the debugger step over the whole body rather than walking
        ' through hundreds of property assignments.
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        ' WebTextBox comes from the WebControl library and gets the same long block of properties
        ' as every other field here. The blocks differ only in a few places, which are noted where
        ' they occur: position and width, ReadOnly with gray colouring, MandatoryField, MaxLength,
        ' Visible, and the integer casts for AutoFormat and Precision. Comparing a new field's
        ' block against its neighbours on those properties is the quickest way to see how it will
        ' behave.
        Me.WebTextBox2 = New WebControl.WebTextBox
        Me.WebTextBox3 = New WebControl.WebTextBox
        Me.WebTextBox4 = New WebControl.WebTextBox
        Me.lblmode2 = New System.Windows.Forms.Label
        Me.WebTextBox7 = New WebControl.WebTextBox
        Me.WebTextBox8 = New WebControl.WebTextBox
        Me.WebTextBox9 = New WebControl.WebTextBox
        Me.lblmode1 = New System.Windows.Forms.Label
        Me.WebTextBox10 = New WebControl.WebTextBox
        Me.WebTextBox11 = New WebControl.WebTextBox
        Me.WebTextBox12 = New WebControl.WebTextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.WebTextBox13 = New WebControl.WebTextBox
        Me.WebTextBox16 = New WebControl.WebTextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.WebTextBox20 = New WebControl.WebTextBox
        Me.WebTextBox19 = New WebControl.WebTextBox
        Me.WebTextBox18 = New WebControl.WebTextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.WebTextBox17 = New WebControl.WebTextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.WebTextBox15 = New WebControl.WebTextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.WebTextBox14 = New WebControl.WebTextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.WebTextBox28 = New WebControl.WebTextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.WebTextBox29 = New WebControl.WebTextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.WebTextBox25 = New WebControl.WebTextBox
        Me.WebTextBox24 = New WebControl.WebTextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.btnverify1 = New System.Windows.Forms.Button
        Me.btncancel1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        ' bgwnum1 is a component, not a control, so it is never added to any Controls collection
        ' and takes no part in layout or z-order. Its one setting, WorkerSupportsCancellation =
        ' True, lets CancelAsync be called on it. Without that setting the BackgroundWorker class
        ' throws InvalidOperationException from CancelAsync. Any DoWork code still has to check
        ' CancellationPending itself for a cancel request to have an effect.
        Me.bgwnum1 = New System.ComponentModel.BackgroundWorker
        Me.Label20 = New System.Windows.Forms.Label
        ' Layout is suspended on all three group boxes and then on the form before any child is
        ' added or moved. As a result, the many Location, Size and Controls.Add calls below do not
        ' each start a layout pass. Each SuspendLayout here is paired with a ResumeLayout at the
        ' end of the method. Removing one of those resumes would leave that container's layout
        ' suspended.
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        ' The form's own SuspendLayout comes last, so the form is suspended while its three group
        ' boxes are already suspended. The resume calls at the end run in the opposite direction:
        ' the group boxes first, then the form. Each box therefore settles its children before the
        ' form lays out the boxes themselves.
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.WebTextBox2)
        Me.GroupBox2.Controls.Add(Me.WebTextBox3)
        Me.GroupBox2.Controls.Add(Me.WebTextBox4)
        Me.GroupBox2.Controls.Add(Me.lblmode2)
        Me.GroupBox2.Controls.Add(Me.WebTextBox7)
        Me.GroupBox2.Controls.Add(Me.WebTextBox8)
        Me.GroupBox2.Controls.Add(Me.WebTextBox9)
        Me.GroupBox2.Controls.Add(Me.lblmode1)
        Me.GroupBox2.Controls.Add(Me.WebTextBox10)
        Me.GroupBox2.Controls.Add(Me.WebTextBox11)
        Me.GroupBox2.Controls.Add(Me.WebTextBox12)
        ' GroupBox2 covers form pixels 12 to 466 across and 12 to 281 down. Several controls
        ' further on are added to the form directly, not to this box, yet have coordinates inside
        ' this rectangle. Whether they show in front of or behind the box depends only on where
        ' they fall in the form's own Controls.Add order.
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(454, 269)
        ' The form's Controls collection holds these tab indexes among focusable children:
        ' btnverify1 at 1, btncancel1 and GroupBox2 both at 2, GroupBox3 and GroupBox4 both at 39.
        ' Windows Forms breaks a tie in TabIndex by the order in the Controls collection.
        ' btncancel1 is added to the form before GroupBox2, so Tab moves from the save button to
        ' cancel, then into GroupBox2, then GroupBox3, then GroupBox4.
        Me.GroupBox2.TabIndex = 2
        ' TabStop False on a group box only keeps the box itself out of the Tab sequence. Tab
        ' still enters the box and moves through its focusable children in their own TabIndex
        ' order.
        Me.GroupBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        ' The Font arguments are family name, em size, style, unit and GDI character set. The
        ' 10.25! literal is a Single, and GraphicsUnit.Point makes it a point size, not pixels.
        ' The last byte argument is not the same for every label: some pass 128 and others 222.
        ' Copying one label's font line to another therefore changes that argument as well as the
        ' family.
        Me.Label1.Font = New System.Drawing.Font("Book Antiqua", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 223)
        Me.Label1.Name = "Label1"
        ' AutoSize is True, so the Size written here is not a limit. At layout the label resizes
        ' to fit its Text in its font. The stored widths can disagree with the text they hold, for
        ' example 38 pixels for Label22's "AFTER MODE" against 108 for lblmode2's identical text,
        ' without changing what is shown.
        Me.Label1.Size = New System.Drawing.Size(215, 16)
        Me.Label1.TabIndex = 61
        ' Tag and Text are separate properties; only Text is drawn. Label1 happens to carry the
        ' same string in both. Further down, several labels carry different strings in the two, or
        ' an empty Tag, or no Tag at all. Any lookup keyed on Tag will see a different value from
        ' the one on screen for those labels.
        Me.Label1.Tag = "REAR_PRED"
        Me.Label1.Text = "REAR_PRED"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Book Antiqua", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 145)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(174, 16)
        Me.Label3.TabIndex = 60
        Me.Label3.Tag = "SELF_SERVING"
        Me.Label3.Text = "SELF_SERVING"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Book Antiqua", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 16)
        Me.Label4.TabIndex = 59
        Me.Label4.Tag = "INDEXED"
        Me.Label4.Text = "INDEXED"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        ' Label5 uses the same family, size and style as Label4 above it but passes 222 instead of
        ' 128 as the character-set byte. Its Tag "GENERLINCME" also differs from its Text
        ' "GENERAL_INCOME". Matching on either property means choosing the right one of the two
        ' strings.
        Me.Label5.Font = New System.Drawing.Font("Book Antiqua", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(151, 16)
        Me.Label5.TabIndex = 57
        Me.Label5.Tag = "GENERLINCME"
        Me.Label5.Text = "GENERAL_INCOME"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        ' Label6 uses the Angsana New family while its neighbours in GroupBox2 use Book Antiqua,
        ' at the same 10.25 point bold. Label6 sits at (21,15), and lblmode2 sits at (228,15) on
        ' the same line. This puts one heading over the left column and one over the narrower
        ' right column that starts at x 222.
        Me.Label6.Font = New System.Drawing.Font("Angsana New", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(21, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 16)
        Me.Label6.TabIndex = 37
        Me.Label6.Tag = "CAPT"
        Me.Label6.Text = "CAPT"
        '
        'WebTextBox2
        '
        Me.WebTextBox2.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox2.BackColor = System.Drawing.Color.White
        Me.WebTextBox2.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox2.ConnectToListView = False
        Me.WebTextBox2.CustomInputTypeString = Nothing
        Me.WebTextBox2.EnterColor = System.Drawing.Color.White
        Me.WebTextBox2.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox2.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox2.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox2.HelpString = ""
        Me.WebTextBox2.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox2.IsValidated = False
        Me.WebTextBox2.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox2.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox2.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox2.ListView = Nothing
        ' WebTextBox2 is in the wide left column of GroupBox2: x 14 and width 420, so it ends at x
        ' 434. WebTextBox10, 11, 12, 3 and 4 share that column, each row 29 pixels below the last:
        ' y 78, 107, 136, 175, 204, 233. The step from 136 to 175 leaves a wider gap above
        ' WebTextBox2.
        Me.WebTextBox2.Location = New System.Drawing.Point(14, 175)
        Me.WebTextBox2.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        ' MandatoryField is False for the wide-column fields of GroupBox2 but True for
        ' WebTextBox7, 8 and 9 in the narrow column. In GroupBox3 only WebTextBox13 is mandatory;
        ' in GroupBox4 WebTextBox28 and WebTextBox29 are. MandatoryColor is LightGoldenrodYellow
        ' on every field, whichever way the flag is set.
        Me.WebTextBox2.MandatoryField = False
        Me.WebTextBox2.Max = 0
        ' MaxLength is 25 for the fields in GroupBox2, for WebTextBox15, and for the GroupBox4
        ' fields. The fields created in the GroupBox3 block and WebTextBox14 use 500. Changing
        ' this value on one field does not change it on the others.
        Me.WebTextBox2.MaxLength = 25
        Me.WebTextBox2.Min = 0
        Me.WebTextBox2.Name = "WebTextBox2"
        Me.WebTextBox2.OnEnterBackMoveFocus = False
        Me.WebTextBox2.OnLeftRightMoveFocus = False
        Me.WebTextBox2.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox2.RegularExpression = Nothing
        Me.WebTextBox2.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox2.SearchColumnIndex = 0
        Me.WebTextBox2.ShowHelp = False
        Me.WebTextBox2.ShowMessage = False
        Me.WebTextBox2.Size = New System.Drawing.Size(420, 21)
        ' Inside GroupBox2 the tab indexes run 42 through 50 in the order WebTextBox2, 3, 4, 7, 8,
        ' 9, 10, 11, 12. Hidden fields and fields with TabStop False are skipped, so Tab visits
        ' WebTextBox2 (y 175), WebTextBox3 (y 204), WebTextBox7 (y 175), WebTextBox8 (y 204), and
        ' finally WebTextBox12 (y 136), which is higher on screen than the others.
        Me.WebTextBox2.TabIndex = 42
        ' Every WebTextBox on the screen right-aligns its text. Amounts of different lengths typed
        ' into fields of the same column therefore line up on their last digit.
        Me.WebTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WebTextBox3
        '
        Me.WebTextBox3.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox3.BackColor = System.Drawing.Color.White
        Me.WebTextBox3.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox3.ConnectToListView = False
        Me.WebTextBox3.CustomInputTypeString = Nothing
        Me.WebTextBox3.EnterColor = System.Drawing.Color.White
        Me.WebTextBox3.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox3.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox3.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox3.HelpString = ""
        Me.WebTextBox3.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox3.IsValidated = False
        Me.WebTextBox3.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox3.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox3.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox3.ListView = Nothing
        Me.WebTextBox3.Location = New System.Drawing.Point(14, 204)
        Me.WebTextBox3.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox3.MandatoryField = False
        Me.WebTextBox3.Max = 0
        Me.WebTextBox3.MaxLength = 25
        Me.WebTextBox3.Min = 0
        Me.WebTextBox3.Name = "WebTextBox3"
        Me.WebTextBox3.OnEnterBackMoveFocus = False
        Me.WebTextBox3.OnLeftRightMoveFocus = False
        Me.WebTextBox3.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox3.RegularExpression = Nothing
        Me.WebTextBox3.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox3.SearchColumnIndex = 0
        Me.WebTextBox3.ShowHelp = False
        Me.WebTextBox3.ShowMessage = False
        Me.WebTextBox3.Size = New System.Drawing.Size(420, 21)
        Me.WebTextBox3.TabIndex = 43
        Me.WebTextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WebTextBox4
        '
        Me.WebTextBox4.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox4.BackColor = System.Drawing.Color.White
        Me.WebTextBox4.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox4.ConnectToListView = False
        Me.WebTextBox4.CustomInputTypeString = Nothing
        Me.WebTextBox4.EnterColor = System.Drawing.Color.White
        Me.WebTextBox4.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox4.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox4.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox4.HelpString = ""
        Me.WebTextBox4.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox4.IsValidated = False
        Me.WebTextBox4.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox4.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox4.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox4.ListView = Nothing
        Me.WebTextBox4.Location = New System.Drawing.Point(14, 233)
        Me.WebTextBox4.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox4.MandatoryField = False
        Me.WebTextBox4.Max = 0
        Me.WebTextBox4.MaxLength = 25
        Me.WebTextBox4.Min = 0
        Me.WebTextBox4.Name = "WebTextBox4"
        Me.WebTextBox4.OnEnterBackMoveFocus = False
        Me.WebTextBox4.OnLeftRightMoveFocus = False
        Me.WebTextBox4.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox4.RegularExpression = Nothing
        Me.WebTextBox4.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox4.SearchColumnIndex = 0
        Me.WebTextBox4.ShowHelp = False
        Me.WebTextBox4.ShowMessage = False
        Me.WebTextBox4.Size = New System.Drawing.Size(420, 21)
        Me.WebTextBox4.TabIndex = 44
        Me.WebTextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ' WebTextBox4 starts hidden. A control with Visible False cannot take focus, so Tab passes
        ' over its index 44 and it draws nothing, but it keeps its Location and Size. Setting
        ' Visible to True later shows it at (14,233) in GroupBox2 without moving anything else.
        ' WebTextBox9 in the same row starts hidden the same way.
        Me.WebTextBox4.Visible = False
        '
        'lblmode2
        '
        Me.lblmode2.AutoSize = True
        Me.lblmode2.Font = New System.Drawing.Font("Angsana New", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        ' lblmode2's x of 228 lines it up over the narrow column of fields at x 222. lblmode1 at
        ' (15,57) sits over the wide column just above WebTextBox10 at y 78.
        Me.lblmode2.Location = New System.Drawing.Point(228, 15)
        Me.lblmode2.Name = "lblmode2"
        Me.lblmode2.Size = New System.Drawing.Size(108, 16)
        Me.lblmode2.TabIndex = 40
        Me.lblmode2.Tag = "AFTER_MODE"
        Me.lblmode2.Text = "AFTER MODE"
        '
        'WebTextBox7
        '
        Me.WebTextBox7.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox7.BackColor = System.Drawing.Color.White
        Me.WebTextBox7.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox7.ConnectToListView = False
        Me.WebTextBox7.CustomInputTypeString = Nothing
        Me.WebTextBox7.EnterColor = System.Drawing.Color.White
        Me.WebTextBox7.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox7.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox7.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox7.HelpString = ""
        Me.WebTextBox7.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox7.IsValidated = False
        Me.WebTextBox7.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox7.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox7.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox7.ListView = Nothing
        ' WebTextBox7, 8 and 9 are 210 pixels wide starting at x 222, so they end at x 432. They
        ' sit at the same y values as WebTextBox2, 3 and 4: 175, 204 and 233. This makes each
        ' narrow field share a row with one wide field.
        Me.WebTextBox7.Location = New System.Drawing.Point(222, 175)
        Me.WebTextBox7.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        ' WebTextBox7 is the first field flagged mandatory. WebTextBox8 and WebTextBox9 below it
        ' carry the same flag. WebTextBox9 keeps the flag while it starts out hidden.
        Me.WebTextBox7.MandatoryField = True
        Me.WebTextBox7.Max = 0
        Me.WebTextBox7.MaxLength = 25
        Me.WebTextBox7.Min = 0
        Me.WebTextBox7.Name = "WebTextBox7"
        Me.WebTextBox7.OnEnterBackMoveFocus = False
        Me.WebTextBox7.OnLeftRightMoveFocus = False
        Me.WebTextBox7.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox7.RegularExpression = Nothing
        Me.WebTextBox7.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox7.SearchColumnIndex = 0
        Me.WebTextBox7.ShowHelp = False
        Me.WebTextBox7.ShowMessage = False
        Me.WebTextBox7.Size = New System.Drawing.Size(210, 21)
        Me.WebTextBox7.TabIndex = 45
        Me.WebTextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WebTextBox8
        '
        Me.WebTextBox8.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox8.BackColor = System.Drawing.Color.White
        Me.WebTextBox8.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox8.ConnectToListView = False
        Me.WebTextBox8.CustomInputTypeString = Nothing
        Me.WebTextBox8.EnterColor = System.Drawing.Color.White
        Me.WebTextBox8.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox8.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox8.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox8.HelpString = ""
        Me.WebTextBox8.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox8.IsValidated = False
        Me.WebTextBox8.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox8.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox8.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox8.ListView = Nothing
        Me.WebTextBox8.Location = New System.Drawing.Point(222, 204)
        Me.WebTextBox8.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox8.MandatoryField = True
        Me.WebTextBox8.Max = 0
        Me.WebTextBox8.MaxLength = 25
        Me.WebTextBox8.Min = 0
        Me.WebTextBox8.Name = "WebTextBox8"
        Me.WebTextBox8.OnEnterBackMoveFocus = False
        Me.WebTextBox8.OnLeftRightMoveFocus = False
        Me.WebTextBox8.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox8.RegularExpression = Nothing
        Me.WebTextBox8.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox8.SearchColumnIndex = 0
        Me.WebTextBox8.ShowHelp = False
        Me.WebTextBox8.ShowMessage = False
        Me.WebTextBox8.Size = New System.Drawing.Size(210, 21)
        Me.WebTextBox8.TabIndex = 46
        Me.WebTextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WebTextBox9
        '
        Me.WebTextBox9.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox9.BackColor = System.Drawing.Color.White
        Me.WebTextBox9.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox9.ConnectToListView = False
        Me.WebTextBox9.CustomInputTypeString = Nothing
        Me.WebTextBox9.EnterColor = System.Drawing.Color.White
        Me.WebTextBox9.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox9.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox9.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox9.HelpString = ""
        Me.WebTextBox9.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox9.IsValidated = False
        Me.WebTextBox9.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox9.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox9.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox9.ListView = Nothing
        Me.WebTextBox9.Location = New System.Drawing.Point(222, 233)
        Me.WebTextBox9.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox9.MandatoryField = True
        Me.WebTextBox9.Max = 0
        Me.WebTextBox9.MaxLength = 25
        Me.WebTextBox9.Min = 0
        Me.WebTextBox9.Name = "WebTextBox9"
        Me.WebTextBox9.OnEnterBackMoveFocus = False
        Me.WebTextBox9.OnLeftRightMoveFocus = False
        Me.WebTextBox9.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox9.RegularExpression = Nothing
        Me.WebTextBox9.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox9.SearchColumnIndex = 0
        Me.WebTextBox9.ShowHelp = False
        Me.WebTextBox9.ShowMessage = False
        Me.WebTextBox9.Size = New System.Drawing.Size(210, 21)
        Me.WebTextBox9.TabIndex = 47
        Me.WebTextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ' WebTextBox9 starts hidden like WebTextBox4, so its tab index 47 is skipped too. Together
        ' the two leave the row at y 233 in GroupBox2 empty until something sets them visible.
        ' Label1 at y 223 stays visible above that row either way.
        Me.WebTextBox9.Visible = False
        '
        'lblmode1
        '
        Me.lblmode1.AutoSize = True
        Me.lblmode1.Font = New System.Drawing.Font("Angsana New", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblmode1.Location = New System.Drawing.Point(15, 57)
        Me.lblmode1.Name = "lblmode1"
        Me.lblmode1.Size = New System.Drawing.Size(109, 16)
        Me.lblmode1.TabIndex = 39
        Me.lblmode1.Tag = "BEFORE_MODE"
        Me.lblmode1.Text = "BEFORE MODE"
        '
        'WebTextBox10
        '
        Me.WebTextBox10.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        ' WebTextBox10 is one of the display-only fields. Its BackColor and Backcolor1 are both
        ' LightGray, where editable fields use White, and ReadOnly is True. The same three
        ' settings appear on WebTextBox11, 14, 15, 17 and 19. A maintainer adding another
        ' display-only field should copy all three together so it looks and acts like the existing
        ' ones.
        Me.WebTextBox10.BackColor = System.Drawing.Color.LightGray
        Me.WebTextBox10.Backcolor1 = System.Drawing.Color.LightGray
        Me.WebTextBox10.ConnectToListView = False
        Me.WebTextBox10.CustomInputTypeString = Nothing
        Me.WebTextBox10.EnterColor = System.Drawing.Color.White
        Me.WebTextBox10.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox10.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox10.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox10.HelpString = ""
        Me.WebTextBox10.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox10.IsValidated = False
        Me.WebTextBox10.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox10.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox10.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox10.ListView = Nothing
        Me.WebTextBox10.Location = New System.Drawing.Point(14, 78)
        Me.WebTextBox10.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox10.MandatoryField = False
        Me.WebTextBox10.Max = 0
        Me.WebTextBox10.MaxLength = 25
        Me.WebTextBox10.Min = 0
        Me.WebTextBox10.Name = "WebTextBox10"
        Me.WebTextBox10.OnEnterBackMoveFocus = False
        Me.WebTextBox10.OnLeftRightMoveFocus = False
        Me.WebTextBox10.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        ' ReadOnly stops typing into the field, but the field can still be clicked into and its
        ' text selected and copied. ReadOnly alone does not keep it out of the Tab sequence; the
        ' TabStop setting further down does that.
        Me.WebTextBox10.ReadOnly = True
        Me.WebTextBox10.RegularExpression = Nothing
        Me.WebTextBox10.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox10.SearchColumnIndex = 0
        Me.WebTextBox10.ShowHelp = False
        Me.WebTextBox10.ShowMessage = False
        Me.WebTextBox10.Size = New System.Drawing.Size(420, 21)
        Me.WebTextBox10.TabIndex = 48
        ' TabStop False takes WebTextBox10 out of the Tab sequence even though it has TabIndex 48.
        ' The user can still focus it with the mouse. Every ReadOnly field on the screen also sets
        ' TabStop False, so keyboard users move only among fields they can edit.
        Me.WebTextBox10.TabStop = False
        Me.WebTextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WebTextBox11
        '
        Me.WebTextBox11.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox11.BackColor = System.Drawing.Color.LightGray
        Me.WebTextBox11.Backcolor1 = System.Drawing.Color.LightGray
        Me.WebTextBox11.ConnectToListView = False
        Me.WebTextBox11.CustomInputTypeString = Nothing
        Me.WebTextBox11.EnterColor = System.Drawing.Color.White
        Me.WebTextBox11.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox11.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox11.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox11.HelpString = ""
        Me.WebTextBox11.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox11.IsValidated = False
        Me.WebTextBox11.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox11.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox11.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox11.ListView = Nothing
        Me.WebTextBox11.Location = New System.Drawing.Point(14, 107)
        Me.WebTextBox11.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox11.MandatoryField = False
        Me.WebTextBox11.Max = 0
        Me.WebTextBox11.MaxLength = 25
        Me.WebTextBox11.Min = 0
        Me.WebTextBox11.Name = "WebTextBox11"
        Me.WebTextBox11.OnEnterBackMoveFocus = False
        Me.WebTextBox11.OnLeftRightMoveFocus = False
        Me.WebTextBox11.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox11.ReadOnly = True
        Me.WebTextBox11.RegularExpression = Nothing
        Me.WebTextBox11.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox11.SearchColumnIndex = 0
        Me.WebTextBox11.ShowHelp = False
        Me.WebTextBox11.ShowMessage = False
        Me.WebTextBox11.Size = New System.Drawing.Size(420, 21)
        Me.WebTextBox11.TabIndex = 49
        Me.WebTextBox11.TabStop = False
        Me.WebTextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WebTextBox12
        '
        Me.WebTextBox12.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox12.BackColor = System.Drawing.Color.White
        Me.WebTextBox12.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox12.ConnectToListView = False
        Me.WebTextBox12.CustomInputTypeString = Nothing
        Me.WebTextBox12.EnterColor = System.Drawing.Color.White
        Me.WebTextBox12.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox12.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox12.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox12.HelpString = ""
        Me.WebTextBox12.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox12.IsValidated = False
        Me.WebTextBox12.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox12.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox12.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox12.ListView = Nothing
        Me.WebTextBox12.Location = New System.Drawing.Point(14, 136)
        Me.WebTextBox12.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox12.MandatoryField = False
        Me.WebTextBox12.Max = 0
        Me.WebTextBox12.MaxLength = 25
        Me.WebTextBox12.Min = 0
        Me.WebTextBox12.Name = "WebTextBox12"
        Me.WebTextBox12.OnEnterBackMoveFocus = False
        Me.WebTextBox12.OnLeftRightMoveFocus = False
        Me.WebTextBox12.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox12.RegularExpression = Nothing
        Me.WebTextBox12.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox12.SearchColumnIndex = 0
        Me.WebTextBox12.ShowHelp = False
        Me.WebTextBox12.ShowMessage = False
        Me.WebTextBox12.Size = New System.Drawing.Size(420, 21)
        Me.WebTextBox12.TabIndex = 50
        Me.WebTextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.WebTextBox13)
        Me.GroupBox3.Controls.Add(Me.WebTextBox16)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.WebTextBox20)
        Me.GroupBox3.Controls.Add(Me.WebTextBox19)
        Me.GroupBox3.Controls.Add(Me.WebTextBox18)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.WebTextBox17)
        ' GroupBox3 starts at form position (12,287) and is 176 pixels tall, so it ends at form y
        ' 463. A child at (14,159), such as WebTextBox13, appears at form (26,446). Its 21-pixel
        ' height runs to form y 467, so the child's bottom reaches past the box's lower edge.
        Me.GroupBox3.Location = New System.Drawing.Point(12, 287)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(454, 176)
        Me.GroupBox3.TabIndex = 39
        Me.GroupBox3.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Book Antiqua", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 139)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 16)
        Me.Label10.TabIndex = 70
        Me.Label10.Tag = "OTHER_INCOM"
        ' Label10's Text is in a different script from its Tag "OTHER_INCOM" and from most
        ' neighbouring labels. The character-set byte it passes, 222, is the same as Label5 and
        ' Label7 use. Searching by Tag is the only way to find this label by a Latin key, since
        ' its Text shares none.
        Me.Label10.Text = "เงินได้พึงประเมิน"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Book Antiqua", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(202, 16)
        Me.Label9.TabIndex = 69
        Me.Label9.Tag = "GENERAL_NAME"
        ' Label9 shows "SELF_SERVING", the same text as Label3 in GroupBox2, but its Tag is
        ' "GENERAL_NAME". Two labels showing the same text can therefore be told apart only by Tag
        ' or by Name.
        Me.Label9.Text = "SELF_SERVING"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Book Antiqua", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(21, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 16)
        Me.Label8.TabIndex = 37
        Me.Label8.Tag = "AMOUNT"
        ' Label8 displays "INDEXED" but is tagged "AMOUNT", and its stored width of 44 is far
        ' smaller than the 109 that Label4 holds for the same text. Because AutoSize is on, the
        ' label still grows to fit "INDEXED" at layout.
        Me.Label8.Text = "INDEXED"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Angsana New", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(124, 16)
        Me.Label7.TabIndex = 55
        Me.Label7.Tag = "CAPITAL_AMO"
        Me.Label7.Text = "CAPT"
        '
        'WebTextBox13
        '
        Me.WebTextBox13.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox13.BackColor = System.Drawing.Color.White
        Me.WebTextBox13.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox13.ConnectToListView = False
        Me.WebTextBox13.CustomInputTypeString = Nothing
        Me.WebTextBox13.EnterColor = System.Drawing.Color.White
        Me.WebTextBox13.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox13.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox13.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox13.HelpString = ""
        Me.WebTextBox13.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox13.IsValidated = False
        Me.WebTextBox13.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox13.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox13.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox13.ListView = Nothing
        Me.WebTextBox13.Location = New System.Drawing.Point(14, 159)
        Me.WebTextBox13.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox13.MandatoryField = True
        Me.WebTextBox13.Max = 0
        ' WebTextBox13 is the only mandatory field in GroupBox3. It also uses the larger MaxLength
        ' of 500 given to the fields created in this block.
        Me.WebTextBox13.MaxLength = 500
        Me.WebTextBox13.Min = 0
        Me.WebTextBox13.Name = "WebTextBox13"
        Me.WebTextBox13.OnEnterBackMoveFocus = False
        Me.WebTextBox13.OnLeftRightMoveFocus = False
        Me.WebTextBox13.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox13.RegularExpression = Nothing
        Me.WebTextBox13.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox13.SearchColumnIndex = 0
        Me.WebTextBox13.ShowHelp = False
        Me.WebTextBox13.ShowMessage = False
        Me.WebTextBox13.Size = New System.Drawing.Size(420, 21)
        ' Within GroupBox3 the editable fields carry indexes 51 (WebTextBox13), 52 (WebTextBox20),
        ' 53 (WebTextBox18) and 63 (WebTextBox16). WebTextBox19 and 17 are ReadOnly with TabStop
        ' False and are skipped. Tab therefore goes y 159, then 110, then 172, then 97: it goes
        ' down, up, down, then up to the topmost field.
        Me.WebTextBox13.TabIndex = 51
        Me.WebTextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WebTextBox16
        '
        Me.WebTextBox16.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox16.BackColor = System.Drawing.Color.White
        Me.WebTextBox16.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox16.ConnectToListView = False
        Me.WebTextBox16.CustomInputTypeString = Nothing
        Me.WebTextBox16.EnterColor = System.Drawing.Color.White
        Me.WebTextBox16.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox16.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox16.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox16.HelpString = ""
        Me.WebTextBox16.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox16.IsValidated = False
        Me.WebTextBox16.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox16.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox16.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox16.ListView = Nothing
        ' WebTextBox16 keeps the left edge x 14 used by WebTextBox13. WebTextBox20, 19, 18 and 17
        ' are set at x 22 instead. With all of them 420 wide, the two groups end at x 434 and x
        ' 442, so their right-aligned numbers do not line up exactly.
        Me.WebTextBox16.Location = New System.Drawing.Point(14, 97)
        Me.WebTextBox16.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox16.MandatoryField = False
        Me.WebTextBox16.Max = 0
        Me.WebTextBox16.MaxLength = 500
        Me.WebTextBox16.Min = 0
        Me.WebTextBox16.Name = "WebTextBox16"
        Me.WebTextBox16.OnEnterBackMoveFocus = False
        Me.WebTextBox16.OnLeftRightMoveFocus = False
        Me.WebTextBox16.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox16.RegularExpression = Nothing
        Me.WebTextBox16.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox16.SearchColumnIndex = 0
        Me.WebTextBox16.ShowHelp = False
        Me.WebTextBox16.ShowMessage = False
        Me.WebTextBox16.Size = New System.Drawing.Size(420, 21)
        Me.WebTextBox16.TabIndex = 63
        Me.WebTextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Angsana New", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(228, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 16)
        Me.Label22.TabIndex = 40
        Me.Label22.Tag = "CAPT"
        ' Label22 reuses lblmode2's position (228,15) and Text "AFTER MODE", but is tagged "CAPT"
        ' like Label6. Its recorded width of 38 is again overridden by AutoSize. Code looking up
        ' Tag "CAPT" will match both Label6 and Label22.
        Me.Label22.Text = "AFTER MODE"
        '
        'WebTextBox20
        '
        Me.WebTextBox20.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox20.BackColor = System.Drawing.Color.White
        Me.WebTextBox20.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox20.ConnectToListView = False
        Me.WebTextBox20.CustomInputTypeString = Nothing
        Me.WebTextBox20.EnterColor = System.Drawing.Color.White
        Me.WebTextBox20.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox20.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox20.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox20.HelpString = ""
        Me.WebTextBox20.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox20.IsValidated = False
        Me.WebTextBox20.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox20.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox20.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox20.ListView = Nothing
        ' WebTextBox20 is editable and not mandatory, at (22,110) inside GroupBox3. That is form
        ' position (34,397). It is second in GroupBox3's Tab sequence even though WebTextBox16
        ' sits above it at y 97.
        Me.WebTextBox20.Location = New System.Drawing.Point(22, 110)
        Me.WebTextBox20.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox20.MandatoryField = False
        Me.WebTextBox20.Max = 0
        Me.WebTextBox20.MaxLength = 500
        Me.WebTextBox20.Min = 0
        Me.WebTextBox20.Name = "WebTextBox20"
        Me.WebTextBox20.OnEnterBackMoveFocus = False
        Me.WebTextBox20.OnLeftRightMoveFocus = False
        Me.WebTextBox20.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox20.RegularExpression = Nothing
        Me.WebTextBox20.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox20.SearchColumnIndex = 0
        Me.WebTextBox20.ShowHelp = False
        Me.WebTextBox20.ShowMessage = False
        Me.WebTextBox20.Size = New System.Drawing.Size(420, 21)
        Me.WebTextBox20.TabIndex = 52
        Me.WebTextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WebTextBox19
        '
        Me.WebTextBox19.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox19.BackColor = System.Drawing.Color.LightGray
        Me.WebTextBox19.Backcolor1 = System.Drawing.Color.LightGray
        Me.WebTextBox19.ConnectToListView = False
        Me.WebTextBox19.CustomInputTypeString = Nothing
        Me.WebTextBox19.EnterColor = System.Drawing.Color.White
        Me.WebTextBox19.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox19.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox19.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox19.HelpString = ""
        Me.WebTextBox19.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox19.IsValidated = False
        Me.WebTextBox19.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox19.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox19.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox19.ListView = Nothing
        Me.WebTextBox19.Location = New System.Drawing.Point(22, 235)
        Me.WebTextBox19.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox19.MandatoryField = False
        Me.WebTextBox19.Max = 0
        Me.WebTextBox19.MaxLength = 500
        Me.WebTextBox19.Min = 0
        Me.WebTextBox19.Name = "WebTextBox19"
        Me.WebTextBox19.OnEnterBackMoveFocus = False
        Me.WebTextBox19.OnLeftRightMoveFocus = False
        Me.WebTextBox19.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        ' WebTextBox19 is display-only, like the other gray fields. Its y of 235 inside GroupBox3
        ' is more than the box's 176-pixel height, and a child is only drawn inside its parent's
        ' bounds.
        Me.WebTextBox19.ReadOnly = True
        Me.WebTextBox19.RegularExpression = Nothing
        Me.WebTextBox19.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox19.SearchColumnIndex = 0
        Me.WebTextBox19.ShowHelp = False
        Me.WebTextBox19.ShowMessage = False
        Me.WebTextBox19.Size = New System.Drawing.Size(420, 21)
        Me.WebTextBox19.TabIndex = 54
        Me.WebTextBox19.TabStop = False
        Me.WebTextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WebTextBox18
        '
        Me.WebTextBox18.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox18.BackColor = System.Drawing.Color.White
        Me.WebTextBox18.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox18.ConnectToListView = False
        Me.WebTextBox18.CustomInputTypeString = Nothing
        Me.WebTextBox18.EnterColor = System.Drawing.Color.White
        Me.WebTextBox18.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox18.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox18.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox18.HelpString = ""
        Me.WebTextBox18.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox18.IsValidated = False
        Me.WebTextBox18.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox18.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox18.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox18.ListView = Nothing
        Me.WebTextBox18.Location = New System.Drawing.Point(22, 172)
        Me.WebTextBox18.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox18.MandatoryField = False
        Me.WebTextBox18.Max = 0
        Me.WebTextBox18.MaxLength = 500
        Me.WebTextBox18.Min = 0
        Me.WebTextBox18.Name = "WebTextBox18"
        Me.WebTextBox18.OnEnterBackMoveFocus = False
        Me.WebTextBox18.OnLeftRightMoveFocus = False
        Me.WebTextBox18.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox18.RegularExpression = Nothing
        Me.WebTextBox18.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox18.SearchColumnIndex = 0
        Me.WebTextBox18.ShowHelp = False
        Me.WebTextBox18.ShowMessage = False
        Me.WebTextBox18.Size = New System.Drawing.Size(420, 21)
        Me.WebTextBox18.TabIndex = 53
        Me.WebTextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Angsana New", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(19, 200)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(153, 16)
        Me.Label13.TabIndex = 67
        Me.Label13.Tag = "INCOME_GOVNM"
        ' Label13 is tagged "INCOME_GOVNM" but shows "BEFORE MODE", the text lblmode1 also shows.
        ' It passes the 222 character-set byte where lblmode1 passes 128.
        Me.Label13.Text = "BEFORE MODE"
        '
        'WebTextBox17
        '
        Me.WebTextBox17.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox17.BackColor = System.Drawing.Color.LightGray
        Me.WebTextBox17.Backcolor1 = System.Drawing.Color.LightGray
        Me.WebTextBox17.ConnectToListView = False
        Me.WebTextBox17.CustomInputTypeString = Nothing
        Me.WebTextBox17.EnterColor = System.Drawing.Color.White
        Me.WebTextBox17.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox17.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox17.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox17.HelpString = ""
        Me.WebTextBox17.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox17.IsValidated = False
        Me.WebTextBox17.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox17.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox17.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox17.ListView = Nothing
        Me.WebTextBox17.Location = New System.Drawing.Point(22, 47)
        Me.WebTextBox17.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox17.MandatoryField = False
        Me.WebTextBox17.Max = 0
        Me.WebTextBox17.MaxLength = 500
        Me.WebTextBox17.Min = 0
        Me.WebTextBox17.Name = "WebTextBox17"
        Me.WebTextBox17.OnEnterBackMoveFocus = False
        Me.WebTextBox17.OnLeftRightMoveFocus = False
        Me.WebTextBox17.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        ' WebTextBox17 is display-only and sits at (22,47) in GroupBox3. Its TabIndex 62 has no
        ' effect on keyboard order while TabStop stays False.
        Me.WebTextBox17.ReadOnly = True
        Me.WebTextBox17.RegularExpression = Nothing
        Me.WebTextBox17.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox17.SearchColumnIndex = 0
        Me.WebTextBox17.ShowHelp = False
        Me.WebTextBox17.ShowMessage = False
        Me.WebTextBox17.Size = New System.Drawing.Size(420, 21)
        Me.WebTextBox17.TabIndex = 62
        Me.WebTextBox17.TabStop = False
        Me.WebTextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        ' Label21 is added to the form, not GroupBox3, so (19,137) is a form position inside
        ' GroupBox2's rectangle. It is added to the form after GroupBox2. Under the z-order rule
        ' that places later controls behind earlier ones, it sits behind GroupBox2 wherever the
        ' two overlap.
        Me.Label21.Font = New System.Drawing.Font("Angsana New", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.Location = New System.Drawing.Point(19, 137)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(151, 16)
        Me.Label21.TabIndex = 66
        Me.Label21.Tag = "GENERLINCME"
        Me.Label21.Text = "GENERAL_INCOME"
        '
        'WebTextBox15
        '
        Me.WebTextBox15.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox15.BackColor = System.Drawing.Color.LightGray
        Me.WebTextBox15.Backcolor1 = System.Drawing.Color.LightGray
        Me.WebTextBox15.ConnectToListView = False
        Me.WebTextBox15.CustomInputTypeString = Nothing
        Me.WebTextBox15.EnterColor = System.Drawing.Color.White
        Me.WebTextBox15.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox15.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox15.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox15.HelpString = ""
        Me.WebTextBox15.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox15.IsValidated = False
        Me.WebTextBox15.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox15.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox15.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox15.ListView = Nothing
        ' WebTextBox15 is another form-level display field. Its (14,31) is measured from the form
        ' and lies inside GroupBox2's rectangle (12..466, 12..281). Like Label21, it comes after
        ' GroupBox2 in the form's Controls.Add order, so GroupBox2 is in front of it. Its TabIndex
        ' 41 does not matter because TabStop is False.
        Me.WebTextBox15.Location = New System.Drawing.Point(14, 31)
        Me.WebTextBox15.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox15.MandatoryField = False
        Me.WebTextBox15.Max = 0
        Me.WebTextBox15.MaxLength = 25
        Me.WebTextBox15.Min = 0
        Me.WebTextBox15.Name = "WebTextBox15"
        Me.WebTextBox15.OnEnterBackMoveFocus = False
        Me.WebTextBox15.OnLeftRightMoveFocus = False
        Me.WebTextBox15.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox15.ReadOnly = True
        Me.WebTextBox15.RegularExpression = Nothing
        Me.WebTextBox15.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox15.SearchColumnIndex = 0
        Me.WebTextBox15.ShowHelp = False
        Me.WebTextBox15.ShowMessage = False
        Me.WebTextBox15.Size = New System.Drawing.Size(420, 21)
        Me.WebTextBox15.TabIndex = 41
        Me.WebTextBox15.TabStop = False
        Me.WebTextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Angsana New", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        ' Label12 also goes to the form, not a group box. Its form position (16,171) lies inside
        ' GroupBox2's rectangle, but it is added to the form before GroupBox2, so it draws in
        ' front of that box. Its ForeColor is set to Black explicitly, the same colour labels
        ' without the setting show here.
        Me.Label12.Location = New System.Drawing.Point(16, 171)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(109, 16)
        Me.Label12.TabIndex = 68
        Me.Label12.Tag = "INDEXED"
        Me.Label12.Text = "INDEXED"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Book Antiqua", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(22, 220)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(174, 16)
        Me.Label24.TabIndex = 69
        ' Label24's Tag is the empty string. Label2, Label20, Label35 and Label36 never set Tag,
        ' so theirs stays Nothing. In Visual Basic the = operator treats Nothing and "" as equal
        ' for strings, but String.Equals and Is do not. The way Tag is compared therefore decides
        ' whether those labels are treated alike.
        Me.Label24.Tag = ""
        Me.Label24.Text = "SELF_SERVING"
        '
        'WebTextBox14
        '
        Me.WebTextBox14.AutoFormat = CType(0, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox14.BackColor = System.Drawing.Color.LightGray
        Me.WebTextBox14.Backcolor1 = System.Drawing.Color.LightGray
        Me.WebTextBox14.ConnectToListView = False
        Me.WebTextBox14.CustomInputTypeString = Nothing
        Me.WebTextBox14.EnterColor = System.Drawing.Color.White
        Me.WebTextBox14.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox14.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox14.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox14.HelpString = ""
        Me.WebTextBox14.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox14.IsValidated = False
        Me.WebTextBox14.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox14.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox14.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox14.ListView = Nothing
        ' WebTextBox14 is added to the form directly, so (14,127) is a form position in the same
        ' rectangle as GroupBox2. It comes before GroupBox2 in the form's add order and so sits in
        ' front of it. It is display-only with TabStop False, like the other gray fields.
        Me.WebTextBox14.Location = New System.Drawing.Point(14, 127)
        Me.WebTextBox14.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox14.MandatoryField = False
        Me.WebTextBox14.Max = 0
        Me.WebTextBox14.MaxLength = 500
        Me.WebTextBox14.Min = 0
        Me.WebTextBox14.Name = "WebTextBox14"
        Me.WebTextBox14.OnEnterBackMoveFocus = False
        Me.WebTextBox14.OnLeftRightMoveFocus = False
        Me.WebTextBox14.Precision = CType(0, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox14.ReadOnly = True
        Me.WebTextBox14.RegularExpression = Nothing
        Me.WebTextBox14.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox14.SearchColumnIndex = 0
        Me.WebTextBox14.ShowHelp = False
        Me.WebTextBox14.ShowMessage = False
        Me.WebTextBox14.Size = New System.Drawing.Size(420, 21)
        Me.WebTextBox14.TabIndex = 64
        Me.WebTextBox14.TabStop = False
        Me.WebTextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Angsana New", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        ' Label23 is the last of the form-level labels created in the GroupBox3 block. Its Text is
        ' in a different script from its Tag "SPOUSE". It passes the 222 character-set byte, and
        ' its (16,107) is measured from the form.
        Me.Label23.Location = New System.Drawing.Point(16, 107)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 16)
        Me.Label23.TabIndex = 65
        Me.Label23.Tag = "SPOUSE"
        Me.Label23.Text = "สามี/ภรรยา"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.WebTextBox28)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.WebTextBox29)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.WebTextBox25)
        Me.GroupBox4.Controls.Add(Me.WebTextBox24)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label26)
        ' GroupBox4 starts at form (510,12) and is 454 by 261, so it spans form x 510 to 964 and y
        ' 12 to 273. It is level with GroupBox2 on the right-hand side of the 982-pixel-wide
        ' client area. A child at (12,194), such as WebTextBox29, appears at form (522,206).
        Me.GroupBox4.Location = New System.Drawing.Point(510, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(454, 261)
        Me.GroupBox4.TabIndex = 39
        Me.GroupBox4.TabStop = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Book Antiqua", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        ' Label35 is one of only two red labels, the other being Label20 on the form, and both
        ' show the same text. Label35 sits at (1,15) inside GroupBox4, flush with the box's left
        ' edge.
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(1, 15)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(124, 16)
        Me.Label35.TabIndex = 73
        Me.Label35.Text = "รวมเงินปันผลจาก"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Angsana New", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(16, 67)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(140, 16)
        Me.Label34.TabIndex = 72
        Me.Label34.Tag = "TOTAL_NUM1"
        Me.Label34.Text = "TOTAL_NUMBER1"
        '
        'WebTextBox28
        '
        Me.WebTextBox28.AutoFormat = CType(1, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox28.BackColor = System.Drawing.Color.White
        Me.WebTextBox28.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox28.ConnectToListView = False
        Me.WebTextBox28.CustomInputTypeString = Nothing
        Me.WebTextBox28.EnterColor = System.Drawing.Color.White
        Me.WebTextBox28.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox28.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox28.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox28.HelpString = ""
        Me.WebTextBox28.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox28.IsValidated = False
        Me.WebTextBox28.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox28.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox28.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox28.ListView = Nothing
        Me.WebTextBox28.Location = New System.Drawing.Point(12, 250)
        Me.WebTextBox28.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        ' WebTextBox28 and WebTextBox29 are the mandatory fields of GroupBox4. WebTextBox24 and
        ' WebTextBox25 are not.
        Me.WebTextBox28.MandatoryField = True
        Me.WebTextBox28.Max = 0
        Me.WebTextBox28.MaxLength = 25
        Me.WebTextBox28.Min = 0
        Me.WebTextBox28.Name = "WebTextBox28"
        Me.WebTextBox28.OnEnterBackMoveFocus = False
        Me.WebTextBox28.OnLeftRightMoveFocus = False
        ' Precision is cast from 2 on all four GroupBox4 fields and from 0 everywhere else. Only
        ' this library setting, not any code in the form, separates how these amounts and the
        ' other fields are handled.
        Me.WebTextBox28.Precision = CType(2, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox28.RegularExpression = Nothing
        Me.WebTextBox28.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox28.SearchColumnIndex = 0
        Me.WebTextBox28.ShowHelp = False
        Me.WebTextBox28.ShowMessage = False
        ' The GroupBox4 fields are 440 wide at x 12, so they end at x 452. That fits inside the
        ' box's 454-pixel width. The 420-pixel fields in the other two boxes end at x 434 or 442.
        Me.WebTextBox28.Size = New System.Drawing.Size(440, 21)
        ' Tab order in GroupBox4 follows the indexes 58 (WebTextBox29, y 194), 59 (WebTextBox28, y
        ' 250), 60 (WebTextBox25, y 41) and 61 (WebTextBox24, y 132). Keyboard entry therefore
        ' fills the two lower fields first, then jumps to the top field and moves down.
        Me.WebTextBox28.TabIndex = 59
        Me.WebTextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Angsana New", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(16, 224)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(171, 16)
        Me.Label33.TabIndex = 71
        Me.Label33.Tag = "DIV_NOINCME"
        ' Label33 is tagged "DIV_NOINCME" with Text "DIVIDEND_NOINCME". It sits at y 224, between
        ' WebTextBox29 (y 194) and WebTextBox28 (y 250).
        Me.Label33.Text = "DIVIDEND_NOINCME"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Book Antiqua", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(16, 178)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(151, 16)
        Me.Label32.TabIndex = 70
        Me.Label32.Tag = ""
        ' Label32 has an empty Tag, as do Label28 and Label31 in this box. None of them can be
        ' found by a non-empty Tag key.
        Me.Label32.Text = "DIVIDEND_FUND"
        '
        'WebTextBox29
        '
        Me.WebTextBox29.AutoFormat = CType(1, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox29.BackColor = System.Drawing.Color.White
        Me.WebTextBox29.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox29.ConnectToListView = False
        Me.WebTextBox29.CustomInputTypeString = Nothing
        Me.WebTextBox29.EnterColor = System.Drawing.Color.White
        Me.WebTextBox29.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox29.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox29.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox29.HelpString = ""
        Me.WebTextBox29.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox29.IsValidated = False
        Me.WebTextBox29.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox29.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox29.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox29.ListView = Nothing
        Me.WebTextBox29.Location = New System.Drawing.Point(12, 194)
        Me.WebTextBox29.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox29.MandatoryField = True
        Me.WebTextBox29.Max = 0
        Me.WebTextBox29.MaxLength = 25
        Me.WebTextBox29.Min = 0
        Me.WebTextBox29.Name = "WebTextBox29"
        Me.WebTextBox29.OnEnterBackMoveFocus = False
        Me.WebTextBox29.OnLeftRightMoveFocus = False
        Me.WebTextBox29.Precision = CType(2, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox29.RegularExpression = Nothing
        Me.WebTextBox29.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox29.SearchColumnIndex = 0
        Me.WebTextBox29.ShowHelp = False
        Me.WebTextBox29.ShowMessage = False
        Me.WebTextBox29.Size = New System.Drawing.Size(440, 21)
        Me.WebTextBox29.TabIndex = 58
        Me.WebTextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Book Antiqua", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 51)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(109, 16)
        Me.Label31.TabIndex = 69
        Me.Label31.Tag = ""
        Me.Label31.Text = "INDEXED"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Angsana New", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(19, 97)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(174, 16)
        Me.Label30.TabIndex = 68
        Me.Label30.Tag = "SELF_SERVING1"
        Me.Label30.Text = "SELF_SERVING"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Angsana New", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label29.Location = New System.Drawing.Point(3, 25)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(159, 16)
        Me.Label29.TabIndex = 67
        Me.Label29.Tag = "GENERLINCME"
        Me.Label29.Text = "GENERAL_INCOME"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Book Antiqua", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(16, 113)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(109, 16)
        Me.Label28.TabIndex = 66
        Me.Label28.Tag = ""
        Me.Label28.Text = "INDEXED"
        '
        'WebTextBox25
        '
        Me.WebTextBox25.AutoFormat = CType(1, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox25.BackColor = System.Drawing.Color.White
        Me.WebTextBox25.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox25.ConnectToListView = False
        Me.WebTextBox25.CustomInputTypeString = Nothing
        Me.WebTextBox25.EnterColor = System.Drawing.Color.White
        Me.WebTextBox25.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox25.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox25.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox25.HelpString = ""
        Me.WebTextBox25.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox25.IsValidated = False
        Me.WebTextBox25.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox25.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox25.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox25.ListView = Nothing
        Me.WebTextBox25.Location = New System.Drawing.Point(12, 41)
        Me.WebTextBox25.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        ' WebTextBox25 is the top field in GroupBox4 at y 41, under Label29 and Label31. It is not
        ' mandatory and is third in the box's Tab sequence.
        Me.WebTextBox25.MandatoryField = False
        Me.WebTextBox25.Max = 0
        Me.WebTextBox25.MaxLength = 25
        Me.WebTextBox25.Min = 0
        Me.WebTextBox25.Name = "WebTextBox25"
        Me.WebTextBox25.OnEnterBackMoveFocus = False
        Me.WebTextBox25.OnLeftRightMoveFocus = False
        Me.WebTextBox25.Precision = CType(2, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox25.RegularExpression = Nothing
        Me.WebTextBox25.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox25.SearchColumnIndex = 0
        Me.WebTextBox25.ShowHelp = False
        Me.WebTextBox25.ShowMessage = False
        Me.WebTextBox25.Size = New System.Drawing.Size(440, 21)
        Me.WebTextBox25.TabIndex = 60
        Me.WebTextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WebTextBox24
        '
        Me.WebTextBox24.AutoFormat = CType(1, WebControl.WebTextBox.AUTOFORMAT_SETTINGS)
        Me.WebTextBox24.BackColor = System.Drawing.Color.White
        Me.WebTextBox24.Backcolor1 = System.Drawing.Color.White
        Me.WebTextBox24.ConnectToListView = False
        Me.WebTextBox24.CustomInputTypeString = Nothing
        Me.WebTextBox24.EnterColor = System.Drawing.Color.White
        Me.WebTextBox24.EnterFocusColor = System.Drawing.Color.Lavender
        Me.WebTextBox24.EnterForeColor = System.Drawing.Color.Black
        Me.WebTextBox24.ForeColor = System.Drawing.Color.Black
        Me.WebTextBox24.HelpString = ""
        Me.WebTextBox24.InputType = CType(0, WebControl.WebTextBox.INPUTTYPES_SETTINGS)
        Me.WebTextBox24.IsValidated = False
        Me.WebTextBox24.LeaveColor = System.Drawing.Color.White
        Me.WebTextBox24.LeaveFocusColor = System.Drawing.Color.White
        Me.WebTextBox24.LeaveForeColor = System.Drawing.Color.Black
        Me.WebTextBox24.ListView = Nothing
        Me.WebTextBox24.Location = New System.Drawing.Point(12, 132)
        Me.WebTextBox24.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WebTextBox24.MandatoryField = False
        Me.WebTextBox24.Max = 0
        Me.WebTextBox24.MaxLength = 25
        Me.WebTextBox24.Min = 0
        Me.WebTextBox24.Name = "WebTextBox24"
        Me.WebTextBox24.OnEnterBackMoveFocus = False
        Me.WebTextBox24.OnLeftRightMoveFocus = False
        Me.WebTextBox24.Precision = CType(2, WebControl.WebTextBox.PRECISION_SETTINGS)
        Me.WebTextBox24.RegularExpression = Nothing
        Me.WebTextBox24.RegularExpressionErrorMessage = Nothing
        Me.WebTextBox24.SearchColumnIndex = 0
        Me.WebTextBox24.ShowHelp = False
        Me.WebTextBox24.ShowMessage = False
        Me.WebTextBox24.Size = New System.Drawing.Size(440, 21)
        Me.WebTextBox24.TabIndex = 61
        Me.WebTextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Book Antiqua", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        ' Label27 and Label26 are both at x 301 inside GroupBox4 and show the same text. Only
        ' Label26 has a Tag ("BATH1"); Label27's is empty. The two sit at y 233 and y 202, near
        ' WebTextBox28 and WebTextBox29.
        Me.Label27.Location = New System.Drawing.Point(301, 233)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(22, 16)
        Me.Label27.TabIndex = 44
        Me.Label27.Tag = ""
        Me.Label27.Text = "บาท"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Angsana New", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(301, 202)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(22, 16)
        Me.Label26.TabIndex = 43
        Me.Label26.Tag = "BATH1"
        Me.Label26.Text = "บาท"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Book Antiqua", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        ' Label25 has the same x of 301 and the same Text as Label26 and Label27, but the form is
        ' its parent. Its (301,150) is therefore a form position inside GroupBox2's rectangle.
        ' Label26's (301,202), by contrast, lands at form (811,214) inside GroupBox4. Label25 is
        ' added to the form before GroupBox2, so it draws on top of that box.
        Me.Label25.Location = New System.Drawing.Point(301, 150)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(22, 16)
        Me.Label25.TabIndex = 42
        Me.Label25.Tag = ""
        Me.Label25.Text = "บาท"
        '
        'btnverify1
        '
        Me.btnverify1.BackColor = System.Drawing.Color.Transparent
        Me.btnverify1.Font = New System.Drawing.Font("Angsana New", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' The save and close images come from the project's resources through My.Resources.
        ' ImageAlign MiddleLeft puts the image at the left of the button, while the text keeps the
        ' default centred alignment.
        Me.btnverify1.Image = My.Resources.Resources.save
        Me.btnverify1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnverify1.Location = New System.Drawing.Point(790, 481)
        Me.btnverify1.Name = "btnverify1"
        Me.btnverify1.Size = New System.Drawing.Size(93, 29)
        ' btnverify1 has the lowest TabIndex among the form's direct focusable children, so it is
        ' the first stop in the form-level Tab order, ahead of every field.
        Me.btnverify1.TabIndex = 1
        ' Both buttons use Angsana New at 10 points and pass 0 as the character-set byte. The
        ' labels use 10.25 points with 128 or 222.
        Me.btnverify1.Text = "บันทึก"
        Me.btnverify1.UseVisualStyleBackColor = False
        '
        'btncancel1
        '
        Me.btncancel1.BackColor = System.Drawing.Color.Transparent
        Me.btncancel1.Font = New System.Drawing.Font("Angsana New", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' btncancel1 gets the close image, the counterpart of the save button's image, with the
        ' same MiddleLeft alignment and size. It sits 100 pixels to the right of btnverify1, so
        ' the gap between the two is 7 pixels.
        Me.btncancel1.Image = My.Resources.Resources.close
        Me.btncancel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btncancel1.Location = New System.Drawing.Point(890, 481)
        Me.btncancel1.Name = "btncancel1"
        Me.btncancel1.Size = New System.Drawing.Size(93, 29)
        ' btncancel1 shares TabIndex 2 with GroupBox2. btncancel1 is added to the form as the
        ' sixth control and GroupBox2 as the thirteenth, so the tie goes to the button and Tab
        ' reaches it before any field in GroupBox2.
        Me.btncancel1.TabIndex = 2
        Me.btncancel1.Text = "ยกเลิก"
        Me.btncancel1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Angsana New", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(794, 454)
        ' Margin is read only by layout engines such as flow and table layout panels. Here the
        ' label is placed by Location on a form with the default layout, so the 4-pixel left and
        ' right margins do not move it.
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 16)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "กดปุ่ม F3 เพื่อบันทึก"
        ' With AutoSize True the label's box shrinks to its text, leaving no spare space in which
        ' TopRight alignment could shift anything. The label's left edge stays at Location
        ' whatever the text length. Longer text grows to the right from x 794, not leftward.
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Angsana New", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        ' Label36 and Label2 are the green hint labels on the same baseline at y 454. Label36
        ' starts at x 514 over GroupBox4's column, and Label2 starts at x 794 over the buttons.
        Me.Label36.ForeColor = System.Drawing.Color.Green
        Me.Label36.Location = New System.Drawing.Point(514, 454)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(102, 16)
        Me.Label36.TabIndex = 69
        Me.Label36.Text = "กดปุ่ม PgDn ลง"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'bgwnum1
        '
        Me.bgwnum1.WorkerSupportsCancellation = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        ' Label20 uses Book Antiqua at 10 points, the same size as the buttons, while the other
        ' Book Antiqua labels use 10.25. It is one of the two red labels and has no Tag.
        Me.Label20.Font = New System.Drawing.Font("Book Antiqua", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        ' Label20 is a form-level label at form (61,24), inside GroupBox2's top edge. It is the
        ' first control added to the form, so it sits in front of every other form-level control,
        ' including GroupBox2, wherever they overlap.
        Me.Label20.Location = New System.Drawing.Point(61, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 16)
        Me.Label20.TabIndex = 72
        Me.Label20.Text = "รวมเงินปันผลจาก"
        '
        'FormINC29Capitalstruct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ' The client area is 982 by 728 before auto-scaling. It holds GroupBox2 and GroupBox3 on
        ' the left, up to x 466, and GroupBox4 on the right from x 510. The hint labels sit at y
        ' 454, the buttons at y 481 and the capital grid (GroupBox1) below them.
        Me.ClientSize = New System.Drawing.Size(982, 728)
        ' Controls.Add order sets the form-level z-order, front to back: Label20, GroupBox3,
        ' Label36, Label2, btnverify1, btncancel1, Label25, GroupBox4, Label12, Label24,
        ' WebTextBox14, Label23, GroupBox2, Label21, WebTextBox15. Reordering these lines changes
        ' which overlapping control is drawn on top. It also changes the tie-breaks in Tab order
        ' for controls that share a TabIndex.
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnverify1)
        Me.Controls.Add(Me.btncancel1)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.WebTextBox14)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.WebTextBox15)
        ' Name matches the class name, as each control's Name matches its field. A search of the
        ' Controls tree by Name therefore finds the same control that the field refers to.
        Me.Name = "FormINC29Capitalstruct"
        ' The window title is set here, once per run of this method. Changing the title means
        ' editing this line, since nothing else in this file assigns it.
        Me.Text = "เบี้ยประกัน"
        ' Each group box is resumed with ResumeLayout(False), which clears the suspension without
        ' running a layout straight away. The following PerformLayout then runs exactly one layout
        ' pass for that box with all its children in place. The three boxes are handled first,
        ' while the form is still suspended.
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        ' The form is resumed last, after all three group boxes have laid out their children. The
        ' form then arranges its direct children and applies auto-scaling with every group box
        ' already settled.
        Me.ResumeLayout(False)
        ' This final PerformLayout runs the form's single layout pass with every control parented,
        ' sized and ordered. It ends the suspension opened before the first Controls.Add.
        Me.PerformLayout()

    End Sub
    Friend WithEvents bgwnum1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtBanyaknyaSahamBermodal As WebControl.WebTextBox
    Friend WithEvents TextJumlahNominalPerLembarSaham As WebControl.WebTextBox
    Friend WithEvents Textpenuhi As WebControl.WebTextBox
    Friend WithEvents TextModalditempatkulturKola As WebControl.WebTextBox
    Friend WithEvents Textpenyertaanlainnya As WebControl.WebTextBox
    Friend WithEvents TextModalDisetorModaldiluarSahamModal As WebControl.WebTextBox
    Friend WithEvents TextModalDisetorModalDitempatkanSahamBermodal As WebControl.WebTextBox
    Friend WithEvents TextModalDisetordaridepositototal As WebControl.WebTextBox
    Friend WithEvents TextModalDisetorBanyaknyaSahamBermodal As WebControl.WebTextBox
    Friend WithEvents TextModalDisetorJumlahNominalLembarSaham As WebControl.WebTextBox
    Friend WithEvents TextModalDisetorpenuhi As WebControl.WebTextBox
    Friend WithEvents TextModalDisetordarideposito As WebControl.WebTextBox
    Friend WithEvents TextModalDisetordaritabungan As WebControl.WebTextBox
    Friend WithEvents WebTextBox15 As WebControl.WebTextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox14 As WebControl.WebTextBox
    Friend WithEvents WebTextBox4 As WebControl.WebTextBox
    Friend WithEvents lblmode2 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox25 As WebControl.WebTextBox
    Friend WithEvents WebTextBox24 As WebControl.WebTextBox
    Friend WithEvents WebTextBox9 As WebControl.WebTextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblmode1 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox10 As WebControl.WebTextBox
    Friend WithEvents WebTextBox11 As WebControl.WebTextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents btnverify1 As System.Windows.Forms.Button
    Friend WithEvents btncancel1 As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox13 As WebControl.WebTextBox
    Friend WithEvents WebTextBox16 As WebControl.WebTextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox20 As WebControl.WebTextBox
    Friend WithEvents WebTextBox19 As WebControl.WebTextBox
    Friend WithEvents WebTextBox18 As WebControl.WebTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox17 As WebControl.WebTextBox
    Friend WithEvents TextCapitalSdm As WebControl.WebTextBox
    Friend WithEvents TextTotalPenyertaan As WebControl.WebTextBox
    Friend WithEvents TextShahamdiperdagangkan As WebControl.WebTextBox
    Friend WithEvents TextSahamtidakditerbitkan As WebControl.WebTextBox
    Friend WithEvents TextModaldisetorpenuhiBentukaset As WebControl.WebTextBox
    Friend WithEvents TextBentukAsetnya As WebControl.WebTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
