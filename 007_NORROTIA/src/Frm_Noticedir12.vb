Imports System.IO
Imports Microsoft.Office.Interop
Imports System.Windows.Forms.DialogResult
''' <summary>
''' Hosts a Word document in the framer control beside a generated column of inputs, one row per
''' template bookmark. SendOption must run before the form is shown, because it builds the inputs
''' and loads the template copy. The print button then checks every input into bookMarkData.
''' saveDocx writes a filled .docx from that table, and printdacument copies it out as Word or
''' converts it to PDF, optionally through the signing dialog.
''' </summary>
Public Class frm_Noticedir12
    Public Isavedata As Boolean = True
    Public rtfpath As String
    Dim DocumentType As String
    ''' <summary>
    ''' Rebuilt from scratch on every print by FillCombDirName. Keys are bookmark names, which are
    ''' the control tags, and values are the final text; saveDocx hands the table to
    ''' AddValueWithCtrl.
    ''' </summary>
    Friend bookMarkData As Collections.Hashtable
    ''' <summary>
    ''' Set True at the start of FillCombDirName and reset to False by any failed check, so
    ''' btn_print_Click only saves when every input passed.
    ''' </summary>
    Friend saveclick As Boolean
    Friend cancelclick As Boolean
    ''' <summary>
    ''' Maps each bookmark tag to its companion combo in the right-hand column, which holds the case
    ''' or date-format choice. Hashtable.Add throws on a repeated key, so two bookmarks that share
    ''' the text before their first dot cannot both be shown.
    ''' </summary>
    Dim cCombobox As Hashtable
    Dim DtCompanyType As DataSet
    Dim DtDesignation As DataSet
    Dim myRtfClass As ClsPrintRtf
    Dim bookMarkSource As Hashtable
    Dim frmADT1_BLL As W23ACBLL.FormADT1_BLL
    Dim Dtfrmreport As DataSet
    Dim DtDirectorMaster As DataSet
    ''' <summary>
    ''' One GUID per form instance names the temporary .rtf that Reload_On_Click loads, so several
    ''' open forms never share that file.
    ''' </summary>
    Private DocuGUIDname As String = ""
    Dim frmlist As ArrayList
    ''' <summary>
    ''' Maps a few raw bookmark prefixes to the caption shown in their label; a prefix not listed
    ''' here is shown unchanged.
    ''' </summary>
    Dim ctrprochangephdic As Hashtable
    Dim ctrlTagList As Hashtable
    ''' <summary>
    ''' Entry point that callers use before Show, and the order of its steps matters. DocumentType
    ''' and DocuGUIDname must be set before Reload_On_Click runs. GetCompanyDetails must fill
    ''' DtCompanyType before FillbookcontrolData, because fillCombo reads it. btn_next only appears
    ''' when more than one form name is queued in frmlist.
    ''' </summary>
    Public Sub SendOption(ByVal bookmarklist As System.Collections.Hashtable, ByVal frmlist As ArrayList)
        rtfpath = Application.StartupPath & "\RTFSALE\Noticedir12.rtf"
        DocumentType = "Noticedir12"
        DocuGUIDname = Guid.NewGuid().ToString
        bookMarkSource = bookmarklist
        cCombobox = New Hashtable
        GetCompanyDetails()
        FillbookcontrolData(bookMarkSource)
        Reload_On_Click()
        ' Me is needed here because the parameter of the same name hides the field.
        Me.frmlist = frmlist
        If frmlist.Count > 1 Then
            btn_next.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Both datasets are fetched for the global gloCINNo. fillCombo later reads the "getfrmRepot"
    ''' table from DtCompanyType.
    ''' </summary>
    Private Sub GetCompanyDetails()
        Dim companymaster As New W23ACBLL.CompanyMaster
        DtCompanyType = companymaster.GetDataCompanyDetailWordUtil(gloCINNo)
        companymaster = Nothing
        frmADT1_BLL = New W23ACBLL.FormADT1_BLL
        Dtfrmreport = frmADT1_BLL.GetfrmRepot(gloCINNo)
        frmADT1_BLL = Nothing
    End Sub
    ''' <summary>
    ''' Called at the start of FillbookcontrolData so the caption map exists before any key is
    ''' looked up.
    ''' </summary>
    Private Sub CtrMaster()
        ctrprochangephdic = New Hashtable
        ctrprochangephdic.Add("txt_nodirNamehin", "nm_dirshrt_hin")
        ctrprochangephdic.Add("txt_nodirherNamehin", "nm_dirherfathshrt_hin")
        ctrprochangephdic.Add("txt_nodirpostnamehin", "in_othmeetposnm")
        ctrprochangephdic.Add("txt_nodirAddresshin", "txt_noteroficeaddr_hin")
        ctrprochangephdic.Add("txt_nodtrDindocnohin", "id_pubdocrec")
        ctrprochangephdic.Add("txt_nodirCompanyhin", "in_comp")
        ctrprochangephdic.Add("txt_nodtradthin", "dt_invt_hin")
    End Sub

    ''' <summary>
    ''' Builds one row of controls per usable bookmark key. The key's text before the first
    ''' underscore picks the kind of input. The text before the first dot becomes the tag that links
    ''' the input, its companion combo and the bookmark. For example, "txt_nodirNamehin" gives kind
    ''' "txt" and tag "txt_nodirNamehin", and its label shows "nm_dirshrt_hin" from the map.
    ''' </summary>
    Private Sub FillbookcontrolData(ByVal bookMarkData As Collections.Hashtable)
        CtrMaster()
        Dim ctrname As String = ""
        myRtfClass = New ClsPrintRtf
        ' i only keeps control names unique: it grows by 10 per control, so the first text row
        ' gets lblCtrl600, txtall610 and cmball620, and the next row starts at 630.
        Dim i As Integer = 600
        ' Three columns sit at x=10, 300 and 500. Each row adds 20 to the Y of every column it
        ' uses, so labels, inputs and companion combos stay on the same line.
        Dim ctrlocation As New Point(10, 20)
        Dim txtlocation As New Point(300, 20)
        Dim combolocation As New Point(500, 20)
        ctrlTagList = New Hashtable

        For Each key As String In bookMarkData.Keys

            Dim splistArr() As String = key.Split("_")

            Dim breaksArray() As String = key.Split(".")

            ' A key with no underscore, or whose prefix is a single character such as "a_b", gets
            ' no controls and so never reaches bookMarkData.
            If (splistArr.Length > 1) AndAlso (splistArr(0).Length > 1) Then
                ' A Select Case True with a single Case True always runs its body; the block only
                ' picks up the mapped caption.
                If (ctrprochangephdic.Contains(breaksArray(0))) Then
                    Select Case True
                        Case True
                            ctrname = ctrprochangephdic.Item(breaksArray(0))
                    End Select
                Else
                    ctrname = breaksArray(0)
                End If

                Select Case splistArr(0)
                    ' Free text gets a textbox tagged with the bookmark, plus a case combo tagged
                    ' "nouse" so the Enter handler skips it.
                    Case "txt"

                        Dim lblCtrl As New Label
                        lblCtrl.AutoSize = True
                        lblCtrl.Name = "lblCtrl" & i
                        lblCtrl.Location = ctrlocation
                        lblCtrl.Text = ctrname
                        lblCtrl.Size = New Size(130, 15)
                        Me.TabPage2.Controls.Add(lblCtrl)
                        ctrlocation.Y = ctrlocation.Y + 20
                        i = i + 10

                        Dim txtCtrl1 As New TextBox
                        txtCtrl1.Location = txtlocation
                        txtCtrl1.Name = "txtall" & i
                        txtCtrl1.Size = New Size(200, 20)
                        txtCtrl1.Tag = breaksArray(0)
                        Me.TabPage2.Controls.Add(txtCtrl1)
                        i = i + 10
                        txtlocation.Y = txtlocation.Y + 20
                        AddHandler txtCtrl1.Enter, AddressOf txtCtrl_Enter
                        ' Hashtable.Add throws if this tag was already registered by an earlier
                        ' key.
                        ctrlTagList.Add(breaksArray(0), breaksArray(0))

                        Dim cmb As New WebControl.WebCombo
                        cmb.Location = combolocation
                        cmb.Name = "cmball" & i
                        cmb.FormattingEnabled = True
                        cmb.Tag = "nouse"
                        ' The 1 pushed into ItemData1 before filling marks a text companion. Date
                        ' companions push 0 instead, and the date branch of FillCombDirName checks
                        ' for that at index 0.
                        cmb.ItemData1.Add(1)
                        cmb.Size = New System.Drawing.Size(100, 15)
                        Me.TabPage2.Controls.Add(cmb)
                        i = i + 10
                        combolocation.Y = combolocation.Y + 20
                        Call fillCombosal(cmb)
                        cCombobox.Add(breaksArray(0).ToString, cmb)
                    ' seltxt keys are recognised but get no controls.
                    Case "seltxt"

                    ' The date picker starts unchecked, and FillCombDirName refuses to go on until
                    ' the user ticks it. The bookmark text is formatted later from the companion
                    ' combo's choice.
                    Case "Date"

                        Dim lblCtrl As New Label
                        lblCtrl.AutoSize = True
                        lblCtrl.Name = "lblCtrl" & i
                        lblCtrl.Location = ctrlocation
                        lblCtrl.Text = ctrname
                        lblCtrl.Size = New Size(130, 15)
                        Me.TabPage2.Controls.Add(lblCtrl)
                        ctrlocation.Y = ctrlocation.Y + 20
                        i = i + 10

                        Dim DTPCtrl As New DateTimePicker
                        DTPCtrl.Checked = False
                        DTPCtrl.Format = DateTimePickerFormat.Custom

                        DTPCtrl.Location = txtlocation
                        DTPCtrl.Name = "Dtpall" & i
                        DTPCtrl.ShowCheckBox = True
                        DTPCtrl.Tag = breaksArray(0)
                        DTPCtrl.Size = New Size(200, 20)

                        Me.TabPage2.Controls.Add(DTPCtrl)
                        i = i + 10

                        txtlocation.Y = txtlocation.Y + 20
                        AddHandler DTPCtrl.Enter, AddressOf txtCtrl_Enter

                        ctrlTagList.Add(breaksArray(0), breaksArray(0))
                        Dim cmb As New WebControl.WebCombo
                        cmb.Location = combolocation
                        cmb.Name = "cmball" & i
                        cmb.FormattingEnabled = True
                        cmb.Tag = "nouse"
                        cmb.ItemData1.Add(0)
                        cmb.Size = New System.Drawing.Size(100, 15)
                        Me.TabPage2.Controls.Add(cmb)
                        i = i + 10
                        combolocation.Y = combolocation.Y + 20
                        Call fillComboDate(cmb)
                        cCombobox.Add(breaksArray(0).ToString, cmb)
                    ' The value here is chosen from a combo filled with company prefill rows
                    ' rather than typed, and a case combo sits next to it. Only the tagged left
                    ' combo feeds a bookmark.
                    Case "Chk"

                        Dim lblCtrl As New Label
                        lblCtrl.AutoSize = True
                        lblCtrl.Name = "lblCtrl" & i
                        lblCtrl.Location = ctrlocation
                        lblCtrl.Text = ctrname
                        lblCtrl.Size = New Size(130, 15)
                        Me.TabPage2.Controls.Add(lblCtrl)
                        ctrlocation.Y = ctrlocation.Y + 20
                        i = i + 10

                        Dim cmb As New WebControl.WebCombo
                        ' The value combo takes the input column's position and width, where other
                        ' kinds place a textbox or picker.
                        cmb.Location = txtlocation
                        cmb.Name = "cmball" & i
                        cmb.FormattingEnabled = True
                        cmb.Tag = breaksArray(0)
                        cmb.Size = New System.Drawing.Size(200, 20)
                        Me.TabPage2.Controls.Add(cmb)
                        i = i + 10
                        txtlocation.Y = txtlocation.Y + 20
                        Call fillCombo(cmb)
                        AddHandler cmb.Enter, AddressOf txtCtrl_Enter
                        ctrlTagList.Add(breaksArray(0), breaksArray(0))

                        Dim cmb1 As New WebControl.WebCombo
                        cmb1.Location = combolocation
                        cmb1.Name = "cmball" & i
                        cmb1.FormattingEnabled = True
                        cmb1.Tag = "nouse"
                        cmb1.Size = New System.Drawing.Size(100, 15)
                        Me.TabPage2.Controls.Add(cmb1)
                        i = i + 10
                        combolocation.Y = combolocation.Y + 20
                        Call fillCombosal(cmb1)
                        cCombobox.Add(breaksArray(0).ToString, cmb1)
                    ' An up-down picker showing dd-MM-yyyy. Unlike the other kinds, its tag is not
                    ' added to ctrlTagList.
                    Case "Seldate"

                        Dim lblCtrl As New Label
                        lblCtrl.AutoSize = True
                        lblCtrl.Name = "lblCtrl" & i
                        lblCtrl.Location = ctrlocation
                        lblCtrl.Text = ctrname
                        lblCtrl.Size = New Size(130, 15)
                        Me.TabPage2.Controls.Add(lblCtrl)
                        ctrlocation.Y = ctrlocation.Y + 20
                        i = i + 10

                        Dim DTPCtrl As New DateTimePicker
                        DTPCtrl.Checked = False
                        DTPCtrl.Format = DateTimePickerFormat.Custom
                        DTPCtrl.CustomFormat = "dd-MM-yyyy"
                        DTPCtrl.Location = txtlocation
                        DTPCtrl.Name = "Dtpall" & i
                        DTPCtrl.ShowCheckBox = True
                        DTPCtrl.ShowUpDown = True
                        DTPCtrl.Size = New Size(200, 20)
                        DTPCtrl.Tag = breaksArray(0)
                        Me.TabPage2.Controls.Add(DTPCtrl)
                        i = i + 10
                        txtlocation.Y = txtlocation.Y + 20
                        AddHandler DTPCtrl.Enter, AddressOf txtCtrl_Enter

                        Dim cmb1 As New WebControl.WebCombo
                        cmb1.Location = combolocation
                        cmb1.Name = "cmball" & i
                        cmb1.FormattingEnabled = True
                        cmb1.Tag = "nouse"
                        cmb1.ItemData1.Add(0)
                        cmb1.Size = New System.Drawing.Size(100, 15)
                        Me.TabPage2.Controls.Add(cmb1)
                        i = i + 10
                        combolocation.Y = combolocation.Y + 20
                        Call fillComboDateSel(cmb1)
                        cCombobox.Add(breaksArray(0).ToString, cmb1)
                        ' Preselects the first format so this companion passes the non-empty check
                        ' in FillCombDirName without any user action.
                        cmb1.SelectedIndex = 0
                End Select
            End If
        Next

    End Sub
    ''' <summary>
    ''' Prepares the framer before a document is opened or focused. It hides the menu and title
    ''' bars, turns off framer events and lets the control deactivate along with the form.
    ''' </summary>
    Private Sub txtCtrl_Enter()
        With (Me.AxFramerControl1)
            .Menubar = False
            .Titlebar = False
            .EventsEnabled = False
            .ActivationPolicy = DSOFramer.dsoActivationPolicy.dsoDeactivateWhenFormDeactivated
            .Select()

        End With

    End Sub

    ''' <summary>
    ''' Removes any leftover temp file for this form's GUID and asks ClsPrintRtf to create it for
    ''' DocumentType, then opens it in the framer. If the file still does not exist afterwards, or
    ''' opening throws, the viewer stays empty and no error is shown.
    ''' </summary>
    Private Sub Reload_On_Click()

        Dim RtfName As String = (DocuGUIDname & ".rtf")

        If File.Exists(Application.StartupPath & "\Wordtempfile\" & RtfName) Then
            Try
                File.Delete(Application.StartupPath & "\Wordtempfile\" & RtfName)
            Catch myex As Exception
            End Try
        End If
        Dim myClsPrintRtf As New ClsPrintRtf
        Dim Res As Boolean = myClsPrintRtf.LoadRptInFrm(DocumentType, RtfName)
        If File.Exists(Application.StartupPath & "\Wordtempfile\" & RtfName) Then
            Try
                txtCtrl_Enter()

                Me.AxFramerControl1.SuspendLayout()
                Me.AxFramerControl1.Open(Application.StartupPath & "\Wordtempfile\" & RtfName)
                Me.AxFramerControl1.ResumeLayout()
                TabControl1.SelectedTab = TabPage2
                Me.AxFramerControl1.Select()
            Catch ex As Exception
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Each item's display text is "PrefillName.PrefillTable.VariableName". ItemData and ItemData1
    ''' receive Controlid and isaddsal at the same index, and FillCombDirName later reads both by
    ''' SelectedIndex. If the dataset or table is missing the combo stays empty, and the
    ''' required-selection check then stops the print.
    ''' </summary>
    Private Sub fillCombo(ByRef cmb As WebControl.WebCombo)
        cmb.ItemData.Clear()
        cmb.Items.Clear()
        If Not DtCompanyType Is Nothing Then
            If Not DtCompanyType.Tables("getfrmRepot") Is Nothing Then
                Dim Dr As DataRow
                For Each Dr In DtCompanyType.Tables("getfrmRepot").Rows

                    cmb.Items.Add(Trim(GetrowValue(Dr("PrefillName"))) & "." & Trim(GetrowValue(Dr("PrefillTable"))) & "." & Trim(GetrowValue(Dr("VariableName"))))
                    cmb.ItemData.Add(NullToValue(Dr("Controlid"), "").Trim)
                    cmb.ItemData1.Add(NullToValue(Dr("isaddsal"), "").Trim)

                Next
            End If
        End If
    End Sub


    ''' <summary>
    ''' Closes the framer's document on the way out; any error is ignored so the form still closes.
    ''' </summary>
    Private Sub frm_constentdir12_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Me.AxFramerControl1.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs after SendOption has built the inputs, since callers call SendOption before Show.
    ''' AddressOf resolves to the (sender, e) overload of txtCtrl_Enter. The format combos get the
    ''' handler too, but their "nouse" tag makes it do nothing.
    ''' </summary>
    Private Sub Frm_Noticedir12_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.Location = New Point(0, 0)
        For Each con As Control In TabPage2.Controls
            If con.GetType = GetType(WebControl.WebCombo) Or con.GetType = GetType(DateTimePicker) Or con.GetType = GetType(System.Windows.Forms.TextBox) Then
                Select Case True
                    Case True
                        AddHandler con.Enter, AddressOf txtCtrl_Enter
                End Select
            End If
        Next

    End Sub

    ''' <summary>
    ''' Saves what the framer shows to a fresh .rtf, then lets AddValueWithCtrl write a filled copy
    ''' to a fresh .docx. The unfilled .rtf is reopened so the user can keep editing and print
    ''' again. The .docx path is returned even if writing failed, which is why btn_print_Click
    ''' checks that the file exists. With no bookMarkData the result is an empty string.
    ''' </summary>
    Private Function saveDocx() As String
        Dim strtemp As String = ""
        If Not bookMarkData Is Nothing Then

            Dim docfilename, savedfilename As String
            docfilename = Guid.NewGuid().ToString & ".rtf"
            savedfilename = Guid.NewGuid().ToString & ".docx"
            If System.IO.File.Exists(Application.StartupPath & "\Wordtempfile\" & docfilename) Then
                Try
                    System.IO.File.Delete(Application.StartupPath & "\Wordtempfile\" & docfilename)
                Catch ex As Exception

                End Try

            End If

            Try
                ' The framer's content, including any manual edits, is saved first;
                ' AddValueWithCtrl then works from that .rtf rather than from the live viewer.
                Me.AxFramerControl1.Save(Application.StartupPath & "\Wordtempfile\" & docfilename, True, Nothing, Nothing)
                Me.AxFramerControl1.Close()
                Dim mytemp As New ClsPrintRtf
                Dim boolres As Boolean = mytemp.AddValueWithCtrl(Me.bookMarkData, Application.StartupPath & "\Wordtempfile\" & docfilename, Application.StartupPath & "\Wordtempfile\" & savedfilename)
                mytemp = Nothing
            Catch ex As Exception

            End Try
            Try
                txtCtrl_Enter()
                Me.AxFramerControl1.SuspendLayout()
                Me.AxFramerControl1.Open(Application.StartupPath & "\Wordtempfile\" & docfilename)
                Me.AxFramerControl1.ResumeLayout()
                TabControl1.SelectedTab = TabPage2
                Me.AxFramerControl1.Select()
            Catch ex As Exception
            End Try
            ' The returned path points at the filled .docx, not at the .rtf that is now shown.
            Return Application.StartupPath & "\Wordtempfile\" & savedfilename
        End If
        Return strtemp
    End Function


    ''' <summary>
    ''' Opens the next form named by the first entry of frmlist and hands it a copy of the list
    ''' without that name, plus the bookmarks read from that form's own template. For example,
    ''' {"Affidavit","Apptment"} opens frm_Affdavit with {"Apptment"}. A first name other than the
    ''' three handled does nothing, and this form stays open in every case.
    ''' </summary>
    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click

        If frmlist.Count > 1 Then
            Select Case frmlist.Item(0).ToString
                Case "AGM"
                    Dim newfrmlistDirectMinutes As New ArrayList
                    For Each item As String In frmlist
                        ' An If with an empty Then keeps every name except the one being opened.
                        If item = "AGM" Then Else newfrmlistDirectMinutes.Add(item)
                    Next
                    Dim mytemp As New ClsRtf
                    Dim bkm As New Collections.Hashtable
                    bkm = mytemp.GetBookMarklist("Noticedir12.rtf")
                    mytemp = Nothing
                    Dim frmChairManSpeech As New frm_constentdir12
                    frmChairManSpeech.SendOption(bkm, newfrmlistDirectMinutes)
                    frmChairManSpeech.MdiParent = gfrmMain
                    frmChairManSpeech.Show()
                Case "Affidavit"
                    Dim newfrmlistAff As New ArrayList
                    For Each item As String In frmlist
                        If item = "Affidavit" Then Else newfrmlistAff.Add(item)
                    Next
                    Dim mytemp As New ClsRtf
                    Dim bkm As New Collections.Hashtable
                    bkm = mytemp.GetBookMarklist("Affiadavitcse.rtf")
                    mytemp = Nothing
                    Dim frmAff As New frm_Affdavit
                    frmAff.SendOption(bkm, newfrmlistAff)
                    frmAff.MdiParent = gfrmMain
                    frmAff.Show()

                Case "Apptment"
                    Dim newfrmlistApp As New ArrayList
                    For Each item As String In frmlist
                        If item = "Apptment" Then Else newfrmlistApp.Add(item)
                    Next

                    Dim mytemp As New ClsRtf
                    Dim bkm As New Collections.Hashtable
                    bkm = mytemp.GetBookMarklist("Appointmentdir12.rtf")

                    Dim fAppointment As New frm_Appointmentdir12
                    fAppointment.MdiParent = gfrmMain
                    fAppointment.SendOption(bkm, newfrmlistApp)
                    fAppointment.Show()
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Checks every generated input in TabPage2 in creation order and collects the final bookmark
    ''' text. The first empty textbox, unselected combo or unticked date shows a warning, focuses
    ''' that control, leaves saveclick False and stops, so bookMarkData may then hold only some of
    ''' the values. Designations are loaded first because the director combo needs
    ''' GetDesignationName.
    ''' </summary>
    Private Sub FillCombDirName()
        bookMarkData = New Hashtable
        saveclick = True
        Dim objDirectorMaster As New W23ACBLL.DesignationMaster
        Dim objDirMaster As New W23ACBLL.DirectorMaster
        DtDesignation = objDirectorMaster.GetDesigList()
        objDirectorMaster = Nothing
        For Each ctrl As Control In Me.TabPage2.Controls
            If ctrl.GetType = GetType(TextBox) Then
                Select Case True
                    Case True
                        Dim txt As TextBox = ctrl
                        ' Controls without a tag jump to the lv label just before Next.
                        If (txt.Tag Is Nothing) Then GoTo lv

                        If txt.Text.Trim.Length = 0 Then
                            System.Windows.Forms.MessageBox.Show("Please Insert Proper Details", gLoginName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            saveclick = False
                            txt.Focus()
                            Exit Sub
                        End If

                        ' Text fields take their companion's case choice; for example "sample
                        ' text" with "Title Case" becomes "Sample Text", and any other choice
                        ' keeps the text as typed.
                        If cCombobox.Contains(txt.Tag.ToString) Then
                            Dim cmb As WebControl.WebCombo
                            cmb = cCombobox.Item(txt.Tag.ToString)
                            Dim myInfo As New System.Globalization.CultureInfo("en-Us")
                            Dim str1 As String = txt.Text
                            If Not cmb Is Nothing Then
                                Select Case cmb.Text
                                    Case "Upper Case"
                                        str1 = StrConv(str1, VbStrConv.Uppercase, &H2029)
                                    Case "Lower Case"
                                        str1 = StrConv(str1, VbStrConv.Lowercase, &H2029)
                                    Case "Title Case"
                                        str1 = StrConv(str1, VbStrConv.ProperCase, &H2029)
                                End Select
                            End If
                            AddInBookmark(txt.Tag, str1)
                        End If

                End Select
            ElseIf ctrl.GetType = GetType(WebControl.WebCombo) Then
                Select Case True
                    Case True
                        Dim cmb As WebControl.WebCombo = ctrl
                        If (cmb.Tag Is Nothing) Then GoTo lv
                        ' This check also covers the "nouse" companion combos, so every case and
                        ' format combo needs a selection as well.
                        If cmb.Text.Trim.Length = 0 Then
                            System.Windows.Forms.MessageBox.Show("Please select proper Option", gLoginName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            saveclick = False
                            cmb.Focus()
                            Exit Sub
                        End If
                        ' Only tagged value combos pass this test, since companion tags are
                        ' "nouse". An isaddsal of "0" or "1" applies the companion's case to the
                        ' display text. A value of "2" replaces the text with the Controlid held
                        ' in ItemData at the same index.
                        If cCombobox.Contains(cmb.Tag.ToString) Then
                            Dim actcmbtext As String = cmb.Text
                            If cmb.ItemData1.Item(cmb.SelectedIndex) = "0" Or cmb.ItemData1.Item(cmb.SelectedIndex) = "1" Then
                                Dim acmb As WebControl.WebCombo
                                acmb = cCombobox.Item(cmb.Tag.ToString)
                                If Not acmb Is Nothing Then
                                    Select Case acmb.Text
                                        Case "Upper Case"
                                            actcmbtext = StrConv(actcmbtext, VbStrConv.Uppercase, &H2029)
                                        Case "Lower Case"
                                            actcmbtext = StrConv(actcmbtext, VbStrConv.Lowercase, &H2029)
                                        Case "Title Case"
                                            actcmbtext = StrConv(actcmbtext, VbStrConv.ProperCase, &H2029)
                                    End Select
                                End If
                            ElseIf cmb.ItemData1.Item(cmb.SelectedIndex) = "2" Then
                                actcmbtext = CType(NullToValue(cmb.ItemData.Item(cmb.SelectedIndex), ""), String)
                            End If
                            AddInBookmark(cmb.Tag, actcmbtext)
                        End If

                        ' For the tag of this one fixed key (its text before the first dot, as the
                        ' combo's Tag is set), the selection also supplies the "url" bookmark
                        ' and a designation looked up from the ItemData1 value. It also loads
                        ' director details for that value and gloCINNo.
                        If cmb.Tag = "ctl00.ctl00.ctl00.ctl00.ctl00.ctl00.stp_12.dm_1.txt_nodirBuyBackPer".Split(".")(0) Then
                            If GetrowValue(cmb.SelectedIndex).Trim.Length > 0 Then
                                AddInBookmark("url", cmb.ItemData.Item(cmb.SelectedIndex))
                                AddInBookmark("txt_nodirdesignation", GetDesignationName(CInt(cmb.ItemData1.Item(cmb.SelectedIndex))))
                                DtDirectorMaster = objDirMaster.Getdetail(CInt(cmb.ItemData1.Item(cmb.SelectedIndex)), gloCINNo)
                            End If
                            Dim strdirdetail As String = ""
                            If Not DtDirectorMaster Is Nothing Then
                                If DtDirectorMaster.Tables("DirectorDetail").Rows.Count > 0 Then
                                    ' The address is built as "Address1.Address2.City, PinCode",
                                    ' for example "Line1.Line2.Town, 123456".
                                    strdirdetail = NullToValue(DtDirectorMaster.Tables("DirectorDetail").Rows(0).Item("Address1"), "").ToString.Trim & "." & NullToValue(DtDirectorMaster.Tables("DirectorDetail").Rows(0).Item("Address2"), "").ToString.Trim & "." & NullToValue(DtDirectorMaster.Tables("DirectorDetail").Rows(0).Item("City"), "").ToString.Trim & ", " & NullToValue(DtDirectorMaster.Tables("DirectorDetail").Rows(0).Item("PinCode"), "").ToString.Trim
                                End If
                            End If
                            ' Added even when DtDirectorMaster has no row, so the bookmark then
                            ' gets an empty string.
                            AddInBookmark("txt_nodiraddress", strdirdetail)
                        End If
                End Select

            ElseIf ctrl.GetType = GetType(System.Windows.Forms.DateTimePicker) Then
                Select Case True
                    Case True
                        Dim Dtp As DateTimePicker = ctrl
                        If (Dtp.Tag Is Nothing) Then GoTo lv
                        If Dtp.Checked = False Then
                            System.Windows.Forms.MessageBox.Show("Please select appropriate Date by enabling the check box", gLoginName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            saveclick = False
                            Dtp.Focus()
                            Exit Sub
                        End If

                        If cCombobox.Contains(Dtp.Tag.ToString) Then
                            Dim acmb As WebControl.WebCombo
                            acmb = cCombobox.Item(Dtp.Tag.ToString)
                            Dim myInfo As New System.Globalization.CultureInfo("en-Us")
                            ' The 0 pushed into ItemData1 at creation marks a date companion. The
                            ' date is formatted with the pattern stored in ItemData at the chosen
                            ' index, using the en-US culture, so month names come out in English.
                            If acmb.ItemData1.Item(0) = "0" Then
                                AddInBookmark(Dtp.Tag.ToString, Dtp.Value.ToString(acmb.ItemData.Item(acmb.SelectedIndex), myInfo))
                            ElseIf acmb.ItemData1.Item(1) = "0" Then
                                AddInBookmark(Dtp.Tag.ToString, Dtp.Value.ToString(acmb.ItemData.Item(acmb.SelectedIndex), myInfo))
                            End If
                        End If
                End Select

            End If
lv:
        Next


    End Sub

    ''' <summary>
    ''' Filters the first table with "DinId=" plus the number, so 7 gives "DinId=7", and returns the
    ''' first matching row's trimmed DinName. A missing dataset or no match gives "".
    ''' </summary>
    Private Function GetDesignationName(ByVal value As Integer) As String
        Dim strretvalue As String = ""
        If Not DtDesignation Is Nothing Then
            If Not DtDesignation.Tables(0) Is Nothing Then

                Dim RowList() As DataRow
                RowList = DtDesignation.Tables(0).Select("DinId=" & value)
                If RowList.Length > 0 Then
                    strretvalue = NullToValue(RowList(0).Item("DinName"), "").ToString.Trim
                End If

            End If
        End If
        Return strretvalue
    End Function

    ''' <summary>
    ''' The first value for a key wins and later adds for the same key are ignored, so the director
    ''' bookmarks added early are not overwritten later.
    ''' </summary>
    Sub AddInBookmark(ByVal obj_Key As Object, ByVal obj_Val As Object)
        If Not bookMarkData.Contains(obj_Key) Then
            bookMarkData.Add(obj_Key, obj_Val)
        End If
    End Sub

    ''' <summary>
    ''' Sets cancelclick for code that reads the form's fields, then closes, which also closes the
    ''' framer document.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        saveclick = False
        cancelclick = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Selects the bookmark named by the focused input's tag, so the user sees where the value will
    ''' land. Companions tagged "nouse" are ignored.
    ''' </summary>
    Private Sub txtCtrl_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sender.GetType = GetType(System.Windows.Forms.TextBox) Or sender.GetType = GetType(WebControl.WebCombo) Or sender.GetType = GetType(DateTimePicker) Then
            If Not sender.Tag Is Nothing Then
                If sender.Tag <> "nouse" Then
                    ShowBookMarkSelection(sender.Tag)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works through the Word object model of the hosted document. If no document is open or the
    ''' bookmark is absent nothing is selected, and any error is swallowed.
    ''' </summary>
    Public Sub ShowBookMarkSelection(ByVal Bookmarkname As String)
        Try
            Dim objDoc As Word.Document = Me.AxFramerControl1.ActiveDocument
            Dim objRange As Word.Range
            Dim objBooks As Word.Bookmarks = objDoc.Bookmarks
            If objBooks.Exists(Bookmarkname) Then
                Dim objBook As Word.Bookmark = objBooks.Item(Bookmarkname)
                objRange = objBook.Range
                objRange.Select()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the checks first and only writes and exports the document when every input passed.
    ''' </summary>
    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click
        saveclick = False
        FillCombDirName()
        If saveclick = True Then
            Dim temuri As String = saveDocx()
            If System.IO.File.Exists(temuri) Then
                printdacument(temuri)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks where to save the output. Word output is a straight copy of the temp file, opened with
    ''' its default application. PDF output is converted directly when signing is off. With signing
    ''' on it is converted to a temp PDF for frm_PdfSign, which writes the chosen file; that file is
    ''' opened only if IsProcessdone is set and the file exists. A failed Word copy shows its error
    ''' message; other errors are swallowed.
    ''' </summary>
    Sub printdacument(ByVal tempdocfile As String)
        Dim SaveAsFile As New SaveFileDialog

        If rbn_word.Checked = True Then
            SaveAsFile.Title = "Save Dir-12 File "
            SaveAsFile.Filter = "Word_pages (*.doc)|*.doc"
            SaveAsFile.FileName = "Noticedir12"
            If SaveAsFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' Overwrites any existing file with the chosen name.
                    System.IO.File.Copy(tempdocfile, SaveAsFile.FileName, True)
                    System.Diagnostics.Process.Start(SaveAsFile.FileName)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, gLoginName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If

        Else
            SaveAsFile.Title = "Save Dir-12 File "
            SaveAsFile.Filter = "PDF_pages (*.pdf)|*.pdf"
            SaveAsFile.FileName = "Noticedir12.pdf"
            If SaveAsFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    If chk_sign.Checked = False Then

                        WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, SaveAsFile.FileName)
                        System.Diagnostics.Process.Start(SaveAsFile.FileName)
                        Return
                    End If

                    ' A fresh GUID name keeps temp PDFs apart; if deleting an existing file of
                    ' that name fails, a second GUID name is used instead.
                    Dim broc As String = Application.StartupPath & "\Wordtempfile\" & Guid.NewGuid.ToString & ".pdf"
                    Try
                        If System.IO.File.Exists(broc) Then
                            Try
                                System.IO.File.Delete(broc)
                            Catch ex As Exception
                                broc = Application.StartupPath & "\Wordtempfile\" & Guid.NewGuid.ToString & ".pdf"
                            End Try
                        End If
                        WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, broc)

                        Using frmDSC As New WebUtilCs.SignPDFNew.frm_PdfSign
                        frmDSC.SendOption(broc, SaveAsFile.FileName, 2)
                        frmDSC.ShowDialog
                        If frmDSC.IsProcessdone Then
                            If System.IO.File.Exists(SaveAsFile.FileName) Then
                                Dim p As Process = Process.Start(SaveAsFile.FileName)
                            End If
                        End If
                        End Using
                    Catch ex As Exception

                    End Try
                Catch ex As Exception

                End Try

            End If

        End If
    End Sub

    ''' <summary>
    ''' Signing is only offered for PDF. A tick left on after switching back to Word is ignored by
    ''' the Word branch of printdacument.
    ''' </summary>
    Private Sub OCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbn_PDF.CheckedChanged
        If rbn_PDF.Checked Then
            chk_sign.Enabled = True
        Else
            chk_sign.Enabled = False
        End If

    End Sub
End Class
