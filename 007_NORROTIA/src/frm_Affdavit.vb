Imports System.IO
Imports System.Globalization
Imports Microsoft.Office.Interop

''' <summary>
''' Collects the affidavit's field values from controls built at run time, merges them into the
''' template shown in the embedded viewer, and saves the result. Callers must call SendOption before
''' showing the form, because the field controls, the director list and the viewer document are all
''' set up there.
''' </summary>
Public Class frm_Affdavit
    ''' <summary>
    ''' Bookmark name to final text, rebuilt on every ReadControlValues pass and handed to
    ''' ClsRtf.AddValueWithCtrl for the merge. The parameter of bind_tableElement has the same name
    ''' and hides this field inside that method.
    ''' </summary>
    Friend ht_SectionFile As Hashtable
    ''' <summary>
    ''' Cleared by the Close button; it is not set anywhere else in this form.
    ''' </summary>
    Friend opencheck As Boolean
    ''' <summary>
    ''' True after a successful ReadControlValues pass. It goes False when a field is left empty or
    ''' when the form is closed, and btn_print_Click merges only while it is True.
    ''' </summary>
    Friend qestioncheck As Boolean
    ''' <summary>
    ''' Bookmark name to the companion WebCombo in the third column, which holds the case or
    ''' date-format choice for that field. ReadControlValues uses it to check whether a field takes
    ''' part in the merge.
    ''' </summary>
    Friend ht_Dtcombo As Hashtable
    Dim dt_designation, dt_proposedetail As DataSet
    Dim xdoc As ClsPrintRtf
    ''' <summary>
    ''' Bookmark keys passed in by the caller; bind_tableElement turns each usable key into one row
    ''' of controls.
    ''' </summary>
    Dim bookmarklist As Hashtable
    Dim form32Bll As W23ACBLL.Form32_BLL
    Dim dt_Director, ds_Director As DataSet
    Dim Dict_DocumentT As Hashtable
    ''' <summary>
    ''' GUID base name of the document shown in the viewer, so each open form gets its own
    ''' file under FormR.
    ''' </summary>
    Dim tempFileName As String = ""
    Public Issavedata As Boolean = True
    Dim templatepath As String
    ''' <summary>
    ''' Report name handed to ClsRtf.LoadRptInFrm to build the starting document.
    ''' </summary>
    Dim Temp_rowname As String
    ''' <summary>
    ''' Forms still to be filled after this one, in order; the first entry decides which form the
    ''' Next button opens.
    ''' </summary>
    Dim removerowboomark As ArrayList
    Dim dtb_Section32Director As DataSet
    ''' <summary>
    ''' Set of the bookmark names used for generated fields. Hashtable.Add throws when the same name
    ''' comes a second time, so each bookmark may appear in only one key.
    ''' </summary>
    Dim hb_combo As Hashtable
    Public Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The call order matters. The director data must be loaded before the fields are built,
    ''' because the Cmb rows read it, and the viewer document is made last. Next is shown only when
    ''' frmlist has entries, so a caller with no follow-on forms passes an empty list rather than
    ''' Nothing.
    ''' </summary>
    Public Sub SendOption(ByVal bookmarklist As Hashtable, ByVal frmlist As ArrayList)
        templatepath = Application.StartupPath & "\FormR\Affidavit.doc"
        Temp_rowname = "Affdavit"
        ' A fresh GUID for each call keeps this form's temporary document apart from other open
        ' forms.
        tempFileName = System.Guid.NewGuid.ToString()
        Me.bookmarklist = bookmarklist
        ht_Dtcombo = New Hashtable
        bind_Bll()
        bind_tableElement(Me.bookmarklist)
        doc_Genaration()
        removerowboomark = frmlist
        If (frmlist.Count > 0) Then
            btn_next.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Loads the director dataset for CommanClass.DispName into dt_Director and drops the BLL
    ''' object afterwards. The combo overload bind_Bll(cmbcombo) reads only the dataset.
    ''' </summary>
    Private Sub bind_Bll()
        form32Bll = New W23ACBLL.Form32_BLL
        dt_Director = form32Bll.GetData_Form32_GetDataDirectorReport(CommanClass.DispName)
        form32Bll = Nothing
    End Sub

    ''' <summary>
    ''' Maps some bookmark-key prefixes to the text shown in their labels. Any prefix missing from
    ''' this table is shown as it stands.
    ''' </summary>
    Private Sub Setcmb32dataHashtable()
        Dict_DocumentT = New Hashtable
        Dict_DocumentT.Add("con5ListDirectorsFullName", "con5ListDirectorsFullName")
        Dict_DocumentT.Add("con5ListDirectorsDIN", "con5ListDirectorsDIN")
        Dict_DocumentT.Add("ListAdditionalDirectorPAN", "Con5ListDirectorPAN")
        Dict_DocumentT.Add("ListAdditionalDirectorAddress", "Con5ListDirectorAddress")

    End Sub
    ''' <summary>
    ''' Builds one row per key whose part before the first underscore is lbl, DTE, Cmb or Dte: a
    ''' caption in column x=7, an input in column x=220, and a companion combo in column x=480. Each
    ''' row sits 23 pixels below the last, so rows start at y=12, 35, 58 and so on. Keys with no
    ''' underscore, or with an empty type part, are skipped. TextBox keys, and types not listed, add
    ''' nothing.
    ''' </summary>
    Private Sub bind_tableElement(ByVal ht_SectionFile As Hashtable)
        Setcmb32dataHashtable()
        Dim stemp As String = ""
        xdoc = New ClsPrintRtf
        ' A running suffix that gives every new control a unique name. For example, the first lbl
        ' row makes lbl1001, txt1002 and cmb1003, and the next row starts at 1004.
        Dim i As Integer = 1001
        Dim ValLocation As Point = New Point(7, 12)
        Dim ValLocationtxt As Point = New Point(220, 12)
        Dim ValLocationcmd As Point = New Point(480, 12)
        hb_combo = New Hashtable
        Dim ss() As String
        Dim sss() As String
        Dim acttype As String
        Dim kk As String
        Dim txttemp As System.Windows.Forms.TextBox
        Dim lblhelp As System.Windows.Forms.Label
        Dim s_combo As WebControl.WebCombo
        Dim DtElemnt As System.Windows.Forms.DateTimePicker
        Dim lblDate As System.Windows.Forms.Label
        Dim s_combonochk As WebControl.WebCombo
        Dim Lbllbl As System.Windows.Forms.Label
        Dim s_combo2 As WebControl.WebCombo
        Dim s_Dtpicker2 As System.Windows.Forms.DateTimePicker
        Dim Lbllbl2 As System.Windows.Forms.Label
        Dim s_combo1 As WebControl.WebCombo
        For Each kk In ht_SectionFile.Keys

            ' Worked example with key "lbl_Name-BM1". The split on underscore gives type "lbl".
            ' The split on hyphen gives "lbl_Name" as the caption source and "BM1" as the bookmark
            ' name, which goes into each control's Tag. A key with an underscore but no hyphen has
            ' no ss(1), so the row code would fail on it.
            sss = kk.Split("_")
            ss = kk.Split("-")
            If sss.Length > 1 Then
                If sss(0).Length > 0 Then
                    If Dict_DocumentT.Contains(ss(0)) Then
                        stemp = Dict_DocumentT(ss(0))
                    Else
                        stemp = ss(0)
                    End If
                    acttype = sss(0)
                    Select Case acttype
                        Case "TextBox"
                        ' A text row. The textbox's Tag holds the bookmark name. The companion
                        ' combo is marked with ItemData1 102 and filled with section options, and
                        ' its Tag "250" stops SelectControl from looking for a bookmark when it
                        ' gets focus.
                        Case "lbl"
                            lblhelp = New System.Windows.Forms.Label
                            lblhelp.AutoSize = True
                            lblhelp.Name = "lbl" & i
                            lblhelp.Location = ValLocation
                            lblhelp.Text = stemp
                            lblhelp.Size = New System.Drawing.Size(180, 13)
                            Me.TabPage2.Controls.Add(lblhelp)
                            ValLocation.Y = ValLocation.Y + 23
                            i = i + 1

                            ' The caption's Y was already moved on, so this textbox uses its own
                            ' column point, which still holds the same row height.
                            txttemp = New System.Windows.Forms.TextBox
                            txttemp.Location = ValLocationtxt
                            txttemp.Name = "txt" & i
                            txttemp.Size = New System.Drawing.Size(220, 13)
                            txttemp.Tag = ss(1)
                            Me.TabPage2.Controls.Add(txttemp)
                            i = i + 1
                            ValLocationtxt.Y = ValLocationtxt.Y + 23
                            AddHandler txttemp.Enter, AddressOf SelectControl
                            hb_combo.Add(ss(1), ss(1))
                            s_combo = New WebControl.WebCombo
                            s_combo.Location = ValLocationcmd
                            s_combo.Name = "cmb" & i
                            s_combo.FormattingEnabled = True
                            s_combo.Tag = "250"
                            s_combo.ItemData1.Add(102)
                            s_combo.Size = New System.Drawing.Size(152, 19)
                            Me.TabPage2.Controls.Add(s_combo)
                            i = i + 1
                            ValLocationcmd.Y = ValLocationcmd.Y + 23
                            ComboHelper.FillSectionCmb(s_combo)
                            ' Registers the companion under the bookmark name. ReadControlValues
                            ' later merges a textbox only when its Tag is found here.
                            ht_Dtcombo.Add(ss(1).ToString(), s_combo)
                        ' A date row, where the picker starts unchecked. ReadControlValues refuses
                        ' to continue until the user ticks it. The companion is marked with 104
                        ' and filled with date options.
                        Case "DTE"
                            lblDate = New System.Windows.Forms.Label
                            lblDate.AutoSize = True
                            lblDate.Name = "lbl" & i
                            lblDate.Location = ValLocation
                            lblDate.Text = stemp
                            lblDate.Size = New System.Drawing.Size(180, 13)
                            Me.TabPage2.Controls.Add(lblDate)
                            ValLocation.Y = ValLocation.Y + 23
                            i = i + 1

                            DtElemnt = New DateTimePicker
                            DtElemnt.Checked = False
                            DtElemnt.Format = DateTimePickerFormat.Custom
                            DtElemnt.Location = ValLocationtxt
                            DtElemnt.Name = "dtp" & i
                            DtElemnt.ShowCheckBox = True
                            DtElemnt.Tag = ss(1)
                            DtElemnt.Size = New System.Drawing.Size(74, 23)
                            Me.TabPage2.Controls.Add(DtElemnt)
                            i = i + 1
                            ValLocationtxt.Y = ValLocationtxt.Y + 23
                            AddHandler DtElemnt.Enter, AddressOf SelectControl

                            hb_combo.Add(ss(1), ss(1))
                            s_combonochk = New WebControl.WebCombo
                            s_combonochk.Location = ValLocationcmd
                            s_combonochk.Name = "cmb" & i
                            s_combonochk.FormattingEnabled = True
                            s_combonochk.Tag = "250"
                            Dim s_Item As Integer = s_combonochk.ItemData1.Add(104)
                            s_combonochk.Size = New System.Drawing.Size(152, 19)
                            Me.TabPage2.Controls.Add(s_combonochk)
                            i = i + 1
                            ValLocationcmd.Y = ValLocationcmd.Y + 23
                            ComboHelper.FillDateCmb(s_combonochk)

                            ht_Dtcombo.Add(ss(1).ToString(), s_combonochk)
                        ' A director row. The input is a WebCombo filled from dt_Director, so
                        ' bind_Bll() must have run first. The third-column combo offers section
                        ' options as in the lbl rows.
                        Case "Cmb"
                            Lbllbl = New System.Windows.Forms.Label
                            Lbllbl.AutoSize = True
                            Lbllbl.Name = "lbl" & i
                            Lbllbl.Location = ValLocation
                            Lbllbl.Text = stemp

                            Lbllbl.Size = New System.Drawing.Size(180, 13)
                            Me.TabPage2.Controls.Add(Lbllbl)
                            ValLocation.Y = ValLocation.Y + 23

                            i = i + 1
                            s_combo2 = New WebControl.WebCombo
                            s_combo2.Location = ValLocationtxt
                            s_combo2.Name = "cmb" & i
                            s_combo2.FormattingEnabled = True
                            s_combo2.Tag = ss(1)
                            s_combo2.Size = New System.Drawing.Size(220, 19)
                            Me.TabPage2.Controls.Add(s_combo2)
                            i = i + 1
                            ValLocationtxt.Y = ValLocationtxt.Y + 23
                            bind_Bll(s_combo2)
                            AddHandler s_combo2.Enter, AddressOf SelectControl
                            hb_combo.Add(ss(1), ss(1))

                            s_combo = New WebControl.WebCombo
                            s_combo.Location = ValLocationcmd
                            s_combo.Name = "cmb" & i
                            s_combo.FormattingEnabled = True
                            s_combo.Tag = "250"
                            s_combo.Size = New System.Drawing.Size(152, 19)
                            Me.TabPage2.Controls.Add(s_combo)
                            i = i + 1
                            ValLocationcmd.Y = ValLocationcmd.Y + 23
                            ComboHelper.FillSectionCmb(s_combo)
                            ht_Dtcombo.Add(ss(1).ToString(), s_combo)

                        ' Same as DTE, except the picker shows dd/MM/yyyy and the companion is
                        ' filled with date formats. Its ItemData is used later as the format
                        ' string.
                        Case "Dte"

                            Lbllbl2 = New System.Windows.Forms.Label
                            Lbllbl2.AutoSize = True
                            Lbllbl2.Name = "lbl" & i
                            Lbllbl2.Location = ValLocation
                            Lbllbl2.Text = stemp
                            Lbllbl2.Size = New System.Drawing.Size(180, 13)
                            Me.TabPage2.Controls.Add(Lbllbl2)
                            ValLocation.Y = ValLocation.Y + 23
                            i = i + 1

                            s_Dtpicker2 = New System.Windows.Forms.DateTimePicker
                            s_Dtpicker2.Checked = False
                            s_Dtpicker2.Format = DateTimePickerFormat.Custom
                            s_Dtpicker2.CustomFormat = "dd/MM/yyyy"
                            s_Dtpicker2.Location = ValLocationtxt
                            s_Dtpicker2.Name = "dtp" & i
                            s_Dtpicker2.ShowCheckBox = True
                            s_Dtpicker2.ShowUpDown = False
                            s_Dtpicker2.Size = New System.Drawing.Size(74, 23)
                            s_Dtpicker2.Tag = ss(1)
                            Me.TabPage2.Controls.Add(s_Dtpicker2)
                            i = i + 1
                            ValLocationtxt.Y = ValLocationtxt.Y + 23
                            s_combo1 = New WebControl.WebCombo
                            s_combo1.Location = ValLocationcmd
                            s_combo1.Name = "cmb" & i
                            s_combo1.FormattingEnabled = True
                            s_combo1.Tag = "250"
                            Dim s_Item As Integer = s_combo1.ItemData1.Add(104)
                            s_combo1.Size = New System.Drawing.Size(152, 19)

                            Me.TabPage2.Controls.Add(s_combo1)
                            i = i + 1
                            ValLocationcmd.Y = ValLocationcmd.Y + 23
                            ComboHelper.FillDateFormatCmb(s_combo1)
                            ht_Dtcombo.Add(ss(1).ToString(), s_combo1)
                    End Select

                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Walks the tab-page controls in the order they were added and stops at the first empty field
    ''' it finds. That field gets a message and the focus, and qestioncheck is set to False. Values
    ''' are collected only through AddInBookmark, which keeps the first value stored for each key.
    ''' Companion combos are validated as well, but their "250" Tag is not a registered bookmark, so
    ''' their text is never merged.
    ''' </summary>
    Private Sub ReadControlValues()
        Dim txtbox As System.Windows.Forms.TextBox
        Dim s_combo As WebControl.WebCombo
        Dim s_Dtpicker As System.Windows.Forms.DateTimePicker
        '-------------------------------------------------------------------------------
        ht_SectionFile = New Hashtable
        qestioncheck = True
        Dim designPL As New W23ACBLL.DesignationMaster
        Dim directorPL As New W23ACBLL.DirectorMaster
        dt_designation = designPL.GetDesigList()
        designPL = Nothing
        For Each ctrl As System.Windows.Forms.Control In Me.TabPage2.Controls
            If ctrl.GetType() Is GetType(System.Windows.Forms.TextBox) Then
                txtbox = DirectCast(ctrl, System.Windows.Forms.TextBox)
                If Not txtbox.Tag Is Nothing Then
                    If txtbox.Text.Trim.Length = 0 Then
                        MessageBox.Show("Please insert data of /सूचना डाटा डालें ..", CommanClass.VVCMsg, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                        qestioncheck = False
                        txtbox.Focus()
                        Exit Sub
                    Else
                        ' A textbox whose Tag was never registered is validated but adds nothing
                        ' to the merge.
                        If ht_Dtcombo.Contains(txtbox.Tag.ToString()) Then
                            s_combo = ht_Dtcombo(txtbox.Tag.ToString())
                            Dim Cultr As System.Globalization.CultureInfo = New CultureInfo("en-US")
                            Dim temp_calstring As String = txtbox.Text
                            If Not s_combo Is Nothing Then
                                ' Applies the case the user chose in the companion combo. For
                                ' example, with "Title Case", "ram kumar" becomes "Ram Kumar". Any
                                ' other choice leaves the text as typed.
                                Select Case s_combo.Text
                                    Case "Upper Case"
                                        temp_calstring = StrConv(temp_calstring, VbStrConv.Uppercase)
                                    Case "Lower Case"
                                        temp_calstring = StrConv(temp_calstring, VbStrConv.Lowercase)
                                    Case "Title Case"
                                        temp_calstring = StrConv(temp_calstring, VbStrConv.ProperCase)
                                End Select
                            End If
                            Me.AddInBookmark(txtbox.Tag, temp_calstring)
                        End If
                    End If
                End If
            ElseIf ctrl.GetType() Is GetType(WebControl.WebCombo) Then
                s_combo = DirectCast(ctrl, WebControl.WebCombo)
                If Not s_combo.Tag Is Nothing Then
                    If s_combo.Text.Trim.Length = 0 Then
                        MessageBox.Show("Please select combo values/कृपया कॉम्बो का चयन करें..", CommanClass.VVCMsg, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                        qestioncheck = False
                        s_combo.Focus()
                        Exit Sub
                    Else
                        If ht_Dtcombo.Contains(s_combo.Tag.ToString()) Then
                            Dim temp_calstring As String = s_combo.Text
                            Dim s_combo1 As WebControl.WebCombo = ht_Dtcombo(s_combo.Tag.ToString())
                            temp_calstring = s_combo.Text
                            If Not s_combo1 Is Nothing Then
                                Select Case s_combo1.Text
                                    Case "Upper Case"
                                        temp_calstring = StrConv(temp_calstring, VbStrConv.Uppercase)
                                    Case "Lower Case"
                                        temp_calstring = StrConv(temp_calstring, VbStrConv.Lowercase)
                                    Case "Title Case"
                                        temp_calstring = StrConv(temp_calstring, VbStrConv.ProperCase)
                                End Select
                            End If
                            Me.AddInBookmark(s_combo.Tag, temp_calstring)

                        End If
                        ' The chosen director name also fills the idpa bookmark. Adding
                        ' con5ListDirectorsFullName a second time has no effect, because the
                        ' earlier Add already stored it.
                        If s_combo.Tag = "con5ListDirectorsFullName" Then
                            Me.AddInBookmark("con5ListDirectorsFullName", s_combo.Text)
                            Me.AddInBookmark("idpa", s_combo.Text)
                        End If
                    End If
                End If
            ElseIf ctrl.GetType() Is GetType(System.Windows.Forms.DateTimePicker) Then
                s_Dtpicker = DirectCast(ctrl, System.Windows.Forms.DateTimePicker)
                If Not s_Dtpicker.Tag Is Nothing Then
                    ' Unchecked means the user has not confirmed a date, so the date is treated as
                    ' missing even though the picker always holds a value.
                    If s_Dtpicker.Checked = False Then
                        MessageBox.Show("Please select combo dated/कृपया दिनांकित चयन करें..", CommanClass.VVCMsg, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                        qestioncheck = False
                        s_Dtpicker.Focus()
                        Exit Sub

                    Else
                        If ht_Dtcombo.Contains(s_Dtpicker.Tag.ToString()) Then
                            s_combo = ht_Dtcombo(s_Dtpicker.Tag.ToString())
                            Dim Cultr As System.Globalization.CultureInfo = New CultureInfo("en-US")
                            ' The format string is the ItemData of the companion's selected item,
                            ' and it is applied with en-US rules. For example, a selected format
                            ' of dd/MM/yyyy turns 5 March of a year into 05/03/ and then that
                            ' year. Both marker values go through the same formatting.
                            If s_combo.ItemData1(0) = 102 Then
                                Me.AddInBookmark(s_Dtpicker.Tag.ToString(), s_Dtpicker.Value.ToString(s_combo.ItemData(s_combo.SelectedIndex), Cultr))
                            ElseIf s_combo.ItemData1(0) = 104 Then
                                Me.AddInBookmark(s_Dtpicker.Tag.ToString(), s_Dtpicker.Value.ToString(s_combo.ItemData(s_combo.SelectedIndex), Cultr))
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' The first value for a key wins. Later calls with the same key are ignored, so the loop order
    ''' in ReadControlValues decides which value is kept.
    ''' </summary>
    Public Sub AddInBookmark(ByVal obj_Key As Object, ByVal obj_Val As Object)
        If Not Me.ht_SectionFile.Contains(obj_Key) Then
            Me.ht_SectionFile.Add(obj_Key, obj_Val)
        End If
    End Sub
    ''' <summary>
    ''' Clearing both flags before closing lets any code that reads them after the form is gone see
    ''' it as cancelled.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        qestioncheck = False
        opencheck = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' Handles focus entering a generated field. It moves the viewer's selection to the field's
    ''' bookmark, and skips companion combos, which carry the "250" marker.
    ''' </summary>
    Private Sub SelectControl(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.GetType() Is GetType(System.Windows.Forms.TextBox) Or sender.GetType() Is GetType(WebControl.WebCombo) Or sender.GetType() Is GetType(System.Windows.Forms.DateTimePicker) Then

            If Not sender.Tag Is Nothing Then
                If sender.Tag <> "250" Then
                    Me.ShowBookMarkSelection(sender.Tag)

                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Selects the bookmark's range in the document shown in the viewer. A bookmark name that is
    ''' not found does nothing. Errors are swallowed, for example when no document is open.
    ''' </summary>
    Public Sub ShowBookMarkSelection(ByVal Bookmarkname As String)
        Dim tmpbookmark As Microsoft.Office.Interop.Word.Bookmark
        Try
            Dim tmpdoc As Microsoft.Office.Interop.Word.Document = Me.AxFramerControl1.ActiveDocument
            Dim tempWordBookmarks As Word.Bookmarks
            tempWordBookmarks = tmpdoc.Bookmarks
            If tempWordBookmarks.Exists(Bookmarkname) = True Then
                With tempWordBookmarks
                    tmpbookmark = .Item(Bookmarkname)
                End With
                tmpbookmark.Range.Select()
            End If
        Catch ex As System.Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens the form named by the first entry in removerowboomark, with the bookmarks of its
    ''' template and a copy of the list with every copy of that name removed. For example,
    ''' {"Form-DIR-12","Form-1"} opens the appointment form with {"Form-1"}, which in turn leads to
    ''' the consent form. An unknown first entry does nothing, and this form stays open.
    ''' </summary>
    Private Sub btn_next_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_next.Click
        Dim bookmarklist1 As Hashtable
        Dim frm_conForm As frm_constentdir12
        Dim frm_Notice As frm_Noticedir12
        Dim xdoc As ClsRtf
        If removerowboomark.Count > 0 Then
            Select Case removerowboomark(0).ToString()
                Case "Form-1"
                    Dim removerowboomark1 As New ArrayList

                    For Each temprow As String In removerowboomark
                        If temprow <> "Form-1" Then
                            removerowboomark1.Add(temprow)
                        End If
                    Next

                    xdoc = New ClsRtf
                    bookmarklist1 = New Hashtable
                    bookmarklist1 = xdoc.GetBookMarklist("FormR\consent.doc")
                    xdoc = Nothing
                    frm_conForm = New frm_constentdir12()
                    frm_conForm.SendOption(bookmarklist1, removerowboomark1)
                    frm_conForm.MdiParent = My.Forms.frm_main
                    frm_conForm.Show()
                Case "Form-DIR-12"
                    Dim removerowboomark1 As New ArrayList

                    For Each temprow As String In removerowboomark
                        If temprow <> "Form-DIR-12" Then
                            removerowboomark1.Add(temprow)
                        End If
                    Next

                    Dim xdoc1 As New ClsRtf
                    Dim bookmarklist2 As New Hashtable
                    bookmarklist2 = xdoc1.GetBookMarklist("FormR\Appointment.doc")
                    Dim frm_App12 As New frm_Appointmentdir12
                    frm_App12.MdiParent = My.Forms.frm_main
                    frm_App12.SendOption(bookmarklist2, removerowboomark1)
                    frm_App12.Show()
                Case "Form-DIR-2"
                    Dim removerowboomark1 As New ArrayList

                    For Each temprow As String In removerowboomark
                        If temprow <> "Form-DIR-2" Then
                            removerowboomark1.Add(temprow)
                        End If
                    Next
                    xdoc = New ClsRtf
                    bookmarklist1 = New Hashtable
                    bookmarklist1 = xdoc.GetBookMarklist("FormR\Notice.doc")
                    xdoc = Nothing
                    frm_Notice = New frm_Noticedir12
                    frm_Notice.SendOption(bookmarklist1, removerowboomark1)
                    frm_Notice.MdiParent = My.Forms.frm_main
                    frm_Notice.Show()


            End Select
        End If

    End Sub
    ''' <summary>
    ''' Deletes any leftover file with this form's GUID name, asks ClsRtf to write the starting
    ''' document under that name, and opens it in the viewer only if the file now exists. Errors
    ''' during the open are swallowed, which leaves the viewer empty.
    ''' </summary>
    Private Sub doc_Genaration()
        Dim objRtf As ClsRtf
        Dim tempdocfile As String = tempFileName & ".doc"
        If File.Exists(Application.StartupPath & "\FormR\" & tempdocfile) Then
            Try
                File.Delete(Application.StartupPath & "\FormR\" & tempdocfile)
            Catch ex As System.Exception
            End Try
        End If
        objRtf = New ClsRtf
        objRtf.LoadRptInFrm(Temp_rowname, tempdocfile)
        If File.Exists(Application.StartupPath & "\FormR\" & tempdocfile) Then
            Try
                Me.AxFramerControl1_Load()
                Me.AxFramerControl1.SuspendLayout()
                Me.AxFramerControl1.Open(Application.StartupPath & "\FormR\" & tempdocfile)
                Me.AxFramerControl1.ResumeLayout()
                TabControl1.SelectedTab = TabPage2
                Me.AxFramerControl1.Select()
            Catch ex As System.Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Sets up the viewer before each Open: its own menu bar and title bar are hidden and its
    ''' events are turned on. It is called again whenever a document is reopened.
    ''' </summary>
    Private Sub AxFramerControl1_Load()
        With Me.AxFramerControl1
            .Menubar = False
            .Titlebar = False
            .EventsEnabled = True
            .ActivationPolicy = 3
            .Select()
        End With

    End Sub
    ''' <summary>
    ''' Fills a director combo with cleaned full names. It also fills ItemData in step with the
    ''' director ids, so index n in Items matches index n in ItemData. If the dataset or its tblName
    ''' table is missing, the combo is left empty.
    ''' </summary>
    Private Sub bind_Bll(ByRef cmbcombo As WebControl.WebCombo)
        cmbcombo.ItemData.Clear()
        cmbcombo.Items.Clear()
        Dim DRcmb As DataRow
        If Not dt_Director Is Nothing Then
            If Not dt_Director.Tables("tblName") Is Nothing Then
                For Each DRcmb In dt_Director.Tables("tblName").Rows
                    ' The three name parts are each passed through XssBackRep, then joined by
                    ' GetCleanString.
                    cmbcombo.Items.Add(VVSCF.GetCleanString(VVSCF.XssBackRep(DRcmb("SDirectorName")), VVSCF.XssBackRep(DRcmb("FDirectorName")), VVSCF.XssBackRep(DRcmb("LDirectorName"))))
                    cmbcombo.ItemData.Add(VVSCF.CheckNull(DRcmb("id"), "").Trim)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the form at a fixed screen position. It also hooks Enter on every field already on the
    ''' tab page, companion combos included, so that focus moves the viewer selection.
    ''' </summary>
    Private Sub frm_Affdavit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        Me.Location = New Point(100, 200)
        For Each ctrl As System.Windows.Forms.Control In Me.TabPage2.Controls
            If ctrl.GetType() Is GetType(WebControl.WebCombo) Or ctrl.GetType() Is GetType(System.Windows.Forms.DateTimePicker) Or ctrl.GetType() Is GetType(System.Windows.Forms.TextBox) Then
                AddHandler ctrl.Enter, AddressOf Me.SelectControl
            End If
        Next
    End Sub
    ''' <summary>
    ''' Looks up a designation title by id in the table loaded by ReadControlValues. It returns an
    ''' empty string when the dataset or table is missing or no row matches. The filter reads, for
    ''' example, "id= 5".
    ''' </summary>
    Private Function GetDsigName(ByVal desigid As Integer) As String
        Dim seldesig As String = ""
        If Not dt_designation Is Nothing Then
            If Not dt_designation.Tables("tbldesignation") Is Nothing Then
                Dim Rowsdr() As DataRow = dt_designation.Tables("tbldesignation").Select("id= " & desigid)
                If Rowsdr.Length > 0 Then
                    seldesig = VVSCF.CheckNull(Rowsdr(0)("title"), "").ToString.Trim()
                End If
            End If
        End If
        Return seldesig
    End Function
    ''' <summary>
    ''' Saves the viewer's current document to a fresh GUID file and closes the viewer. ClsRtf then
    ''' merges ht_SectionFile into a second GUID file, and the saved copy is reopened in the viewer
    ''' without the merged values. The second path is returned even if the merge failed, so callers
    ''' must check that it exists. An empty string is returned when no values have been read.
    ''' </summary>
    Private Function UpDateASdt() As String
        Dim Path As String = ""
        If Not Me.ht_SectionFile Is Nothing Then
            Dim tempdocfile As String = System.Guid.NewGuid.ToString() & ".doc"
            Dim tempdocfile1 As String = System.Guid.NewGuid.ToString() & ".doc"
            If File.Exists(Application.StartupPath & "\FormR\" & tempdocfile) Then
                Try
                    File.Delete(Application.StartupPath & "\FormR\" & tempdocfile)
                Catch ex As Exception

                End Try
            End If
            Try
                ' Saving before closing keeps any edits the user made directly in the viewer, and
                ' the merge starts from that saved file.
                Me.AxFramerControl1.Save(Application.StartupPath & "\FormR\" & tempdocfile, True, Nothing, Nothing)
                Me.AxFramerControl1.Close()
                Try
                    If tempFileName <> "" Then
                        File.Delete(Application.StartupPath & "\FormR\" & tempFileName & ".doc")
                    End If
                Catch ex As Exception
                End Try
                tempFileName = System.IO.Path.GetFileNameWithoutExtension(tempdocfile)
                Dim objrtfs1 As New ClsRtf()
                Dim temprst As Boolean = objrtfs1.AddValueWithCtrl(Me.ht_SectionFile, Application.StartupPath & "\FormR\" & tempdocfile, Application.StartupPath & "\FormR\" & tempdocfile1)
                objrtfs1 = Nothing
            Catch ex As Exception
            End Try
            Try
                Me.AxFramerControl1_Load()
                Me.AxFramerControl1.SuspendLayout()
                Me.AxFramerControl1.Open(Application.StartupPath & "\FormR\" & tempdocfile)
                Me.AxFramerControl1.ResumeLayout()
                TabControl1.SelectedTab = TabPage2
                Me.AxFramerControl1.Select()
            Catch ex As Exception
            End Try
            Return Application.StartupPath & "\FormR\" & tempdocfile1
        End If
        Return Path
    End Function
    ''' <summary>
    ''' Validates and collects the values, then merges and saves only if every field passed. If the
    ''' merged file was not produced, nothing is saved and no message is shown.
    ''' </summary>
    Private Sub btn_print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_print.Click
        qestioncheck = True
        Call ReadControlValues()
        If qestioncheck = True Then
            Dim tempocfile As String = UpDateASdt()
            If File.Exists(tempocfile) Then
                printdacument(tempocfile)
                Try
                    File.Delete(tempocfile)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Word output copies the merged .doc to the chosen path, overwriting it, and opens it in the
    ''' shell. PDF output converts it either straight to the chosen path, or, when signing, to a
    ''' GUID temp PDF that the signing dialog writes to the chosen path. A failed Word copy shows
    ''' its error message; other errors are swallowed, so such a failure simply opens nothing.
    ''' </summary>
    Public Sub printdacument(ByVal tempdocfile As String)
        Dim savefile As New SaveFileDialog()
        If rbn_word.Checked = True Then
            savefile.Title = "Save Report in word format"
            savefile.Filter = "Word Document files  (*.doc)|*.doc"
            savefile.FileName = "Affdavit"
            If savefile.ShowDialog() = DialogResult.OK Then
                Try
                    File.Copy(tempdocfile, savefile.FileName, True)
                    System.Diagnostics.Process.Start(savefile.FileName)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, CommanClass.VVCMsg, MessageBoxButtons.OK, MessageBoxIcon.Information)

                End Try

            End If

        Else
            savefile.Title = "Save Report in word format"
            savefile.Filter = "PDF Document files  (*.PDF)|*.PDF"
            savefile.FileName = "Affdavit"
            If savefile.ShowDialog() = DialogResult.OK Then
                Try
                    If chk_sign.Checked = True Then
                        ' When the GUID file already exists and cannot be deleted, a new GUID name
                        ' is used.
                        Dim tempdocfile1 As String = Application.StartupPath & "\FormR\" & System.Guid.NewGuid.ToString() & ".PDF"
                        Try
                            If File.Exists(tempdocfile1) Then
                                Try
                                    File.Delete(tempdocfile1)
                                Catch ex As Exception
                                    tempdocfile1 = Application.StartupPath & "\FormR\" & System.Guid.NewGuid.ToString() & ".PDF"
                                End Try

                            End If
                            WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, tempdocfile1)
                            Dim objsignpdf1 As New WebUtilCs.SignPDFNew.frm_PdfSign
                            objsignpdf1.SendOption(tempdocfile1, savefile.FileName, 1)
                            objsignpdf1.ShowDialog()
                            ' The signed file is opened only when the dialog reports it finished
                            ' and the output file is present.
                            If objsignpdf1.IsProcessdone = True Then
                                If File.Exists(savefile.FileName) Then
                                    System.Diagnostics.Process.Start(savefile.FileName)
                                End If
                            End If
                            objsignpdf1.Dispose()
                            Try
                                File.Delete(tempdocfile1)
                            Catch ex As Exception
                            End Try
                        Catch ex As Exception
                        End Try

                    Else
                        WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, savefile.FileName)
                        Dim xx_herf As System.Diagnostics.Process
                        xx_herf = System.Diagnostics.Process.Start(savefile.FileName)

                    End If
                Catch ex As Exception
                End Try


            End If
        End If
    End Sub

    ''' <summary>
    ''' Signing applies only to PDF output, so the check box is enabled only while PDF is chosen. A
    ''' tick left over after switching back to Word is ignored, because printdacument reads chk_sign
    ''' only in its PDF branch.
    ''' </summary>
    Private Sub rbn_PDF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbn_PDF.CheckedChanged
        If rbn_PDF.Checked Then
            chk_sign.Enabled = True
        Else

            chk_sign.Enabled = False
        End If
    End Sub

    Private Sub frm_Affdavit_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            Me.AxFramerControl1.Close()
            If tempFileName <> "" Then
                File.Delete(Application.StartupPath & "\FormR\" & tempFileName & ".doc")
            End If
        Catch ex As Exception
        End Try
    End Sub


End Class
