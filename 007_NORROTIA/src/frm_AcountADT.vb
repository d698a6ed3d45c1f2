Imports System.IO
Imports W23ACBLL
Imports Microsoft.Office.Interop
''' <summary>
''' Fills the bookmarks of a Word template shown in the embedded viewer from controls built at run
''' time. SendOption loads company and report data, adds one row of entry controls per qualifying
''' bookmark key, and opens a temporary copy of the template in the viewer. Entering a control
''' selects its bookmark in the viewer. Preview checks every control and collects the values into
''' hvalue, each shaped by its row's companion combo. It then saves and fills a copy, reopens the
''' unfilled copy, and exports the filled file as Word or PDF, optionally signed. The next button
''' passes the remaining pending form list to the following filing form.
''' </summary>
Public Class frm_AcountADT
    ''' <summary>
    ''' Maps bookmark name to the value written into the document. frmDTL_BindCrrForm rebuilds it on
    ''' every preview, and AddInBookmark keeps only the first value added for a name.
    ''' </summary>
    Friend hvalue As Hashtable
    ''' <summary>
    ''' Left False by any validation stop and by the Close button; it stays True only when the last
    ''' bind passed every control.
    ''' </summary>
    Friend Isvaliddetails As Boolean
    ''' <summary>
    ''' Set only by the Close button, so the form's owner can tell that button apart from other ways
    ''' the form closed.
    ''' </summary>
    Friend closeflg As Boolean
    ''' <summary>
    ''' Maps each bookmark name to the companion combo whose selection sets that bookmark's letter
    ''' case or date pattern; the bind reads it to pair an entry control with its format.
    ''' </summary>
    Dim arr_FormHTML As Hashtable
    Dim dsdesig As DataSet
    Dim dsdirdt As DataSet
    Dim prints As ClsPrintRtf
    Dim dicdetail As Hashtable
    Dim objForm1bll As FormADT1_BLL
    Dim dstformrpt As DataSet
    Dim dsformdt As DataSet
    Dim hcaption As Hashtable
    ''' <summary>
    ''' A GUID drawn in each SendOption call and used as the prefix of the viewer's temp file, so
    ''' each form instance works on its own file in Temp.
    ''' </summary>
    Dim retailfilepath As String = ""


    Public Sub New()
        Isavedata = False
        InitializeComponent()
    End Sub
    Public Isavedata As Boolean
    Public rtfpath As String
    Dim samplerptname As String
    Dim objaddr As ArrayList
    Dim htfield As Hashtable


    ''' <summary>
    ''' Entry point after construction, and its order matters. Template path, template name and temp
    ''' prefix must be set before afrvwdt, arr_FormHTML must exist before pnt_dtlentry adds to it,
    ''' and inicmbdtl must run first because the director combo is filled from dsformdt. The next
    ''' button shows only when more than one form is pending.
    ''' </summary>
    Public Sub SendOption(ByVal bookmarklist As Hashtable, ByVal frmlist As ArrayList)

        rtfpath = Application.StartupPath & "\Templates\DEF\"
        samplerptname = My.Resources.smplADT1
        retailfilepath = System.Guid.NewGuid.ToString
        dicdetail = bookmarklist
        arr_FormHTML = New Hashtable
        inicmbdtl()
        pnt_dtlentry(dicdetail)
        afrvwdt()
        objaddr = frmlist
        If frmlist.Count > 1 Then
            btn_next.Visible = True
        End If
    End Sub

#Region "Form Detailed Entry"
    ''' <summary>
    ''' Loads the company detail set, whose trnhome rows feed the director combo, and the form
    ''' report set. Both calls take the shared blnSaveData flag.
    ''' </summary>
    Private Sub inicmbdtl()
        Dim objcomm As CompanyMaster = New CompanyMaster()
        dsformdt = objcomm.GetDataCompanyDetailWordUtil(blnSaveData)
        objcomm = Nothing
        objForm1bll = New FormADT1_BLL()
        dstformrpt = objForm1bll.GetfrmRepot(blnSaveData)
        objForm1bll = Nothing
    End Sub

    ''' <summary>
    ''' Friendlier label captions for known bookmark names; any other bookmark's label shows its raw
    ''' name. The table is rebuilt on each call, so Add never meets a duplicate.
    ''' </summary>
    Private Sub presetcmd()
        hcaption = New Hashtable
        hcaption.Add("NameOfReportingEntityOrOtherMeansOfIdentification", "ABC Ltd")
        hcaption.Add("DateOfEndOfReportingPeriod", "DD-MMM-YYYY")
        hcaption.Add("GenDirectorname", "Nil")
        hcaption.Add("DateOfApprovalOfFinancialStatementsForIssueByBoard", "DD-MMM-YYY")
        hcaption.Add("DateOfBoardMeetingInWhichStatementsApproved", "DD-MMM-YYY")
        hcaption.Add("InTheOpinionOfDirectorsNotedByBoard", "Enter Name of Judge/Auditor")
        hcaption.Add("AssetValueOfConsolidatedPublicIssueHeadOfficer", "Enter Asset Value")

    End Sub
    ''' <summary>
    ''' Lays out one row per qualifying key in three columns: X 20 for the label, 300 for the entry
    ''' control and 600 for the companion combo. Rows start at Y 30 and each is 30 pixels lower. z
    ''' only keeps control names unique and rises by 20 per control, so the first label row gives
    ''' lblfrmof6000, txtfrmof6020 and wbcmbFrmof6040.
    ''' </summary>
    Private Sub pnt_dtlentry(ByVal e As Hashtable)
        presetcmd()
        Dim z As Integer
        Dim l As Point
        Dim p As Point
        Dim pp As Point
        Dim strvalue As String = ""

        prints = New ClsPrintRtf
        z = 6000
        l = New Point(20, 30)
        p = New Point(300, 30)
        pp = New Point(600, 30)

        htfield = New Hashtable
        ' Each key is split into parts. Part 0 picks the row kind, part 2 is the bookmark name
        ' used as Tag and map key, part 4 is recorded in htfield, and part 5 must be non-empty.
        For Each x As String In e.Keys

            Dim htypformof() As String = x.Split(CChar(""))
            Dim dpyvalue() As String = x.Split(CChar(""))
            ' Keys with fewer than six parts, or an empty sixth part, get no controls, so their
            ' bookmarks are never filled.
            If htypformof.Length > 5 Then
                If htypformof(5).Length > 0 Then
                    If hcaption.Contains(dpyvalue(2)) Then
                        strvalue = hcaption(dpyvalue(2))
                    Else
                        strvalue = dpyvalue(2)
                    End If
                    ' The TEXT and DATE kinds add no controls; only the label kinds build rows.
                    Select Case htypformof(0)
                        Case "TEXT"
                        Case "DATE"
                        ' A free-text row: a text box plus a letter-case combo whose first
                        ' ItemData1 entry is 1.
                        Case "label"
                            Dim lblfrmof As New Label
                            lblfrmof.AutoSize = True
                            lblfrmof.Name = "lblfrmof" & z
                            lblfrmof.Location = l
                            lblfrmof.Text = strvalue
                            lblfrmof.Size = New System.Drawing.Size(150, 14)
                            TabPage2.Controls.Add(lblfrmof)

                            l.Y = l.Y + 30
                            z = z + 20

                            'texboox start
                            Dim txtfrmof As New System.Windows.Forms.TextBox
                            txtfrmof.Location = p
                            txtfrmof.Name = "txtfrmof" & z
                            txtfrmof.Size = New System.Drawing.Size(150, 18)
                            ' The Tag carries the bookmark name that control_Enter and the bind
                            ' read.
                            txtfrmof.Tag = dpyvalue(2)
                            TabPage2.Controls.Add(txtfrmof)
                            z = z + 20
                            p.Y = p.Y + 30
                            AddHandler txtfrmof.Enter, AddressOf control_Enter
                            ' Hashtable.Add throws on a duplicate key, so two keys sharing the
                            ' same bookmark part stop the layout here.
                            htfield.Add(dpyvalue(2), dpyvalue(4))

                            'Combo start
                            Dim wbcmbfrmof As New WebControl.WebCombo
                            wbcmbfrmof.Location = pp
                            wbcmbfrmof.Name = "wbcmbFrmof" & z
                            wbcmbfrmof.FormattingEnabled = True
                            ' The Tag "False" marks a format combo, so control_Enter never looks
                            ' for a bookmark by that name. The bind still requires the combo to
                            ' hold text.
                            wbcmbfrmof.Tag = "False"
                            Dim xs As Integer = wbcmbfrmof.ItemData1.Add(1)
                            wbcmbfrmof.Size = New System.Drawing.Size(250, 18)
                            TabPage2.Controls.Add(wbcmbfrmof)
                            z = z + 20
                            pp.Y = pp.Y + 30
                            inicmbfrmof(wbcmbfrmof)
                            arr_FormHTML.Add(dpyvalue(2).ToString, wbcmbfrmof)
                        ' A date row: a short-format picker paired with a date-pattern combo whose
                        ' first ItemData1 entry is 2. The bind formats the picked date with that
                        ' combo's selected pattern.
                        Case "label2"
                            Dim lblfrmdt1 As New Label
                            lblfrmdt1.AutoSize = True
                            lblfrmdt1.Name = "lblfrmdt" & z
                            lblfrmdt1.Location = l
                            lblfrmdt1.Text = strvalue
                            lblfrmdt1.Size = New System.Drawing.Size(150, 14)
                            TabPage2.Controls.Add(lblfrmdt1)

                            l.Y = l.Y + 30
                            z = z + 20

                            'Datetime Picker start
                            Dim dtpfrmdt As New DateTimePicker
                            ' The picker starts unticked, so the user must tick it; the bind
                            ' refuses an unticked picker.
                            dtpfrmdt.Checked = False
                            dtpfrmdt.Format = DateTimePickerFormat.Short
                            dtpfrmdt.Location = p
                            dtpfrmdt.Name = "dtpDT" & z
                            dtpfrmdt.ShowCheckBox = True
                            dtpfrmdt.Tag = dpyvalue(2)
                            dtpfrmdt.Size = New System.Drawing.Size(200, 22)
                            TabPage2.Controls.Add(dtpfrmdt)
                            z = z + 20
                            p.Y = p.Y + 30
                            AddHandler dtpfrmdt.Enter, AddressOf control_Enter
                            htfield.Add(dpyvalue(2), dpyvalue(4))

                            'Combo start
                            Dim wbcmbfrdt As New WebControl.WebCombo
                            wbcmbfrdt.Location = pp
                            wbcmbfrdt.Name = "wbcmbFrmdt" & z
                            wbcmbfrdt.FormattingEnabled = True
                            wbcmbfrdt.Tag = "False"
                            Dim xss As Integer = wbcmbfrdt.ItemData1.Add(2)
                            wbcmbfrdt.Size = New System.Drawing.Size(250, 18)
                            TabPage2.Controls.Add(wbcmbfrdt)
                            z = z + 20
                            pp.Y = pp.Y + 30
                            inicmbfrdt(wbcmbfrdt)
                            arr_FormHTML.Add(dpyvalue(2).ToString, wbcmbfrdt)
                        ' A pick-or-type row: a combo holds the value itself, paired with a
                        ' letter-case combo. Only the GenDirectorname combo is given a list, and
                        ' the others start empty for typing.
                        Case "label3"
                            Dim lblfrmdt As New Label
                            lblfrmdt.AutoSize = True
                            lblfrmdt.Name = "lblfrmdt" & z
                            lblfrmdt.Location = l
                            lblfrmdt.Text = strvalue
                            lblfrmdt.Size = New System.Drawing.Size(150, 14)
                            TabPage2.Controls.Add(lblfrmdt)

                            l.Y = l.Y + 30
                            z = z + 20

                            'combobox start
                            Dim wbcmbfrdtbk As New WebControl.WebCombo
                            wbcmbfrdtbk.Location = p
                            wbcmbfrdtbk.Name = "wbcmbFrmof" & z
                            wbcmbfrdtbk.FormattingEnabled = True
                            wbcmbfrdtbk.Tag = dpyvalue(2)
                            wbcmbfrdtbk.Size = New System.Drawing.Size(250, 18)
                            TabPage2.Controls.Add(wbcmbfrdtbk)

                            z = z + 20
                            p.Y = p.Y + 30

                            If wbcmbfrdtbk.Tag = "GenDirectorname" Then
                                inicmbtypfrmof1(wbcmbfrdtbk)
                            End If
                            AddHandler wbcmbfrdtbk.Enter, AddressOf control_Enter
                            htfield.Add(dpyvalue(2), dpyvalue(4))

                            Dim wbcmbfrdt As New WebControl.WebCombo
                            wbcmbfrdt.Location = pp
                            wbcmbfrdt.Name = "wbcmbFrmdt" & z
                            wbcmbfrdt.FormattingEnabled = True
                            wbcmbfrdt.Tag = "False"
                            wbcmbfrdt.Size = New System.Drawing.Size(250, 18)
                            TabPage2.Controls.Add(wbcmbfrdt)
                            z = z + 20
                            pp.Y = pp.Y + 30
                            inicmbfrmof(wbcmbfrdt)

                            arr_FormHTML.Add(dpyvalue(2).ToString, wbcmbfrdt)
                        ' The same as a date row, except the picker uses a custom dd-MMM-yyyy
                        ' display, the pattern combo is marked 5 and no htfield entry is made.
                        Case "labelnotset"
                            Dim lblfrmdt As New Label
                            lblfrmdt.AutoSize = True
                            lblfrmdt.Name = "lblfrmdt" & z
                            lblfrmdt.Location = l
                            lblfrmdt.Text = strvalue
                            lblfrmdt.Size = New System.Drawing.Size(150, 14)
                            TabPage2.Controls.Add(lblfrmdt)

                            l.Y = l.Y + 30
                            z = z + 20

                            'Datetime Picker start 
                            Dim dtpdtpnotset As New DateTimePicker
                            dtpdtpnotset.Checked = False
                            dtpdtpnotset.Format = DateTimePickerFormat.Custom
                            dtpdtpnotset.CustomFormat = "dd-MMM-yyyy"
                            dtpdtpnotset.Location = p
                            dtpdtpnotset.Name = "dtpDTnotset" & z
                            dtpdtpnotset.ShowCheckBox = True
                            dtpdtpnotset.ShowUpDown = False
                            dtpdtpnotset.Size = New System.Drawing.Size(200, 22)
                            dtpdtpnotset.Tag = dpyvalue(2)

                            TabPage2.Controls.Add(dtpdtpnotset)
                            z = z + 20
                            p.Y = p.Y + 30

                            'Datetime end
                            AddHandler dtpdtpnotset.Enter, AddressOf control_Enter

                            Dim cmbtypfrmof As New WebControl.WebCombo
                            cmbtypfrmof.Location = pp
                            cmbtypfrmof.Name = "wbcmbFrmdt" & z
                            cmbtypfrmof.FormattingEnabled = True
                            cmbtypfrmof.Tag = "False"
                            cmbtypfrmof.ItemData1.Add(5)
                            cmbtypfrmof.Size = New System.Drawing.Size(250, 18)
                            TabPage2.Controls.Add(cmbtypfrmof)

                            z = z + 20
                            pp.Y = pp.Y + 30

                            'End of combobox

                            inicmbfrmof2(cmbtypfrmof)
                            arr_FormHTML.Add(dpyvalue(2).ToString, cmbtypfrmof)
                            ' Preselects the second entry, so inicmbfrmof2 must leave at least two
                            ' items or setting the index throws.
                            cmbtypfrmof.SelectedIndex = 1

                    End Select

                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Prepares the viewer before each Open: it hides the menu and title bars, turns off viewer
    ''' events, uses manual activation and gives the viewer focus. Both afrvwdt and
    ''' SaveReportIntoTemp call it.
    ''' </summary>
    Private Sub textboxEntred()
        Dim fmo = AxFramerControl1
        fmo.Menubar = False
        fmo.Titlebar = False
        fmo.EventsEnabled = False
        fmo.ActivationPolicy = DSOFramer.dsoActivationPolicy.dsoActivateManually
        fmo.Select()
    End Sub
    ''' <summary>
    ''' Builds the temp copy in the working folder ClsPrintRtf writes (PrintformatXBRL\XBRLUsingRegistrationForm), named from the prefix plus "A1.doc", after deleting any stale
    ''' copy and ignoring a failed delete. The viewer opens it only if LoadRptInFrm left the file
    ''' there. Open errors are swallowed, so the form can show an empty viewer.
    ''' </summary>
    Private Sub afrvwdt()
        Dim tempfile As String = retailfilepath & "A1.doc"
        If System.IO.File.Exists(Application.StartupPath & "\PrintformatXBRL\XBRLUsingRegistrationForm\" & tempfile) = True Then
            Try
                System.IO.File.Delete(Application.StartupPath & "\PrintformatXBRL\XBRLUsingRegistrationForm\" & tempfile)
            Catch ex As Exception

            End Try
        End If
        Dim prints As New ClsPrintRtf
        ' The sample is read from this form's template folder.
        prints.rtfpath = rtfpath
        prints.LoadRptInFrm(samplerptname, tempfile)
        If System.IO.File.Exists(Application.StartupPath & "\PrintformatXBRL\XBRLUsingRegistrationForm\" & tempfile) = True Then
            Try
                textboxEntred()
                AxFramerControl1.SuspendLayout()
                AxFramerControl1.Open(Application.StartupPath & "\PrintformatXBRL\XBRLUsingRegistrationForm\" & tempfile)
                AxFramerControl1.ResumeLayout()
                TabControl1.SelectedTab = TabPage2
                AxFramerControl1.Select()

            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Adds one item per trnhome row as "name, address1, address2". ItemData receives HOMEID and
    ''' ItemData1 receives COMPSRNOFDIR12X at the same index, so one selected index reads all three
    ''' parallel lists. ItemData1 is not cleared here, unlike Items and ItemData.
    ''' </summary>
    Private Sub inicmbtypfrmof1(ByRef cmbtypfrmof As WebControl.WebCombo)
        cmbtypfrmof.ItemData.Clear()
        cmbtypfrmof.Items.Clear()

        If dsformdt IsNot Nothing Then
            If dsformdt.Tables("trnhome") IsNot Nothing Then
                For Each drwfor As DataRow In dsformdt.Tables("trnhome").Rows
                    cmbtypfrmof.Items.Add(adjustData(drwfor("HOMENAME")).Trim & ", " & adjustData(drwfor("HOMEADDRESS1")).Trim & ", " & adjustData(drwfor("HOMEADDRESS2")).Trim)
                    Dim i As Integer = cmbtypfrmof.ItemData.Add(adjustData(drwfor("HOMEID"), "").ToDouble)
                    Dim ii As Integer = cmbtypfrmof.ItemData1.Add(adjustData(drwfor("COMPSRNOFDIR12X"), "").ToDouble)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the viewer's document as the form closes; a failure is ignored so it never blocks
    ''' closing.
    ''' </summary>
    Private Sub child_form_closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            AxFramerControl1.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' When Form oppen this function is inikialies
    ''' All TextBox, Combobox, DataTimePicker Catch Enter Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub child_form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        Me.Location = New Point(0, 0)
        ''Catch Enter Event
        For Each ctrl As Control In TabPage2.Controls
            If ctrl.GetType = GetType(WebControl.WebCombo) Or ctrl.GetType = GetType(DateTimePicker) Or ctrl.GetType = GetType(TextBox) Then
                AddHandler ctrl.Enter, AddressOf control_Enter
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Walks the controls in the order they were added, which is row by row. At the first empty or
    ''' unticked control it shows a message, focuses that control, leaves Isvaliddetails False and
    ''' stops, so hvalue holds only earlier rows. The designation list is reloaded on each call for
    ''' getDesignation.
    ''' </summary>
    Private Sub frmDTL_BindCrrForm()
        hvalue = New Hashtable
        Me.Isvaliddetails = True
        Dim objcomp As DesignationMaster = New DesignationMaster()
        Dim objdirbll As DirectorMaster = New DirectorMaster()

        dsdesig = objcomp.GetDesigList()
        objcomp = Nothing

        Dim ctr As Control
        Dim txt As TextBox
        Dim wbcmb As WebControl.WebCombo
        Dim wbcmbtxt As String
        Dim fmttxt As String
        Dim dtp As DateTimePicker
        Dim wbcmbdt As WebControl.WebCombo


        For Each ctr In TabPage2.Controls
            If ctr.GetType = GetType(TextBox) Then
                txt = ctr
                If txt.Tag IsNot Nothing Then
                    If txt.Text.Trim.Length = 0 Then
                        MessageBox.Show("Please enter text", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Isvaliddetails = False
                        txt.Focus()
                        Exit Sub
                    End If
                    ' Only bookmarks with a companion combo are written. Case follows that combo's
                    ' text: "abc ltd" with Proper Case becomes "Abc Ltd", and any other selection
                    ' keeps the typed text.
                    If arr_FormHTML.Contains(txt.Tag.ToString) Then
                        wbcmb = arr_FormHTML(txt.Tag.ToString)
                        Dim cult As New System.Globalization.CultureInfo("en-GB")
                        fmttxt = txt.Text
                        If wbcmb IsNot Nothing Then
                            wbcmbtxt = wbcmb.Text
                            Select Case wbcmbtxt
                                Case "UPPERCASE"
                                    fmttxt = StrConv(fmttxt, VbStrConv.Uppercase)
                                Case "lowercase"
                                    fmttxt = StrConv(fmttxt, VbStrConv.Lowercase)
                                Case "Proper Case"
                                    fmttxt = StrConv(fmttxt, VbStrConv.ProperCase)
                            End Select
                        End If
                        AddInBookmark(txt.Tag, fmttxt)
                    End If
                End If

            ElseIf ctr.GetType = GetType(WebControl.WebCombo) Then

                wbcmb = ctr
                If wbcmb.Tag IsNot Nothing Then
                    ' Format combos, tagged "False", pass through this check too, so every
                    ' companion combo must show text even though its tag never matches a bookmark.
                    If wbcmb.Text.Trim.Length = 0 Then
                        MessageBox.Show("Please enter text", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Isvaliddetails = False
                        wbcmb.Focus()
                        Exit Sub
                    End If
                    If arr_FormHTML.Contains(wbcmb.Tag.ToString) Then

                        wbcmbtxt = wbcmb.Text
                        ' The first ItemData1 entry decides how the value is read. With 4 or 6 the
                        ' companion combo's case is applied, and with 3 the selected ItemData
                        ' entry replaces the display text. Otherwise the shown text is used as is.
                        If wbcmb.ItemData1.Count > 0 AndAlso (wbcmb.ItemData1.Item(0) = 4 Or wbcmb.ItemData1.Item(0) = 6) Then
                            wbcmbdt = arr_FormHTML(wbcmb.Tag.ToString)

                            If wbcmbdt IsNot Nothing Then


                                Select Case wbcmbdt.Text
                                    Case "UPPERCASE"
                                        wbcmbtxt = StrConv(wbcmbtxt, VbStrConv.Uppercase)
                                    Case "lowercase"
                                        wbcmbtxt = StrConv(wbcmbtxt, VbStrConv.Lowercase)
                                    Case "Proper Case"
                                        wbcmbtxt = StrConv(wbcmbtxt, VbStrConv.ProperCase)
                                End Select
                            End If
                        ElseIf wbcmb.ItemData1.Count > 0 AndAlso wbcmb.ItemData1.Item(0) = 3 Then
                            wbcmbtxt = adjustData(wbcmb.ItemData(wbcmb.SelectedIndex), "")

                        End If

                        AddInBookmark(wbcmb.Tag, wbcmbtxt)
                    End If

                    ' The director combo also fills DirName with the selected HOMEID and
                    ' Designation with the name found from the same index's ItemData1 value. It
                    ' also looks up the director details used for DirAdd.
                    If wbcmb.Tag = "GenDirectorname" Then
                        If wbcmb.SelectedIndex >= 0 Then
                            AddInBookmark("DirName", wbcmb.ItemData(wbcmb.SelectedIndex))
                            AddInBookmark("Designation", getDesignation(wbcmb.ItemData1(wbcmb.SelectedIndex)))
                            dsdirdt = objdirbll.Getdetail(wbcmb.ItemData1(wbcmb.SelectedIndex), blnSaveData)

                        End If
                        Dim strdsg As String = ""
                        ' dsdirdt is a field, so when no new lookup runs, the details from an
                        ' earlier preview are reused. When there are none, DirAdd is written as an
                        ' empty string.
                        If dsdirdt IsNot Nothing Then
                            If dsdirdt.Tables("DIRDTLs").Rows.Count > 0 Then
                                ' Built from the first DIRDTLs row as "name, address, mobile, PAN
                                ' No. pan".
                                strdsg = adjustData(dsdirdt.Tables("DIRDTLs").Rows(0).Item("COMPDIRNAME12X"), "").ToString.Trim & _
                                   ", " & adjustData(dsdirdt.Tables("DIRDTLs").Rows(0).Item("COMPDIRADD12X"), "").ToString.Trim & _
                                    ", " & adjustData(dsdirdt.Tables("DIRDTLs").Rows(0).Item("COMPDIRMOBILE12X"), "").ToString.Trim & ", PAN No. " & adjustData(dsdirdt.Tables("DIRDTLs").Rows(0).Item("COMPDIRPAN12X"), "").ToString.Trim
                            End If

                        End If
                        AddInBookmark("DirAdd", strdsg)

                    End If

                End If

            ElseIf ctr.GetType = GetType(DateTimePicker) Then
                dtp = ctr
                If dtp.Tag IsNot Nothing Then
                    If dtp.Checked = False Then
                        MessageBox.Show("Please select date", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Isvaliddetails = False
                        dtp.Focus()
                        Exit Sub
                    End If
                    ' The companion combo's selected ItemData entry is the date pattern, applied
                    ' with the en-GB culture. A pattern such as dd-MMM-yyyy therefore gives
                    ' English month abbreviations whatever the machine's culture. Markers 2 and 5
                    ' are the two picker kinds; any other marker leaves the bookmark unset.
                    If arr_FormHTML.Contains(dtp.Tag.ToString) Then
                        wbcmbdt = arr_FormHTML(dtp.Tag.ToString)
                        Dim cult As New System.Globalization.CultureInfo("en-GB")
                        If wbcmbdt.ItemData1(0) = 2 Then
                            AddInBookmark(dtp.Tag.ToString, dtp.Value.ToString(wbcmbdt.ItemData(wbcmbdt.SelectedIndex), cult))
                        ElseIf wbcmbdt.ItemData1(0) = 5 Then

                            AddInBookmark(dtp.Tag.ToString, dtp.Value.ToString(wbcmbdt.ItemData(wbcmbdt.SelectedIndex), cult))
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Filters the designation table by id, so id 7 gives "COMPDESIGNID61X=7", and returns the
    ''' trimmed name from the first match. It returns an empty string when the table is missing or
    ''' nothing matches.
    ''' </summary>
    Private Function getDesignation(ByVal desigid As Integer) As String
        Dim desigstr As String = ""
        If dsdesig IsNot Nothing Then
            If dsdesig.Tables("Designtab") IsNot Nothing Then
                Dim drws = dsdesig.Tables("Designtab").Select("COMPDESIGNID61X=" & desigid)
                If drws.Length > 0 Then
                    desigstr = adjustData(drws(0).Item("COMPDESIGNAME61X"), "").ToString.Trim
                End If
            End If
        End If
        Return desigstr
    End Function


    ''' <summary>
    ''' Keeps the first value given for a key and ignores later ones. hvalue must already exist,
    ''' which frmDTL_BindCrrForm ensures on each bind.
    ''' </summary>
    Public Sub AddInBookmark(ByVal obj_Key As Object, ByVal obj_Val As Object)
        If hvalue.Contains(obj_Key) = False Then
            hvalue.Add(obj_Key, obj_Val)

        End If
    End Sub

    ''' <summary>
    ''' Show details of selected form on wordocx
    ''' While control entered on tab
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub control_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The type check is exact, and format combos are skipped through their "False" tag, so
        ' only entry controls move the viewer's selection.
        If sender.GetType = GetType(TextBox) Or sender.GetType = GetType(WebControl.WebCombo) Or sender.GetType = GetType(DateTimePicker) Then
            If sender.Tag IsNot Nothing Then
                If sender.Tag <> "False" Then
                    ShowBookMarkSelection(sender.Tag)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selects the bookmark's range in the viewer's active document so the user sees where the
    ''' value goes. A missing bookmark does nothing, and errors such as having no open document are
    ''' swallowed.
    ''' </summary>
    Public Sub ShowBookMarkSelection(ByVal Bookmarkname As String)
        Dim bmarks As Word.Bookmarks
        Dim doc As Microsoft.Office.Interop.Word.Document
        Try
            doc = AxFramerControl1.ActiveDocument
            bmarks = doc.Bookmarks
            If bmarks.Exists(Bookmarkname) Then
                bmarks.Item(Bookmarkname).Range.Select()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click
        ' Reset first so that export happens only after a complete bind, and only when the filled
        ' file was actually written.
        Isvaliddetails = False

        Me.frmDTL_BindCrrForm()
        If Isvaliddetails = True Then
            Dim dateFileName As String = SaveReportIntoTemp()
            If (System.IO.File.Exists(dateFileName)) Then
                printdacument(dateFileName)
            End If

        End If

    End Sub
    ''' <summary>
    ''' The Word choice copies the filled file to the chosen path, overwriting, and opens it with
    ''' the shell's default program. The PDF choice converts it, optionally through the signing
    ''' dialog. A failed Word copy shows its error message; other errors are ignored, so such a
    ''' failure produces no file and no message.
    ''' </summary>
    Public Overloads Sub printdacument(ByVal tempdocfile As String)
        Dim file As New SaveFileDialog
        If rbn_word.Checked = True Then
            file.Title = "File Path For Save"
            file.Filter = "Word Document|*.doc"
            file.FileName = "Auditor.doc"
            If file.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    System.IO.File.Copy(tempdocfile, file.FileName, True)
                    Dim pros As System.Diagnostics.Process = System.Diagnostics.Process.Start(file.FileName)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        Else
            file.Title = "File Path For Save"
            file.Filter = "PDF|*.pdf"
            file.FileName = "ADT-1.pdf"
            If file.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    If chk_sign.Checked = False Then
                        WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, file.FileName)
                        Dim pross As System.Diagnostics.Process = System.Diagnostics.Process.Start(file.FileName)
                    Else
                        ' Signing converts to an intermediate GUID-named PDF in Temp. frm_PdfSign
                        ' gets that source and the chosen target, and the result opens only if
                        ' signing reports done and the target file exists.
                        Dim fno As String
                        fno = Application.StartupPath & "\Temp\" & System.Guid.NewGuid.ToString & ".pdf"

                        Try
                            ' If a stale file under this name cannot be deleted, a fresh GUID name
                            ' is used instead.
                            If System.IO.File.Exists(fno) = True Then
                                Try
                                    System.IO.File.Delete(fno)
                                Catch ex As Exception
                                    fno = Application.StartupPath & "\Temp\" & System.Guid.NewGuid.ToString & ".pdf"
                                End Try
                            End If
                            WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, fno)
                            Dim frm As New WebUtilCs.SignPDFNew.frm_PdfSign
                            frm.SendOption(fno, file.FileName, 1)
                            Dim cr As Windows.Forms.DialogResult = frm.ShowDialog
                            If frm.IsProcessdone Then
                                If System.IO.File.Exists(file.FileName) Then
                                    Dim pross As System.Diagnostics.Process = System.Diagnostics.Process.Start(file.FileName)
                                End If
                            End If
                            frm.Dispose()
                        Catch ex As Exception

                        End Try

                    End If
                Catch ex As Exception

                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Signing is offered only for PDF. The tick survives being disabled, but the Word branch never
    ''' reads it.
    ''' </summary>
    Private Sub rbn_PDF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn_PDF.CheckedChanged
        If rbn_PDF.Checked = True Then
            chk_sign.Enabled = True
        Else
            chk_sign.Enabled = False
        End If
    End Sub


