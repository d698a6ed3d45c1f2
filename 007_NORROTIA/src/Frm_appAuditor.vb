#Region "Imports"
Imports System.IO
Imports W23ACBLL
Imports WebUtilCs
Imports WebUtilCs.PdfConverter
Imports WebUtilCs.SignPDFNew
Imports NORROTIA.AllUDT
Imports NORROTIA.AllVariable
Imports NORROTIA.Functions
#End Region
''' <summary>
''' Builds a data-entry panel from a template's bookmark list, shows a working copy of the template
''' in the embedded viewer, and turns the entered values into a saved report. SendOption must be
''' called before the form is shown: it loads the company and director lookup data, creates one row
''' of controls per bookmark, and opens the working copy. While the user edits, entering a field
''' selects the matching bookmark in the viewer. The Preview button runs SaveBookmarklist to
''' validate the fields and collect name-to-value pairs in _bkmarksumary. GetValueofbookmarkcontol
''' then merges those pairs into a saved copy of the viewer document, and printdacument writes the
''' result as RTF or PDF, signed if chosen.
''' </summary>
Public Class Frm_appAuditor
#Region "Var_Declaration"
#Region "private var"
    ''' <summary>
    ''' Bookmark name to the value merged into the report. SaveBookmarklist rebuilds it on every
    ''' preview, and AddInBookmark keeps only the first value stored for each name.
    ''' </summary>
    Friend _bkmarksumary As Hashtable
    ''' <summary>
    ''' Cleared by SaveBookmarklist when a field fails validation. btn_print_Click merges and saves
    ''' only while it is still True.
    ''' </summary>
    Friend Previewchk As Boolean
    Friend Closechk As Boolean
    ''' <summary>
    ''' Bookmark name to the format combo in the same row. SaveBookmarklist uses it to pick the case
    ''' or date format for that bookmark's value.
    ''' </summary>
    Friend _Bookmarkhastbl As Hashtable
    Private _dtsDesigList As DataSet
    Private _dtsDirectorList As DataSet

    ''' <summary>
    ''' Assigned in LoadBookMarkComponets. Every other step creates its own ClsPrintRtf instance.
    ''' </summary>
    Private _objclsPrintrtf As ClsPrintRtf
    Private _tempBookmarklist As Hashtable
    Private _objFormADTBll As W23ACBLL.FormADT1_BLL
    Private _dtsfrmRepot As DataSet
    Private _dtsCompaniInfo As DataSet
    Private lstBookmark As Hashtable
    ''' <summary>
    ''' Bookmark name to the third "@"-separated part of its key, filled for every bookmark type
    ''' except DtYear. Hashtable.Add throws on a repeated name, so each bookmark name may appear
    ''' only once in the list.
    ''' </summary>
    Private _Bookmarkctrltbl As Hashtable

    ''' <summary>
    ''' A fresh GUID per form instance. It names this form's working copy of the template in
    ''' OUT\EXPORT, so two open forms do not share a file.
    ''' </summary>
    Private _Assignno As String = ""
#End Region
#Region "Publci_var"
    ''' <summary>
    ''' `1 = 1` evaluates to True. The file uses this pattern, and `1 &lt;&gt; 1` for False,
    ''' throughout.
    ''' </summary>
    Public Issavedata As Boolean = 1 = 1
    Public rtfpath As String
#End Region
    Private guidadtfilename As String
    Private frmlist As ArrayList
