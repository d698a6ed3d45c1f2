' Base class for the meeting screen tests. The constructor gives each test instance its own temp
' folder holding the CompositionLayer.sql script, points DatabaseSetup.DBPath at a database file
' there, saves a company, sets the current company id to 1 and starts the closer timer. On each
' tick, the timer answers or closes every open form that is neither registered in m_UnderTest nor
' accepted by m_Keep, and records its message text. Dispose undoes all of this: it stops the
' timer, disposes the registered forms, clears the globals that point at them and restores the old
' path. Subclasses use Shown, Field, Run, Exec and Texts to drive the screens.
Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace Meetings
    ''' <summary>
    ''' A temp DB folder with one saved company (CLSCompny.c_CompId), a timer that answers the modal
    ''' message boxes (Yes/OK) and closes every form but those under test.
    ''' </summary>
    Public MustInherit Class MeetingsHarness
        Implements IDisposable

        ''' <summary>
        ''' xUnit creates a new instance for each test, so each test gets its own folder and
        ''' database.
        ''' </summary>
        Protected ReadOnly m_Folder As String
        ''' <summary>
        ''' Restored in Dispose, so later tests use the path in effect before this one.
        ''' </summary>
        Private ReadOnly m_OldPath As String
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread only while messages are pumped, such as
        ''' inside a modal dialog's loop or Application.DoEvents. That is how it reaches message
        ''' boxes that block the test.
        ''' </summary>
        Private WithEvents m_Closer As New Timer With {.Interval = 200}
        ''' <summary>
        ''' Forms listed here are left alone by the closer and disposed in Dispose.
        ''' </summary>
        Protected m_UnderTest As New List(Of Form)
        ''' <summary>
        ''' Each entry has the form "TypeName: text". Tests check these entries, for example for a
        ''' MessageBox prefix or a success message.
        ''' </summary>
        Protected m_Messages As New List(Of String)
        ' Forms a screen opens that the test keeps open (not closed as dialogs).
        Protected m_Keep As Func(Of Form, Boolean) = Function(f) False

        Public Sub New()
            m_Folder = Path.Combine(Path.GetTempPath(), "Meetings_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(m_Folder, "DataBase"))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "CompositionLayer.sql"),
                      Path.Combine(m_Folder, "DataBase", "CompositionLayer.sql"))
            m_OldPath = DatabaseSetup.DBPath
            ' DBPath is switched before SavedCompany.Save, so the company is written into this
            ' test's database.
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb")
            SavedCompany.Save()
            CLSCompny.c_CompId = 1
            m_Closer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' The timer is stopped first, so it cannot act on forms while they are being disposed.
            m_Closer.Stop()
            For Each f As Form In m_UnderTest
                If Not f.IsDisposed Then f.Dispose()
            Next
            ' The global references are cleared only when they point at a form this test
            ' registered, so no later test finds a disposed form through them.
            If m_UnderTest.Contains(NORROTIA.formCollection.frmWrdAutomation) Then NORROTIA.formCollection.frmWrdAutomation = Nothing
            If m_UnderTest.Contains(gg_MdiMain) Then gg_MdiMain = Nothing
            DatabaseSetup.DBPath = m_OldPath
        End Sub

        Private Sub CloseDialogs() Handles m_Closer.Tick
            ' ToList takes a snapshot, because closing forms changes Application.OpenForms while
            ' the loop runs.
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If Not m_UnderTest.Contains(f) AndAlso Not m_Keep(f) Then
                    ' A form type that has a msgbox_text field has its message recorded. Any other
                    ' form has its title recorded.
                    Dim msg = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                    m_Messages.Add(f.GetType().Name & ": " & If(msg IsNot Nothing, CStr(msg.GetValue(f)), f.Text))
                    ' "&Yes" matches once the mnemonic ampersand is removed. "OK" must match
                    ' exactly.
                    Dim yes As Button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes" OrElse b.Text = "OK")
                    ' A form without such a button is closed, except an MdiMain, which is disposed
                    ' instead.
                    If yes IsNot Nothing Then yes.PerformClick() Else If TypeOf f Is NORROTIA.MdiMain Then f.Dispose() Else f.Close()
                End If
            Next
        End Sub

        ''' <summary>
        ''' The form is registered before Show, so a tick during loading cannot close it. DoEvents
        ''' then lets its load and show handlers run.
        ''' </summary>
        Protected Function Shown(Of T As Form)(ByVal f As T) As T
            m_UnderTest.Add(f)
            f.Show()
            Application.DoEvents()
            Return f
        End Function

        Protected Shared Function Field(Of T As Control)(ByVal form As Control, ByVal name As String) As T
            ' Controls.Find with True searches all descendants. Index 0 throws
            ' IndexOutOfRangeException when no control has that name.
            Return DirectCast(form.Controls.Find(name, True)(0), T)
        End Function

        ' Runs a private handler that the screen's key or mouse events run.
        Protected Shared Function Run(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
            ' The overload is chosen from the arguments' runtime types, and names are matched
            ' case-sensitively. A Nothing argument throws before the lookup, and no arguments
            ' selects a parameterless method.
            Return target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, args.Select(Function(a) a.GetType()).ToArray(), Nothing).Invoke(target, args)
        End Function

        ' Runs SQL on the company database through ConClass (rows no reachable screen writes).
        Protected Shared Sub Exec(ByVal sql As String)
            ' Registers a named connection to this test's database, which the ConClass instance
            ' below opens by that name. Each call opens and closes it once.
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "brasatia", DatabaseSetup.DBCompPwd, "MeetingsTest")
            Dim con As Object = New ConClass("MeetingsTest")
            ' The command type is resolved by name from ConClass's assembly and used through late
            ' binding, as is the connection.
            Dim cmd As Object = Activator.CreateInstance(GetType(ConClass).Assembly.GetType("System.Data.OleDb.OleDbCommand"))
            cmd.CommandText = sql
            con.Open()
            con.ExecuteNonQuery(cmd)
            con.Close()
        End Sub

        Protected Shared Function Texts(ByVal list As ListView, ByVal column As Integer) As List(Of String)
            ' Column 0 is the item's own text. Higher columns are its subitems, and a missing
            ' column throws.
            Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(column).Text).ToList()
        End Function

    End Class
End Namespace
