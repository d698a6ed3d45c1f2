' Runs DPT-3 from MdiMain's private launcher on the temp database, then types into its boxes and
' saves them. The saved rows are checked one by one in From_DPT3, reloaded through the chooser and
' written as XML. The launcher is invoked by reflection and called twice. The first call opens a
' fresh form; the second, after a save, opens Form_Update_DP3, where choosing the filing opens a
' second form. Every control the test types into must be placed where a user reaches it, and the
' XML file under INTERBANK_XML, in a folder named by today's date, is deleted after it is read.
Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>DPT-3, opened as MdiMain.EFormLaunchers's launcher opens it on an empty database.</summary>
    Public Class Dpt3Tests
        Inherits EFormTestBase

        <Fact>
        Public Sub Dpt3SavesTheTypedItemsShowsThemThroughTheChooserAndWritesItsXml()
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            gg_MdiMain = main
            main.WindowState = FormWindowState.Maximized
            main.Show()
            Dim launch As Action = Sub() GetType(MdiMain).GetMethod("DpT3_checkandwork", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, Nothing)
            launch()
            Pump()
            Dim f = main.MdiChildren.OfType(Of FORMDPT_3)().Single()
            m_UnderTest.Add(f)
            Dim paidUp = Member(Of TextBox)(f, "tbl_01_28_1_1_1a")
            Dim item20 = Member(Of TextBox)(f, "txtDPT_20")
            Dim save = Member(Of Button)(f, "btn_save")
            ' The three controls must lie inside the form's client area, have a width and sit
            ' directly on the form.
            For Each c As Control In {paidUp, item20, save}
                Assert.True(f.ClientRectangle.Contains(c.Bounds) AndAlso c.Width > 0 AndAlso c.Parent Is f, f.ClientRectangle.ToString() & c.Bounds.ToString())
            Next
            ' The boxes SetTextValue saves (keys DPT_46 on): each shown where a user reaches it, not under
            ' another control, and typed into; _2307 runs SetTextValue as it is typed in.
            Dim names = {"DTT2", "DTOK", "DTT1", "_2308", "_2306", "_2305", "_2307", "_2303", "_2304", "TxtC11", "TxtRm",
                         "TxtC01", "TxtComment", "DTOpCode", "TxtC21", "TxtC31", "DTT3"}
            ' Item i gets a distinct value, 1 January 2020 plus i days for a picker or the text
            ' 100 + i for a box, so its saved row can be predicted.
            For i = 0 To names.Length - 1
                Dim b = Member(Of Control)(f, names(i))
                Assert.True(b.Parent Is f AndAlso f.ClientRectangle.Contains(b.Bounds), names(i) & " is not on the screen")
                AssertPlaced(b)
                ' Fails if a visible sibling earlier in the child order, and so drawn in front,
                ' wholly contains the box.
                Assert.False(b.Parent.Controls.Cast(Of Control)().Any(Function(s) s IsNot b AndAlso s.Visible AndAlso s.Bounds.Contains(b.Bounds) AndAlso
                    b.Parent.Controls.GetChildIndex(s) < b.Parent.Controls.GetChildIndex(b)), names(i) & " is covered")
                If TypeOf b Is DateTimePicker Then DirectCast(b, DateTimePicker).Value = New Date(2020, 1, 1 + i) Else b.Text = CStr(100 + i)
            Next
            paidUp.Text = "1000"
            Member(Of TextBox)(f, "tbl_01_31h_1_2_3").Text = "250"
            item20.Text = "Bank of Baroda"
            Member(Of TextBox)(f, "txtDPT_01").Text = "7"
            save.PerformClick()
            Pump()
            ' The save's own checks warn of a bank field no screen places, then the save goes on.
            Assert.Contains(m_Closed, Function(m) m.Contains("firma corezpondentului bancar"))
            Assert.Contains(m_Closed, Function(m) m.Contains("Record saved successfully."))
            ' The bank name is saved under its own key, DPT_20.
            Assert.Equal("Bank of Baroda", Rows("SELECT DataInput FROM From_DPT3 WHERE ElementName = 'DPT_20'").Rows(0)(0))
            For i = 0 To names.Length - 1
                ' Item i is saved under key DPT_(46 + i), so DTT2 maps to DPT_46 and _2307 (i = 6)
                ' to DPT_52.
                Dim row = Rows("SELECT DataInput, FlagC1 FROM From_DPT3 WHERE ElementName = 'DPT_" & (46 + i) & "'").Rows(0)
                ' Dates are stored as yyyyMMdd, so DTT2 (i = 0) is expected as 20200101; TxtC21 is
                ' the one item read from FlagC1 instead of DataInput.
                Dim typed = If(names(i).StartsWith("DT"), New Date(2020, 1, 1 + i).ToString("yyyyMMdd"), CStr(100 + i))
                Assert.Equal(typed, CStr(row(If(names(i) = "TxtC21", 1, 0))))
            Next
            f.Close()

            launch()
            Pump()
            Dim chooser = Application.OpenForms.OfType(Of Form_Update_DP3)().Single()
            m_UnderTest.Add(chooser)
            Dim list = Member(Of ListView)(chooser, "lvw_Form2_Data")
            ' Exactly one saved filing must be listed, the one the first form saved.
            Assert.Equal(1, list.Items.Count)
            list.Items(0).Selected = True
            Member(Of Button)(chooser, "btn_update").PerformClick()
            Pump()
            Dim g = main.MdiChildren.OfType(Of FORMDPT_3)().Single(Function(x) x IsNot f)
            m_UnderTest.Add(g)
            Assert.Equal("Bank of Baroda", Member(Of TextBox)(g, "txtDPT_20").Text)
            ' 1000 and 250 were typed earlier; the reloaded form shows their difference, 750, in
            ' this box.
            Assert.Equal("750", Member(Of TextBox)(g, "tbl_01_31m_1_2_3").Text)
            For i = 0 To names.Length - 1
                Dim b = Member(Of Control)(g, names(i))
                ' .Date drops any time part the picker holds after reload.
                If TypeOf b Is DateTimePicker Then Assert.Equal(New Date(2020, 1, 1 + i), DirectCast(b, DateTimePicker).Value.Date) Else Assert.Equal(CStr(100 + i), b.Text)
            Next

            ' Typing into its "XML as of" box writes the return shown into the day's folder.
            Dim xml = Path.Combine(Application.StartupPath, "INTERBANK_XML", Date.Now.ToString("ddMMyyyy"), "UTG.xml")
            ' Any file left by an earlier run is removed so that the read below sees this write.
            If File.Exists(xml) Then File.Delete(xml)
            Member(Of TextBox)(g, "txtasof9").Text = "1"
            Pump()
            ' One element for each placed item, named by its key, holding what was typed and saved.
            Dim written As String = File.ReadAllText(xml)
            Assert.StartsWith("<?xml", written)
            Assert.Contains("<DPT_20>Bank of Baroda</DPT_20>", written)
            ' DPT_05 carries the 1000 typed into the paid-up box.
            Assert.Contains("<DPT_05>1000</DPT_05>", written)
            Assert.Contains("<DPT_01>7</DPT_01>", written)
            ' DPT_49 is item 3 of the list (_2308), typed as 100 + 3.
            Assert.Contains("<DPT_49>103</DPT_49>", written)
            File.Delete(xml)
            gg_MdiMain = Nothing
        End Sub

        <Fact>
        Public Sub Dpt3XmlHoldsABankNameWithAnAmpersand()
            Dim main As New MdiMain
            m_UnderTest.Add(main)
            gg_MdiMain = main
            main.Show()
            GetType(MdiMain).GetMethod("DpT3_checkandwork", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, Nothing)
            Pump()
            Dim f = main.MdiChildren.OfType(Of FORMDPT_3)().Single()
            m_UnderTest.Add(f)
            ' The ampersand must be escaped in the file: XDocument.Load fails on a bare one, and
            ' the value read back must be the plain name.
            Member(Of TextBox)(f, "txtDPT_20").Text = "Punjab & Sind Bank"
            Member(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Dim xml = Path.Combine(Application.StartupPath, "INTERBANK_XML", Date.Now.ToString("ddMMyyyy"), "UTG.xml")
            If File.Exists(xml) Then File.Delete(xml)
            Member(Of TextBox)(f, "txtasof9").Text = "1"
            Pump()
            Dim written = Global.System.Xml.Linq.XDocument.Load(xml)
            File.Delete(xml)
            Assert.Equal("Punjab & Sind Bank", written.Descendants("DPT_20").Single().Value)
            gg_MdiMain = Nothing
        End Sub
    End Class
End Namespace
