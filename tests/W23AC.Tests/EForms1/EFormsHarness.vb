Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace EForms1
    ''' <summary>
    ''' A saved company, the year chosen and the main window, as the e-form launchers need them;
    ''' message boxes are closed by a timer and their texts kept. Each test has its own DB folder.
    ''' </summary>
    Public MustInherit Class EFormsHarness
        Implements IDisposable

        Protected ReadOnly m_Folder As String
        Private ReadOnly m_OldPath As String
        Private WithEvents m_Closer As New Timer With {.Interval = 200}
        Protected m_UnderTest As New List(Of Form)
        Protected Main As MdiMain
        Protected Const Year As Integer = 2020

        Protected Sub New()
            m_Folder = Path.Combine(Path.GetTempPath(), "EForms1_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(m_Folder, "DataBase"))
            For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase"), "*.sql")
                File.Copy(f, Path.Combine(m_Folder, "DataBase", Path.GetFileName(f)))
            Next
            m_OldPath = DatabaseSetup.DBPath
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb")
            SavedCompany.Save()
            CLSCompny.c_CompId = 1
            Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear = Year
            m_Closer.Start()
            Main = New MdiMain
            m_UnderTest.Add(Main)
            gg_MdiMain = Main
            Main.Show()
            Application.DoEvents()
            Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear = Year
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_UnderTest.Clear()
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If TypeOf f Is NORROTIA.MdiMain Then f.Dispose() Else f.Close()
                Pump(100)
            Next
            m_Closer.Stop()
            DatabaseSetup.DBPath = m_OldPath
        End Sub

        Protected Messages As New List(Of String)
        ''' <summary>The file the next save dialog is answered with (its name typed, then Save).</summary>
        Protected SaveAs As String
        ''' <summary>A dialog the test works itself: True when it took the dialog.</summary>
        Protected Drive As Func(Of Form, Boolean)
        Private Sub CloseDialogs() Handles m_Closer.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If Not m_UnderTest.Contains(f) AndAlso f.Modal AndAlso SaveAs IsNot Nothing AndAlso f.GetType().FullName.Contains("CommonDialog") Then
                    XmlImport.XmlJobsTests.AnswerFileDialog(f, SaveAs)
                    SaveAs = Nothing
                ElseIf Not m_UnderTest.Contains(f) AndAlso f.Modal AndAlso Drive IsNot Nothing AndAlso Drive(f) Then
                    Drive = Nothing
                ElseIf Not m_UnderTest.Contains(f) AndAlso f.Modal Then
                    ' A message box keeps its text in a field of Mono's own.
                    Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                    Messages.Add(f.Text & ":" & String.Join("|", f.Controls.Cast(Of Control).Select(Function(c) c.Text)) & If(text Is Nothing, "", ":" & CStr(text.GetValue(f))))
                    If TypeOf f Is NORROTIA.MdiMain Then f.Dispose() Else f.Close()
                End If
            Next
        End Sub

        Protected Shared Sub Pump(Optional ByVal ms As Integer = 600)
            Dim t = Date.Now.AddMilliseconds(ms)
            While Date.Now < t
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
        End Sub

        ''' <summary>Runs a launcher (a private handler of the main window or its user control).</summary>
        Protected Sub Launch(ByVal target As Object, ByVal name As String)
            target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, Type.EmptyTypes, Nothing).Invoke(target, Nothing)
            Pump()
        End Sub

        Protected Function Opened(Of T As Form)() As T
            Dim f = Application.OpenForms.OfType(Of T)().LastOrDefault()
            If f IsNot Nothing AndAlso Not m_UnderTest.Contains(f) Then m_UnderTest.Add(f)
            Return f
        End Function

        Protected Shared Function Field(Of T)(ByVal target As Object, ByVal name As String) As T
            Dim ty = target.GetType()
            While ty IsNot Nothing
                Dim fi = ty.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
                If fi IsNot Nothing Then Return CType(fi.GetValue(target), T)
                Dim pi = ty.GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
                If pi IsNot Nothing Then Return CType(pi.GetValue(target, Nothing), T)
                ty = ty.BaseType
            End While
            Throw New MissingMemberException(name)
        End Function

        ''' <summary>A user's click (its OnClick) on a control placed inside the form.</summary>
        Protected Shared Sub Press(ByVal c As Control)
            AssertPlaced(c)
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
            Pump()
        End Sub

        ''' <summary>The control is shown with a size and lies, through each container, inside the form (a scrolling page by its whole area), under no other control.</summary>
        Protected Shared Function AssertPlaced(Of T As Control)(ByVal c As T) As T
            Assert.True(c.Width > 0 AndAlso c.Height > 0 AndAlso c.Visible, c.Name & " has no size")
            Dim part As Control = c
            While Not TypeOf part Is Form
                Assert.NotNull(part.Parent)
                Dim page = TryCast(part.Parent, ScrollableControl)
                Dim area = If(page IsNot Nothing AndAlso page.AutoScroll, page.DisplayRectangle, part.Parent.ClientRectangle)
                Assert.True(area.Contains(part.Bounds), part.Name & " lies outside " & part.Parent.Name)
                Dim p = part ' not stacked under a control in front of it
                Assert.False(p.Parent.Controls.Cast(Of Control).Take(p.Parent.Controls.GetChildIndex(p)).Any(Function(s) s.Visible AndAlso s.Bounds.IntersectsWith(p.Bounds)), p.Name & " lies under another control")
                part = part.Parent
            End While
            Return c
        End Function

        ''' <summary>Rows of the company's database, read through the data layer's own connection.</summary>
        Protected Function Query(ByVal sql As String) As DataTable
            Dim dalc As New FormGNL2_DALC(1)
            Dim con As New ConClass(DatabaseSetup.DBComp & "1" & ".mdb")
            con.Open()
            Dim cmd As Object = Activator.CreateInstance(GetType(ConClass).Assembly.GetType("System.Data.OleDb.OleDbCommand"))
            cmd.CommandText = sql
            Dim ds As DataSet = con.GetDataSet(cmd)
            con.Close()
            Return If(ds.Tables.Count > 0, ds.Tables(0), Nothing)
        End Function
    End Class
End Namespace