#End Region
    Sub New()

        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Order matters here. getInformation must fill the datasets before LoadBookMarkComponets,
    ''' because the status and designation combos are filled from them. _Bookmarkhastbl must exist
    ''' before any row is added to it.
    ''' </summary>
    Public Sub SendOption(ByVal bookmarklist As Hashtable, ByVal frmlist As ArrayList)
        rtfpath = Application.StartupPath & "\FRMDOC"

        ' Name of the template file that loaddefinedfrm copies into the working document.
        Me.guidadtfilename = "AuditorsReport.rtf"
        _Assignno = System.Guid.NewGuid.ToString

        Me._tempBookmarklist = bookmarklist

        _Bookmarkhastbl = New Hashtable
        getInformation()
        LoadBookMarkComponets(Me._tempBookmarklist)
        loaddefinedfrm()

        Me.frmlist = frmlist
        ' Prev is offered only when more than one form is queued. The first entry names the form
        ' btn_next_Click will open.
        If frmlist.Count > 1 Then
            Me.btn_next.Visible = 1 = 1
        End If

    End Sub
    ''' <summary>
    ''' Both queries are keyed by CommonFunctionality.aarfy_Pk. The business objects are released
    ''' right after use, because only the returned datasets are kept.
    ''' </summary>
    Private Sub getInformation()
        Dim objCompanyMasterBLL As New W23ACBLL.CompanyMaster

        Me._dtsCompaniInfo = objCompanyMasterBLL.GetDataCompanyDetailWordUtil(CommonFunctionality.aarfy_Pk)

        objCompanyMasterBLL = Nothing

        Me._objFormADTBll = New W23ACBLL.FormADT1_BLL
        Me._dtsfrmRepot = Me._objFormADTBll.GetfrmRepot(CommonFunctionality.aarfy_Pk)
        Me._objFormADTBll = Nothing
    End Sub
    ''' <summary>
    ''' Bookmark names listed here map to an empty string, so their row label is blank. Any other
    ''' bookmark is labelled with its own name.
    ''' </summary>
    Private Sub Filldictionarybookmarklist()
        lstBookmark = New Hashtable
        lstBookmark.Add("fnument", "")
        lstBookmark.Add("designation", "")
        lstBookmark.Add("Commencedate", "")

        lstBookmark.Add("ude", "")
        lstBookmark.Add("chkudate2", "")
        lstBookmark.Add("status", "")

    End Sub

    ''' <summary>
    ''' Adds one row of controls to TabPage2 for each bookmark key. The columns sit at x = 20
    ''' (label), 140 (input) and 280 (format combo), and every row moves all three down 25 pixels.
    ''' _x only makes control names unique and is bumped once per control created.
    ''' </summary>
    Private Sub LoadBookMarkComponets(ByVal obj_BookmarkList As Hashtable)
        Filldictionarybookmarklist()
        Dim _tempbookm As String = ""
        _objclsPrintrtf = New ClsPrintRtf
        Dim _x As Integer = 9001

        Dim _pntlbl As New Point(20, 10)
        Dim _pntTxt As New Point(140, 10)
        Dim _pntcmb As New Point(280, 10)


        _Bookmarkctrltbl = New Hashtable
        For Each str As String In obj_BookmarkList.Keys
            ' Example key "a@status@b|ComBo": the "|" split gives type "ComBo" in splitdtl(1), and
            ' the "@" split gives name "status" in splitctrl(1) and "b|ComBo" in splitctrl(2). A
            ' key needs at least three "@" parts, or splitctrl(2) is out of range.
            Dim splitdtl As String() = str.Split("|")
            Dim splitctrl As String() = str.Split("@")
            ' Keys without "|", or with nothing before it, get no controls.
            If splitdtl.Length > 1 Then
                Select Case True
                    Case splitdtl(0).Length > 0
                        If lstBookmark.Contains(splitctrl(1)) Then
                            _tempbookm = lstBookmark(splitctrl(1))
                        Else
                            _tempbookm = splitctrl(1)
                        End If
                        Select Case splitdtl(1)
                            ' CtrDtl and TxTBox keys get no row on this tab.
                            Case "CtrDtl"
                                Continue For
                            Case "TxTBox"
                                Continue For
                            ' Text bookmark: label, TextBox tagged with the bookmark name, and a
                            ' case-format combo. The input's Tag links it to the bookmark for both
                            ' highlighting and value collection.
                            Case "ImgrTxt"
                                '*********************Label
                                Dim lbl1 As New Label
                                lbl1.AutoSize = 1 = 1
                                lbl1.Name = "lbl" & _x
                                lbl1.Location = _pntlbl
                                lbl1.Text = _tempbookm
                                lbl1.Size = New Size(100, 12)
                                Me.TabPage2.Controls.Add(lbl1)
                                _pntlbl.Y = _pntlbl.Y + 25
                                _x = _x + 1
                                '*********************TextBox
                                Dim wtxt As New TextBox
                                wtxt.Location = _pntTxt
                                wtxt.Name = "text" & _x
                                wtxt.Size = New Size(99, 20)
                                wtxt.Tag = splitctrl(1)
                                Me.TabPage2.Controls.Add(wtxt)
                                _x = _x + 1
                                _pntTxt.Y = _pntTxt.Y + 25
                                AddHandler wtxt.Enter, AddressOf bookmarkview

                                Me._Bookmarkctrltbl.Add(splitctrl(1), splitctrl(2))
                                '*********************ComboBpx
                                Dim wcb As New WebControl.WebCombo
                                wcb.Location = _pntcmb
                                wcb.Name = "wcb" & _x
                                wcb.FormattingEnabled = 1 = 1
                                wcb.Tag = "FormatCombo"
                                ' The format combo's first ItemData1 entry is set to 1 in the
                                ' ImgrTxt, DtPkr and DtYear rows. The date branch of
                                ' SaveBookmarklist reads it back as ItemData1(0).
                                wcb.ItemData1.Add(1)
                                wcb.Size = New Size(150, 20)
                                Me.TabPage2.Controls.Add(wcb)
                                _x = _x + 1
                                _pntcmb.Y = _pntcmb.Y + 25
                                FillCaseFormatCombo(wcb)
                                Me._Bookmarkhastbl.Add(splitctrl(1).ToString, wcb)
                            ' Date bookmark: the picker starts unchecked with a visible checkbox,
                            ' so SaveBookmarklist treats it as empty until the user ticks it. Its
                            ' format combo holds date formats.
                            Case "DtPkr"
                                '*********************Label
                                Dim lbl1 As New Label
                                lbl1.AutoSize = 1 = 1
                                lbl1.Name = "lbl" & _x
                                lbl1.Location = _pntlbl
                                lbl1.Text = _tempbookm
                                lbl1.Size = New Size(100, 12)
                                Me.TabPage2.Controls.Add(lbl1)
                                _pntlbl.Y = _pntlbl.Y + 25
                                _x = _x + 1
                                '*********************DateTimePicker
                                Dim wdtp As New DateTimePicker
                                wdtp.Checked = 1 <> 1
                                wdtp.Format = DateTimePickerFormat.Short
                                wdtp.Location = _pntTxt
                                wdtp.Name = "dtp" & _x
                                wdtp.ShowCheckBox = 1 = 1
                                wdtp.Tag = splitctrl(1)
                                wdtp.Size = New Size(99, 20)
                                Me.TabPage2.Controls.Add(wdtp)
                                _x = _x + 1
                                _pntTxt.Y = _pntTxt.Y + 25
                                AddHandler wdtp.Enter, AddressOf bookmarkview

                                Me._Bookmarkctrltbl.Add(splitctrl(1), splitctrl(2))
                                '*********************ComboBpx
                                Dim wdcb As New WebControl.WebCombo
                                wdcb.Location = _pntcmb
                                wdcb.Name = "cmb" & _x
                                wdcb.FormattingEnabled = 1 = 1
                                wdcb.Tag = "FormatCombo"
                                Dim i1 = wdcb.ItemData1.Add(1)
                                wdcb.Size = New Size(150, 20)
                                Me.TabPage2.Controls.Add(wdcb)
                                _x = _x + 1
                                _pntcmb.Y = _pntcmb.Y + 25
                                FillDateFormatCombo(wdcb)
                                Me._Bookmarkhastbl.Add(splitctrl(1).ToString, wdcb)
                            ' List bookmark: the input is itself a WebCombo. Only the status and
                            ' designation bookmarks get their entries filled here; the others
                            ' start empty.
                            Case "ComBo"
                                '*********************Label
                                Dim lbl1 As New Label
                                lbl1.AutoSize = 1 = 1
                                lbl1.Name = "lbl" & _x
                                lbl1.Location = _pntlbl
                                lbl1.Text = _tempbookm
                                lbl1.Size = New Size(100, 12)
                                Me.TabPage2.Controls.Add(lbl1)
                                _pntlbl.Y = _pntlbl.Y + 25
                                _x = _x + 1

                                '*********************ComboBpx
                                Dim wcb As New WebControl.WebCombo
                                wcb.Location = _pntTxt
                                wcb.Name = "wcb" & _x
                                wcb.FormattingEnabled = 1 = 1
                                wcb.Tag = splitctrl(1)
                                wcb.Size = New Size(150, 20)
                                Me.TabPage2.Controls.Add(wcb)
                                _x = _x + 1
                                _pntTxt.Y = _pntTxt.Y + 25

                                If wcb.Tag = "status" Then
                                    LoadfrmDetail(wcb)
                                End If
                                If wcb.Tag = "designation" Then
                                    LoadfrmDetailDirector(wcb)
                                End If
                                AddHandler wcb.Enter, AddressOf bookmarkview

                                Me._Bookmarkctrltbl.Add(splitctrl(1), splitctrl(2))
                                '*********************ComboBpx
                                Dim wfcb As New WebControl.WebCombo
                                wfcb.Location = _pntcmb
                                wfcb.Name = "cmb" & _x
                                wfcb.FormattingEnabled = 1 = 1
                                wfcb.Tag = "FormatCombo"
                                wfcb.Size = New Size(150, 20)
                                Me.TabPage2.Controls.Add(wfcb)
                                _x = _x + 1
                                _pntcmb.Y = _pntcmb.Y + 25
                                FillCaseFormatCombo(wfcb)
                                Me._Bookmarkhastbl.Add(splitctrl(1).ToString, wfcb)
                            ' Year bookmark: an up-down picker showing only the year. Unlike the
                            ' other rows, it gets no Enter handler here and no entry in
                            ' _Bookmarkctrltbl. The handler is attached later in
                            ' Frm_appAuditor_Load.
                            Case "DtYear"
                                '*********************Label
                                Dim lbl1 As New Label
                                lbl1.AutoSize = 1 = 1
                                lbl1.Name = "lbl" & _x
                                lbl1.Location = _pntlbl
                                lbl1.Text = _tempbookm
                                lbl1.Size = New Size(100, 12)
                                Me.TabPage2.Controls.Add(lbl1)
                                _pntlbl.Y = _pntlbl.Y + 25
                                _x = _x + 1
                                '*********************DateTimePicker
                                Dim wydtp As New DateTimePicker
                                wydtp.Checked = 1 <> 1
                                wydtp.Format = DateTimePickerFormat.Custom
                                wydtp.CustomFormat = "yyyy"
                                wydtp.Location = _pntTxt
                                wydtp.Name = "dtpy" & _x
                                wydtp.ShowCheckBox = 1 = 1
                                wydtp.ShowUpDown = 1 = 1
                                wydtp.Size = New Size(99, 20)
                                wydtp.Tag = splitctrl(1)
                                Me.TabPage2.Controls.Add(wydtp)
                                _x = _x + 1
                                _pntTxt.Y = _pntTxt.Y + 25
                                '*********************ComboBpx
                                Dim wycb As New WebControl.WebCombo
                                wycb.Location = _pntcmb
                                wycb.Name = "cmb" & _x
                                wycb.FormattingEnabled = 1 = 1
                                wycb.Tag = "FormatCombo"
                                wycb.ItemData1.Add(1)
                                wycb.Size = New Size(150, 20)
                                Me.TabPage2.Controls.Add(wycb)
                                _x = _x + 1
                                _pntcmb.Y = _pntcmb.Y + 25
                                FillYearFormatCombo(wycb)
                                Me._Bookmarkhastbl.Add(splitctrl(1).ToString, wycb)
                        End Select


                End Select
            End If
        Next
    End Sub


