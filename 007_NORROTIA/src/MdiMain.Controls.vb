' Builds the main MDI window in one pass. InitializeComponent creates every menu item, timer and
' worker and sets the custom strip's colours. It then fills the bar with six locally built group
' menus whose drop-downs hold fields created earlier, and docks the progress control beneath the
' strip. Last, it makes the form an MDI container with that strip as its main menu.
Imports W23ACBLL
Imports WebControlCS
Partial Class MdiMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        ' Builds the whole window from scratch: every field below gets a new object, so after a
        ' run all menu, timer and worker references point to fresh instances. The constructor
        ' runs it once. DebuggerStepThrough makes the debugger step over this body instead of into
        ' it. The container created here owns components given to it, and disposing it disposes
        ' them.
        Me.components = New System.ComponentModel.Container()
        ' The manager is keyed on the MdiMain type, so it reads the resource set compiled for this
        ' form rather than the project-wide resources behind Global.My.Resources. It is used only
        ' once, to fetch the window icon near the end of this method.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiMain))
        ' The strip type is a custom MenuStrip-derived class whose extra colour properties are set
        ' further down. Its references to menu items are kept in fields, so any Handles clause on
        ' a menu field follows the new object once the field is assigned again. The order of the
        ' New statements that follow does not decide menu order; only the AddRange calls do.
        Me.MdiMenuStrip = New System.Windows.Forms.CustomMenuStrip()
        ' The first top-level entry. It gathers fifteen children: seven commands, three separators
        ' and five session commands ending with Exit. It is one of the eight top-level items left
        ' visible at start.
        Me.mOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNewDoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuEditDoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.msmnuHouse = New System.Windows.Forms.ToolStripMenuItem()
        Me.msmnuDept = New System.Windows.Forms.ToolStripMenuItem()
        Me.mUserMngr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuUserMngr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStudentManagmnt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAccadmc = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBizPartner = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBizPartnerGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mGroupMngr = New System.Windows.Forms.ToolStripMenuItem()
        ' Separators are drawn as dividing lines and raise no Click. Three of them split the
        ' Options drop-down into management items, workspace switching, language and manual items,
        ' and the Logoff and Exit pair.
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuChangeContext = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuChangeLang = New System.Windows.Forms.ToolStripMenuItem()
        ' Five separate items show the same caption "Videomanual": this one and four others under
        ' other parents. Code that looks an item up by its Text cannot tell them apart. The field
        ' name or the Name property set below is the only distinguishing key.
        Me.VideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuLogoff = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSchoolYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSupplies = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppliesCategoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppliesManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuthorisationDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        ' These two items are created here but are parented two levels down, under the Requests
        ' item of the Supplies menu. Creation order and placement are unrelated.
        Me.ToolStripMenuItem44 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdmissionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdmissionManagmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem42 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuClass = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCampus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StudentAttendanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DBExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportFirstEnrolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportQAReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportAcademichPerformance = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportAnnouncment = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExamWorkSheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReportCollection = New System.Windows.Forms.ToolStripMenuItem()
        Me.MISReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInsightReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetNotetoolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetNoteAnecdoticToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EduCareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReportCardsGeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportSheetToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportSheetToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportSheetToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportCardsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportCardsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportCardsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportCardsToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EduCarePrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EduCarePrintToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsAnecdoticToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SharedFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txt_myfolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurriculumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EduCarePrintToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EduCarePrintToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EduCarePrintToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EduCarePrintToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EduCarePrintToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EduCarePrintToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EduCarePrintToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideovideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebConferenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EduCarePrintToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEduCarePrintPDFV = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEduCarePrintDOMHTML = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEduCarePrintHTML = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEduCarePrintPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.Daily_Student_AttendanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Daily_Student_Attendance_CountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_DBExportXLS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowMenuReportCards = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnnouncementsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        ' Items 1 to 10 keep their generated names. All ten become children of the Announcements
        ' menu. Six of them start hidden, so only four show when that menu is opened.
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhotoGalleryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhotoVideoLibraryMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mzn_archive_VidLibrary = New System.Windows.Forms.ToolStripMenuItem()
        Me.mzn_articles_photoVid = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhotoManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowMenuPlayGround = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVideoArticles = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuletinBoardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewRegistrationsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisteredUsersMenu = New System.Windows.Forms.ToolStripMenuItem()
        ' The Database menu is built from the largest set of fields in this method. Items 54 to
        ' 60, created further on, attach directly to it rather than to its Excel submenu.
        Me.mnuDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExportDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBrasatiaNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuwebtelServer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTestChatPrj = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdSqlSverXLSDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDBBrasatia23AC2ODL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolExportDBSlqSrveXLS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuESV2XLS = New System.Windows.Forms.ToolStripMenuItem()
        Me.QASTUART4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExportDB2PDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToWordDB_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTestDumpSql = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDatabaseToExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem47 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem48 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem49 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem51 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem52 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem53 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem54 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem55 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem56 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem57 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem58 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem59 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem60 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGrantModule = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModuleAMreaport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKnowledgeBase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.CallCenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnutestSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeployment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem61 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CHNGPWORDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem62 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem63 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem64 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem65 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem66 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem67 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintSetoolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        ' Passing the container makes the timer owned by it, so disposing the form's components
        ' also disposes the timer. Its Interval is set below to 3600000 ms, which is 60 × 60 ×
        ' 1000, one hour. Enabled is not set and stays at its default of False, so the timer
        ' raises no Tick until it is started.
        Me.TimerHour = New System.Windows.Forms.Timer(Me.components)
        ' This worker is named in the Handles clause for DoWork. Because a field used in Handles
        ' must be declared WithEvents, assigning a new worker here moves the handler from the old
        ' object to the new one. WorkerSupportsCancellation is set True below, so CancelAsync is
        ' allowed on it; without that flag CancelAsync throws InvalidOperationException.
        Me.bkwDowloadDVD = New System.ComponentModel.BackgroundWorker()
        ' It also has cancellation enabled below. It is not given the container, so disposing the
        ' components container does not dispose it.
        Me.bkw_VideoDownload = New System.ComponentModel.BackgroundWorker()
        ' The Interval is set below to 120000 ms, which is two minutes, so it would tick 30 times
        ' for every tick of the hourly timer if both ran. It too is left disabled here.
        Me.tmrDwlVid = New System.Windows.Forms.Timer(Me.components)
        ' This worker's RunWorkerCompleted is in the Handles clause, so the WithEvents
        ' reassignment moves that hookup onto this new instance. Cancellation is enabled below, as
        ' for the other two workers.
        Me.worebackofmsg = New System.ComponentModel.BackgroundWorker()
        ' It has the same two-minute interval as the video timer and the same disabled start
        ' state. It is owned by the components container like the other two timers.
        Me.tmrDwlSwf = New System.Windows.Forms.Timer(Me.components)
        ' The progress panel user control is created without the container. It is added to the
        ' form's Controls collection near the end, so the form's own control disposal reaches it.
        Me.MainWindoProgress = New uc_MdiMain()
        ' Layout is suspended on the strip before its 19 top-level items and their colours are
        ' set. Otherwise each property change could trigger a separate layout pass. It is resumed
        ' near the end, before the form's own layout resumes.
        Me.MdiMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MdiMenuStrip
        '
        Me.MdiMenuStrip.ForeColor = System.Drawing.Color.WhiteSmoke
        ' The custom strip takes colour triples (begin, middle, end) for the image margin, pressed
        ' items, selected items and the bar itself. Here the image margin fades from Azure to
        ' WhiteSmoke. All pressed-state stops are WhiteSmoke, so a pressed item shows a flat
        ' colour.
        Me.MdiMenuStrip.ImageMarginGradientBegin = System.Drawing.Color.Azure
        Me.MdiMenuStrip.ImageMarginGradientEnd = System.Drawing.Color.WhiteSmoke
        Me.MdiMenuStrip.ImageMarginGradientMiddle = System.Drawing.Color.WhiteSmoke
        ' The array order is the left-to-right order of the menu bar. Of the 19 entries, 11 start
        ' with Visible False. Only Options, Supplies documents, Photo gallery, Newsletters/folder,
        ' Database, Legacy to database, Module AM and Help show when the form first appears.
        ' Hidden items stay in the collection and keep their position when shown.
        ' The items below have no handler in any piece; the strip shows the e-filing groups built further down instead.
        'Me.MdiMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mOptions, Me.MenuSchoolYear, Me.MenuSupplies, Me.AdmissionToolStripMenuItem, Me.ToolStripMenuItem24, Me.NoteToolStripMenuItem, Me.EduCareToolStripMenuItem, Me.FolderToolStripMenuItem, Me.CurriculumToolStripMenuItem, Me.WebConferenceToolStripMenuItem, Me.AnnouncementsToolStripMenuItem, Me.PhotoGalleryToolStripMenuItem, Me.BuletinBoardToolStripMenuItem, Me.mnuDatabase, Me.mnuGrantModule, Me.ModuleAMreaport, Me.mnuHelp, Me.mnuTool, Me.PrintSetoolStripMenuItem5})
        ' At the origin, the strip sits flush with the top-left of the client area. That matches
        ' the top docking a MenuStrip has by default.
        Me.MdiMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MdiMenuStrip.MenuBorder = System.Drawing.Color.Silver
        Me.MdiMenuStrip.MenuItemBorder = System.Drawing.Color.Silver
        Me.MdiMenuStrip.MenuItemPressedGradientBegin = System.Drawing.Color.WhiteSmoke
        Me.MdiMenuStrip.MenuItemPressedGradientEnd = System.Drawing.Color.WhiteSmoke
        Me.MdiMenuStrip.MenuItemPressedGradientMiddle = System.Drawing.Color.WhiteSmoke
        ' The selected colour and its gradient run from LightGray to WhiteSmoke, against a
        ' Silver-to-WhiteSmoke bar. A hovered top-level item is therefore only slightly darker
        ' than the bar around it.
        Me.MdiMenuStrip.MenuItemSelected = System.Drawing.Color.Silver
        Me.MdiMenuStrip.MenuItemSelectedGradientBegin = System.Drawing.Color.LightGray
        Me.MdiMenuStrip.MenuItemSelectedGradientEnd = System.Drawing.Color.WhiteSmoke
        Me.MdiMenuStrip.MenuStripForeColor = System.Drawing.Color.WhiteSmoke
        Me.MdiMenuStrip.MenuStripGradientBegin = System.Drawing.Color.Silver
        Me.MdiMenuStrip.MenuStripGradientEnd = System.Drawing.Color.WhiteSmoke
        Me.MdiMenuStrip.Name = "MdiMenuStrip"
        ' The width of 995 matches the form's ClientSize width set at the end. The height of 24 is
        ' the band left above the fill-docked panel: 548 − 24 = 524 pixels of client height remain
        ' for it.
        Me.MdiMenuStrip.Size = New System.Drawing.Size(995, 24)
        Me.MdiMenuStrip.TabIndex = 1
        ' The strip's Text is not drawn on a menu bar. The value only reflects the designer
        ' default and has no visible effect.
        Me.MdiMenuStrip.Text = "MenuStrip1"
        '
        'mOptions
        '
        Me.mOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mHome, Me.msmnuHouse, Me.msmnuDept, Me.mUserMngr, Me.mnuBizPartner, Me.mnuBizPartnerGroup, Me.mGroupMngr, Me.ToolStripSeparator10, Me.MenuChangeContext, Me.ToolStripSeparator11, Me.MenuChangeLang, Me.VideoToolStripMenuItem, Me.ToolStripSeparator12, Me.MenuLogoff, Me.MenuClose})
        ' A 10-point Segoe UI font. The last argument, 0, is the GDI character set byte, where 0
        ' is the ANSI set. Font is ambient on tool strip items, so children of Options that set no
        ' Font of their own take this one when they are shown in its drop-down.
        Me.mOptions.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mOptions.ForeColor = System.Drawing.Color.Black
        Me.mOptions.Name = "mOptions"
        ' ToolStripMenuItem sizes recorded by the designer are snapshots. AutoSize defaults to
        ' True for these items, so the strip recomputes width and height from the text, font and
        ' image at layout time. The 71 × 20 here is not a fixed size.
        Me.mOptions.Size = New System.Drawing.Size(71, 20)
        Me.mOptions.Text = "Options"
        '
        'mHome
        '
        Me.mHome.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuNewDoc, Me.MenuEditDoc})
        Me.mHome.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Each access to a typed resource property deserializes a new Bitmap from the resource
        ' manager. So every item below that uses the same image name, such as report_edit, gets
        ' its own Bitmap object rather than a shared one.
        Me.mHome.Image = Global.NORROTIA.My.Resources.Resources.Home_01
        Me.mHome.Name = "mHome"
        ' The recorded width of 203 differs from the 320 of its siblings. Because of AutoSize, the
        ' drop-down lays all its items out to the widest entry, so the recorded widths are not
        ' what the user sees.
        Me.mHome.Size = New System.Drawing.Size(203, 20)
        Me.mHome.Text = "Home page"
        '
        'MenuNewDoc
        '
        Me.MenuNewDoc.Image = Global.NORROTIA.My.Resources.Resources.NewDoc
        Me.MenuNewDoc.Name = "MenuNewDoc"
        ' New Document and Edit Document are the only two children of Home page. They have no Font
        ' of their own and so use the 10-point font inherited through their parents.
        Me.MenuNewDoc.Size = New System.Drawing.Size(320, 20)
        Me.MenuNewDoc.Text = "New Document"
        '
        'MenuEditDoc
        '
        Me.MenuEditDoc.Image = Global.NORROTIA.My.Resources.Resources.EditDoc
        Me.MenuEditDoc.Name = "MenuEditDoc"
        Me.MenuEditDoc.Size = New System.Drawing.Size(320, 20)
        Me.MenuEditDoc.Text = "Edit Document"
        '
        'msmnuHouse
        '
        Me.msmnuHouse.Image = Global.NORROTIA.My.Resources.Resources.House
        Me.msmnuHouse.Name = "msmnuHouse"
        ' Keys is a flags enumeration, so Alt Or H combines the modifier and the key into one
        ' value. The shortcut is processed by the form while the window has focus and raises this
        ' item's Click without opening the menu. The display text Alt+H is generated from the
        ' value.
        Me.msmnuHouse.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.msmnuHouse.Size = New System.Drawing.Size(320, 20)
        Me.msmnuHouse.Text = "House Management"
        '
        'msmnuDept
        '
        Me.msmnuDept.Image = Global.NORROTIA.My.Resources.Resources.Department
        Me.msmnuDept.Name = "msmnuDept"
        Me.msmnuDept.Size = New System.Drawing.Size(320, 20)
        Me.msmnuDept.Text = "Branches management"
        '
        'mUserMngr
        '
        Me.mUserMngr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuUserMngr, Me.MenuStudentManagmnt, Me.MenuAccadmc})
        Me.mUserMngr.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mUserMngr.Image = Global.NORROTIA.My.Resources.Resources.Users_Group
        Me.mUserMngr.Name = "mUserMngr"
        Me.mUserMngr.Size = New System.Drawing.Size(320, 20)
        ' This item acts as a submenu head for employee, student and access management. As a
        ' parent it opens its drop-down on hover and has no command of its own unless a Click
        ' handler is attached.
        Me.mUserMngr.Text = "Users Management"
        '
        'MenuUserMngr
        '
        Me.MenuUserMngr.Image = Global.NORROTIA.My.Resources.Resources.People
        Me.MenuUserMngr.Name = "MenuUserMngr"
        Me.MenuUserMngr.Size = New System.Drawing.Size(191, 20)
        ' The three children of Users Management share the People image and a recorded width of
        ' 191. That is narrower than the 320 of the Options drop-down because they lay out in
        ' their own, separate drop-down.
        Me.MenuUserMngr.Text = "Employee management"
        '
        'MenuStudentManagmnt
        '
        Me.MenuStudentManagmnt.Image = Global.NORROTIA.My.Resources.Resources.People
        Me.MenuStudentManagmnt.Name = "MenuStudentManagmnt"
        Me.MenuStudentManagmnt.Size = New System.Drawing.Size(191, 20)
        Me.MenuStudentManagmnt.Text = "Student Management"
        '
        'MenuAccadmc
        '
        Me.MenuAccadmc.Image = Global.NORROTIA.My.Resources.Resources.People
        Me.MenuAccadmc.Name = "MenuAccadmc"
        Me.MenuAccadmc.Size = New System.Drawing.Size(191, 20)
        Me.MenuAccadmc.Text = "Access management"
        '
        'mnuBizPartner
        '
        Me.mnuBizPartner.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuBizPartner.Image = Global.NORROTIA.My.Resources.Resources.People
        Me.mnuBizPartner.Name = "mnuBizPartner"
        Me.mnuBizPartner.Size = New System.Drawing.Size(320, 20)
        ' It sets its own 10-point font, while its sibling Partner groups management does not.
        ' Both end up the same size only because the inherited font from Options is also 10-point
        ' Segoe UI.
        Me.mnuBizPartner.Text = "Beneficiary management"
        '
        'mnuBizPartnerGroup
        '
        Me.mnuBizPartnerGroup.Image = Global.NORROTIA.My.Resources.Resources.People
        Me.mnuBizPartnerGroup.Name = "mnuBizPartnerGroup"
        Me.mnuBizPartnerGroup.Size = New System.Drawing.Size(320, 20)
        Me.mnuBizPartnerGroup.Text = "Partner groups management"
        '
        'mGroupMngr
        '
        Me.mGroupMngr.Image = Global.NORROTIA.My.Resources.Resources.House
        Me.mGroupMngr.Name = "mGroupMngr"
        Me.mGroupMngr.Size = New System.Drawing.Size(320, 20)
        Me.mGroupMngr.Text = "Group management"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        ' Separators are recorded 3 pixels narrower than the 320-wide items. A separator's width
        ' is stretched by the drop-down layout, so the 317 only reflects the designer snapshot.
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(317, 6)
        '
        'MenuChangeContext
        '
        Me.MenuChangeContext.Image = Global.NORROTIA.My.Resources.Resources.House
        Me.MenuChangeContext.Name = "MenuChangeContext"
        Me.MenuChangeContext.Size = New System.Drawing.Size(320, 20)
        Me.MenuChangeContext.Text = "Change Workspace"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(317, 6)
        '
        'MenuChangeLang
        '
        Me.MenuChangeLang.Image = Global.NORROTIA.My.Resources.Resources.calendar_blank
        Me.MenuChangeLang.Name = "MenuChangeLang"
        Me.MenuChangeLang.Size = New System.Drawing.Size(320, 20)
        ' The item uses the calendar_blank image despite its language caption. The image is looked
        ' up by that resource name, so changing the picture means changing the resource property,
        ' not this text.
        Me.MenuChangeLang.Text = "change Language"
        '
        'VideoToolStripMenuItem
        '
        Me.VideoToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.movie_file
        Me.VideoToolStripMenuItem.Name = "VideoToolStripMenuItem"
        Me.VideoToolStripMenuItem.Size = New System.Drawing.Size(320, 20)
        Me.VideoToolStripMenuItem.Text = "Videomanual"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(317, 6)
        '
        'MenuLogoff
        '
        Me.MenuLogoff.Image = Global.NORROTIA.My.Resources.Resources.LogOff
        Me.MenuLogoff.Name = "MenuLogoff"
        Me.MenuLogoff.Size = New System.Drawing.Size(320, 20)
        ' Logoff and Exit close the Options drop-down after the last separator. Their order here
        ' follows the AddRange array for Options.
        Me.MenuLogoff.Text = "Logoff"
        '
        'MenuClose
        '
        Me.MenuClose.Image = Global.NORROTIA.My.Resources.Resources.close
        Me.MenuClose.Name = "MenuClose"
        ' Only a display string is set, with no ShortcutKeys value. The text "Alt+c" is drawn
        ' beside the caption, but no key combination is bound to this item by that property.
        Me.MenuClose.ShortcutKeyDisplayString = "Alt+c"
        Me.MenuClose.Size = New System.Drawing.Size(320, 20)
        Me.MenuClose.Text = "Exit"
        '
        'MenuSchoolYear
        '
        Me.MenuSchoolYear.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuSchoolYear.ForeColor = System.Drawing.Color.Black
        Me.MenuSchoolYear.Name = "MenuSchoolYear"
        Me.MenuSchoolYear.Size = New System.Drawing.Size(320, 20)
        Me.MenuSchoolYear.Text = "School years"
        ' This top-level item has no drop-down children and starts hidden. When shown, it acts as
        ' a single command on the bar. Its recorded size of 320 × 20 is replaced by AutoSize
        ' layout.
        Me.MenuSchoolYear.Visible = False
        '
        'MenuSupplies
        '
        Me.MenuSupplies.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SuppliesCategoryToolStripMenuItem, Me.SuppliesManagementToolStripMenuItem, Me.AuthorisationDocumentToolStripMenuItem, Me.ToolStripMenuItem40, Me.ToolStripMenuItem41})
        Me.MenuSupplies.ForeColor = System.Drawing.Color.Black
        Me.MenuSupplies.Name = "MenuSupplies"
        Me.MenuSupplies.Size = New System.Drawing.Size(60, 20)
        Me.MenuSupplies.Text = "Supplies"
        ' The whole Supplies menu, with its five children and two nested grandchildren, starts
        ' hidden. The children's own Visible values are not set, so they appear as soon as the
        ' parent is shown.
        Me.MenuSupplies.Visible = False
        '
        'SuppliesCategoryToolStripMenuItem
        '
        Me.SuppliesCategoryToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.SuppliesCategoryToolStripMenuItem.Name = "SuppliesCategoryToolStripMenuItem"
        Me.SuppliesCategoryToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.SuppliesCategoryToolStripMenuItem.Text = "Supplies Category"
        '
        'SuppliesManagementToolStripMenuItem
        '
        Me.SuppliesManagementToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.SuppliesManagementToolStripMenuItem.Name = "SuppliesManagementToolStripMenuItem"
        Me.SuppliesManagementToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        ' The caption here is "Users", while the item named ToolStripMenuItem45 carries the
        ' caption "Supplies Management". Text and field name do not correspond, so the field
        ' reference is the reliable way to tell them apart.
        Me.SuppliesManagementToolStripMenuItem.Text = "Users"
        '
        'AuthorisationDocumentToolStripMenuItem
        '
        Me.AuthorisationDocumentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem44, Me.ToolStripMenuItem45})
        Me.AuthorisationDocumentToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.AuthorisationDocumentToolStripMenuItem.Name = "AuthorisationDocumentToolStripMenuItem"
        Me.AuthorisationDocumentToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.AuthorisationDocumentToolStripMenuItem.Text = "Requests"
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(173, 22)
        Me.ToolStripMenuItem44.Text = "Business partner"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(173, 22)
        Me.ToolStripMenuItem45.Text = "Supplies Management"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(173, 22)
        ' Items 40 and 41 display their own Name as their caption, the designer's default when no
        ' text was typed. They are visible whenever Supplies is visible.
        Me.ToolStripMenuItem40.Text = "ToolStripMenuItem40"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(173, 22)
        Me.ToolStripMenuItem41.Text = "ToolStripMenuItem41"
        '
        'AdmissionToolStripMenuItem
        '
        Me.AdmissionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdmissionManagmentToolStripMenuItem, Me.ToolStripMenuItem42, Me.MenuClass, Me.MenuCampus})
        Me.AdmissionToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AdmissionToolStripMenuItem.Name = "AdmissionToolStripMenuItem"
        Me.AdmissionToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.AdmissionToolStripMenuItem.Text = "Admission"
        ' Admission starts hidden along with its four children. One of them, School locations, is
        ' hidden on its own as well.
        Me.AdmissionToolStripMenuItem.Visible = False
        '
        'AdmissionManagmentToolStripMenuItem
        '
        Me.AdmissionManagmentToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.AdmissionManagmentToolStripMenuItem.Name = "AdmissionManagmentToolStripMenuItem"
        Me.AdmissionManagmentToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.AdmissionManagmentToolStripMenuItem.Text = "Admission managment"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem42.Text = "Sheet Teacher"
        '
        'MenuClass
        '
        Me.MenuClass.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.MenuClass.Name = "MenuClass"
        Me.MenuClass.Size = New System.Drawing.Size(176, 22)
        Me.MenuClass.Text = "Classes"
        '
        'MenuCampus
        '
        Me.MenuCampus.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.MenuCampus.Name = "MenuCampus"
        Me.MenuCampus.Size = New System.Drawing.Size(176, 22)
        Me.MenuCampus.Text = "School locations"
        ' Because this item's own Visible is False, showing the Admission parent still leaves
        ' School locations hidden. Both flags must be True for it to appear.
        Me.MenuCampus.Visible = False
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StudentAttendanceToolStripMenuItem, Me.DBExportToolStripMenuItem, Me.ReportFirstEnrolToolStripMenuItem, Me.ReportQAReport, Me.ReportAcademichPerformance, Me.ReportAnnouncment, Me.mnuExamWorkSheet, Me.mnuReportCollection, Me.MISReportToolStripMenuItem, Me.mnuInsightReport})
        Me.ToolStripMenuItem24.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(58, 20)
        Me.ToolStripMenuItem24.Text = "Reports"
        Me.ToolStripMenuItem24.Visible = False
        '
        'StudentAttendanceToolStripMenuItem
        '
        Me.StudentAttendanceToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.StudentAttendanceToolStripMenuItem.Name = "StudentAttendanceToolStripMenuItem"
        Me.StudentAttendanceToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.StudentAttendanceToolStripMenuItem.Text = "Student attendance"
        ' The tooltip repeats the caption for every report entry except Report Announcments, whose
        ' tooltip reverses the wording, and the last entry, which has none.
        Me.StudentAttendanceToolStripMenuItem.ToolTipText = "Student attendance"
        '
        'DBExportToolStripMenuItem
        '
        Me.DBExportToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.DBExportToolStripMenuItem.Name = "DBExportToolStripMenuItem"
        Me.DBExportToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.DBExportToolStripMenuItem.Text = "School years-Students delay"
        Me.DBExportToolStripMenuItem.ToolTipText = "School years-Students delay"
        '
        'ReportFirstEnrolToolStripMenuItem
        '
        Me.ReportFirstEnrolToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ReportFirstEnrolToolStripMenuItem.Name = "ReportFirstEnrolToolStripMenuItem"
        Me.ReportFirstEnrolToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ReportFirstEnrolToolStripMenuItem.Text = "First Enrollment"
        Me.ReportFirstEnrolToolStripMenuItem.ToolTipText = "First Enrollment"
        '
        'ReportQAReport
        '
        Me.ReportQAReport.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ReportQAReport.Name = "ReportQAReport"
        Me.ReportQAReport.Size = New System.Drawing.Size(201, 22)
        Me.ReportQAReport.Text = "Parameters Reports"
        Me.ReportQAReport.ToolTipText = "Parameters Reports"
        '
        'ReportAcademichPerformance
        '
        Me.ReportAcademichPerformance.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ReportAcademichPerformance.Name = "ReportAcademichPerformance"
        Me.ReportAcademichPerformance.Size = New System.Drawing.Size(201, 22)
        Me.ReportAcademichPerformance.Text = "Academic Performance"
        Me.ReportAcademichPerformance.ToolTipText = "Academic Performance"
        '
        'ReportAnnouncment
        '
        Me.ReportAnnouncment.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ReportAnnouncment.Name = "ReportAnnouncment"
        Me.ReportAnnouncment.Size = New System.Drawing.Size(201, 22)
        Me.ReportAnnouncment.Text = "Report Announcments"
        Me.ReportAnnouncment.ToolTipText = "Announcments report"
        '
        'mnuExamWorkSheet
        '
        Me.mnuExamWorkSheet.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.mnuExamWorkSheet.Name = "mnuExamWorkSheet"
        Me.mnuExamWorkSheet.Size = New System.Drawing.Size(201, 22)
        Me.mnuExamWorkSheet.Text = "Exam worksheets"
        Me.mnuExamWorkSheet.ToolTipText = "Exam worksheets"
        '
        'mnuReportCollection
        '
        Me.mnuReportCollection.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.mnuReportCollection.Name = "mnuReportCollection"
        Me.mnuReportCollection.Size = New System.Drawing.Size(201, 22)
        Me.mnuReportCollection.Text = "Report collection"
        Me.mnuReportCollection.ToolTipText = "Report collection"
        '
        'MISReportToolStripMenuItem
        '
        Me.MISReportToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.MISReportToolStripMenuItem.Name = "MISReportToolStripMenuItem"
        Me.MISReportToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.MISReportToolStripMenuItem.Text = "MIS Report"
        Me.MISReportToolStripMenuItem.ToolTipText = "MIS Report"
        '
        'mnuInsightReport
        '
        Me.mnuInsightReport.Image = Global.NORROTIA.My.Resources.Resources.movie_file
        Me.mnuInsightReport.Name = "mnuInsightReport"
        Me.mnuInsightReport.Size = New System.Drawing.Size(201, 22)
        ' It has the movie_file image like the other "Videomanual" entries, not report_edit like
        ' the other reports.
        Me.mnuInsightReport.Text = "Videomanual"
        '
        'NoteToolStripMenuItem
        '
        Me.NoteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetNotetoolStripMenuItem, Me.SetNoteAnecdoticToolStripMenuItem})
        Me.NoteToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.NoteToolStripMenuItem.Name = "NoteToolStripMenuItem"
        Me.NoteToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.NoteToolStripMenuItem.Text = "Note"
        ' Note and its two children, Notes and Anecdotics, start hidden.
        Me.NoteToolStripMenuItem.Visible = False
        '
        'SetNotetoolStripMenuItem
        '
        Me.SetNotetoolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.SetNotetoolStripMenuItem.Name = "SetNotetoolStripMenuItem"
        Me.SetNotetoolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.SetNotetoolStripMenuItem.Text = "Notes"
        '
        'SetNoteAnecdoticToolStripMenuItem
        '
        Me.SetNoteAnecdoticToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.SetNoteAnecdoticToolStripMenuItem.Name = "SetNoteAnecdoticToolStripMenuItem"
        Me.SetNoteAnecdoticToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.SetNoteAnecdoticToolStripMenuItem.Text = "Anecdotics"
        '
        'EduCareToolStripMenuItem
        '
        Me.EduCareToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReportCardsGeneral, Me.ReportSheetToolStripMenuItem, Me.ReportSheetToolStripMenuItem4, Me.ReportCardsToolStripMenuItem, Me.ReportCardsToolStripMenuItem1, Me.ReportCardsToolStripMenuItem2, Me.ReportCardsToolStripMenuItem3, Me.EduCarePrintToolStripMenuItem, Me.EduCarePrintToolStripMenuItem1, Me.ReportsAnecdoticToolStripMenuItem})
        Me.EduCareToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.EduCareToolStripMenuItem.Name = "EduCareToolStripMenuItem"
        ' A top-level item recorded with a drop-down style size of 201 × 22. Because of AutoSize
        ' the bar recalculates it from the caption "Collection".
        Me.EduCareToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.EduCareToolStripMenuItem.Text = "Collection"
        Me.EduCareToolStripMenuItem.Visible = False
        '
        'mnuReportCardsGeneral
        '
        Me.mnuReportCardsGeneral.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.mnuReportCardsGeneral.Name = "mnuReportCardsGeneral"
        Me.mnuReportCardsGeneral.Size = New System.Drawing.Size(145, 22)
        Me.mnuReportCardsGeneral.Text = "School years"
        Me.mnuReportCardsGeneral.Visible = False
        '
        'ReportSheetToolStripMenuItem
        '
        Me.ReportSheetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportSheetToolStripMenuItem5, Me.ReportSheetToolStripMenuItem6})
        Me.ReportSheetToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ReportSheetToolStripMenuItem.Name = "ReportSheetToolStripMenuItem"
        Me.ReportSheetToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ReportSheetToolStripMenuItem.Text = "Admission managment"
        '
        'ReportSheetToolStripMenuItem5
        '
        Me.ReportSheetToolStripMenuItem5.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ReportSheetToolStripMenuItem5.Name = "ReportSheetToolStripMenuItem5"
        Me.ReportSheetToolStripMenuItem5.Size = New System.Drawing.Size(141, 22)
        Me.ReportSheetToolStripMenuItem5.Text = "Sheet"
        '
        'ReportSheetToolStripMenuItem6
        '
        Me.ReportSheetToolStripMenuItem6.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ReportSheetToolStripMenuItem6.Name = "ReportSheetToolStripMenuItem6"
        Me.ReportSheetToolStripMenuItem6.Size = New System.Drawing.Size(141, 22)
        Me.ReportSheetToolStripMenuItem6.Text = "Sheet Students"
        '
        'ReportSheetToolStripMenuItem4
        '
        Me.ReportSheetToolStripMenuItem4.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ReportSheetToolStripMenuItem4.Name = "ReportSheetToolStripMenuItem4"
        Me.ReportSheetToolStripMenuItem4.Size = New System.Drawing.Size(145, 22)
        Me.ReportSheetToolStripMenuItem4.Text = "Sheet Teacher"
        '
        'ReportCardsToolStripMenuItem
        '
        Me.ReportCardsToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ReportCardsToolStripMenuItem.Name = "ReportCardsToolStripMenuItem"
        Me.ReportCardsToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ReportCardsToolStripMenuItem.Text = "Report card"
        ' Report card is hidden independently of its parent. It needs both this flag and the
        ' parent's flag set before it shows.
        Me.ReportCardsToolStripMenuItem.Visible = False
        '
        'ReportCardsToolStripMenuItem1
        '
        Me.ReportCardsToolStripMenuItem1.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ReportCardsToolStripMenuItem1.Name = "ReportCardsToolStripMenuItem1"
        Me.ReportCardsToolStripMenuItem1.Size = New System.Drawing.Size(145, 22)
        Me.ReportCardsToolStripMenuItem1.Text = "Classes"
        '
        'ReportCardsToolStripMenuItem2
        '
        Me.ReportCardsToolStripMenuItem2.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ReportCardsToolStripMenuItem2.Name = "ReportCardsToolStripMenuItem2"
        Me.ReportCardsToolStripMenuItem2.Size = New System.Drawing.Size(145, 22)
        Me.ReportCardsToolStripMenuItem2.Text = "Notes"
        '
        'ReportCardsToolStripMenuItem3
        '
        Me.ReportCardsToolStripMenuItem3.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ReportCardsToolStripMenuItem3.Name = "ReportCardsToolStripMenuItem3"
        Me.ReportCardsToolStripMenuItem3.Size = New System.Drawing.Size(145, 22)
        Me.ReportCardsToolStripMenuItem3.Text = "Card Teacher"
        Me.ReportCardsToolStripMenuItem3.ToolTipText = "Card Teacher"
        '
        'EduCarePrintToolStripMenuItem
        '
        Me.EduCarePrintToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.EduCarePrintToolStripMenuItem.Name = "EduCarePrintToolStripMenuItem"
        Me.EduCarePrintToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.EduCarePrintToolStripMenuItem.Text = "Report print"
        '
        'EduCarePrintToolStripMenuItem1
        '
        Me.EduCarePrintToolStripMenuItem1.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.EduCarePrintToolStripMenuItem1.Name = "EduCarePrintToolStripMenuItem1"
        Me.EduCarePrintToolStripMenuItem1.Size = New System.Drawing.Size(145, 22)
        Me.EduCarePrintToolStripMenuItem1.Text = "Print"
        '
        'ReportsAnecdoticToolStripMenuItem
        '
        Me.ReportsAnecdoticToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.movie_file
        Me.ReportsAnecdoticToolStripMenuItem.Name = "ReportsAnecdoticToolStripMenuItem"
        Me.ReportsAnecdoticToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ReportsAnecdoticToolStripMenuItem.Text = "Videomanual"
        '
        'FolderToolStripMenuItem
        '
        Me.FolderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SharedFolderToolStripMenuItem, Me.txt_myfolder})
        Me.FolderToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.FolderToolStripMenuItem.Name = "FolderToolStripMenuItem"
        Me.FolderToolStripMenuItem.Size = New System.Drawing.Size(104, 20)
        ' File delivery and its two children start hidden. The same caption also appears on hidden
        ' item 5 under Announcements.
        Me.FolderToolStripMenuItem.Text = "File delivery"
        Me.FolderToolStripMenuItem.Visible = False
        '
        'SharedFolderToolStripMenuItem
        '
        Me.SharedFolderToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.SharedFolderToolStripMenuItem.Name = "SharedFolderToolStripMenuItem"
        Me.SharedFolderToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.SharedFolderToolStripMenuItem.Text = "Shared Folder"
        '
        'txt_myfolder
        '
        Me.txt_myfolder.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.txt_myfolder.Name = "txt_myfolder"
        Me.txt_myfolder.Size = New System.Drawing.Size(140, 22)
        Me.txt_myfolder.Text = "My folder"
        '
        'CurriculumToolStripMenuItem
        '
        Me.CurriculumToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EduCarePrintToolStripMenuItem2, Me.EduCarePrintToolStripMenuItem3, Me.EduCarePrintToolStripMenuItem4, Me.EduCarePrintToolStripMenuItem5, Me.EduCarePrintToolStripMenuItem6, Me.EduCarePrintToolStripMenuItem7, Me.EduCarePrintToolStripMenuItem8, Me.VideovideoToolStripMenuItem})
        Me.CurriculumToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CurriculumToolStripMenuItem.Name = "CurriculumToolStripMenuItem"
        Me.CurriculumToolStripMenuItem.Size = New System.Drawing.Size(140, 20)
        ' "Supplies documents" is one of the eight top-level items visible from the start. Its
        ' eight children have no Visible setting, so all of them show.
        Me.CurriculumToolStripMenuItem.Text = "Supplies documents"
        '
        'EduCarePrintToolStripMenuItem2
        '
        Me.EduCarePrintToolStripMenuItem2.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.EduCarePrintToolStripMenuItem2.Name = "EduCarePrintToolStripMenuItem2"
        Me.EduCarePrintToolStripMenuItem2.Size = New System.Drawing.Size(141, 22)
        Me.EduCarePrintToolStripMenuItem2.Text = "Print Students"
        '
        'EduCarePrintToolStripMenuItem3
        '
        Me.EduCarePrintToolStripMenuItem3.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.EduCarePrintToolStripMenuItem3.Name = "EduCarePrintToolStripMenuItem3"
        Me.EduCarePrintToolStripMenuItem3.Size = New System.Drawing.Size(141, 22)
        ' Items 2 and 3 both read "Print Students", and item 8 duplicates the caption "Print" from
        ' the Collection menu. Only the field reference distinguishes them.
        Me.EduCarePrintToolStripMenuItem3.Text = "Print Students"
        '
        'EduCarePrintToolStripMenuItem4
        '
        Me.EduCarePrintToolStripMenuItem4.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.EduCarePrintToolStripMenuItem4.Name = "EduCarePrintToolStripMenuItem4"
        Me.EduCarePrintToolStripMenuItem4.Size = New System.Drawing.Size(141, 22)
        Me.EduCarePrintToolStripMenuItem4.Text = "Html"
        '
        'EduCarePrintToolStripMenuItem5
        '
        Me.EduCarePrintToolStripMenuItem5.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.EduCarePrintToolStripMenuItem5.Name = "EduCarePrintToolStripMenuItem5"
        Me.EduCarePrintToolStripMenuItem5.Size = New System.Drawing.Size(141, 22)
        Me.EduCarePrintToolStripMenuItem5.Text = "XLS-old"
        '
        'EduCarePrintToolStripMenuItem6
        '
        Me.EduCarePrintToolStripMenuItem6.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.EduCarePrintToolStripMenuItem6.Name = "EduCarePrintToolStripMenuItem6"
        Me.EduCarePrintToolStripMenuItem6.Size = New System.Drawing.Size(141, 22)
        Me.EduCarePrintToolStripMenuItem6.Text = "XLS-new"
        '
        'EduCarePrintToolStripMenuItem7
        '
        Me.EduCarePrintToolStripMenuItem7.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.EduCarePrintToolStripMenuItem7.Name = "EduCarePrintToolStripMenuItem7"
        Me.EduCarePrintToolStripMenuItem7.Size = New System.Drawing.Size(141, 22)
        Me.EduCarePrintToolStripMenuItem7.Text = "Sheet Teacher"
        '
        'EduCarePrintToolStripMenuItem8
        '
        Me.EduCarePrintToolStripMenuItem8.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.EduCarePrintToolStripMenuItem8.Name = "EduCarePrintToolStripMenuItem8"
        Me.EduCarePrintToolStripMenuItem8.Size = New System.Drawing.Size(141, 22)
        Me.EduCarePrintToolStripMenuItem8.Text = "Print"
        '
        'VideovideoToolStripMenuItem
        '
        Me.VideovideoToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.movie_file
        Me.VideovideoToolStripMenuItem.Name = "VideovideoToolStripMenuItem"
        Me.VideovideoToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        ' It is recorded at 161 wide while its siblings are 141. Layout evens the widths inside
        ' the drop-down, so the figures differ only in the designer snapshot.
        Me.VideovideoToolStripMenuItem.Text = "Videomanual"
        '
        'WebConferenceToolStripMenuItem
        '
        Me.WebConferenceToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.WebConferenceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EduCarePrintToolStripMenuItem9, Me.mnuEduCarePrintPDFV, Me.mnuEduCarePrintDOMHTML, Me.mnuEduCarePrintHTML, Me.mnuEduCarePrintPDF, Me.Daily_Student_AttendanceToolStripMenuItem, Me.Daily_Student_Attendance_CountToolStripMenuItem, Me.mnu_DBExportXLS, Me.ShowMenuReportCards})
        Me.WebConferenceToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.WebConferenceToolStripMenuItem.Name = "WebConferenceToolStripMenuItem"
        Me.WebConferenceToolStripMenuItem.Size = New System.Drawing.Size(146, 20)
        Me.WebConferenceToolStripMenuItem.Text = "Procedural facts"
        ' "Procedural facts" and its nine children start hidden. Student Count is hidden again on
        ' its own below.
        Me.WebConferenceToolStripMenuItem.Visible = False
        '
        'EduCarePrintToolStripMenuItem9
        '
        Me.EduCarePrintToolStripMenuItem9.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.EduCarePrintToolStripMenuItem9.Name = "EduCarePrintToolStripMenuItem9"
        Me.EduCarePrintToolStripMenuItem9.Size = New System.Drawing.Size(141, 22)
        Me.EduCarePrintToolStripMenuItem9.Text = "Previous Year"
        '
        'mnuEduCarePrintPDFV
        '
        Me.mnuEduCarePrintPDFV.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.mnuEduCarePrintPDFV.Name = "mnuEduCarePrintPDFV"
        Me.mnuEduCarePrintPDFV.Size = New System.Drawing.Size(141, 22)
        Me.mnuEduCarePrintPDFV.Text = "PDFV1"
        '
        'mnuEduCarePrintDOMHTML
        '
        Me.mnuEduCarePrintDOMHTML.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.mnuEduCarePrintDOMHTML.Name = "mnuEduCarePrintDOMHTML"
        Me.mnuEduCarePrintDOMHTML.Size = New System.Drawing.Size(141, 22)
        Me.mnuEduCarePrintDOMHTML.Text = "HtmlDoc V1"
        '
        'mnuEduCarePrintHTML
        '
        Me.mnuEduCarePrintHTML.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.mnuEduCarePrintHTML.Name = "mnuEduCarePrintHTML"
        Me.mnuEduCarePrintHTML.Size = New System.Drawing.Size(141, 22)
        Me.mnuEduCarePrintHTML.Text = "Html V2"
        '
        'mnuEduCarePrintPDF
        '
        Me.mnuEduCarePrintPDF.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.mnuEduCarePrintPDF.Name = "mnuEduCarePrintPDF"
        Me.mnuEduCarePrintPDF.Size = New System.Drawing.Size(141, 22)
        Me.mnuEduCarePrintPDF.Text = "Html V3"
        '
        'Daily_Student_AttendanceToolStripMenuItem
        '
        Me.Daily_Student_AttendanceToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.Daily_Student_AttendanceToolStripMenuItem.Name = "Daily_Student_AttendanceToolStripMenuItem"
        Me.Daily_Student_AttendanceToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.Daily_Student_AttendanceToolStripMenuItem.Text = "Daily attendance"
        '
        'Daily_Student_Attendance_CountToolStripMenuItem
        '
        Me.Daily_Student_Attendance_CountToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.Daily_Student_Attendance_CountToolStripMenuItem.Name = "Daily_Student_Attendance_CountToolStripMenuItem"
        Me.Daily_Student_Attendance_CountToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.Daily_Student_Attendance_CountToolStripMenuItem.Text = "Student Count"
        Me.Daily_Student_Attendance_CountToolStripMenuItem.Visible = False
        '
        'mnu_DBExportXLS
        '
        Me.mnu_DBExportXLS.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.mnu_DBExportXLS.Name = "mnu_DBExportXLS"
        Me.mnu_DBExportXLS.Size = New System.Drawing.Size(153, 22)
        ' The caption equals the field name mnu_DBExportXLS, the designer default. It shows as-is
        ' whenever the parent menu is shown.
        Me.mnu_DBExportXLS.Text = "mnu_DBExportXLS"
        '
        'ShowMenuReportCards
        '
        Me.ShowMenuReportCards.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ShowMenuReportCards.Name = "ShowMenuReportCards"
        Me.ShowMenuReportCards.Size = New System.Drawing.Size(153, 22)
        Me.ShowMenuReportCards.Text = "Report Cards"
        '
        'AnnouncementsToolStripMenuItem
        '
        Me.AnnouncementsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10})
        Me.AnnouncementsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AnnouncementsToolStripMenuItem.Name = "AnnouncementsToolStripMenuItem"
        Me.AnnouncementsToolStripMenuItem.Size = New System.Drawing.Size(150, 20)
        Me.AnnouncementsToolStripMenuItem.Text = "Announcements"
        Me.AnnouncementsToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        ' Items 1 to 6, 9 and 10 share the pdf2 image, and each access produces its own Bitmap.
        ' Items 7 and 8 set no image.
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem2.Text = "ToolStripMenuItem2"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem3.Text = "Collection"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem4.Text = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Visible = False
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem5.Text = "File delivery"
        Me.ToolStripMenuItem5.Visible = False
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem6.Text = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Visible = False
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem7.Text = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Visible = False
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem8.Text = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Visible = False
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem9.Text = "Supplies documents"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem10.Text = "Supplies"
        Me.ToolStripMenuItem10.Visible = False
        '
        'PhotoGalleryToolStripMenuItem
        '
        Me.PhotoGalleryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PhotoVideoLibraryMenu, Me.PhotoManagerToolStripMenuItem, Me.ToolStripMenuItem12, Me.ToolStripMenuItem14, Me.ToolStripMenuItem17, Me.ToolStripMenuItem19, Me.ToolStripMenuItem21, Me.mnuVideoArticles})
        Me.PhotoGalleryToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.PhotoGalleryToolStripMenuItem.Name = "PhotoGalleryToolStripMenuItem"
        Me.PhotoGalleryToolStripMenuItem.Size = New System.Drawing.Size(107, 20)
        ' "Photo gallery" is visible from the start, and its eight children have no Visible
        ' setting. It holds the deepest nesting in the bar: items 12, 14, 17, 19 and 21 each open
        ' a further drop-down.
        Me.PhotoGalleryToolStripMenuItem.Text = "Photo gallery"
        '
        'PhotoVideoLibraryMenu
        '
        Me.PhotoVideoLibraryMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mzn_archive_VidLibrary, Me.mzn_articles_photoVid})
        Me.PhotoVideoLibraryMenu.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.PhotoVideoLibraryMenu.Name = "PhotoVideoLibraryMenu"
        Me.PhotoVideoLibraryMenu.Size = New System.Drawing.Size(180, 22)
        Me.PhotoVideoLibraryMenu.Text = "PhotoVideoLibraryMenu"
        '
        'mzn_archive_VidLibrary
        '
        Me.mzn_archive_VidLibrary.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.mzn_archive_VidLibrary.Name = "mzn_archive_VidLibrary"
        Me.mzn_archive_VidLibrary.Size = New System.Drawing.Size(180, 22)
        Me.mzn_archive_VidLibrary.Text = "PhotoVideoLibraryMenu"
        '
        'mzn_articles_photoVid
        '
        Me.mzn_articles_photoVid.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.mzn_articles_photoVid.Name = "mzn_articles_photoVid"
        Me.mzn_articles_photoVid.Size = New System.Drawing.Size(180, 22)
        Me.mzn_articles_photoVid.Text = "PhotoVideoLibraryMenu"
        '
        'PhotoManagerToolStripMenuItem
        '
        Me.PhotoManagerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowMenuPlayGround, Me.ToolStripMenuItem11})
        Me.PhotoManagerToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.PhotoManagerToolStripMenuItem.Name = "PhotoManagerToolStripMenuItem"
        Me.PhotoManagerToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PhotoManagerToolStripMenuItem.Text = "PhotoManagerToolStripMenuItem"
        '
        'ShowMenuPlayGround
        '
        Me.ShowMenuPlayGround.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ShowMenuPlayGround.Name = "ShowMenuPlayGround"
        Me.ShowMenuPlayGround.Size = New System.Drawing.Size(180, 22)
        Me.ShowMenuPlayGround.Text = "Play Ground"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem11.Text = "ToolStripMenuItem11"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem13})
        Me.ToolStripMenuItem12.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem12.Text = "ToolStripMenuItem12"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem13.Text = "ToolStripMenuItem13"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem15, Me.ToolStripMenuItem16})
        Me.ToolStripMenuItem14.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem14.Text = "ToolStripMenuItem14"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem15.Text = "ToolStripMenuItem15"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem16.Text = "ToolStripMenuItem16"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem18})
        Me.ToolStripMenuItem17.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem17.Text = "ToolStripMenuItem17"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem18.Text = "ToolStripMenuItem18"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem20})
        Me.ToolStripMenuItem19.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem19.Text = "ToolStripMenuItem19"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem20.Text = "ToolStripMenuItem20"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem22, Me.ToolStripMenuItem23, Me.ToolStripMenuItem25, Me.ToolStripMenuItem26})
        Me.ToolStripMenuItem21.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem21.Text = "ToolStripMenuItem21"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem22.Text = "ToolStripMenuItem22"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem23.Text = "ToolStripMenuItem23"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem25.Text = "ToolStripMenuItem25"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem26.Text = "ToolStripMenuItem26"
        '
        'mnuVideoArticles
        '
        Me.mnuVideoArticles.Image = Global.NORROTIA.My.Resources.Resources.movie_file
        Me.mnuVideoArticles.Name = "mnuVideoArticles"
        Me.mnuVideoArticles.Size = New System.Drawing.Size(180, 22)
        Me.mnuVideoArticles.Text = "Videomanual"
        '
        'BuletinBoardToolStripMenuItem
        '
        Me.BuletinBoardToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewRegistrationsMenu, Me.RegisteredUsersMenu})
        Me.BuletinBoardToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.BuletinBoardToolStripMenuItem.Name = "BuletinBoardToolStripMenuItem"
        Me.BuletinBoardToolStripMenuItem.Size = New System.Drawing.Size(147, 20)
        Me.BuletinBoardToolStripMenuItem.Text = "Newsletters/folder"
        '
        'NewRegistrationsMenu
        '
        Me.NewRegistrationsMenu.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.NewRegistrationsMenu.Name = "NewRegistrationsMenu"
        Me.NewRegistrationsMenu.Size = New System.Drawing.Size(180, 22)
        ' The ampersand marks N as the access key. The letter is drawn underlined, and pressing it
        ' while the drop-down is open activates the item. The ampersand itself is not displayed.
        Me.NewRegistrationsMenu.Text = "&New Registrations"
        Me.NewRegistrationsMenu.Visible = False
        '
        'RegisteredUsersMenu
        '
        Me.RegisteredUsersMenu.Image = Global.NORROTIA.My.Resources.Resources.report_edit
        Me.RegisteredUsersMenu.Name = "RegisteredUsersMenu"
        Me.RegisteredUsersMenu.Size = New System.Drawing.Size(180, 22)
        Me.RegisteredUsersMenu.Text = "Registered &Users"
        Me.RegisteredUsersMenu.ToolTipText = "Registered users"
        Me.RegisteredUsersMenu.Visible = False
        '
        'mnuDatabase
        '
        Me.mnuDatabase.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuImportDatabase, Me.mnuExportDatabase, Me.mnuBrasatiaNew, Me.mnuwebtelServer, Me.ToolStripMenuItem29, Me.mnuTestChatPrj, Me.UpdSqlSverXLSDB, Me.mnuDBBrasatia23AC2ODL, Me.ToolExportDBSlqSrveXLS, Me.mnuExportDB2PDF, Me.mnuToWordDB_1, Me.mnuTestDumpSql, Me.mnuDatabaseToExcel, Me.ToolStripMenuItem54, Me.ToolStripMenuItem55, Me.ToolStripMenuItem56, Me.ToolStripMenuItem57, Me.ToolStripMenuItem58, Me.ToolStripMenuItem59, Me.ToolStripMenuItem60})
        Me.mnuDatabase.ForeColor = System.Drawing.Color.Black
        Me.mnuDatabase.Name = "mnuDatabase"
        Me.mnuDatabase.Size = New System.Drawing.Size(77, 20)
        Me.mnuDatabase.Text = "Database"
        '
        'mnuImportDatabase
        '
        Me.mnuImportDatabase.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem27, Me.ToolStripMenuItem28})
        ' Import DB is a parent with two children, so clicking it only opens the cascade. Export
        ' DB, the next sibling, has no children.
        Me.mnuImportDatabase.Image = Global.NORROTIA.My.Resources.Resources.database_3
        Me.mnuImportDatabase.Name = "mnuImportDatabase"
        Me.mnuImportDatabase.Size = New System.Drawing.Size(170, 22)
        Me.mnuImportDatabase.Text = "Import DB"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Image = Global.NORROTIA.My.Resources.Resources.database_3
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.ShortcutKeyDisplayString = "Alt+I"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem27.Text = "ToolStripMenuItem27"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Image = Global.NORROTIA.My.Resources.Resources.database_3
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.ShortcutKeyDisplayString = "Alt+E"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem28.Text = "ToolStripMenuItem28"
        '
        'mnuExportDatabase
        '
        Me.mnuExportDatabase.Image = Global.NORROTIA.My.Resources.Resources.database_3
        Me.mnuExportDatabase.Name = "mnuExportDatabase"
        Me.mnuExportDatabase.Size = New System.Drawing.Size(170, 22)
        Me.mnuExportDatabase.Text = "Export DB"
        '
        'mnuBrasatiaNew
        '
        Me.mnuBrasatiaNew.Image = Global.NORROTIA.My.Resources.Resources.configure
        Me.mnuBrasatiaNew.Name = "mnuBrasatiaNew"
        Me.mnuBrasatiaNew.Size = New System.Drawing.Size(170, 22)
        Me.mnuBrasatiaNew.Text = "23AC Server"
        '
        'mnuwebtelServer
        '
        Me.mnuwebtelServer.Image = Global.NORROTIA.My.Resources.Resources.configure
        Me.mnuwebtelServer.Name = "mnuwebtelServer"
        Me.mnuwebtelServer.Size = New System.Drawing.Size(170, 22)
        Me.mnuwebtelServer.Text = "Brasatia server"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Image = Global.NORROTIA.My.Resources.Resources.Users_Group
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItem29.Text = "ToolStripMenuItem29"
        ' Item 29 starts hidden. It reuses the Users_Group image from the Options menu.
        Me.ToolStripMenuItem29.Visible = False
        '
        'mnuTestChatPrj
        '
        Me.mnuTestChatPrj.Name = "mnuTestChatPrj"
        Me.mnuTestChatPrj.Size = New System.Drawing.Size(180, 22)
        Me.mnuTestChatPrj.Text = "mnuTestChatPrj"
        Me.mnuTestChatPrj.Visible = False
        '
        'UpdSqlSverXLSDB
        '
        Me.UpdSqlSverXLSDB.Image = Global.NORROTIA.My.Resources.Resources.system_software_update
        Me.UpdSqlSverXLSDB.Name = "UpdSqlSverXLSDB"
        Me.UpdSqlSverXLSDB.Size = New System.Drawing.Size(170, 22)
        Me.UpdSqlSverXLSDB.Text = "Update sql server From Evtevex"
        '
        'mnuDBBrasatia23AC2ODL
        '
        Me.mnuDBBrasatia23AC2ODL.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem30, Me.ToolStripMenuItem31, Me.ToolStripMenuItem32})
        Me.mnuDBBrasatia23AC2ODL.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.mnuDBBrasatia23AC2ODL.Name = "mnuDBBrasatia23AC2ODL"
        Me.mnuDBBrasatia23AC2ODL.Size = New System.Drawing.Size(180, 22)
        Me.mnuDBBrasatia23AC2ODL.Text = "mnuDBBrasatia23AC2ODL"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem30.Text = "ToolStripMenuItem30"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem31.Text = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Visible = False
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem32.Text = "ToolStripMenuItem32"
        '
        'ToolExportDBSlqSrveXLS
        '
        Me.ToolExportDBSlqSrveXLS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuESV2XLS, Me.QASTUART4})
        Me.ToolExportDBSlqSrveXLS.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.ToolExportDBSlqSrveXLS.Name = "ToolExportDBSlqSrveXLS"
        Me.ToolExportDBSlqSrveXLS.Size = New System.Drawing.Size(170, 22)
        Me.ToolExportDBSlqSrveXLS.Text = "Sql Update XLS"
        '
        'mnuESV2XLS
        '
        Me.mnuESV2XLS.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.mnuESV2XLS.Name = "mnuESV2XLS"
        Me.mnuESV2XLS.Size = New System.Drawing.Size(170, 22)
        Me.mnuESV2XLS.Text = "Sql Server XLS"
        '
        'QASTUART4
        '
        Me.QASTUART4.Image = Global.NORROTIA.My.Resources.Resources.Import
        Me.QASTUART4.Name = "QASTUART4"
        Me.QASTUART4.Size = New System.Drawing.Size(170, 22)
        Me.QASTUART4.Text = "Update from Evtevex"
        '
        'mnuExportDB2PDF
        '
        Me.mnuExportDB2PDF.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.mnuExportDB2PDF.Name = "mnuExportDB2PDF"
        Me.mnuExportDB2PDF.Size = New System.Drawing.Size(170, 22)
        Me.mnuExportDB2PDF.Text = "Export Database to PDF"
        '
        'mnuToWordDB_1
        '
        Me.mnuToWordDB_1.Image = Global.NORROTIA.My.Resources.Resources.word
        Me.mnuToWordDB_1.Name = "mnuToWordDB_1"
        Me.mnuToWordDB_1.Size = New System.Drawing.Size(170, 22)
        Me.mnuToWordDB_1.Text = "Legacy to database"
        ' The caption "Legacy to database" also belongs to the top-level mnuGrantModule item. This
        ' copy under Database starts hidden, so only the top-level one shows at first.
        Me.mnuToWordDB_1.Visible = False
        '
        'mnuTestDumpSql
        '
        Me.mnuTestDumpSql.Name = "mnuTestDumpSql"
        Me.mnuTestDumpSql.Size = New System.Drawing.Size(180, 22)
        Me.mnuTestDumpSql.Text = "mnuTestDumpSql"
        Me.mnuTestDumpSql.Visible = False
        '
        'mnuDatabaseToExcel
        '
        Me.mnuDatabaseToExcel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem33, Me.ToolStripMenuItem34, Me.ToolStripMenuItem35, Me.ToolStripMenuItem36, Me.ToolStripMenuItem37, Me.ToolStripMenuItem38, Me.ToolStripMenuItem39, Me.ToolStripMenuItem46, Me.ToolStripMenuItem47, Me.ToolStripMenuItem48, Me.ToolStripMenuItem49, Me.ToolStripMenuItem50, Me.ToolStripMenuItem51, Me.ToolStripMenuItem52, Me.ToolStripMenuItem53})
        Me.mnuDatabaseToExcel.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.mnuDatabaseToExcel.Name = "mnuDatabaseToExcel"
        Me.mnuDatabaseToExcel.Size = New System.Drawing.Size(170, 22)
        Me.mnuDatabaseToExcel.Text = "School years-Students"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem33.Text = "ToolStripMenuItem33"
        ' Each of these entries sets its tooltip to the same text as its caption. The tooltip adds
        ' no information beyond the visible label.
        Me.ToolStripMenuItem33.ToolTipText = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Visible = False
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem34.Text = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.ToolTipText = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Visible = False
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem35.Text = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.ToolTipText = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Visible = False
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem36.Text = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.ToolTipText = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Visible = False
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem37.Text = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.ToolTipText = "ToolStripMenuItem37"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem38.Text = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.ToolTipText = "ToolStripMenuItem38"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(180, 22)
        ' The caption and tooltip repeat those of RegisteredUsersMenu under Newsletters/folder,
        ' including the access-key ampersand. Both items start hidden.
        Me.ToolStripMenuItem39.Text = "Registered &Users"
        Me.ToolStripMenuItem39.ToolTipText = "Registered users"
        Me.ToolStripMenuItem39.Visible = False
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem46.Text = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.ToolTipText = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Visible = False
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem47.Text = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.ToolTipText = "ToolStripMenuItem47"
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem48.Text = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.ToolTipText = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Visible = False
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem49.Text = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.ToolTipText = "ToolStripMenuItem49"
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem50.Text = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.ToolTipText = "ToolStripMenuItem50"
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem51.Text = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.ToolTipText = "ToolStripMenuItem51"
        '
        'ToolStripMenuItem52
        '
        Me.ToolStripMenuItem52.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem52.Text = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.ToolTipText = "ToolStripMenuItem52"
        '
        'ToolStripMenuItem53
        '
        Me.ToolStripMenuItem53.Image = Global.NORROTIA.My.Resources.Resources.pdf2
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem53.Text = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.ToolTipText = "ToolStripMenuItem53"
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Image = Global.NORROTIA.My.Resources.Resources.Internet
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem54.Size = New System.Drawing.Size(180, 22)
        ' Items 54 to 60 sit directly in the Database drop-down after the Excel parent. 55, 56 and
        ' 58 share the Home_01 image, 54 uses Internet, and 57, 59 and 60 have none.
        Me.ToolStripMenuItem54.Text = "ToolStripMenuItem54"
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Image = Global.NORROTIA.My.Resources.Resources.Home_01
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem55.Text = "ToolStripMenuItem55"
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Image = Global.NORROTIA.My.Resources.Resources.Home_01
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem56.Text = "ToolStripMenuItem56"
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.ToolStripMenuItem57.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem57.Text = "ToolStripMenuItem57"
        '
        'ToolStripMenuItem58
        '
        Me.ToolStripMenuItem58.Image = Global.NORROTIA.My.Resources.Resources.Home_01
        Me.ToolStripMenuItem58.Name = "ToolStripMenuItem58"
        Me.ToolStripMenuItem58.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem58.Text = "ToolStripMenuItem58"
        '
        'ToolStripMenuItem59
        '
        Me.ToolStripMenuItem59.Name = "ToolStripMenuItem59"
        Me.ToolStripMenuItem59.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem59.Text = "ToolStripMenuItem59"
        '
        'ToolStripMenuItem60
        '
        Me.ToolStripMenuItem60.Name = "ToolStripMenuItem60"
        Me.ToolStripMenuItem60.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem60.Text = "ToolStripMenuItem60"
        '
        'mnuGrantModule
        '
        Me.mnuGrantModule.ForeColor = System.Drawing.Color.Black
        ' A top-level item with no drop-down. Choosing it can only act through its own Click, and
        ' it is visible from the start.
        Me.mnuGrantModule.Name = "mnuGrantModule"
        Me.mnuGrantModule.Size = New System.Drawing.Size(110, 20)
        Me.mnuGrantModule.Text = "Legacy to database"
        '
        'ModuleAMreaport
        '
        Me.ModuleAMreaport.ForeColor = System.Drawing.Color.Black
        ' "Module AM" is a second top-level item without children. It sits between the legacy item
        ' and Help, following the AddRange order.
        Me.ModuleAMreaport.Name = "ModuleAMreaport"
        Me.ModuleAMreaport.Size = New System.Drawing.Size(98, 20)
        Me.ModuleAMreaport.Text = "Module AM"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKnowledgeBase, Me.mnuAbout, Me.CallCenterToolStripMenuItem, Me.mnuSetting, Me.mnutestSetting})
        Me.mnuHelp.ForeColor = System.Drawing.Color.Black
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(46, 20)
        Me.mnuHelp.Text = "Help"
        '
        'mnuKnowledgeBase
        '
        Me.mnuKnowledgeBase.Image = Global.NORROTIA.My.Resources.Resources.Help
        Me.mnuKnowledgeBase.Name = "mnuKnowledgeBase"
        ' F1 is shown as text only. No ShortcutKeys value is assigned, so pressing F1 is not
        ' routed to this item by this property.
        Me.mnuKnowledgeBase.ShortcutKeyDisplayString = "F1"
        Me.mnuKnowledgeBase.Size = New System.Drawing.Size(150, 22)
        Me.mnuKnowledgeBase.Text = "Help content"
        '
        'mnuAbout
        '
        Me.mnuAbout.Image = Global.NORROTIA.My.Resources.Resources.brasatia_logo
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(150, 22)
        Me.mnuAbout.Text = "Brasatia23AccessControl"
        '
        'CallCenterToolStripMenuItem
        '
        Me.CallCenterToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.team
        Me.CallCenterToolStripMenuItem.Name = "CallCenterToolStripMenuItem"
        Me.CallCenterToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.CallCenterToolStripMenuItem.Text = "Call center"
        '
        'mnuSetting
        '
        Me.mnuSetting.Image = Global.NORROTIA.My.Resources.Resources._Select
        Me.mnuSetting.Name = "mnuSetting"
        Me.mnuSetting.Size = New System.Drawing.Size(150, 22)
        Me.mnuSetting.Text = "Setting"
        ' Setting is hidden while the neighbouring entry with a similar purpose is visible. The
        ' two are separate fields with separate images.
        Me.mnuSetting.Visible = False
        '
        'mnutestSetting
        '
        Me.mnutestSetting.Image = Global.NORROTIA.My.Resources.Resources.Help
        Me.mnutestSetting.Name = "mnutestSetting"
        Me.mnutestSetting.Size = New System.Drawing.Size(150, 22)
        Me.mnutestSetting.Text = "Aggiorna Setting"
        '
        'mnuTool
        '
        Me.mnuTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeployment, Me.ToolStripMenuItem62, Me.ToolStripMenuItem63, Me.ToolStripMenuItem64, Me.ToolStripMenuItem65})
        Me.mnuTool.ForeColor = System.Drawing.Color.Black
        Me.mnuTool.Name = "mnuTool"
        Me.mnuTool.Size = New System.Drawing.Size(43, 20)
        Me.mnuTool.Text = "Tool"
        Me.mnuTool.Visible = False
        '
        'mnuDeployment
        '
        Me.mnuDeployment.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem61, Me.CHNGPWORDToolStripMenuItem})
        Me.mnuDeployment.Image = Global.NORROTIA.My.Resources.Resources.People
        Me.mnuDeployment.Name = "mnuDeployment"
        Me.mnuDeployment.Size = New System.Drawing.Size(114, 22)
        Me.mnuDeployment.Text = "Deployment"
        '
        'ToolStripMenuItem61
        '
        Me.ToolStripMenuItem61.Image = Global.NORROTIA.My.Resources.Resources.People
        Me.ToolStripMenuItem61.Name = "ToolStripMenuItem61"
        Me.ToolStripMenuItem61.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem61.Text = "ToolStripMenuItem61"
        '
        'CHNGPWORDToolStripMenuItem
        '
        Me.CHNGPWORDToolStripMenuItem.Image = Global.NORROTIA.My.Resources.Resources.Login
        Me.CHNGPWORDToolStripMenuItem.Name = "CHNGPWORDToolStripMenuItem"
        Me.CHNGPWORDToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        ' The caption is just "PW", with the Login image. It is the second child of Deployment,
        ' after item 61.
        Me.CHNGPWORDToolStripMenuItem.Text = "PW"
        '
        'ToolStripMenuItem62
        '
        Me.ToolStripMenuItem62.Image = Global.NORROTIA.My.Resources.Resources.certificate
        Me.ToolStripMenuItem62.Name = "ToolStripMenuItem62"
        Me.ToolStripMenuItem62.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem62.Text = "ToolStripMenuItem62"
        '
        'ToolStripMenuItem63
        '
        Me.ToolStripMenuItem63.Image = Global.NORROTIA.My.Resources.Resources.certificate
        Me.ToolStripMenuItem63.Name = "ToolStripMenuItem63"
        Me.ToolStripMenuItem63.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem63.Text = "ToolStripMenuItem63"
        '
        'ToolStripMenuItem64
        '
        Me.ToolStripMenuItem64.Image = Global.NORROTIA.My.Resources.Resources.configure
        Me.ToolStripMenuItem64.Name = "ToolStripMenuItem64"
        Me.ToolStripMenuItem64.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem64.Text = "ToolStripMenuItem64"
        '
        'ToolStripMenuItem65
        '
        Me.ToolStripMenuItem65.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem66, Me.ToolStripMenuItem67})
        Me.ToolStripMenuItem65.Image = Global.NORROTIA.My.Resources.Resources.database_3
        Me.ToolStripMenuItem65.Name = "ToolStripMenuItem65"
        Me.ToolStripMenuItem65.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem65.Text = "ToolStripMenuItem65"
        '
        'ToolStripMenuItem66
        '
        Me.ToolStripMenuItem66.Image = Global.NORROTIA.My.Resources.Resources.database_3
        Me.ToolStripMenuItem66.Name = "ToolStripMenuItem66"
        Me.ToolStripMenuItem66.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem66.Text = "ToolStripMenuItem66"
        '
        'ToolStripMenuItem67
        '
        Me.ToolStripMenuItem67.Image = Global.NORROTIA.My.Resources.Resources.database_3
        Me.ToolStripMenuItem67.Name = "ToolStripMenuItem67"
        Me.ToolStripMenuItem67.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem67.Text = "ToolStripMenuItem67"
        '
        'PrintSetoolStripMenuItem5
        '
        Me.PrintSetoolStripMenuItem5.ForeColor = System.Drawing.Color.Black
        Me.PrintSetoolStripMenuItem5.Name = "PrintSetoolStripMenuItem5"
        Me.PrintSetoolStripMenuItem5.Size = New System.Drawing.Size(28, 20)
        ' The last of the 19 top-level items, with the caption "v2". It starts hidden and, having
        ' no children, would act as a single command on the bar.
        Me.PrintSetoolStripMenuItem5.Text = "v2"
        Me.PrintSetoolStripMenuItem5.Visible = False
        '
        'TimerHour
        '
        Me.TimerHour.Interval = 3600000
        '
        'bkwDowloadDVD
        '
        Me.bkwDowloadDVD.WorkerSupportsCancellation = True
        '
        'bkw_VideoDownload
        '
        Me.bkw_VideoDownload.WorkerSupportsCancellation = True
        '
        'tmrDwlVid
        '
        Me.tmrDwlVid.Interval = 120000
        '
        'worebackofmsg
        '
        Me.worebackofmsg.WorkerSupportsCancellation = True
        '
        'tmrDwlSwf
        '
        Me.tmrDwlSwf.Interval = 120000
        '
        'MainWindoProgress
        '
        Me.MainWindoProgress.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        ' Fill docking makes the panel take whatever client area the other docked controls leave.
        ' Its recorded Location and Size are replaced by the dock layout.
        Me.MainWindoProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainWindoProgress.Location = New System.Drawing.Point(0, 0)
        Me.MainWindoProgress.Name = "MainWindoProgress"
        ' With Dock Fill in a 995 × 548 client area below the 24-pixel strip, the panel is laid
        ' out at 995 × 524, not the 984 × 522 recorded here.
        Me.MainWindoProgress.Size = New System.Drawing.Size(984, 522)
        ' TabIndex 13 places the panel after the strip's index 1 in tab order. Only the relative
        ' order of these numbers matters, so the gap is harmless.
        Me.MainWindoProgress.TabIndex = 13
        '
        'MdiMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        ' Font scaling compares the design font's average character size, 6 × 13 pixels as set
        ' just above, with the runtime font. For example, a runtime font measuring 7 × 15 would
        ' widen controls by 7/6 ≈ 1.17 and heighten them by 15/13 ≈ 1.15.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.NORROTIA.My.Resources.Resources._23aca_3
        ' Stretch scales the background image to the form's client area, so it distorts when the
        ' window's aspect ratio changes instead of tiling.
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        ' The client size is the inner area, excluding borders and title bar. The strip's 995
        ' width and the panel's fill layout are both computed against it.
        Me.ClientSize = New System.Drawing.Size(995, 548)
        ' The panel is added before the strip. Docking is laid out from the last-added control
        ' backwards, so the strip claims its 24-pixel top band first and the fill panel takes the
        ' rest. Swapping these two lines would let the panel claim the full area first.
        Me.CustomMenuUtilities = New System.Windows.Forms.CustomMenuStrip()
        Me.MasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanyMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModifyCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesignationMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuditReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem.Text = "Exit"
        Me.GenerateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CostAuditReportToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebCAXBRLHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutUsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoteSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupRestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubsidiaryCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DirectorListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FORM23ACAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form23ACToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form23ACAToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinancialParametersToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareCapitalToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuditorsCommentsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinancialParametersToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EarningAndExpenseDetailsInForeignExchangeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeFinancialYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuditorsCommentTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CertificateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CertificateListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.bkw_Update = New System.ComponentModel.BackgroundWorker()
        Me.WebMCAOnlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CertificateDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form66ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form20BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CapitalStructureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EquityShareBreakupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form20BToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProxySettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form23BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmr_Registration = New System.Windows.Forms.Timer()
        Me.bkw_Registration = New System.ComponentModel.BackgroundWorker()
        Me.tmr_Exit = New System.Windows.Forms.Timer()
        Me.DataComparisonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetUninstallTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalanceSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalanceSheetToolStripMenuItem.Text = "Balance Sheet"
        Me.ProfitLossToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PdfSignerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupCertificateDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreCertificateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form33ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WordUtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EFormsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNo33ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNo64ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanyActToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoGNL2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoGNL2WithToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttacToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormADT1pdfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoADT2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoADT3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoDIR5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoDIR10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoDTP1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoDTP3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoDTP4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoINC12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoMGT3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoNDH1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoNDH2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoNDH3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoPAS4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoPAS4ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoGNL3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MCALoginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenTicketForQuerySupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherFormsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormDPT3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoMBP1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoMBP1ToolStripMenuItem1.Text = "Form No. MBP-1"
        Me.RepairDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DraftingAssistantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoSH2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoCHG7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoMBP2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoMBP3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoMBP4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoSH7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormNoSH3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuwebxbrl = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_aoc4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnumgt7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinancialParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinancialParametersToolStripMenuItem.Text = "Financial Parameters"
        Me.ShareCapitalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareCapitalToolStripMenuItem.Text = "Share Capital"
        Me.AuditorsCommentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormAOC4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalanceSheetToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfitLossAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EarningAndExpenseDetailsInForeignExchangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CorporateSocialResponsibilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurnoverAndNetWorthOfTheCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommitteeMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoardMeetingMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrincipalProductsOrServicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoOfDirAndKMPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormMGT7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SharesDebenturesTransferDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdditionalDetailForDIR3INC29ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuINC29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MOAAOADetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CapitalMemberDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NomineeDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProposedNameDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubscribersToMOAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndividualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NonIndividualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFormMGT7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SingleFormMGT7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultipleFormMGT7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormINC29ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormCHG1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormSH7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormDIR12ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormINC1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormADT1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormMGT15ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormGNL1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneratePDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneratePDFToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinancialTaggingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnumgt1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuthorisedCapitalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IssuedCapitalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaidUpShareCapitalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareApplicatonMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareAllotmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareLedgerFolioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SharePaymentDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteExcelTempleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckNewUPDATEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferOfSharesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateMGT1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanyListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pca = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcb = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcc = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcd = New System.Windows.Forms.ToolStripMenuItem()
        Me.pce = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcf = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcg = New System.Windows.Forms.ToolStripMenuItem()
        Me.pch = New System.Windows.Forms.ToolStripMenuItem()
        Me.pci = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcj = New System.Windows.Forms.ToolStripMenuItem()
        Me.pck = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcl = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcm = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcn = New System.Windows.Forms.ToolStripMenuItem()
        Me.pco = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcp = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcq = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcr = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcs = New System.Windows.Forms.ToolStripMenuItem()
        Me.pct = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcu = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcv = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcw = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcx = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcy = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcz = New System.Windows.Forms.ToolStripMenuItem()
        Me.pda = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdb = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdc = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.pde = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdg = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdh = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdi = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdj = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdk = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdl = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdm = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdn = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdo = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdp = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdq = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdr = New System.Windows.Forms.ToolStripMenuItem()
        Me.pds = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdt = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdu = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdv = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdw = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdx = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdy = New System.Windows.Forms.ToolStripMenuItem()
        Me.pdz = New System.Windows.Forms.ToolStripMenuItem()
        Me.pea = New System.Windows.Forms.ToolStripMenuItem()
        Me.peb = New System.Windows.Forms.ToolStripMenuItem()
        Me.pec = New System.Windows.Forms.ToolStripMenuItem()
        Me.ped = New System.Windows.Forms.ToolStripMenuItem()
        Me.pee = New System.Windows.Forms.ToolStripMenuItem()
        Me.pef = New System.Windows.Forms.ToolStripMenuItem()
        Me.peg = New System.Windows.Forms.ToolStripMenuItem()
        Me.peh = New System.Windows.Forms.ToolStripMenuItem()
        Me.pei = New System.Windows.Forms.ToolStripMenuItem()
        Me.pej = New System.Windows.Forms.ToolStripMenuItem()
        Me.pek = New System.Windows.Forms.ToolStripMenuItem()
        Me.pel = New System.Windows.Forms.ToolStripMenuItem()
        Me.pem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pen = New System.Windows.Forms.ToolStripMenuItem()
        Me.peo = New System.Windows.Forms.ToolStripMenuItem()
        Me.pep = New System.Windows.Forms.ToolStripMenuItem()
        Me.peq = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsForms = New System.Windows.Forms.CustomMenuStrip()
        Me.StpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncomeStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CFsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SSEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PupulateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadTaxonomyDefinitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadTaxonomySchemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadLabelLinkbaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolstripfirst = New System.Windows.Forms.ToolStripSeparator()
        Me.toolstripSecond = New System.Windows.Forms.ToolStripSeparator()
        Me.LoadPresentationLinkbaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadReferanceLinkbaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveLabelLinkBaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PublishReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuildReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.rename = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateTemplte = New System.Windows.Forms.ToolStripMenuItem()
        Me.Projectproperty = New System.Windows.Forms.ToolStripMenuItem()
        Me.baseCurrency = New System.Windows.Forms.ToolStripMenuItem()
        Me.reportcurrency = New System.Windows.Forms.ToolStripMenuItem()
        Me.details = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddEntity = New System.Windows.Forms.ToolStripMenuItem()
        Me.detailsentity = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveXBRLInstance = New System.Windows.Forms.ToolStripMenuItem()
        Me.XBRLProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditReportProperty = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenameXBRLProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertiesXBRLProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.DependiesXBRLProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolstripsepreportproperty = New System.Windows.Forms.ToolStripSeparator()
        Me.CreateOrUpdateDependiesSECFormsXBRLProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteXBRLProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.PublishXBRLProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddDependenciesToXBRLProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditXBRLProjectName = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditEntityInformation = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmr_bkwSaveXBRLInst = New System.Windows.Forms.Timer()
        Me.bkwSaveXBRLInst = New System.ComponentModel.BackgroundWorker()
        Me.Renameentity = New System.Windows.Forms.ToolStripMenuItem()
        Me.Entityproperty = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalanceSheetMonetaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BSSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StpSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CFsSToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SteSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BSMonteryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneratePDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportDATAIntoExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmr_bkwLoadTaxonomy = New System.Windows.Forms.Timer()
        Me.bkwLoadTaxonomy = New System.ComponentModel.BackgroundWorker()
        Me.tmr_bkw_DeleteTaxonomy = New System.Windows.Forms.Timer()
        Me.__nd41ab920863795a707bd1797 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n7991e5727f4e5f4d6d8e679e = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n6cd1a1a840a03e7e590161f9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n6c166939bbd94a6b63f83d11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nd10c8375d0a88efd1bb0fa1a = New System.Windows.Forms.ToolStripMenuItem()
        Me.__ncc3b39181a7b3677e834cc35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n5ed9f33e4b004682e03bed14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nbe6554d953b60391e44550af = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nd388221116240aed3ee378a5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n8cbe9b40a9caad8751f0d148 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n7ca19a2994e0f667ba5e504e = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n2ecc640698d4b261e06ed01d = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nee3747da99ef96634d147b4b = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nce175b867a1e88f9a5799858 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n39d286a801db89a2f9790778 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n5afca95c7d5190420fa373fe = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n56b0b5c83946730ecf5ab1ec = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n1d2e36c0b4cdd850e7b387b3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nca48add3f02da5be26aadd79 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n0dcf836e8c7001d0faf4a4b2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__ned84881810218c8698a054fd = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nfd43c46a32827174ded67c66 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nb03d131b284ae9559b9c9434 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n86cf384458ee22739ac999ee = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n44602a999abbebedf7de0ae1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__ne4c4dc8820db4972223043f6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n9385514d971afeefb74d9e1a = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n4c989e7b0bdd8d9c81d6e18d = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nc42522128b49193de8cd45d8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n53bd9133146631a2a2a89188 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n0b2971bb3cda0c3dbef0deb1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n047da525b8931691a621d885 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n1b660866f12d0bbf96a8dbde = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n7306c1520838bd3b312946c6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nf700d2c90e33a34b079f7004 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n47f844a39ac23142445523cb = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n218dce40be32f613cff79013 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n49958ca2e72a5dc877c0fa9f = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n453c5964ad7110b8e05e51d3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__na8e774a529ecac8cd402f402 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n83cc0c779806c41457a9e876 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__ncf13d96a83a46484f881f389 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n2e02f7288d8ba05c1d03e7f5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n9b0d9ea2b13953454052944b = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n131cb2a662cfa434ccfd981f = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nf67213595624d183689a4109 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n21086af928fd00908a011094 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n8d5e7ecfce08e1f05caf21a2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n7a4f21b2c6b9c69afb76b227 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n67399f7b7b578ddfb367d6e7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n97eafe52c20479ce5d2e4479 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n27e585329a694b76ebd58676 = New System.Windows.Forms.ToolStripMenuItem()
        Me.frm = New System.Windows.Forms.DialogResult()
        Me.bkwNetSignal = New System.ComponentModel.BackgroundWorker()
        Me.bkwStatus = New System.ComponentModel.BackgroundWorker()
        Me.RegistrationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistrationToolStripMenuItem.Text = "Registration"
        Me.CompanyCreationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanyCreationToolStripMenuItem.Text = "Company Creation"
        Me.AuditoreCreationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuditoreCreationToolStripMenuItem.Text = "Auditore Creation"
        Me.DesignationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesignationToolStripMenuItem.Text = "Designation"
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton1.Text = "Tool Strip Button1"
        Me.UpdateSoftwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateSoftwareToolStripMenuItem.Text = "Update Software"
        Me.HelpFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpFileToolStripMenuItem.Text = "Help File"
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem.Text = "About"
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupToolStripMenuItem.Text = "Backup"
        Me.RestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreToolStripMenuItem.Text = "Restore"
        Me.GenerateXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateXMLToolStripMenuItem.Text = "Generate XML"
        Me.AutofillingDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutofillingDetailsToolStripMenuItem.Text = "Autofilling Details"
        Me.AuditorsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuditorsReportToolStripMenuItem.Text = "Auditors Report"
        Me.DirectorSpecificToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DirectorSpecificToolStripMenuItem.Text = "Director Specific"
        Me.GenerateXBRLDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateXBRLDocumentToolStripMenuItem.Text = "Generate XBRLDocument"
        Me.DetailsofWholly_jointToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailsofWholly_jointToolStripMenuItem.Text = "Detailsof Wholly joint"
        Me.FinancialDetails_XBRL23AC_doc1VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinancialDetails_XBRL23AC_doc1VToolStripMenuItem.Text = "Financial Details XBRL23AC doc1V"
        Me.DetailedProfitAndLossToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailedProfitAndLossToolStripMenuItem.Text = "Detailed Profit And Loss"
        Me.pmCapitalSub = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmCapitalSub.Text = "Capital Sub"
        Me.pmLedgerFolioSub = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmLedgerFolioSub.Text = "Ledger Folio Sub"
        Me.pmXBRLGenerate = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmXBRLGenerate.Text = "XBRLGenerate"
        Me.pmmgt7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmmgt7.Text = "mgt7"
        Me.pmfincialTaaging = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmfincialTaaging.Text = "fincial Taaging"
        Me.pmAuthCap = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmAuthCap.Text = "Auth Cap"
        Me.pmisscap = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmisscap.Text = "isscap"
        Me.pmppic = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmppic.Text = "ppic"
        Me.pmshareAP = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmshareAP.Text = "share AP"
        Me.pmshareAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmshareAL.Text = "share AL"
        Me.pmledgFolio = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmledgFolio.Text = "ledg Folio"
        Me.pmshrepayemtdetl = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmshrepayemtdetl.Text = "shrepayemtdetl"
        Me.pmftgdel = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmftgdel.Text = "ftgdel"
        Me.pmchngefisyear = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmchngefisyear.Text = "chngefisyear"
        Me.pmtransshar = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmtransshar.Text = "transshar"
        Me.pmaddrespdetil = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmaddrespdetil.Text = "addrespdetil"
        Me.pmAOC423 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmAOC423.Text = "AOC423"
        Me.pmMGT73 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmMGT73.Text = "MGT73"
        Me.pmMGT8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmMGT8.Text = "MGT8"
        Me.pmMGT11sub = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmMGT11sub.Text = "MGT11sub"
        Me.pmMGT14sub = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmMGT14sub.Text = "MGT14sub"
        Me.pmEvote = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmEvote.Text = "Evote"
        Me.pmdspap = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmdspap.Text = "dspap"
        Me.pmrecptvch = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmrecptvch.Text = "recptvch"
        Me.pmCompanyMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmCompanyMaster.Text = "Company Master"
        Me.pmgroupmast = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmgroupmast.Text = "groupmast"
        Me.__n988af319139bfea146ca2abd = New System.ComponentModel.BackgroundWorker()
        Me.mnu_SelectFY = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_SelectFY.Text = "Select FY"
        Me.mnu_Registration = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Registration.Text = "Registration"
        Me.mnu_AudtComments = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_AudtComments.Text = "Audt Comments"
        Me.mnu_GenXml = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_GenXml.Text = "Gen Xml"
        Me.mnu_SetBusinessInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_SetBusinessInfo.Text = "Set Business Info"
        Me.mnu_Register = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Register.Text = "Register"
        Me.mnu_View_Certificate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_View_Certificate.Text = "View Certificate"
        Me.tmr_Schedule = New System.Windows.Forms.Timer()
        Me.mnu_CheckUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_CheckUpdate.Text = "Check Update"
        Me.mnu_AccountType = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_AccountType.Text = "Account Type"
        Me.mnu_DisclosureForCharitable = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_DisclosureForCharitable.Text = "Disclosure For Charitable"
        Me.mnu_Form66 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Form66.Text = "Form66"
        Me.mnu_GetPackageBug = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_GetPackageBug.Text = "Get Package Bug"
        Me.mnu_DownloadVideo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_DownloadVideo.Text = "Download Video"
        Me.mnu_CapitalStructure = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_CapitalStructure.Text = "Capital Structure"
        Me.mnu_EquityShareBreakup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_EquityShareBreakup.Text = "Equity Share Breakup"
        Me.mnu_XMLGen20B = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_XMLGen20B.Text = "XMLGen20B"
        Me.mnu_ProxySettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_ProxySettings.Text = "Proxy Settings"
        Me.mnu_AboutUS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_AboutUS.Text = "About US"
        Me.tmr_Send_ReportHistory_offline = New System.Windows.Forms.Timer()
        Me.bkw_Send_Report_UseHistory = New System.ComponentModel.BackgroundWorker()
        Me.tmrForced_LogOut2 = New System.Windows.Forms.Timer()
        Me.mnu_CreateUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_CreateUser.Text = "Create User"
        Me.mnu_ChangePassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_ChangePassword.Text = "Change Password"
        Me.mnu_ResetPassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_ResetPassword.Text = "Reset Password"
        Me.mnu_ImportBalanceSheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_ImportBalanceSheet.Text = "Import Balance Sheet"
        Me.mnu_ImportProfitLoss = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_ImportProfitLoss.Text = "Import Profit Loss"
        Me.mnu_ImportMultipleFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_ImportMultipleFiles.Text = "Import Multiple Files"
        Me.mnu_PdfSign = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_PdfSign.Text = "Pdf Sign"
        Me.mnu_AdminSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_AdminSettings.Text = "Admin Settings"
        Me.mnu_DBBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_DBBackup.Text = "DBBackup"
        Me.mnu_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Help.Text = "Help"
        Me.__n2d88972e9536ba54deed37db = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n2d88972e9536ba54deed37db.Text = "Filing Dtls"
        Me.__nc8375c97ff4de7ffd388c9d4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nc8375c97ff4de7ffd388c9d4.Text = "Imp ITR"
        Me.__nca358758f6d27e6cf4527293 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nca358758f6d27e6cf4527293.Text = "ITRRIT Form5"
        Me.__n9d1e0e2d9459d06523ad13e2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n9d1e0e2d9459d06523ad13e2.Text = "ITRRIT Form8"
        Me.__n2b4c342f5433ebe591a1da77 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n2b4c342f5433ebe591a1da77.Text = "ITRRIT Form17"
        Me.__n83891d7fe85c33e52c8b4e58 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n83891d7fe85c33e52c8b4e58.Text = "ITRRIT Form18"
        Me.__nab897fbdedfa502b2d839b6a = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nab897fbdedfa502b2d839b6a.Text = "ITRRIT Form23"
        Me.__n332078622e9d44ebffd2e1df = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n332078622e9d44ebffd2e1df.Text = "Prt ADT1"
        Me.__n7cb7c4547cf2653590d7a9ac = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n7cb7c4547cf2653590d7a9ac.Text = "ITRRIT GN1"
        Me.__n8f11b05da785e43e713d0377 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n8f11b05da785e43e713d0377.Text = "ITRRIT LHDN1"
        Me.__n3d73c0c831c942c1996ca667 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n3d73c0c831c942c1996ca667.Text = "Viewpdf1"
        Me.__n19d2caac5b173e21e7f0e6a7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n19d2caac5b173e21e7f0e6a7.Text = "View PDF 21A7C"
        Me.__n907fc8ee5625eb4ce539e155 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n907fc8ee5625eb4ce539e155.Text = "View PDF 22B7C"
        Me.__n873003201bf934ec46e1bb3e = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n873003201bf934ec46e1bb3e.Text = "View PDF Report03"
        Me.__nf25a3ecbac0116fdbb747757 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nf25a3ecbac0116fdbb747757.Text = "View PDF 179687"
        Me.__nae592fea7a46588094901044 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nae592fea7a46588094901044.Text = "View PDF 8AS7C"
        Me.__n0cbe2530826620a35c083d1e = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n0cbe2530826620a35c083d1e.Text = "View PDF Report06"
        Me.__n2d37035d29adb13da1bc43a5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n2d37035d29adb13da1bc43a5.Text = "View PDF 10A7C"
        Me.__nf038decc242e73ab95e6a7bc = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nf038decc242e73ab95e6a7bc.Text = "View PDF 11B7C"
        Me.__nba3f41a0f9a89d07b7bfb26e = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nba3f41a0f9a89d07b7bfb26e.Text = "View PDF 49A7C"
        Me.__nb0dc5c381a7c21a3fa9fdc2b = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nb0dc5c381a7c21a3fa9fdc2b.Text = "View PDF Report10"
        Me.__n556fc67dccaa745d4770d698 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n556fc67dccaa745d4770d698.Text = "View PDF Report11"
        Me.__n742ef2bb209e9ea73760a276 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n742ef2bb209e9ea73760a276.Text = "View PDF Report12"
        Me.__ne52a17ac92fe77c8d553d5a4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__ne52a17ac92fe77c8d553d5a4.Text = "View PDF Report13"
        Me.__nffd2b38b328fe2e10d03587f = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nffd2b38b328fe2e10d03587f.Text = "View PDF Report14"
        Me.__ndc0e9c3658a1a3ed1ec94274 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__ndc0e9c3658a1a3ed1ec94274.Text = "ITRRIT GNL3"
        Me.__n452ba1ddef80246c48be7690 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n452ba1ddef80246c48be7690.Text = "ITRRIT Form1"
        Me.__nf299791cddd3d6664f667084 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nf299791cddd3d6664f667084.Text = "Pub 22c btn"
        Me.__n68aa2e2ee5dff96e3355e6c7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n68aa2e2ee5dff96e3355e6c7.Text = "Form32 Check ORadd"
        Me.__n421dd6c30feb9149b349ae67 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n421dd6c30feb9149b349ae67.Text = "frm3B btn"
        Me.__n0ce3940bebf2b22a5d2108ec = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n0ce3940bebf2b22a5d2108ec.Text = "Mnu Support"
        Me.__n58f7b0780592032e4d8602a3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n58f7b0780592032e4d8602a3.Text = "Company Mst"
        Me.__nb4cc09a903fa62a167ff8ad0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nb4cc09a903fa62a167ff8ad0.Text = "Fil Delete"
        Me.__n9eefa461c6e7babd740914c9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n9eefa461c6e7babd740914c9.Text = "menu Restore Comp"
        Me.__nae73cbf5ed35a09a919057d9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nae73cbf5ed35a09a919057d9.Text = "menu DPT3"
        Me.__n01ba4719c80b6fe911b091a7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n01ba4719c80b6fe911b091a7.Text = "Dp T3 checkandwork"
        Me.__nf0f639189843668f480629df = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nf0f639189843668f480629df.Text = "menu Repair"
        Me.__n9652595f37edd08c51dfa265 = New System.Windows.Forms.ToolStripMenuItem()
        Me.__n9652595f37edd08c51dfa265.Text = "Mnu ADT1"
        Me.__nab34c342b3b99152861b162b = New System.Windows.Forms.ToolStripMenuItem()
        Me.__nab34c342b3b99152861b162b.Text = "menu Word Doc"
        Me.SH_2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SH_2ToolStripMenuItem.Text = "SH 2"
        Me.CHG_75ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CHG_75ToolStripMenuItem.Text = "CHG 75"
        Me.MBPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MBPToolStripMenuItem.Text = "MBP"
        Me.MBP_3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MBP_3ToolStripMenuItem.Text = "MBP 3"
        Me.MBP_4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MBP_4ToolStripMenuItem.Text = "MBP 4"
        Me.SH_6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SH_6ToolStripMenuItem.Text = "SH 6"
        Me.SH_10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SH_10ToolStripMenuItem.Text = "SH 10"
        Me.SH_3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SH_3ToolStripMenuItem.Text = "SH 3"
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterToolStripMenuItem.Text = "Register"
        Me.MCADownloadEFormsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MCADownloadEFormsToolStripMenuItem.Text = "MCADownload EForms"
        Me.Frm_ShareCapital_xml = New System.Windows.Forms.ToolStripMenuItem()
        Me.Frm_ShareCapital_xml.Text = "Frm Share Capital xml"
        Me.TVSDetailsWithDivisorCompanies = New System.Windows.Forms.ToolStripMenuItem()
        Me.TVSDetailsWithDivisorCompanies.Text = "TVSDetails With Divisor Companies"
        Me.MasterAttachmentDetailSheetTelecom2021_2b = New System.Windows.Forms.ToolStripMenuItem()
        Me.MasterAttachmentDetailSheetTelecom2021_2b.Text = "Master Attachment Detail Sheet Telecom2021 2b"
        Me.OtherPerformaDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherPerformaDetailsToolStripMenuItem.Text = "Other Performa Details"
        Me.DetailedProfitLossToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailedProfitLossToolStripMenuItem.Text = "Detailed Profit Loss"
        Me.GenerateXmlNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateXmlNew.Text = "Generate Xml New"
        Me.AOC4MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AOC4MenuItem.Text = "AOC4"
        Me.CommiteemasMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommiteemasMenu.Text = "Commiteemas"
        Me.CommiteeNewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommiteeNewMenuItem.Text = "Commitee New"
        Me.BoardMeetingMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoardMeetingMenuItem.Text = "Board Meeting"
        Me.SecuritiesOfCompanyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecuritiesOfCompanyMenuItem.Text = "Securities Of Company"
        Me.TurnoveroptionMenuitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurnoveroptionMenuitem.Text = "Turnoveroption"
        Me.GenerateXMLMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateXMLMenuItem.Text = "Generate XML"
        Me.DirmemurunrationMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DirmemurunrationMenuItem.Text = "Dirmemurunration"
        Me.GenerateXMLMGT7MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateXMLMGT7MenuItem.Text = "Generate XMLMGT7"
        Me.Form_8R1MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form_8R1MenuItem.Text = "Form 8R1"
        Me.DebenturesTransfermentmenuitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DebenturesTransfermentmenuitem.Text = "Debentures Transferment"
        Me.DirectorsInforamtionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DirectorsInforamtionMenuItem.Text = "Directors Inforamtion"
        Me.Additionaldetailsmenuitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Additionaldetailsmenuitem.Text = "Additionaldetails"
        Me.Form29menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form29menu.Text = "Form29"
        Me.CapitalstructuremenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CapitalstructuremenuItem.Text = "Capitalstructuremenu Item"
        Me.NomnationmenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NomnationmenuItem.Text = "Nomnationmenu Item"
        Me.FormINC29ParposedName = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormINC29ParposedName.Text = "Form INC29Parposed Name"
        Me.MATInformationMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MATInformationMenuItem.Text = "MATInformation"
        Me.DirDtsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DirDtsMenuItem.Text = "Dir Dts"
        Me.PartnerFirmMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartnerFirmMenuItem.Text = "Partner Firm"
        Me.FromImportxml = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromImportxml.Text = "From Importxml"
        Me.CertificateofnottakeincMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CertificateofnottakeincMenuItem.Text = "Certificateofnottakeinc"
        Me.Registeredoffice = New System.Windows.Forms.ToolStripMenuItem()
        Me.Registeredoffice.Text = "Registeredoffice"
        Me.MultiXMLFormAoc4ile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultiXMLFormAoc4ile.Text = "Multi XMLForm Aoc4ile"
        Me.MCALoginToolStripMenuItem.Text = "MCA Login"
        Me.DetailsofBeneficialInterestInSharesOfTheCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailsofBeneficialInterestInSharesOfTheCompanyToolStripMenuItem.Text = "Detailsof Beneficial Interest In Shares Of The Company"
        Me.achievedetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.achievedetails.Text = "achievedetails"
        Me.Form2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form2ToolStripMenuItem.Text = "Form2"
        Me.OpenAchievedetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenAchievedetails.Text = "Open Achievedetails"
        Me.DeclartionOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeclartionOpen.Text = "Declartion Open"
        Me.Form3MnuCreate = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form3MnuCreate.Text = "Form3Mnu Create"
        Me.ShareholdingLtm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareholdingLtm.Text = "Shareholding Ltm"
        Me.Form2Menuitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form2Menuitem.Text = "Form2"
        Me.CompanyauditorreportMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanyauditorreportMenu.Text = "Companyauditorreport"
        Me.MCA21FormMGT_14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MCA21FormMGT_14.Text = "MCA21Form MGT 14"
        Me.OtherFormMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherFormMenuItem.Text = "Other Form"
        Dim mnuGroup1 As New System.Windows.Forms.ToolStripMenuItem("Company")
        mnuGroup1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem, Me.FinancialParametersToolStripMenuItem, Me.ShareCapitalToolStripMenuItem, Me.RegistrationToolStripMenuItem, Me.CompanyCreationToolStripMenuItem, Me.AuditoreCreationToolStripMenuItem, Me.DesignationToolStripMenuItem, Me.ToolStripButton1, Me.UpdateSoftwareToolStripMenuItem, Me.HelpFileToolStripMenuItem, Me.AboutToolStripMenuItem, Me.BackupToolStripMenuItem, Me.RestoreToolStripMenuItem, Me.GenerateXMLToolStripMenuItem, Me.AutofillingDetailsToolStripMenuItem, Me.AuditorsReportToolStripMenuItem, Me.DirectorSpecificToolStripMenuItem, Me.GenerateXBRLDocumentToolStripMenuItem, Me.DetailsofWholly_jointToolStripMenuItem, Me.FinancialDetails_XBRL23AC_doc1VToolStripMenuItem, Me.DetailedProfitAndLossToolStripMenuItem, Me.BalanceSheetToolStripMenuItem})
        Dim mnuGroup2 As New System.Windows.Forms.ToolStripMenuItem("Share Capital")
        mnuGroup2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pmCapitalSub, Me.pmLedgerFolioSub, Me.pmXBRLGenerate, Me.pmmgt7, Me.pmfincialTaaging, Me.pmAuthCap, Me.pmisscap, Me.pmppic, Me.pmshareAP, Me.pmshareAL, Me.pmledgFolio, Me.pmshrepayemtdetl, Me.pmftgdel, Me.pmchngefisyear, Me.pmtransshar, Me.pmaddrespdetil, Me.pmAOC423, Me.pmMGT73, Me.pmMGT8, Me.pmMGT11sub, Me.pmMGT14sub, Me.pmEvote, Me.pmdspap, Me.pmrecptvch, Me.pmCompanyMaster, Me.pmgroupmast})
        Dim mnuGroup3 As New System.Windows.Forms.ToolStripMenuItem("Utilities")
        mnuGroup3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_SelectFY, Me.mnu_Registration, Me.mnu_AudtComments, Me.mnu_GenXml, Me.mnu_SetBusinessInfo, Me.mnu_Register, Me.mnu_View_Certificate, Me.mnu_CheckUpdate, Me.mnu_AccountType, Me.mnu_DisclosureForCharitable, Me.mnu_Form66, Me.mnu_GetPackageBug, Me.mnu_DownloadVideo, Me.mnu_CapitalStructure, Me.mnu_EquityShareBreakup, Me.mnu_XMLGen20B, Me.mnu_ProxySettings, Me.mnu_AboutUS, Me.mnu_CreateUser, Me.mnu_ChangePassword, Me.mnu_ResetPassword, Me.mnu_ImportBalanceSheet, Me.mnu_ImportProfitLoss, Me.mnu_ImportMultipleFiles, Me.mnu_PdfSign, Me.mnu_AdminSettings, Me.mnu_DBBackup, Me.mnu_Help})
        Dim mnuGroup4 As New System.Windows.Forms.ToolStripMenuItem("E-Forms")
        mnuGroup4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FormNoMBP1ToolStripMenuItem1, Me.__n2d88972e9536ba54deed37db, Me.__nc8375c97ff4de7ffd388c9d4, Me.__nca358758f6d27e6cf4527293, Me.__n9d1e0e2d9459d06523ad13e2, Me.__n2b4c342f5433ebe591a1da77, Me.__n83891d7fe85c33e52c8b4e58, Me.__nab897fbdedfa502b2d839b6a, Me.__n332078622e9d44ebffd2e1df, Me.__n7cb7c4547cf2653590d7a9ac, Me.__n8f11b05da785e43e713d0377, Me.__n3d73c0c831c942c1996ca667, Me.__n19d2caac5b173e21e7f0e6a7, Me.__n907fc8ee5625eb4ce539e155, Me.__n873003201bf934ec46e1bb3e, Me.__nf25a3ecbac0116fdbb747757, Me.__nae592fea7a46588094901044, Me.__n0cbe2530826620a35c083d1e, Me.__n2d37035d29adb13da1bc43a5, Me.__nf038decc242e73ab95e6a7bc, Me.__nba3f41a0f9a89d07b7bfb26e, Me.__nb0dc5c381a7c21a3fa9fdc2b, Me.__n556fc67dccaa745d4770d698, Me.__n742ef2bb209e9ea73760a276, Me.__ne52a17ac92fe77c8d553d5a4, Me.__nffd2b38b328fe2e10d03587f, Me.__ndc0e9c3658a1a3ed1ec94274, Me.__n452ba1ddef80246c48be7690, Me.__nf299791cddd3d6664f667084, Me.__n68aa2e2ee5dff96e3355e6c7, Me.__n421dd6c30feb9149b349ae67, Me.__n0ce3940bebf2b22a5d2108ec, Me.__n58f7b0780592032e4d8602a3, Me.__nb4cc09a903fa62a167ff8ad0, Me.__n9eefa461c6e7babd740914c9, Me.__nae73cbf5ed35a09a919057d9, Me.__n01ba4719c80b6fe911b091a7, Me.__nf0f639189843668f480629df, Me.__n9652595f37edd08c51dfa265, Me.__nab34c342b3b99152861b162b})
        Dim mnuGroup5 As New System.Windows.Forms.ToolStripMenuItem("Registers")
        mnuGroup5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SH_2ToolStripMenuItem, Me.CHG_75ToolStripMenuItem, Me.MBPToolStripMenuItem, Me.MBP_3ToolStripMenuItem, Me.MBP_4ToolStripMenuItem, Me.SH_6ToolStripMenuItem, Me.SH_10ToolStripMenuItem, Me.SH_3ToolStripMenuItem, Me.RegisterToolStripMenuItem})
        Dim mnuGroup6 As New System.Windows.Forms.ToolStripMenuItem("AOC-4 / MGT-7")
        mnuGroup6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MCADownloadEFormsToolStripMenuItem, Me.Frm_ShareCapital_xml, Me.TVSDetailsWithDivisorCompanies, Me.MasterAttachmentDetailSheetTelecom2021_2b, Me.OtherPerformaDetailsToolStripMenuItem, Me.DetailedProfitLossToolStripMenuItem, Me.GenerateXmlNew, Me.AOC4MenuItem, Me.CommiteemasMenu, Me.CommiteeNewMenuItem, Me.BoardMeetingMenuItem, Me.SecuritiesOfCompanyMenuItem, Me.TurnoveroptionMenuitem, Me.GenerateXMLMenuItem, Me.DirmemurunrationMenuItem, Me.GenerateXMLMGT7MenuItem, Me.Form_8R1MenuItem, Me.DebenturesTransfermentmenuitem, Me.DirectorsInforamtionMenuItem, Me.Additionaldetailsmenuitem, Me.Form29menu, Me.CapitalstructuremenuItem, Me.NomnationmenuItem, Me.FormINC29ParposedName, Me.MATInformationMenuItem, Me.DirDtsMenuItem, Me.PartnerFirmMenuItem, Me.FromImportxml, Me.CertificateofnottakeincMenuItem, Me.Registeredoffice, Me.MultiXMLFormAoc4ile, Me.MCALoginToolStripMenuItem, Me.DetailsofBeneficialInterestInSharesOfTheCompanyToolStripMenuItem, Me.achievedetails, Me.Form2ToolStripMenuItem, Me.OpenAchievedetails, Me.DeclartionOpen, Me.Form3MnuCreate, Me.ShareholdingLtm, Me.Form2Menuitem, Me.CompanyauditorreportMenu, Me.MCA21FormMGT_14, Me.OtherFormMenuItem})
        Me.MdiMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {mnuGroup1, mnuGroup2, mnuGroup3, mnuGroup4, mnuGroup5, mnuGroup6})
        Me.Controls.Add(Me.MainWindoProgress)
        Me.Controls.Add(Me.MdiMenuStrip)
        ' The icon is read from this form's own resource set through the manager created at the
        ' top. The string is the key the designer uses for the form's Icon property.
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        ' An MDI container hosts child forms that set this form as their MdiParent. Children are
        ' then confined to the container's client area.
        Me.IsMdiContainer = True
        ' Naming the strip as MainMenuStrip lets menus of MDI children merge into it while they
        ' are active. Without this, the form has no designated main menu for that merge.
        Me.MainMenuStrip = Me.MdiMenuStrip
        Me.Name = "MdiMain"
        Me.Text = "MdiMain"
        ' The strip resumes first, with False so no layout runs yet. PerformLayout then runs one
        ' pass with all items in place, and only after that does the form itself resume.
        Me.MdiMenuStrip.ResumeLayout(False)
        Me.MdiMenuStrip.PerformLayout()
        ' The form's layout resumes without an immediate pass. The following PerformLayout applies
        ' the docking of the strip and the fill panel together once every property is set.
        Me.DesignProfitandLossToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnMgtComplaie = New System.Windows.Forms.Button()
        Me.MnuitmNetWrth = New System.Windows.Forms.ToolStripMenuItem()
        Me.pmAuthPM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDocking = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesignBalanceSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.bkw_Schedule = New System.ComponentModel.BackgroundWorker()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' These seven objects are created after the last layout pass and are attached to no menu or
    ''' Controls collection, so they exist only as field references.
    ''' </summary>
    Friend WithEvents DesignProfitandLossToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMgtComplaie As System.Windows.Forms.Button
    Friend WithEvents MnuitmNetWrth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pmAuthPM As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' InitializeComponent assigns New DialogResult(), which gives the enum's zero value,
    ''' DialogResult.None.
    ''' </summary>
    Friend frm As System.Windows.Forms.DialogResult
    Friend WithEvents mnuDocking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesignBalanceSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend vsd As System.Windows.Forms.Form
    Friend vse As System.Windows.Forms.Form
    Friend WithEvents bkw_Schedule As System.ComponentModel.BackgroundWorker
    Friend frmDeclaration_Form As System.Windows.Forms.Form
    Friend frmForm3_Form As System.Windows.Forms.Form
    Friend frm_LikeMindedPerson_Form As System.Windows.Forms.Form
    Friend frm_SmallCompanyTypeForm2_Form As System.Windows.Forms.Form
    Friend frm_LLPAuditor_form As System.Windows.Forms.Form
    Friend frm_OtherForm_Form As System.Windows.Forms.Form
    Friend frm_balancesheet_form As System.Windows.Forms.Form
    Friend frm_BeneficialOwnerDR_Form As System.Windows.Forms.Form
    Friend FormAchievedetails_Form As System.Windows.Forms.Form
    Friend FormAchieveDetailsNew As System.Windows.Forms.Form
End Class
