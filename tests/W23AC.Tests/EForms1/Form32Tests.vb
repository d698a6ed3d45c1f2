Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace EForms1
    Public Class Form32Tests
        Inherits EFormsHarness

        <Fact>
        Public Sub Form32SaveRunsItsChecksFirst()
            ' A director the master data lists (a director row of an earlier filing).
            Query("INSERT INTO Form32_DirDtls (_NameOfDir_Main, _DINOfDir_Main, Designation) VALUES ('Ravi Kumar', '01234567', 'Director')")
            Launch(Main, "Form32_CheckORadd")
            Dim frm = Opened(Of frm_Form32)()
            AssertPlaced(Field(Of TextBox)(frm, "txt_ResoNum")).Text = "R-12"
            ' Save with no director ticked: the form's check answers, once, and nothing is written.
            Messages.Clear()
            Press(Field(Of Button)(frm, "btn_save"))
            Assert.Single(Messages)
            Assert.Equal(0, Query("SELECT * FROM Form32").Rows.Count)
            ' The director ticked in the grid, his cessation date and the signatory filled: the checks pass.
            Dim grid = AssertPlaced(Field(Of DataGridView)(frm, "dgv_Dirsdetails"))
            Dim col = Function(h As String) grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = h).Index
            Assert.Equal("Ravi Kumar", grid.Rows(0).Cells(col("Name")).Value)
            grid.CurrentCell = grid.Rows(0).Cells(col("Select")) : grid.CurrentCell.Value = True
            grid.Rows(0).Cells(col("Cessation Date")).Value = New Date(2020, 6, 30)
            AssertPlaced(Field(Of WebControl.WebCombo)(frm, "cmb_DigiSignedBy")).Text = "Ravi Kumar"
            Messages.Clear()
            Press(Field(Of Button)(frm, "btn_save"))
            ' Past the checks: the save staged the ticked director (ghTable), and Insert writes no filing,
            ' its columns being hidden values of the Form32 entity.
            Assert.NotNull(Field(Of Hashtable)(frm, "ghTable"))
            Assert.Single(Messages)
            Assert.Equal(0, Query("SELECT * FROM Form32").Rows.Count)

            ' Its DIR-12 checklist: the consent letter's typed name goes into the document written.
            CopyShipped("WordForm", "PrintformatXBRL")
            Drive = Function(d)
                        If Not TypeOf d Is Frm_chklistdir Then Return False
                        m_UnderTest.Add(d)
                        Field(Of CheckBox)(d, "Chk_2").Checked = True
                        Press(Field(Of Button)(d, "btn_print"))
                        Return True
                    End Function
            Messages.Clear()
            Press(Field(Of Button)(frm, "btnChkToolDir"))
            Assert.DoesNotContain(Messages, Function(m) m.Contains("Template"))
            Dim consent = Opened(Of frm_constentdir12)()
            Dim page = Field(Of TabPage)(consent, "TabPage2")
            AssertPlaced(page.Controls.OfType(Of TextBox)().Single(Function(t) CStr(t.Tag) = "DirectorName;")).Text = "ravi kumar"
            page.Controls.OfType(Of WebControl.WebCombo)().Single(Function(c) CStr(c.Tag) = "txt_frmreport").SelectedIndex = 0
            Dim written = IO.Path.Combine(m_Folder, "Forms12.doc")
            SaveAs = written
            Press(Field(Of RadioButton)(consent, "rbn_word"))
            Press(Field(Of Button)(consent, "btn_print"))
            Assert.Contains("RAVI KUMAR", IO.File.ReadAllText(written))
        End Sub

        <Fact>
        Public Sub Form32SavesTwoTickedDirectorsEachWithAnAppointedDIN()
            Query("INSERT INTO Form32_DirDtls (_NameOfDir_Main, _DINOfDir_Main, Designation) VALUES ('Ravi Kumar', '01234567', 'Director')")
            Query("INSERT INTO Form32_DirDtls (_NameOfDir_Main, _DINOfDir_Main, Designation) VALUES ('Asha Rao', '07654321', 'Director')")
            Launch(Main, "Form32_CheckORadd")
            Dim frm = Opened(Of frm_Form32)()
            AssertPlaced(Field(Of TextBox)(frm, "txt_ResoNum")).Text = "R-12"
            ' Both directors of the master data ticked, each ceasing with a DIN appointed in their place.
            Dim grid = AssertPlaced(Field(Of DataGridView)(frm, "dgv_Dirsdetails"))
            Dim col = Function(h As String) grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = h).Index
            For i = 0 To 1
                grid.CurrentCell = grid.Rows(i).Cells(col("Select")) : grid.CurrentCell.Value = True
                grid.Rows(i).Cells(col("Cessation Date")).Value = New Date(2020, 6, 30)
                grid.Rows(i).Cells(col("Appointed DIN")).Value = "0765432" & i
            Next
            AssertPlaced(Field(Of WebControl.WebCombo)(frm, "cmb_DigiSignedBy")).Text = "Ravi Kumar"
            Messages.Clear()
            Press(Field(Of Button)(frm, "btn_save"))
            ' The save gets past staging the two new directors and reports its result once.
            Assert.NotNull(Field(Of Hashtable)(frm, "ghTable"))
            Assert.Single(Messages)
        End Sub

        <Fact>
        Public Sub DirectorDetailsOffersTheDirectorCategoryItsAppointmentCheckNeeds()
            Dim frm As New frm_Form32_DtlsOfDirector
            m_UnderTest.Add(frm)
            frm.Show()
            Pump()
            ' An appointment is refused until one of these is ticked, so they must be within reach.
            For Each name In {"chk_Chairman", "chk_ExecDirector", "chk_NonExecDirector"}
                AssertPlaced(Field(Of CheckBox)(frm, name))
            Next
        End Sub

        <Fact>
        Public Sub DIR12ChecklistOpensTheTickedDocumentFromItsTemplate()
            CopyShipped("WordForm")
            Dim chk As New Frm_chklistdir
            m_UnderTest.Add(chk)
            chk.Show()
            Messages.Clear()
            Field(Of CheckBox)(chk, "chk_1").Checked = True
            Field(Of Button)(chk, "btn_print").PerformClick()
            Pump()
            Dim doc = Opened(Of frm_Affdavit)()
            Assert.NotNull(doc)
            ' The template's field becomes a row to fill: its caption and a box for its bookmark.
            Dim page = Field(Of TabPage)(doc, "TabPage2")
            Assert.Contains("lbl_Director name", page.Controls.OfType(Of Label)().Select(Function(l) l.Text))
            Assert.Contains("DirectorName;", page.Controls.OfType(Of TextBox)().Select(Function(t) CStr(t.Tag)))
            ' The preview is the affidavit template, made in the folder the screen opens it from.
            Dim viewer = Field(Of Control)(doc, "AxFramerControl1")
            Assert.Contains("AFFIDAVIT OF DIRECTOR", viewer.Controls.OfType(Of RichTextBox)().Single().Text)

            ' The consent letter reads its template's field as label and bookmark parts (the case after
            ' the first colon, the label and bookmark after the second and third underscores).
            chk = New Frm_chklistdir
            m_UnderTest.Add(chk)
            chk.Show()
            Field(Of CheckBox)(chk, "Chk_2").Checked = True
            Field(Of Button)(chk, "btn_print").PerformClick()
            Pump()
            Dim consent = Opened(Of frm_constentdir12)()
            Assert.NotNull(consent)
            page = Field(Of TabPage)(consent, "TabPage2")
            Assert.Contains("Director name", page.Controls.OfType(Of Label)().Select(Function(l) l.Text))
            Assert.Contains("DirectorName;", page.Controls.OfType(Of TextBox)().Select(Function(t) CStr(t.Tag)))
        End Sub

        <Fact>
        Public Sub DIR12AppointmentLetterTakesTheTypedNameInTheCaseChosenBesideIt()
            ' A name row, keyed name#bookmark#format|kind.
            Dim frm As New frm_Appointmentdir12
            m_UnderTest.Add(frm)
            frm.SendOption(New Hashtable From {{"Director name#DirectorName#DirectorCase|lbl", ""}}, New ArrayList)
            frm.Show()
            Pump()
            Dim page = Field(Of TabPage)(frm, "TabPage2")
            page.Controls.OfType(Of TextBox)().Single(Function(t) CStr(t.Tag) = "DirectorName").Text = "ravi kumar"
            page.Controls.OfType(Of WebControl.WebCombo)().Single().Text = "UPPER CASE"
            Field(Of Button)(frm, "btn_print").PerformClick()
            Pump()
            Assert.Equal("RAVI KUMAR", Field(Of Hashtable)(frm, "BookmarkValueList")("DirectorName"))
        End Sub

        ''' <summary>The templates ship beside the exe, which under the test runner is the runner's folder.</summary>
        Private Shared Sub CopyShipped(ParamArray folders As String())
            For Each folder In folders
                IO.Directory.CreateDirectory(IO.Path.Combine(Application.StartupPath, folder))
                For Each f In IO.Directory.GetFiles(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, folder))
                    IO.File.Copy(f, IO.Path.Combine(Application.StartupPath, folder, IO.Path.GetFileName(f)), True)
                Next
            Next
        End Sub
    End Class
End Namespace
