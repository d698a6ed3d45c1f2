Imports System.IO
Imports System.Windows.Forms
Imports NORROTIA
Imports W23ACDALC
Imports Xunit

Namespace XmlImport
    ''' <summary>
    ''' The XML generation and import jobs, each started as its launcher starts it, on a temp
    ''' database holding one saved company and a chosen year. Needs a display (Xvfb).
    ''' </summary>
    Public Class XmlJobsTests
        Implements IDisposable

        Private ReadOnly m_Folder As String
        Private ReadOnly m_OldPath As String
        Private WithEvents m_Closer As New Timer With {.Interval = 300}
        Private ReadOnly m_UnderTest As New List(Of Form)
        Private ReadOnly m_Messages As New List(Of String)

        Public Sub New()
            m_Folder = Path.Combine(Path.GetTempPath(), "XmlJobs_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(m_Folder, "DataBase"))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "CompositionLayer.sql"),
                      Path.Combine(m_Folder, "DataBase", "CompositionLayer.sql"))
            m_OldPath = DatabaseSetup.DBPath
            DatabaseSetup.DBPath = Path.Combine(m_Folder, "DataBase", "CompositionLayer.mdb")
            Dim bll As New W23ACBLL.CompanyMaster
            bll.Data_CompanyList.CompanyName = "Acme Private Limited"
            bll.AddCompanyList()
            bll.Data_Login.LoginName = "admin"
            bll.Data_Login.LoginPassword = "secret"
            bll.AddLogin()
            bll.Data_CompanyMaster.CompanyCIN = "U12345MH2010PTC123456"
            bll.AddCompanyMaster()
            bll.AddRegisterofficeAdd()
            bll.AddCorporateofficeAdd()
            Assert.True(bll.Insert(BrasatiaException.BrasatiaException.getNewObject()))
            CLSCompny.c_CompId = 1
            Global.Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear = 2023
            m_Closer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Closer.Stop()
            For Each f As Form In m_UnderTest
                If Not f.IsDisposed Then f.Close()
            Next
            DatabaseSetup.DBPath = m_OldPath
        End Sub

        ' Modal message boxes are closed, and their text kept.
        Private Sub CloseDialogs() Handles m_Closer.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If Not m_UnderTest.Contains(f) AndAlso f.Modal Then
                    Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    m_Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                    f.Close()
                End If
            Next
        End Sub

        Private Shared Function Field(Of T As Control)(ByVal form As Form, ByVal name As String) As T
            Return DirectCast(form.Controls.Find(name, True)(0), T)
        End Function

        ' The data layer's own OleDb command (its stand-in over SQLite).
        Private Shared Function Command(ByVal sql As String) As Object
            Dim cmd As Object = Activator.CreateInstance(GetType(ConClass).Assembly.GetType("System.Data.OleDb.OleDbCommand"))
            cmd.CommandText = sql
            Return cmd
        End Function

        Private Shared Function Rows(ByVal sql As String) As DataTable
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, "XmlJobsTests")
            Dim con As New ConClass("XmlJobsTests")
            Assert.True(con.Open())
            Dim ds As DataSet = con.GetDataSet(Command(sql))
            con.Close()
            Return ds.Tables(0)
        End Function

        Private Shared Sub Exec(ByVal sql As String)
            ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "", DatabaseSetup.DBCompPwd, "XmlJobsTests")
            Dim con As New ConClass("XmlJobsTests")
            Assert.True(con.Open())
            con.ExecuteNonQuery(Command(sql))
            con.Close()
        End Sub

        Private Shared Sub Pump(Optional ByVal ms As Integer = 1500)
            Dim stopAt As Date = Date.Now.AddMilliseconds(ms)
            Do While Date.Now < stopAt
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
        End Sub

        <Fact>
        Public Sub Form23ACANewSavesItsRowsAndReloadsThem()
            Exec("INSERT INTO ProductService_Master (ProductServiceCode, ProductServiceDesc) VALUES ('8471', 'Computers')")
            Dim frm As New frm_GenerateXML23ACANew
            m_UnderTest.Add(frm)
            frm.SendOption()
            frm.Show()
            Pump()
            Dim grid = Field(Of DataGridView)(frm, "gdv_23ACA")
            Dim r As Integer = grid.Rows.Add()
            grid.Rows(r).Cells(0).Value = "8471"
            grid.Rows(r).Cells(2).Value = "1500"
            grid.Rows(r).Cells(3).Value = "100"
            grid.Rows(r).Cells(5).Value = "84713010"
            grid.Rows(r).Cells(6).Value = "Laptops"
            Field(Of Button)(frm, "btn_Save").PerformClick()
            Pump(500)
            Dim saved = Rows("SELECT * FROM GenXML23ACA")
            Assert.True(saved.Rows.Count = 1, String.Join("|", m_Messages))
            Assert.Equal("Computers", saved.Rows(0)("Pro_Cat_Desc"))
            Assert.Equal(1500.0, CDbl(saved.Rows(0)("Turnover_Pro_service_Cat")))
            Assert.Equal("84713010", grid.Rows(0).Cells(5).Value)
        End Sub
    End Class
End Namespace
