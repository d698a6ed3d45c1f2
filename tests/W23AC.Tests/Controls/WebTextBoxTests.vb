' Checks WebTextBox's key filtering and validation. A nested subclass pushes single characters
' through the protected OnKeyPress and reports whether the box marked them handled, which is how a
' dropped key shows. Box builds such a box for a given input type with the caret after its text,
' so each key is judged as appended unless a test moves SelectionStart. The tests cover digit-only
' input, numeric bounds, decimal precision, alphanumeric and custom character sets, mandatory and
' regular-expression validation, and the search that picks a ListView item on Enter.
Imports System.Windows.Forms
Imports Xunit

Namespace Controls
    Public Class WebTextBoxTests

        ' Types a key into the box the way a keystroke reaches it; True when the key is dropped.
        Private Class TypingBox
            Inherits WebControl.WebTextBox
            ''' <summary>
            ''' Calling OnKeyPress directly runs the box's own filter without a window or a real
            ''' keystroke. Handled set to True means the box swallowed the character.
            ''' </summary>
            Public Function Rejects(ByVal ch As Char) As Boolean
                Dim e As New KeyPressEventArgs(ch)
                OnKeyPress(e)
                Return e.Handled
            End Function
        End Class

        Private Shared Function Box(ByVal text As String, ByVal inputType As WebControl.WebTextBox.INPUTTYPES_SETTINGS) As TypingBox
            ' OnEnterBackMoveFocus is off for every box built here. The list search test builds
            ' its box directly and leaves that property at its default.
            Dim b As New TypingBox With {.InputType = inputType, .OnEnterBackMoveFocus = False}
            b.Text = text
            ' The caret goes after the last character, so a key is judged as if appended: "12"
            ' followed by "5" is checked as 125.
            b.SelectionStart = text.Length
            Return b
        End Function

        <Fact>
        Public Sub NumericInputTakesDigitsOnly()
            Dim b As TypingBox = Box("12", WebControl.WebTextBox.INPUTTYPES_SETTINGS.NUMERICONLY)
            Assert.False(b.Rejects("5"c))
            Assert.True(b.Rejects("a"c))
            Assert.True(b.Rejects("."c))  ' whole numbers: no decimal places
        End Sub

        <Fact>
        Public Sub MaxAndMinBoundTheValue()
            Dim b As TypingBox = Box("10", WebControl.WebTextBox.INPUTTYPES_SETTINGS.Numeric)
            b.Max = 100
            ' With the caret at 2, a key lands after "10". "5" would give 105, which is refused,
            ' and "0" gives exactly 100, which is kept, so Max is an inclusive bound.
            b.SelectionStart = 2
            Assert.True(b.Rejects("5"c))   ' 105 > 100
            Assert.False(b.Rejects("0"c))  ' 100
            Assert.True(b.Rejects("-"c))   ' Min 0: no minus sign
            b.Min = -50
            ' Once Min is below zero the minus key is accepted, tried here with the caret at the
            ' front of "10".
            b.SelectionStart = 0
            Assert.False(b.Rejects("-"c))
        End Sub

        <Fact>
        Public Sub MaxOfZeroSetsNoLimit()
            ' Most screens leave Max at 0; that must not block every digit.
            Dim b As TypingBox = Box("999", WebControl.WebTextBox.INPUTTYPES_SETTINGS.Numeric)
            b.Max = 0
            ' With the caret at 3, "9" would make 9999, and it is still accepted, so a Max of 0
            ' acts as no ceiling at all.
            b.SelectionStart = 3
            Assert.False(b.Rejects("9"c))
        End Sub

        <Fact>
        Public Sub DecimalPlacesFollowPrecision()
            Dim b As TypingBox = Box("1.25", WebControl.WebTextBox.INPUTTYPES_SETTINGS.Decimals)
            b.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.TWO
            ' With two places and the caret after "1.25", a third decimal digit is dropped, and so
            ' is a second decimal point.
            b.SelectionStart = 4
            Assert.True(b.Rejects("3"c))
            Assert.True(b.Rejects("."c))
            ' Raising Precision to four lets the same third digit through at the same caret
            ' position.
            b.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.four
            Assert.False(b.Rejects("3"c))
            ' Setting Text directly bypasses the key filter, so ValidateText must catch the five
            ' decimal places against the limit of four by itself.
            b.Text = "1.23456"
            Assert.False(b.ValidateText())
        End Sub

        <Fact>
        Public Sub MandatoryFieldFailsWhenEmpty()
            Dim b As New WebControl.WebTextBox With {.MandatoryField = True}
            ' Text made only of spaces counts as empty for a mandatory field. IsValidated follows
            ' the result of the last ValidateText call.
            b.Text = "  "
            Assert.False(b.ValidateText())
            Assert.False(b.IsValidated)
            b.Text = "Mumbai"
            Assert.True(b.ValidateText())
            Assert.True(b.IsValidated)
            ' With MandatoryField cleared, an empty box validates.
            b.MandatoryField = False
            b.Text = ""
            Assert.True(b.ValidateText())
        End Sub

        <Fact>
        Public Sub RegularExpressionMustMatchTheWholeText()
            Dim b As New WebControl.WebTextBox With {
                .InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.RegularExpression,
                .RegularExpression = "[A-Z]{5}[0-9]{4}[A-Z]"}
            b.Text = "ABCDE1234F"
            Assert.True(b.ValidateText())
            ' The pattern has no anchors, yet one extra character after a valid match fails, so
            ' the whole text must match, not just a substring.
            b.Text = "ABCDE1234F9"
            Assert.False(b.ValidateText())
        End Sub

        <Fact>
        Public Sub AlphaNumericAndCustomFilterKeys()
            Dim b As TypingBox = Box("AB", WebControl.WebTextBox.INPUTTYPES_SETTINGS.AN)
            ' Alphanumeric input accepts digits and refuses punctuation such as '-'. Backspace
            ' (character 8) still passes, so editing keys are not filtered out.
            Assert.False(b.Rejects("7"c))
            Assert.True(b.Rejects("-"c))
            Assert.False(b.Rejects(ChrW(8)))
            Dim c As TypingBox = Box("", WebControl.WebTextBox.INPUTTYPES_SETTINGS.Custom)
            ' Custom input accepts only the characters listed in CustomInputTypeString, here "0"
            ' and "1", even in an empty box.
            c.CustomInputTypeString = "01"
            Assert.False(c.Rejects("1"c))
            Assert.True(c.Rejects("2"c))
        End Sub

        <Fact>
        Public Sub ListSearchFindsTheItemOfTheFirstTypedLetter()
            ' A search box tied to a list, as the resolution master's: "S" is typed, then Enter.
            Dim list As New ListView
            list.Columns.Add("Id")
            list.Columns.Add("Name")
            list.Items.Add("1").SubItems.Add("Ordinary resolution")
            list.Items.Add("2").SubItems.Add("Special resolution")
            Dim b As New TypingBox With {.ListView = list}
            Using screen As New Form
                screen.Controls.AddRange({list, b})
                screen.Show()
                Dim found As ListViewItem = Nothing
                ' ListItemFound hands over the item the search chose. It is captured so the test
                ' can compare it by reference.
                AddHandler b.ListItemFound, Sub(item) found = item
                ' The letter passes the filter, and Text is then set as the keystroke would leave
                ' it. Enter (character 13) triggers the search, which must land on the second
                ' item, whose Name text begins with "S".
                Assert.False(b.Rejects("S"c))
                b.Text = "S"
                b.Rejects(ChrW(13))
                Assert.Same(list.Items(1), found)
            End Using
        End Sub
    End Class
End Namespace