#Region "loadDataFully"
    ''' <summary>
    ''' Fills the designation combo with one item per director. Each item is the three name parts
    ''' trimmed and joined by two spaces. Items, ItemData (fk_designame) and ItemData1
    ''' (PK_DirectorMasterID) are appended in step, so index i in each refers to the same row.
    ''' </summary>
    Private Sub LoadfrmDetailDirector(ByRef obj As WebControl.WebCombo)
        obj.ItemData.Clear()
        obj.Items.Clear()
        If Not Me._dtsCompaniInfo Is Nothing Then
            If Not Me._dtsCompaniInfo.Tables("DirectorMaster") Is Nothing Then
                Dim rows As DataRow

                For Each rows In Me._dtsCompaniInfo.Tables("DirectorMaster").Rows
                    ' Example: Name1 "A", Name2 empty, Name3 "C" gives "A    C", with four spaces
                    ' where the empty part was.
                    obj.Items.Add(ConvertToString((rows("Name1"))).Trim & " " & " " & ConvertToString((rows("Name2"))).Trim & " " & " " & ConvertToString((rows("Name3"))).Trim)
                    Dim i1 = obj.ItemData.Add(CInt(rows("fk_designame")))
                    Dim i2 = obj.ItemData1.Add(CInt(rows("PK_DirectorMasterID")))
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the status combo from the frmrep table, pairing each NameFrm with its PK_FrmRepoMast
    ''' at the same index in ItemData. SaveBookmarklist later passes that key to ShowcoaType.
    ''' </summary>
    Private Sub LoadfrmDetail(ByRef obj As WebControl.WebCombo)
        obj.ItemData.Clear()
        obj.Items.Clear()
        If Not Me._dtsfrmRepot Is Nothing Then
            If Not Me._dtsfrmRepot.Tables("frmrep") Is Nothing Then
                Dim rows As DataRow

                For Each rows In Me._dtsfrmRepot.Tables("frmrep").Rows
                    obj.Items.Add(ConvertToString((rows("NameFrm"))).Trim)
                    Dim i2 = obj.ItemData.Add(CInt(rows("PK_FrmRepoMast")))
                Next
            End If
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Attaches bookmarkview to every text, combo and date control already on TabPage2. This runs
    ''' after SendOption has built them. Controls that already got a handler there now run it twice
    ''' on Enter, which only repeats the same selection.
    ''' </summary>
    Private Sub Frm_appAuditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.Location = New Point(0, 0)

        For Each obj As Control In Me.TabPage2.Controls
            If obj.GetType Is GetType(WebControl.WebCombo) Or obj.GetType Is GetType(DateTimePicker) Or obj.GetType Is GetType(TextBox) Then
                AddHandler obj.Enter, AddressOf bookmarkview
            End If
        Next

    End Sub

    ''' <summary>
    ''' Hides the viewer's menu bar and title bar and allows in-place activation. Both open paths
    ''' call it before Open.
    ''' </summary>
    Private Sub AxFramerControl1_Load()

        With Me.AxFramerControl1
            .Menubar = 1 <> 1
            .Titlebar = 1 <> 1
            .EventsEnabled = 1 = 1
            .ActivationPolicy = DSOFramer.dsoActivationPolicy.dsoAllowActivation
            .Select()
        End With
    End Sub
    ''' <summary>
    ''' Clears any stale working copy, asks ClsPrintRtf to create it from the template, and opens it
    ''' in the viewer only if the file now exists. A failure leaves the viewer empty and is not
    ''' reported.
    ''' </summary>
    Private Sub loaddefinedfrm()
        Dim objcls As ClsPrintRtf
        Dim pathTempdoc As String = _Assignno & ".rtf"
        If File.Exists(Application.StartupPath & "\OUT\EXPORT\" & pathTempdoc) Then
            Try
                File.Delete(Application.StartupPath & "\OUT\EXPORT\" & pathTempdoc)
            Catch ex As Exception

            End Try

        End If
        objcls = New ClsPrintRtf
        Dim newdocname As Boolean = objcls.LoadRptInFrm(Me.guidadtfilename, pathTempdoc)
        If File.Exists(Application.StartupPath & "\OUT\EXPORT\" & pathTempdoc) Then
            Try
                AxFramerControl1_Load()
                Me.AxFramerControl1.SuspendLayout()
                Me.AxFramerControl1.Open(Application.StartupPath & "\OUT\EXPORT\" & pathTempdoc)
                Me.AxFramerControl1.ResumeLayout()
                Me.TabControl1.SelectedTab = TabPage2
                Me.AxFramerControl1.Select()
            Catch ex As Exception

            End Try
        End If

    End Sub
#Region "Save_Bookmarklist"

    ''' <summary>
    ''' Returns the path of the merged output file, or an empty string when no preview data has been
    ''' collected. The viewer document is saved to a new GUID-named RTF and closed. That file and
    ''' _bkmarksumary go to AddValueWithCtrl, which is given a GUID-named .txt path for its output.
    ''' The saved RTF is then reopened so editing can continue.
    ''' </summary>
    Private Function GetValueofbookmarkcontol() As String
        Dim tempresult As String = ""
        If Not Me._bkmarksumary Is Nothing Then
            Dim Tempfilenc As String
            Dim _FSResolveDoc As String = System.Guid.NewGuid.ToString & ".rtf"
            Tempfilenc = System.Guid.NewGuid.ToString & ".txt"
            ' The GUID name is new, so this check finds nothing unless a name repeats.
            If File.Exists(Application.StartupPath & "\OUT\EXPORT\" & _FSResolveDoc) Then
                Try
                    File.Delete(Application.StartupPath & "\OUT\EXPORT\" & _FSResolveDoc)
                Catch ex As Exception

                End Try

            End If
            Try

                Me.AxFramerControl1.Save(Application.StartupPath & "\OUT\EXPORT\" & _FSResolveDoc, 1 = 1)
                ' The document is closed before AddValueWithCtrl works on the saved file.
                Me.AxFramerControl1.Close()
                Dim objcls As New ClsPrintRtf
                Dim b As Boolean = objcls.AddValueWithCtrl(Me._bkmarksumary, Application.StartupPath & "\OUT\EXPORT\" & _FSResolveDoc, Application.StartupPath & "\OUT\EXPORT\" & Tempfilenc)
                objcls = Nothing
            Catch ex As Exception

            End Try
            Try
                AxFramerControl1_Load()
                Me.AxFramerControl1.SuspendLayout()
                Me.AxFramerControl1.Open(Application.StartupPath & "\OUT\EXPORT\" & _FSResolveDoc)
                Me.AxFramerControl1.ResumeLayout()
                Me.TabControl1.SelectedTab = TabPage2
                Me.AxFramerControl1.Select()
            Catch ex As Exception

            End Try

            ' This path is returned even if the merge failed. btn_print_Click checks that the file
            ' exists before printing.
            Return Application.StartupPath & "\OUT\EXPORT\" & Tempfilenc
        End If
        Return tempresult

    End Function
#End Region

    ''' <summary>
    ''' Checks the TabPage2 controls in their stored order and fills _bkmarksumary. The first tagged
    ''' text box, combo or date picker left empty shows a warning, clears Previewchk, takes focus
    ''' and ends the scan. Format combos are tagged "FormatCombo", so they must be filled too. Their
    ''' tag is not a key of _Bookmarkhastbl, so they add no value themselves.
    ''' </summary>
    Private Sub SaveBookmarklist()
        _bkmarksumary = New Hashtable
        Previewchk = 1 = 1
        Dim objcompmsrBll As New W23ACBLL.DesignationMaster
        Dim objDirectorMasterBLL As New W23ACBLL.DirectorMaster
        ' The designation list is reloaded on every preview so ShowDesignation reads current data.
        Me._dtsDesigList = objcompmsrBll.GetDesigList()
        objcompmsrBll = Nothing


        For Each cntrl As Control In Me.TabPage2.Controls
            Select Case True
                Case cntrl.GetType Is GetType(TextBox)
                    Dim tbx As TextBox = cntrl


                    If Not tbx.Tag Is Nothing Then
                        If tbx.Text.Trim.Length = 0 Then
                            Dim result As DialogResult = MessageBox.Show("Please Input Value of text field", WarningGeneral, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Previewchk = 1 <> 1
                            tbx.Focus()
                            Exit Sub
                        End If
                        AddInBookmark(tbx.Tag.ToString, tbx.Text)
                    End If

                Case cntrl.GetType Is GetType(WebControl.WebCombo)
                    Dim cmb As WebControl.WebCombo = cntrl
                    Dim cmbstrval As String
                    If Not cmb.Tag Is Nothing Then
                        If cmb.Text.Trim.Length = 0 Then
                            Dim result As DialogResult = MessageBox.Show("Please Input Value of combo field", WarningGeneral, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Previewchk = 1 <> 1
                            Dim r = cmb.Focus()
                            Exit Sub
                        Else

                            ' Only bookmark inputs that have a format combo reach this point. The
                            ' tempwcm lookup returns that combo.
                            If _Bookmarkhastbl.Contains(cmb.Tag.ToString) Then
                                cmbstrval = cmb.Text

                                Dim tempwcm As WebControl.WebCombo
                                tempwcm = Me._Bookmarkhastbl(cmb.Tag.ToString)
                                If Not tempwcm Is Nothing Then
                                    Select Case tempwcm.Text
                                        Case "ALL CAPS"
                                            cmbstrval = StrConv(cmbstrval, VbStrConv.Uppercase)
                                        Case "small letters"
                                            cmbstrval = StrConv(cmbstrval, VbStrConv.Lowercase)
                                        Case "Every First Letter Capital"
                                            cmbstrval = StrConv(cmbstrval, VbStrConv.ProperCase)
                                    End Select
                                End If
                                AddInBookmark(cmb.Tag, cmbstrval)
                            End If
                            ' A designation adds three derived values: fnument1 from ItemData,
                            ' fneq1 from ShowDesignation, and eq1, the first director row's names
                            ' joined like the combo items.
                            If cmb.Tag = "designation" Then

                                If ConvertToString(cmb.SelectedIndex).Trim.Length > 0 Then
                                    AddInBookmark("fnument1", cmb.ItemData(cmb.SelectedIndex))
                                    AddInBookmark("fneq1", ShowDesignation(cmb.ItemData(cmb.SelectedIndex)))

                                    ' _dtsDirectorList is a field, so when this query does not
                                    ' run, the previous call's result is used for eq1.
                                    Me._dtsDirectorList = objDirectorMasterBLL.Getdetail(cmb.ItemData1(cmb.SelectedIndex), CommonFunctionality.aarfy_Pk)
                                End If


                                Dim tempstr As String = ""
                                If Not Me._dtsDirectorList Is Nothing Then
                                    If Me._dtsDirectorList.Tables("DirectorMaster").Rows.Count > 0 Then
                                        tempstr = ConvertToString(ConvertToString(Me._dtsDirectorList.Tables("DirectorMaster").Rows(0)("Name1"))).Trim & " " & " " & ConvertToString(ConvertToString(Me._dtsDirectorList.Tables("DirectorMaster").Rows(0)("Name2"))).Trim & " " & " " & ConvertToString(ConvertToString(Me._dtsDirectorList.Tables("DirectorMaster").Rows(0)("Name3"))).Trim
                                    End If
                                End If


                                AddInBookmark("eq1", tempstr)
                            End If
                            ' Status adds typ, built by ShowcoaType from the selected item's
                            ' PK_FrmRepoMast.
                            If cmb.Tag = "status" Then
                                AddInBookmark("typ", ShowcoaType(cmb.ItemData(cmb.SelectedIndex)))
                            End If

                        End If
                    End If
                Case cntrl.GetType Is GetType(DateTimePicker)
                    Dim dtp As DateTimePicker = cntrl
                    If Not dtp.Tag Is Nothing Then
                        ' An unticked picker counts as empty even though it still holds a date.
                        If dtp.Checked = 1 <> 1 Then
                            Dim result As DialogResult = MessageBox.Show("Please Input Value of date field", WarningGeneral, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            Previewchk = 1 <> 1
                            dtp.Focus()
                            Exit Sub
                        Else

                            If _Bookmarkhastbl.Contains(dtp.Tag.ToString) Then
                                Dim tempwcm As WebControl.WebCombo
                                tempwcm = Me._Bookmarkhastbl(dtp.Tag.ToString)
                                ' The date text is built with the en-IN culture and with the
                                ' format string held in the format combo's ItemData at its
                                ' selected index. Month and day names therefore follow that
                                ' culture.
                                Dim indiacult As New Globalization.CultureInfo("en-IN")
                                If tempwcm.ItemData1(0) = 1 Then
                                    AddInBookmark(dtp.Tag.ToString, dtp.Value.ToString(tempwcm.ItemData(tempwcm.SelectedIndex), indiacult))
                                ElseIf tempwcm.ItemData1(1) = 1 Then
                                    AddInBookmark(dtp.Tag.ToString, dtp.Value.ToString(tempwcm.ItemData(tempwcm.SelectedIndex), indiacult))
                                End If


                            End If
                        End If
                    End If

            End Select

        Next

    End Sub

    ''' <summary>
    ''' Returns the first frmrep-addt row's Name1, Name2 and NameType joined with no separator, then
    ''' " - " and ConventionalName. It returns an empty string when the dataset or table is missing.
    ''' </summary>
    Private Function ShowcoaType(ByVal pkfrm As Integer) As String
        Me._objFormADTBll = New W23ACBLL.FormADT1_BLL
        Dim dtsfrm As DataSet = Me._objFormADTBll.datafrmRepotaddt(CommonFunctionality.aarfy_Pk, pkfrm)
        Me._objFormADTBll = Nothing
        Dim strtype As String = ""
        If Not dtsfrm Is Nothing Then
            If Not dtsfrm.Tables("frmrepaddt") Is Nothing Then
                strtype = strtype & dtsfrm.Tables("frmrepaddt").Rows(0)("Name1") & dtsfrm.Tables("frmrepaddt").Rows(0)("Name2") & dtsfrm.Tables("frmrepaddt").Rows(0)("NameType") & " - " & dtsfrm.Tables("frmrepaddt").Rows(0)("ConventionalName")
            End If
        End If
        Return strtype
    End Function

    ''' <summary>
    ''' Looks up DesigName for the given key in the designation list loaded by SaveBookmarklist. It
    ''' returns an empty string when the list, table or row is missing.
    ''' </summary>
    Private Function ShowDesignation(ByVal pkdesig As Integer) As String
        Dim strdesig As String = ""
        If Not Me._dtsDesigList Is Nothing Then
            If Not Me._dtsDesigList.Tables("DesignationMaster") Is Nothing Then
                Dim drows As DataRow() = Me._dtsDesigList.Tables("DesignationMaster").Select("PK_Desig=" & pkdesig)
                If drows.Length > 0 Then
                    strdesig = IsNullValue(drows(0)("DesigName"), "").ToString.Trim
                End If
            End If
        End If
        Return strdesig
    End Function

    ''' <summary>
    ''' Requires _bkmarksumary to have been created by SaveBookmarklist. Calling it before then
    ''' fails on Nothing. A key already present keeps its first value.
    ''' </summary>
    Public Sub AddInBookmark(ByVal obj_Key As Object, ByVal obj_Val As Object)
        If Not _bkmarksumary.Contains(obj_Key) Then
            _bkmarksumary.Add(obj_Key, obj_Val)
        End If
    End Sub

#Region "ShowDocumentBookmark"
    ''' <summary>
    ''' Shared Enter handler. sender is read late-bound through its Tag, so every input can use this
    ''' one handler. Format combos are skipped by their "FormatCombo" tag, so focusing them leaves
    ''' the current highlight alone.
    ''' </summary>
    Private Sub bookmarkview(ByVal sender As Object, ByVal e As EventArgs)
        If sender.GetType Is GetType(TextBox) Or sender.GetType Is GetType(WebControl.WebCombo) Or sender.GetType Is GetType(DateTimePicker) Then
            If sender.Tag IsNot Nothing Then
                If sender.Tag <> "FormatCombo" Then
                    ShowBookMarkSelection(sender.Tag)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Selects the named bookmark's range in the viewer's active Word document so the user sees
    ''' where the value will go. A missing bookmark does nothing. Any error, such as no open
    ''' document, is ignored.
    ''' </summary>
    Public Sub ShowBookMarkSelection(Bookmarkname As String)
        Dim objBMs As Word.Bookmarks
        Dim objDoc As Microsoft.Office.Interop.Word.Document

        Try
            objDoc = Me.AxFramerControl1.ActiveDocument
            objBMs = objDoc.Bookmarks

            If objBMs.Exists(Bookmarkname) Then
                With objBMs
                    Dim rng As Word.Bookmark = .Item(Bookmarkname)
                    rng.Range.Select()
                End With

            End If
        Catch ex As Exception

        End Try

    End Sub
#End Region


#Region "Worddocument Click event"


    ''' <summary>
    ''' The first queued entry picks the next form. The remaining entries are passed on so that form
    ''' can continue the queue. Example: {"AuditorReport", "Header"} opens a new auditor form with
    ''' {"Header"}. That form has one entry, so its Prev button stays hidden.
    ''' </summary>
    Private Sub btn_next_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_next.Click
        If Me.frmlist.Count > 1 Then
            Dim oAcnclsldacc As String = Me.frmlist(0).ToString
            Select Case oAcnclsldacc
                Case "AuditorReport"
                    Dim arrbL As New ArrayList
                    For Each su As String In Me.frmlist
                        Select Case su
                            Case "AuditorReport"


                            Case Else
                                Dim i22 = arrbL.Add(su)
                        End Select
                    Next
                    Dim objPrintrtf As New ClsPrintRtf
                    Dim tempBookmarklist As New Hashtable
                    ' Each branch reads the bookmark list of its own template and hands it to the
                    ' new form's SendOption before the form is shown.
                    tempBookmarklist = objPrintrtf.GetBookMarklist("AuditorsReport.rtf")
                    Dim openfrmapp As New Frm_appAuditor
                    openfrmapp.MdiParent = DirectCast(Appmdiform, Form)
                    openfrmapp.SendOption(tempBookmarklist, arrbL)
                    openfrmapp.Show()
                    Dim r = openfrmapp.Focus()
                Case "Header"
                    Dim arrbL As New ArrayList
                    For Each su As String In Me.frmlist
                        Select Case su
                            Case "Header"

                            Case Else
                                arrbL.Add(su)
                        End Select
                    Next
                    Dim objPrintrtf As New ClsPrintRtf
                    Dim tempBookmarklist As New Hashtable
                    tempBookmarklist = objPrintrtf.GetBookMarklist("Header.rtf")
                    Dim openfrmapp As New frm_ACCADT
                    openfrmapp.MdiParent = DirectCast(Appmdiform, Form)
                    openfrmapp.SendOption(tempBookmarklist, arrbL)
                    openfrmapp.Show()
                    Dim r = openfrmapp.Focus()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Previewchk is set first because SaveBookmarklist only ever clears it. The merge and save run
    ''' only when every field passed validation.
    ''' </summary>
    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click
        Previewchk = 1 = 1

        SaveBookmarklist()

        If Me.Previewchk Then

            Dim tempx As String = GetValueofbookmarkcontol()
            If System.IO.File.Exists(tempx) Then
                printdacument(tempx)
            End If

        End If

    End Sub


