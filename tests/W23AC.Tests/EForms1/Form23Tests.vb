Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form23Tests
        Inherits EFormsHarness

        <Fact>
        Public Sub Form23ChecksTheFilingTypeThenSavesForTheYearAndComesBack()
            Query("insert into DesignationMas (Designation) values ('Director')")
            Query("insert into AuditorMaster (auditor_name) values ('Anil Kumar')")
            Launch(Main, "ITRRIT_Form23")
            Dim frm = Opened(Of frm_Form23)()
            Dim tabs = Field(Of TabControl)(frm, "n332078622e9d44ebffd2e1df")
            ' Generate's merge option, and on page 9 the row lists the save walks and the check counts, are reachable.
            AssertPlaced(Field(Of CheckBox)(frm, "chk_mergeresolutions"))
            tabs.SelectedIndex = 8
            For Each name In {"n2d88972e9536ba54deed37db", "n3d73c0c831c942c1996ca667", "n4d7b3ef7300acf70c892d832", "n0c5490ca2f6d61c2d410e790", "n556fc67dccaa745d4770d698"}
                AssertPlaced(Field(Of Control)(frm, name))
            Next
            tabs.SelectedIndex = 0
            ' Save on an empty screen: the filing-type check answers on the first page.
            Messages.Clear()
            Field(Of Button)(frm, "cmdSave").PerformClick()
            Pump()
            Assert.Single(Messages)
            Assert.Equal(0, tabs.SelectedIndex)
            Assert.Equal(0, Query("SELECT * FROM tblForm23").Rows.Count)

            ' The filing-type boxes are on the form, so one can be ticked.
            Dim filingType = Field(Of CheckBox)(frm, "n83891d7fe85c33e52c8b4e58")
            Assert.Same(tabs.TabPages(0), filingType.Parent)
            filingType.Checked = True
            ' The place is on the page the check turns to for it, beside its column's name.
            Dim place = Field(Of TextBox)(frm, "ne7cf46a078fed4fafd0b5e3a")
            Assert.Same(tabs.TabPages(9), place.Parent)
            Assert.True(tabs.TabPages(9).ClientRectangle.Contains(place.Bounds) AndAlso place.Width > 0)
            place.Text = "Mumbai"
            ' Tabbing on from the place box reaches the attachment list (left behind the pages); a key there keeps the form and the text typed.
            tabs.SelectedIndex = 9
            Assert.True(place.Focus())
            Dim attachments = Field(Of ListView)(frm, "lst_attachment")
            For i = 1 To 20
                If Not attachments.Focused Then GetType(ContainerControl).GetMethod("ProcessTabKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {True})
            Next
            Assert.True(attachments.Focused)
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(attachments, {New KeyEventArgs(Keys.A)})
            Pump()
            Assert.Equal("Mumbai", Field(Of TextBox)(frm, "ne7cf46a078fed4fafd0b5e3a").Text)
            Assert.Same(tabs, Field(Of TabControl)(frm, "n332078622e9d44ebffd2e1df"))
            Field(Of DateTimePicker)(frm, "n2b4c342f5433ebe591a1da77").Checked = True
            Field(Of DateTimePicker)(frm, "n2b4c342f5433ebe591a1da77").Value = New Date(2020, 6, 15)
            Field(Of TextBox)(frm, "nc555eab45d08845ae9f10d45").Text = "Board resolution"
            ' The designation list is the one the form's loader fills, with the first designation chosen.
            Assert.Equal("Director", Field(Of ComboBox)(frm, "nca358758f6d27e6cf4527293").Text)
            ' The signatory list is the auditors' list the loader fills, with the first chosen.
            Assert.Equal("Anil Kumar", Field(Of ComboBox)(frm, "n57a811f1ed181bb2fd2786c1").Text)
            ' The save's notice comes as information, not as a warning (the kind Mono's message box keeps).
            Dim kinds As New List(Of String)
            Drive = Function(f)
                        kinds.Add(CStr(f.GetType().GetField("alert_type", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(f)?.ToString()))
                        Return False
                    End Function
            Field(Of Button)(frm, "cmdSave").PerformClick()
            Pump()
            Field(Of Button)(frm, "cmdSave").PerformClick()
            Pump()
            Drive = Nothing
            Assert.Contains("Record saved successfully.", Messages.Last())
            Assert.Equal("Information", kinds.Last())
            Dim rows = Query("SELECT * FROM tblForm23")
            Assert.Equal(1, rows.Rows.Count)
            Assert.Equal("Mumbai", rows.Rows(0)("dataInput3"))
            Assert.Equal("1", rows.Rows(0)("DataInput5").ToString)
            Assert.Equal("1", rows.Rows(0)("DataInput11").ToString)
            Assert.Equal(CLng(Year), CLng(rows.Rows(0)("FinYear")))
            frm.Close()

            ' Reopened for the year: the chooser lists the saved filing.
            Launch(Main, "ITRRIT_Form23")
            Dim chooser = Opened(Of frm_Form23_NewOrUpdate)()
            Assert.NotNull(chooser)
            Dim list = Field(Of ListView)(chooser, "lvw_Form23_Data")
            Assert.Equal(1, list.Items.Count)
            Assert.Equal("Form23_TEMP", list.Items(0).Text)
            Assert.Equal("15/06/2020", list.Items(0).SubItems(1).Text)

            ' Opened from the chooser, the filing's values come back and a second save updates it.
            list.Items(0).Selected = True
            Field(Of Button)(chooser, "btn_update").PerformClick()
            Pump()
            frm = Opened(Of frm_Form23)()
            Assert.Same(Main, frm.MdiParent)
            Assert.Equal("Mumbai", Field(Of TextBox)(frm, "ne7cf46a078fed4fafd0b5e3a").Text)
            Assert.True(Field(Of CheckBox)(frm, "n83891d7fe85c33e52c8b4e58").Checked)
            Assert.True(Field(Of DateTimePicker)(frm, "n2b4c342f5433ebe591a1da77").Checked)
            Assert.Equal("Director", Field(Of ComboBox)(frm, "nca358758f6d27e6cf4527293").Text)
            Assert.Equal("Anil Kumar", Field(Of ComboBox)(frm, "n57a811f1ed181bb2fd2786c1").Text)
            Field(Of TextBox)(frm, "ne7cf46a078fed4fafd0b5e3a").Text = "Pune"
            Field(Of Button)(frm, "cmdSave").PerformClick()
            Pump()
            rows = Query("SELECT * FROM tblForm23")
            Assert.Equal(1, rows.Rows.Count)
            Assert.Equal("Pune", rows.Rows(0)("dataInput3"))

            ' Generate fills the MGT-14 template (beside the exe) with the filing's XML and saves it where the user says.
            Dim exe As String = Application.StartupPath, pdf As String = IO.Path.Combine(m_Folder, "Form23.pdf")
            IO.Directory.CreateDirectory(IO.Path.Combine(exe, "InputTempData"))
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "XIV_TemplateForm_MGT-14_GL_Bus_Form_4_4.pdf"), IO.Path.Combine(exe, "XIV_TemplateForm_MGT-14_GL_Bus_Form_4_4.pdf"), True)
            SaveAs = pdf
            Field(Of Button)(frm, "btn_GenerateForm23").PerformClick()
            Pump(2000)
            IO.Directory.Delete(IO.Path.Combine(exe, "InputTempData"), True)
            Dim reader As New iTextSharp.text.pdf.PdfReader(pdf)
            Dim data = reader.AcroFields.Xfa.DatasetsNode.InnerXml
            reader.Close()
            For Each value In {"<DataInput3>Pune</DataInput3>", "<DataInput4>2020-06-15</DataInput4>", "<DataInput6>Board resolution</DataInput6>"}
                Assert.Contains(value, data)
            Next
            ' With the resolutions merged, Generate writes their own layout, with the resolution typed.
            Press(Field(Of CheckBox)(frm, "chk_mergeresolutions"))
            IO.Directory.CreateDirectory(IO.Path.Combine(exe, "InputTempData"))
            SaveAs = IO.Path.Combine(m_Folder, "Form23Merged.pdf")
            Field(Of Button)(frm, "btn_GenerateForm23").PerformClick()
            Pump(2000)
            IO.Directory.Delete(IO.Path.Combine(exe, "InputTempData"), True)
            reader = New iTextSharp.text.pdf.PdfReader(IO.Path.Combine(m_Folder, "Form23Merged.pdf"))
            data = reader.AcroFields.Xfa.DatasetsNode.InnerXml
            reader.Close()
            Assert.Contains("<FormMGT14><DataInput3>Pune</DataInput3><DataInput4>2020-06-15</DataInput4><DataInput6>Board resolution</DataInput6>", data)
            frm.Close()

            ' The dashboard's Form 23 launcher (U3) offers the same filing for the year.
            Launch(Field(Of Object)(Main, "MainWindoProgress"), "Form23")
            Assert.Equal(1, Field(Of ListView)(Opened(Of frm_Form23_NewOrUpdate)(), "lvw_Form23_Data").Items.Count)
        End Sub
    End Class
End Namespace
