' Members that the pieces of frm_GenerateXmlNew use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New); PlaceItems places the items' ones.
Partial Class frm_GenerateXmlNew
    ' The signing positions' texts, as their names read.
    Private Const Affixing_Company_Seal_Manually As String = "Affixing Company Seal Manually"
    Private ApprovalStatus_In_Progress As Object
    Private CbBcuOption As Object
    Private Function CnvsinglecompTb(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private ConstDatasetTable As Object
    Private ConstDatasetTable1 As Object
    Private ConstFilterName As Object
    Private ConstNullReplace As Object
    Private ConstNullReplaceTag As Object
    Private ConstQuoteOperator As Object
    Private ConstTagCode As Object
    Private ConstTagDescName As Object
    Private ConstTagFYCode As Object
    Private ConstTagName As Object
    Private ConstTagSubType As Object
    Private ConstTagType As Object
    Private ConstnTablefinYear As Object
    Private DIEU_KIEN_ID As Object
    Private DIEU_KIEN_VT As Object
    Private DataTypeBoolean As Object
    Private DataTypeDatetime As Object
    Private DataTypeMonetary As Object
    Private DataTypeString As Object
    Private FIELD_COMPANY_MST As Object
    Private FIELD_COUNTRY As Object
    Private FIELD_COUNTY As Object
    Private FIELD_PROVINCES As Object
    Private FIELD_PROVINCE_NAME As Object
    Private FIELD_STREET As Object
    Private FIELD_TAXCODE As Object
    Private FILED_WEBSITE As Object
    Private Sub FillAuditorDetails()
    End Sub
    Private Sub FillFinPeriodsPrev()
    End Sub
    ' The items saved for the year and form type come back into their controls.
    Private Sub FillFormdetails()
        ' FormDataSet is replaced first because LoadSavedData reads only that field. The rows are
        ' fetched for the year id in frmid, the current company id from Srch.Cin and the form type
        ' as text. If GetData returns Nothing or a set without tblGeneralInfo, LoadSavedData exits
        ' and the controls keep whatever they held.
        FormDataSet = New W23ACBLL.GeneralInfo_BLL().GetData(frmid, Srch.Cin, CStr(strFormtype))
        LoadSavedData()
    End Sub
    Private Sub FillFormdetailsPrev()
    End Sub
    Private Sub FillGridBoardrptPrev()
    End Sub
    Private Sub FillPrevFinPeriods()
    End Sub
    Friend NotInheritable Class FormObjects
        Public Shared frmDirectorMas As Object
        Public Shared frmMain As Object
    End Class
    Private Function FunctionShowdirect(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    ' The AOC-4 XML of the values saved on this screen for the year chosen, written beside the program
    ' (XmlData_<date-time>.xml, as GenerateXmlAbredam names it); its summary then opens.
    Private Sub GenerateXml()
        ' The name carries the local time to the second, ddMMyyyyHHmmss being fourteen digits, so
        ' two generations within the same second get the same path. Application.StartupPath is the
        ' folder of the running program.
        Dim strXmlPath As String = Application.StartupPath & "\XmlData_" & DateTime.Now.ToString("ddMMyyyyHHmmss") & ".xml"
        ' The generator is built for the chosen year id. GetXmlData collects the values for the
        ' form type before GenerateXml writes the file, and Summary is read only after both have
        ' run.
        Dim objGenerateXml As New cls_Generatexml_FormAOC4(frmid)
        objGenerateXml.GetXmlData(CStr(strFormtype))
        objGenerateXml.GenerateXml(strXmlPath)
        ' The summary window takes this form's MdiParent so it opens in the same MDI container; if
        ' this form has none, the summary opens as a top-level window.
        Dim frm As New frm_ViewSummary
        frm.MdiParent = MdiParent
        ' Sendoption gets the form code, the generator's summary, the written XML path and the
        ' path of a database file under the program's clientdb folder; the last argument is left
        ' empty.
        frm.Sendoption("AOC4", objGenerateXml.Summary, strXmlPath, Application.StartupPath & "\clientdb\reg.mdf", "")
        frm.Show()
    End Sub
    Friend NotInheritable Class GenerateXmlDa
        Public Shared Function AddquoteIn(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Private Function GetFormattedText(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function GetNumberText(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function IsNewSubsidiaryForm() As Object
        Return Nothing
    End Function
    Private Sub LoadComboItem(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    ''' <summary>Shows a combo's stored value the way ShowDataText does for a text box.</summary>
    Private Sub LoadComboValue(ByVal lbl As Label, ByVal cbo As ComboBox)
        ' Both the list set and its table must exist, otherwise the combo is left untouched. Only
        ' the first row that matches is used.
        If dsList IsNot Nothing AndAlso dsList.Tables(obj.str.TABLECODE) IsNot Nothing Then
            ' The filter is built as prefix, the label's Tag, then suffix, so the label must carry
            ' its item name in Tag before this runs.
            Dim selRow() As DataRow = dsList.Tables(obj.str.TABLECODE).Select(obj.str.FIELD_FOR_CRITERIA & lbl.Tag & obj.str.SELECT_DATAROW_CRITERIA)
            If selRow.Length > obj.int.ZERO Then
                ' CStr needs a non-null stored value. Trim removes the padding a fixed-width
                ' column can carry.
                cbo.Text = CStr(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE)).Trim
                ' Tag becomes 0, which SaveElement for a combo later sends as the row ID in place
                ' of DIEU_KIEN_ID.
                cbo.Tag = obj.int.ZERO
            End If
        End If
    End Sub
    Private Sub LoadCombo_SecPan()
    End Sub
    Private Sub LoadNewData()
    End Sub
    ' Each saved item (oldest first, so the latest stays) into the inputs of the label whose Tag is
    ' its name, as its save wrote it: a choice's number picks its radio, a date is yyyyMMdd.
    Private Sub LoadSavedData()
        ' Without the general-info table there is nothing to apply and every control keeps its
        ' current value.
        If FormDataSet Is Nothing OrElse FormDataSet.Tables("tblGeneralInfo") Is Nothing Then Exit Sub
        ' Rows are keyed by their label's Tag, ignoring case, so a saved name like "info07" still
        ' finds Info07. ToDictionary throws ArgumentException if two rows share a name, so every
        ' item name in ItemRows must be unique.
        Dim rows = ItemRows().ToDictionary(Function(r) CStr(r(0).Tag), StringComparer.OrdinalIgnoreCase)
        ' An empty filter with sort "ID" returns every row in ascending ID. When one element name
        ' was saved more than once, the row with the highest ID is applied last and wins.
        For Each saved As DataRow In FormDataSet.Tables("tblGeneralInfo").Select("", "ID")
            Dim row As Control() = Nothing
            ' Saved names that match no row are skipped silently. A missing or DBNull name becomes
            ' "", which matches nothing.
            If Not rows.TryGetValue(CStr(CheckNullValue(saved("Elementname"), "")), row) Then Continue For
            Dim data As String = CStr(CheckNullValue(saved("Data"), ""))
            ' Index 0 is the label, so inputs start at 1. Their order is the one ItemRows built:
            ' prefix ctl, txt, cbo, rdo, and within each the suffixes "", a, b, c.
            For i As Integer = 1 To row.Length - 1
                If TypeOf row(i) Is RadioButton Then
                    ' A choice is stored as the 1-based position of its radio. Data "2" on a
                    ' Yes/No row ticks the second radio and clears the first. Data "" gives Val 0,
                    ' so every radio in the row is cleared.
                    DirectCast(row(i), RadioButton).Checked = (i = Val(data))
                ElseIf TypeOf row(i) Is DateTimePicker Then
                    ' A stored date is an eight-digit yyyyMMdd number, so Val is positive and the
                    ' text is converted. "" or "0" leaves the picker's value alone.
                    If Val(data) > 0 Then DirectCast(row(i), DateTimePicker).Value = WebControlCS.UtilHelper.NumberToDate(data)
                    ' The tick mirrors whether a date was stored, so an empty value shows as an
                    ' unticked picker and saves no date again.
                    DirectCast(row(i), DateTimePicker).Checked = Val(data) > 0
                Else
                    ' Text boxes and combos take the stored text as it is; a DBNull becomes "".
                    row(i).Text = data
                End If
            Next
        Next
    End Sub
    Friend NotInheritable Class M_SysEntity
        Public Shared MsgBoxPromtMessage As Object
    End Class
    Private Const Manual_Sign As String = "Manual Sign"
    Private Const Msg_save As String = "Data saved successfully."
    Private NAME_REP_OBJECTINFOR As Object
    Private Const Net_Images_Filing_Electronically_using_digital_Signature_Certificate As String = "Net Images Filing Electronically using Digital Signature Certificate"
    Private ObjGenInfldsignPrev As Object
    Private Province As Object
    Private Sub RefreshAuditorControls()
    End Sub
    Private Sub RefreshGeneralInfo()
    End Sub
    Private Function Remove3Half_Percent(ByVal p1 As Object, Optional ByVal p2 As Object = Nothing, Optional ByVal p3 As Object = Nothing) As Object
        Return Nothing
    End Function
    Friend NotInheritable Class ReportConstant
        Public Shared AuditorsReportCorrectID As Object
    End Class
    Friend NotInheritable Class ResourceRKEA_AUD
        Public Shared Common_labelAudittag0_Text As Object
        Public Shared Common_labelHeading_Text As Object
        Public Shared Common_labelState_Text As Object
        Public Shared Common_labelAudittag0_Text0 As Object
        Public Shared Common_LabelHead_Text As Object
    End Class
    ' The AOC-4 sections of the designer (capital and members; financial year, balance sheet and AGM;
    ' CAG comments; other particulars), each item saved under its label's name (the designer gives the
    ' labels no Tag), in the same save as the general items.
    Private Function Item(ByVal lbl As Label, ByVal name As String) As Label
        ' Returns the same label so the call nests inside Row or SaveElement. The names given here
        ' and in the SaveGeneralInfoSection methods must match each other, or a saved value is
        ' never found on reload.
        lbl.Tag = name
        Return lbl
    End Function
    ' The screen's items as rows: the label (its Tag the item's name) and the inputs its save reads;
    ' the general and company items by their fields' names, then the sections above.
    Private Function ItemRows() As List(Of Control())
        ' Each row's first element is its label and the rest are its inputs; LoadSavedData and
        ' PlaceItems both rely on this shape.
        Dim rows As New List(Of Control())
        ' 45 Info names, 15 Company names, then Country and Province: 62 candidates. The "00"
        ' format pads, so 7 becomes "Info07", matching the control names.
        Dim names = Enumerable.Range(1, 45).Select(Function(i) "Info" & i.ToString("00")).Concat(
            Enumerable.Range(1, 15).Select(Function(i) "Company" & i.ToString("00"))).Concat({"Country", "Province"})
        For Each n As String In names
            ' FormControl returns Nothing when no control of that name exists, and the item is
            ' then left out of every row list.
            Dim lbl As Control = FormControl("lbl" & n)
            If lbl Is Nothing Then Continue For
            ' A Tag already set, whether by the designer or by the declarations below, is kept;
            ' only an empty Tag gets the bare name.
            If lbl.Tag Is Nothing Then lbl.Tag = n
            ' Sixteen candidate names are tried per item, e.g. ctlInfo01, txtInfo01, and for
            ' Info29 rdoInfo29a, rdoInfo29b, rdoInfo29c. A name with no control is dropped, so
            ' Info29's radios land at positions 1 to 3.
            rows.Add({lbl}.Concat(From p In {"ctl", "txt", "cbo", "rdo"}, x In {"", "a", "b", "c"}
                                 Let c = FormControl(p & n & x) Where c IsNot Nothing Select c).ToArray())
        Next
        ' The fixed sections follow the generated items in this order, which is also their order
        ' on the page that PlaceItems lays out.
        rows.AddRange({
            Row(Item(lbl_frmAuthCapital, "frmAuthCapital"), txt_frmAuthCapital),
            Row(Item(lbl_frmNumOfMembers, "frmNumOfMembers"), txt_frmNumOfMembers),
            Row(Item(lbl_finyearPeriodFRom, "finyearPeriodFRom"), dt_finyearPeriodFRom),
            Row(Item(lbl_finyearPeriodTo, "finyearPeriodTo"), dt_finyearPeriodTo),
            Row(Item(lbl_frmBalanceShtDate, "frmBalanceShtDate"), dt_frmBalanceShtDate),
            Row(Item(lbl_frmBalanceShtApprDate, "frmBalanceShtApprDate"), dt_frmBalanceShtApprDate),
            Row(Item(lbl_frmBoardOfDirsDate, "frmBoardOfDirsDate"), dt_frmBoardOfDirsDate),
            Row(Item(lbl_frmWhthrAGMHeld, "frmWhthrAGMHeld"), rb_frmWhthrAGMHeldYes, rb_frmWhthrAGMHeldNO),
            Row(Item(lbl_frmAGMDate, "frmAGMDate"), dt_frmAGMDate),
            Row(Item(lbl_frmDueDateAGM, "frmDueDateAGM"), dt_frmDueDateAGM),
            Row(Item(lbl_frmWhthrExtnsn, "frmWhthrExtnsn"), rb_frmWhthrExtnsnYes, rb_frmWhthrExtnsnNo),
            Row(Item(lbl_dueAGM_Grant_Extension, "dueAGM_Grant_Extension"), dt_dueAGM_Grant_Extension),
            Row(Item(lbl_Whtr_CAG_Sec_619_3, "Whtr_CAG_Sec_619_3"), rb_Whtr_CAG_Sec_619_3_Yes, rb_Whtr_CAG_Sec_619_3_No),
            Row(Item(lbl_CAG_Section619_4, "CAG_Section619_4"), rb_CAG_Section619_4Yes, rb_CAG_Section619_4No, rb_CAG_Section619_4NA),
            Row(Item(lbl_Whtr_CAG_Sec_619_5, "Whtr_CAG_Sec_619_5"), rb_Whtr_CAG_Sec_619_5_Yes, rb_Whtr_CAG_Sec_619_5_No),
            Row(Item(lbl_provide_Detail_Of_Cmnt, "provide_Detail_Of_Cmnt"), txt_provide_Detail_Of_Cmnt),
            Row(Item(lbl_Directorreply_CAG_of_India, "Directorreply_CAG_of_India"), txt_Directorreply_CAG_of_India),
            Row(Item(lbl_Whthr_mandated_Cntrl_Govt_sec233B, "Whthr_mandated_Cntrl_Govt_sec233B"), rb_Whthr_mandated_Cntrl_Govt_sec233B_Yes, rb_Whthr_mandated_Cntrl_Govt_sec233B_No),
            Row(Item(lbl_Whthr_maintnance_sec_209_D, "Whthr_maintnance_sec_209_D"), rb_Whthr_maintnance_sec_209_D_Yes, rb_Whthr_maintnance_sec_209_D_No),
            Row(Item(lbl_Names_Prdct_actvty_Group, "Names_Prdct_actvty_Group"), txt_Names_Prdct_actvty_Group),
            Row(Item(lbl_Pre_reprting_perd_from, "Pre_reprting_perd_from"), dt_Pre_reprting_perd_from),
            Row(Item(lbl_Pre_reprting_perd_to, "Pre_reprting_perd_to"), dt_Pre_reprting_perd_to),
            Row(Item(lbl_IsAudtrReptQualfd, "IsAudtrReptQualfd"), rb_IsAudtrReptQualfd_Yes, rb_IsAudtrReptQualfd_NO),
            Row(Item(lbl_WhthrCmpnyOrderAppl, "WhthrCmpnyOrderAppl"), rb_WhthrCmpnyOrderAppl_Yes, rb_WhthrCmpnyOrderAppl_No),
            Row(Item(lbl_SRN_AOC, "SRN_AOC"), Txt_SrnAoc),
            Row(Item(lbl_Srn, "Srn_INC"), txt_Srn_INC)})
        Return rows
    End Function
    ''' <summary>
    ''' The ParamArray is returned as it stands, giving a literal way to write a label-then-inputs
    ''' row.
    ''' </summary>
    Private Function Row(ByVal ParamArray controls() As Control) As Control()
        Return controls
    End Function
    Private Function FormControl(ByVal name As String) As Control
        ' WithEvents variables are exposed as properties, which is why the lookup searches
        ' properties declared on this class. The name match is case-sensitive.
        Dim p = Me.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
        ' A missing property, or one holding something other than a Control, yields Nothing.
        Return If(p Is Nothing, Nothing, TryCast(p.GetValue(Me), Control))
    End Function
    ' The items placed a row each on a scrolling page over the designer's unplaced controls (each
    ' label captioned with its item's name, a row's radios one choice), Save and Generate above it.
    Private Sub PlaceItems()
        ' Every control-typed, non-indexed property of this class is read, and each control
        ' instance is mapped to one property name. Indexers are left out because GetValue without
        ' index arguments would throw on them.
        Dim names = Me.GetType().GetProperties(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly).
            Where(Function(p) GetType(Control).IsAssignableFrom(p.PropertyType) AndAlso p.GetIndexParameters().Length = 0).
            Select(Function(p) New With {.c = TryCast(p.GetValue(Me), Control), .n = p.Name}).Where(Function(x) x.c IsNot Nothing).
            GroupBy(Function(x) x.c).ToDictionary(Function(g) g.Key, Function(g) g.First().n)
        Dim bar As New Panel With {.Dock = DockStyle.Top, .Height = 40}
        Dim page As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        ' The fill panel is brought to the front last so docking gives it the space left after the
        ' 40-pixel top bar. As the front-most control it also covers the designer's own layout.
        Controls.Add(bar) : bar.BringToFront() : Controls.Add(page) : page.BringToFront()
        ' Adding the buttons to the bar takes them away from their previous parent, so they appear
        ' only above the page.
        btn_Save.Text = "Save" : btn_Save.SetBounds(10, 8, 100, 26) : bar.Controls.Add(btn_Save)
        BtnGenerate.Text = "Generate XML" : BtnGenerate.SetBounds(120, 8, 120, 26) : bar.Controls.Add(BtnGenerate)
        ' Row k sits at y = 8 + 30k, so the third row (k = 2) is at 68 and its label at 71 for
        ' vertical centring.
        Dim y As Integer = 8
        For Each row As Control() In ItemRows()
            ' names(...) throws KeyNotFoundException for a control no property refers to. Every
            ' row control comes from a property, so each lookup has a key.
            row(0).Name = names(row(0)) : row(0).Text = CStr(row(0).Tag) : row(0).SetBounds(10, y + 3, 260, 20)
            ' Each row's inputs share their own panel, and radio exclusivity is per container, so
            ' the radios of one row form a single choice apart from every other row.
            Dim inputs As New Panel With {.Bounds = New Rectangle(280, y, 700, 26)}
            Dim x As Integer = 0
            For Each c As Control In row.Skip(1)
                c.Name = names(c)
                ' A radio is captioned with its property name, e.g. rb_frmWhthrAGMHeldYes, so the
                ' choices read apart.
                If TypeOf c Is RadioButton Then c.Text = c.Name
                ' A date is entered by ticking it: one left unticked saves no date.
                If TypeOf c Is DateTimePicker Then DirectCast(c, DateTimePicker).ShowCheckBox = True : DirectCast(c, DateTimePicker).Checked = False
                ' Radios are 230 wide and other inputs 320, each followed by a 5-pixel gap. Three
                ' radios sit at 0, 235 and 470, ending at 700, the panel's width; two other inputs
                ' sit at 0 and 325.
                c.SetBounds(x, 0, If(TypeOf c Is RadioButton, 230, 320), 24) : inputs.Controls.Add(c) : x += c.Width + 5
            Next
            ' The label goes on the page itself, its inputs in the row panel beside it at x 280.
            page.Controls.Add(row(0)) : page.Controls.Add(inputs) : y += 30
        Next
    End Sub
    Private Sub SaveGeneralInfoSection2()
        ' Each call tags the label with the item name before saving, so the saved element name
        ' equals the key LoadSavedData looks up.
        SaveElement(Item(lbl_frmAuthCapital, "frmAuthCapital"), txt_frmAuthCapital)
        SaveElement(Item(lbl_frmNumOfMembers, "frmNumOfMembers"), txt_frmNumOfMembers)
    End Sub
    Private Sub SaveGeneralInfoSection3()
        ' The save order follows the screen's rows. Each SaveElement call sends one item on its
        ' own, so the order does not affect what is stored.
        SaveElement(Item(lbl_finyearPeriodFRom, "finyearPeriodFRom"), dt_finyearPeriodFRom)
        SaveElement(Item(lbl_finyearPeriodTo, "finyearPeriodTo"), dt_finyearPeriodTo)
        SaveElement(Item(lbl_frmBalanceShtDate, "frmBalanceShtDate"), dt_frmBalanceShtDate)
        SaveElement(Item(lbl_frmBalanceShtApprDate, "frmBalanceShtApprDate"), dt_frmBalanceShtApprDate)
        SaveElement(Item(lbl_frmBoardOfDirsDate, "frmBoardOfDirsDate"), dt_frmBoardOfDirsDate)
        SaveElement(Item(lbl_frmWhthrAGMHeld, "frmWhthrAGMHeld"), rb_frmWhthrAGMHeldYes, rb_frmWhthrAGMHeldNO)
        SaveElement(Item(lbl_frmAGMDate, "frmAGMDate"), dt_frmAGMDate)
        SaveElement(Item(lbl_frmDueDateAGM, "frmDueDateAGM"), dt_frmDueDateAGM)
        SaveElement(Item(lbl_frmWhthrExtnsn, "frmWhthrExtnsn"), rb_frmWhthrExtnsnYes, rb_frmWhthrExtnsnNo)
        SaveElement(Item(lbl_dueAGM_Grant_Extension, "dueAGM_Grant_Extension"), dt_dueAGM_Grant_Extension)
    End Sub
    Private Sub SaveGeneralInfoSection4()
        ' The CAG section's names are the same strings ItemRows gives these labels; changing one
        ' side alone orphans the saved values.
        SaveElement(Item(lbl_Whtr_CAG_Sec_619_3, "Whtr_CAG_Sec_619_3"), rb_Whtr_CAG_Sec_619_3_Yes, rb_Whtr_CAG_Sec_619_3_No)
        ApplyElement(Item(lbl_CAG_Section619_4, "CAG_Section619_4"), rb_CAG_Section619_4Yes, rb_CAG_Section619_4No, rb_CAG_Section619_4NA)
        SaveElement(Item(lbl_Whtr_CAG_Sec_619_5, "Whtr_CAG_Sec_619_5"), rb_Whtr_CAG_Sec_619_5_Yes, rb_Whtr_CAG_Sec_619_5_No)
        SaveElement(Item(lbl_provide_Detail_Of_Cmnt, "provide_Detail_Of_Cmnt"), txt_provide_Detail_Of_Cmnt)
        SaveElement(Item(lbl_Directorreply_CAG_of_India, "Directorreply_CAG_of_India"), txt_Directorreply_CAG_of_India)
    End Sub
    Private Sub SaveGeneralInfoSection5()
        ' Srn_INC is saved from lbl_Srn, so the stored name and the label's name differ on purpose
        ' and must stay paired in ItemRows.
        SaveElement(Item(lbl_Whthr_mandated_Cntrl_Govt_sec233B, "Whthr_mandated_Cntrl_Govt_sec233B"), rb_Whthr_mandated_Cntrl_Govt_sec233B_Yes, rb_Whthr_mandated_Cntrl_Govt_sec233B_No)
        SaveElement(Item(lbl_Whthr_maintnance_sec_209_D, "Whthr_maintnance_sec_209_D"), rb_Whthr_maintnance_sec_209_D_Yes, rb_Whthr_maintnance_sec_209_D_No)
        SaveElement(Item(lbl_Names_Prdct_actvty_Group, "Names_Prdct_actvty_Group"), txt_Names_Prdct_actvty_Group)
        SaveElement(Item(lbl_Pre_reprting_perd_from, "Pre_reprting_perd_from"), dt_Pre_reprting_perd_from)
        SaveElement(Item(lbl_Pre_reprting_perd_to, "Pre_reprting_perd_to"), dt_Pre_reprting_perd_to)
        SaveElement(Item(lbl_IsAudtrReptQualfd, "IsAudtrReptQualfd"), rb_IsAudtrReptQualfd_Yes, rb_IsAudtrReptQualfd_NO)
        SaveElement(Item(lbl_WhthrCmpnyOrderAppl, "WhthrCmpnyOrderAppl"), rb_WhthrCmpnyOrderAppl_Yes, rb_WhthrCmpnyOrderAppl_No)
        SaveElement(Item(lbl_SRN_AOC, "SRN_AOC"), Txt_SrnAoc)
        SaveElement(Item(lbl_Srn, "Srn_INC"), txt_Srn_INC)
    End Sub
    Private Section379 As Object
    Private Section380_14 As Object
    Private Section380_9 As Object
    Private Section380_OPTIONAL As Object
    Private Section381_2 As Object
    Private Section382 As Object
    Private Section383 As Object
    Friend NotInheritable Class Srch
        ' The company worked on.
        Public Shared ReadOnly Property Cin As Integer
            Get
                ' Read on every access, so a change of company is seen at once.
                Return CLSCompny.c_CompId
            End Get
        End Property
        ' The financial year worked on.
        Public Shared Function FinYearId() As Integer
            ' Returns the shared FinYear each time it is called; nothing is cached here.
            Return FinYear
        End Function
    End Class
    Private Sub UpdateGridviewCell(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object)
    End Sub
    ''' <summary>
    ''' Under LoadSavedData's rule a stored "1" ticks a row's first radio, "2" its second and "3"
    ''' its third; "" and "0" tick none.
    ''' </summary>
    Private Const VAL_CHECKED As String = "1"
    Private Const VAL_CHOICE_1 As String = "1"
    Private Const VAL_CHOICE_2 As String = "2"
    Private Const VAL_CHOICE_3 As String = "3"
    Private Const VAL_FIRST As String = "1"
    Private Const VAL_NONE As String = ""
    Private Const VAL_OPT1 As String = "1"
    Private Const VAL_OPT2 As String = "2"
    Private Const VAL_OPT3 As String = "3"
    Private Const VAL_OPT_NONE As String = ""
    Private Const VAL_SECOND As String = "2"
    Private Const VAL_SELECTED As String = "1"
    Private Const VAL_UNCHECKED As String = "0"
    ' The XML is made for a company and a year chosen.
    Private Function ValidateTab1Controls() As Boolean
        ' A year id of zero or below means no year was chosen, and likewise for the company id.
        If CLSCompny.c_CompId <= 0 OrElse frmid <= 0 Then
            ' gAppTitle gives the box its caption. The answer is False so the caller stops before
            ' generating.
            MessageBox.Show("Choose the company and the financial year first.", gAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Return True
    End Function
    Private XMLDataMas_Value As Object
    Private XMLDataMas_Value_FieldId As Object
    Private XMLDataMas_Value_FieldText As Object
    Private XMLDataMas_Value_Value As Object
    Private __n0dcf836e8c7001d0faf4a4b2 As Object
    Private __n19d2caac5b173e21e7f0e6a7 As Object
    Private __n216aad30ea7f64d1050f8268 As Object
    Private __n2e02f7288d8ba05c1d03e7f5 As Object
    Private __n320e5e302b7c4c1bca978524 As Object
    Private __n332078622e9d44ebffd2e1df As Object
    Private __n36a9e7f1c95b82ffb99743e0 As Object
    Private __n39f285e3da4228a7b8b4a901 As Object
    Private __n3e6b344042971bc7334681df As Object
    Private __n3f9c86bb6741971b57d4c425 As Object
    Private __n434437dd2e551013d4d24b6c As Object
    Private __n48986d85f8c0a0601ef7c44a As Object
    Private __n551f346da20d102527507e36 As Object
    Private __n57a811f1ed181bb2fd2786c1 As Object
    Private __n58f7b0780592032e4d8602a3 As Object
    Private __n5ef358b2b0d9ec7733f53e68 As Object
    Private __n65d0cdc55364cc2d9439ebcf As Object
    Private __n6613e3aac3a10d58350a68e3 As Object
    Private __n67586e98fad27da0b9968bc0 As Object
    Private __n76041893ded822cad95e7825 As Object
    Private __n7c2f2290b282a9630f38a244 As Object
    Private __n7ca19a2994e0f667ba5e504e As Object
    Private __n91f2c23bfd965fd6fbf8c7b3 As Object
    Private __nae592fea7a46588094901044 As Object
    Private __nb7586d310e5efb1b7d10a917 As Object
    Private __nb80d00ff2021d295c1d7ac48 As Object
    Private __nc8375c97ff4de7ffd388c9d4 As Object
    Private __nca358758f6d27e6cf4527293 As Object
    Private __nca48add3f02da5be26aadd79 As Object
    Private __nddc33e37775dda87f02e504e As Object
    Private __ne0c06eba2f471b2fd8b6b4c8 As Object
    Private __ne77b9a9ae9e30b0dbdb6f510 As Object
    Private __ne8546cc76760ca144478fd5a As Object
    Private __nef6cbd2161eaea7943ce8693 As Object
    Private __nf028317dba283095d41cf211 As Object
    Private __nf898c58a70e17247525fa315 As Object
    ''' <summary>
    ''' These are created with the form, so FormControl finds each of them non-null and ItemRows can
    ''' include them.
    ''' </summary>
    Friend WithEvents cmbApprovalStatus As New ComboBox
    Friend WithEvents cmbFormStatus As New ComboBox
    ''' <summary>
    ''' Company14's two radios take positions 1 and 2 in its row, so a stored "1" ticks ctlCompany14
    ''' and "2" ticks ctlCompany14b.
    ''' </summary>
    Friend WithEvents ctlCompany14 As New RadioButton
    Friend WithEvents ctlCompany14b As New RadioButton
    Friend WithEvents ctlCompany15 As New TextBox
    ''' <summary>
    ''' These date items load through LoadSavedData's yyyyMMdd rule and are shown unticked by
    ''' PlaceItems until a date is chosen.
    ''' </summary>
    Friend WithEvents ctlInfo01 As New DateTimePicker
    Friend WithEvents ctlInfo02 As New DateTimePicker
    Friend WithEvents ctlInfo03 As New DateTimePicker
    Friend WithEvents ctlInfo04 As New DateTimePicker
    Friend WithEvents ctlInfo05 As New DateTimePicker
    Friend WithEvents ctlInfo06 As New DateTimePicker
    Friend WithEvents ctlInfo07 As New DateTimePicker
    Friend WithEvents ctlInfo08 As New DateTimePicker
    Friend WithEvents ctlInfo09 As New DateTimePicker
    Friend WithEvents ctlInfo10 As New DateTimePicker
    Friend WithEvents ctlInfo11 As New DateTimePicker
    Friend WithEvents ctlInfo12 As New DateTimePicker
    Friend WithEvents ctlInfo13 As New DateTimePicker
    Friend WithEvents ctlInfo16 As New DateTimePicker
    Friend WithEvents ctlInfo21 As New DateTimePicker
    Friend WithEvents ctlInfo27 As New DateTimePicker
    Friend WithEvents ctlInfo28 As New DateTimePicker
    Friend WithEvents ctlInfo32 As New DateTimePicker
    Friend WithEvents ctlInfo33 As New DateTimePicker
    Friend WithEvents ctlInfo34 As New DateTimePicker
    Friend WithEvents ctlInfo35 As New DateTimePicker
    Friend WithEvents ctlInfo36 As New DateTimePicker
    Friend WithEvents ctlInfo38 As New DateTimePicker
    Friend WithEvents ctlInfo42 As New DateTimePicker
    Friend WithEvents ctlInfo44 As New DateTimePicker
    Private Const e_form_digital_signature_sign As String = "E-form Digital Signature Sign"
    Private enumAmount1 As Object
    Private enumDescription As Object
    Private enumEmpty As Object
    Private enumFalse As Object
    Private enumJ As Object
    Private enumNonNumeric As Object
    Private enumTrue As Object
    ''' <summary>
    ''' The id of the chosen year. It is passed to GetData and to the XML generator, and
    ''' ValidateTab1Controls requires it to be positive.
    ''' </summary>
    Private frmid As Integer
    ' The company the save writes for (GeneralInfo_BLL.Insert takes the company id).
    Private ReadOnly Property gDbConnection As Integer
        Get
            ' The value follows the current company on every read, like Srch.Cin.
            Return CLSCompny.c_CompId
        End Get
    End Property
    Private Sub getauditordetails(ByVal p1 As Object)
    End Sub
    ''' <summary>
    ''' The Tag is set at creation, so ItemRows keeps it and does not need to assign it.
    ''' </summary>
    Friend WithEvents lblCompany01 As New Label With {.Tag = "Company01"}
    Friend WithEvents lblCompany02 As New Label With {.Tag = "Company02"}
    Friend WithEvents lblCompany03 As New Label With {.Tag = "Company03"}
    Friend WithEvents lblCompany04 As New Label With {.Tag = "Company04"}
    Friend WithEvents lblCompany05 As New Label With {.Tag = "Company05"}
    Friend WithEvents lblCompany06 As New Label With {.Tag = "Company06"}
    Friend WithEvents lblCompany09 As New Label With {.Tag = "Company09"}
    Friend WithEvents lblCompany10 As New Label With {.Tag = "Company10"}
    Friend WithEvents lblCompany11 As New Label With {.Tag = "Company11"}
    Friend WithEvents lblCompany12 As New Label With {.Tag = "Company12"}
    Friend WithEvents lblCompany13 As New Label With {.Tag = "Company13"}
    Friend WithEvents lblCompany14 As New Label With {.Tag = "Company14"}
    Friend WithEvents lblCompany15 As New Label With {.Tag = "Company15"}
    Friend WithEvents lblCountry As New Label With {.Tag = "Country"}
    Friend WithEvents lblInfo01 As New Label With {.Tag = "Info01"}
    Friend WithEvents lblInfo02 As New Label With {.Tag = "Info02"}
    Friend WithEvents lblInfo03 As New Label With {.Tag = "Info03"}
    Friend WithEvents lblInfo04 As New Label With {.Tag = "Info04"}
    Friend WithEvents lblInfo05 As New Label With {.Tag = "Info05"}
    Friend WithEvents lblInfo06 As New Label With {.Tag = "Info06"}
    Friend WithEvents lblInfo07 As New Label With {.Tag = "Info07"}
    Friend WithEvents lblInfo08 As New Label With {.Tag = "Info08"}
    Friend WithEvents lblInfo09 As New Label With {.Tag = "Info09"}
    Friend WithEvents lblInfo10 As New Label With {.Tag = "Info10"}
    Friend WithEvents lblInfo11 As New Label With {.Tag = "Info11"}
    Friend WithEvents lblInfo12 As New Label With {.Tag = "Info12"}
    Friend WithEvents lblInfo13 As New Label With {.Tag = "Info13"}
    Friend WithEvents lblInfo14 As New Label With {.Tag = "Info14"}
    Friend WithEvents lblInfo15 As New Label With {.Tag = "Info15"}
    Friend WithEvents lblInfo16 As New Label With {.Tag = "Info16"}
    Friend WithEvents lblInfo17 As New Label With {.Tag = "Info17"}
    Friend WithEvents lblInfo18 As New Label With {.Tag = "Info18"}
    Friend WithEvents lblInfo19 As New Label With {.Tag = "Info19"}
    Friend WithEvents lblInfo20 As New Label With {.Tag = "Info20"}
    Friend WithEvents lblInfo21 As New Label With {.Tag = "Info21"}
    Friend WithEvents lblInfo22 As New Label With {.Tag = "Info22"}
    Friend WithEvents lblInfo23 As New Label With {.Tag = "Info23"}
    Friend WithEvents lblInfo24 As New Label With {.Tag = "Info24"}
    Friend WithEvents lblInfo25 As New Label With {.Tag = "Info25"}
    Friend WithEvents lblInfo26 As New Label With {.Tag = "Info26"}
    Friend WithEvents lblInfo27 As New Label With {.Tag = "Info27"}
    Friend WithEvents lblInfo28 As New Label With {.Tag = "Info28"}
    Friend WithEvents lblInfo29 As New Label With {.Tag = "Info29"}
    Friend WithEvents lblInfo30 As New Label With {.Tag = "Info30"}
    Friend WithEvents lblInfo31 As New Label With {.Tag = "Info31"}
    Friend WithEvents lblInfo32 As New Label With {.Tag = "Info32"}
    Friend WithEvents lblInfo33 As New Label With {.Tag = "Info33"}
    Friend WithEvents lblInfo34 As New Label With {.Tag = "Info34"}
    Friend WithEvents lblInfo35 As New Label With {.Tag = "Info35"}
    Friend WithEvents lblInfo36 As New Label With {.Tag = "Info36"}
    Friend WithEvents lblInfo37 As New Label With {.Tag = "Info37"}
    Friend WithEvents lblInfo38 As New Label With {.Tag = "Info38"}
    Friend WithEvents lblInfo40 As New Label With {.Tag = "Info40"}
    Friend WithEvents lblInfo41 As New Label With {.Tag = "Info41"}
    Friend WithEvents lblInfo42 As New Label With {.Tag = "Info42"}
    Friend WithEvents lblInfo43 As New Label With {.Tag = "Info43"}
    Friend WithEvents lblInfo44 As New Label With {.Tag = "Info44"}
    Friend WithEvents lblInfo45 As New Label With {.Tag = "Info45"}
    Friend WithEvents lblProvince As New Label With {.Tag = "Province"}
    Private myGlobal As Object
    Private Sub ngu(ByVal p1 As Object, ByVal p2 As Object, Optional ByVal p3 As Object = Nothing)
    End Sub
    Private Function ngv(ByVal p1 As Object, Optional ByVal p2 As Object = Nothing) As Object
        Return Nothing
    End Function
    Private Sub ngw(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object, Optional ByVal p4 As Object = Nothing)
    End Sub
    Private Sub ngx(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object, ByVal p4 As Object)
    End Sub
    Private Sub ngy(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object, ByVal p4 As Object)
    End Sub
    Private Sub ngz(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object, ByVal p4 As Object)
    End Sub
    Private Sub nhb(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private Sub nhc(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private Sub nhd(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private Sub nhg()
    End Sub
    Private Sub nhk()
    End Sub
    ' The form's constants: obj.int holds the small numbers its names say; obj.str holds texts
    ' (table, column and filter names) that the code keeps hidden: plain stand-ins, empty text,
    ' except the number words, which are the numbers as text.
    Friend NotInheritable Class obj
        Friend NotInheritable Class int
            ''' <summary>
            ''' LoadComboValue uses ZERO both as the lowest row count and as the first row's index.
            ''' </summary>
            Public Const ZERO As Integer = 0
            Public Const ONE As Integer = 1
            Public Const TWO As Integer = 2
            Public Const THREE As Integer = 3
            Public Const FOUR As Integer = 4
            Public Const FIVE As Integer = 5
            Public Const SIX As Integer = 6
            Public Const SEVEN As Integer = 7
            Public Const EIGHT As Integer = 8
            Public Const TEN As Integer = 10
            Public Const ELEVEN As Integer = 11
        End Class
        Friend NotInheritable Class str
            Public Const DEFAULT_VALUE As String = ""
            Public Const TABLECODE As String = ""
            Public Const FIELD_DEDAULTVALUE As String = ""
            Public Const SELECT_DATAROW_CRITERIA As String = ""
            Public Const FIELD_FOR_CRITERIA As String = ""
            Public Const DEFINITIONORDER_COL As String = ""
            Public Const TABLEGENERAL As String = ""
            Public Const NULL_VALUE As String = ""
            Public Const DEFAULT_DATE_VALUE As String = ""
            ''' <summary>
            ''' The two number words are the only texts here with fixed contents, "3" and "1".
            ''' </summary>
            Public Const THREE As String = "3"
            Public Const ONE As String = "1"
            Public Const YEAR_COL As String = ""
            Public Const MONTH_COL As String = ""
            Public Const DATE_COL As String = ""
            Public Const COLUMN_NUMBER_CRITERIA As String = ""
            Public Const COLUMN_NUMBER As String = ""
        End Class
    End Class
    Private objXLsNewdtblst As Object
    Private objXMLLsNewdt As Object
    ' The common screen set-up and null handling.
    Private NotInheritable Class parVal
        Public Shared Sub SetFormStyle(ByVal frm As Form)
            ' Applies the shared window styling to the given form.
            Brasatia.Web.WebUtil23AC.FormUtil.SetFormProperties(frm)
        End Sub
        Public Shared Function NullToValue(ByVal value As Object, ByVal defaultValue As Object) As Object
            ' Gives the same result as CheckNullValue, so a null value comes back as defaultValue.
            Return CheckNullValue(value, defaultValue)
        End Function
    End Class
    ''' <summary>
    ''' The a, b and c suffixes make these the first, second and third choices of their item; Info40
    ''' and Info41 have two choices each.
    ''' </summary>
    Friend WithEvents rdoInfo29a As New RadioButton
    Friend WithEvents rdoInfo29b As New RadioButton
    Friend WithEvents rdoInfo29c As New RadioButton
    Friend WithEvents rdoInfo30a As New RadioButton
    Friend WithEvents rdoInfo30b As New RadioButton
    Friend WithEvents rdoInfo30c As New RadioButton
    Friend WithEvents rdoInfo31a As New RadioButton
    Friend WithEvents rdoInfo31b As New RadioButton
    Friend WithEvents rdoInfo31c As New RadioButton
    Friend WithEvents rdoInfo37a As New RadioButton
    Friend WithEvents rdoInfo37b As New RadioButton
    Friend WithEvents rdoInfo37c As New RadioButton
    Friend WithEvents rdoInfo40a As New RadioButton
    Friend WithEvents rdoInfo40b As New RadioButton
    Friend WithEvents rdoInfo41a As New RadioButton
    Friend WithEvents rdoInfo41b As New RadioButton
    Private strFormtype As Object
    Friend WithEvents tbpBasicData As New TabPage
    Friend WithEvents tbpCompanyDetails As New TabPage
    Friend WithEvents tbpOptions As New TabPage
    Friend WithEvents tbpRequest As New TabPage
    Friend WithEvents tbpSignatory As New TabPage
    Friend WithEvents tbpStoringData As New TabPage
    Friend WithEvents txtCompany05 As New TextBox
    Friend WithEvents txtCompany06 As New TextBox
    Friend WithEvents txtCompany10 As New TextBox
    Friend WithEvents txtCompany11 As New TextBox
    Friend WithEvents txtCompany12 As New TextBox
    Friend WithEvents txtCompany13 As New TextBox
    Friend WithEvents txtInfo14 As New TextBox
    Friend WithEvents txtInfo15 As New TextBox
    Friend WithEvents txtInfo17 As New TextBox
    Friend WithEvents txtInfo18 As New TextBox
    Friend WithEvents txtInfo19 As New TextBox
    Friend WithEvents txtInfo20 As New TextBox
    Friend WithEvents txtInfo22 As New TextBox
    Friend WithEvents txtInfo23 As New TextBox
    Friend WithEvents txtInfo24 As New TextBox
    Friend WithEvents txtInfo25 As New TextBox
    Friend WithEvents txtInfo26 As New TextBox
End Class
Partial Class frm_GenerateXmlNew
    ' Company details load into the text boxes the way ShowDataText does.
    Private Sub ApplyElement(ByVal lblElement As System.Windows.Forms.Label, ByVal txtValue As System.Windows.Forms.TextBox)
        ' Routes the label and text box to ShowDataText, which fills the text box from the stored
        ' data.
        ShowDataText(lblElement, txtValue)
    End Sub
End Class
Partial Class frm_GenerateXmlNew
    ''' <summary>
    ''' A parameterless Sub signature, the shape Control.Invoke or BeginInvoke accepts for running
    ''' code on the UI thread.
    ''' </summary>
    Private Delegate Sub InvokeDelegate()
End Class
Partial Class frm_GenerateXmlNew
    Private Sub ApplyElement(ByVal lblElement As System.Windows.Forms.Label, ByVal cbo As System.Windows.Forms.ComboBox)
        ' Routes combos to LoadComboValue, so a loaded combo also gets Tag 0.
        LoadComboValue(lblElement, cbo)
    End Sub
    ''' <summary>Combo items are saved by their text, the same steps as a text item.</summary>
    Private Sub SaveElement(ByVal lblElement As System.Windows.Forms.Label, ByVal cbo As System.Windows.Forms.ComboBox)
        ' A combo never loaded still has Tag Nothing, so DIEU_KIEN_ID is used as the ID.
        objGeneralInfoBLL.Data_GeneralInfo.ID = CheckNullValue(cbo.Tag, DIEU_KIEN_ID)
        ' The text is sent rather than the selected index, so typed text that is not a list item
        ' is saved too.
        objGeneralInfoBLL.Data_GeneralInfo.Data = cbo.Text
        ' intFyear and strFlagC1 are this form's fields and must be set before any save.
        objGeneralInfoBLL.Data_GeneralInfo.Fyear = intFyear
        objGeneralInfoBLL.Data_GeneralInfo.Elementname = lblElement.Tag
        objGeneralInfoBLL.Data_GeneralInfo.FlagC1 = strFlagC1
        ' All five values go through one shared Data_GeneralInfo, which each call overwrites, so
        ' they must be assigned before AddGeneralInfo runs.
        objGeneralInfoBLL.AddGeneralInfo()
    End Sub
    ''' <summary>An optional combo item is sent only when an item is chosen.</summary>
    Private Sub SaveOptionalElement(ByVal lblElement As System.Windows.Forms.Label, ByVal cbo As System.Windows.Forms.ComboBox)
        ' SelectedIndex is -1 when no list item is selected, including an empty combo, and the
        ' item is then skipped rather than saved blank.
        If cbo.SelectedIndex >= 0 Then SaveElement(lblElement, cbo)
    End Sub
End Class
Partial Class frm_GenerateXmlNew
    ''' <summary>The combo text of a stored date: day, month name and year.</summary>
    Private Function GetNameMonth(ByVal numMonth As String, ByVal numDate As String, ByVal numYear As String) As String
        ' The one-argument GetNameMonth gives the month text. Trim removes only outer spaces: day
        ' "5" with an empty year yields "5" and the month with no trailing space, while an empty
        ' month leaves two spaces between day and year.
        Return (numDate & " " & GetNameMonth(numMonth) & " " & numYear).Trim
    End Function
End Class
