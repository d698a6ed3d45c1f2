' Drives the master screens that frmWrdAutomation opens through their real controls: it types into
' text boxes, clicks buttons with PerformClick, and then checks the screen's list or opens a new
' instance to see what the temp database kept. A repeated name in a different case must be
' refused, leaving one row. Confirmation boxes raised by deletes and saves are answered Yes or OK
' by the harness timer. The resolution master test also opens the Word editor and reads the saved
' document back through Word interop. The theory checks that four drafting folders list and open
' their one shipped document.
Imports System.Windows.Forms
Imports NORROTIA
Imports Xunit

Namespace Meetings
    ''' <summary>The masters frmWrdAutomation opens (create, SendOption, show, as its menu does).</summary>
    Public Class WordMastersTests
        Inherits MeetingsHarness

        <Fact>
        Public Sub ResolutionTypeSavesListsRefusesDuplicateUpdatesAndDeletes()
            ' Shown registers the form, so the closer leaves it open.
            Dim f = Shown(New frm_Resolutiontype)
            f.SendOption()
            Field(Of TextBox)(f, "txt_NodeName").Text = "Board"
            Field(Of Button)(f, "btn_Save").PerformClick()
            ' "board" differs from the saved "Board" only in case, so the save must be refused and
            ' the list must keep one row.
            Field(Of TextBox)(f, "txt_NodeName").Text = "board"
            Field(Of Button)(f, "btn_Save").PerformClick()
            Dim list = Field(Of ListView)(f, "lvw_templist")
            Assert.Equal({"Board"}, Texts(list, 1))
            ' Selecting the row and running LoadData puts it into edit mode, so the next Save
            ' updates that row instead of adding a new one.
            list.Items(0).Selected = True
            Run(f, "LoadData")
            Field(Of TextBox)(f, "txt_NodeName").Text = "Special"
            Field(Of Button)(f, "btn_Save").PerformClick()
            ' A fresh instance reads from the database, so this confirms that the update was
            ' stored and not just shown.
            Dim again = Shown(New frm_Resolutiontype)
            again.SendOption()
            list = Field(Of ListView)(again, "lvw_templist")
            Assert.Equal({"Special"}, Texts(list, 1))
            list.Items(0).Selected = True
            ' The delete's confirmation box is answered Yes by the harness timer while the dialog
            ' pumps messages.
            Field(Of Button)(again, "btn_Delete").PerformClick()
            Assert.Empty(list.Items)
        End Sub

        <Fact>
        Public Sub ResolutionTypeTypedWithLeadingSpacesIsStoredTrimmedAndNotTakenTwice()
            Dim f = Shown(New frm_Resolutiontype)
            f.SendOption()
            ' The name is typed with leading spaces. It must be stored as "Board", and the plain
            ' "Board" save after it must be refused as a duplicate.
            Field(Of TextBox)(f, "txt_NodeName").Text = "  Board"
            Field(Of Button)(f, "btn_Save").PerformClick()
            Field(Of TextBox)(f, "txt_NodeName").Text = "Board"
            Field(Of Button)(f, "btn_Save").PerformClick()
            Assert.Equal({"Board"}, Texts(Field(Of ListView)(f, "lvw_templist"), 1))
        End Sub

        <Fact>
        Public Sub VariableMasterSavesListsRefusesDuplicateAndUpdates()
            Dim f = Shown(New frm_variableMaster)
            f.SendOption()
            Field(Of TextBox)(f, "txt_name").Text = "Total"
            Field(Of Button)(f, "btn_save").PerformClick()
            Field(Of TextBox)(f, "txt_name").Text = "total"
            Field(Of Button)(f, "btn_save").PerformClick()
            Dim list = Field(Of ListView)(f, "lvw_varlist")
            Assert.Equal({"Total"}, Texts(list, 0))
            ' Column 2 holds the variable's control type, which is TextBox for a name saved
            ' without further choices.
            Assert.Equal({"TextBox"}, Texts(list, 2))
            list.Items(0).Selected = True
            ' This loads the selected row into the form, so the following save renames it instead
            ' of adding a new one.
            Run(f, "CopytextbOxValue")
            Field(Of TextBox)(f, "txt_name").Text = "Grand Total"
            Field(Of Button)(f, "btn_save").PerformClick()
            Dim again = Shown(New frm_variableMaster)
            again.SendOption()
            Assert.Equal({"Grand Total"}, Texts(Field(Of ListView)(again, "lvw_varlist"), 0))
        End Sub

        <Fact>
        Public Sub FormatSettingSavesAndComesBackOnReopen()
            Dim f = Shown(New frm_VariableFormatSetting)
            ' This screen is shown without a SendOption call. Index 1 of the string combo is
            ' expected to read "Lower Case" when the form is reopened.
            Field(Of ComboBox)(f, "cmb_string").SelectedIndex = 1
            Field(Of ComboBox)(f, "cmb_Date").SelectedIndex = 0
            Field(Of ComboBox)(f, "cmb_time").SelectedIndex = 2
            ' The texts are captured here, so the reopen checks compare with whatever the combos
            ' list rather than fixed strings.
            Dim time = Field(Of ComboBox)(f, "cmb_time").Text
            Dim day = Field(Of ComboBox)(f, "cmb_Date").Text
            Field(Of Button)(f, "btn_Save").PerformClick()
            ' Save must close and dispose the form.
            Assert.True(f.IsDisposed)
            Dim again = Shown(New frm_VariableFormatSetting)
            Assert.Equal("Lower Case", Field(Of ComboBox)(again, "cmb_string").Text)
            Assert.Equal(day, Field(Of ComboBox)(again, "cmb_Date").Text)
            Assert.Equal(time, Field(Of ComboBox)(again, "cmb_time").Text)
        End Sub

        <Fact>
        Public Sub DraftingTemplateListAddsRefusesDuplicateRenamesAndDeletes()
            Dim f = Shown(New frm_TempMaslist)
            ' The same "DBF" argument is used on reopen, so both instances show the same list.
            f.SendOption("DBF")
            Field(Of TextBox)(f, "txt_Name").Text = "Notice"
            Field(Of Button)(f, "btn_add").PerformClick()
            Field(Of TextBox)(f, "txt_Name").Text = "notice"
            Field(Of Button)(f, "btn_add").PerformClick()
            Dim list = Field(Of ListView)(f, "lvw_templist")
            Assert.Equal({"Notice"}, Texts(list, 1))
            list.Items(0).Selected = True
            ' btn_update puts the selected template into edit mode, and the next Add then renames
            ' it to "Agenda".
            Field(Of Button)(f, "btn_update").PerformClick()
            Field(Of TextBox)(f, "txt_Name").Text = "Agenda"
            Field(Of Button)(f, "btn_add").PerformClick()
            Dim again = Shown(New frm_TempMaslist)
            again.SendOption("DBF")
            list = Field(Of ListView)(again, "lvw_templist")
            Assert.Equal({"Agenda"}, Texts(list, 1))
            list.Items(0).Selected = True
            Field(Of Button)(again, "btn_Delete").PerformClick()
            Assert.Empty(list.Items)
        End Sub

        <Fact>
        Public Sub DraftingTemplatePickedWithEnterInTheNameKeepsItsTypeWhenRenamed()
            Dim f = Shown(New frm_TempMaslist)
            f.SendOption("DBF")
            Dim name = Field(Of TextBox)(f, "txt_Name")
            name.Text = "Notice"
            ' Type index 1 is shown as "Note" in column 2, which is checked just below.
            Field(Of ComboBox)(f, "cmb_type").SelectedIndex = 1
            Field(Of Button)(f, "btn_add").PerformClick()
            Dim list = Field(Of ListView)(f, "lvw_templist")
            Assert.Equal({"Note"}, Texts(list, 2))
            ' Enter in the name box takes the selected template into the form; it is then renamed.
            list.Items(0).Selected = True
            ' Enter in the name box loads the selected template. The rename that follows must keep
            ' its type, not fall back to the combo's default.
            Run(f, "txt_Name_KeyDown", name, New KeyEventArgs(Keys.Enter))
            name.Text = "Agenda"
            Field(Of Button)(f, "btn_add").PerformClick()
            Dim again = Shown(New frm_TempMaslist)
            again.SendOption("DBF")
            list = Field(Of ListView)(again, "lvw_templist")
            Assert.Equal({"Agenda"}, Texts(list, 1))
            Assert.Equal({"Note"}, Texts(list, 2))
        End Sub

        <Fact>
        Public Sub MinutesListsTemplateTypesSavesRefusesDuplicateUpdatesAndDeletes()
            ' The drafting window is opened first, as the menu would do, before any master screen.
            Dim host = Shown(New frmWrdAutomation)
            host.SendOption(0)
            Dim t = Shown(New frm_TempMaslist)
            t.SendOption("DBF")
            ' The template type saved here is the only entry frm_Minutes must offer in
            ' cmb_Temptype.
            Field(Of TextBox)(t, "txt_Name").Text = "Board Minutes"
            Field(Of Button)(t, "btn_add").PerformClick()
            Dim f = Shown(New frm_Minutes)
            f.SendOption()
            Dim types = Field(Of ComboBox)(f, "cmb_Temptype")
            Assert.Equal({"Board Minutes"}, types.Items.Cast(Of String)())
            types.SelectedIndex = 0
            Field(Of TextBox)(f, "txt_Name").Text = "First meeting"
            Field(Of TextBox)(f, "txt_Description").Text = "Acme"
            ' Checking the date picker gives the minute a date. Without it the save may stop at
            ' validation.
            Field(Of DateTimePicker)(f, "dtp_minutedate").Checked = True
            Field(Of Button)(f, "btn_Save").PerformClick()
            ' Joining the recorded MessageBox texts makes a failure show what the screen reported,
            ' instead of a bare count.
            Assert.Equal("", String.Join("|", m_Messages.Where(Function(m) m.StartsWith("MessageBox"))))
            f = Shown(New frm_Minutes)
            f.SendOption()
            Dim list = Field(Of ListView)(f, "lvw_templist")
            Assert.Contains("First meeting", Texts(list, 0))
            Field(Of ComboBox)(f, "cmb_Temptype").SelectedIndex = 0
            ' A case variant of the saved name must be refused, which the list check further down
            ' confirms.
            Field(Of TextBox)(f, "txt_Name").Text = "first MEETING"
            Field(Of Button)(f, "btn_Save").PerformClick()
            list.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "First meeting").Selected = True
            ' Editing must load the record together with its template type in the combo.
            Field(Of Button)(f, "btn_editRecord").PerformClick()
            Assert.Equal("Board Minutes", Field(Of ComboBox)(f, "cmb_Temptype").Text)
            Field(Of TextBox)(f, "txt_Name").Text = "Second meeting"
            Field(Of DateTimePicker)(f, "dtp_minutedate").Checked = True
            Field(Of Button)(f, "btn_Save").PerformClick()
            ' The texts are sorted, so the check does not depend on the list's row order.
            Assert.Equal({"Board Minutes", "Second meeting"}, Texts(list, 0).OrderBy(Function(s) s))
            list.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "Second meeting").Selected = True
            Field(Of Button)(f, "btn_Delete").PerformClick()
            Assert.Equal({"Board Minutes"}, Texts(list, 0))
        End Sub

        <Fact>
        Public Sub ResolutionMasterSavesUnderItsTypeRefusesDuplicateUpdatesAndDeletes()
            ' A saved resolution opens in the editor (a bookmark list and the document beside it).
            m_Keep = Function(k) TypeOf k Is frm_TempBookmark OrElse TypeOf k Is frm_Panelmain
            Dim host = Shown(New frmWrdAutomation)
            host.SendOption(0)
            Dim t = Shown(New frm_Resolutiontype)
            t.SendOption()
            ' The new type's entry and Save lie clear of the list of types.
            Assert.False(Field(Of ListView)(t, "lvw_templist").Bounds.IntersectsWith(Field(Of TextBox)(t, "txt_NodeName").Parent.Bounds))
            Field(Of TextBox)(t, "txt_NodeName").Text = "Board"
            Field(Of Button)(t, "btn_Save").PerformClick()
            Dim f = Shown(New frm_ResolMaster)
            f.SendOption()
            Dim types = Field(Of ListView)(f, "lvw_restype")
            Assert.Equal({"Board"}, Texts(types, 0))
            ' With "Bo" typed and the type row selected, SearchListCondition fills in the
            ' resolution's type.
            Field(Of TextBox)(f, "txt_restype").Text = "Bo"
            types.Items(0).Selected = True
            Run(f, "SearchListCondition")
            Field(Of TextBox)(f, "txt_Name").Text = "Appoint auditor"
            Field(Of Button)(f, "btn_Save").PerformClick()
            ' A successful save closes and disposes the master.
            Assert.True(f.IsDisposed)
            f = Shown(New frm_ResolMaster)
            f.SendOption()
            Field(Of TextBox)(f, "txt_Name").Text = "appoint AUDITOR"
            Field(Of Button)(f, "btn_Save").PerformClick()
            Dim list = Field(Of ListView)(f, "lvw_ResMaster")
            Assert.Equal({"Appoint auditor"}, Texts(list, 0))
            list.Items(0).Selected = True
            ' btn_Update loads the selected resolution, and its type must come back into
            ' txt_restype.
            Field(Of Button)(f, "btn_Update").PerformClick()
            Assert.Equal("Board", Field(Of TextBox)(f, "txt_restype").Text)
            Field(Of TextBox)(f, "txt_Name").Text = "Appoint director"
            Field(Of Button)(f, "btn_Save").PerformClick()
            f = Shown(New frm_ResolMaster)
            f.SendOption()
            list = Field(Of ListView)(f, "lvw_ResMaster")
            Assert.Equal({"Appoint director"}, Texts(list, 0))
            ' Column 2 still shows the first name after the rename, while column 0 shows the new
            ' one.
            Assert.Equal({"Appoint auditor"}, Texts(list, 2))
            ' The resolution's document opens in the editor beside the company's variables; one is
            ' put into it and the document saved with the resolution.
            Dim v = Shown(New frm_variableMaster)
            v.SendOption()
            Field(Of TextBox)(v, "txt_name").Text = "Director Name"
            Field(Of Button)(v, "btn_save").PerformClick()
            ' The folder the document is written to is the editor's to make.
            If IO.Directory.Exists(Application.StartupPath & "\TempCon") Then IO.Directory.Delete(Application.StartupPath & "\TempCon", True)
            ' The editors the saves opened are closed first (each brings the master back, closed here).
            For Each opened In Application.OpenForms.OfType(Of frm_TempBookmark)().ToList()
                opened.Close()
            Next
            list.Items(0).Selected = True
            Field(Of Button)(f, "btn_editDoc").PerformClick()
            ' Registering the editor stops the harness timer from closing it while it is under
            ' test.
            Dim editor = Application.OpenForms.OfType(Of frm_TempBookmark)().Single(Function(e) e.Visible)
            m_UnderTest.Add(editor)
            Dim vars = Field(Of ListView)(editor, "lvw_Diclist")
            For Each c As Control In {vars, Field(Of Button)(editor, "btn_Save")}
                ' Each control must be visible and lie wholly inside its parent's client area.
                Assert.True(c.Visible AndAlso c.Parent.ClientRectangle.Contains(c.Bounds), c.Name & " " & c.Bounds.ToString() & " in " & c.Parent.ClientRectangle.ToString())
            Next
            ' The document lies where the user sees it, clear of the drafting window's menu strip.
            Dim pane As Control = Application.OpenForms.OfType(Of frm_Panelmain)().Single(Function(p) p.Visible)
            Dim strip As Control = Field(Of Control)(host, "CustomMenuUtilities")
            ' Both rectangles are converted to screen coordinates, because the pane and the menu
            ' strip have different parents.
            Assert.False(pane.RectangleToScreen(pane.ClientRectangle).IntersectsWith(strip.RectangleToScreen(strip.ClientRectangle)), pane.Bounds.ToString() & " under " & strip.Bounds.ToString())
            ' The variable saved above appears wrapped in # marks.
            Assert.Equal({"#Director Name#"}, Texts(vars, 0))
            vars.Items(0).Selected = True
            ' Enter on the selected variable places it into the document before saving.
            Run(editor, "lvw_Diclist_KeyDown", vars, New KeyEventArgs(Keys.Enter))
            Field(Of Button)(editor, "btn_Save").PerformClick()
            Assert.Contains(m_Messages, Function(m) m.EndsWith("Congratulations, resolution master updated successfully."))
            ' Column 1 of the list holds the resolution's id, which is used to read back the saved
            ' row.
            Dim saved = New W23ACBLL.WordUtility_BLL().GetResolutionMasById(CInt(Texts(list, 1)(0))).Tables("ResolutionMas").Rows(0)
            Dim doc As String = IO.Path.Combine(m_Folder, "Resolution.doc")
            ' ResData holds the document compressed. It is decompressed into a .doc in the test
            ' folder, so Word can open it.
            IO.File.WriteAllBytes(doc, WebUtilCs.DataSetCodec.DecompressByte(CType(saved("ResData"), Byte())))
            Assert.Contains("Director Name", New Microsoft.Office.Interop.Word.Application().Documents.Open(CObj(doc)).Content.Text)
            ' Edit Resolution again shows the saved document beside the list.
            editor.Close()
            f = Shown(New frm_ResolMaster)
            f.SendOption()
            list = Field(Of ListView)(f, "lvw_ResMaster")
            list.Items(0).Selected = True
            Field(Of Button)(f, "btn_editDoc").PerformClick()
            ' The panel's editing control is used through late binding to reach its
            ' ActiveDocument.
            Dim panel As Object = Field(Of Control)(Application.OpenForms.OfType(Of frm_Panelmain)().Single(), "axFrameDManProcess1_edit")
            Assert.Contains("Director Name", CStr(panel.ActiveDocument.Content.Text))
            Application.OpenForms.OfType(Of frm_TempBookmark)().Single().Close()
            f = Shown(New frm_ResolMaster)
            f.SendOption()
            list = Field(Of ListView)(f, "lvw_ResMaster")
            list.Items(0).Selected = True
            ' Delete's confirmation is answered by the harness timer, leaving the list empty.
            Field(Of Button)(f, "btn_Delete").PerformClick()
            Assert.Empty(list.Items)
        End Sub

        ' FrmSpecial, Frm_ordnarey, Deed and Agreement list these folders beside the exe by file name and
        ' hand the chosen file to Word.
        <Theory>
        <InlineData("SPECIALS", "SPECIAL RESOLUTION", GetType(FrmSpecial), ".dll")>
        <InlineData("TEMPLATES", "ORDINARY RESOLUTION", GetType(Frm_ordnarey), ".docx")>
        <InlineData("ORF", "DEED", GetType(Deed), ".xml")>
        <InlineData("Files", "AGREEMENT", GetType(Agreement), ".bkp")>
        Public Sub DraftingFoldersListTheirDocumentsWhichWordOpens(ByVal folder As String, ByVal heading As String, ByVal screen As Type, ByVal ext As String)
            ' The build output must hold exactly one file per folder, and Word must open it with
            ' text beginning with the folder's heading.
            Dim files = IO.Directory.GetFiles(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, folder))
            Assert.Single(files)
            Dim word As New Microsoft.Office.Interop.Word.Application
            Assert.StartsWith(heading, word.Documents.Open(CObj(files(0))).Content.Text)
            ' The folder as it ships beside the exe.
            Dim shipped As String = IO.Path.Combine(Application.StartupPath, folder)
            ' The file is copied beside the running executable, which is where the screen lists
            ' the folder.
            IO.Directory.CreateDirectory(shipped)
            IO.File.Copy(files(0), IO.Path.Combine(shipped, IO.Path.GetFileName(files(0))), True)
            Dim f = CType(Activator.CreateInstance(screen), Form)
            ' Run matches names case-sensitively, so the screen needs a method named exactly
            ' "sendoption".
            Run(f, "sendoption")
            Shown(f)
            ' The list shows inside its group box, and the box inside the window.
            Dim c As Control = Field(Of ListView)(f, "lvw_list")
            ' Walks up from the list through each parent until the form, checking that every step
            ' lies within its parent's client area.
            Do Until c Is f
                Assert.True(c.Parent.ClientRectangle.Contains(c.Bounds), c.Name & " " & c.Bounds.ToString() & " lies outside " & c.Parent.Name)
                c = c.Parent
            Loop
            Dim name As String = Field(Of ListView)(f, "lvw_list").Items.Cast(Of ListViewItem)().Single().Text
            ' The list shows the file name without its extension.
            Assert.Equal(IO.Path.GetFileNameWithoutExtension(files(0)), name)
            ' The file the screen opens for the chosen name.
            Assert.True(IO.File.Exists(Application.StartupPath & "\" & folder & "\" & name & ext))
        End Sub
    End Class
End Namespace
