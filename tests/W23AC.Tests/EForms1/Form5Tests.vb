Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form5Tests
        Inherits EFormsHarness

        <Fact>
        Public Sub Form5SaveRunsItsChecksFirst()
            Launch(Main, "ITRRIT_Form5")
            Dim frm = Opened(Of frm_Form5)()
            ' Ticking and clearing the first answer box of its group only enables or empties its note; nothing is saved.
            Messages.Clear()
            Dim tick = Field(Of CheckBox)(frm, "__n67df21b268fabeed13b2f2e4")
            Dim note = Field(Of TextBox)(frm, "__n167fa3bd837a7c1db48f1fdd")
            tick.Checked = True
            Assert.True(note.Enabled)
            note.Text = "note"
            tick.Checked = False
            Assert.Equal("", note.Text)
            Assert.Empty(Messages)
            ' Ticking the item box keeps the tick and the text already typed.
            Field(Of TextBox)(frm, "txtItem1").Text = "typed"
            Dim item = Field(Of CheckBox)(frm, "chkItem3")
            item.Checked = True
            Assert.True(item.Checked)
            Assert.Equal("typed", Field(Of TextBox)(frm, "txtItem1").Text)
            ' Save on an empty screen: the form's first check (the structure choice) answers and nothing is written.
            Messages.Clear()
            Dim save = Field(Of Button)(frm, "btn_save")
            Press(save)
            Assert.Single(Messages)
            Assert.Equal(4, Field(Of TabControl)(frm, "TabControl1").SelectedIndex)
            ' The structure is chosen on the screen and the codes its checks compare are typed in.
            Press(Field(Of RadioButton)(frm, "RadioButton1"))
            AssertPlaced(Field(Of ComboBox)(frm, "ComboBox9")).Text = "A"
            AssertPlaced(Field(Of ComboBox)(frm, "ComboBox10")).Text = "B"
            For Each name In {"TextBox56", "TextBox9", "TextBox74", "TextBox60", "TextBox62", "TextBox64", "TextBox11", "TextBox13", "TextBox14", "TextBox18", "TextBox48", "TextBox137", "TextBox136", "TextBox135", "TextBox157", "TextBox158", "TextBox156", "TextBox170", "TextBox169", "TextBox168", "TextBox155", "TextBox167", "TextBox126", "TextBox161", "TextBox127", "TextBox128", "TextBox202", "TextBox129", "TextBox130", "TextBox131"}
                AssertPlaced(Field(Of TextBox)(frm, name)).Text = "2"
            Next
            ' A serial number not above its number is refused and cleared.
            Field(Of TextBox)(frm, "TextBox61").Text = "2"
            Messages.Clear()
            Press(save)
            Assert.Single(Messages)
            Assert.Equal("", Field(Of TextBox)(frm, "TextBox60").Text)
            Field(Of TextBox)(frm, "TextBox60").Text = "2"
            For Each name In {"TextBox61", "TextBox63", "TextBox65"}
                AssertPlaced(Field(Of TextBox)(frm, name)).Text = "1"
            Next
            ' The checks pass; the save stops where a new answer's ID default is a hidden value (A.k.sj(220912)).
            Messages.Clear()
            Dim ex = Record.Exception(Sub() Press(save))
            Assert.Empty(Messages)
            Assert.IsType(Of InvalidCastException)(ex.InnerException)
            ' Print passes its check on the form's year and asks where the file goes.
            Dim before = Directory.GetFiles(Application.StartupPath, "XML*_FromAF.xml")
            Press(Field(Of RadioButton)(frm, "Radio1"))
            Press(Field(Of Button)(frm, "cmdPrint"))
            For Each f In Directory.GetFiles(Application.StartupPath, "XML*_FromAF.xml").Except(before)
                File.Delete(f)
            Next
            Assert.StartsWith("Select a XML File:", Messages.Single())
        End Sub

        <Fact>
        Public Sub Form5SaveTakesATenDigitCodeAndClearsTheMismatchedCode()
            Launch(Main, "ITRRIT_Form5")
            Dim frm = Opened(Of frm_Form5)()
            Press(Field(Of RadioButton)(frm, "RadioButton1"))
            AssertPlaced(Field(Of ComboBox)(frm, "ComboBox9")).Text = "A"
            AssertPlaced(Field(Of ComboBox)(frm, "ComboBox10")).Text = "B"
            For Each name In {"TextBox56", "TextBox74", "TextBox62", "TextBox64", "TextBox11", "TextBox13", "TextBox14", "TextBox18", "TextBox48", "TextBox137", "TextBox136", "TextBox135", "TextBox157", "TextBox158", "TextBox156", "TextBox170", "TextBox169", "TextBox168", "TextBox155", "TextBox167", "TextBox126", "TextBox161", "TextBox127", "TextBox128", "TextBox202", "TextBox129", "TextBox130", "TextBox131"}
                AssertPlaced(Field(Of TextBox)(frm, name)).Text = "2"
            Next
            For Each name In {"TextBox61", "TextBox63", "TextBox65"}
                AssertPlaced(Field(Of TextBox)(frm, name)).Text = "1"
            Next
            ' A total code of ten digits, the most allowed, with the code that must equal it.
            AssertPlaced(Field(Of TextBox)(frm, "TextBox9")).Text = "1234567890"
            AssertPlaced(Field(Of TextBox)(frm, "TextBox60")).Text = "1234567890"
            ' The second-level code differs from its unit code: that code is the one cleared, the other boxes keep their text.
            Field(Of TextBox)(frm, "TextBox11").Text = "3"
            Dim save = Field(Of Button)(frm, "btn_save")
            Messages.Clear()
            Press(save)
            Assert.Single(Messages)
            Assert.Equal("", Field(Of TextBox)(frm, "TextBox11").Text)
            Assert.Equal("2", Field(Of TextBox)(frm, "TextBox14").Text)
            Assert.Equal("1234567890", Field(Of TextBox)(frm, "TextBox9").Text)
            ' With the code typed again the checks pass and the save goes on.
            Field(Of TextBox)(frm, "TextBox11").Text = "2"
            Messages.Clear()
            Dim ex = Record.Exception(Sub() Press(save))
            Assert.Empty(Messages)
            Assert.IsType(Of InvalidCastException)(ex.InnerException)
        End Sub

        <Fact>
        Public Sub Form5SaveTakesAnAuditReportDatedAfterTheAuditPeriod()
            Launch(Main, "ITRRIT_Form5")
            Dim frm = Opened(Of frm_Form5)()
            Press(Field(Of RadioButton)(frm, "RadioButton3"))
            AssertPlaced(Field(Of ComboBox)(frm, "ComboBox9")).Text = "A"
            AssertPlaced(Field(Of ComboBox)(frm, "ComboBox10")).Text = "B"
            For Each name In {"TextBox56", "TextBox9", "TextBox74", "TextBox60", "TextBox62", "TextBox64", "TextBox11", "TextBox13", "TextBox14", "TextBox18", "TextBox48", "TextBox137", "TextBox136", "TextBox135", "TextBox157", "TextBox158", "TextBox156", "TextBox170", "TextBox169", "TextBox168", "TextBox155", "TextBox167", "TextBox126", "TextBox161", "TextBox127", "TextBox128", "TextBox202", "TextBox129", "TextBox130", "TextBox131"}
                AssertPlaced(Field(Of TextBox)(frm, name)).Text = "2"
            Next
            For Each name In {"TextBox61", "TextBox63", "TextBox65"}
                AssertPlaced(Field(Of TextBox)(frm, name)).Text = "1"
            Next
            ' The audit period runs through 2020 and its report is dated in March 2021.
            For Each p In {New KeyValuePair(Of String, Date)("dateTimePicker7", New Date(2020, 1, 1)), New KeyValuePair(Of String, Date)("DateTimePicker5", New Date(2020, 12, 31)), New KeyValuePair(Of String, Date)("dateTimePicker1", New Date(2021, 3, 1))}
                Dim picker = AssertPlaced(Field(Of DateTimePicker)(frm, p.Key))
                picker.Value = p.Value
                picker.Checked = True
            Next
            Messages.Clear()
            Dim ex = Record.Exception(Sub() Press(Field(Of Button)(frm, "btn_save")))
            Assert.Empty(Messages)
            Assert.IsType(Of InvalidCastException)(ex.InnerException)
        End Sub

        <Fact>
        Public Sub Form5DifferenceCountsAnEmptyAmountAsZero()
            Launch(Main, "ITRRIT_Form5")
            Dim frm = Opened(Of frm_Form5)()
            ' The first amount typed while the one taken from it is still empty: the result is that amount.
            Field(Of TextBox)(frm, "__n5ef358b2b0d9ec7733f53e68").Text = ""
            Field(Of TextBox)(frm, "__n332078622e9d44ebffd2e1df").Text = "100"
            Assert.Equal("100", Field(Of TextBox)(frm, "__nbd3dd7a61e34584edd374ac1").Text)
        End Sub
    End Class
End Namespace
