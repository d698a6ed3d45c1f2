Imports System.IO
Imports Word = Microsoft.Office.Interop.Word


''' <summary>
''' Turns a bookmark list into labelled input controls and previews the report template in the
''' embedded Word frame. On Send Option it writes the entered values into a saved copy. Callers must
''' call SendOption before showing the form, since that loads the lookup data, builds the controls
''' and opens the preview.
''' </summary>
Public Class frm_ACCADT

    ''' <summary>
    ''' Maps each bookmark name to its output value. SetValueHashTable rebuilds it on every send and
    ''' hands it to ClsPrintRtf.AddValueWithCtrl. The first value stored for a name wins (see
    ''' AddInBookmark).
    ''' </summary>
    Friend m_print As Hashtable
    ''' <summary>
    ''' Set when validation stops at an empty field or when the form is closed. btn_print_Click only
    ''' produces a file while it stays False.
    ''' </summary>
    Friend m_iscanceled As Boolean
    Friend m_IsPreview As Boolean
    ''' <summary>
    ''' Maps the third '~' part of each bookmark key to the small combo beside its field. That
    ''' combo's choice sets the case or date format of the field's value.
    ''' </summary>
    Friend FormatComboList As Hashtable
    Private desigtbl As DataSet
    Private ADTDetail As DataSet
    Private m_printObj As ClsPrintRtf
    ''' <summary>
    ''' Raw bookmark keys given to SendOption. FillControlOnTab splits each one on ':' and on '~'.
    ''' </summary>
    Private m_bookmarkList As Hashtable
    Private m_accadtBLL As W23ACBLL.FormADT1_BLL
    ''' <summary>
    ''' ADTForm data for the company, loaded once by printdacument(). It supplies the drop-down
    ''' items and the per-ADTID lookups in the interface functions.
    ''' </summary>
    Private access_token As DataSet
    Private opntbl As DataSet
    Private FormValueHashTable As Hashtable
    ''' <summary>
    ''' GUID fixed per SendOption call, so every preview refresh writes and replaces the same
    ''' temporary .DOC in the startup folder.
    ''' </summary>
    Dim UDFTempicalID As String = ""
    Public Issavedata As Boolean = False
    Private ApplicationPath As String
    Dim SelectBookmark As String
    ''' <summary>
    ''' Names of the filings still to fill after this one. btn_next_Click opens the form for the
    ''' first name and passes on the rest.
    ''' </summary>
    Dim dictAllbookmark As ArrayList
    ''' <summary>
    ''' Maps each field's bookmark name to its format key. Hashtable.Add throws on a repeated
    ''' bookmark name, so two keys sharing the same second '~' part stop control building.
    ''' </summary>
    Dim colTextNumeric As Hashtable

    ''' <summary>
    ''' Entry point, and the order of steps matters. printdacument() must load access_token before
    ''' FillControlOnTab, because the drop-down fields are filled from it. The preview opens only
    ''' after the controls exist. frmlist must not be Nothing, since its Count is read.
    ''' </summary>
    Public Sub SendOption(ByVal bookmarklist As Hashtable, ByVal frmlist As ArrayList)


        ApplicationPath = System.Windows.Forms.Application.StartupPath + "\Reports\"
        ' Template name that ClsPrintRtf.LoadRptInFrm copies into the preview file.
        SelectBookmark = "ACCADT.doc"
        UDFTempicalID = Guid.NewGuid().ToString
        m_bookmarkList = bookmarklist
        FormatComboList = New Hashtable
        printdacument()
        FillControlOnTab(m_bookmarkList)
        PrintBookMarkSelection()
        dictAllbookmark = frmlist
        ' The Next button appears only when further filings remain in the queue.
        If frmlist.Count > 0 Then
            btn_next.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Loads the company details and the ADTForm rows for G_Compid. The BLL objects are dropped at
    ''' once and only the datasets are kept.
    ''' </summary>
    Private Sub printdacument()
        Dim objfrm As New W23ACBLL.CompanyMaster
        opntbl = objfrm.GetDataCompanyDetailWordUtil(G_Compid)
        objfrm = Nothing
        m_accadtBLL = New W23ACBLL.FormADT1_BLL
        access_token = m_accadtBLL.GetfrmRepot(G_Compid)
        m_accadtBLL = Nothing
    End Sub

    ''' <summary>
    ''' Captions shown beside the fields. A caption key not found here is shown as its raw text.
    ''' </summary>
    Private Sub FillDictionary()
        FormValueHashTable = New Hashtable
        FormValueHashTable.Add("ProjectENG", "Project Name (English)")
        FormValueHashTable.Add("ProjectCH", "Project Name (Chinese)")
        FormValueHashTable.Add("ProjectLastNameENG", "Project Last Name (English)")

    End Sub

    ''' <summary>
    ''' Builds one row per bookmark key on TabPage2: a caption at x=12, the input at x=250 and a
    ''' format combo at x=610. Each column moves down 30 pixels per row, so the third row sits at
    ''' y=100. Keys without ':' are skipped, as are keys whose part after ':' has three characters
    ''' or fewer, and the lbl and hdn kinds.
    ''' </summary>
    Private Sub FillControlOnTab(ByVal hstbody As Hashtable)
        FillDictionary()

        Dim intIndex As Integer
        Dim lblPoint As Point
        Dim POINTDATE As Point
        Dim point1 As Point
        Dim tagValue As String = ""

        m_printObj = New ClsPrintRtf

        intIndex = 0
        lblPoint = New Point(12, 40)
        POINTDATE = New Point(250, 40)
        point1 = New Point(610, 40)
        colTextNumeric = New Hashtable
        Dim word_Tag_arry() As String
        Dim arry() As String
        ' Hashtable key order is not insertion order, so the on-screen order of fields need not
        ' follow the template.
        For Each Keyvalues As String In hstbody.Keys
            Dim key As String = Keyvalues

            ' Example: "txtbox:abcd~BM1~F1" gives kind "txtbox" and the part "abcd~BM1~F1", which
            ' is 11 characters and passes the >3 test. The '~' split then gives "txtbox:abcd" as
            ' caption key, "BM1" as bookmark Tag and "F1" as format key.
            word_Tag_arry = key.Split(New Char() {":"c})
            arry = key.Split(New Char() {"~"c})
            If word_Tag_arry.Length > 1 Then
                If word_Tag_arry(1).Length > 3 Then


                    ' The caption lookup uses the whole first '~' part, including the kind prefix
                    ' before ':'.
                    If FormValueHashTable.Contains(arry(0)) Then
                        tagValue = CStr(FormValueHashTable.Item(arry(0)))
                    Else
                        tagValue = arry(0).ToString()
                    End If
                    Select Case word_Tag_arry(0)

                        Case "lbl"

                        Case "hdn"

                        Case "txtbox"
                            Dim lebelControlName As Label = New Label
                            lebelControlName.AutoSize = True
                            ' intIndex grows by one for every control created, so each generated
                            ' Name stays unique across all rows.
                            lebelControlName.Name = "LblControlName" + intIndex.ToString
                            lebelControlName.Location = lblPoint
                            lebelControlName.Text = tagValue
                            lebelControlName.Size = New Size(50, 20)
                            Me.TabPage2.Controls.Add(lebelControlName)
                            lblPoint.Y = lblPoint.Y + 30
                            intIndex = intIndex + 1
                            Dim txtBox As New TextBox
                            txtBox.Location = POINTDATE
                            txtBox.Name = "txtTextBox" + intIndex.ToString
                            txtBox.Size = New Size(350, 20)

                            ' The Tag carries the bookmark name, which both the Enter handler and
                            ' SetValueHashTable read.
                            txtBox.Tag = arry(1)
                            Me.TabPage2.Controls.Add(txtBox)
                            intIndex = intIndex + 1
                            POINTDATE.Y = POINTDATE.Y + 30
                            ' AddressOf resolves to the (sender, e) overload of
                            ' PrintBookMarkSelection, which moves the preview to this field's
                            ' bookmark.
                            AddHandler txtBox.Enter, AddressOf PrintBookMarkSelection
                            colTextNumeric.Add(arry(1), arry(2))

                            '''''For combo box
                            Dim cobTedt As WebControl.WebCombo = New WebControl.WebCombo
                            cobTedt.Location = point1
                            cobTedt.Name = "cobControlName" + intIndex.ToString

                            cobTedt.FormattingEnabled = True

                            ' Tag "Text" marks a format combo. The Enter handler ignores it, but
                            ' SetValueHashTable still demands a selection in it.
                            cobTedt.Tag = "Text"
                            ' A first ItemData1 entry of 2 marks this combo for the date-format
                            ' branch of SetValueHashTable.
                            Dim index1 As Integer = cobTedt.ItemData1.Add(2)
                            cobTedt.Size = New Size(100, 20)
                            Me.TabPage2.Controls.Add(cobTedt)
                            intIndex = intIndex + 1
                            point1.Y = point1.Y + 30

                            FillCaseCombo(cobTedt)
                            ' Hashtable.Add throws if two fields share a format key.
                            FormatComboList.Add(arry(2).ToString, cobTedt)

                        Case "datepicker"


                            Dim lebelControlName1 As Label = New Label
                            lebelControlName1.AutoSize = True
                            lebelControlName1.Name = "LblControlName" + intIndex.ToString
                            lebelControlName1.Location = lblPoint
                            lebelControlName1.Text = tagValue
                            lebelControlName1.Size = New Size(50, 20)
                            Me.TabPage2.Controls.Add(lebelControlName1)
                            lblPoint.Y = lblPoint.Y + 30
                            intIndex = intIndex + 1
                            Dim dtTedt As DateTimePicker = New DateTimePicker
                            ' The picker starts unchecked, so the user must tick the date before
                            ' sending, because SetValueHashTable rejects unchecked pickers.
                            dtTedt.Checked = False
                            dtTedt.Format = DateTimePickerFormat.Short
                            dtTedt.Location = POINTDATE
                            dtTedt.Name = "txtDateTimeTEdit" + intIndex.ToString()
                            dtTedt.ShowCheckBox = True
                            dtTedt.Tag = arry(1)
                            dtTedt.Size = New Size(350, 20)
                            Me.TabPage2.Controls.Add(dtTedt)
                            intIndex = intIndex + 1
                            POINTDATE.Y = POINTDATE.Y + 30
                            AddHandler dtTedt.Enter, AddressOf PrintBookMarkSelection
                            colTextNumeric.Add(arry(1), arry(2))

                            ''''For combo box
                            Dim cobTedt1 As WebControl.WebCombo = New WebControl.WebCombo
                            cobTedt1.Location = point1
                            cobTedt1.Name = "cobControlName" + intIndex.ToString

                            cobTedt1.FormattingEnabled = True

                            cobTedt1.Tag = "Text"
                            Dim index11 As Integer = cobTedt1.ItemData1.Add(2)
                            cobTedt1.Size = New Size(100, 20)
                            Me.TabPage2.Controls.Add(cobTedt1)
                            intIndex = intIndex + 1
                            point1.Y = point1.Y + 30

                            FillDateFormatCombo(cobTedt1)
                            FormatComboList.Add(arry(2).ToString, cobTedt1)
                        Case "drComBox"

                            Dim lebelControlName3 As Label = New Label
                            lebelControlName3.AutoSize = True
                            lebelControlName3.Name = "LblControlName" + intIndex.ToString
                            lebelControlName3.Location = lblPoint
                            lebelControlName3.Text = tagValue
                            lebelControlName3.Size = New Size(50, 20)
                            Me.TabPage2.Controls.Add(lebelControlName3)
                            lblPoint.Y = lblPoint.Y + 30
                            intIndex = intIndex + 1

                            ' Drop-down bound to the bookmark, listing ADTForm names with their
                            ' ADTIDs.
                            Dim cobTedt As WebControl.WebCombo = New WebControl.WebCombo
                            cobTedt.Location = POINTDATE
                            cobTedt.Name = "cobControlName" + intIndex.ToString


                            cobTedt.FormattingEnabled = True

                            cobTedt.Tag = arry(1)
                            cobTedt.Size = New Size(350, 20)
                            Me.TabPage2.Controls.Add(cobTedt)
                            intIndex = intIndex + 1
                            POINTDATE.Y = POINTDATE.Y + 30
                            ' FillCombo relies on access_token already being loaded by
                            ' printdacument().
                            FillCombo(cobTedt)
                            AddHandler cobTedt.Enter, AddressOf PrintBookMarkSelection
                            colTextNumeric.Add(arry(1), arry(2))

                            ''''For combo box
                            Dim cobTedt1 As WebControl.WebCombo = New WebControl.WebCombo
                            cobTedt1.Location = point1
                            cobTedt1.Name = "cobControlName" + intIndex.ToString


                            cobTedt1.FormattingEnabled = True

                            ' Unlike the other format combos, no ItemData1 marker is added to this
                            ' one.
                            cobTedt1.Tag = "Text"
                            cobTedt1.Size = New Size(100, 20)
                            Me.TabPage2.Controls.Add(cobTedt1)
                            intIndex = intIndex + 1
                            point1.Y = point1.Y + 30
                            FillCaseCombo(cobTedt1)

                            FormatComboList.Add(arry(2).ToString, cobTedt1)
                        ' Month-year field. Unlike the other kinds, it gets no Enter handler here
                        ' and no colTextNumeric entry.
                        Case "dateCombobox"
                            Dim lebelControlName4 As Label = New Label
                            lebelControlName4.AutoSize = True
                            lebelControlName4.Name = "LblControlName" + intIndex.ToString
                            lebelControlName4.Location = lblPoint
                            lebelControlName4.Text = tagValue
                            lebelControlName4.Size = New Size(50, 20)
                            Me.TabPage2.Controls.Add(lebelControlName4)
                            lblPoint.Y = lblPoint.Y + 30
                            intIndex = intIndex + 1
                            Dim dtTedt As DateTimePicker = New DateTimePicker
                            dtTedt.Checked = False
                            dtTedt.Format = DateTimePickerFormat.Custom
                            ' Only month and year are shown and chosen, though Value still holds a
                            ' full date.
                            dtTedt.CustomFormat = "MM/yyyy"
                            dtTedt.Location = POINTDATE
                            dtTedt.Name = "txtDateTimeTEdit" + intIndex.ToString()
                            dtTedt.ShowCheckBox = True
                            dtTedt.ShowUpDown = True

                            dtTedt.Size = New Size(350, 20)

                            dtTedt.Tag = arry(1)
                            Me.TabPage2.Controls.Add(dtTedt)
                            intIndex = intIndex + 1
                            POINTDATE.Y = POINTDATE.Y + 30

                            Dim cobTedt As WebControl.WebCombo = New WebControl.WebCombo
                            cobTedt.Location = point1
                            cobTedt.Name = "cobControlName" + intIndex.ToString


                            cobTedt.FormattingEnabled = True

                            cobTedt.Tag = "Text"
                            Dim index1 As Integer = cobTedt.ItemData1.Add(2)
                            cobTedt.Size = New Size(100, 20)
                            Me.TabPage2.Controls.Add(cobTedt)
                            intIndex = intIndex + 1
                            point1.Y = point1.Y + 30

                            FillMonthFormatCombo(cobTedt)
                            FormatComboList.Add(arry(2).ToString, cobTedt)

                    End Select
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Refreshes the preview in three steps. It deletes the earlier temp copy,
    ''' ClsPrintRtf.LoadRptInFrm writes the template into that name again in the working folder it
    ''' writes (PrintformatXBRL\XBRLUsingRegistrationForm), and the frame opens it. A
    ''' failed delete or open is ignored, leaving whatever the frame showed before.
    ''' </summary>
    Private Sub PrintBookMarkSelection()

        Dim fileTempNameAuditWord As String = UDFTempicalID + ".DOC"
        If File.Exists(Application.StartupPath + "\PrintformatXBRL\XBRLUsingRegistrationForm\" + fileTempNameAuditWord) Then
            Try
                File.Delete(Application.StartupPath + "\PrintformatXBRL\XBRLUsingRegistrationForm\" + fileTempNameAuditWord)
            Catch ex As Exception
            End Try
        End If
        Dim objPrintReportDesign As ClsPrintRtf = New ClsPrintRtf()
        ' The template is read from this form's folder (Reports).
        objPrintReportDesign.rtfpath = ApplicationPath
        ' Whether the frame opens the file depends on the existence check below, not on this
        ' result.
        Dim fileReportDesign As Boolean = objPrintReportDesign.LoadRptInFrm(SelectBookmark, fileTempNameAuditWord)
        If File.Exists(Application.StartupPath + "\PrintformatXBRL\XBRLUsingRegistrationForm\" + fileTempNameAuditWord) Then
            Try

                ' The frame settings are applied again before each Open.
                SetFrameEnableProperty()
                AxFramerControl1.SuspendLayout()

                AxFramerControl1.Open(Application.StartupPath + "\PrintformatXBRL\XBRLUsingRegistrationForm\" + fileTempNameAuditWord)
                AxFramerControl1.ResumeLayout()
                TabControl1.SelectedTab = TabPage2
                AxFramerControl1.Select()
            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Hides Word's menu and title bars, turns off frame events and keeps the document always
    ''' active, so the template shows as a bare preview inside the form.
    ''' </summary>
    Private Sub SetFrameEnableProperty()
        With AxFramerControl1
            .Menubar = False
            .Titlebar = False
            .EventsEnabled = False
            .ActivationPolicy = DSOFramer.dsoActivationPolicy.dsoActivationPolicyAlways
            .Select()
        End With

    End Sub

    ''' <summary>
    ''' Items and ItemData are parallel lists. Entry i shows the trimmed Name and holds that row's
    ''' ADTID as text ("0" when null); SetValueHashTable later reads it back with CInt for its
    ''' lookups.
    ''' </summary>
    Private Sub FillCombo(ByRef cobTedt As WebControl.WebCombo)
        cobTedt.ItemData.Clear()
        cobTedt.Items.Clear()
        Dim dr As DataRow
        ' The list stays empty when no data was loaded.
        If Not access_token Is Nothing Then
            If Not access_token.Tables("ADTForm") Is Nothing Then
                For Each dr In access_token.Tables("ADTForm").Rows
                    Dim index As Integer = cobTedt.Items.Add(Nz(dr("Name")).Trim)
                    Dim index1 As Integer = cobTedt.ItemData.Add(NzDefault(dr("ADTID"), "0").ToString)

                Next

            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when the form is first shown. It attaches the bookmark jump to every text box,
    ''' drop-down and date picker already on TabPage2.
    ''' </summary>
    Private Sub frm_api_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        Dim c As Control
        Me.Location = New System.Drawing.Point(0, 0)
        For Each c In Me.TabPage2.Controls

            ' This is an exact type match, so subclasses of these controls are not picked up.
            If (c.GetType Is GetType(WebControl.WebCombo)) Or (c.GetType Is GetType(DateTimePicker)) Or (c.GetType Is GetType(TextBox)) Then

                AddHandler c.Enter, AddressOf PrintBookMarkSelection


            End If
        Next
    End Sub

    ''' <summary>
    ''' Saves the frame's current document under a new GUID .DOC name and closes the frame.
    ''' ClsPrintRtf.AddValueWithCtrl then gets m_print, that .DOC and a new .PDF path, and the .DOC
    ''' is reopened in the frame. Returns the PDF path, or an empty string when m_print is Nothing.
    ''' </summary>
    Private Function FileTempByReportName() As String
        Dim fileTempNameAudit As String = ""

        If m_print IsNot Nothing Then
            Dim fileTempNameWord As String = Guid.NewGuid.ToString + ".DOC"
            Dim fileTempNamePdf As String = Guid.NewGuid.ToString + ".PDF"

            ' Fresh GUID names make this check rarely true.
            If File.Exists(Application.StartupPath + "\" + fileTempNameWord) Then
                Try
                    File.Delete(Application.StartupPath + "\" + fileTempNameWord)

                Catch ex As Exception
                End Try
            End If

            Try
                ' The document is saved with overwrite and the frame closed before ClsPrintRtf
                ' works on the saved copy. Any error here skips the fill, but the reopen below
                ' still runs.
                AxFramerControl1.Save(Application.StartupPath + "\" + fileTempNameWord, True, Nothing, Nothing)
                AxFramerControl1.Close()
                Dim objPrintReportDesign As ClsPrintRtf = New ClsPrintRtf()
                Dim fileReportDesign As Boolean = objPrintReportDesign.AddValueWithCtrl(m_print, Application.StartupPath + "\" + fileTempNameWord, Application.StartupPath + "\" + fileTempNamePdf)
                objPrintReportDesign = Nothing
            Catch ex As Exception

            End Try

            Try
                SetFrameEnableProperty()
                AxFramerControl1.SuspendLayout()
                AxFramerControl1.Open(Application.StartupPath + "\" + fileTempNameWord)

                AxFramerControl1.ResumeLayout()
                TabControl1.SelectedTab = TabPage2
                AxFramerControl1.Select()
            Catch ex As Exception

            End Try

            ' Returned even when the fill failed, so btn_print_Click's existence check is what
            ' decides whether saving goes ahead.
            Return Application.StartupPath + "\" + fileTempNamePdf
        End If

        Return fileTempNameAudit
    End Function

    ''' <summary>
    ''' Chains to the next filing form. The first queue entry picks it: ADTNA opens Frm_appAuditor
    ''' and ADTNB opens frm_AcountADT. Its bookmark list is read from the matching template, and the
    ''' queue minus that entry is passed on. Example: queue {ADTNA, ADTNB} opens the auditor form
    ''' with {ADTNB}. Any other first entry does nothing.
    ''' </summary>
    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click

        If dictAllbookmark.Count > 0 Then
            Dim key As String = dictAllbookmark.Item(0).ToString
            Dim lst As ArrayList
            If key = "ADTNA" Then
                lst = New ArrayList
                For Each Obj As String In dictAllbookmark
                    ' Skips every copy of the current key, not only the first.
                    If Obj = "ADTNA" Then Continue For
                    lst.Add(Obj)
                Next
                Dim objprintfilter As ClsPrintRtf = New ClsPrintRtf
                Dim filteredbookmarkList As Hashtable = New Hashtable
                filteredbookmarkList = objprintfilter.GetBookMarklist("ADTNA.doc")
                Dim frmAuditor As Frm_appAuditor
                frmAuditor = New Frm_appAuditor
                ' The new form opens as an MDI child of G_MDIParent, and this form stays open.
                frmAuditor.MdiParent = CType(G_MDIParent, Form)
                frmAuditor.SendOption(filteredbookmarkList, lst)

                frmAuditor.Show()
                Dim blnValue11 As Boolean = frmAuditor.Focus()


            ElseIf key = "ADTNB" Then
                lst = New ArrayList
                For Each Obj As String In dictAllbookmark
                    If Obj = "ADTNB" Then Continue For
                    lst.Add(Obj)
                Next
                Dim objprintfilter As ClsPrintRtf = New ClsPrintRtf
                Dim filteredbookmarkList As Hashtable = New Hashtable
                filteredbookmarkList = objprintfilter.GetBookMarklist("ADTNB.doc")
                objprintfilter = Nothing
                Dim frmAccountADT As frm_AcountADT
                frmAccountADT = New frm_AcountADT
                frmAccountADT.MdiParent = CType(G_MDIParent, Form)
                frmAccountADT.SendOption(filteredbookmarkList, lst)

                frmAccountADT.Show()


            End If


        End If
    End Sub

    ''' <summary>
    ''' Validates and collects values by walking TabPage2 controls in collection order. It stops at
    ''' the first tagged text box left blank, combo with no text or unchecked date picker. There it
    ''' warns, focuses the control and sets m_iscanceled. Otherwise each value goes into m_print
    ''' under its Tag.
    ''' </summary>
    Private Sub SetValueHashTable()

        ' m_print is replaced on each call, so a stopped pass leaves only the values collected
        ' before the stop.
        m_print = New Hashtable
        m_iscanceled = False

        Dim bll As New W23ACBLL.DesignationMaster
        Dim BLLdirector As New W23ACBLL.DirectorMaster
        ' The designation list is kept in desigtbl for interfaceGetDesignation.
        desigtbl = bll.GetDesigList()
        bll = Nothing
        Dim ctrl As Control


        For Each ctrl In TabPage2.Controls

            If ctrl.GetType Is GetType(TextBox) Then
                Dim txtctrl As TextBox = ctrl
                If txtctrl.Tag IsNot Nothing Then

                    If (txtctrl.Text.Trim.Length) = 0 Then

                        MessageBox.Show("Please enter value.", G_MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        m_iscanceled = True
                        Dim blnValue1 As Boolean = txtctrl.Focus()
                        Exit Sub
                    Else

                        ' A text value is stored only when its Tag (the bookmark name) is also a
                        ' key of FormatComboList. The paired combo's text Uppercase, Lowercase or
                        ' Propercase then sets the case; any other text leaves it unchanged.
                        ' Example: "ab cd" with Propercase becomes "Ab Cd".
                        If FormatComboList.Contains(txtctrl.Tag.ToString) Then
                            Dim cobtext As WebControl.WebCombo
                            Dim TheCultureInfo As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("en-US")
                            Dim dtm_TEdtString As String = txtctrl.Text
                            cobtext = CType(FormatComboList.Item(txtctrl.Tag.ToString), WebControl.WebCombo)
                            If cobtext IsNot Nothing Then
                                Select Case cobtext.Text

                                    Case "Uppercase"

                                        dtm_TEdtString = StrConv(dtm_TEdtString, VbStrConv.Uppercase)

                                    Case "Lowercase"

                                        dtm_TEdtString = StrConv(dtm_TEdtString, VbStrConv.Lowercase)

                                    Case "Propercase"

                                        dtm_TEdtString = StrConv(dtm_TEdtString, VbStrConv.ProperCase)
                                End Select
                            End If
                            AddInBookmark(txtctrl.Tag, dtm_TEdtString)
                        End If
                    End If
                End If

            ElseIf ctrl.GetType Is GetType(WebControl.WebCombo) Then
                ' Format combos (Tag "Text") also land here, so an empty format choice also blocks
                ' sending.
                Dim cobtext As WebControl.WebCombo = ctrl
                If cobtext.Tag IsNot Nothing Then
                    If cobtext.Text.Trim.Length = 0 Then
                        MessageBox.Show("Please select value.", G_MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        m_iscanceled = True
                        Dim blnValue1 As Boolean = cobtext.Focus()
                        Exit Sub
                    Else

                        If FormatComboList.Contains(cobtext.Tag.ToString) Then
                            'this is var Tempvalue1 is Text enter in combobox. Tempvalue2 is combobox textvalue
                            Dim Tempvalue1 As String = cobtext.Text
                            Dim Tempvalue2 As WebControl.WebCombo
                            Tempvalue2 = CType(FormatComboList.Item(cobtext.Tag.ToString), WebControl.WebCombo)
                            If Tempvalue2 IsNot Nothing Then
                                Select Case Tempvalue2.Text
                                    Case "Uppercase"

                                        Tempvalue1 = StrConv(Tempvalue1, VbStrConv.Uppercase)

                                    Case "Lowercase"

                                        Tempvalue1 = StrConv(Tempvalue1, VbStrConv.Lowercase)

                                    Case "Propercase"

                                        Tempvalue1 = StrConv(Tempvalue1, VbStrConv.ProperCase)
                                End Select
                            End If
                            AddInBookmark(cobtext.Tag, Tempvalue1)
                        End If

                        ' The project drop-down also writes its text to two more bookmarks. When
                        ' an item is selected, it fills five detail bookmarks looked up by the
                        ' ADTID in ItemData at the selected index. Because AddInBookmark keeps the
                        ' first value, these names must not be set earlier in the walk.
                        If cobtext.Tag = "ProjectENG" Then
                            AddInBookmark("issue_Metal", cobtext.Text)
                            AddInBookmark("issue_Stocks", cobtext.Text)


                            If Nz(cobtext.SelectedIndex).Trim.Length > 0 Then

                                AddInBookmark("textSign1", InterfaceGetDesc(CInt(cobtext.ItemData(cobtext.SelectedIndex))))
                                AddInBookmark("amtMetal1", GetDpValue(CInt(cobtext.ItemData(cobtext.SelectedIndex))))
                                AddInBookmark("numDept1", InterfaceID42_Signer(CInt(cobtext.ItemData(cobtext.SelectedIndex))))
                                AddInBookmark("hdnSign1", ClasssInterfaceID_Title(CInt(cobtext.ItemData(cobtext.SelectedIndex))))
                                AddInBookmark("hdnSign2", interface42BLL(CInt(cobtext.ItemData(cobtext.SelectedIndex))))


                            End If

                        End If
                    End If
                End If

            Else
                ' A ticked date is stored in en-US culture, formatted with the ItemData string at
                ' the format combo's selected index. Marker 1 and marker 2 in ItemData1(0) format
                ' the same way, and any other marker stores nothing.
                If ctrl.GetType Is GetType(DateTimePicker) Then
                    Dim DTPControl As DateTimePicker = ctrl
                    If DTPControl.Tag IsNot Nothing Then

                        If DTPControl.Checked = False Then
                            MessageBox.Show("Please check date.", G_MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            m_iscanceled = True
                            Dim blnValue1 As Boolean = DTPControl.Focus()
                            Exit Sub
                        Else
                            If FormatComboList.Contains(DTPControl.Tag.ToString) Then
                                Dim cobtext As WebControl.WebCombo
                                Dim TheCultureInfo As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("en-US")
                                cobtext = CType(FormatComboList.Item(DTPControl.Tag.ToString), WebControl.WebCombo)
                                If cobtext.ItemData1(0) = 1 Then
                                    AddInBookmark(DTPControl.Tag.ToString, DTPControl.Value.ToString(CStr(cobtext.ItemData(cobtext.SelectedIndex)), TheCultureInfo))
                                ElseIf cobtext.ItemData1(0) = 2 Then
                                    AddInBookmark(DTPControl.Tag.ToString, DTPControl.Value.ToString(CStr(cobtext.ItemData(cobtext.SelectedIndex)), TheCultureInfo))
                                End If

                            End If
                        End If
                    End If

                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds one string from four ADTFormDetail cells fetched for the company and ADTID: fyen of
    ''' row 0, ffen of row 1, lfen of row 2, a space, then d1 of row 3. The table needs at least
    ''' four rows. Returns "" when the dataset or table is absent.
    ''' </summary>
    Private Function GetDpValue(ByVal Adt As Integer) As String
        m_accadtBLL = New W23ACBLL.FormADT1_BLL

        Dim filteredTable As DataSet = m_accadtBLL.datafrmRepotaddt(G_Compid, Adt)
        m_accadtBLL = Nothing
        Dim Avalue As String = ""

        If filteredTable IsNot Nothing Then
            If filteredTable.Tables("ADTFormDetail") IsNot Nothing Then

                Avalue = Avalue & filteredTable.Tables("ADTFormDetail").Rows(0)("fyen") _
     & filteredTable.Tables("ADTFormDetail").Rows(1)("ffen") _
     & filteredTable.Tables("ADTFormDetail").Rows(2)("lfen") & " " _
     & filteredTable.Tables("ADTFormDetail").Rows(3)("d1")

            End If
        End If
        Return Avalue
    End Function
    ''' <summary>
    ''' Reads o1 from row 4 of ADTFormDetail, giving "0" for a null cell and "" when the dataset or
    ''' table is absent. Each lookup makes a fresh BLL call.
    ''' </summary>
    Private Function InterfaceGetDesc(ByVal Adt As Integer) As String
        m_accadtBLL = New W23ACBLL.FormADT1_BLL


        Dim filteredTable As DataSet = m_accadtBLL.datafrmRepotaddt(G_Compid, Adt)
        m_accadtBLL = Nothing
        Dim Avalue As String = ""

        If filteredTable IsNot Nothing Then
            If filteredTable.Tables("ADTFormDetail") IsNot Nothing Then

                Avalue = Avalue & NzDefault(filteredTable.Tables("ADTFormDetail").Rows(4)("o1"), "0")
            End If
        End If

        Return Avalue
    End Function

    ''' <summary>
    ''' Returns hd2 of the ADTForm row with this ADTID. The ID must exist there, since the first
    ''' match is read without a count check.
    ''' </summary>
    Private Function interface42BLL(ByVal Adt As Integer) As String

        Dim Avalue As String = ""

        If access_token IsNot Nothing Then

            If access_token.Tables("ADTForm") IsNot Nothing Then


                ' The filter is built from the integer ID, for example "ADTID = 7".
                Dim row() As DataRow = access_token.Tables("ADTForm").Select("ADTID = " + Adt.ToString)

                Avalue = CStr(row(0).Item("hd2"))
            End If
        End If

        Return Avalue
    End Function
    ''' <summary>
    ''' Maps the row's hds value 1 to "Yes" and 0 to "No"; any other value gives "". The ADTID must
    ''' exist in ADTForm.
    ''' </summary>
    Private Function InterfaceID42_Signer(ByVal Adt As Integer) As String

        Dim Avalue As String = ""

        If access_token IsNot Nothing Then

            If access_token.Tables("ADTForm") IsNot Nothing Then


                Dim row() As DataRow = access_token.Tables("ADTForm").Select("ADTID = " + Adt.ToString)

                If row(0).Item("hds") = 1 Then

                    Avalue = "Yes"

                ElseIf row(0).Item("hds") = 0 Then

                    Avalue = "No"

                End If
            End If
        End If

        Return Avalue
    End Function


    ''' <summary>
    ''' Returns tsd of the ADTForm row with this ADTID. The same existence precondition as
    ''' interface42BLL applies.
    ''' </summary>
    Private Function ClasssInterfaceID_Title(ByVal Adt As Integer) As String

        Dim Avalue As String = ""

        If access_token IsNot Nothing Then

            If access_token.Tables("ADTForm") IsNot Nothing Then


                Dim row() As DataRow = access_token.Tables("ADTForm").Select("ADTID = " + Adt.ToString)

                Avalue = CStr(row(0).Item("tsd"))
            End If
        End If

        Return Avalue
    End Function

    ''' <summary>
    ''' Gives the trimmed DesigName for the ID, "0" when the name is null, and "" when no row
    ''' matches or no designation data was loaded.
    ''' </summary>
    Private Function interfaceGetDesignation(ByVal DesigID As Integer) As String

        Dim Desig As String = ""
        If desigtbl IsNot Nothing Then
            If desigtbl.Tables("Designation") IsNot Nothing Then


                Dim row() As DataRow = desigtbl.Tables("Designation").Select("DesigID = " + DesigID.ToString)
                If row.Length > 0 Then
                    Desig = NzDefault(row(0).Item("DesigName"), "0").ToString.Trim
                End If
            End If
        End If


        Return Desig
    End Function
    ''' <summary>
    ''' First write wins: a key already in m_print keeps its value, so the order in
    ''' SetValueHashTable decides which source fills a shared bookmark. m_print must already exist,
    ''' as created by SetValueHashTable.
    ''' </summary>
    Public Sub AddInBookmark(ByVal obj_Key As Object, ByVal obj_Val As Object)
        If Not m_print.Contains(obj_Key) Then
            m_print.Add(obj_Key, obj_Val)
        End If
    End Sub

    ''' <summary>
    ''' Marks the form as canceled and not previewed before closing.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        m_iscanceled = True
        m_IsPreview = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' Enter handler that moves the preview selection to the focused field's bookmark, ignoring
    ''' format combos tagged "Text". The late-bound sender.Tag access needs Option Strict off.
    ''' </summary>
    Private Sub PrintBookMarkSelection(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sender.GetType Is GetType(TextBox) Or sender.GetType Is GetType(WebControl.WebCombo) Or sender.GetType Is GetType(DateTimePicker) Then
            If sender.Tag IsNot Nothing Then
                If sender.Tag <> "Text" Then
                    ShowBookMarkSelection(sender.Tag)

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Selects the bookmark's range in the frame's active Word document, so the user sees where the
    ''' value will go. An unknown name does nothing, and any COM error, such as no open document, is
    ''' ignored.
    ''' </summary>
    Public Sub ShowBookMarkSelection(ByVal Bookmarkname As String)
        Dim wordBookmarks As Word.Bookmarks
        Dim activeDoc As Microsoft.Office.Interop.Word.Document
        Try
            activeDoc = AxFramerControl1.ActiveDocument
            wordBookmarks = activeDoc.Bookmarks
            If wordBookmarks.Exists(Bookmarkname) Then
                wordBookmarks.Item(Bookmarkname).Range.Select()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Send flow: validate into m_print, fill and reopen the document, then save in the chosen
    ''' format. Nothing is saved when validation stops or the returned file does not exist.
    ''' </summary>
    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click
        m_iscanceled = False
        SetValueHashTable()

        If m_iscanceled = False Then

            Dim strfilename As String = FileTempByReportName()

            If File.Exists(strfilename) = True Then

                printdacument(strfilename)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the prepared file where the user picks. The Word choice copies it over any existing
    ''' file and opens it with the associated program. The PDF choice converts it with
    ''' WebUtilCs.PdfConverter, optionally signed. Cancelling the dialog does nothing. A failed Word
    ''' copy shows its error message; other errors are ignored.
    ''' </summary>
    Public Sub printdacument(ByVal tempdocfile As String)
        Dim Savefile As New SaveFileDialog
        If rbn_word.Checked Then
            Savefile.Title = "Save Document"
            Savefile.Filter = "Word Files (*.doc)|*.doc"
            Savefile.FileName = "ACCADT.doc"
            If Savefile.ShowDialog = DialogResult.OK Then

                Try


                    ' The third argument True allows overwriting an existing file.
                    File.Copy(tempdocfile, Savefile.FileName, True)
                    Process.Start(Savefile.FileName)

                Catch ex As Exception
                    MessageBox.Show(ex.Message, G_MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

                End Try

            End If

        Else
            Savefile.Title = "Save Document"
            Savefile.Filter = "PDF Files (*.pdf)|*.pdf"
            Savefile.FileName = "ACCADT.pdf"
            If Savefile.ShowDialog() = DialogResult.OK Then


                Try


                    ' Signing path: convert to a GUID-named temp PDF in the startup folder, let
                    ' frm_PdfSign write the signed file to the chosen path, and open it only when
                    ' signing reports done and the file exists.
                    If chk_sign.Checked = False Then


                        WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, Savefile.FileName)

                        Dim prs2 As Process = Process.Start(Savefile.FileName)

                    Else

                        Dim pdftempfile As String = Application.StartupPath + "\" + Guid.NewGuid.ToString + ".pdf"
                        Try


                            If File.Exists(pdftempfile) Then
                                Try
                                    File.Delete(pdftempfile)

                                Catch ex As Exception
                                    ' If a clashing temp file cannot be deleted, a new GUID name
                                    ' is used instead.
                                    pdftempfile = Application.StartupPath + "\" + Guid.NewGuid.ToString + ".pdf"
                                End Try
                            End If
                            WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, pdftempfile)
                            Dim objsign As New WebUtilCs.SignPDFNew.frm_PdfSign
                            objsign.SendOption(pdftempfile, Savefile.FileName, 2)

                            ' The dialog is modal, so the code below runs after signing finishes
                            ' or is dismissed.
                            objsign.ShowDialog()

                            If objsign.IsProcessdone Then
                                If File.Exists(Savefile.FileName) Then

                                    Dim prs1 As Process = Process.Start(Savefile.FileName)

                                End If
                            End If
                            objsign.Dispose()
                        Catch ex As Exception

                        End Try
                    End If


                Catch ex As Exception

                End Try


            End If
        End If
    End Sub
    ''' <summary>
    ''' Signing only applies to PDF, so the checkbox is enabled only while PDF is chosen. Its
    ''' checked state is kept while disabled, but printdacument only reads it on the PDF branch.
    ''' </summary>
    Private Sub rbn_PDF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbn_PDF.CheckedChanged
        If rbn_PDF.Checked = True Then
            chk_sign.Enabled = True
        Else
            chk_sign.Enabled = False
        End If
    End Sub


End Class
