''' <summary>
''' Builds an input screen from a template's bookmark keys, shows a copy of the template in an
''' embedded document viewer, and merges the entered values into a new Word file that is saved as
''' Word or PDF. SendOption must be called before the form is used: it loads company data, creates a
''' label, an input control and a format combo for each key, and opens a fresh preview copy in the
''' viewer. Entering an input control selects its bookmark in the preview. Print runs PreapreOption
''' to validate and collect values into BookmarkValueList, then PrepareDoc to save the preview and
''' merge those values into a new file, then printdacument to write the result out. The Next button
''' reads the form list given to SendOption and opens the following form in the workflow.
''' </summary>
Public Class frm_Appointmentdir12
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps each bookmark name, or a fixed key such as NewAddress, to the text to merge; rebuilt on
    ''' every PreapreOption run and read by PrepareDoc, which skips the merge while it is Nothing.
    ''' </summary>
    Friend BookmarkValueList As Hashtable
    ''' <summary>
    ''' Result of the last validation: btn_print_Click sets it True, PreapreOption clears it when an
    ''' input is empty or unchecked, and the document is built only if it is still True afterwards.
    ''' </summary>
    Friend ISClosewindowflg As Boolean
    ''' <summary>
    ''' Set only by the Close button, not when the form is closed any other way.
    ''' </summary>
    Friend IsCloseWindow As Boolean
    ''' <summary>
    ''' Maps the third '#' part of each bookmark key to the format combo made for it. Text boxes
    ''' reach it through m_TablHash; date and name inputs look their format up by their own Tag, so
    ''' for them a format is found only when that tag is also a key here. Add throws on a repeated
    ''' key, which stops MakeControl.
    ''' </summary>
    Private m_HashcontrolList As Hashtable
    ''' <summary>
    ''' Designation list fetched in PreapreOption; ReadComboBox searches its first table.
    ''' </summary>
    Private dsDrctrdtl1 As DataSet
    ''' <summary>
    ''' Detail set for the last looked-up cmb_appointSCname entry; being a field, it keeps the
    ''' previous lookup when no new one is made.
    ''' </summary>
    Private dsdes As DataSet
    Private ClsPrint As ClsPrintRtf
    Private m_Bookmarklist As Hashtable
    Private objBll As W23ACBLL.FormADT1_BLL
    Private dtrFrmlist As DataSet
    Private dtrCompn As DataSet
    ''' <summary>
    ''' Display names whose labels are shown blank; filled by MapControlForm.
    ''' </summary>
    Private DesiHash As Hashtable
    ''' <summary>
    ''' GUID base name of the preview copy, so each form instance opens its own file in RtfFiles.
    ''' </summary>
    Private DocFlaename As String = ""
    Public Isavedata As Boolean = True
    Public rtfpath As String
    Private tempfilename As String
    Private m_Formlist As ArrayList
    ''' <summary>
    ''' Maps each bookmark name to its format key for text, date and name inputs; year inputs add no
    ''' entry.
    ''' </summary>
    Private m_TablHash As Hashtable

    ''' <summary>
    ''' Data is loaded before the controls are built because MakeDropDownControl reads dtrCompn. The
    ''' form list is stored only after the preview has opened, and btn_next_Click depends on it
    ''' being set.
    ''' </summary>
    Public Sub SendOption(ByVal bookmarklist As Hashtable, ByVal frmlist As ArrayList)
        rtfpath = Application.StartupPath & "\RtfFiles\"
        ' Template name handed to LoadRptInFrm when the preview copy is produced.
        tempfilename = "Ebooklet.doc" ' print formate document name 
        DocFlaename = Guid.NewGuid().ToString() ' printed formate document name
        m_Bookmarklist = bookmarklist
        m_HashcontrolList = New Hashtable
        LoadData()
        MakeControl(m_Bookmarklist)
        LoadDocument()

        m_Formlist = frmlist
        ' Next is shown only when the list has a second entry, which btn_next_Click reads as the
        ' next form.
        If frmlist.Count > 1 Then
            btn_next.Visible = True

        End If

    End Sub

    'This method is used for load data from Database
    Sub LoadData()
        ' Company rows for the logged-in company; MakeDropDownControl later turns their first
        ' table into the name combo's items, ids and types.
        Dim companyfacde As New W23ACBLL.CompanyMaster
        dtrCompn = companyfacde.GetDataCompanyDetailWordUtil(gstrLOGINCOMPID)
        companyfacde = Nothing
        objBll = New W23ACBLL.FormADT1_BLL

        ' The report list is kept in dtrFrmlist and the business object is released straight
        ' after.
        dtrFrmlist = objBll.GetfrmRepot(gstrLOGINCOMPID)
        objBll = Nothing

    End Sub

    Sub MapControlForm()
        ' Each listed display name maps to an empty string, so MakeControl gives those bookmarks a
        ' blank label; names not listed are shown as they are. The table is rebuilt on each call,
        ' so a repeat call does not hit duplicate-key errors from Add.
        DesiHash = New Hashtable
        DesiHash.Add("cmb_designation", "")
        DesiHash.Add("cmb_message", "")
        DesiHash.Add("cmb_appointdisclosuresaffidavit", "")
        DesiHash.Add("cmb_Appointdisclosuresheaderdir12", "")
        DesiHash.Add("cmb_appointSCname", "")
        DesiHash.Add("cmb_appointmentdisclosures12annex", "")
        DesiHash.Add("cmb_Appointheadernewadt1", "")
        DesiHash.Add("dtp_date", "")
    End Sub

#Region "Print Document Preparation"

#Region "View Document Methods"

    'at the time of control creation identfy different bookmark type 
    'and create the input control with its format combobox for each bookmark

    Private Sub MakeControl(ByVal bookmarklist As Hashtable)
        ' DesiHash must exist before the loop looks display names up in it.
        MapControlForm()

        ' Three columns share a row: labels at x 33, inputs at x 379 and format combos at x 721.
        ' All three columns move down 25 pixels per row, so each label stays beside its input.
        Dim locationlabel As Point = New Point(33, 82)
        Dim locationDateTimePicker As Point = New Point(379, 78)
        Dim Locationcmb As Point = New Point(721, 77)

        Dim bookmarkname As String = ""

        ClsPrint = New ClsPrintRtf
        Dim arrBookmark(), arrDTP(), tempkey As String
        Dim item As Object
        ' Counter that only makes control names unique; each created control bumps it, so a text
        ' row is named lbl_0, txt_1 and cmb_2 in creation order.
        Dim m_flag As Integer

        m_flag = 0
        '*****************which control Contain on which tabpage  or include that control key bookmark name
        m_TablHash = New Hashtable
        For Each item In bookmarklist.Keys
            tempkey = item
            ' Each key is split twice. For 'Name#Bm#Fmt|lbl' the '|' split gives {'Name#Bm#Fmt',
            ' 'lbl'} and the '#' split gives {'Name', 'Bm', 'Fmt|lbl'}, so the display name is
            ' 'Name', the bookmark is 'Bm' and the format key is 'Fmt|lbl'. Keys without '|' are
            ' skipped, and the branches below read arrDTP up to index 2.
            arrBookmark = tempkey.Split("|")
            arrDTP = tempkey.Split("#")
            If arrBookmark.Length > 1 Then
                ' Only a first part longer than one character builds controls; shorter ones fall
                ' through silently.
                Select Case arrBookmark(0).Length

                    Case Is > 1

                        If DesiHash.Contains(arrDTP(0)) Then
                            bookmarkname = DesiHash.Item(arrDTP(0))
                        Else
                            bookmarkname = arrDTP(0)
                        End If

                        ' The text after the first '|' chooses the control kind and must match
                        ' exactly; any other kind builds nothing.
                        Select Case arrBookmark(1)

                            ' Free-text bookmark: label, text box tagged with the bookmark name,
                            ' and a casing combo beside it.
                            Case "lbl"
                                Dim lbl As New Label
                                lbl.AutoSize = True
                                lbl.Name = "lbl_" & m_flag
                                lbl.Location = locationlabel

                                lbl.Text = bookmarkname
                                lbl.Size = New System.Drawing.Size(173, 17)
                                Me.TabPage2.Controls.Add(lbl)

                                locationlabel.Y = locationlabel.Y + 25
                                m_flag = m_flag + 1

                                Dim txtname As New TextBox
                                txtname.Location = locationDateTimePicker

                                txtname.Name = "txt_" & m_flag
                                txtname.Size = New Drawing.Size(309, 21)
                                ' The tag links the text box to its bookmark for ctrl_Enter and
                                ' PreapreOption.
                                txtname.Tag = arrDTP(1) ' assign bookmark name for textbox 
                                Me.TabPage2.Controls.Add(txtname)
                                m_flag = m_flag + 1
                                locationDateTimePicker.Y = locationDateTimePicker.Y + 25

                                AddHandler txtname.Enter, AddressOf ctrl_Enter

                                m_TablHash.Add(arrDTP(1), arrDTP(2))

                                Dim cmb As New WebControl.WebCombo
                                cmb.Location = Locationcmb
                                cmb.Name = "cmb_" & m_flag
                                cmb.FormattingEnabled = True
                                ' Every format combo carries this fixed tag, which ctrl_Enter uses
                                ' to skip bookmark selection for it.
                                cmb.Tag = "cmb_Drctrdesig1"
                                ' A 0 goes into ItemData1 before the items are filled; the date
                                ' branch of PreapreOption tests ItemData1(0) = 0 on a format combo
                                ' before reading its selected format.
                                Dim itemvaluetype As Integer = cmb.ItemData1.Add(0)
                                cmb.Size = New Drawing.Size(310, 21)
                                Me.TabPage2.Controls.Add(cmb)
                                m_flag = m_flag + 1
                                Locationcmb.Y = Locationcmb.Y + 25

                                SetComboItemData(cmb)

                                ' Registered under the format key so PreapreOption can find the
                                ' casing choice for this input.
                                m_HashcontrolList.Add(arrDTP(2).ToString, cmb)


                            ' Date bookmark: the picker shows a checkbox, and PreapreOption stops
                            ' while it is unchecked. The merged text uses the format chosen in the
                            ' combo, not the picker's display format.
                            Case "dtp"
                                Dim lbl1 As New Label
                                lbl1.AutoSize = True
                                lbl1.Name = "lbl_" & m_flag
                                lbl1.Location = locationlabel

                                lbl1.Text = bookmarkname
                                lbl1.Size = New System.Drawing.Size(173, 17)
                                Me.TabPage2.Controls.Add(lbl1)
                                locationlabel.Y = locationlabel.Y + 25
                                m_flag = m_flag + 1

                                Dim dtp As New DateTimePicker
                                dtp.Checked = True
                                dtp.Format = DateTimePickerFormat.Custom
                                dtp.Location = locationDateTimePicker

                                dtp.Name = "dtp_" & m_flag
                                dtp.ShowCheckBox = True
                                dtp.Tag = arrDTP(1)
                                dtp.Size = New Drawing.Size(125, 20)
                                Me.TabPage2.Controls.Add(dtp)
                                m_flag = m_flag + 1
                                locationDateTimePicker.Y = locationDateTimePicker.Y + 25

                                AddHandler dtp.Enter, AddressOf ctrl_Enter

                                m_TablHash.Add(arrDTP(1), arrDTP(2))

                                Dim cmb As New WebControl.WebCombo
                                cmb.Location = Locationcmb
                                cmb.Name = "cmb_" & m_flag
                                cmb.FormattingEnabled = True
                                cmb.Tag = "cmb_Drctrdesig1"
                                Dim itemvaluetype As Integer = cmb.ItemData1.Add(0)
                                cmb.Size = New Drawing.Size(310, 21)
                                Me.TabPage2.Controls.Add(cmb)
                                m_flag = m_flag + 1
                                Locationcmb.Y = Locationcmb.Y + 25

                                SetDateComboItemData(cmb)

                                m_HashcontrolList.Add(arrDTP(2).ToString, cmb)
                            ' Name bookmark: the value input is itself a combo filled from the
                            ' company rows and placed in the input column, with a second combo
                            ' beside it for casing.
                            Case "cmbname"
                                Dim lbl1 As New Label
                                lbl1.AutoSize = True
                                lbl1.Name = "lbl_" & m_flag
                                lbl1.Location = locationlabel

                                lbl1.Text = bookmarkname
                                lbl1.Size = New System.Drawing.Size(173, 17)
                                Me.TabPage2.Controls.Add(lbl1)
                                locationlabel.Y = locationlabel.Y + 25
                                m_flag = m_flag + 1

                                Dim cmb As New WebControl.WebCombo
                                cmb.Location = locationDateTimePicker

                                cmb.Name = "cmb_" & m_flag
                                cmb.FormattingEnabled = True
                                ' Tagged with the bookmark name, so PreapreOption and ctrl_Enter
                                ' treat it as a value combo, not a format combo.
                                cmb.Tag = arrDTP(1)
                                cmb.Size = New Drawing.Size(310, 21)
                                Me.TabPage2.Controls.Add(cmb)

                                m_flag = m_flag + 1
                                locationDateTimePicker.Y = locationDateTimePicker.Y + 25
                                MakeDropDownControl(cmb)

                                AddHandler cmb.Enter, AddressOf ctrl_Enter

                                m_TablHash.Add(arrDTP(1), arrDTP(2))

                                ' Unlike the other format combos, this one gets no leading 0 in
                                ' ItemData1 before SetComboItemData.
                                Dim cmbcase As New WebControl.WebCombo
                                cmbcase.Location = Locationcmb
                                cmbcase.Name = "cmb_" & m_flag
                                cmbcase.FormattingEnabled = True
                                cmbcase.Tag = "cmb_Drctrdesig1"
                                cmbcase.Size = New Drawing.Size(310, 21)
                                Me.TabPage2.Controls.Add(cmbcase)
                                m_flag = m_flag + 1
                                Locationcmb.Y = Locationcmb.Y + 25

                                SetComboItemData(cmbcase)

                                m_HashcontrolList.Add(arrDTP(2).ToString, cmbcase)
                            ' Year bookmark: an up-down picker showing only the four-digit year;
                            ' no m_TablHash entry is made for it.
                            Case "dtpyear"
                                Dim lbl1 As New Label
                                lbl1.AutoSize = True
                                lbl1.Name = "lbl_" & m_flag
                                lbl1.Location = locationlabel

                                lbl1.Text = bookmarkname
                                lbl1.Size = New System.Drawing.Size(173, 17)
                                Me.TabPage2.Controls.Add(lbl1)
                                locationlabel.Y = locationlabel.Y + 25
                                m_flag = m_flag + 1

                                Dim dtpyear As New DateTimePicker
                                dtpyear.Checked = True
                                dtpyear.Format = DateTimePickerFormat.Custom
                                dtpyear.CustomFormat = "yyyy"
                                dtpyear.Location = locationDateTimePicker

                                dtpyear.Name = "dtp_" & m_flag
                                dtpyear.ShowCheckBox = True
                                dtpyear.ShowUpDown = True
                                dtpyear.Size = New Drawing.Size(125, 20)
                                dtpyear.Tag = arrDTP(1)
                                Me.TabPage2.Controls.Add(dtpyear)
                                m_flag = m_flag + 1
                                locationDateTimePicker.Y = locationDateTimePicker.Y + 25

                                AddHandler dtpyear.Enter, AddressOf ctrl_Enter

                                Dim cmb As New WebControl.WebCombo
                                cmb.Location = Locationcmb
                                cmb.Name = "cmb_" & m_flag
                                cmb.FormattingEnabled = True
                                cmb.Tag = "cmb_Drctrdesig1"
                                Dim itemvaluetype As Integer = cmb.ItemData1.Add(0)
                                cmb.Size = New Drawing.Size(310, 21)
                                Me.TabPage2.Controls.Add(cmb)
                                m_flag = m_flag + 1
                                Locationcmb.Y = Locationcmb.Y + 25

                                SetYearComboItemData(cmb)

                                m_HashcontrolList.Add(arrDTP(2).ToString, cmb)
                                ' The year format combo starts on its first item, so the user need
                                ' not pick one; the other format combos start with no selection.
                                cmb.SelectedIndex = 0
                            Case Else

                        End Select

                End Select

            End If

        Next

    End Sub

    ' To show control focus for changes data
    Private Sub SetFramerView()

        ' Hides the viewer's menu and title bars and turns its events on; LoadDocument and
        ' PrepareDoc both call this before Open.
        With AxFramerControl1
            .Menubar = False
            .Titlebar = False
            .EventsEnabled = 1
            .ActivationPolicy = 1
        End With

        ' Gives the viewer keyboard focus.
        AxFramerControl1.Select()

    End Sub

    'This function is used to prepare the Print Formate in AxFramer and view document 
    Private Sub LoadDocument()
        ' Produces the preview copy named after DocFlaename in RtfFiles from the template through
        ' LoadRptInFrm, then opens it in the viewer. An old file of that name is deleted first and
        ' a failed delete is ignored. Viewer errors are swallowed, so an unreadable file leaves
        ' the viewer empty with no message.
        Dim objPrint As ClsPrintRtf
        Dim docname As String = DocFlaename & ".doc"
        If IO.File.Exists(Application.StartupPath & "\RtfFiles\" & docname) Then
            Try
                IO.File.Delete(Application.StartupPath & "\RtfFiles\" & docname)
            Catch ex As Exception

            End Try
        End If
        objPrint = New ClsPrintRtf
        objPrint.LoadRptInFrm(tempfilename, docname)
        ' Opening is tried only if LoadRptInFrm left a file at the expected path.
        If IO.File.Exists(Application.StartupPath & "\RtfFiles\" & docname) Then
            Try
                SetFramerView()
                AxFramerControl1.SuspendLayout()
                AxFramerControl1.Open(Application.StartupPath & "\RtfFiles\" & docname)
                AxFramerControl1.ResumeLayout()

                TabControl1.SelectedTab = TabPage2

                AxFramerControl1.Select()
            Catch ex As Exception

            End Try
        End If
    End Sub

    'This function is used method for send parameter on next Form
    Private Sub btn_next_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_next.Click
        ' The entry at index 1 names the next form. The list passed on is this one minus every
        ' entry equal to that name, so the next form finds its own successor at index 1 in turn;
        ' for {A, frm_InterimNotice.frm, B} it gets {A, B}. A name matching none of the three
        ' branches does nothing.
        If m_Formlist.Count > 1 Then
            Dim nextform As String = m_Formlist(1).ToString
            If nextform = "frm_Appointmentdir12.frm" Then

                Dim frmlist As New ArrayList

                For Each item As String In m_Formlist
                    If item = "frm_Appointmentdir12.frm" Then
                        Continue For
                    Else
                        frmlist.Add(item)
                    End If
                Next
                ' Reads the bookmark keys of the next form's template; the result replaces the
                ' empty Hashtable created just before.
                Dim ADt1class As New ClsRtf
                Dim Bookmarklist1 As New Hashtable
                Bookmarklist1 = ADt1class.GetBookMarklist("DoughnutCheck.rtf")
                ADt1class = Nothing

                Dim objfrmADT1 As New frm_constentdir12

                objfrmADT1.SendOption(Bookmarklist1, frmlist)
                ' The new form becomes an MDI child of Mains.ParentFromObject, and this form stays
                ' open.
                objfrmADT1.MdiParent = Mains.ParentFromObject
                objfrmADT1.Show()

            ElseIf nextform = "frm_AffidavitConceringAppointment.frm" Then

                Dim frmlist As New ArrayList

                For Each item As String In m_Formlist
                    Select Case item

                        Case "frm_AffidavitConceringAppointment.frm"
                        Case Else
                            frmlist.Add(item)
                    End Select
                Next

                Dim ADt1class As New ClsRtf
                Dim Bookmarklist1 As New Hashtable
                Bookmarklist1 = ADt1class.GetBookMarklist("LC_DC_Agreement.rtf")
                ADt1class = Nothing

                Dim objfrmdirector As New frm_Affdavit
                objfrmdirector.SendOption(Bookmarklist1, frmlist)

                objfrmdirector.MdiParent = Mains.ParentFromObject
                objfrmdirector.Show()

            ElseIf nextform = "frm_InterimNotice.frm" Then

                Dim frmlist As New ArrayList

                For Each item As String In m_Formlist
                    Select Case item

                        Case "frm_InterimNotice.frm"
                        Case Else
                            frmlist.Add(item)
                    End Select
                Next

                Dim ADt1class As New ClsRtf
                Dim Bookmarklist1 As New Hashtable
                Bookmarklist1 = ADt1class.GetBookMarklist("IntNoticeDesClosur.rtf")
                ADt1class = Nothing
                Dim objfrmNotice As New frm_Noticedir12
                objfrmNotice.SendOption(Bookmarklist1, frmlist)
                objfrmNotice.MdiParent = Mains.ParentFromObject
                objfrmNotice.Show()
            End If
        End If
    End Sub

    ''' <summary>
    '''This function is responsible for 
    ''' reading the entered values into the bookmark list
    ''' </summary>
    ''' <remarks>Diplay Option</remarks>

    Private Sub PreapreOption()
        ' Walks TabPage2's controls in the order they were added and records one value per
        ' bookmark. The first empty text box, empty combo or unchecked date picker shows a
        ' warning, takes focus, clears ISClosewindowflg and ends the run, leaving
        ' BookmarkValueList only partly filled; btn_print_Click checks the flag for that reason. A
        ' fresh table each run means earlier values do not survive.
        BookmarkValueList = New Hashtable
        ISClosewindowflg = True ' set a true value

        Dim objdesigmaster As New W23ACBLL.DesignationMaster
        Dim objdirector As New W23ACBLL.DirectorMaster

        '***************Find out Designation Master 
        dsDrctrdtl1 = objdesigmaster.GetDesigList

        objdesigmaster = Nothing

        ' Labels match none of the type tests and are passed over; format combos are WebCombos
        ' too, so an empty format choice also stops the run.
        For Each ctrl As Control In TabPage2.Controls

            ' GetType Is compares exact types, so a subclass of these controls would not be
            ' matched.
            If ctrl.GetType Is GetType(System.Windows.Forms.TextBox) Then
                Dim txtdata As TextBox
                txtdata = CType(ctrl, TextBox)
                'check control tag propertry connted in bookmark list 
                If Not txtdata.Tag Is Nothing Then

                    Select Case txtdata.Tag

                        Case Else

                            ' Whitespace-only text counts as empty.
                            If txtdata.Text.Trim.Length = 0 Then
                                Dim aa As DialogResult

                                aa = MessageBox.Show("Please Enter Value", gstrMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                ISClosewindowflg = False

                                Dim bb As Boolean = txtdata.Focus()
                                Exit Sub

                            Else
                                ' When the tag has no format combo reachable through m_TablHash, no
                                ' value is recorded for this text box at all.
                                If m_TablHash.Contains(txtdata.Tag.ToString) AndAlso m_HashcontrolList.Contains(m_TablHash(txtdata.Tag.ToString)) Then
                                    Dim tmpcmb As WebControl.WebCombo
                                    tmpcmb = CType(m_HashcontrolList(m_TablHash(txtdata.Tag.ToString)), WebControl.WebCombo)
                                    Dim tifo As New System.Globalization.CultureInfo("hi-IN")
                                    Dim tvalue As String = txtdata.Text

                                    If Not tmpcmb Is Nothing Then
                                        ' The combo text is compared exactly. With 'Camal Case',
                                        ' StrConv ProperCase turns 'blue river' into 'Blue River';
                                        ' 'UPPER CASE' gives 'BLUE RIVER'; any other text leaves
                                        ' the value as typed.
                                        Select Case tmpcmb.Text

                                            Case "UPPER CASE"
                                                tvalue = StrConv(tvalue, VbStrConv.Uppercase)
                                            Case "lower case"
                                                tvalue = StrConv(tvalue, VbStrConv.Lowercase)
                                            Case "Camal Case"
                                                tvalue = StrConv(tvalue, VbStrConv.ProperCase)

                                        End Select
                                    End If
                                    AddInBookmark(txtdata.Tag, tvalue)

                                End If
                            End If

                    End Select
                End If
            ElseIf ctrl.GetType Is GetType(WebControl.WebCombo) Then
                Dim cmbdata As WebControl.WebCombo

                cmbdata = CType(ctrl, WebControl.WebCombo)
                If Not cmbdata.Tag Is Nothing Then

                    If cmbdata.Text.Trim.Length = 0 Then
                        MessageBox.Show("Please Select Value", gstrMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ISClosewindowflg = False

                        Dim bb As Boolean = cmbdata.Focus()
                        Exit Sub

                    End If

                    ' Only combos whose tag is a key of m_HashcontrolList get a value stored here;
                    ' format combos are validated and, unless their tag is itself a key, not
                    ' stored.
                    If m_HashcontrolList.Contains(cmbdata.Tag.ToString) Then
                        Dim tempvar As String = cmbdata.Text
                        ' The ItemData1 flags decide between casing the shown text and storing the
                        ' id behind the selection. Or evaluates both sides, so ItemData1(1) is
                        ' read even when ItemData1(0) is already 0.
                        If cmbdata.ItemData1.Item(0) = 0 Or cmbdata.ItemData1.Item(1) = 0 Then

                            Dim tmpcmb As WebControl.WebCombo
                            ' The casing combo is found under the same tag that identifies this
                            ' value combo.
                            tmpcmb = m_HashcontrolList(cmbdata.Tag.ToString)

                            If Not tmpcmb Is Nothing Then
                                Select Case tmpcmb.Text
                                    Case "UPPER CASE"
                                        tempvar = StrConv(tempvar, VbStrConv.Uppercase)
                                    Case "lower case"
                                        tempvar = StrConv(tempvar, VbStrConv.Lowercase)
                                    Case "Camal Case"
                                        tempvar = StrConv(tempvar, VbStrConv.ProperCase)
                                End Select
                            End If
                        ElseIf cmbdata.ItemData1.Item(1) = 1 Then

                            ' Stores the ItemData entry of the selected row, or an empty string
                            ' when it is null.
                            tempvar = CStr(NullToValue(cmbdata.ItemData.Item(cmbdata.SelectedIndex), ""))
                        End If

                        AddInBookmark(cmbdata.Tag, tempvar)
                    End If
                    ' The appointee combo also feeds three fixed keys: NewAddress from the
                    ' designation list, txt_appointSCname from the selected row's ItemData, and
                    ' txt_appointsecaddress from the detail lookup. Its ItemData1 entry is taken
                    ' as the numeric id for both lookups.
                    If cmbdata.Tag = "cmb_appointSCname" Then
                        If cmbdata.SelectedIndex >= 0 Then

                            AddInBookmark("NewAddress", ReadComboBox(CInt(cmbdata.ItemData1.Item(cmbdata.SelectedIndex))))

                            AddInBookmark("txt_appointSCname", cmbdata.ItemData.Item(cmbdata.SelectedIndex))

                            ' The detail set is kept in dsdes; the address below is read from its
                            ' second table.
                            dsdes = objdirector.Getdetail(CInt(cmbdata.ItemData1.Item(cmbdata.SelectedIndex)), gstrLOGINCOMPID)
                        End If
                        Dim address As String = ""
                        If Not dsdes Is Nothing Then
                            If dsdes.Tables(1).Rows.Count > 0 Then
                                ' Parts are trimmed and joined with one space, with two spaces
                                ' before the pincode: add1 'A1', an empty add2, add3 'A3' and
                                ' pincode 'P' give 'A1  A3  P'.
                                address = NullToValue(dsdes.Tables(1).Rows(0)("add1"), "").ToString.Trim & " " & NullToValue(dsdes.Tables(1).Rows(0)("add2"), "").ToString.Trim & " " & NullToValue(dsdes.Tables(1).Rows(0)("add3"), "").ToString.Trim & "  " & NullToValue(dsdes.Tables(1).Rows(0)("pincode"), "").ToString.Trim
                            End If
                        End If

                        ' Added even when no detail row was found, in which case the value is an
                        ' empty string.
                        AddInBookmark("txt_appointsecaddress", address)

                    End If

                End If
            ElseIf ctrl.GetType Is GetType(System.Windows.Forms.DateTimePicker) Then
                Dim dtpdata As DateTimePicker
                dtpdata = CType(ctrl, DateTimePicker)
                If Not dtpdata.Tag Is Nothing Then

                    ' An unchecked picker means no date was chosen.
                    If dtpdata.Checked = False Then
                        Dim aa As DialogResult

                        aa = MessageBox.Show("Please Select Cheekmark", gstrMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ISClosewindowflg = False

                        Dim bb As Boolean = dtpdata.Focus()
                        Exit Sub
                    Else
                        If m_HashcontrolList.Contains(dtpdata.Tag.ToString) Then
                            Dim tmpcmb As WebControl.WebCombo
                            tmpcmb = CType(m_HashcontrolList(dtpdata.Tag.ToString), WebControl.WebCombo)
                            Dim tifo As New System.Globalization.CultureInfo("hi-IN")

                            ' The selected ItemData entry of the format combo is used as a .NET
                            ' date format string with the hi-IN culture; a format such as
                            ' 'dd/MM/yyyy' yields two-digit day and month and a four-digit year.
                            ' Both branches write the same text, and a combo meeting neither test
                            ' records nothing.
                            If tmpcmb.ItemData1.Item(0) = 0 Then
                                AddInBookmark(dtpdata.Tag.ToString, dtpdata.Value.ToString(tmpcmb.ItemData.Item(tmpcmb.SelectedIndex), tifo))
                            ElseIf tmpcmb.ItemData1.Item(1) = 1 Then
                                AddInBookmark(dtpdata.Tag.ToString, dtpdata.Value.ToString(tmpcmb.ItemData.Item(tmpcmb.SelectedIndex), tifo))
                            End If
                        End If

                    End If
                End If
            End If

        Next
    End Sub
    ''' <summary>
    ''' Finds the first designation row whose Designation column equals the given number and returns
    ''' its trimmed Activity text. Returns an empty string when the list or its first table is
    ''' missing or no row matches. The number goes straight into the Select filter, so the column is
    ''' compared as a number.
    ''' </summary>
    Private Function ReadComboBox(ByVal userId As Integer) As String
        Dim Desigactive As String = ""
        If dsDrctrdtl1 Is Nothing = False Then
            If dsDrctrdtl1.Tables(0) Is Nothing = False Then
                Dim rowselect() As DataRow

                rowselect = dsDrctrdtl1.Tables(0).Select("Designation=" & userId)

                If rowselect.Length > 0 Then
                    Desigactive = NullToValue(rowselect(0)("Activity"), "").ToString.Trim
                End If

            End If
        End If
        Return Desigactive
    End Function

    ''' <summary>
    ''' First write wins: a repeated key keeps its earlier value and the new one is dropped
    ''' silently. BookmarkValueList must already have been created by PreapreOption.
    ''' </summary>
    Public Sub AddInBookmark(ByVal obj_Key As Object, ByVal obj_Val As Object)
        If Not BookmarkValueList.Contains(obj_Key) Then
            BookmarkValueList.Add(obj_Key, obj_Val)
        End If
    End Sub

    ''' <summary>
    ''' Closes the document in the viewer; errors are ignored so the form still closes.
    ''' </summary>
    Private Sub frm_ADT1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            AxFramerControl1.Close()
        Catch ex As Exception

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Places the form at the top-left of its parent area and adds the Enter handler to every text
    ''' box, date picker and combo on TabPage2, format combos included; ctrl_Enter filters those out
    ''' by tag.
    ''' </summary>
    Private Sub frm_ADT1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        Me.Location = New Point(0, 0)

        Dim ctrl As Control
        For Each ctrl In Me.TabPage2.Controls
            If ctrl.GetType Is GetType(WebControl.WebCombo) Or ctrl.GetType Is GetType(System.Windows.Forms.DateTimePicker) Or ctrl.GetType Is GetType(System.Windows.Forms.TextBox) Then
                AddHandler ctrl.Enter, AddressOf ctrl_Enter
            End If
        Next
    End Sub

    'this function is used to apply focus listner in texbox, datetimepicker and combobox
    ' and select the bookmark of the active control in the document
    Private Sub ctrl_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Late-bound on sender, so Tag is read without a cast. Controls with no tag and format
        ' combos tagged cmb_Drctrdesig1 are ignored; any other input selects its bookmark in the
        ' preview.
        If sender.GetType Is GetType(System.Windows.Forms.TextBox) Or sender.GetType Is GetType(WebControl.WebCombo) Or sender.GetType Is GetType(System.Windows.Forms.DateTimePicker) Then
            If Not sender.Tag Is Nothing Then
                If sender.Tag <> "cmb_Drctrdesig1" Then
                    ShowBookMarkSelection(CStr(sender.Tag))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selects the named bookmark's range in the viewer's open document so the user sees where the
    ''' value will go. A name not in the document does nothing, and any failure, such as no document
    ''' being open, is swallowed.
    ''' </summary>
    Public Sub ShowBookMarkSelection(ByVal Bookmarkname As String)
        Dim bookmarks As Word.Bookmarks
        Dim doc As Microsoft.Office.Interop.Word.Document
        Try
            doc = CType(AxFramerControl1.ActiveDocument, Microsoft.Office.Interop.Word.Document)
            bookmarks = CType(doc.Bookmarks, Word.Bookmarks)
            If bookmarks.Exists(Bookmarkname) Then
                bookmarks.Item(Bookmarkname).Range.Select()
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region


#Region "Drop Downlist"

    ''' <summary>
    ''' Fills a value combo from the company rows: the shown text is ADD1, ADD2 and ADD3 trimmed and
    ''' joined by spaces, ItemData gets companyid and ItemData1 gets type, one entry per row in row
    ''' order. ItemData1 is not cleared, so the three lists share indexes only when it starts empty,
    ''' as it does for the new combo MakeControl passes in.
    ''' </summary>
    Private Sub MakeDropDownControl(ByRef cmbdata As WebControl.WebCombo)
        cmbdata.ItemData.Clear()
        cmbdata.Items.Clear()
        If Not dtrCompn Is Nothing Then
            If Not dtrCompn.Tables(0) Is Nothing Then

                For Each drow As DataRow In dtrCompn.Tables(0).Rows
                    cmbdata.Items.Add(NullToString(drow("ADD1")).Trim & " " & NullToString(drow("ADD2")).Trim & " " & NullToString(drow("ADD3")).Trim)
                    cmbdata.ItemData.Add(NullToValue(drow("companyid"), "").Trim)
                    cmbdata.ItemData1.Add(NullToValue(drow("type"), "").Trim)
                Next

            End If
        End If
    End Sub
#End Region

#Region "Print Operation"

    ''' <summary>
    ''' Marks the window as closed by the user without validation; the viewer document is closed by
    ''' the FormClosing handler.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ISClosewindowflg = False
        IsCloseWindow = True
        Close()
    End Sub

    ' Prepare Print Document 
    ' save the document shown in the framer, assign the bookmark values into a new document 
    ' and return the path of that document
    Private Function PrepareDoc() As String
        ' Saves what the viewer shows, edits included, to a GUID-named file, closes it, has
        ' AddValueWithCtrl merge BookmarkValueList from that file into a second GUID-named file,
        ' then reopens the saved file so the preview stays editable. The second file's path is
        ' returned whether or not the merge worked, so the caller checks it exists; with no value
        ' list an empty string is returned.
        Dim strpath As String = ""
        If Not BookmarkValueList Is Nothing Then
            Dim outfile As String
            ' Fresh GUID names on each call keep earlier outputs from being overwritten; the
            ' delete matters only if a name ever repeats.
            Dim savefile As String = Guid.NewGuid().ToString() & ".doc"
            outfile = Guid.NewGuid().ToString() & ".doc"
            If IO.File.Exists(Application.StartupPath & "\RtfFiles\" & savefile) Then
                Try
                    IO.File.Delete(Application.StartupPath & "\RtfFiles\" & savefile)
                Catch ex As Exception

                End Try
            End If
            Dim objPrint As ClsPrintRtf
            Try
                ' Saving must come before Close, or the user's edits in the preview would not
                ' reach the merge input.
                AxFramerControl1.Save(Application.StartupPath & "\RtfFiles\" & savefile, True, Nothing, Nothing)
                AxFramerControl1.Close()
                objPrint = New ClsPrintRtf
                ' The Boolean result is not checked; a failed merge shows up only as a missing
                ' output file.
                Dim isdone As Boolean = objPrint.AddValueWithCtrl(BookmarkValueList, Application.StartupPath & "\RtfFiles\" & savefile, Application.StartupPath & "\RtfFiles\" & outfile)
                objPrint = Nothing
            Catch ex As Exception

            End Try
            Try
                SetFramerView()
                AxFramerControl1.SuspendLayout()
                ' The reopened file is the saved, unmerged copy, so its bookmarks are still there
                ' for the next Print.
                AxFramerControl1.Open(Application.StartupPath & "\RtfFiles\" & savefile)
                AxFramerControl1.ResumeLayout()
                TabControl1.SelectedTab = TabPage2
                AxFramerControl1.Select()
            Catch ex As Exception

            End Try
            Return Application.StartupPath & "\RtfFiles\" & outfile
        End If
        Return strpath
    End Function

    ''' <summary>
    ''' The flag is reset before validation so a failure from an earlier click does not block this
    ''' one; the document is built only when every input passed.
    ''' </summary>
    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click

        ISClosewindowflg = True

        PreapreOption()

        If ISClosewindowflg = True Then
            ' Bookmark list contain control value 
            Dim TempDocfile As String = PrepareDoc()

            If IO.File.Exists(TempDocfile) Then
                printdacument(TempDocfile)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes the merged file out by the chosen type. For Word it is copied to the chosen path and
    ''' opened with the program Windows links to that file type. For PDF without signing it is
    ''' converted straight to the chosen path and opened; with signing it is converted to a
    ''' temporary PDF and handed to frm_PdfSign. A failed Word copy shows its error message; other
    ''' failures are swallowed without a message.
    ''' </summary>
    Public Sub printdacument(ByVal tempdocfile As String)
        Dim SaveFileDialog1 As New SaveFileDialog()
        If rbn_word.Checked = True Then
            SaveFileDialog1.Title = "Browse Word Files"
            SaveFileDialog1.Filter = "Word Files|*.doc"
            SaveFileDialog1.FileName = "EbookletPrint.doc"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                ' File.Copy runs with overwrite True, so an existing file at the chosen path,
                ' already confirmed in the dialog, is replaced.
                Try
                    ' Copy the file.
                    System.IO.File.Copy(tempdocfile, SaveFileDialog1.FileName, True)

                    Dim ps As System.Diagnostics.Process = System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, gstrMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If

        Else

            SaveFileDialog1.Title = "Browse Word Files"
            SaveFileDialog1.Filter = "PDF Files|*.Pdf"
            SaveFileDialog1.FileName = "EbookletPrint.Pdf"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                Try
                    ' chk_sign is read only on this PDF path.
                    If chk_sign.Checked = False Then
                        WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, SaveFileDialog1.FileName)
                        Dim ps As System.Diagnostics.Process = System.Diagnostics.Process.Start(SaveFileDialog1.FileName)

                    Else
                        ' A GUID name keeps the temporary PDF apart from earlier runs; if an old
                        ' file of that name cannot be deleted, a second GUID name is taken
                        ' instead.
                        Dim printformpath As String = Application.StartupPath & "\RtfFiles\" & Guid.NewGuid.ToString() & ".Pdf"
                        Try
                            If System.IO.File.Exists(printformpath) Then
                                Try
                                    System.IO.File.Delete(printformpath)
                                Catch ex As Exception
                                    printformpath = Application.StartupPath & "\RtfFiles\" & Guid.NewGuid.ToString() & ".Pdf"
                                End Try

                            End If
                            WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, printformpath)

                            Dim ObjSignPdf As New WebUtilCs.SignPDFNew.frm_PdfSign
                            ' The signing dialog gets the temporary PDF and the user's target path
                            ' and runs modally; the result is opened only if it reports
                            ' IsProcessdone and the target file exists.
                            ObjSignPdf.SendOption(printformpath, SaveFileDialog1.FileName, 1)
                            Dim abc = ObjSignPdf.ShowDialog()
                            If ObjSignPdf.IsProcessdone Then
                                If System.IO.File.Exists(SaveFileDialog1.FileName) Then
                                    Dim ps As System.Diagnostics.Process = System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
                                End If

                            End If
                            ObjSignPdf.Dispose()

                        Catch ex As Exception
                        End Try

                    End If

                Catch ex As Exception
                End Try
            End If

        End If
    End Sub
#End Region

    ''' <summary>
    ''' Signing applies only to PDF output, so the box is enabled only while PDF is picked; its
    ''' checked state is kept while disabled, and printdacument reads it only on the PDF path.
    ''' </summary>
    Private Sub rbn_PDF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn_PDF.CheckedChanged
        If rbn_PDF.Checked Then
            chk_sign.Enabled = True
        Else
            chk_sign.Enabled = False
        End If

    End Sub
End Class
