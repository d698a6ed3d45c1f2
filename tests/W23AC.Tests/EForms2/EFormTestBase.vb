Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace EForms2
    ''' <summary>
    ''' A temp database with one saved company (id 1), that company and the year 2023 chosen as
    ''' the login and year choice do; a timer closes the modal message boxes the screens show.
    ''' </summary>
    Public MustInherit Class EFormTestBase
        Implements IDisposable

        Protected ReadOnly m_Folder As String
        Private ReadOnly m_OldPath As String
        Private WithEvents m_Closer As New Timer With {.Interval = 200}
        Protected ReadOnly m_UnderTest As New List(Of Form)
        ''' <summary>The captions of the dialogs closed so far.</summary>
        Protected ReadOnly m_Closed As New List(Of String)

        Protected Sub New()
            m_Folder = Path.Combine(Path.GetTempPath(), "EForms2_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(m_Folder, "DataBase"))
            For Each f In {"CompositionLayer.sql", "Organisation.sql"}
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", f), Path.Combine(m_Folder, "DataBase", f))
            Next
            m_OldPath = DatabaseSetup.DBPath
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb")
            SavedCompany.Save()
            CLSCompny.c_CompId = 1
            Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear = 2023
            m_Closer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Closer.Stop()
            For Each f In m_UnderTest
                If Not f.IsDisposed Then f.Dispose()
            Next
            DatabaseSetup.DBPath = m_OldPath
        End Sub

        ''' <summary>A dialog the test works itself: True when it took the dialog.</summary>
        Protected Drive As Func(Of Form, Boolean)
        Private Sub CloseDialogs() Handles m_Closer.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If Not m_UnderTest.Contains(f) AndAlso f.Modal AndAlso Drive IsNot Nothing AndAlso Drive(f) Then
                    Drive = Nothing
                ElseIf Not m_UnderTest.Contains(f) AndAlso f.Modal Then
                    m_Closed.Add(f.Text & ": " & MessageText(f))
                    If TypeOf f Is NORROTIA.MdiMain Then f.Dispose() Else f.Close()
                End If
            Next
        End Sub

        Private Shared Function MessageText(ByVal f As Form) As String
            Dim fi = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If fi Is Nothing Then Return ""
            Return CStr(fi.GetValue(f))
        End Function

        ''' <summary>Shows the form as its launcher does and lets its load (and background loaders) run.</summary>
        Protected Function Open(Of T As Form)(ByVal frm As T) As T
            m_UnderTest.Add(frm)
            frm.Show()
            Pump()
            Return frm
        End Function

        Protected Shared Sub Pump(Optional ByVal ms As Integer = 600)
            Dim until = Date.Now.AddMilliseconds(ms)
            While Date.Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
        End Sub

        Protected Shared Function Field(Of T As Control)(ByVal form As Control, ByVal name As String) As T
            Return DirectCast(form.Controls.Find(name, True)(0), T)
        End Function

        ''' <summary>A control the screen's designer creates without a name, read from its field.</summary>
        Protected Shared Function Member(Of T)(ByVal form As Object, ByVal name As String) As T
            Const flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance
            Dim p = form.GetType().GetProperty(name, flags)
            If p Is Nothing Then Return DirectCast(form.GetType().GetField(name, flags).GetValue(form), T)
            Return DirectCast(p.GetValue(form), T)
        End Function

        ''' <summary>The control shows with a size, inside its container's client area and under no sibling in front, up to the form.</summary>
        Protected Shared Sub AssertPlaced(ByVal c As Control)
            Assert.True(c.Visible AndAlso c.Width > 0 AndAlso c.Height > 0, c.Name)
            While c.Parent IsNot Nothing AndAlso Not TypeOf c Is Form
                Assert.True(New Drawing.Rectangle(Drawing.Point.Empty, c.Parent.DisplayRectangle.Size).Contains(c.Bounds) OrElse c.Parent.DisplayRectangle.Contains(c.Bounds), c.Name & " " & c.Bounds.ToString() & " lies outside " & c.Parent.DisplayRectangle.ToString())
                Dim p = c.Parent, k = c
                Assert.False(p.Controls.Cast(Of Control)().Any(Function(s) s.Visible AndAlso p.Controls.GetChildIndex(s) < p.Controls.GetChildIndex(k) AndAlso s.Bounds.Contains(k.Bounds)), c.Name & " is covered")
                c = c.Parent
            End While
        End Sub

        ''' <summary>Rows of a table in the temp database.</summary>
        Protected Function Rows(ByVal sql As String, Optional ByVal db As String = "CompositionLayer.mdb") As DataTable
            Dim dt As New DataTable
            Using con As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(m_Folder, "DataBase", db))
                con.Open()
                Using da As New Mono.Data.Sqlite.SqliteDataAdapter(sql, con)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function
    End Class
End Namespace
