Imports System.IO
Imports System.Xml

''' <summary>
''' Program-wide names that the screens, the splash and the MDI window share and that no file held:
''' the registration flags (gg_*), the MDI parent slots, the program's name and version, and the
''' splash's local-database steps.
''' </summary>
Public Module ProgramGlobals

    ' Registration state, filled in by frm_Splash from the registration classes.
    Public gg_IsDemo As Boolean = False
    Public gg_AppDemo As Boolean = False
    Public gg_IsCombo As Boolean = False
    Public gg_CDKey As String = ""
    Public gg_CDKeyNew As String = ""
    Public gg_CDKeyOld As String = ""
    Public gg_RegID As String = ""
    Public gg_RgdDate As Double
    Public gg_SrvCurrDate As Double
    Public gg_Is2012 As Boolean
    Public gg_Is2013 As Boolean
    Public gg_Is2014 As Boolean
    Public gg_Is2015 As Boolean
    Public gg_Is2016 As Boolean
    Public gg_Is2017 As Boolean
    Public gg_Is2018 As Boolean
    Public gg_Is2019 As Boolean

    ' Plain stand-in for the licence-exchange key: the key is hidden and none is made here.
    Public ReadOnly UC_CCCD As String = ""

    ''' <summary>The MDI window frm_Splash creates; every MDI parent slot below is this one window.</summary>
    Public Property gg_MdiMain As MdiMain
        Get
            Return Global.A.FormInstances.objMdiMain
        End Get
        Set(ByVal value As MdiMain)
            Global.A.FormInstances.objMdiMain = value
        End Set
    End Property

    Public ReadOnly Property frmMdiMain As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property

    Public ReadOnly Property MIDI As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property

    Public ReadOnly Property AOC4MdiMainForm As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property

    Public ReadOnly Property M_APP_NAME As String
        Get
            Return My.Application.Info.Title
        End Get
    End Property

    Public ReadOnly Property M_APP_VERSION As Integer
        Get
            Return My.Application.Info.Version.Major
        End Get
    End Property

    Public ReadOnly Property M_APP_VERSION_MINOR As Integer
        Get
            Return My.Application.Info.Version.Minor
        End Get
    End Property

    ' The local database (DataBase\Organisation.mdb beside the program); Access files have no user.
    Public Const M_DB_NAME As String = "Organisation"
    Public Const M_DB_USER As String = ""
    Public Const M_DB_PASS As String = ""

    Private ReadOnly Property DataBaseFolder As String
        Get
            Return Path.Combine(Application.StartupPath, "DataBase")
        End Get
    End Property

    ''' <summary>
    ''' True when the local database named in the site configuration can be had: the data layer
    ''' creates the file on first open from the SQL that ships beside it.
    ''' </summary>
    Public Function GetLocalDb(ByVal dbName As String, ByVal dbUser As String, ByVal dbPass As String, ByVal configFile As String) As Boolean
        Return File.Exists(Path.Combine(DataBaseFolder, dbName & ".mdb")) OrElse File.Exists(Path.Combine(DataBaseFolder, dbName & ".sql"))
    End Function

    ' The data layer creates and fills the database on first open, so the splash's database steps
    ' have nothing left to do here.
    Public Sub DropLocalDatabase()
    End Sub

    Public Sub CreateLocalDatabase()
    End Sub

    Public Sub CopyBaseTable()
    End Sub

    Public Sub CopyNewtable()
    End Sub

    Public Sub ExecuteLookupScript()
    End Sub

    Public Sub SynchroniseComplete()
    End Sub

    Public Sub FinalDBChk()
    End Sub

    Public Sub GenrateDict()
    End Sub

    Public Sub GenerateLevel()
    End Sub

    Public Sub genfactlist()
    End Sub

    Public Function CheckLevelData() As Boolean
        Return True
    End Function

    Public Function SynchroniseBaseTable() As Boolean
        Return True
    End Function

    Public Function IsSnapshotUpdateRequire() As Boolean
        Return False
    End Function

    Public Function SetSnapshotVersion() As Boolean
        Return True
    End Function

    ''' <summary>A word-template update is waiting while Unique23.txt stands beside the program.</summary>
    Public Function IsWordSiteUpdateRequire() As Boolean
        Return File.Exists(Path.Combine(Application.StartupPath, "Unique23.txt"))
    End Function

    Public Function SetWordSiteVersion() As Boolean
        Return True
    End Function

End Module

''' <summary>The open screens that the launchers keep, one slot each, and the MDI window they sit in.</summary>
Public Module formCollection

    Public ReadOnly Property MDImain As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property

    Public FORMDPT_3 As FORMDPT_3
    Public Form28 As frm_FormGNL2
    Public Form29 As frm_FormGNL3
    Public FormADT_1 As FormADT_1
    Public FormCHG7 As FormCHG7
    Public FormCHGExcel As FrmCHGExcel
    Public FormMBP As Form_MBP
    Public FormMBPExcel As Frm_MBPExcel1
    Public FormMGT_15vb As FormMGT_15vb
    Public FormRegister As FormRegister
    Public FrmMBP3Excel As FrmMBP_3Excel
    Public FrmRegisterMBP3 As RegisterMBP_3
    Public Frm_Form23 As frm_Form23
    Public Frm_RegKmp_Ex As RegisterKmp_Ex
    Public frm18 As frm_Form18
    Public frmAuthorisedCapital As frm_AuthorisedCapital
    Public frmForm32 As frm_Form32
    Public frmIssuedCapital As frm_issuedcaptial
    Public frmLeadgerFolio As frm_LedgerFolio
    Public frmListtransferdetail As ListTransferdetail
    Public frmPaidUpShareCapital As frm_PaidUpShareCapital
    Public frmRegisterMBP4 As RegisterMBP_4
    Public frmSelectFormat As SelectFormat
    Public frmShareAllotment As frm_ShareAllotment
    Public frmShareAllotmentList As frm_ShareAllotmentList
    Public frmShareApplicationMaster As frm_ShareApplicationMaster
    Public frmShareApplicationMasterNewUpdate As frm_ShareApplicationMaster_NewOrUpdate
    Public frmSharePaymentDetail As frm_SharePaymentDetail
    Public frmTransdetails As Frm_Transdetails
    Public frmWrdAutomation As frmWrdAutomation
    Public frm_CompanyMas As Frm_CompanyMas
    Public frmform1A As frm_Form1A

