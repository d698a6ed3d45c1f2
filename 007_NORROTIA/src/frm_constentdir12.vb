Imports System.IO
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' Builds a data-entry panel for a Word consent template, fills the template's bookmarks from it,
''' and exports the result as Word or PDF, optionally signed. SendOption must run first: it loads
''' company and director data, creates one input and one format combo per recognised bookmark key,
''' and opens a private copy of the template in the embedded viewer. Focusing an input selects its
''' bookmark in the viewer through Form_Enter. Print runs GetDesigdata, which validates every input
''' and collects bookmark values into hashcon. SetReportname then writes those values into a new
''' RTF, and printdacument copies or converts that file. The Next button opens the next form in a
''' queue.
''' </summary>
Public Class frm_constentdir12
    ''' <summary>
    ''' Bookmark name to value map for one print. GetDesigdata recreates it each time, and
    ''' AddInBookmark keeps the first value stored for each key.
    ''' </summary>
    Friend hashcon As System.Collections.Hashtable
    ''' <summary>
    ''' False after validation means an input was empty and focus was moved to it, so no document is
    ''' produced.
    ''' </summary>
    Friend VerifyChk As Boolean
    Friend Iscancel As Boolean
    ''' <summary>
    ''' Bookmark name (the fourth underscore part of a key) to the WebCombo that chooses how that
    ''' bookmark's value is formatted.
    ''' </summary>
    Private comboData As System.Collections.Hashtable
    Private GetDesingation As DataSet
    Private GetDirectorDetail As DataSet

    Private clsrtf As ClsPrintRtf
    Private bookmarklist As Hashtable

    Dim BLL_frmreport As W23ACBLL.FormADT1_BLL
    Dim Bookmark_Detail As DataSet
    Dim CompanyMaster As DataSet
    Private ContryName As Hashtable
    ''' <summary>
    ''' Set to a new GUID in SendOption, so each form instance loads its own copy of the template
    ''' instead of sharing one file.
    ''' </summary>
    Private Copy_File_Name As String = "" ' name of the copy document
    Public Isavedata As Boolean = True
    Sub New()
        InitializeComponent()
    End Sub
    Public rtfpath As String
    Private tempfilename As String
    Private iframe As ArrayList
    ''' <summary>
    ''' Bookmark name to label text for each input that gets a visible label. Add throws if two keys
    ''' share a bookmark name.
    ''' </summary>
    Private htcontrol As Hashtable
    ''' <summary>
    ''' Callers pass the bookmark keys read from the template and the names of the forms still to
    ''' show. The data load must come before the field build, because GetDirectorList reads
    ''' CompanyMaster while the director combo is created.
    ''' </summary>
    Public Sub SendOption(ByVal bookmarklist As Hashtable, ByVal frmlist As ArrayList)
        rtfpath = Application.StartupPath & "\RTF\"
        Directory.CreateDirectory(rtfpath)

        ' Template file name in the RTF folder that LoadReport copies and opens.
        tempfilename = "COMP22-OPE-TC.rtf"
        Copy_File_Name = System.Guid.NewGuid.ToString() 'for copy the file
        Me.bookmarklist = bookmarklist
        comboData = New Hashtable

        FillBookmarksdata()
        frm_constentdir12_Load(Me.bookmarklist)
        LoadReport()
        iframe = frmlist
        ' Next is hidden by the designer, so it appears only when at least one more form is
        ' queued.
        If frmlist.Count > 0 Then
            btn_next.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Loads the company record for CNCODE into CompanyMaster, which supplies the director list,
    ''' and the report bookmark detail into Bookmark_Detail.
    ''' </summary>
    Private Sub FillBookmarksdata()
        Dim obj As New W23ACBLL.CompanyMaster()
        CompanyMaster = obj.GetDataCompanyDetailWordUtil(CNCODE)
        obj = Nothing
        BLL_frmreport = New W23ACBLL.FormADT1_BLL
        Bookmark_Detail = BLL_frmreport.GetfrmRepot(CNCODE)
        BLL_frmreport = Nothing
    End Sub
    ''' <summary>
    ''' Maps country codes to display names. The loader uses it to replace a code-like label part
    ''' with readable text, and any part not listed is shown as it is.
    ''' </summary>
    Private Sub Designation_counrty()
        ContryName = New Hashtable
        ContryName.Add("C007", "USA")
        ContryName.Add("C005", "South Korea")
        ContryName.Add("C022", "India")
        ContryName.Add("C042", "Taiwan")
        ContryName.Add("C047", "United States of America")
        ContryName.Add("C048", "America")
        ContryName.Add("C054", "United States")
        ContryName.Add("C057", "United States")
        ContryName.Add("C079", "Kingdom")
        ContryName.Add("C148", "Kingdom")

    End Sub
    Private Sub frm_constentdir12_Load(ByVal e As Hashtable)
        Designation_counrty()
        Dim Displaytag As String = ""
        clsrtf = New ClsPrintRtf
        ' Starting number appended to every generated control name. It grows by one per control,
        ' so the first Name field yields lbl_Name80, txt_Name81 and Cmb_Dsg82.
        Dim Count As Integer = 80
        Dim location1 As New System.Drawing.Point(0, 0)
        Dim location2, locationwebcombo As System.Drawing.Point

        ' Labels, inputs and their format combos take positions from three cursors, side by side
        ' on one line per field (labels at x 0, inputs at 105, combos at 290), each moving down 30
        ' pixels per field. The tab page scrolls automatically when controls pass its edge.
        location1 = New System.Drawing.Point(0, 21)
        location2 = New System.Drawing.Point(105, 18)
        locationwebcombo = New System.Drawing.Point(290, 18)

        Dim bmark() As String
        Dim bmark1 As String
        Dim datavalue() As String
        htcontrol = New Hashtable
        For Each bmark1 In e.Keys

            ' A key must have a non-empty part before its first colon and at least one colon,
            ' because its second colon part selects the case. It must also split into at least
            ' four underscore parts: the third is the label text and the fourth is the bookmark
            ' name. Shorter keys throw IndexOutOfRangeException.
            bmark = bmark1.Split(":")
            datavalue = bmark1.Split("_")
            If bmark.Length > 0 AndAlso bmark(0).Length > 0 Then

                If ContryName.Contains(datavalue(2)) Then
                    Displaytag = ContryName(datavalue(2))
                Else
                    Displaytag = datavalue(2)

                End If
                ' Keys that match none of these cases, and the Designation and FullAgeofDirector
                ' cases, produce no controls. Their bookmarks are filled, if at all, from the
                ' director detail read in GetDesigdata.
                Select Case bmark(1)
                    Case "FMARS_Designation"

                    Case "FMARS_FullAgeofDirector"

                    Case "FMARS_Name"
                        '<  start tag Label>

                        Dim lbl_Name As New Label
                        lbl_Name.AutoSize = True
                        lbl_Name.Name = "lbl_Name" & Count
                        lbl_Name.Location = location1
                        lbl_Name.Text = Displaytag
                        lbl_Name.Size = New System.Drawing.Size(100, 20)
                        TabPage2.Controls.Add(lbl_Name)
                        location1.Y = location1.Y + 30
                        Count = Count + 1


                        '<End Tag Label>

                        '--------------------------------------------------------------------------------------
                        '<Start Tag TextBox>         '
                        Dim txt_Name As New TextBox
                        txt_Name.Location = location2
                        txt_Name.Name = "txt_Name" & Count

                        txt_Name.Size = New System.Drawing.Size(180, 20)

                        ' The tag carries the bookmark name. Form_Enter uses it to select the
                        ' bookmark, and GetDesigdata uses it as the hashcon key.
                        txt_Name.Tag = datavalue(3)

                        TabPage2.Controls.Add(txt_Name)
                        Count = Count + 1
                        location2.Y = location2.Y + 30


                        '< End Tag  TextBox>  
                        '--------------------------------------------------------------------------------------
                        AddHandler txt_Name.Enter, AddressOf Form_Enter


                        htcontrol.Add(datavalue(3), datavalue(2))

                        '----------------------------------------------------------------------
                        '<Start Tag Combobox>         '
                        Dim Cmb_Dsg As New WebControl.WebCombo

                        Cmb_Dsg.Location = locationwebcombo

                        Cmb_Dsg.Name = "Cmb_Dsg" & Count
                        Cmb_Dsg.FormattingEnabled = True

                        ' Format combos are tagged txt_frmreport so that Form_Enter skips them and
                        ' GetDesigdata never treats them as a bookmark. They are still checked for
                        ' a non-empty choice.
                        Cmb_Dsg.Tag = "txt_frmreport"
                        ' Seeds ItemData1 with 0 as its first entry before CLSColor sets the combo
                        ' up. GetDesigdata reads only ItemData1 entry 0 and the ItemData entry at
                        ' the selected index of such a combo.
                        Dim index = Cmb_Dsg.ItemData1.Add(0)
                        Cmb_Dsg.Size = New System.Drawing.Size(180, 21)

                        TabPage2.Controls.Add(Cmb_Dsg)
                        Count = Count + 1
                        locationwebcombo.Y = locationwebcombo.Y + 30

                        CLSColor.WebCombo_TextChange(Cmb_Dsg)


                        ' Pairs the format combo with its input by bookmark name. A second key
                        ' with the same bookmark name makes Add throw.
                        comboData.Add(datavalue(3).ToString, Cmb_Dsg)

                        ' < End Tag ComboBox>
                        '----------------------------------------------------------------------
                    Case "FMARS_DateOfInterview"
                        Dim lbl_DateofInterview As New Label
                        lbl_DateofInterview.AutoSize = True
                        lbl_DateofInterview.Name = "lbl_DateofInterview" & Count
                        lbl_DateofInterview.Location = location1
                        lbl_DateofInterview.Text = Displaytag
                        lbl_DateofInterview.Size = New System.Drawing.Size(100, 20)
                        TabPage2.Controls.Add(lbl_DateofInterview)
                        location1.Y = location1.Y + 30
                        Count = Count + 1

                        '<Start Tag DatetimePikcer>         '
                        Dim dtp_DOI As New DateTimePicker
                        ' The picker starts unchecked, so the user must tick its checkbox.
                        ' GetDesigdata treats an unchecked picker as a missing date.
                        dtp_DOI.Checked = False
                        dtp_DOI.Format = DateTimePickerFormat.Custom
                        dtp_DOI.Location = location2
                        dtp_DOI.Name = "dtp_DOI" & Count

                        dtp_DOI.ShowCheckBox = True

                        dtp_DOI.Tag = datavalue(3)
                        dtp_DOI.Size = New System.Drawing.Size(180, 20)

                        TabPage2.Controls.Add(dtp_DOI)
                        Count = Count + 1
                        location2.Y = location2.Y + 30

                        AddHandler dtp_DOI.Enter, AddressOf Form_Enter

                        htcontrol.Add(datavalue(3), datavalue(2))

                        '< End Tag DatetimePikcer>

                        '<Start Tag WebCombo>         '
                        Dim Cmb_DOI As New WebControl.WebCombo

                        Cmb_DOI.Location = locationwebcombo

                        Cmb_DOI.Name = "Cmb_DOI" & Count
                        Cmb_DOI.FormattingEnabled = True

                        Cmb_DOI.Tag = "txt_frmreport"
                        Dim index = Cmb_DOI.ItemData1.Add(0)
                        Cmb_DOI.Size = New System.Drawing.Size(180, 21)

                        TabPage2.Controls.Add(Cmb_DOI)
                        Count = Count + 1
                        locationwebcombo.Y = locationwebcombo.Y + 30

                        CLSColor.WebCombo_DateChange(Cmb_DOI)


                        comboData.Add(datavalue(3).ToString, Cmb_DOI)


                        '<End Tag WebCombo>
                    Case "FMARS_DirectorName"
                        Dim lbl_DirName As New Label
                        lbl_DirName.AutoSize = True
                        lbl_DirName.Name = "lbl_Name" & Count
                        lbl_DirName.Location = location1
                        lbl_DirName.Text = Displaytag
                        lbl_DirName.Size = New System.Drawing.Size(100, 20)
                        TabPage2.Controls.Add(lbl_DirName)
                        location1.Y = location1.Y + 30
                        Count = Count + 1

                        '<End Tag Label>

                        '--------------------------------------------------------------------------------------
                        '<Start Tag WebCombo Director Name>         '
                        Dim Cmb_DirName As New WebControl.WebCombo

                        Cmb_DirName.Location = location2
                        Cmb_DirName.Name = "Cmb_Dsg" & Count


                        Cmb_DirName.FormattingEnabled = True
                        Cmb_DirName.Tag = datavalue(3)


                        Cmb_DirName.Size = New System.Drawing.Size(180, 21)
                        TabPage2.Controls.Add(Cmb_DirName)
                        Count = Count + 1
                        location2.Y = location2.Y + 30

                        ' The list is filled only when the bookmark name is exactly
                        ' FMARS_DirectorName. Any other name in this case leaves an empty combo,
                        ' and validation then stops on it.
                        If Cmb_DirName.Tag = "FMARS_DirectorName" Then
                            GetDirectorList(Cmb_DirName)
                        End If

                        AddHandler Cmb_DirName.Enter, AddressOf Form_Enter
                        ' Only the director combo's bookmark is paired with this format combo in
                        ' comboData. GetDesigdata finds that pairing through the combo's own tag.
                        htcontrol.Add(datavalue(3), datavalue(2))

                        '< End Tag WebCombo Dir Name>

                        '<Start Tag WebCombo>         '
                        Dim Cmb_DirFormat As New WebControl.WebCombo

                        Cmb_DirFormat.Location = locationwebcombo

                        Cmb_DirFormat.Name = "Cmb_DOI" & Count
                        Cmb_DirFormat.FormattingEnabled = True

                        Cmb_DirFormat.Tag = "txt_frmreport"
                        Cmb_DirFormat.Size = New System.Drawing.Size(180, 21)

                        TabPage2.Controls.Add(Cmb_DirFormat)
                        Count = Count + 1
                        locationwebcombo.Y = locationwebcombo.Y + 30

                        CLSColor.WebCombo_TextChange(Cmb_DirFormat)

                        comboData.Add(datavalue(3).ToString, Cmb_DirFormat)

                        '<End Tag WebCombo>
                    Case "FMARS_DateOfAppointment"
                        Dim lbl_DateofAppointment_Dir As New Label
                        lbl_DateofAppointment_Dir.AutoSize = True
                        lbl_DateofAppointment_Dir.Name = "lbl_Name" & Count
                        lbl_DateofAppointment_Dir.Location = location1
                        lbl_DateofAppointment_Dir.Text = Displaytag
                        lbl_DateofAppointment_Dir.Size = New System.Drawing.Size(100, 20)
                        TabPage2.Controls.Add(lbl_DateofAppointment_Dir)
                        location1.Y = location1.Y + 30
                        Count = Count + 1

                        '<End Tag Label>

                        '--------------------------------------------------------------------------------------

                        '<Start Tag DatetimePikcer>         '
                        Dim dtp_DateofAppointment_Dir As New DateTimePicker
                        dtp_DateofAppointment_Dir.Checked = False
                        dtp_DateofAppointment_Dir.Format = DateTimePickerFormat.Custom
                        ' This picker has a fixed display format and an up-down spinner instead of
                        ' a calendar drop-down. The text written to the document still comes from
                        ' the paired combo's chosen format.
                        dtp_DateofAppointment_Dir.CustomFormat = "MMMM dd, yyyy"
                        dtp_DateofAppointment_Dir.Location = location2
                        dtp_DateofAppointment_Dir.Name = "dtp_DateofAppointment_Dir" & Count

                        dtp_DateofAppointment_Dir.ShowCheckBox = True
                        dtp_DateofAppointment_Dir.ShowUpDown = True
                        dtp_DateofAppointment_Dir.Size = New System.Drawing.Size(180, 20)

                        dtp_DateofAppointment_Dir.Tag = datavalue(3)

                        TabPage2.Controls.Add(dtp_DateofAppointment_Dir)
                        Count = Count + 1
                        location2.Y = location2.Y + 30

                        AddHandler dtp_DateofAppointment_Dir.Enter, AddressOf Form_Enter

                        '< End Tag DatetimePikcer>

                        '<Start Tag WebCombo>         '
                        Dim Cmb_DateofAppointment_Dir As New WebControl.WebCombo

                        Cmb_DateofAppointment_Dir.Location = locationwebcombo

                        Cmb_DateofAppointment_Dir.Name = "Cmb_DOI" & Count
                        Cmb_DateofAppointment_Dir.FormattingEnabled = True

                        Cmb_DateofAppointment_Dir.Tag = "txt_frmreport"
                        Dim index = Cmb_DateofAppointment_Dir.ItemData1.Add(0)
                        Cmb_DateofAppointment_Dir.Size = New System.Drawing.Size(180, 21)

                        TabPage2.Controls.Add(Cmb_DateofAppointment_Dir)
                        Count = Count + 1
                        locationwebcombo.Y = locationwebcombo.Y + 30

                        CLSColor.WebCombo_LongDateChange(Cmb_DateofAppointment_Dir)


                        comboData.Add(datavalue(3).ToString, Cmb_DateofAppointment_Dir)
                        ' Preselects the first format so the date can be exported without the user
                        ' choosing one.
                        Cmb_DateofAppointment_Dir.SelectedIndex = 0


                        '<End Tag WebCombo>

                End Select
            End If
        Next

    End Sub
    ''' <summary>
    ''' Strips the viewer's menu and title bars, turns off its events and sets its activation policy
    ''' to never. It is called before every Open, so each reopened document gets the same settings.
    ''' </summary>
    Private Sub PrintRTF()

        With AxFramerControl1
            .Menubar = False
            .Titlebar = False
            .EventsEnabled = False
            .ActivationPolicy = DSOFramer.dsoActivationPolicy.dsoActivationPolicyNever
            .Select()
        End With

    End Sub
    ''' <summary>
    ''' The template copy is made by ClsPrintRtf.LoadRptInFrm under the GUID name. The viewer opens
    ''' it only if that file then exists in the working folder ClsPrintRtf writes
    ''' (PrintformatXBRL\XBRLUsingRegistrationForm), and open errors are ignored, which leaves the
    ''' viewer empty.
    ''' </summary>
    Private Sub LoadReport()
        Dim clsPrint As ClsPrintRtf
        Dim rename As String = Copy_File_Name & ".rtf"

        If File.Exists(Application.StartupPath & "\PrintformatXBRL\XBRLUsingRegistrationForm\" & rename) Then
            Try
                File.Delete(Application.StartupPath & "\PrintformatXBRL\XBRLUsingRegistrationForm\" & rename)
            Catch ex As Exception

            End Try
        End If

        clsPrint = New ClsPrintRtf
        Dim chk As Boolean = clsPrint.LoadRptInFrm(tempfilename, rename)

        If File.Exists(Application.StartupPath & "\PrintformatXBRL\XBRLUsingRegistrationForm\" & rename) Then
            Try
                PrintRTF()
                Me.AxFramerControl1.SuspendLayout()
                Me.AxFramerControl1.Open(Application.StartupPath & "\PrintformatXBRL\XBRLUsingRegistrationForm\" & rename)
                Me.AxFramerControl1.ResumeLayout()
                Me.TabControl1.SelectedTab = Me.TabPage2
                AxFramerControl1.Select()
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Fills three parallel lists per director row, so the same SelectedIndex later picks the name,
    ''' the DirectorPK and the signauth value. ItemData1 is not cleared here, unlike Items and
    ''' ItemData.
    ''' </summary>
    Private Sub GetDirectorList(ByRef cmb_Dir As WebControl.WebCombo)
        cmb_Dir.ItemData.Clear()
        cmb_Dir.Items.Clear()
        If CompanyMaster IsNot Nothing Then
            If CompanyMaster.Tables("CompanyMaster") IsNot Nothing Then
                For Each dr As DataRow In CompanyMaster.Tables("CompanyMaster").Rows
                    ' Name parts are trimmed and joined with two spaces each, so first name A, an
                    ' empty middle name and last name B give "A    B".
                    cmb_Dir.Items.Add(CLS.IfDbNull(dr("Directorfirstname")).Trim & "  " & CLS.IfDbNull(dr("directormiddlename")).Trim & "  " & CLS.IfDbNull(dr("directorlastname")).Trim)
                    cmb_Dir.ItemData.Add(CLS.IfDbNullValue(dr("DirectorPK"), "").Trim) 'Used to Set Value
                    cmb_Dir.ItemData1.Add(CLS.IfDbNullValue(dr("signauth"), "").Trim)
                Next
            End If
        End If

    End Sub
    ''' <summary>
    ''' Bound to Load, not Activated, so it runs once when the form is first shown. Inputs built
    ''' earlier in SendOption already carry the Enter handler, so they get a second subscription and
    ''' Form_Enter runs twice for them.
    ''' </summary>
    Private Sub frm_constentdir12_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        Me.Location = New Point(0, 0)

        For Each c As Control In TabPage2.Controls
            If c.GetType() Is GetType(WebControl.WebCombo) Or c.GetType() Is GetType(DateTimePicker) Or c.GetType() Is GetType(TextBox) Then
                AddHandler c.Enter, AddressOf Form_Enter
            End If
        Next



    End Sub
    ''' <summary>
    ''' Returns the path of a new RTF holding the filled bookmarks, or an empty string when
    ''' GetDesigdata has not built hashcon. The current viewer document is saved under a fresh GUID
    ''' name and closed. AddValueWithCtrl then writes the filled copy to a second GUID path, and the
    ''' saved, unfilled copy is reopened so the user can print again.
    ''' </summary>
    Private Function SetReportname() As String

        Dim RtfFilename As String = ""
        If hashcon IsNot Nothing Then



            Dim rename As String = System.Guid.NewGuid.ToString & ".rtf"
            Dim document As String = System.Guid.NewGuid.ToString & "_Doc.rtf"


            If File.Exists(Application.StartupPath & "\RTF\" & rename) Then
                Try
                    File.Delete(Application.StartupPath & "\RTF\" & rename)
                Catch ex As Exception

                End Try
            End If


            Try


                ' Save and Close errors are swallowed. If saving fails, the returned path may not
                ' exist, and btn_print_Click checks for that before exporting.
                AxFramerControl1.Save(Application.StartupPath & "\RTF\" & rename, False)
                AxFramerControl1.Close()
                Dim clsrtf As New ClsPrintRtf
                Dim chk As Boolean = clsrtf.AddValueWithCtrl(hashcon, Application.StartupPath & "\RTF\" & rename, Application.StartupPath & "\RTF\" & document)
                clsrtf = Nothing
            Catch ex As Exception

            End Try
            Try
                PrintRTF()
                Me.AxFramerControl1.SuspendLayout()


                Me.AxFramerControl1.Open(Application.StartupPath & "\RTF\" & rename)

                Me.AxFramerControl1.ResumeLayout()
                Me.TabControl1.SelectedTab = Me.TabPage2
                AxFramerControl1.Select()

            Catch ex As Exception

            End Try
            ' The path is returned even when filling failed, so callers must test that the file
            ' exists.
            Return Application.StartupPath & "\RTF\" & document


        Else

            Return RtfFilename


        End If
    End Function

    ''' <summary>
    ''' Closes the viewer's document before the form goes away, including when the close comes from
    ''' btn_Close_Click.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As _
    System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Me.AxFramerControl1.Close()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Reacts only to text boxes, WebCombos and date pickers whose tag is a bookmark name. The tag
    ''' is read late-bound and compared as a string.
    ''' </summary>
    Private Sub Form_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

        If sender.GetType = GetType(TextBox) Or sender.GetType = GetType(WebControl.WebCombo) Or sender.GetType = GetType(DateTimePicker) Then
            If sender.Tag IsNot Nothing Then
                If sender.Tag <> "txt_frmreport" Then
                    ShowBookMarkSelection(sender.Tag)
                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Selects the named bookmark's range in the viewer so the user sees where the value will go. A
    ''' missing bookmark does nothing, and errors such as having no open document are ignored.
    ''' </summary>
    Sub ShowBookMarkSelection(ByVal Bookmarkname As String)
        Try

            Dim doc As Microsoft.Office.Interop.Word.Document
            doc = AxFramerControl1.ActiveDocument
            Dim bkm As Microsoft.Office.Interop.Word.Bookmarks
            bkm = doc.Bookmarks
            If bkm.Exists(Bookmarkname) = True Then

                bkm.Item(Bookmarkname).Range.Select()

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only the first queued name decides which form opens. That form receives the queue without
    ''' its own name, so a queue of frm_Noticedir12 and frm_Affdavit opens the notice form with
    ''' frm_Affdavit left. Unknown names open nothing.
    ''' </summary>
    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
        If iframe.Count > 0 Then
            Dim frmname As String = iframe(0).ToString()
            Select Case frmname
                Case "frm_Affdavit"
                    Dim frmlist As New ArrayList
                    For Each frmitem As String In iframe
                        If frmitem = "frm_Affdavit" Then
                        Else
                            frmlist.Add(frmitem)
                        End If
                    Next
                    Dim clsbookmark As New ClsRtf
                    Dim bookmarks As New Hashtable
                    bookmarks = clsbookmark.GetBookMarklist("COMP22-AFF.rtf")
                    clsbookmark = Nothing
                    Dim frm As New frm_Affdavit
                    frm.SendOption(bookmarks, frmlist)
                    frm.MdiParent = MDIParentForm
                    frm.Show()
                Case "frm_Appointmentdir12"
                    Dim frmlist As New ArrayList
                    For Each frmitem As String In iframe
                        If frmitem = "frm_Appointmentdir12" Then
                        Else
                            Dim index As Integer = frmlist.Add(frmitem)
                        End If
                    Next
                    Dim clsbookmark As New ClsRtf
                    Dim bookmarks As New Hashtable
                    bookmarks = clsbookmark.GetBookMarklist("COMP22-APT.rtf")
                    Dim frm As New frm_Appointmentdir12
                    frm.MdiParent = MDIParentForm
                    frm.SendOption(bookmarks, frmlist)
                    frm.Show()
                Case "frm_Noticedir12"
                    Dim frmlist As New ArrayList
                    For Each frmitem As String In iframe
                        If frmitem = "frm_Noticedir12" Then
                        Else
                            frmlist.Add(frmitem)
                        End If
                    Next
                    Dim clsbookmark As New ClsRtf
                    Dim bookmarks As New Hashtable
                    bookmarks = clsbookmark.GetBookMarklist("COMP22-NOT.rtf")
                    clsbookmark = Nothing
                    Dim frm As New frm_Noticedir12
                    frm.SendOption(bookmarks, frmlist)
                    frm.MdiParent = MDIParentForm
                    frm.Show()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Walks the tab page controls in the order they were added and stops at the first empty input,
    ''' setting VerifyChk to False and focusing it. Values are collected as it goes, so a failed
    ''' pass leaves hashcon only partly filled.
    ''' </summary>
    Private Sub GetDesigdata()
        hashcon = New Hashtable
        VerifyChk = True
        Dim objDesig As New W23ACBLL.DesignationMaster
        Dim objDirector As New W23ACBLL.DirectorMaster
        GetDesingation = objDesig.GetDesigList()
        objDesig = Nothing

        For Each ctrl As Control In TabPage2.Controls
            If ctrl.GetType() Is GetType(TextBox) Then
                Dim txt As TextBox = CType(ctrl, TextBox)
                If txt.Tag IsNot Nothing Then
                    ' An empty or blank text box stops validation before any later control is
                    ' checked.
                    If txt.Text.Trim.Length = 0 Then
                        Dim res As DialogResult = MessageBox.Show("Please enter the value.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        VerifyChk = False
                        Dim focused As Boolean = txt.Focus()
                        Exit Sub
                    End If
                    If comboData.Contains(txt.Tag.ToString) Then
                        Dim cmb As WebControl.WebCombo = CType(comboData(txt.Tag.ToString), WebControl.WebCombo)
                        Dim culture As New System.Globalization.CultureInfo("en-US")
                        Dim value As String = txt.Text
                        If cmb IsNot Nothing Then
                            ' Applies the paired combo's case choice, so john smith with Proper
                            ' Case becomes John Smith. Any other choice keeps the text as typed.
                            Select Case cmb.Text
                                Case "Upper Case"
                                    value = StrConv(value, VbStrConv.Uppercase)
                                Case "Lower Case"
                                    value = StrConv(value, VbStrConv.Lowercase)
                                Case "Proper Case"
                                    value = StrConv(value, VbStrConv.ProperCase)
                            End Select
                        End If
                        AddInBookmark(txt.Tag, value)
                    End If
                End If
            ElseIf ctrl.GetType() Is GetType(WebControl.WebCombo) Then
                Dim cmb As WebControl.WebCombo = CType(ctrl, WebControl.WebCombo)
                If cmb.Tag IsNot Nothing Then
                    If cmb.Text.Trim.Length = 0 Then
                        Dim res As DialogResult = MessageBox.Show("Please select the value.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        VerifyChk = False
                        Dim focused As Boolean = cmb.Focus()
                        Exit Sub
                    End If
                    ' Only combos whose tag is a bookmark name with a paired format combo reach
                    ' this point, which in the built layout is the director combo. Its value is
                    ' chosen by ItemData1 entry 0: 1 or 2 applies the case format, 3 uses the
                    ' ItemData entry of the selected row, and any other value keeps the shown
                    ' text.
                    If comboData.Contains(cmb.Tag.ToString) Then
                        Dim value As String = cmb.Text
                        If cmb.ItemData1(0) = 1 Or cmb.ItemData1(0) = 2 Then
                            Dim cmbFormat As WebControl.WebCombo = CType(comboData(cmb.Tag.ToString), WebControl.WebCombo)
                            If cmbFormat IsNot Nothing Then
                                Select Case cmbFormat.Text
                                    Case "Upper Case"
                                        value = StrConv(value, VbStrConv.Uppercase)
                                    Case "Lower Case"
                                        value = StrConv(value, VbStrConv.Lowercase)
                                    Case "Proper Case"
                                        value = StrConv(value, VbStrConv.ProperCase)
                                End Select
                            End If
                        ElseIf cmb.ItemData1(0) = 3 Then
                            value = CLS.IfDbNullValue(cmb.ItemData(cmb.SelectedIndex), "")
                        End If
                        AddInBookmark(cmb.Tag, value)
                        ' The same value also goes into the two extra director-name bookmarks.
                        ' Because AddInBookmark keeps the first value, an earlier entry under
                        ' those names is not replaced.
                        AddInBookmark("FMARS_DirectorName1", value)
                        AddInBookmark("FMARS_DirectorName2", value)
                    End If
                    If cmb.Tag = "FMARS_DirectorName" Then
                        If cmb.SelectedIndex >= 0 Then
                            AddInBookmark("FMARS_DirectorPK", cmb.ItemData(cmb.SelectedIndex))
                            ' Director detail is fetched using the selected row's signauth entry
                            ' and CNCODE. The lines after it read row 0 of directordetail, so at
                            ' least one row must come back.
                            GetDirectorDetail = objDirector.Getdetail(CInt(cmb.ItemData1(cmb.SelectedIndex)), CNCODE)
                            AddInBookmark("FMARS_DOB", CLS.IfDbNullValue(GetDirectorDetail.Tables("directordetail").Rows(0)("DOB"), "").ToString.Trim)
                            ' The Designation column must hold integer text to be looked up; an
                            ' empty or non-integer value leaves the designation bookmark empty.
                            Dim desigPk As Integer
                            If Integer.TryParse(CLS.IfDbNullValue(GetDirectorDetail.Tables("directordetail").Rows(0)("Designation"), "").ToString.Trim, desigPk) Then
                                AddInBookmark("FMARS_Designation", GetDesignationName(desigPk))
                            Else
                                AddInBookmark("FMARS_Designation", "")
                            End If
                            AddInBookmark("FMARS_Nationality", GetName(CStr(CLS.IfDbNullValue(GetDirectorDetail.Tables("directordetail").Rows(0)("Nationality"), ""))))
                            ' Only the appointment date goes through NumberToDate. DOB and
                            ' cessation are copied as their text.
                            AddInBookmark("FMARS_DateOfAppointment", WebControlCS.UtilHelper.NumberToDate(CLS.IfDbNullValue(GetDirectorDetail.Tables("directordetail").Rows(0)("dateofappointment"), "").ToString.Trim))
                            AddInBookmark("FMARS_DateCeasedtoBeDirector", CLS.IfDbNullValue(GetDirectorDetail.Tables("directordetail").Rows(0)("dateofcessation"), "").ToString.Trim)
                        End If
                        Dim signName As String = ""
                        ' GetDirectorDetail is a field, so this block can use the detail from an
                        ' earlier print if no fetch happened this time.
                        If GetDirectorDetail IsNot Nothing Then
                            If GetDirectorDetail.Tables("directorsign").Rows.Count > 0 Then
                                AddInBookmark("FMARS_SignDate", CLS.IfDbNullValue(GetDirectorDetail.Tables("directorsign").Rows(0)("DateofSignature"), "").ToString.Trim)
                                AddInBookmark("FMARS_SignPlace", CLS.IfDbNullValue(GetDirectorDetail.Tables("directorsign").Rows(0)("PlaceofSignature"), "").ToString.Trim)
                                AddInBookmark("FMARS_PrickSign", "")
                                ' Builds the signer line as first, middle and last name joined by
                                ' two spaces, then a comma and the signer's designation.
                                signName = CLS.IfDbNullValue(GetDirectorDetail.Tables("directorsign").Rows(0)("signfirstname"), "").ToString.Trim & "  " & CLS.IfDbNullValue(GetDirectorDetail.Tables("directorsign").Rows(0)("signmiddlename"), "").ToString.Trim & "  " & CLS.IfDbNullValue(GetDirectorDetail.Tables("directorsign").Rows(0)("signlastname"), "").ToString.Trim & ", " & CLS.IfDbNullValue(GetDirectorDetail.Tables("directorsign").Rows(0)("signdesignation"), "").ToString.Trim
                            End If
                        End If
                        ' Added even when no sign row exists, so the sign bookmark is filled with
                        ' an empty string.
                        AddInBookmark("FMARS_InBookmarkSign", signName)
                    End If
                End If
            ElseIf ctrl.GetType() Is GetType(DateTimePicker) Then
                Dim dtp As DateTimePicker = CType(ctrl, DateTimePicker)
                If dtp.Tag IsNot Nothing Then
                    If Not dtp.Checked Then
                        Dim res As DialogResult = MessageBox.Show("Please select the date.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        VerifyChk = False
                        Dim focused As Boolean = dtp.Focus()
                        Exit Sub
                    End If
                    If comboData.Contains(dtp.Tag.ToString) Then
                        Dim cmbFormat As WebControl.WebCombo = CType(comboData(dtp.Tag.ToString), WebControl.WebCombo)
                        Dim culture As New System.Globalization.CultureInfo("en-US")
                        ' The format string is the ItemData entry at the combo's selected index,
                        ' applied with en-US culture. A format of MMMM dd, yyyy therefore always
                        ' gives an English month name whatever the machine culture. Other
                        ' ItemData1 values write nothing for the date.
                        If cmbFormat.ItemData1(0) = 1 Then
                            AddInBookmark(dtp.Tag.ToString, dtp.Value.ToString(CStr(cmbFormat.ItemData(cmbFormat.SelectedIndex)), culture))
                        ElseIf cmbFormat.ItemData1(0) = 2 Then
                            AddInBookmark(dtp.Tag.ToString, dtp.Value.ToString(CStr(cmbFormat.ItemData(cmbFormat.SelectedIndex)), culture))
                        End If
                    End If
                End If
            End If
        Next
    End Sub
#Region "GetAptName"

    ''' <summary>
    ''' Covers five country codes and returns an empty string for any other code.
    ''' </summary>
    Private Function GetName(ByVal desingnation As String) As String
        Dim designationname As String = ""

        Select Case desingnation
            Case "C007"
                designationname = "USA"
            Case "C005"
                designationname = "South Korea"
            Case "C022"
                designationname = "India"
            Case "C042"
                designationname = "Taiwan"
            Case "C047"
                designationname = "United States of America"

        End Select

        Return designationname


    End Function
#End Region

    Private Function GetDesignationName(ByVal designationpk As Integer) As String
        Dim designationname As String = ""
        If GetDesingation IsNot Nothing Then
            If GetDesingation.Tables("Designation") IsNot Nothing Then
                ' Uses a DataTable filter on the integer key and returns the trimmed name of the
                ' first match, or an empty string when there is no table or no match.
                Dim foundRows() As Data.DataRow = GetDesingation.Tables("Designation").Select("designationmasterpk=" & designationpk)
                If foundRows.Length > 0 Then
                    designationname = CLS.IfDbNullValue(foundRows(0)("designationname"), "").ToString.Trim
                End If
            End If
        End If
        Return designationname
    End Function

    ''' <summary>
    ''' The first value stored for a key wins and later ones are ignored. hashcon must already
    ''' exist, so this only works after GetDesigdata has created it.
    ''' </summary>
    Public Sub AddInBookmark(ByVal obj_Key As Object, ByVal obj_Val As Object)
        If Not hashcon.Contains(obj_Key) Then
            hashcon.Add(obj_Key, obj_Val)
        End If
    End Sub
    ''' <summary>
    ''' Close Button and Declare a Revert datad.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' Both flags are set before closing; closing also shuts the viewer document through the
        ' FormClosing handler.
        VerifyChk = True
        Iscancel = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Replace the RTF bookmark and open the Save As Word Documnet.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>

    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click
        ' Reset to True so that only a failure found in this pass blocks the export.
        VerifyChk = True
        GetDesigdata()
        If VerifyChk = True Then
            Dim file As String = Me.SetReportname()
            If (IO.File.Exists(file)) Then
                printdacument(file)


            End If

        End If
    End Sub
    ''' <summary>
    ''' Takes the path of the filled RTF. The Word option copies it under the user's chosen name and
    ''' opens it with the system's file association. The PDF option converts it first. A failed
    ''' copy shows its error message, and a failed conversion ends quietly.
    ''' </summary>
    Public Sub printdacument(ByVal tempdocfile As String)
        ' 1 use ms word 
        ' 2 convert pdf

        Dim SMword As New SaveFileDialog
        If rbn_word.Checked = True Then
            SMword.Title = "Report"
            SMword.Filter = "Word files (*.doc)|*.doc|All files (*.*)|*.*||"
            SMword.FileName = "Forms12.doc"

            Dim res As DialogResult = SMword.ShowDialog()
            If res = DialogResult.OK Then
                Try
                    File.Copy(tempdocfile, SMword.FileName, True)
                    Dim p As System.Diagnostics.Process = System.Diagnostics.Process.Start(SMword.FileName)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

                End Try

            End If

        Else
            SMword.Title = "Report"
            SMword.Filter = "PDF files (*.PDF)|*.PDF|All files (*.*)|*.*||"

            SMword.FileName = "Forms12.pdf"

            Dim res As DialogResult = SMword.ShowDialog()
            If res = DialogResult.OK Then

                Try
                    ' Without signing, the PDF is written straight to the chosen path and opened.
                    If Me.chk_sign.Checked = False Then
                        WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, SMword.FileName)
                        Dim p As Process = System.Diagnostics.Process.Start(SMword.FileName)
                        Exit Sub
                    End If

                    ' For signing, the conversion goes to a GUID-named temporary PDF in the RTF
                    ' folder. The signing dialog reads that file and writes the signed result to
                    ' the chosen path.
                    Dim strSignedfilname As String = Application.StartupPath & "\RTF\" & System.Guid.NewGuid.ToString & ".pdf"
                    Try
                        If File.Exists(strSignedfilname) = True Then
                            Try
                                IO.File.Delete(strSignedfilname)
                            Catch ex As Exception
                                strSignedfilname = Application.StartupPath & "\RTF\" & System.Guid.NewGuid.ToString & ".pdf"

                            End Try

                        End If
                        WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, strSignedfilname)

                        Dim frmsign As New WebUtilCs.SignPDFNew.frm_PdfSign
                        frmsign.SendOption(strSignedfilname, SMword.FileName, 0)
                        frmsign.ShowDialog
                        ' The result is opened only if the signing form reports success and the
                        ' target file exists.
                        If frmsign.IsProcessdone Then
                            If File.Exists(SMword.FileName) = True Then
                                Dim p As System.Diagnostics.Process = System.Diagnostics.Process.Start(SMword.FileName)
                            End If

                        End If
                        frmsign.Dispose()
                    Catch ex As Exception

                    End Try


                Catch ex As Exception

                End Try

            End If


        End If


    End Sub
    ''' <summary>
    ''' Signing is offered only for PDF output; the designer starts with Word chosen and the
    ''' checkbox disabled. A box left ticked keeps its value while disabled, but printdacument reads
    ''' it only in the PDF branch.
    ''' </summary>
    Private Sub rbn_PDF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbn_PDF.CheckedChanged
        If rbn_PDF.Checked = True Then
            chk_sign.Enabled = True
        Else
            chk_sign.Enabled = False
        End If
    End Sub

End Class
