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
            Field(Of DateTimePicker)(frm, "n2b4c342f5433ebe591a1da77").Checked = True
            ' The designation list is the one the form's loader fills, with the first designation chosen.
            Assert.Equal("Director", Field(Of ComboBox)(frm, "nca358758f6d27e6cf4527293").Text)
            ' The signatory list is the auditors' list the loader fills, with the first chosen.
            Assert.Equal("Anil Kumar", Field(Of ComboBox)(frm, "n57a811f1ed181bb2fd2786c1").Text)
            Field(Of Button)(frm, "cmdSave").PerformClick()
            Pump()
            Field(Of Button)(frm, "cmdSave").PerformClick()
            Pump()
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
            Assert.Equal(Date.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), list.Items(0).SubItems(1).Text)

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
            frm.Close()

            ' The dashboard's Form 23 launcher (U3) offers the same filing for the year.
            Launch(Field(Of Object)(Main, "MainWindoProgress"), "Form23")
            Assert.Equal(1, Field(Of ListView)(Opened(Of frm_Form23_NewOrUpdate)(), "lvw_Form23_Data").Items.Count)
        End Sub
    End Class
End Namespace