End Module

''' <summary>Plain stand-in for the web-service credentials: they are hidden and none are held here.</summary>
Public NotInheritable Class UWebConst
    Public Shared ReadOnly UC_USER As String = ""
    Public Shared ReadOnly UC_PASS As String = ""
End Class

''' <summary>The company the user is working on.</summary>
Public NotInheritable Class CLSCompny
    Public Shared c_CompId As Integer
    ''' <summary>The company's number in the program's register, which the e-form launchers pass as its id.</summary>
    Public Shared ReadOnly Property c_CoRegNo As String
        Get
            Return CStr(c_CompId)
        End Get
    End Property
    Public Shared c_CoName As String = ""
    Public Shared xmlFilepath As String = ""
    Public Shared FinancialYearSet As Boolean

    ''' <summary>Records whether the company has its financial year set.</summary>
    Public Shared Sub compy_finalcialYear(ByVal value As Boolean)
        FinancialYearSet = value
    End Sub
End Class

''' <summary>
''' Registration and set-up helpers of the single-database edition: the event and error logs beside
''' the program, the proxy settings that Frm_ProxySettings saves, and the connection file check.
''' </summary>
Public NotInheritable Class GENRSA_SingleDB

    Private Shared Sub AppendLine(ByVal fileName As String, ByVal text As String)
        Try
            File.AppendAllText(Path.Combine(Application.StartupPath, fileName), DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & text & Environment.NewLine)
        Catch ex As Exception
        End Try
    End Sub

    Public Shared Sub WriteToELG(ByVal text As String)
        AppendLine("EventLog.txt", text)
    End Sub

    Public Shared Sub WriteToErrLog(ByVal text As String)
        AppendLine("ErrLog.txt", text)
    End Sub

    ''' <summary>The site configuration the splash reads stands beside the program.</summary>
    Public Shared Function IsConFileExist() As Boolean
        Return File.Exists(Path.Combine(Application.StartupPath, "SiteConfig.xml"))
    End Function

    ''' <summary>
    ''' Plain stand-in: the configuration files are kept encrypted by a scheme no file holds, so
    ''' nothing is read and "" is returned.
    ''' </summary>
    Public Shared Function XMLDecrypt(ByVal fileName As String, ByVal key As String) As String
        Return ""
    End Function

    ''' <summary>
    ''' The registration-year check asks the licence service, which is not reachable here: it grants
    ''' nothing and leaves the year flags as the splash set them.
    ''' </summary>
    Public Shared Sub CheckRegYear()
    End Sub

    ''' <summary>Reads SystemData\ProxySettings.xml as Frm_ProxySettings writes it; no file gives no proxy.</summary>
    Public Shared Sub GetProxySetting(ByVal startupPath As String, ByRef proxy As String, ByRef port As Integer, ByRef domain As String, ByRef user As String, ByRef pass As String)
        Dim file As String = Path.Combine(startupPath, "SystemData", "ProxySettings.xml")
        If Not System.IO.File.Exists(file) Then Exit Sub
        Try
            Dim xmlDoc As New XmlDocument()
            xmlDoc.Load(file)
            proxy = xmlDoc.SelectSingleNode("Proxy/Settings/proxyserver").InnerText
            port = CInt(Val(xmlDoc.SelectSingleNode("Proxy/Settings/proxyport").InnerText))
            user = xmlDoc.SelectSingleNode("Proxy/Settings/proxyusername").InnerText
            pass = xmlDoc.SelectSingleNode("Proxy/Settings/password").InnerText
        Catch ex As Exception
        End Try
    End Sub