#End Region

    ''' <summary>
    ''' Saves the merged file in the chosen format. Comparing ShowDialog with 1 means
    ''' DialogResult.OK, so cancelling the dialog does nothing. Each saved file is then opened with
    ''' the program the shell associates with it.
    ''' </summary>
    Public Sub printdacument(ByVal tempdocfile As String)

        Dim savefiledlg As New SaveFileDialog
        If Me.rbn_word.Checked Then
            savefiledlg.Title = "Save Report"
            savefiledlg.Filter = "Word Files (*.rtf)|*.rtf"
            savefiledlg.FileName = "Auditor_Report.rtf"
            If savefiledlg.ShowDialog = DialogResult.OK Then

                Try

                    ' The merged file is copied byte for byte under the chosen name, replacing any
                    ' existing file.
                    File.Copy(tempdocfile, savefiledlg.FileName, 1 = 1)
                    Dim tempprocess As Process = Process.Start(savefiledlg.FileName)

                Catch ex As Exception
                    MessageBox.Show(ex.Message, WarningGeneral, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If
        Else
            savefiledlg.Title = "Save Report"
            savefiledlg.Filter = "Pdf Files (*.pdf)|*.pdf"
            savefiledlg.FileName = "Auditor_Report.pdf"
            If savefiledlg.ShowDialog = DialogResult.OK Then

                Try
                    ' Unsigned PDF: ConvertWordToPdf writes the chosen file directly.
                    If Me.chk_sign.Checked = 1 <> 1 Then
                        ConvertWordToPdf(tempdocfile, savefiledlg.FileName)
                        Dim tempprocess As Process = Process.Start(savefiledlg.FileName)

                    Else
                        ' Signed PDF: the conversion goes to a GUID-named temporary PDF.
                        ' frm_PdfSign then produces the chosen file. It is opened only if the
                        ' signing form reports IsProcessdone and the file exists.
                        Dim tmppdfpath As String = Application.StartupPath & "\OUT\EXPORT\" & System.Guid.NewGuid().ToString() & ".pdf"


                        Try

                            If File.Exists(tmppdfpath) Then
                                Try
                                    File.Delete(tmppdfpath)

                                Catch ex As Exception
                                    ' If the stale file cannot be deleted, a new GUID name is used
                                    ' instead.
                                    tmppdfpath = Application.StartupPath & "\OUT\EXPORT\" & System.Guid.NewGuid().ToString() & ".pdf"
                                End Try

                            End If

                            ConvertWordToPdf(tempdocfile, tmppdfpath)

                            Dim SignPdf As New SignPDFNew.frm_PdfSign
                            SignPdf.SendOption(tmppdfpath, savefiledlg.FileName, 3)
                            SignPdf.ShowDialog()
                            If SignPdf.IsProcessdone Then
                                If System.IO.File.Exists(savefiledlg.FileName) Then
                                    Process.Start(savefiledlg.FileName)
                                End If

                            End If
                            SignPdf.Dispose()
                        Catch ex As Exception

                        End Try
                    End If
                Catch ex As Exception

                End Try


            End If
        End If

    End Sub

#Region "CommonFUnctionality"
    ''' <summary>
    ''' Signing applies only to PDF output, so the checkbox is enabled only while PDF is selected.
    ''' Its checked state is kept but ignored for Word output.
    ''' </summary>
    Private Sub rbn_PDF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn_PDF.CheckedChanged
        If Me.rbn_PDF.Checked Then
            Me.chk_sign.Enabled = 1 = 1
        Else
            Me.chk_sign.Enabled = 1 <> 1
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Clears Previewchk and sets Closechk before closing, so neither still reflects the last
    ''' preview.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click

        Previewchk = 1 <> 1
        Closechk = 1 = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the viewer's document on any kind of close, including the window's own close. Errors,
    ''' such as no document being open, are ignored.
    ''' </summary>
    Private Sub Frm_appAuditor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Me.AxFramerControl1.Close()
        Catch ex As Exception

        End Try

    End Sub

End Class
