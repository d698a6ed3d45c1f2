Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms2
    ''' <summary>The INC-29 screens, opened as their launchers (Mdimain.9) open them.</summary>
    Public Class Inc29Tests
        Inherits EFormTestBase

        <Fact>
        Public Sub Inc29SavesItsAnswersForTheYearAndShowsThemWhenReopened()
            Dim f = Open(New FormINC_29)
            f.SendOption()
            Pump()
            Field(Of WebControl.WebCombo)(f, "cmbmaindiv").SelectedIndex = 2
            Field(Of RadioButton)(f, "rub_yes").Checked = True
            Field(Of RadioButton)(f, "rub_wethN").Checked = True
            Field(Of Button)(f, "btn_save").PerformClick()
            Pump()
            f.Close()
            Dim saved = Rows("SELECT Fyear, TagValue, DataInput FROM Tbl_27INC ORDER BY Id")
            Assert.Equal(4, saved.Rows.Count)
            Assert.All(saved.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(2023.0, CDbl(r("Fyear"))))

            Dim g = Open(New FormINC_29)
            g.SendOption()
            Pump()
            Assert.Equal(2, Field(Of WebControl.WebCombo)(g, "cmbmaindiv").SelectedIndex)
            Assert.True(Field(Of RadioButton)(g, "rub_yes").Checked)
            Assert.True(Field(Of RadioButton)(g, "rub_wethN").Checked)
        End Sub

        <Fact>
        Public Sub ProposedNameSavesForTheYearAndShowsItWhenReopened()
            Dim f = Open(New FormINC29ParposedName)
            f.Sendoption()
            Pump()
            Field(Of Button)(f, "btn_save").PerformClick()
            Assert.Contains(m_Closed, Function(m) m.Contains("other state language"))
            Assert.Equal(0, Rows("SELECT * FROM Tbl_27INC").Rows.Count)
            Field(Of TextBox)(f, "Txt_prposed").Text = "Acme Widgets"
            For Each n In {"rub_parmotorN", "rub_IncN", "rub_apporbalNo", "rub_basedN"}
                Field(Of RadioButton)(f, n).Checked = True
            Next
            Field(Of Button)(f, "btn_save").PerformClick()
            Pump()
            f.Close()
            Dim saved = Rows("SELECT Fyear FROM Tbl_27INC")
            Assert.Equal(14, saved.Rows.Count)
            Assert.All(saved.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(2023.0, CDbl(r("Fyear"))))

            Dim g = Open(New FormINC29ParposedName)
            g.Sendoption()
            Pump()
            Assert.Equal("Acme Widgets", Field(Of TextBox)(g, "Txt_prposed").Text)
            Assert.True(Field(Of RadioButton)(g, "rub_IncN").Checked)
        End Sub

        <Fact>
        Public Sub CertificateOfNoIncSavesForTheCompanyWorkedOn()
            Dim f As New FormNoINC
            f.SendOption()
            Open(f)
            Member(Of Button)(f, "btn_save").PerformClick()
            Pump()
            Assert.Single(m_Closed)
        End Sub
        <Fact>
        Public Sub CapitalStructureAsksForTheCapitalThenSavesItsCellsForTheYearAndShowsThemAgain()
            Dim f As New FormINC29Capitalstruct
            f.SendOption()
            Open(f)
            Member(Of Button)(f, "ButtonSimpan").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.EndsWith(": Please enter the capital."))
            Member(Of TextBox)(f, "txtBanyaknyaSahamBermodal").Text = "100"
            Member(Of TextBox)(f, "TextJumlahNominalPerLembarSaham").Text = "10"
            Member(Of Button)(f, "ButtonSimpan").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.EndsWith(": Record saved successfully."))
            Dim saved = Rows("SELECT TagValue, Tagvalue1, DataInput FROM Tbl_27INC WHERE Fyear = 2023")
            Assert.Equal(21, saved.Rows.Count)
            Assert.Equal("1000", CStr(saved.Select("TagValue = '15'")(0)("DataInput")))
            ' A second save updates the same rows.
            Member(Of Button)(f, "ButtonSimpan").PerformClick()
            Pump()
            Assert.Equal(21, Rows("SELECT * FROM Tbl_27INC").Rows.Count)
            f.Close()
            Dim g As New FormINC29Capitalstruct
            g.SendOption()
            Open(g)
            Assert.Equal("1000", Member(Of TextBox)(g, "TextCapitalSdm").Text)
        End Sub
        <Fact>
        Public Sub NonIndividualAddSubscriberSavesItAndSaveGivesItsChecks()
            Dim f As New FrmNonIndividual
            f.Sendoption()
            Open(f)
            Member(Of TextBox)(f, "TxtBodyCorporateName").Text = "Beta Ltd"
            Member(Of Button)(f, "btnAddSubscriber").PerformClick()
            Pump()
            Assert.Equal("Beta Ltd", CStr(Rows("SELECT bodycorporate FROM Tbl_Subscriber").Rows(0)(0)))
            Dim listed = Member(Of ListView)(f, "ListView_Sub").Items
            Assert.Equal("Beta Ltd", listed(0).Text)
            Assert.Equal("1", listed(0).SubItems(3).Text)
            Member(Of Button)(f, "btnSave").PerformClick()
            Pump()
            Assert.Contains(m_Closed, Function(m) m.EndsWith(": Please select the phone type."))
        End Sub
    End Class
End Namespace
