Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace Registers
    ''' <summary>
    ''' A temp company database with one saved company (the one worked on), and a timer that
    ''' closes the modal message boxes the screens raise, remembering their text.
    ''' </summary>
    Public MustInherit Class RegisterTestBase
        Implements IDisposable

        Protected ReadOnly Folder As String
        Private ReadOnly m_OldPath As String
        Protected WithEvents m_Closer As New Timer With {.Interval = 200}
        Protected ReadOnly UnderTest As New List(Of Form)

        Protected Sub New()
            m_Closer.Start()
            Folder = Path.Combine(Path.GetTempPath(), "Registers_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(Folder, "DataBase"))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "CompositionLayer.sql"),
                      Path.Combine(Folder, "DataBase", "CompositionLayer.sql"))
            m_OldPath = DatabaseSetup.DBPath
            DatabaseSetup.DBPath = Path.Combine(Folder, "DataBase", "CompositionLayer.mdb")
            SavedCompany.Save()
            CLSCompny.c_CompId = 1
            ' The screens open on their own, not inside a main window an earlier test left behind.
            gg_MdiMain = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Closer.Stop()
            For Each f As Form In UnderTest
                If Not f.IsDisposed Then f.Dispose()
            Next
            DatabaseSetup.DBPath = m_OldPath
        End Sub

        Private Sub CloseDialogs() Handles m_Closer.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If Not f.IsHandleCreated OrElse f.IsDisposed Then Continue For
                If Not UnderTest.Contains(f) AndAlso Not f.IsMdiContainer AndAlso f.MdiParent Is Nothing AndAlso Not TypeOf f Is frm_wait Then
                    If Answers.ContainsKey(f.GetType()) Then Answers(f.GetType())(f) : Continue For
                    If m_Seen.Add(f) Then Messages.Add(f.Text & ": " & String.Join(" ", AllTexts(f)))
                    If TypeOf f Is NORROTIA.MdiMain Then f.Dispose() Else f.Close()
                End If
            Next
        End Sub

        Protected ReadOnly Messages As New List(Of String)
        ' Each form is recorded once, though a message box still closing is met again on the next tick.
        Private ReadOnly m_Seen As New HashSet(Of Form)

        Private Shared Function AllTexts(ByVal c As Control) As IEnumerable(Of String)
            Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x.Text}.Concat(AllTexts(x)))
        End Function

        Protected Shared Function Field(Of T As Control)(ByVal form As Control, ByVal name As String) As T
            Return DirectCast(form.Controls.Find(name, True)(0), T)
        End Function

        ''' <summary>A control by its field name, for designers that give their controls no Name.</summary>
        Protected Shared Function Member(Of T)(ByVal form As Object, ByVal name As String) As T
            Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
            Dim p = form.GetType().GetProperty(name, flags)
            If p IsNot Nothing Then Return DirectCast(p.GetValue(form), T)
            Return DirectCast(form.GetType().GetField(name, flags).GetValue(form), T)
        End Function

        ''' <summary>Rows of a table of the company database, read straight from it.</summary>
        Protected Function Rows(ByVal sql As String) As DataTable
            Dim q As New Dictionary(Of String, String) From {{"t", sql}}
            Return New BaseDALC(1).GetData(q, BrasatiaException.BrasatiaException.getNewObject()).Tables("t")
        End Function

        ''' <summary>Dialogs a test answers as the user does, by their type; other dialogs are closed.</summary>
        Protected ReadOnly Answers As New Dictionary(Of Type, Action(Of Form))

        ''' <summary>Clicks a register's menu item in the main window, as the user does; gives the screen it opens.</summary>
        Protected Function Launch(Of T As Form)(ByVal item As String) As T
            ' The main window as maximised on a 1280x1024 screen.
            If gg_MdiMain Is Nothing Then gg_MdiMain = New MdiMain : UnderTest.Add(gg_MdiMain) : gg_MdiMain.Show() : gg_MdiMain.Bounds = New Drawing.Rectangle(0, 0, 1280, 1024)
            Member(Of ToolStripMenuItem)(gg_MdiMain, item).PerformClick()
            For i = 1 To 10
                Pump()
                Threading.Thread.Sleep(30)
            Next
            Dim frm = gg_MdiMain.MdiChildren.OfType(Of T)().Last()
            UnderTest.Add(frm)
            Return frm
        End Function

        ''' <summary>Types into a grid cell through its editing box, as the user does.</summary>
        Protected Shared Sub TypeIn(ByVal grid As DataGridView, ByVal row As Integer, ByVal col As Integer, ByVal text As String)
            grid.CurrentCell = grid.Rows(row).Cells(col)
            grid.BeginEdit(True)
            If TypeOf grid.EditingControl Is DateTimePicker Then DirectCast(grid.EditingControl, DateTimePicker).Value = CDate(text) Else grid.EditingControl.Text = text
            grid.EndEdit()
        End Sub

        ''' <summary>Clicks a grid cell (a button cell opens its dialog).</summary>
        Protected Shared Sub ClickCell(ByVal grid As DataGridView, ByVal row As Integer, ByVal col As Integer)
            grid.CurrentCell = grid.Rows(row).Cells(col)
            GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, {New DataGridViewCellMouseEventArgs(col, row, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        End Sub

        ''' <summary>Answers the next save dialog whose file name starts so with a file of the test's folder; gives its path.</summary>
        Protected Function SaveAs(ByVal proposed As String, ByVal name As String) As String
            Dim target = Path.Combine(Folder, name)
            Answers(GetType(CommonDialog).GetNestedType("DialogForm", Reflection.BindingFlags.NonPublic)) =
                Sub(f)
                    Dim walk As Func(Of Control, IEnumerable(Of Control)) = Function(c) c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(walk(x)))
                    Dim box = walk(f).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.Text.StartsWith(proposed))
                    If box Is Nothing Then f.Close() : Exit Sub
                    box.Text = target
                    walk(f).OfType(Of Button)().First(Function(x) x.Text.Replace("&", "") = "Save").PerformClick()
                End Sub
            Return target
        End Function

        ''' <summary>True when the control shows inside its container with a size, and no sibling in front of it covers it.</summary>
        Protected Shared Function Reachable(ByVal c As Control) As Boolean
            Dim p = c.Parent
            Return c.Visible AndAlso c.Width > 0 AndAlso c.Height > 0 AndAlso p.ClientRectangle.Contains(c.Bounds) AndAlso
                Not p.Controls.Cast(Of Control)().Any(Function(s) s.Visible AndAlso p.Controls.GetChildIndex(s) < p.Controls.GetChildIndex(c) AndAlso s.Bounds.IntersectsWith(c.Bounds))
        End Function

        ''' <summary>The waiting events handled, then the message loop gone idle, as Application.Run goes after them.</summary>
        Protected Shared Sub Pump()
            For i As Integer = 1 To 5
                Application.DoEvents()
            Next
            Application.RaiseIdle(EventArgs.Empty)
        End Sub

        ''' <summary>A screen opened in a main window the size of a 1280x1024 screen, as its launcher opens it.</summary>
        Protected Function OpenChild(Of T As Form)(ByVal frm As T) As T
            Dim parent As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1280, 1024)}
            UnderTest.Add(parent)
            UnderTest.Add(frm)
            parent.Show()
            frm.MdiParent = parent
            Return frm
        End Function

        ''' <summary>A control a user reaches: shown, with a size, inside each container up to its form (or in one that scrolls).</summary>
        Protected Shared Sub AssertPlaced(ByVal c As Control)
            Assert.True(c.Visible AndAlso c.Width > 0 AndAlso c.Height > 0, c.Name & " is not shown")
            Do Until TypeOf c Is Form
                Dim scrolls As Boolean = TypeOf c.Parent Is ScrollableControl AndAlso DirectCast(c.Parent, ScrollableControl).AutoScroll
                Assert.True(scrolls OrElse c.Parent.ClientRectangle.Contains(c.Bounds), c.Name & " " & c.Bounds.ToString() & " lies outside " & c.Parent.Name & " " & c.Parent.ClientRectangle.ToString())
                c = c.Parent
            Loop
        End Sub

        ''' <summary>A share class saved on the authorised capital screen, which stays open.</summary>
        Protected Function SaveClassOnScreen(ByVal name As String) As frm_AuthorisedCapital
            Dim frm = OpenChild(New frm_AuthorisedCapital)
            frm.Sendoption()
            frm.Show()
            Pump()
            Field(Of WebControl.WebTextBox)(frm, "txt_CategoryofShare").Text = name
            Field(Of WebControl.WebCombo)(frm, "cmb_Typeofshares").SelectedIndex = 1
            Field(Of WebControl.WebCombo)(frm, "cmb_SubTypeEquityShare").SelectedIndex = 1
            Field(Of DateTimePicker)(frm, "dtp_MeetingDate").Checked = True
            Field(Of WebControl.WebTextBox)(frm, "txt_Noofshares").Text = "1000"
            Field(Of WebControl.WebTextBox)(frm, "txt_NominalValue").Text = "10"
            Field(Of Button)(frm, "btn_save").PerformClick()
            Pump()
            Return frm
        End Function

        ''' <summary>Share Folio Setting pressed on the class's screen (its button, or the list's menu if menu is set): fill works in its dialog, which is then closed.</summary>
        Protected Sub OnFolioSetting(ByVal capital As frm_AuthorisedCapital, ByVal fill As Action(Of frm_ShareFolioSetting), Optional ByVal menu As Boolean = False)
            Dim answer As New Timer With {.Interval = 100}
            Dim failed As Exception = Nothing
            AddHandler answer.Tick, Sub()
                                        Dim dialog = Application.OpenForms.OfType(Of frm_ShareFolioSetting)().FirstOrDefault(Function(f) f.Visible)
                                        If dialog Is Nothing Then Return
                                        answer.Stop()
                                        UnderTest.Add(dialog)
                                        m_Closer.Start()
                                        Try
                                            fill(dialog)
                                        Catch ex As Exception
                                            failed = ex
                                        End Try
                                        Field(Of Button)(dialog, "btn_Close").PerformClick()
                                    End Sub
            ' The closer would close the dialog too: it waits until the dialog is taken.
            m_Closer.Stop()
            answer.Start()
            Dim seen As Integer = UnderTest.Count
            If menu Then Member(Of ToolStripMenuItem)(capital, "ShareFolioSetting").PerformClick() Else Field(Of Button)(capital, "btn_ShareSetting").PerformClick()
            answer.Dispose()
            Assert.True(UnderTest.Count > seen, "No folio setting dialog")
            m_Closer.Start()
            If failed IsNot Nothing Then Throw New Exception("In the folio setting dialog", failed)
        End Sub

        ''' <summary>Folio, certificate and distinctive numbers typed in the folio setting dialog, and saved.</summary>
        Protected Shared Sub SetFolio(ByVal dialog As frm_ShareFolioSetting, ByVal folio As String, ByVal certificate As String, ByVal distinctive As String)
            Field(Of DateTimePicker)(dialog, "dtp_MeetingDate").Checked = True
            Field(Of WebControl.WebTextBox)(dialog, "txt_ShareFolioNo").Text = folio
            Field(Of WebControl.WebTextBox)(dialog, "txt_ShareCertificateNo").Text = certificate
            Field(Of WebControl.WebTextBox)(dialog, "txt_ShareDistinctiveNo").Text = distinctive
            Field(Of Button)(dialog, "btn_save").PerformClick()
        End Sub

        ''' <summary>A share application typed on the new application screen and saved; amounts are payable, paid and due.</summary>
        Protected Function ApplyOnScreen(ByVal name As String, ByVal number As String, ByVal shares As String, ParamArray amounts() As String) As frm_ShareApplicationMaster
            Dim frm = OpenChild(New frm_ShareApplicationMaster)
            frm.Sendoption("", 0)
            frm.Show()
            Pump()
            Member(Of WebControl.WebTextBox)(frm, "txtApplicantName").Text = name
            Member(Of WebControl.WebTextBox)(frm, "txtUniqueid").Text = "U-" & number
            Member(Of WebControl.WebTextBox)(frm, "txtApplicationNo").Text = number
            Member(Of WebControl.WebCombo)(frm, "cmlcategoryofshare").SelectedIndex = 0
            Member(Of WebControl.WebTextBox)(frm, "txtSharesApplied").Text = shares
            For i As Integer = 0 To amounts.Length - 1
                Member(Of WebControl.WebTextBox)(frm, {"txtAmtPayable", "txtAmtPaid", "txtAmtDue"}(i)).Text = amounts(i)
            Next
            Member(Of Button)(frm, "ButtonCustom1").PerformClick()
            Pump()
            Return frm
        End Function

        ''' <summary>The first class's applications all ticked on the new allotment screen and allotted in one board meeting.</summary>
        Protected Function AllotOnScreen(ByVal meeting As String) As frm_ShareAllotment
            Dim frm = OpenChild(New frm_ShareAllotment)
            frm.Sendoption(CommonConstants.AllotformNew, 0)
            frm.Show()
            Pump()
            Member(Of WebControl.WebCombo)(frm, "__n4d7b3ef7300acf70c892d832").SelectedIndex = 0
            Dim total As Double = 0
            For Each row As DataGridViewRow In Member(Of DataGridView)(frm, "__necabcf9456f655b8133caeb0").Rows
                row.Cells(0).Value = True
                total += CDbl(row.Cells(4).Value)
            Next
            Member(Of WebControl.WebTextBox)(frm, "__n01ba4719c80b6fe911b091a7").Text = meeting
            Member(Of DateTimePicker)(frm, "__nef6cbd2161eaea7943ce8693").Checked = True
            Member(Of DateTimePicker)(frm, "__nf299791cddd3d6664f667084").Checked = True
            Member(Of WebControl.WebTextBox)(frm, "__nf9535535516e208e35e9c0e7").Text = CStr(total)
            Member(Of WebControl.WebTextBox)(frm, "__n1f18d650d205d71d934c3646").Text = CStr(total)
            Member(Of Button)(frm, "btnsave").PerformClick()
            Pump()
            Return frm
        End Function
    End Class
End Namespace
