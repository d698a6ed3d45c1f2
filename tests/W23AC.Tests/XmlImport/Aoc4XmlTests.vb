Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace XmlImport
    ''' <summary>
    ''' AOC-4: the XML screen (M9:324) and the single-file import's auditors (M9:843), on a temp database
    ''' holding one saved company and a chosen year. Needs a display (Xvfb).
    ''' </summary>
    Public Class Aoc4XmlTests
        Implements IDisposable

        Private ReadOnly m_Folder As String
        Private ReadOnly m_OldPath As String
        Private WithEvents m_Closer As New Timer With {.Interval = 300}
        Private ReadOnly m_UnderTest As New List(Of Form)
        Private ReadOnly m_Messages As New List(Of String)
        Private m_Host As Global.System.Net.HttpListener
        Private m_PickFile As String

        Public Sub New()
            m_Folder = Path.Combine(Path.GetTempPath(), "Aoc4Xml_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(m_Folder, "DataBase"))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "CompositionLayer.sql"),
                      Path.Combine(m_Folder, "DataBase", "CompositionLayer.sql"))
            m_OldPath = DatabaseSetup.DBPath
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb")
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, DatabaseSetup.DBOrganisation)
            SavedCompany.Save(setFields:=Sub(bll) bll.Data_CompanyMaster.CompanyCIN = "U12345MH2010PTC123456")
            CLSCompny.c_CompId = 1
            Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear = 2023
            m_Closer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Closer.Stop()
            For Each f As Form In m_UnderTest
                If Not f.IsDisposed Then f.Close()
            Next
            NORROTIA.My.MySettings.Default("McaHost") = "http://127.0.0.1"
            If m_Host IsNot Nothing Then m_Host.Close()
            DatabaseSetup.DBPath = m_OldPath
        End Sub

        ' Modal message boxes are closed, and their text kept.
        Private Sub CloseDialogs() Handles m_Closer.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If m_PickFile IsNot Nothing AndAlso f.Modal AndAlso f.GetType().FullName.Contains("CommonDialog") Then
                    ' Mono's file dialog: the file name goes into its name box, then Open.
                    Dim all = f.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(c.Controls.Cast(Of Control)())).ToList()
                    all.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso Not c.Text.Contains("(*.")).Text = m_PickFile
                    all.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                    m_PickFile = Nothing
                ElseIf Not m_UnderTest.Contains(f) AndAlso f.Modal AndAlso f.IsHandleCreated AndAlso Not f.IsDisposed Then
                    Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    m_Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                    f.Close()
                End If
            Next
        End Sub

        Private Shared Function Rows(ByVal sql As String) As DataTable
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, "Aoc4XmlTests")
            Dim con As New ConClass("Aoc4XmlTests")
            Assert.True(con.Open())
            Dim cmd As Object = Activator.CreateInstance(GetType(ConClass).Assembly.GetType("System.Data.OleDb.OleDbCommand"))
            cmd.CommandText = sql
            Dim ds As DataSet = con.GetDataSet(cmd)
            con.Close()
            Return ds.Tables(0)
        End Function

        Private Shared Sub Pump(Optional ByVal ms As Integer = 1500)
            Dim stopAt As Date = Date.Now.AddMilliseconds(ms)
            Do While Date.Now < stopAt
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
        End Sub

        Private Shared Function Fixture(ByVal name As String) As String
            Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
            Do Until File.Exists(Path.Combine(dir.FullName, "XmlImport", name))
                dir = dir.Parent
            Loop
            Return Path.Combine(dir.FullName, "XmlImport", name)
        End Function

        ' The prefill host (McaHost setting, on this machine) answers every request with the fixture.
        Private Sub StartMcaHost()
            Dim probe As New Global.System.Net.Sockets.TcpListener(Global.System.Net.IPAddress.Loopback, 0)
            probe.Start()
            Dim port As Integer = CType(probe.LocalEndpoint, Global.System.Net.IPEndPoint).Port
            probe.Stop()
            m_Host = New Global.System.Net.HttpListener
            m_Host.Prefixes.Add("http://127.0.0.1:" & port & "/")
            m_Host.Start()
            Dim answer As Byte() = File.ReadAllBytes(Fixture("McaPrefillAnswer.html"))
            Dim server As New Threading.Thread(Sub()
                                                   Try
                                                       Do
                                                           Dim ctx = m_Host.GetContext()
                                                           ctx.Response.OutputStream.Write(answer, 0, answer.Length)
                                                           ctx.Response.Close()
                                                       Loop
                                                   Catch ex As Exception
                                                   End Try
                                               End Sub) With {.IsBackground = True}
            server.Start()
            NORROTIA.My.MySettings.Default("McaHost") = "http://127.0.0.1:" & port
        End Sub

        <Fact>
        Public Sub AOC4ImportWritesTheFilingsAuditors()
            StartMcaHost()
            Dim objImport As New ClsImportMultiXMLFormAoc4
            GetType(ClsImportMultiXMLFormAoc4).GetField("tempSourceFolder", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(objImport, Path.Combine(m_Folder, "aoc_4.xml"))
            m_PickFile = Fixture("Aoc4Auditors.xml")
            objImport.ImportSingle_MGT7_Aoc4()
            Pump(300)
            ' Each auditor is in the auditor master, its filing details beside it, and its SRN is saved.
            Dim auditors = Rows("SELECT a.display_name, d.EngagementName, d.SoftwareName, d.FlagAud FROM AuditorMaster a JOIN AuditorFilingDetail d ON d.AuditorMasId = a.id ORDER BY a.id")
            Assert.True(auditors.Rows.Count = 2, String.Join("|", m_Messages))
            Assert.Equal("Shah and Co", auditors.Rows(0)(0))
            Assert.Equal("R Shah", auditors.Rows(0)(1))
            Assert.Equal("SAP", auditors.Rows(1)(2))
            Assert.Equal(0L, CLng(auditors.Rows(1)(3)))
            Assert.Equal(2, Rows("SELECT s.SRN FROM tblAuditorSRN s JOIN AuditorMaster a ON a.id = s.AuditorMasId").Rows.Count)
        End Sub
        ' A control of the screen by its field name (its designer gives the controls no names).
        Private Shared Function Ctl(Of T As Control)(ByVal frm As Form, ByVal name As String) As T
            Return DirectCast(frm.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(frm), T)
        End Function

        <Fact>
        Public Sub AOC4XmlHoldsTheValuesSavedOnItsScreen()
            ' As its menu item (M9:324) opens it.
            Dim frm As New frm_GenerateXmlNew
            m_UnderTest.Add(frm)
            frm.SendOption("Equity Capital")
            frm.Show()
            Pump()
            Ctl(Of TextBox)(frm, "txtInfo14").Text = "Acme Auditors"
            Ctl(Of TextBox)(frm, "txtInfo15").Text = "first"
            Ctl(Of RadioButton)(frm, "rdoInfo29b").Checked = True
            Ctl(Of TextBox)(frm, "txt_frmAuthCapital").Text = "500000"
            Ctl(Of Button)(frm, "btn_Save").PerformClick()
            Pump(500)
            Ctl(Of TextBox)(frm, "txtInfo15").Text = "second"
            Ctl(Of Button)(frm, "btn_Save").PerformClick()
            Pump(500)
            Assert.Contains("Data saved successfully.", m_Messages)
            Dim before = Directory.GetFiles(Application.StartupPath, "XmlData_*.xml")
            Ctl(Of Button)(frm, "BtnGenerate").PerformClick()
            Pump(500)
            For Each f As Form In Application.OpenForms.OfType(Of frm_ViewSummary)().ToList()
                f.Close()
            Next
            Dim made = Directory.GetFiles(Application.StartupPath, "XmlData_*.xml").Except(before).ToList()
            Assert.True(made.Count = 1, String.Join("|", m_Messages))
            Dim xml As String = File.ReadAllText(made(0))
            File.Delete(made(0))
            ' The latest value of each item saved for the year, under the item's name.
            Dim root = Global.System.Xml.Linq.XDocument.Parse(xml).Root
            Assert.Equal("FormAOC4", root.Name.LocalName)
            Assert.Equal("Acme Auditors", root.Element("Info14").Value.Trim())
            Assert.Equal("second", root.Element("Info15").Value.Trim())
            Assert.Single(root.Elements("Info15"))
            Assert.Equal("2", root.Element("Info29").Value.Trim())
            Assert.Equal("500000", root.Element("frmAuthCapital").Value.Trim())
            ' Opened again for the year, the screen shows the values saved last.
            frm.Close()
            Dim again As New frm_GenerateXmlNew
            m_UnderTest.Add(again)
            again.SendOption("Equity Capital")
            again.Show()
            Pump()
            Assert.Equal("second", Ctl(Of TextBox)(again, "txtInfo15").Text)
            Assert.True(Ctl(Of RadioButton)(again, "rdoInfo29b").Checked)
            Assert.Equal("500000", Ctl(Of TextBox)(again, "txt_frmAuthCapital").Text)
        End Sub
    End Class
End Namespace
