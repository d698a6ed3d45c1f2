' Checks the INC-29 nomination screen's save to Tbl_27INC and its reload. Each control the save
' writes must be placed where a user reaches it and is given a value, and the form is saved twice
' and shown again by a fresh screen. Boxes walks the control tree, so text boxes inside containers
' are counted too.
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    Public Class Inc29NominationTests
        Inherits EFormTestBase

        <Fact>
        Public Sub NominationSavesItsBoxesForTheYearUpdatesThemAndShowsThemAgain()
            Dim f As New FormINC29Nomnation
            f.Sendoption()
            Open(f)
            ' Every text box the screen shows is one the save and the load read.
            Assert.Equal(30, Boxes(f).Count())
            ' Each control the save writes, and Save, is where a user reaches it.
            For Each name In ("RadioButton1 RadioButton2 RadioButton3 DateTimePicker1 DateTimePicker2 WebCombo1 WebCombo2 WebCombo3 WebCombo4 WebCombo5 " &
                    "WebCombo6 WebCombo7 comboKodePosKantorPusat CheckBox1 ControlIsian1 ControlIsian2 buttonSimpan").Split(" "c).Concat(Boxes(f).Select(Function(t) t.Name))
                ' The fixed control names are split from one string and joined with the 30 text
                ' box names, so each one is checked for placement.
                AssertPlaced(Member(Of Control)(f, name))
            Next
            ' Each box gets v followed by its own name, a value unique to it, so a box loaded from
            ' another's row fails the check.
            For Each t In Boxes(f)
                t.Text = "v" & t.Name
            Next
            Member(Of TextBox)(f, "TextBox1").Text = "Ravi Kumar"
            Member(Of RadioButton)(f, "RadioButton2").Checked = True
            Member(Of WebControl.WebCombo)(f, "WebCombo6").SelectedIndex = 2
            Member(Of CheckBox)(f, "CheckBox1").Checked = True
            Dim born = Member(Of DateTimePicker)(f, "DateTimePicker1")
            born.Checked = True : born.Value = New Date(1990, 5, 17)
            Member(Of Button)(f, "buttonSimpan").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.EndsWith(": Record saved successfully."))
            Dim saved = Rows("SELECT TagValue, DataInput FROM Tbl_27INC WHERE Fyear = 2023")
            ' The year's rows number 44, and the same 44 must remain after the second save.
            Assert.Equal(44, saved.Rows.Count)
            Assert.Equal("Ravi Kumar", CStr(saved.Select("TagValue = 'Label1'")(0)("DataInput")))
            ' A second save updates the same rows.
            Member(Of TextBox)(f, "TextBox1").Text = "Ravi K"
            Member(Of Button)(f, "buttonSimpan").PerformClick()
            Pump()
            ' The whole table, not only 2023, still has 44 rows, so the second save updated in
            ' place.
            Assert.Equal(44, Rows("SELECT * FROM Tbl_27INC").Rows.Count)
            f.Close()
            Dim g As New FormINC29Nomnation
            g.Sendoption()
            Open(g)
            Assert.Equal("Ravi K", Member(Of TextBox)(g, "TextBox1").Text)
            ' TextBox1 is left out because it now holds Ravi K rather than its v value.
            Assert.All(Boxes(g).Where(Function(t) t.Name <> "TextBox1"), Sub(t) Assert.Equal("v" & t.Name, t.Text))
            Assert.True(Member(Of RadioButton)(g, "RadioButton2").Checked)
            Assert.Equal(2, Member(Of WebControl.WebCombo)(g, "WebCombo6").SelectedIndex)
            Assert.True(Member(Of CheckBox)(g, "CheckBox1").Checked)
            Assert.Equal(New Date(1990, 5, 17), Member(Of DateTimePicker)(g, "DateTimePicker1").Value.Date)
            ' Only the two save confirmations were closed; the text after the caption's ": " is
            ' compared.
            Assert.Equal({"Record saved successfully.", "Record saved successfully."}, m_Closed.Select(Function(m) m.Substring(m.IndexOf(": ") + 2)))
        End Sub

        Private Shared Function Boxes(ByVal c As Control) As IEnumerable(Of TextBoxBase)
            ' Recurses into every child that is not a text box, so boxes inside panels or group
            ' boxes are found; a text box's own children are not searched.
            Return c.Controls.Cast(Of Control).SelectMany(Function(k) If(TypeOf k Is TextBoxBase, {DirectCast(k, TextBoxBase)}, Boxes(k)))
        End Function
    End Class
End Namespace
