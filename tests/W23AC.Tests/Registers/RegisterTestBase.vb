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

        Protected Shared Sub Pump()
            For i As Integer = 1 To 5
                Application.DoEvents()
            Next
        End Sub
    End Class
End Namespace
