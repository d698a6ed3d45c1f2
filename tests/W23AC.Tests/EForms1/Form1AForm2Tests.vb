Imports System.Reflection
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form1AForm2Tests
        Inherits EFormsHarness

        Private Sub CompanyMasterClick()
            Dim panel As Object = Field(Of Object)(Main, "MainWindoProgress")
            panel.GetType().GetMethod("Company_Master_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(panel, New Object() {Nothing, EventArgs.Empty})
            Pump()
        End Sub

        <Fact>
        Public Sub Form1AReopensThroughItsChooserAndASecondSaveUpdates()
            ' The E-forms panel's INC-1 launcher (U3) opens a blank form when none is saved.
            CompanyMasterClick()
            Dim frm = Opened(Of frm_Form1A)()
            AssertPlaced(Field(Of TextBox)(frm, "txtField17A")).Text = "Acme Private Limited"
            AssertPlaced(Field(Of TextBox)(frm, "txtField33")).Text = "Mumbai"
            AssertPlaced(Field(Of DateTimePicker)(frm, "dtpField01")).Value = New Date(2020, 4, 1)
            ' A choice of each kind, the charge one with Field34: each comes back on reopen.
            Dim choices = {"rdoField02No", "drpChargeInMCA_Partiallysatisfied", "rdoGSMExemption_NoInformation", "rdoField12", "rdoField16B", "rdoField27Yes", "rdoField34", "rdoField40"}
            For Each name In choices
                Press(Field(Of RadioButton)(frm, name))
            Next
            Press(Field(Of CheckBox)(frm, "chk_Save_Form1A"))
            Assert.Equal(1, Query("SELECT * FROM tblForm1A").Rows.Count)
            Dim details = Query("SELECT * FROM Form1A").Rows.Count
            ' Saved again on the same screen: the filing is updated.
            Field(Of TextBox)(frm, "txtField33").Text = "Thane"
            Press(Field(Of CheckBox)(frm, "chk_Save_Form1A"))
            Assert.Equal("Thane", Query("SELECT * FROM tblForm1A").Rows(0)("DataInput2"))
            Assert.Equal(details, Query("SELECT * FROM Form1A").Rows.Count)
            frm.Close()
            Pump()

            ' Reopened: the chooser lists the saved filing, and Update brings its values back.
            CompanyMasterClick()
            Dim chooser = Opened(Of frm_Form1A_NewOrUpdate)()
            Assert.NotNull(chooser)
            Dim list = Field(Of ListView)(chooser, "lvw_Form1A_2_Data")
            Assert.Equal(1, list.Items.Count)
            list.Items(0).Selected = True
            Press(Field(Of Button)(chooser, "btn_update"))
            Dim again = Opened(Of frm_Form1A)()
            Assert.NotSame(frm, again)
            Assert.Equal("Acme Private Limited", Field(Of TextBox)(again, "txtField17A").Text)
            Assert.Equal("Thane", Field(Of TextBox)(again, "txtField33").Text)
            Assert.Equal(New Date(2020, 4, 1), Field(Of DateTimePicker)(again, "dtpField01").Value.Date)
            For Each name In choices
                Assert.True(AssertPlaced(Field(Of RadioButton)(again, name)).Checked, name)
            Next

            ' A second save updates the filing rather than adding one, and it stays in the list.
            Field(Of TextBox)(again, "txtField33").Text = "Pune"
            Press(Field(Of CheckBox)(again, "chk_Save_Form1A"))
            Dim head = Query("SELECT * FROM tblForm1A")
            Assert.Equal(1, head.Rows.Count)
            Assert.Equal("Pune", head.Rows(0)("DataInput2"))
            ' Its detail rows are updated in place too.
            Dim rows = Query("SELECT * FROM Form1A").Rows.Cast(Of DataRow)()
            Assert.Equal(details, rows.Count)
            Assert.Contains(rows, Function(r) r("DataInput").ToString = "Pune")
            Assert.DoesNotContain(rows, Function(r) r("DataInput").ToString = "Thane")
            again.Close()
            Pump()
            CompanyMasterClick()
            Dim chooserU3 = Opened(Of frm_Form1A_NewOrUpdate)()
            Assert.Equal(1, Field(Of ListView)(chooserU3, "lvw_Form1A_2_Data").Items.Count)
            chooserU3.Close()
            Pump()
            ' The E-Forms menu's launcher (M7) lists the same filing.
            Launch(Main, "CompanyMst")
            Assert.Equal(1, Field(Of ListView)(Opened(Of frm_Form1A_NewOrUpdate)(), "lvw_Form1A_2_Data").Items.Count)
        End Sub
    End Class
End Namespace