#Region "more form send"
    ''' <summary>
    ''' Reads the second list entry as the next pending form; entry 0 is never inspected. Both cases
    ''' forward the list minus every "tv_ADT3" entry, so {"A","tv_ADT3","tv_ADTresign"} becomes
    ''' {"A","tv_ADTresign"}. Any other value does nothing.
    ''' </summary>
    Private Sub FrmAudit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
        If objaddr.Count > 1 Then
            Select Case objaddr(1).ToString

                Case "tv_ADT3"
                    Dim objaddradt1 As New ArrayList
                    For Each s As String In objaddr
                        If s = "tv_ADT3" Then
                        Else
                            objaddradt1.Add(s)
                        End If

                    Next
                    Dim objcls As New ClsPrintRtf
                    Dim htlist As New Hashtable
                    ' The next form's bookmark list comes from the tv_ADT4 document, and the form
                    ' opens as an MDI child of frmfullview.
                    htlist = objcls.GetBookMarklist(getdoc_1type_fromdocid("tv_ADT4"))
                    Dim obj As New Frm_appAuditor
                    obj.MdiParent = frmfullview
                    obj.SendOption(htlist, objaddradt1)
                    obj.Show()
                    obj.Focus()

                Case "tv_ADTresign"
                    Dim objaddradt1 As New ArrayList
                    For Each s As String In objaddr
                        If s = "tv_ADT3" Then
                        Else
                            objaddradt1.Add(s)
                        End If

                    Next
                    Dim objcls As New ClsPrintRtf
                    Dim htlist As New Hashtable
                    ' Here the bookmark list comes from the tv_ADTresign3 document, and frm_ACCADT
                    ' is opened the same way.
                    htlist = objcls.GetBookMarklist(getdoc_1type_fromdocid("tv_ADTresign3"))
                    Dim obj As New frm_ACCADT
                    obj.MdiParent = frmfullview
                    obj.SendOption(htlist, objaddradt1)
                    obj.Show()
                    obj.Focus()

            End Select
        End If
    End Sub

#End Region


#Region "GENERATE REPORT FORM "

    ''' <summary>
    ''' Saves the viewer's edited template to a new GUID "A1.doc" file and has AddValueWithCtrl
    ''' write hvalue into a second GUID ".doc" file. The unfilled saved copy is then reopened, so
    ''' the user keeps editing the template rather than the filled result. It returns the filled
    ''' file's path even if filling failed, and the caller checks that it exists. It returns an
    ''' empty string when hvalue is Nothing.
    ''' </summary>
    Private Function SaveReportIntoTemp() As String
        SaveReportIntoTemp = ""
        If hvalue IsNot Nothing Then
            Dim tempfile As String = System.Guid.NewGuid.ToString & "A1.doc"
            Dim datefile As String = System.Guid.NewGuid.ToString & ".doc"
            If (System.IO.File.Exists(Application.StartupPath & "\Temp\" + tempfile)) Then
                Try : System.IO.File.Delete(Application.StartupPath & "\Temp\" + tempfile) : Catch : End Try
            End If
            Try
                ' The viewer is closed after saving and before ClsPrintRtf works on the saved
                ' file, so the viewer no longer has it open.
                AxFramerControl1.Save(Application.StartupPath & "\Temp\" + tempfile, True, Nothing, Nothing)
                AxFramerControl1.Close()
                Dim prints As New ClsPrintRtf
                prints.AddValueWithCtrl(hvalue, Application.StartupPath & "\Temp\" + tempfile, Application.StartupPath & "\Temp\" + datefile)
                prints = Nothing
            Catch ex As Exception

            End Try
            Try
                textboxEntred()
                AxFramerControl1.SuspendLayout()
                AxFramerControl1.Open(Application.StartupPath & "\Temp\" + tempfile)
                AxFramerControl1.ResumeLayout()
                TabControl1.SelectedTab = TabPage2
                AxFramerControl1.Select()
            Catch ex As Exception

            End Try

            Return Application.StartupPath & "\Temp\" + datefile

        End If
        Return SaveReportIntoTemp
    End Function


#End Region
    ''' <summary>
    ''' Both flags are set before Close so the code that owns this form can read that it was
    ''' dismissed without valid details.
    ''' </summary>
    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Isvaliddetails = False
        Me.closeflg = True
        Me.Close()
    End Sub

End Class
