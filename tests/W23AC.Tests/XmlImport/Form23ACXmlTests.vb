Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace XmlImport
    ''' <summary>
    ''' Form 23AC XML (M5:352) on a temp database holding one saved company, its figures for the year
    ''' chosen and the year before (as the Form 23AC imports save them), an auditor and a director.
    ''' Needs a display (Xvfb).
    ''' </summary>
    Public Class Form23ACXmlTests
        Implements IDisposable

        Private ReadOnly m_Folder As String
        Private ReadOnly m_OldPath As String
        Private WithEvents m_Closer As New Timer With {.Interval = 300}
        Private ReadOnly m_Messages As New List(Of String)
        Private m_Main As MdiMain

        Public Sub New()
            m_Folder = Path.Combine(Path.GetTempPath(), "Form23ACXml_" & Guid.NewGuid().ToString("N"))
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
            If m_Main IsNot Nothing Then m_Main.Dispose()
            DatabaseSetup.DBPath = m_OldPath
        End Sub

        ' Modal message boxes are closed, and their text kept.
        Private Sub CloseDialogs() Handles m_Closer.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If f.Modal AndAlso f.IsHandleCreated AndAlso Not f.IsDisposed Then
                    Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    m_Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                    f.Close()
                End If
            Next
        End Sub

        Private Shared Sub Exec(ByVal sql As String)
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, "Form23ACXmlTests")
            Dim con As New ConClass("Form23ACXmlTests")
            Assert.True(con.Open())
            Dim cmd As Object = Activator.CreateInstance(GetType(ConClass).Assembly.GetType("System.Data.OleDb.OleDbCommand"))
            cmd.CommandText = sql
            con.ExecuteNonQuery(cmd)
            con.Close()
        End Sub

        Private Shared Sub Pump(ByVal ms As Integer)
            Dim stopAt As Date = Date.Now.AddMilliseconds(ms)
            Do While Date.Now < stopAt
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
        End Sub

        <Fact>
        Public Sub GenerateWritesTheFiguresSavedForTheYear()
            Exec("INSERT INTO DesignationMas (Designation, IsActive) VALUES ('Director', 'A')")
            Exec("INSERT INTO FinancialTag (ElementName, Amount, FYear, FrmType) VALUES ('EquityAndLiabilities', 500000, 2023, 'Form23AC'), ('Assets', 500000, 2023, 'Form23AC'), " &
                 "('EquityAndLiabilities', 400000, 2022, 'Form23AC'), ('Assets', 400000, 2022, 'Form23AC'), ('PropertyPlantAndEquipment', 120000, 2023, 'Form23AC'), ('Revenue', 1500000, 2023, 'ProfitLoss')")
            Exec("INSERT INTO AuditorMaster (auditor_name, display_name) VALUES ('R Shah', 'R Shah')")
            Exec("INSERT INTO DirectorMas (DIN, FName, LName) VALUES ('01234567', 'Asha', 'Rao')")
            m_Main = New MdiMain
            gg_MdiMain = m_Main
            GetType(MdiMain).GetMethod("GenerateXMLToolStripMenuItem_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(m_Main, {m_Main, EventArgs.Empty})
            Pump(800)
            Dim frm As Form = m_Main.MdiChildren.First(Function(f) TypeOf f Is frm_GenerateXml)
            Dim result As String = Path.Combine(Application.StartupPath, "Result" & Date.Now.ToString("yyyyMMdd") & ".xml")
            If File.Exists(result) Then File.Delete(result)
            ' Its Generate button's click (the main window is not shown, so the button can't be clicked).
            Assert.Equal("Generate", frm.Controls.Find("btn_generate", True)(0).Text)
            GetType(frm_GenerateXml).GetMethod("btn_generate_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {frm, EventArgs.Empty})
            Pump(800)
            Assert.True(File.Exists(result), String.Join("|", m_Messages) & " / " & String.Join(",", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.GetType().Name)))
            Dim root = Xml.Linq.XDocument.Load(result).Root
            Assert.Equal("Form23AC", root.Name.LocalName)
            Assert.Equal("1,500,000.00", root.Element("Revenue").Value)
            Assert.Equal("500,000.00", root.Element("Assets").Value)
            Assert.Equal("120,000.00", root.Element("PropertyPlantAndEquipment").Value)
            File.Delete(result)
        End Sub
    End Class
End Namespace