End Class

''' <summary>Run-time switches of the program.</summary>
Public NotInheritable Class MyVariables
    Public Shared LiveStatus As Boolean = False
    Public Shared Security As Boolean = False
    Public Shared remote As Boolean = False

    Public Shared ReadOnly Property ProjectName As String
        Get
            Return M_APP_NAME
        End Get
    End Property
End Class

''' <summary>
''' Shared constants of the screens: empty and zero defaults, the table names of the company
''' DataSets, and the option words the launchers pass to Sendoption. The names of the helper
''' programs and documents shipped beside the program are held by no file and stay "".
''' </summary>
Public NotInheritable Class CommonConstants
    Public Const StrBlank As String = ""
    Public Const StrZero As String = "0"
    Public Const StrDblZero As String = "0.00"
    Public Const IntZero As Integer = 0
    Public Const dblZero As Double = 0
    Public Const BoolTrue As Boolean = True
    Public Const BoolFalse As Boolean = False

    Public Const TbOrg As String = "Tb_Org"
    Public Const TbOrgAC As String = "Tb_OrgAC"
    Public Const TbOrgFIN As String = "Tb_OrgFIN"
    Public Const TbOrgDIR As String = "Tb_OrgDIR"
    Public Const TbOrgAD As String = "Tb_OrgAD"
    Public Const TbRoc As String = "Tb_Roc"

    Public Const AllotformNew As String = "New"
    Public Const AllotformUpdate As String = "Update"
    Public Const appformUpdate As String = "Update"
    Public Const folioformupdate As String = "Update"
    Public Const sharepayupdate As String = "Update"
    Public Const DisplaySpecBank As String = "Display"

    Public Const VbExeFile As String = ""
    Public Const ExefilepathChangefiscaly As String = ""
    Public Const Ie_eVoteNewFormat_fileName As String = ""
    Public Const Webf_mgt11_fileName As String = ""
    Public Const Webf_MGT_14FileName As String = ""
    Public Const Webf_46fileName As String = ""
    Public Const WebfMgt8_filename As String = ""
    Public Const WebfMGt7_fileName As String = ""
End Class
