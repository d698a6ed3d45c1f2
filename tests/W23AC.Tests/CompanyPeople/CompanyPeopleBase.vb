Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace CompanyPeople
    ''' <summary>
    ''' What the company and people tests share: a temp DB folder with company 1 ("Acme Private
    ''' Limited", admin / secret) saved as the company master saves it and chosen as the company
    ''' worked on, and a timer closing the modal message boxes (their texts are kept in Shown).
    ''' </summary>
    Public MustInherit Class CompanyPeopleBase
        Implements IDisposable

        Protected ReadOnly Folder As String
        Private ReadOnly m_OldPath As String
        Private WithEvents m_Closer As New Timer With {.Interval = 200}
        Protected ReadOnly UnderTest As New List(Of Form)
        Protected ReadOnly Shown As New List(Of String)
        ' The button a message box is answered with (None: it is closed).
        Protected Answer As DialogResult = DialogResult.None
        ' Answers a dialog the test drives itself (True: answered, so it is not closed).
        Protected OnDialog As Func(Of Form, Boolean) = Function(f) False

        Protected Sub New()
            Folder = Path.Combine(Path.GetTempPath(), "CompanyPeople_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(Folder, "DataBase"))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "CompositionLayer.sql"),
                      Path.Combine(Folder, "DataBase", "CompositionLayer.sql"))
            m_OldPath = DatabaseSetup.DBPath
            DatabaseSetup.DBPath = Path.Combine(Folder, "DataBase", "CompositionLayer.mdb")
            AddCompany("Acme Private Limited")
            CLSCompny.c_CompId = 1
            m_Closer.Start()
        End Sub

        Protected Shared Sub AddCompany(ByVal name As String)
            SavedCompany.Save(name, Sub(bll) bll.Data_CompanyList.DisplayName = name)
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
                If Not UnderTest.Contains(f) AndAlso Not TypeOf f Is MdiMain AndAlso Not OnDialog(f) Then
                    ' Mono's message box draws its text (field msgbox_text) instead of holding it in a control.
                    Dim fi = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                    Shown.Add(f.Text & "|" & If(fi Is Nothing, "", CStr(fi.GetValue(f))))
                    Dim answerWith = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) Answer <> DialogResult.None AndAlso b.Text.Replace("&", "") = Answer.ToString())
                    If answerWith IsNot Nothing Then answerWith.PerformClick() Else If TypeOf f Is NORROTIA.MdiMain Then f.Dispose() Else f.Close()
                End If
            Next
        End Sub

        ''' <summary>Shows the form as its launcher does and lets it load.</summary>
        Protected Function Open(Of T As Form)(ByVal frm As T) As T
            UnderTest.Add(frm)
            frm.Show()
            Application.DoEvents()
            Return frm
        End Function

        Protected Shared Function Field(Of T As Control)(ByVal form As Control, ByVal name As String) As T
            Return DirectCast(form.Controls.Find(name, True)(0), T)
        End Function

        ' A control a user reaches: it has a size and lies inside its container.
        Protected Shared Sub AssertPlaced(ByVal c As Control)
            Assert.True(c.Width > 0 AndAlso c.Height > 0 AndAlso c.Parent.ClientRectangle.Contains(c.Bounds), c.Name & " is not placed inside " & c.Parent.Name)
        End Sub

        ' A control the form holds under a field name but gives no Name.
        Protected Shared Function Member(Of T)(ByVal form As Object, ByVal name As String) As T
            Return DirectCast(form.GetType().GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(form), T)
        End Function

        Protected Shared Function Invoke(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
            Return target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).Invoke(target, args)
        End Function

        ''' <summary>Runs a query on the test database.</summary>
        Protected Function Query(ByVal sql As String) As DataTable
            Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & DatabaseSetup.DBPath)
                cn.Open()
                Dim dt As New DataTable
                Using da As New Mono.Data.Sqlite.SqliteDataAdapter(sql, cn)
                    da.Fill(dt)
                End Using
                Return dt
            End Using
        End Function
    End Class
End Namespace
