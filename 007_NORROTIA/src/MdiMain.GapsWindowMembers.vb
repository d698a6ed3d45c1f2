' Members that the pieces of MdiMain use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class MdiMain
    ' The INC-1 filing opened from its chooser (frm_Form1A_NewOrUpdate).
    Friend frmForms1A As frm_Form1A
    Friend Const AuditorCompAddress As String = ""
    Friend bln_IsCombo As Boolean
    Friend bln_IsNetWork As Boolean
    Friend ReadOnly Property CAPTION As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend Function CheckForFinacialYearAvilable(ByVal arg1 As Object) As Boolean
        Return False
    End Function
    ' Starts the update worker (bgw_DoWork): it downloads the server's version file and compares.
    Public Sub CheckForUpdate()
        If Not __n988af319139bfea146ca2abd.IsBusy Then __n988af319139bfea146ca2abd.RunWorkerAsync()
    End Sub
    ' True when the form's XML may be made: a company is worked on and its year chosen; else says why.
    Public Function ChkValue(ByVal formCode As Object) As Boolean
        If CLSCompny.c_CompId > 0 AndAlso FinYear > 0 Then Return Fnavoidinggeneratexml(formCode)
        MessageBox.Show("Open a company and choose its financial year before making the " & CStr(formCode) & " XML.", M_APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return False
    End Function
    ' The company worked on.
    Friend ReadOnly Property ComID As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend NotInheritable Class Common_BoardMeetingConst
        Public Const sharebMasterBmaster As Integer = 0
        Public Const sharebmaster As Integer = 0
    End Class
    Friend ReadOnly Property COYID As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend Const csDisabled As Boolean = False
    Friend Const csEnabled As Boolean = True
    ' The form types the financial screens save and read their data under: the business details
    ' (23ACA parameters, detailed profit and loss) and the AOC-4 financial statements.
    Friend Const csEnabledA As String = "Telecom Business Details"
    Friend Const csGenerateXml As String = "AOC-4"
    Friend Function ENVSChkValidate() As Object
        Return Nothing
    End Function
    ' The open type of the first password setting: a save closes the dialog (frm_LoginPWSetting).
    Friend Const FirstCall As Short = 1
    Friend gbln63A As Boolean
    Friend gbln63AWOCBooks As Boolean
    ' The demo flag is the program's own (set by the registration check).
    Friend ReadOnly Property gblnDemoVersion As Boolean
        Get
            Return gg_IsDemo
        End Get
    End Property
    Friend Const gblnNo As Integer = 0
    Friend gblnOnlyForSMCDemo As Boolean
    Friend Const gblnYes As Boolean = True
    ' The entity the warnings and autofill checks are read for: the company worked on.
    Friend ReadOnly Property gEntityNumber As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    ' The e-form launchers pass the company as GetassType and the financial year as GetBizsno.
    Friend ReadOnly Property GetassType As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend ReadOnly Property GetBizsno As Integer
        Get
            Return FinYear
        End Get
    End Property
    ' The company count the title shows after the year is chosen: the one the registration's title shows (GetNoOfSubComp).
    Friend Function GetCompCount() As Integer
        Return GetNoOfSubComp()
    End Function
    ' Work is kept per financial year: the main window asks for the year when it loads (frmLoad).
    Friend Const gFinWiseNo As Integer = 1
    ' The financial year worked on runs from 1 April of FinYear to 31 March of the next year.
    Friend ReadOnly Property gFinFrom As Date
        Get
            Return New Date(Math.Max(FinYear, 1), 4, 1)
        End Get
    End Property
    Friend ReadOnly Property gFinTo As Date
        Get
            Return gFinFrom.AddYears(1).AddDays(-1)
        End Get
    End Property
    Friend ReadOnly Property strFYFrom As Date
        Get
            Return gFinFrom
        End Get
    End Property
    Friend ReadOnly Property strFYTo As Date
        Get
            Return gFinTo
        End Get
    End Property
    ' Form 3B for the company worked on and the year chosen: its total employees and their remuneration (read
    ' by frm3B_btn from Comp_TEMP), written as a document under Temp for the report viewer (PrintToCrystalReport).
    Friend Sub Gform3B(ByVal employees As Object, ByVal remuneration As Object, ByVal arg3 As Object, ByVal arg4 As Object)
        Dim folder As String = IO.Path.Combine(Application.StartupPath, "Temp")
        IO.Directory.CreateDirectory(folder)
        m_Form3BFile = IO.Path.Combine(folder, "Form3B_" & GetassType & "_" & GetBizsno & ".doc")
        Dim doc As Word.Document = New Word.Application().Documents.Add()
        doc.Content.Text = "Form 3B" & vbCr & CLSCompny.c_CoName & vbCr & "Financial year " & gFinFrom.ToString("dd-MMM-yyyy") & " to " & gFinTo.ToString("dd-MMM-yyyy") & vbCr &
            "Total employees: " & CStr(employees) & vbCr & "Employees remuneration: " & CStr(remuneration)
        doc.SaveAs(m_Form3BFile)
        doc.Close()
    End Sub
    Private m_Form3BFile As String
    ' The help file under the startup folder (shipped as HelpFile\Help.pdf).
    Friend gstrAppHelpFiles As Object = "\HelpFile\Help.pdf"
    Friend Const gstrAppSignActase As String = ""
    Friend Const gstrAppVerion As String = ""
    ' The financial year worked on.
    Friend ReadOnly Property gstrCurYear As Integer
        Get
            Return FinYear
        End Get
    End Property
    Friend ReadOnly Property gstrSoftwareName As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend Function IsInternetAvailable() As Boolean
        Return False
    End Function
    Friend Function IsUpdateAvailable() As Boolean
        Return False
    End Function
    Friend Sub LoadCompanySettings()
    End Sub
    Friend Const One As Integer = 1
    ' A stored password setting lets the company list open (CheckPasswordSettings).
    Friend Const OneOption As Boolean = True
    Friend Sub php()
    End Sub
    Friend Sub phq()
    End Sub
    ' The dashboard fills the window in front of the MDI area: it steps aside while a screen is open.
    Private Sub DashboardBehindScreens(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MdiChildActivate
        If Me.ActiveMdiChild Is Nothing Then Return
        MainWindoProgress.Visible = False
        RemoveHandler Me.ActiveMdiChild.FormClosed, AddressOf ScreenClosed
        AddHandler Me.ActiveMdiChild.FormClosed, AddressOf ScreenClosed
    End Sub
    Private Sub ScreenClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        MainWindoProgress.Visible = Not Me.MdiChildren.Any(Function(f) f IsNot sender)
    End Sub
    ' A split button the code reads and the designer lacks: created with the form, not placed on it.
    Friend pmAuthorised As New System.Windows.Forms.ToolStripSplitButton
    ' The report viewer: the Form 3B document Gform3B wrote, shown in a window of the main window.
    Friend Sub PrintToCrystalReport()
        Dim viewer As New Form With {.Text = "Form 3B", .MdiParent = Me}
        Dim report As New AxDSOFramer.AxFramerControl With {.Dock = DockStyle.Fill}
        viewer.Controls.Add(report)
        viewer.Show()
        report.Open(m_Form3BFile)
    End Sub
    Friend ReadURL As Object
    Friend Const rstrAdddesigmaster As String = "Add the designations first (designation master)."
    Friend Const rstrAddFirmDetail As String = "Add the auditor firm's details first."
    Friend Const rstrAddFirmDetailMap As String = "Map the auditor firm to the company first."
    Friend Const rstrCheckSubComp As String = "No subsidiary company is entered for this company. Enter the number of subsidiaries in the company master first."
    ' The company worked on.
    Friend ReadOnly Property strBELocation As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend Const strMaxServerPath As String = ""
    Friend Const table_transfer As String = "Applicantmasterid"
    ' The tables validatedata loads: the designation master and the auditor firms of the company.
    Friend Const tbldesigMaster As String = "DesignationMas"
    Friend Const tblFirmMaster As String = "AuditorName"
    Friend NotInheritable Class W23AC_CommonConst
        Public Const TaggingLogtoXbrlPath As Integer = 2
        Public Const TaggingPath As Integer = 1
        Public Const appformNew As String = ""
    End Class
    Friend Const wBizsno As String = ""
    Friend NotInheritable Class WebUtil_23ACCs
        Public Shared ReadOnly Property COYID As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Public Const IsLoadRec_GL9_And_GL3 As Boolean = True
    End Class
    Friend Sub WriteLog(ByVal arg1 As Object)
    End Sub
    Friend Const Zero As Integer = 0
    Friend Const ZeroInt As Integer = 0
    ' Members other screens reach through the main window.
    Public Shared ReadOnly Property ApplicationTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Public Shared ReadOnly Property DefaultMessageboxcaption As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Public Shared ReadOnly Property pub_MessageCommon As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    ' Callers pass it where the BLL takes the company id.
    Public Shared ReadOnly Property pub_CompanyName As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Public DefaultColorTheme As Object
    Public dockpanel As New WeifenLuo.WinFormsUI.DockPanel
    ' Child screens are opened inside the main window.
    Public ReadOnly Property Host As Form
        Get
            Return Me
        End Get
    End Property
    Public pCtrlNodeName As String = ""
    Public FRM_FORM_2 As frm_Form2
    Public WithEvents qReso As New ListView
    Public refno As Integer
    ' The document area: the same dock panel.
    Public ReadOnly Property tbcDocsCont As WeifenLuo.WinFormsUI.DockPanel
        Get
            Return dockpanel
        End Get
    End Property
    Public WithEvents zml_trvMenu As New TreeView
    ' The gate before an XML generation screen opens: True lets it open. Nothing here records a
    ' reason to hold it back, so generation is always allowed.
    Public Function Fnavoidinggeneratexml(ByVal formName As Object) As Boolean
        Return True
    End Function
    ' Selects the bookmark in the active document screen, when it has one.
    Public Sub ShowBookMarkSelection(ByVal bookmarkName As Object)
        Dim child As Form = Me.ActiveMdiChild
        If child Is Nothing Then Return
        If child.GetType().GetMethod("ShowBookMarkSelection") IsNot Nothing Then
            CallByName(child, "ShowBookMarkSelection", CallType.Method, CStr(bookmarkName))
        End If
    End Sub
End Class
