Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace Start
    ''' <summary>
    ''' The start after the registration check, as frm_Splash runs it: frm_LogIN checks the user
    ''' against the chosen company's users, then MdiMain is created and shown. Needs a display
    ''' (build.sh runs the tests under Xvfb).
    ''' </summary>
    Public Class StartPathTests
        Implements IDisposable

        Private ReadOnly m_Folder As String
        Private ReadOnly m_OldPath As String
        Private WithEvents m_Closer As New Timer With {.Interval = 300}

        Public Sub New()
            m_Folder = Path.Combine(Path.GetTempPath(), "StartPathTests_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(m_Folder, "DataBase"))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "CompositionLayer.sql"),
                      Path.Combine(m_Folder, "DataBase", "CompositionLayer.sql"))
            m_OldPath = DatabaseSetup.DBPath
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb")
            ' A company with its user, saved as the company master saves it.
            Dim bll As New W23ACBLL.CompanyMaster
            bll.Data_CompanyList.CompanyName = "Acme Private Limited"
            bll.AddCompanyList()
            bll.Data_Login.LoginName = "admin"
            bll.Data_Login.LoginPassword = "secret"
            bll.AddLogin()
            bll.AddCompanyMaster()
            bll.AddRegisterofficeAdd()
            bll.AddCorporateofficeAdd()
            Assert.True(bll.Insert(BrasatiaException.BrasatiaException.getNewObject()))
            m_Closer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Closer.Stop()
            DatabaseSetup.DBPath = m_OldPath
        End Sub

        ' Message boxes and the start pop-up are modal: close every dialog but the forms under test;
        ' the error dialog's Abort is pressed when asked for, and the exit question answered so.
        Private m_UnderTest As New List(Of Form)
        Private m_ErrorShownOver As Form
        Private m_Abort As Boolean
        Private m_ExitAnswer As String = "Cancel"
        Private Sub CloseDialogs() Handles m_Closer.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If TypeOf f Is ThreadExceptionDialog AndAlso f.Visible Then m_ErrorShownOver = f.Owner
                Dim press = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) (m_Abort AndAlso b.DialogResult = DialogResult.Abort) OrElse (f.GetType().Name = "MessageBoxForm" AndAlso b.Text = m_ExitAnswer))
                If press IsNot Nothing Then
                    If press.DialogResult = DialogResult.Abort Then m_Abort = False
                    f.BeginInvoke(New Action(AddressOf press.PerformClick))
                ElseIf Not m_UnderTest.Contains(f) Then
                    f.Close()
                End If
            Next
        End Sub

        Private Shared Function Field(Of T As Control)(ByVal form As Form, ByVal name As String) As T
            Return DirectCast(form.Controls.Find(name, True)(0), T)
        End Function

        <Fact>
        Public Sub LoginRefusesAWrongPasswordAndLetsTheUserInToTheMainWindow()
            ' The splash is shown first and hidden, as the start runs it (its timer, which would run the
            ' start, stopped); the program ends when it closes.
            Dim splash As New frm_Splash
            m_UnderTest.Add(splash)
            splash.Show()
            CType(GetType(frm_Splash).GetField("_tmr_Start", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(splash), Timer).Stop()
            splash.Hide()
            Dim login As New frm_LogIN
            m_UnderTest.Add(login)
            login.SendOption()
            login.Show()
            Application.DoEvents()
            Field(Of TextBox)(login, "txt_UserName").Text = "admin"
            Field(Of TextBox)(login, "txt_Password").Text = "wrong"
            Field(Of Button)(login, "btn_ok").PerformClick()
            Assert.True(login.Visible)
            Assert.Equal("", Field(Of TextBox)(login, "txt_Password").Text)

            Field(Of TextBox)(login, "txt_Password").Text = "secret"
            Field(Of Button)(login, "btn_ok").PerformClick()
            Assert.False(login.Visible)
            Assert.Equal(1, CLSCompny.c_CompId)

            splash.ShowMain()
            Dim main As MdiMain = gg_MdiMain
            m_UnderTest.Add(main)
            Application.DoEvents()
            ' One menu strip, whose Company menu is the one the launchers are joined to.
            Dim strips = main.Controls.OfType(Of MenuStrip)().ToList()
            Assert.Single(strips)
            Assert.Equal("Company", strips(0).Items(0).Text)

            ' An error that no screen catches (View PDF 21A7C's shell open, say) shows the framework's
            ' error dialog in front of the main window, which answers again once it is dismissed.
            Application.OnThreadException(New System.ComponentModel.Win32Exception("Access denied"))
            Assert.Same(main, m_ErrorShownOver)
            Assert.True(main.Visible AndAlso main.Enabled)
            ' Abort asks whether to exit: Cancel leaves the program running, OK ends it.
            m_Abort = True
            Application.OnThreadException(New System.ComponentModel.Win32Exception("Access denied"))
            Assert.True(main.Visible AndAlso main.Enabled AndAlso Not splash.IsDisposed)
            m_Abort = True
            m_ExitAnswer = "OK"
            Application.OnThreadException(New System.ComponentModel.Win32Exception("Access denied"))
            Assert.True(main.IsDisposed AndAlso splash.IsDisposed)
        End Sub
    End Class
End Namespace
