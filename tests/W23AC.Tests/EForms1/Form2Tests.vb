Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form2Tests
        Inherits EFormsHarness

        <Fact>
        Public Sub Form2ChecksBeforeSavingAndAnAmountWithoutARateIsCleared()
            ' A new Form 2, as the launcher opens it when the year has none (M9 Form2ToolStripMenuItem).
            Main.GetType().GetMethod("Form2ToolStripMenuItem_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main, {Nothing, EventArgs.Empty})
            Pump()
            Dim frm = Opened(Of frm_Form2)()
            ' With no rate the amount is cleared once (it used to set itself over and over).
            Field(Of TextBox)(frm, "TextBox_Amount_5_6").Text = "40"
            Assert.Equal("", Field(Of TextBox)(frm, "TextBox_Amount_5_6").Text)
            ' Typing into the placed boxes neither saves nor fails.
            Messages.Clear()
            AssertPlaced(Field(Of TextBox)(frm, "txtGroupD1")).Text = "D1"
            AssertPlaced(Field(Of TextBox)(frm, "txtGroupA1")).Text = "A1"
            Pump()
            Assert.Empty(Messages)
            ' Save on an empty screen: the form's checks stop it with their message.
            Dim save = Field(Of Button)(frm, "btnSave")
            Press(save)
            Assert.Single(Messages)
            ' Filled, but a value over its total (row 2 over row 1) is refused and cleared.
            For Each name In {"txt_ValueA1", "txt_DetailA1", "txt_SubValueA1", "txt_ValueB1", "txt_DetailB1", "txt_SubValueB1", "txt_Required1", "txt_ValueA2", "txt_DetailA2", "txt_SubValueA2", "txt_ValueB2", "txt_DetailB2", "txt_SubValueB2", "txt_Required2", "txt_ValueA3", "txt_DetailA3", "txt_SubValueA3", "txt_ValueB3", "txt_DetailB3", "txt_SubValueB3", "txt_Required3", "txt_ValueA4", "txt_DetailA4", "txt_SubValueA4", "txt_ValueB4", "txt_DetailB4", "txt_SubValueB4", "txt_TotalValue", "txt_Required4", "txt_Required5", "txt_Required6", "txt_Required7", "txt_Required8", "txt_Required9", "txt_Required10", "txt_DecisionNo"}
                AssertPlaced(Field(Of TextBox)(frm, name)).Text = "5"
            Next
            For Each name In {"cbo_Manager", "cbo_IssuingAuthority", "cbo_TechnicalOffice"}
                AssertPlaced(Field(Of ComboBox)(frm, name)).Text = "Board"
            Next
            Press(Field(Of RadioButton)(frm, "rdo_Type1"))
            Press(Field(Of CheckBox)(frm, "chk_Confirm"))
            Field(Of TextBox)(frm, "txt_ValueA2").Text = "9"
            Messages.Clear()
            Press(save)
            Assert.EndsWith("القيمة اكبر من الاجمالي ", Messages.Single())
            Assert.Equal("", Field(Of TextBox)(frm, "txt_ValueA2").Text)
            ' Within the totals the checks pass and the save runs; the data layer's column names are
            ' hidden values (A.h.ad), so nothing is written and no success is claimed.
            Field(Of TextBox)(frm, "txt_ValueA2").Text = "5"
            Messages.Clear()
            Press(save)
            Assert.DoesNotContain(Messages, Function(m) m.Contains("مطلوب") OrElse m.Contains("الاجمالي") OrElse m.Contains("Data Already Save."))
            Assert.Equal(0, Query("SELECT * FROM Form2_tbl2").Rows.Count)
        End Sub

        ' In a second group of securities allotted other than for cash, a total nominal typed over a
        ' count stays and is divided into the nominal per security.
        <Fact>
        Public Sub OtherThanCashTotalNominalTypedIsKeptAndDivided()
            Dim frm As New frm_Form2_SecuritiesAllottedForOtherThanCash
            frm.Sendoption(0, 0, False, 0)
            frm.Show()
            Pump()
            Field(Of CheckBox)(frm, "chk_2_Othr_than_cash_Security").Checked = True
            Field(Of TextBox)(frm, "txt_No_of_Securities_2").Text = "100"
            Field(Of TextBox)(frm, "txt_Total_Nominal_2").Text = "1000"
            Assert.Equal("1000|10", Field(Of TextBox)(frm, "txt_Total_Nominal_2").Text & "|" & Field(Of TextBox)(frm, "txt_Nominal_Per_Security_2").Text)
            ' Values typed into the value boxes stay, and the others are not emptied.
            For Each name In {"txtValue03", "txtValue01", "txtValue30"}
                Field(Of TextBox)(frm, name).Text = "7"
            Next
            Assert.Equal("7|7|7", Field(Of TextBox)(frm, "txtValue03").Text & "|" & Field(Of TextBox)(frm, "txtValue01").Text & "|" & Field(Of TextBox)(frm, "txtValue30").Text)
            ' Typing a debenture count leaves the equity boxes alone: an equity total typed before equity
            ' was ticked stays.
            Field(Of TextBox)(frm, "txtNominalTotalEquity").Text = "1000"
            Field(Of CheckBox)(frm, "chkEquity").Checked = True
            Field(Of TextBox)(frm, "txtNumberDebenture").Text = "5"
            Assert.Equal("1000", Field(Of TextBox)(frm, "txtNominalTotalEquity").Text)
        End Sub

        ' A letter typed while the Next link has focus neither runs the next step nor closes the screen.
        <Fact>
        Public Sub OtherThanCashStaysOpenWhenALetterIsTypedOnNext()
            Dim frm As New frm_Form2_SecuritiesAllottedForOtherThanCash
            frm.Sendoption(0, 0, False, 0)
            frm.Show()
            Pump()
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Field(Of Control)(frm, "lnk_Next"), {New KeyEventArgs(Keys.A)})
            Pump()
            Assert.False(frm.IsDisposed)
        End Sub

        ' A trustee name typed in lower case on the cash allotment screen turns to capitals, the caret staying where it was.
        <Fact>
        Public Sub CashTrusteeNameTypedIsCapitalised()
            Dim frm As New frm_Form2_SecuritiesAllottedForCash
            frm.Sendoption(0, 0, False, 0)
            frm.Show()
            Pump()
            Dim box = Field(Of TextBox)(frm, "txtNameOfTrustee2Shares1")
            box.Text = "smith"
            box.SelectionStart = 5
            GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.H)})
            Assert.Equal("SMITH|5", box.Text & "|" & box.SelectionStart)
            ' A number typed into an allottees box stays, and the other boxes keep theirs.
            Field(Of TextBox)(frm, "uc_txt_allottees").Text = "12"
            Assert.Equal("SMITH|12", box.Text & "|" & Field(Of TextBox)(frm, "uc_txt_allottees").Text)
        End Sub
    End Class
End Namespace
