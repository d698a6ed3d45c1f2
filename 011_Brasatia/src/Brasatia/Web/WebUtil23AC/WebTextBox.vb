Option Compare Text
Imports System.ComponentModel
Namespace Brasatia.Web.WebUtil23AC
Partial Public Class WebTextBox
    ''' <summary>
    ''' The balloon tooltip that the ToolTip* property setters forward their values to. Leave and
    ''' MouseDown destroy it, and BaloonToolTip can replace it, after which later setters reach the
    ''' new instance.
    ''' </summary>
    Private m_BaloonToolTip As New WebBaloonTTip

    ''' <summary>
    ''' Local copies of the tooltip settings, returned by the ToolTip* getters. Most setters store
    ''' the value here and also push it to m_BaloonToolTip, but the two color properties keep their
    ''' values here only.
    ''' </summary>
    Private m_Style As WebBaloonTTip.StyleEnum = WebBaloonTTip.StyleEnum.Balloon1
    Private m_Icon As WebBaloonTTip.IconTypeEnum = WebBaloonTTip.IconTypeEnum.None
    Private m_Title As String = "Title"
    Private m_ToolTipText As String = "Sample Text"
    Private m_bPopupOnDemand As Boolean = True
    Private m_bCentered As Boolean = False
    Private m_BackColor As Color = Color.Black
    Private m_ForeColor As Color = Color.LightYellow
    Private m_DelayTime As Long = 500
    Private m_VisibleTime As Long = 2000
    Private m_TipFont As New Font("Tahoma", 8, FontStyle.Regular)
    Private FontSize As Integer = 8
    Private WebStringInstance As New frmCalculator
    ''' <summary>
    ''' Used by StringFormat and TextChanged to re-case the text through ConvertCase with the
    ''' current StringCaseO.
    ''' </summary>
    Private WebStringInstance1 As New WebString
    ''' <summary>
    ''' Shared scratch value: the loop counter in the StringFormat and NumericOnly setters, and the
    ''' saved caret position in TextChanged. Its value carries over from one call to the next.
    ''' </summary>
    Private shrtIndex As Short = 0
    ''' <summary>
    ''' Bounds that KeyPress checks on every digit keystroke and that the Max and Min setters
    ''' enforce on existing text.
    ''' </summary>
    Private dblMax As Double = 999999999999
    Private dblMin As Double = -999999999999
    ''' <summary>
    ''' Number of digits allowed after the point, checked only in KeyPress when '.' or a digit is
    ''' typed.
    ''' </summary>
    Private shrtDecimalPlaces As Short = 2
    ''' <summary>
    ''' Holds the array returned by Split in KeyPress; element 1 is the part after the decimal
    ''' point.
    ''' </summary>
    Private strNumericData As Object
    ''' <summary>
    ''' Declared WithEvents so Ext_List_View_SelectedIndexChanged follows whichever list view is
    ''' currently assigned here.
    ''' </summary>
    Private WithEvents Ext_List_View As Windows.Forms.ListView

    ''' <summary>
    ''' Scratch strings for the filtering loops in the StringFormat and NumericOnly setters; both
    ''' are reset to empty after each use.
    ''' </summary>
    Dim strPrevious As String = ""
    Dim strSelectInfo As String = ""
    Dim SelOnEnter As Boolean = True
    ''' <summary>
    ''' Re-entry guard for TextChanged: that handler assigns Me.Text, which raises TextChanged
    ''' again, and this flag makes the nested call exit at once.
    ''' </summary>
    Dim ApplyFormatting As Boolean = False
    Dim StringEventCaled As Boolean = False
    Dim MoveFocusEventCaled As Boolean = False
    ''' <summary>
    ''' Read by PreProcessMessage to swallow the Tab key.
    ''' </summary>
    Dim DisableTabO As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' At construction no list view is attached yet, so this only clears ShowListViewl and
        ' applies the read-only back color.
        DestryoListViewSettings()
    End Sub

    ''' <summary>
    ''' Raised from KeyPress when Enter is pressed in list-search mode and the list has a selection;
    ''' it carries the first selected item.
    ''' </summary>
    Public Event ListItemFound(ByVal ListItem As ListViewItem)
    ''' <summary>
    ''' Tests only WParam against Keys.Tab (9), without checking the message type. Returning True
    ''' marks the message as handled, so the control never passes Tab on for focus navigation.
    ''' </summary>
    Public Overrides Function PreProcessMessage(ByRef msg As System.Windows.Forms.Message) As Boolean
        Dim param As System.IntPtr = msg.WParam
        Dim wParamValue As Integer = param.ToInt32()
        If wParamValue = Keys.Tab Then
            If DisableTabO = True Then
                Return True
            Else
                Return MyBase.PreProcessMessage(msg)
            End If
        Else
            Return MyBase.PreProcessMessage(msg)
        End If

    End Function

    Private StringCaseO As WebString.StringCase = WebString.StringCase.StringCaseSentence
    <Description("Determines the Format and CASE of the String"), _
    Category("BrasaTia Modifications"), _
    DefaultValue(WebString.StringCase.StringCaseSentence)> _
    Public Property StringFormat() As WebString.StringCase
        Get
            Return Me.StringCaseO
        End Get
        Set(ByVal value As WebString.StringCase)
            ' Any exception raised while converting is caught and ignored, and the text is left as
            ' far as it got.
            Try
                Me.StringCaseO = value
                ' Numeric case: each character that is not a digit or one of - ( ) / \ is replaced
                ' everywhere by "." and then every "." is removed, including real decimal points.
                ' For example "12a-3.5" becomes "12.-3.5" and then "12-35". Exit Property skips
                ' the case conversion below.
                If StringCaseO = WebString.StringCase.StringCaseNumeric Then
                    strSelectInfo = Me.Text
                    For shrtIndex = 1 To Len(strSelectInfo)
                        strPrevious = Mid(strSelectInfo, shrtIndex, 1)
                        If strPrevious <> "." Then
                            If IsNumeric(strPrevious) = False And strPrevious <> "-" And strPrevious <> "(" And strPrevious <> ")" And strPrevious <> "/" And strPrevious <> "\" And strPrevious <> "." Then
                                strSelectInfo = Replace(strSelectInfo, strPrevious, ".")
                            End If
                        End If
                    Next
                    Me.Text = Replace(strSelectInfo, ".", "")
                    strPrevious = ""
                    strSelectInfo = ""
                    Exit Property
                Else
                    ' Any other case converts the existing text at once; later edits are converted
                    ' in TextChanged.
                    Me.Text = WebStringInstance1.ConvertCase(Me.Text, value)
                End If
            Catch Exc As Exception

            End Try
        End Set
    End Property

    <Description("Determines whether the text of the control will be SELECTED or NOT when got focus"), _
     Category("BrasaTia Modifications"), DefaultValue(True)> _
    Public Property SelectedOnEnter() As Boolean
        Get
            ' Read by the Enter and DoubleClick handlers.
            Return SelOnEnter
        End Get
        Set(ByVal value As Boolean)
            SelOnEnter = value
        End Set
    End Property

    ''' <summary>
    ''' Set True through ConnectToListView, but DestryoListViewSettings sets it back to False when
    ''' no list view is attached. So the list view must be assigned before this flag will stay True.
    ''' </summary>
    Private ShowListViewl As Boolean = False
    <Category("BrasaTia ListView"), DefaultValue(False), _
    Description("Determines whether ListView Is To Be Used Or Not for Searching Purpose")> _
    Public Property ConnectToListView() As Boolean
        Get
            Return ShowListViewl
        End Get
        Set(ByVal value As Boolean)
            ShowListViewl = value
            ' Turning the option on configures the attached list view and switches off Enter and
            ' arrow focus movement. With those off, KeyPress searches the list and KeyDown uses Up
            ' and Down for the list.
            If value Then
                DestryoListViewSettings()
            End If
        End Set
    End Property

    ''' <summary>
    ''' When True, Enter sends Tab and an edge Backspace sends Shift+Tab in KeyPress. KeyPress
    ''' search mode runs only while this and RightLeftLater are both False.
    ''' </summary>
    Dim BackCommaOEnter As Boolean = True
    <DefaultValue(True), _
    Description("Determines whether next control got focus by pressing ENTER key or not "), _
    Category("BrasaTia Modifications")> _
    Public Property OnEnterBackMoveFocus() As Boolean
        Get
            Return BackCommaOEnter
        End Get
        Set(ByVal value As Boolean)
            BackCommaOEnter = value
        End Set
    End Property
    ''' <summary>
    ''' When True, arrow keys at the ends of the text move focus. When False, KeyDown uses Up and
    ''' Down to step through the list view.
    ''' </summary>
    Dim RightLeftLater As Boolean = True
    <Description("Determines whether next or Previous control got focus by pressing Right or Left key or not "), _
    Category("BrasaTia Modifications"), DefaultValue(True)> _
Public Property OnLeftRightMoveFocus() As Boolean
        Get
            Return RightLeftLater
        End Get
        Set(ByVal value As Boolean)
            RightLeftLater = value
        End Set
    End Property
    Dim boolNumericOnly As Boolean = False

    <Category("BrasaTia Numeric Only"), DefaultValue(False), _
    Description("Determines whether Control accepts NUMERIC data only")> _
    Public Property NumericOnly() As Boolean
        Get
            Return boolNumericOnly
        End Get
        Set(ByVal value As Boolean)
            ' Turning the option on strips every character except digits and '-', with dots
            ' removed as well. For example "1,234.50" becomes "1.234.50" and then "123450".
            ' Turning it off leaves the text as it is.
            boolNumericOnly = value
            If boolNumericOnly = True Then
                strSelectInfo = Me.Text
                For shrtIndex = 1 To Len(strSelectInfo)
                    strPrevious = Mid(strSelectInfo, shrtIndex, 1)
                    If strPrevious <> "." Then
                        If IsNumeric(strPrevious) = False And strPrevious <> "-" And strPrevious <> "." Then
                            strSelectInfo = Replace(strSelectInfo, strPrevious, ".")
                        End If
                    End If
                Next
                Me.Text = Replace(strSelectInfo, ".", "")
                strPrevious = ""
                strSelectInfo = ""
                ' Right alignment is forced only when AlignRightStrictly is also set.
                If AllowRightStricyl = True Then Me.TextAlign = HorizontalAlignment.Right
            End If
        End Set
    End Property
    <Description("Determines whether Control accepts TAB key"), _
       Category("BrasaTia Modifications"), DefaultValue(False)> _
   Public Property DisableTab() As Boolean
        Get
            Return (DisableTabO)
        End Get
        Set(ByVal value As Boolean)
            DisableTabO = value
        End Set
    End Property
    <Description("Usable External List View"), Category("BrasaTia ListView"), DefaultValue(False)> _
    Public Property ListView() As Windows.Forms.ListView
        Get
            Return Me.Ext_List_View
        End Get
        Set(ByVal value As Windows.Forms.ListView)
            ' Assigning Nothing only clears the field and leaves ConnectToListView unchanged. Any
            ' other list view goes through ConnectToListView, which reconfigures it and disables
            ' Enter and arrow focus movement.
            Me.Ext_List_View = value
            If value Is Nothing Then Exit Property
            ConnectToListView = True
        End Set
    End Property

    <Description("Usable External Baloon ToolTip"), Category("BrasaTia ToolTip")> _
    Public Property BaloonToolTip() As WebBaloonTTip
        Get
            Return m_BaloonToolTip
        End Get
        Set(ByVal value As WebBaloonTTip)
            m_BaloonToolTip = value
        End Set
    End Property

    Dim AllowRightStricyl As Boolean = True

    ''' <summary>
    ''' While this and NumericOnly are both True, the TextAlignChanged handler sets Right again
    ''' whenever alignment is changed.
    ''' </summary>
    <DefaultValue(True), _
     Description("Determines whether Alignt is Strictly Right for NUMERIC ONLY data"), _
     Category("BrasaTia Numeric Only")> _
    Public Property AlignRightStrictly() As Boolean
        Get
            Return AllowRightStricyl
        End Get
        Set(ByVal value As Boolean)
            AllowRightStricyl = value
            If value = True And Me.boolNumericOnly = True Then
                Me.TextAlign = HorizontalAlignment.Right
            End If

        End Set
    End Property

    ''' <summary>
    ''' Setting a lower Max clamps the current text when in numeric mode. Val reads the leading
    ''' number and the Double is converted back to text; for example Max 100 with text "250" gives
    ''' "100". Min is not re-checked.
    ''' </summary>
    <Category("BrasaTia Numeric Only"), DefaultValue(999999999999L), _
    Description("Maximum Acceptable Value for  NumericOnly data")> _
   Public Property Max() As Double
        Get
            Return Me.dblMax
        End Get
        Set(ByVal value As Double)
            dblMax = value
            If Me.boolNumericOnly = True And Val(Me.Text) > value Then Me.Text = value

        End Set
    End Property

    <Category("BrasaTia Numeric Only"), _
   Description("Minimum Acceptable Value for  NumericOnly data"), _
   DefaultValue(-999999999999L)> _
  Public Property Min() As Double
        Get
            Return dblMin
        End Get
        Set(ByVal value As Double)
            dblMin = value
            ' The mirror of Max: with Min 0 and text "-5", the text becomes "0".
            If Me.boolNumericOnly = True And Val(Me.Text) < value Then Me.Text = value
        End Set
    End Property

    ''' <summary>
    ''' No range check is made here. The value affects later keystrokes only and does not trim
    ''' digits already typed.
    ''' </summary>
    <Category("BrasaTia Numeric Only"), Description("Decimal Places after PERIOD"), DefaultValue(2)> _
 Public Property DecimalPlace() As Short
        Get
            Return Me.shrtDecimalPlaces
        End Get
        Set(ByVal value As Int16)
            shrtDecimalPlaces = value
        End Set
    End Property

    ''' <summary>
    ''' In SearchListviewItem, True compares only the leading characters (a prefix match) and False
    ''' matches the search text anywhere in the column.
    ''' </summary>
    Dim CanSearchLeftOnly As Boolean = True
    <Category("BrasaTia Modifications"), _
     Description("Set this property True to Search like %str% mode, Setting it False will search like str% !"), _
     DefaultValue(True)> _
     Public Property SearchLeftOnly() As Boolean
        Get
            Return CanSearchLeftOnly
        End Get
        Set(ByVal value As Boolean)
            CanSearchLeftOnly = value
        End Set
    End Property


    Dim LEnter As Color = Color.White
    Dim LLeave As Color = Color.White
    Dim EnterFore As Color = Color.Black
    Dim LeaveFore As Color = Color.Black
    ''' <summary>
    ''' Column searched and copied into the text. 0 means the item's own text and the default 1
    ''' means the first subitem.
    ''' </summary>
    Dim ColMoveO As Integer = 1
    ''' <summary>
    ''' Applied only when the Enter handler runs, not when it is set.
    ''' </summary>
    <Category("BrasaTia Modifications"), _
    Description("Determines the BackColor of the Control When Control Got Focus")> _
    Public Property EnterColor() As Color
        Get
            Return LEnter
        End Get
        Set(ByVal value As Color)
            LEnter = value
        End Set
    End Property
    ''' <summary>
    ''' Applied to BackColor right away and again by the Leave handler, except on read-only boxes,
    ''' which keep BackColorS.
    ''' </summary>
    <Category("BrasaTia Modifications"), _
  Description("Determines the BackColor of the Control When Control Lost Focus")> _
    Public Property LeaveColor() As Color
        Get
            Return LLeave
        End Get
        Set(ByVal value As Color)
            LLeave = value
            Me.BackColor = value
        End Set
    End Property

    <Category("BrasaTia Modifications"), _
    Description("Determines the ForeColor of the Control When Control Got Focus")> _
     Public Property EnterForeColor() As Color
        Get
            Return EnterFore
        End Get
        Set(ByVal value As Color)
            EnterFore = value
        End Set
    End Property

    <Description("Determines the ForeColor of the Control When Control Lost Focus"), _
    Category("BrasaTia ListView")> _
    Public Property SearchColumnIndex() As Integer
        Get
            Return ColMoveO
        End Get
        Set(ByVal value As Integer)
            ColMoveO = value
            DestryoListViewSettings()
        End Set
    End Property

    <Description("Determines the ForeColor of the Control When Control Lost Focus"), _
    Category("BrasaTia Modifications")> _
    Public Property LeaveForeColor() As Color
        Get
            Return LeaveFore
        End Get
        Set(ByVal value As Color)
            LeaveFore = value
            ' Applied immediately, and restored by the Leave handler on every focus loss.
            Me.ForeColor = value
        End Set
    End Property
    ''' <summary>
    ''' Read-only check runs last so that BackColorS overrides EnterColor for read-only boxes.
    ''' </summary>
    Private Sub WebTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Enter
        Me.BackColor = LEnter
        Me.ForeColor = EnterFore
        ' Either selects all the text or puts the caret after the last character.
        If SelOnEnter = True Then
            Me.SelectAll()
        Else
            Me.SelectionStart = Len(Me.Text)
        End If
        If Me.ReadOnly = True Then Me.BackColor = BackColorS
    End Sub

    Private Sub WebTextBox_TextAlignChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextAlignChanged
        If boolNumericOnly = True And NumericOnly = True And AllowRightStricyl = True Then
            Me.TextAlign = HorizontalAlignment.Right
        End If
    End Sub

    ''' <summary>
    ''' Assigns the field directly, bypassing the ListView setter. The list view is therefore not
    ''' reconfigured and the focus-moving options stay as they are, so KeyPress search mode starts
    ''' only if both are turned off.
    ''' </summary>
    Public Sub GetExternalListView(ByRef ListViewName As Windows.Forms.ListView)
        Me.Ext_List_View = ListViewName
    End Sub

    ''' <summary>
    ''' Outside list-search mode, a single character clears the list selection without re-casing.
    ''' From two characters on, the whole text is re-cased. The caret is saved first and restored
    ''' afterwards, because assigning Text moves it.
    ''' </summary>
    Private Sub WebTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        If ApplyFormatting = True Then Exit Sub
        If Len(Me.Text) = 1 And (BackCommaOEnter = True Or RightLeftLater = True) Then
            Me.ClrListViewSelection()
        End If
        If Len(Me.Text) > 1 Then
            shrtIndex = Me.SelectionStart


            ApplyFormatting = True

            Me.Text = WebStringInstance1.ConvertCase(Me.Text, Me.StringCaseO)

            ApplyFormatting = False

            If shrtIndex >= 1 Then Me.SelectionStart = shrtIndex
        End If
        If Me.ReadOnly = True Then Me.BackColor = BackColorS
    End Sub

    ''' <summary>
    ''' Stages run in order: list search (only with both focus options off and a list attached),
    ''' Enter/Backspace focus moves, the numeric filter, then the date character filter. Setting
    ''' e.Handled = True drops the typed character.
    ''' </summary>
    Private Sub WebTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Dim backsp As Integer
        If Me.ReadOnly = True Then Me.BackColor = BackColorS
        If BackCommaOEnter = False And RightLeftLater = False And (Me.ListView Is Nothing) = False Then

            ' If Enter is pressed with no selected item, nothing is raised and the key falls
            ' through to the later stages.
            If e.KeyChar = Chr(13) Then
                If Not Me.ListView Is Nothing Then
                    If Me.ListView.SelectedItems.Count >= 1 Then
                        RaiseEvent ListItemFound(Me.ListView.SelectedItems.Item(0))
                        Exit Sub
                    End If
                End If
            Else
                backsp = Asc(e.KeyChar)
                ' Backspace searches for the text minus its last character, which is the text
                ' after deletion when the caret is at the end.
                If backsp = Keys.Back Then
                    If Len(Me.Text) > 1 Then
                        SearchListviewItem(Strings.Left(Me.Text, Len(Me.Text) - 1), ColMoveO)
                    End If
                Else
                    ' A key is accepted only if text plus key still matches an item. For example,
                    ' with items "Apple" and "Apricot" and text "Ap", 'r' gives "Apr", which
                    ' matches Apricot, so it is accepted. 'z' gives "Apz", so the search is re-run
                    ' on "Ap" to restore a selection and the key is dropped.
                    If SearchListviewItem(Me.Text + e.KeyChar, ColMoveO) = True Then
                        e.Handled = False
                    Else
                        If backsp <> 13 Then
                            Dim rslt As Boolean = SearchListviewItem(Me.Text, ColMoveO)
                            e.Handled = True
                        End If
                    End If
                End If
            End If
        End If
        ' Enter moves focus through SendKeys. Because And binds tighter than Or, Backspace moves
        ' back when the caret is at position 0 with no selection, or when the whole text is
        ' selected; an empty box meets both. Any other Backspace is allowed and skips the filters
        ' below.
        If BackCommaOEnter = True Then
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{TAB}")
                e.Handled = True
                Exit Sub
            ElseIf e.KeyChar = Chr(8) Then
                If Me.SelectionStart = 0 And Me.SelectionLength = 0 Or Me.SelectionLength = Len(Me.Text) Then
                    e.Handled = True
                    SendKeys.Send("+{TAB}")
                    Exit Sub
                End If
                e.Handled = False
                Exit Sub
            End If
        End If
        '------------------------
        'Numeric only section
        '-------------------------

        If boolNumericOnly = True Then

            ' Only digits, '.', '-' and Backspace get through in numeric mode.
            If IsNumeric(e.KeyChar) = True Or e.KeyChar = "." Or e.KeyChar = "-" Then
                If IsNumeric(e.KeyChar) = True Then

                    ' The value is tested as if the digit were inserted at the caret, ignoring any
                    ' selected text it would replace. For example, with Max 100, text "10" and the
                    ' caret at the end, '5' gives 105 and is rejected.
                    If Val(Me.Text.Insert(Me.SelectionStart, e.KeyChar)) > dblMax Then e.Handled = True
                    If Val(Me.Text.Insert(Me.SelectionStart, e.KeyChar)) < Math.Min(dblMin, 0) Then e.Handled = True
                End If
                ' A point is rejected when DecimalPlace is 0, when a point already exists, or when
                ' more than DecimalPlace characters would follow it. For text "12345" with 2
                ' places, caret 3 gives "123.45" and is allowed; caret 2 is rejected.
                If e.KeyChar = "." Then
                    If shrtDecimalPlaces > 0 Then
                        If InStr(Me.Text, ".") > 0 Then
                            e.Handled = True
                        Else
                            If Me.SelectionStart < Len(Me.Text) - shrtDecimalPlaces Then
                                e.Handled = True
                            End If
                        End If
                    Else
                        e.Handled = True
                    End If
                ElseIf InStr(Me.Text, ".") > 0 Then
                    strNumericData = Split(Me.Text, ".")
                    If Len(strNumericData(1)) >= shrtDecimalPlaces Then
                        If Me.SelectionStart >= Len(Me.Text) - shrtDecimalPlaces Then
                            e.Handled = True
                        End If
                    End If
                End If

                ' A minus sign is allowed only once, only at position 0, and only when Min is
                ' negative.
                If e.KeyChar = "-" Then
                    If InStr(Me.Text, "-") > 0 Then
                        e.Handled = True
                    ElseIf Me.SelectionStart > 0 Then
                        e.Handled = True
                    ElseIf Me.dblMin >= 0 Then
                        e.Handled = True
                    End If
                End If

            Else
                If e.KeyChar = Chr(8) Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
            ' Numeric mode never reaches the date filter below.
            Exit Sub
        End If


        'Normal strings mode
        If StringCaseO = WebString.StringCase.StringCaseDateMMDDYY Then
            ' Date mode accepts digits and the characters ( - ) / . \ and drops every other
            ' character.
            If IsNumeric(e.KeyChar) = False Then
                If e.KeyChar <> "(" Then
                    If e.KeyChar <> "-" Then
                        If e.KeyChar <> ")" Then
                            If e.KeyChar <> "/" Then
                                If e.KeyChar <> "." Then
                                    If e.KeyChar <> "\" Then
                                        e.Handled = True
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Arrow handling ends the method, so the calculator keys below are reached only for other
    ''' keys.
    ''' </summary>
    Private Sub WebTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim lvMain As Windows.Forms.ListView
        Dim intr As Object
        If Me.ReadOnly = True Then Me.BackColor = BackColorS
        If RightLeftLater = True Then
            If e.KeyValue = Keys.Left Or e.KeyValue = Keys.Up Then
                ' Left or Up moves focus back only from position 0 with no selection; elsewhere
                ' the caret moves normally.
                If Me.SelectionStart = 0 And Me.SelectionLength = 0 Then
                    e.Handled = True
                    SendKeys.Send("+{TAB}")
                    Exit Sub
                End If
                e.Handled = False
                Exit Sub
            ElseIf e.KeyValue = Keys.Right Or e.KeyValue = Keys.Down Then
                ' Right or Down moves focus forward only with the caret after the last character
                ' and no selection.
                If Me.SelectionStart = Len(Me.Text) And Me.SelectionLength = 0 Then
                    e.Handled = True
                    SendKeys.Send("{TAB}")
                    Exit Sub
                End If
                e.Handled = False
                Exit Sub
            End If
        Else
            If e.KeyValue = Keys.Up Then
                ' Up and Down step through the list with wrap-around, and e.Handled keeps the
                ' caret from moving. Writing lvMain back through the ListView setter calls
                ' DestryoListViewSettings again, which switches the focus-moving options off on
                ' every step.
                If ListView Is Nothing Then Exit Sub
                If ListView.Items.Count > 0 Then
                    e.Handled = True
                    lvMain = ListView
                    intr = SelectPreviousItem(lvMain)
                    ListView = lvMain
                End If
                Exit Sub
            ElseIf e.KeyValue = Keys.Down Then
                If ListView Is Nothing Then Exit Sub
                If ListView.Items.Count > 0 Then
                    e.Handled = True
                    lvMain = ListView
                    intr = SelectNextItem(lvMain)
                    ListView = lvMain
                End If
                Exit Sub
            End If
        End If
        ' Calculator keys apply only in numeric mode with a non-zero value; concatenating with ""
        ' turns a Nothing text into "".
        If boolNumericOnly = False Then Exit Sub
        If Val("" & Me.Text) = 0 Then Exit Sub


        ' Each operator key, including the main-keyboard plus, minus and question keys, passes its
        ' symbol and the Val of the current text to frmCalculator.dispalyCal and puts the result in the box.
        ' e.Handled here does not stop the KeyPress event for the same key.
        If e.KeyCode = Keys.Add Or e.KeyCode = Keys.Oemplus Then
            Me.Text = frmCalculator.dispalyCal("+"c, CDec(Val(Me.Text)), True)
            e.Handled = True
            Exit Sub
        ElseIf e.KeyCode = Keys.Subtract Or e.KeyCode = Keys.OemMinus Then
            Me.Text = frmCalculator.dispalyCal("-"c, CDec(Val(Me.Text)), True)
            e.Handled = True
            Exit Sub
        ElseIf e.KeyCode = Keys.Multiply Then
            Me.Text = frmCalculator.dispalyCal("*"c, CDec(Val(Me.Text)), True)
            e.Handled = True
            Exit Sub
        ElseIf e.KeyCode = Keys.Divide Or e.KeyCode = Keys.OemQuestion Then
            Me.Text = frmCalculator.dispalyCal("/"c, CDec(Val(Me.Text)), True)
            e.Handled = True
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' BackColorS is the color forced on read-only boxes, including on Leave and MouseDown.
    ''' Setting it here also applies it at once.
    ''' </summary>
    Public Property Backcolor1() As Color
        Get
            Return BackColorS
        End Get
        Set(ByVal value As Color)
            BackColorS = value
            Me.BackColor = value
        End Set
    End Property

    Private Sub WebTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        m_BaloonToolTip.Destroy()

        ' In numeric mode, currency symbols and thousands separators are removed on exit, so
        ' "$1,250.00" becomes "1250.00". Each assignment raises TextChanged, which re-cases the text.
        If boolNumericOnly = True Or StringCaseO = WebString.StringCase.StringCaseNumeric Then
            Me.Text = Replace(Me.Text, "$", "")

            Me.Text = Replace(Me.Text, ",", "")
        End If
        If Me.ReadOnly = True Then Me.BackColor = BackColorS Else Me.BackColor = LLeave
        Me.ForeColor = LeaveFore
        StringEventCaled = True
    End Sub
    Dim BackColorS As Color = Color.White
    ''' <summary>
    ''' A click hides any tooltip and applies EnterColor, or BackColorS on a read-only box.
    ''' </summary>
    Private Sub WebTextBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        m_BaloonToolTip.Destroy()
        If Me.ReadOnly = True Then Me.BackColor = BackColorS Else Me.BackColor = LEnter
        Me.ForeColor = EnterFore
    End Sub

    Private Sub WebTextBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        ' Reselects all the text on double-click when SelectedOnEnter is set.
        If SelOnEnter = True Then
            Me.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Deselects every item. It is called before each new search or step and when the text drops to
    ''' one character.
    ''' </summary>
    Private Sub ClrListViewSelection()
        If Me.ListView Is Nothing Then Exit Sub
        Dim i As Integer
        For i = 0 To Me.ListView.Items.Count - 1
            Me.ListView.Items.Item(i).Selected = False
        Next
    End Sub
    ''' <summary>
    ''' Returns True and selects and scrolls to only the first matching item. Returns False without
    ''' touching the selection when no list is attached or the column index is past the last column.
    ''' Otherwise all items are deselected first, so a failed search leaves nothing selected. UCase
    ''' makes the test case-insensitive: "AP" matches "apple" because Left("apple", 2) upper-cased
    ''' is "AP". An empty search string matches the first item.
    ''' </summary>
    Private Function SearchListviewItem(ByVal SearchString As String, ByVal ColMoveO As Integer) As Boolean
        Dim i As Integer
        Dim SearchItemFound As Boolean = False
        SearchListviewItem = False
        If Me.ListView Is Nothing Then Exit Function
        If Me.ListView.Columns.Count - 1 >= ColMoveO Then

            ClrListViewSelection()
            SearchListviewItem = False


            For i = 0 To Me.ListView.Items.Count - 1
                If Me.ListView.Items.Item(i).SubItems.Count <= ColMoveO Then Continue For

                If SearchLeftOnly = True Then
                    If UCase(Strings.Left(Me.ListView.Items.Item(i).SubItems(ColMoveO).Text, Len(SearchString))) = UCase(SearchString) Then

                        If SearchItemFound = False Then
                            SearchListviewItem = True
                            Me.ListView.Items.Item(i).Selected = True
                            Me.ListView.Items.Item(i).EnsureVisible()
                            SearchItemFound = True
                        End If

                    End If
                Else
                    If UCase(Me.ListView.Items.Item(i).SubItems(ColMoveO).Text).Contains(UCase(SearchString)) Then
                        If SearchItemFound = False Then
                            SearchListviewItem = True
                            Me.ListView.Items.Item(i).Selected = True
                            Me.ListView.Items.Item(i).EnsureVisible()
                            SearchItemFound = True
                        End If
                    End If
                End If
            Next
        End If

    End Function
    ''' <summary>
    ''' With a list attached, it sets details view, full-row selection, grid lines and a selection
    ''' that stays visible without focus. It also switches off both focus-moving options, so
    ''' OnEnterBackMoveFocus or OnLeftRightMoveFocus set afterwards are undone the next time this
    ''' runs.
    ''' </summary>
    Private Sub DestryoListViewSettings()
        If Me.ListView Is Nothing Then
            Me.ShowListViewl = False
        Else
            Me.ListView.View = Windows.Forms.View.Details
            Me.RightLeftLater = False
            Me.BackCommaOEnter = False
            Me.ListView.HideSelection = False
            Me.ListView.GridLines = True
            Me.ListView.FullRowSelect = True
        End If
        If Me.ReadOnly = True Then Me.BackColor = BackColorS
    End Sub
    ''' <summary>
    ''' Moves from the first selected item to the one before it, wrapping from the first item to the
    ''' last; for example, with 5 items, index 0 goes to 4. With nothing selected it selects item 0.
    ''' The chosen item's column text is then copied into the box with the caret at the end. It
    ''' always returns Nothing.
    ''' </summary>
    Private Function SelectPreviousItem(ByRef LsViewMain As Windows.Forms.ListView) As Object
        Dim Val As Integer
        SelectPreviousItem = Nothing
        Dim shrt As Integer = LsViewMain.Items.Count
        If shrt > 0 Then
            If LsViewMain.SelectedItems.Count > 0 Then
                Val = LsViewMain.SelectedItems.Item(0).Index
                If Val > 0 Then
                    ClrListViewSelection()
                    LsViewMain.Items.Item(Val - 1).Selected = True
                    LsViewMain.Items.Item(Val - 1).EnsureVisible()
                Else
                    ClrListViewSelection()
                    LsViewMain.Items.Item(LsViewMain.Items.Count - 1).Selected = True
                    LsViewMain.Items.Item(LsViewMain.Items.Count - 1).EnsureVisible()
                End If
            Else
                LsViewMain.Items.Item(0).Selected = True
                LsViewMain.Items.Item(0).EnsureVisible()
            End If
            If ColMoveO = 0 Then
                Me.Text = LsViewMain.SelectedItems.Item(0).Text
            ElseIf LsViewMain.SelectedItems.Item(0).SubItems.Count > ColMoveO Then
                Me.Text = LsViewMain.SelectedItems.Item(0).SubItems(ColMoveO).Text
            End If
            Me.SelectionStart = Me.Text.Length
        End If


    End Function
    ''' <summary>
    ''' The forward counterpart: with 5 items, index 4 wraps to 0. Any exception while copying the
    ''' column text is ignored, so the box keeps its previous text.
    ''' </summary>
    Private Function SelectNextItem(ByRef LsViewMain As Windows.Forms.ListView) As Object
        Dim Val As Integer
        SelectNextItem = Nothing
        Dim shrt As Integer = LsViewMain.Items.Count
        If shrt > 0 Then
            If LsViewMain.SelectedItems.Count > 0 Then
                Val = LsViewMain.SelectedItems.Item(0).Index
                If Val < shrt - 1 Then
                    ClrListViewSelection()
                    LsViewMain.Items.Item(Val + 1).Selected = True
                    LsViewMain.Items.Item(Val + 1).EnsureVisible()
                Else
                    ClrListViewSelection()
                    LsViewMain.Items.Item(0).Selected = True
                    LsViewMain.Items.Item(0).EnsureVisible()
                End If
            Else
                LsViewMain.Items.Item(0).Selected = True
                LsViewMain.Items.Item(0).EnsureVisible()
            End If
            If ColMoveO = 0 Then
                Try
                    Me.Text = LsViewMain.SelectedItems.Item(0).Text
                Catch exp As Exception

                End Try
            Else
                Try
                    Me.Text = LsViewMain.SelectedItems.Item(0).SubItems(ColMoveO).Text
                Catch exp As Exception

                End Try

            End If
            Me.SelectionStart = Me.Text.Length
        End If


    End Function
    ''' <summary>
    ''' Each tooltip setter stores the value locally and forwards it to the current m_BaloonToolTip,
    ''' so the change reaches the next tooltip shown.
    ''' </summary>
    <Description("Get Or Sets The Tool Tip Style"), Category("BrasaTia ToolTip"), DefaultValue(WebBaloonTTip.StyleEnum.Balloon1)> _
    Public Property ToolTipStyle() As WebBaloonTTip.StyleEnum
        Get
            Return Me.m_Style
        End Get
        Set(ByVal value As WebBaloonTTip.StyleEnum)
            Me.m_Style = value
            m_BaloonToolTip.Style = value
        End Set
    End Property
    <Category("BrasaTia ToolTip"), Description("Get Or Sets The Tool Tip Icon Type"), DefaultValue(WebBaloonTTip.IconTypeEnum.None)> _
    Public Property ToolTipIconType() As WebBaloonTTip.IconTypeEnum
        Get
            Return Me.m_Icon
        End Get
        Set(ByVal value As WebBaloonTTip.IconTypeEnum)
            Me.m_Icon = value
            m_BaloonToolTip.Icon = value
        End Set
    End Property
    <Description("Get Or Sets The PopupOnDemand Property"), Category("BrasaTia ToolTip"), DefaultValue(True)> _
    Public Property PopupOnDemand() As Boolean
        Get
            Return Me.m_bPopupOnDemand
        End Get
        Set(ByVal value As Boolean)
            Me.m_bPopupOnDemand = value
            m_BaloonToolTip.PopupOnDemand = value
        End Set
    End Property
    <Description("Get Or Sets The Center Alignment"), Category("BrasaTia ToolTip"), DefaultValue(False)> _
    Public Property Centered() As Boolean
        Get
            Return Me.m_bCentered
        End Get
        Set(ByVal value As Boolean)
            Me.m_bCentered = value
            m_BaloonToolTip.Centered = value
        End Set
    End Property
    <Category("BrasaTia ToolTip"), Description("Get Or Sets The Title of ToolTip"), DefaultValue("Title")> _
    Public Property ToolTipTitle() As String
        Get
            Return Me.m_Title
        End Get
        Set(ByVal value As String)
            Me.m_Title = value
            m_BaloonToolTip.Title = value
        End Set
    End Property
    <Category("BrasaTia ToolTip"), Description("Get Or Sets The Title of ToolTip"), DefaultValue("Sample Text")> _
    Public Property ToolTipText() As String
        Get
            Return Me.m_ToolTipText
        End Get
        Set(ByVal value As String)
            Me.m_ToolTipText = value
            m_BaloonToolTip.TipText = value
        End Set
    End Property
    ''' <summary>
    ''' This and ToolTipForeColor only store the value in a local field; nothing is passed to
    ''' m_BaloonToolTip.
    ''' </summary>
    <Description("Get Or Sets The Back Color of ToolTip"), Category("BrasaTia ToolTip")> _
    Public Property ToolTipBackColor() As Color
        Get
            Return Me.m_ForeColor
        End Get
        Set(ByVal value As Color)
            Me.m_ForeColor = value
        End Set
    End Property
    <Category("BrasaTia ToolTip"), Description("Get Or Sets The Fore Color of ToolTip")> _
    Public Property ToolTipForeColor() As Color
        Get
            Return Me.m_BackColor
        End Get
        Set(ByVal value As Color)
            Me.m_BackColor = value
        End Set
    End Property
    <Category("BrasaTia ToolTip"), Description("Get Or Sets The Font of ToolTip")> _
    Public Property ToolTipFont() As Font
        Get
            Return Me.m_TipFont
        End Get
        Set(ByVal value As Font)
            Me.m_TipFont = value
            m_BaloonToolTip.TipFont = value
        End Set
    End Property
    <Description("Get Or Sets The Delay Time of ToolTip in MiliSeconds"), Category("BrasaTia ToolTip")> _
    Public Property ToolTipDelayTime() As Long
        Get
            Return Me.m_DelayTime
        End Get
        Set(ByVal value As Long)
            Me.m_DelayTime = value
            m_BaloonToolTip.DelayTime = value
        End Set
    End Property
    <Category("BrasaTia ToolTip"), Description("Get Or Sets The Delay Time of ToolTip in MiliSeconds")> _
    Public Property ToolTipVisibleTime() As Long
        Get
            Return Me.m_VisibleTime
        End Get
        Set(ByVal value As Long)
            Me.m_VisibleTime = value
            m_BaloonToolTip.VisibleTime = value
        End Set
    End Property
    ''' <summary>
    ''' Works on the tooltip passed in, not necessarily m_BaloonToolTip. Reading Handle creates the
    ''' window handle if needed. The tip is shown at x 0 and y Height + Top, so a 20-pixel box at
    ''' Top 100 gives 120. It always returns Nothing.
    ''' </summary>
    Public Function ShowTip(ByRef ToolTipName As WebBaloonTTip) As Object
        ShowTip = Nothing
        ToolTipName.CreateToolTip(Me.Handle.ToInt32)
        ToolTipName.Show(0, Me.Height + Me.Top, Me.Handle.ToInt32)
    End Function
    Public Function DestroyTip(ByRef ToolTipName As WebBaloonTTip) As Object
        DestroyTip = Nothing
        ToolTipName.Destroy()
    End Function

    ''' <summary>
    ''' Re-raises the list view's SelectedIndexChanged, keeping the list view as the sender.
    ''' </summary>
    Private Sub Ext_List_View_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ext_List_View.SelectedIndexChanged
        RaiseEvent ListViewSelectedIndexChanged(sender, e)
    End Sub

    Public Event ListViewSelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

End Class
End Namespace
