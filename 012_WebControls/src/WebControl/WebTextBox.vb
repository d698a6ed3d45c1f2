Imports System.Text.RegularExpressions

Namespace WebControl
    ''' <summary>
    ''' The text box of the screens. It is Brasatia.Web.WebUtil23AC.WebTextBox (list search, focus
    ''' moves, colors, the numeric filter with Max, Min and DecimalPlace) plus the input rules the
    ''' designers set: InputType (which characters a key may add), Precision (decimal places of
    ''' numeric input), AutoFormat (how the text is tidied on leaving), MandatoryField, a
    ''' RegularExpression, and IsValidated, the outcome of the last check.
    ''' </summary>
    Public Class WebTextBox
        Inherits Brasatia.Web.WebUtil23AC.WebTextBox

        ''' <summary>What a key may add. The names are those the screens use; names of one kind share a value.</summary>
        Public Enum INPUTTYPES_SETTINGS
            ' Anything goes.
            None = 0
            Nothing_ = 0
            All = 0
            ALL_TEXT = 0
            AllCharacters = 0
            AllChars = 0
            Any_Character = 0
            [Default] = 0
            ENUM_ANYTHING = 0
            GENERALINPUTTYPE = 0
            GeneratedVar = 0
            IGNORE = 0
            NOFILTER = 0
            NORMAL = 0
            Standard = 0
            [String] = 0
            Stringa = 0
            strings = 0
            Text = 0
            TEXT_TYPE = 0
            Textbox = 0
            TEXTUAL = 0
            varchar = 0
            WEB_INPUT_ALL = 0
            WebTextBox = 0
            MULTILINEINPUTTYPE = 0
            Data = 0
            ADDRESS = 0
            Name = 0
            NameInput = 0
            ' Its only designer (the director master) gives it to the name, PAN and address boxes.
            DecimalInput = 0
            ' Whole numbers.
            Numeric = 1
            DIGIT = 1
            INT_NUMBER = 1
            [Integer] = 1
            NUMERICONLY = 1
            OnlyNumeric = 1
            numbers = 1
            WEB_INPUT_NUMBER_ONLY = 1
            IS_CUSTOMTYPE_NUMERIC = 1
            NumericWithMinus = 1
            ' Numbers with as many decimal places as Precision gives.
            Decimals = 2
            Decimal_InputType = 2
            ' Letters and digits.
            AlphaNumeric = 3
            Alphanum = 3
            AN = 3
            ' Letters, digits, '-', '.' and space.
            FORCE_ALPHA_NUMERIC_DASH_DOTSPACE = 4
            SIGNED_ALPHANUMERIC_HYPEN = 4
            ' Letters and space.
            ALPHA = 5
            Alphabet = 5
            ALPHABET_Lower_Upper = 5
            SPACE_ALPHABET_Lower_Upper = 5
            ' Anything, in capitals.
            StringAllCaps = 6
            TEXT_CAP = 6
            ' Only the characters of CustomInputTypeString.
            Custom = 7
            CUSTOMTEXT_SETTINGS = 7
            ' Anything; checked against RegularExpression.
            RegularExpression = 8
            ' Anything; checked as an e-mail address.
            Email = 9
            ' Digits and / - .
            ENUM_DATE = 10
            ' Digits, + - ( ) and space.
            Phone = 11
            ' Anything but letters.
            NON_ALPHA = 12
        End Enum

        ''' <summary>Decimal places of numeric input: the value is the number of places, 99 for no limit.</summary>
        Public Enum PRECISION_SETTINGS
            NONE = 0
            _0 = 0
            ZERO = 0
            Precision0 = 0
            N0 = 0
            No_Precision = 0
            NoPrecision = 0
            PRECISION_NONE = 0
            Numeric_None = 0
            Nonee = 0
            NoneConst = 0
            [Integer] = 0
            Int = 0
            _INTEGER = 0
            INTEGER_STYLE = 0
            INTEGER_TYPE = 0
            IS_INTEGER = 0
            BLANK = 0
            Nothing_ = 0
            NotApplicable = 0
            Unspecified = 0
            x = 0
            text = 0
            normal = 0
            Norm = 0
            [Default] = 0
            PrecisionDefault = 0
            NUMBER = 0
            Numeric = 0
            WT_NUMERIC = 0
            FIXED = 0
            [True] = 0
            AllChars = 0
            WEBNUMBERFORMAT_NFORMAT = 0
            p1 = 1
            TWO = 2
            TWO_DECIMAL = 2
            TWO_PLACES = 2
            MONEY = 2
            AMOUNT__ZECIMAL = 2
            decimal_ = 2
            Decimals = 2
            PREC_DECIMALS_DIGITS = 2
            PREC_DECIMALS_EURO = 2
            WEBNUMBERFORMAT_PNFORMAT = 2
            WT_DEFINEPRECISION = 2
            NonNegativeAmt = 2
            four = 4
            ENUM_PRECISIONTYPE04 = 4
            No_Limit = 99
            ALL = 99
            ALL_PRECISIONS = 99
            GREEDY = 99
            PRECISION_AUTO = 99
            DOUBLEPRECISION = 99
            [Double] = 99
            CurrentCulture = 99
            ALLOWPERIOD = 99
            NoExceedPrecisionRange = 99
        End Enum

        ''' <summary>How the text is tidied when the box is left.</summary>
        Public Enum AUTOFORMAT_SETTINGS
            None = 0
            AF_NONE = 0
            ATS_NONE = 0
            AUTONONE = 0
            NO = 0
            NO_FORMAT = 0
            NoAutoFormat = 0
            [Off] = 0
            Disable = 0
            Disabled = 0
            MANUAL = 0
            [False] = 0
            WEBNUMBERFORMAT_NO = 0
            N_UNFORMAT = 0
            NoThousandAutoFormat = 0
            NORMAL_FORMAT = 0
            [Default] = 0
            notactive_label_Spanish = 0
            Custom = 0
            MySet = 0
            Data = 0
            Stringa = 0
            Text = 0
            TEXT_ALL = 0
            Character = 0
            JUSTIFIED = 0
            EmailID = 0
            NONUMEID = 0
            AllLettersAndDigits = 0
            Alphabets_And_Numbers = 0
            ENUM_LONGDATE = 0
            ' A number, written with Precision decimal places.
            AF_NUMBERS = 1
            AMOUNT = 1
            FormatNumber = 1
            IsNumber = 1
            PRICINGFORMAT = 1
            WEBNUMBERFORMAT_NORMAL = 1
            WITH_SEPARATORS = 1
            [ON] = 1
            ' Capitals.
            UPPER_CASE = 2
            Uppercase = 2
            ' First letter of each sentence in capitals.
            Capital_Every_Sentences = 3
            CAPITALIZE_SENTENCE = 3
            ' First letter of each word in capitals.
            WORD_CAPITAL = 4
        End Enum

        Private m_InputType As INPUTTYPES_SETTINGS = INPUTTYPES_SETTINGS.None
        Private m_Precision As PRECISION_SETTINGS = PRECISION_SETTINGS.NONE
        Private m_AutoFormat As AUTOFORMAT_SETTINGS = AUTOFORMAT_SETTINGS.None
        Private m_Max As Double = 0
        Private m_Min As Double = 0
        Private m_Balloon As CBalloonToolTip

        ''' <summary>Bound used when Max is 0 or not above Min: the screens leave such a Max for "no limit".</summary>
        Private Const NoLimit As Double = 999999999999999.0

        Public Sub New()
            MyBase.New()
        End Sub

        <Category("BrasaTia Modifications"), DefaultValue(GetType(INPUTTYPES_SETTINGS), "None")> _
        Public Property InputType() As INPUTTYPES_SETTINGS
            Get
                Return m_InputType
            End Get
            Set(ByVal value As INPUTTYPES_SETTINGS)
                m_InputType = value
                If MyBase.NumericOnly <> IsNumericType Then MyBase.NumericOnly = IsNumericType
                ApplyNumericRules()
            End Set
        End Property

        <Category("BrasaTia Modifications"), DefaultValue(GetType(PRECISION_SETTINGS), "NONE")> _
        Public Property Precision() As PRECISION_SETTINGS
            Get
                Return m_Precision
            End Get
            Set(ByVal value As PRECISION_SETTINGS)
                m_Precision = value
                ApplyNumericRules()
            End Set
        End Property

        <Category("BrasaTia Modifications"), DefaultValue(GetType(AUTOFORMAT_SETTINGS), "None")> _
        Public Property AutoFormat() As AUTOFORMAT_SETTINGS
            Get
                Return m_AutoFormat
            End Get
            Set(ByVal value As AUTOFORMAT_SETTINGS)
                m_AutoFormat = value
            End Set
        End Property

        ''' <summary>Largest value of numeric input; 0, "" (as the designers set it) or a value not above Min sets no limit.</summary>
        Public Shadows Property Max() As Object
            Get
                Return m_Max
            End Get
            Set(ByVal value As Object)
                m_Max = If(value Is Nothing OrElse value.ToString.Trim.Length = 0, 0, CDbl(value))
                ApplyBounds()
            End Set
        End Property

        ''' <summary>Smallest value of numeric input ("" is 0); a minus sign can be typed only when it is below 0.</summary>
        Public Shadows Property Min() As Object
            Get
                Return m_Min
            End Get
            Set(ByVal value As Object)
                m_Min = If(value Is Nothing OrElse value.ToString.Trim.Length = 0, 0, CDbl(value))
                ApplyBounds()
            End Set
        End Property

        ''' <summary>The characters a Custom input type accepts.</summary>
        Public Property CustomInputTypeString() As String
        ''' <summary>Pattern the whole text must match (when not empty).</summary>
        Public Property RegularExpression() As String
        Public Property RegularExpressionErrorMessage() As String
        ''' <summary>Text shown in the balloon on entering when ShowHelp is set.</summary>
        Public Property HelpString() As String = ""
        Public Property ShowHelp() As Boolean
        ''' <summary>When set, a failed check on leaving shows RegularExpressionErrorMessage in the balloon.</summary>
        Public Property ShowMessage() As Boolean
        ''' <summary>An empty box fails the check and is painted MandatoryColor.</summary>
        Public Property MandatoryField() As Boolean
        Public Property MandatoryColor() As Color = Color.LightGoldenrodYellow
        Public Property EnterFocusColor() As Color = Color.Empty
        Public Property LeaveFocusColor() As Color = Color.Empty
        ''' <summary>Outcome of the last check (ValidateText), made on leaving the box.</summary>
        Public Property IsValidated() As Boolean

        ''' <summary>The balloon that shows HelpString and the error message.</summary>
        Public Shadows Property BaloonToolTip() As CBalloonToolTip
            Get
                Return m_Balloon
            End Get
            Set(ByVal value As CBalloonToolTip)
                m_Balloon = value
            End Set
        End Property

        ''' <summary>Decimal places that numeric input allows now.</summary>
        Public ReadOnly Property DecimalPlaces() As Integer
            Get
                If m_InputType = INPUTTYPES_SETTINGS.Numeric Then Return 0
                Return CInt(m_Precision)
            End Get
        End Property

        Private ReadOnly Property IsNumericType() As Boolean
            Get
                Return m_InputType = INPUTTYPES_SETTINGS.Numeric OrElse m_InputType = INPUTTYPES_SETTINGS.Decimals
            End Get
        End Property

        Private Function EffectiveMax() As Double
            If m_Max = 0 OrElse m_Max <= m_Min Then Return NoLimit
            Return m_Max
        End Function

        Private Function EffectiveMin() As Double
            If m_Min < -NoLimit Then Return -NoLimit
            Return m_Min
        End Function

        ' The base filter reads its own Max, Min, DecimalPlace and NumericOnly.
        Private Sub ApplyBounds()
            MyBase.Min = EffectiveMin()
            MyBase.Max = EffectiveMax()
        End Sub

        Private Sub ApplyNumericRules()
            MyBase.DecimalPlace = CShort(DecimalPlaces)
        End Sub

        ''' <summary>True when the character may be typed under the current InputType (numeric types are filtered by the base).</summary>
        Public Function IsAllowedChar(ByVal ch As Char) As Boolean
            If Char.IsControl(ch) Then Return True
            Select Case m_InputType
                Case INPUTTYPES_SETTINGS.AlphaNumeric
                    Return Char.IsLetterOrDigit(ch)
                Case INPUTTYPES_SETTINGS.FORCE_ALPHA_NUMERIC_DASH_DOTSPACE
                    Return Char.IsLetterOrDigit(ch) OrElse ch = "-"c OrElse ch = "."c OrElse ch = " "c
                Case INPUTTYPES_SETTINGS.ALPHA
                    Return Char.IsLetter(ch) OrElse ch = " "c
                Case INPUTTYPES_SETTINGS.Custom
                    If String.IsNullOrEmpty(CustomInputTypeString) Then Return True
                    Return CustomInputTypeString.IndexOf(ch) >= 0
                Case INPUTTYPES_SETTINGS.ENUM_DATE
                    Return Char.IsDigit(ch) OrElse ch = "/"c OrElse ch = "-"c OrElse ch = "."c
                Case INPUTTYPES_SETTINGS.Phone
                    Return Char.IsDigit(ch) OrElse "+-() ".IndexOf(ch) >= 0
                Case INPUTTYPES_SETTINGS.NON_ALPHA
                    Return Not Char.IsLetter(ch)
                Case Else
                    Return True
            End Select
        End Function

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not IsNumericType Then
                If Not IsAllowedChar(e.KeyChar) Then
                    e.Handled = True
                ElseIf m_InputType = INPUTTYPES_SETTINGS.StringAllCaps Then
                    e.KeyChar = Char.ToUpper(e.KeyChar)
                End If
            End If
            If e.Handled Then Exit Sub
            MyBase.OnKeyPress(e)
        End Sub

        ''' <summary>
        ''' Checks the text against the rules, sets IsValidated and returns it: an empty box passes
        ''' unless MandatoryField; otherwise numeric types need a number within Max and Min with no
        ''' more decimals than Precision, Email a mail address, Custom only its characters, and a
        ''' RegularExpression, when given, must match the whole text.
        ''' </summary>
        Public Function ValidateText() As Boolean
            Dim s As String = If(Me.Text, "").Trim()
            Dim ok As Boolean = True
            If s.Length = 0 Then
                ok = Not MandatoryField
            Else
                If IsNumericType Then
                    Dim d As Double
                    If Not Double.TryParse(s, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then
                        ok = False
                    ElseIf d > EffectiveMax() OrElse d < EffectiveMin() Then
                        ok = False
                    ElseIf s.Contains(".") AndAlso s.Length - s.IndexOf("."c) - 1 > DecimalPlaces Then
                        ok = False
                    End If
                ElseIf m_InputType = INPUTTYPES_SETTINGS.Email Then
                    ok = Regex.IsMatch(s, "^[^@\s]+@[^@\s]+\.[^@\s]+$")
                ElseIf m_InputType <> INPUTTYPES_SETTINGS.None AndAlso m_InputType <> INPUTTYPES_SETTINGS.StringAllCaps Then
                    For Each ch As Char In s
                        If Not IsAllowedChar(ch) Then ok = False : Exit For
                    Next
                End If
                If ok AndAlso Not String.IsNullOrEmpty(RegularExpression) Then
                    ok = Regex.IsMatch(s, "^(?:" & RegularExpression & ")$")
                End If
            End If
            IsValidated = ok
            Return ok
        End Function

        ''' <summary>Tidies the text as AutoFormat says.</summary>
        Public Sub ApplyAutoFormat()
            Dim s As String = If(Me.Text, "")
            If s.Trim.Length = 0 Then Exit Sub
            Select Case m_AutoFormat
                Case AUTOFORMAT_SETTINGS.AF_NUMBERS
                    Dim d As Double
                    If Double.TryParse(s.Trim, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then
                        Dim places As Integer = Math.Min(DecimalPlaces, 15)
                        s = d.ToString("F" & places, Globalization.CultureInfo.InvariantCulture)
                    End If
                Case AUTOFORMAT_SETTINGS.Uppercase
                    s = s.ToUpper()
                Case AUTOFORMAT_SETTINGS.CAPITALIZE_SENTENCE
                    Dim chars() As Char = s.ToCharArray()
                    Dim startOfSentence As Boolean = True
                    For i As Integer = 0 To chars.Length - 1
                        If Char.IsLetter(chars(i)) Then
                            If startOfSentence Then chars(i) = Char.ToUpper(chars(i))
                            startOfSentence = False
                        ElseIf chars(i) = "."c OrElse chars(i) = "?"c OrElse chars(i) = "!"c Then
                            startOfSentence = True
                        End If
                    Next
                    s = New String(chars)
                Case AUTOFORMAT_SETTINGS.WORD_CAPITAL
                    s = Globalization.CultureInfo.InvariantCulture.TextInfo.ToTitleCase(s.ToLower())
                Case Else
                    Exit Sub
            End Select
            If s <> Me.Text Then Me.Text = s
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            If Not Me.ReadOnly AndAlso Not EnterFocusColor.IsEmpty Then Me.BackColor = EnterFocusColor
            If ShowHelp AndAlso Not String.IsNullOrEmpty(HelpString) Then
                If m_Balloon Is Nothing Then m_Balloon = New CBalloonToolTip()
                m_Balloon.Show(Me, HelpString)
            End If
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            If m_Balloon IsNot Nothing Then m_Balloon.Destroy()
            ApplyAutoFormat()
            Dim ok As Boolean = ValidateText()
            MyBase.OnLeave(e)
            If MandatoryField AndAlso If(Me.Text, "").Trim.Length = 0 Then
                Me.BackColor = MandatoryColor
            ElseIf Not Me.ReadOnly AndAlso Not LeaveFocusColor.IsEmpty Then
                Me.BackColor = LeaveFocusColor
            End If
            If Not ok AndAlso ShowMessage AndAlso Not String.IsNullOrEmpty(RegularExpressionErrorMessage) Then
                If m_Balloon Is Nothing Then m_Balloon = New CBalloonToolTip()
                m_Balloon.Show(Me, RegularExpressionErrorMessage)
            End If
        End Sub
    End Class
End Namespace
