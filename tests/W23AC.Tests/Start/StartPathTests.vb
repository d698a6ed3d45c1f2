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

        ' Message boxes and the start pop-up are modal: close every dialog but the forms under test.
        Private m_UnderTest As New List(Of Form)
        Private m_ErrorShownOver As Form
        Private Sub CloseDialogs() Handles m_Closer.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If TypeOf f Is ThreadExceptionDialog AndAlso f.Visible Then m_ErrorShownOver = f.Owner
                If Not m_UnderTest.Contains(f) Then f.Close()
            Next
        End Sub

        Private Shared Function Field(Of T As Control)(ByVal form As Form, ByVal name As String) As T
            Return DirectCast(form.Controls.Find(name, True)(0), T)
        End Function

        <Fact>
        Public Sub LoginRefusesAWrongPasswordAndLetsTheUserInToTheMainWindow()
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

            Dim splash As New frm_Splash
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
            main.Close()
        End Sub
    End Class
End Namespace
