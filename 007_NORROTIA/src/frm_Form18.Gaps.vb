' Members that the pieces of frm_Form18 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Form18
    ''' <summary>
    ''' Declares members that frm_Form18's other pieces use: shared table and column names, program
    ''' settings, controls created with the form, and helpers that turn stored values into text or
    ''' numbers. The loaders (hpz, hqa to hqh) look up the row of ds_Form18_2's "data" table whose
    ''' fbs_cd equals a label's Tag. They show that row's DataInput1 in the control beside the label
    ''' and keep its ele_name, as a number, in a Tag. SaveData hands the save to hqe. PlaceForm18
    ''' builds the layout at run time: a button bar over a two-page tab control, with PlaceForm18Row
    ''' setting out each label and its controls in two columns.
    ''' </summary>
    Private Sub CenterTheForm(ByVal p1 As Object)
    End Sub
    Private Function CheckField(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' Shared names the form reads. The string table names start empty and the Object ones Nothing.
    ''' The designation master follows the DALC's TranMasTable, with the columns Designation and Id.
    ''' </summary>
    Friend NotInheritable Class ConstantsXbrl
        Public Shared Table_CompanyMaster_Roc As String = ""
        Public Shared RowIndex_First As Integer = 0
        Public Shared Column_CompanyMaster_Roc_Roc_Co_Regn_No As Object
        Public Shared Table_CompanyMaster_value1 As String = ""
        Public Shared Column_CompanyMaster_Address_ID As Object
        Public Shared Column_IntegerField As Object
        Public Shared Column_CompanyMaster_Pin As Object
        Public Shared Column_StringField As Object
        Public Shared Column_CompanyMaster_Roc_Roc_Code As Object
        Public Shared State_MultiRoc1 As Object
        Public Shared State_MultiRoc2 As Object
        Public Shared State_MultiRoc3 As Object
        Public Shared State_MultiRoc4 As Object
        Public Shared State_MultiRoc5 As Object
        Public Shared State_MultiRoc6 As Object
        Public Shared Table_Form66_Roc As String = ""
        Public Shared Column_Form66_Roc_Roc_Co_Regn_No As Object
        Public Shared Column_Form66_Roc_Roc_Name As Object
        Public Shared Column_CompanyMaster_Roc_Roc_Other As Object
        Public Shared Table_USERS As String = ""
        Public Shared Column_Users_Name1 As Object
        Public Shared Column_Users_Name2 As Object
        Public Shared Column_Users_Name3 As Object
        Public Shared Column_Users_User_ID As Object
        ''' <summary>
        ''' A shared field initializer runs once, when the class is first used, so this copies
        ''' TranMasTable as it stands at that moment and does not follow later changes.
        ''' </summary>
        Public Shared Table_Designation_Master As String = W23ACDALC.DatabaseSetup.TranMasTable
        Public Shared Column_Designation_Desig_Name As String = "Designation"
        Public Shared Column_Designation_Designation_ID As String = "Id"
        Public Shared KeyCode_Esc As Object
        Public Shared Column_Form66_Roc_Address_ID As Object
        Public Shared [Single] As Object
        Public Shared RecordNotFound66_OneRoc As Object
        Public Shared MasterCode_CompanyMas_Add As Object
    End Class
    Private Function Descr_tipo_a(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function Descr_tipo_b(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function Descr_tipo_c(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function Descr_tipo_d(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Sub Form18Conditions()
    End Sub
    Friend NotInheritable Class FormRef
        Public Shared FrmCompanyMas As Object
    End Class
    Private Forma_Gium As Object
    Private Forma_pmt As Object
    Friend NotInheritable Class GCPE
        Public Shared HostComCode As Object
        Public Shared Function GetDataNatureID(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared DialogTitle_Error As Object
    End Class
    Private Sub GetMonth(ByVal p1 As Object)
    End Sub
    ' The save button's check is the form's check of its entries.
    Private Function IsFormValid() As Boolean
        ' Returns aaqq's answer unchanged and adds no check of its own.
        Return aaqq()
    End Function
    Private Lg_cf2 As Object
    ''' <summary>A stored id or code as a number; Nothing, DBNull and empty text give 0.</summary>
    Private Function StrDir(ByVal value As Object, ByVal kind As String) As Long
        If value Is Nothing OrElse IsDBNull(value) OrElse CStr(value).Trim = "" Then Return 0
        ' Val stops at the first character that cannot be part of a number, so "12AB" gives 12 and
        ' "AB" gives 0. CLng rounds a fraction to the nearest even whole number (2.5 gives 2, 3.5
        ' gives 4) and throws OverflowException past the Long range.
        Return CLng(Val(CStr(value)))
    End Function
    Private Tp_ACO As Object
    Private Tp_com_niente As Object
    Friend NotInheritable Class UserBLL
        Public Shared Function Vuseregn18(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Private WebCmbMonth As Object
    Private WebCmbState1 As Object
    Private X_Un As Object
    Private Function X_cerca_par_ind(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private X_combo_value As Object
    Private _Form18_Roc_Co_Regn_No As String = ""
    Private _Form18_Roc_State As Object
    Private _ds_Designation As Object
    Private _ds_Form66_Roc As Object
    Private _ds_User As Object
    ' Stored text of a detail row: DBNull or Nothing read as empty text.
    Private Function a_p(ByVal value As Object) As String
        ' Unlike StrDir this does not trim, so stored leading and trailing spaces reach the
        ' caller.
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function
    Friend WithEvents cb5301130 As New ComboBox
    Friend WithEvents cbo4001120 As New ComboBox
    Friend WithEvents cbo430111737 As New ComboBox
    Friend WithEvents cbo4301125 As New ComboBox
    Friend WithEvents cbo4301171 As New ComboBox
    Friend WithEvents cbo4301180 As New ComboBox
    Friend WithEvents cbo4301232138 As New ComboBox
    Friend WithEvents cboreg00124 As New ComboBox
    Private d_lab_cod As String = ""
    Private d_lab_txt As String = ""
    Private d_lab_value As String = ""
    Private ic_1 As String = ""
    Private ic_2 As String = ""
    ' Each label's Tag is the name its answer is saved under (Form18.ElementName), which the INC-22 layout reads.
    Friend WithEvents lb_006 As New Label With {.Tag = "006"}
    Friend WithEvents lb_007 As New Label With {.Tag = "007"}
    Friend WithEvents lb_008 As New Label With {.Tag = "008"}
    Friend WithEvents lb_009_1 As New Label With {.Tag = "009_1"}
    Friend WithEvents lb_010 As New Label With {.Tag = "010"}
    Friend WithEvents lb_011 As New Label With {.Tag = "011"}
    Friend WithEvents lb_012 As New Label With {.Tag = "012"}
    Friend WithEvents lb_013 As New Label With {.Tag = "013"}
    Friend WithEvents lb_014 As New Label With {.Tag = "014"}
    Friend WithEvents lb_015 As New Label With {.Tag = "015"}
    Friend WithEvents lb_016 As New Label With {.Tag = "016"}
    Friend WithEvents lb_017 As New Label With {.Tag = "017"}
    Friend WithEvents lb_018 As New Label With {.Tag = "018"}
    Friend WithEvents lb_019 As New Label With {.Tag = "019"}
    Friend WithEvents lb_020 As New Label With {.Tag = "020"}
    Friend WithEvents lb_021 As New Label With {.Tag = "021"}
    Friend WithEvents lb_022 As New Label With {.Tag = "022"}
    Friend WithEvents lb_023 As New Label With {.Tag = "023"}
    Friend WithEvents lb_024 As New Label With {.Tag = "024"}
    Friend WithEvents lb_025 As New Label With {.Tag = "025"}
    Friend WithEvents lb_026 As New Label With {.Tag = "026"}
    Friend WithEvents lb_027 As New Label With {.Tag = "027"}
    Friend WithEvents lb_028 As New Label With {.Tag = "028"}
    Friend WithEvents lb_029 As New Label With {.Tag = "029"}
    Friend WithEvents lb_030 As New Label With {.Tag = "030"}
    Friend WithEvents lb_031 As New Label With {.Tag = "031"}
    Friend WithEvents lb_032 As New Label With {.Tag = "032"}
    Friend WithEvents lb_033 As New Label With {.Tag = "033"}
    ''' <summary>
    ''' Tags need not run in sequence: 057 and 248 follow 033. The loaders search by the Tag text,
    ''' so changing a Tag changes which saved row its control shows.
    ''' </summary>
    Friend WithEvents lb_057 As New Label With {.Tag = "057"}
    Friend WithEvents lb_248 As New Label With {.Tag = "248"}
    Private msg_cap As String = ""
    Private Const n_int As Integer = 2
    Private Const nnc_int As Integer = 4
    Private Const no_int As Integer = 0
    Private obj_det_al As String = ""
    Private obj_det_pr As String = ""
    Private obj_ut As String = ""
    Private Const pnc_int As Integer = 3
    Friend WithEvents rb400702 As New RadioButton
    Friend WithEvents rb400704 As New RadioButton
    Friend WithEvents rb400706 As New RadioButton
    Friend WithEvents rb400708 As New RadioButton
    Friend WithEvents rb400804 As New RadioButton
    Friend WithEvents rb400806 As New RadioButton
    Friend WithEvents rb400808 As New RadioButton
    Friend WithEvents rb400810 As New RadioButton
    Friend WithEvents rb400812 As New RadioButton
    Friend WithEvents rb_010 As New RadioButton
    Friend WithEvents rb_058 As New RadioButton
    Friend WithEvents rb_059 As New RadioButton
    Friend WithEvents rb_060 As New RadioButton
    Friend WithEvents rb_061 As New RadioButton
    Friend WithEvents rb_249 As New RadioButton
    Friend WithEvents rb_250 As New RadioButton
    Friend WithEvents rb_251 As New RadioButton
    ' The check's new/existing pair is the form's New/Existing choice, which Generate reads too.
    Private rbt4301 As RadioButton
    ''' <summary>
    ''' Both stay Nothing until PlaceForm18 points them at rad_new and rad_exis, so any read of them
    ''' must come after that call.
    ''' </summary>
    Private rbt5301 As RadioButton
    Private Sub setLastDisplayData()
    End Sub
    Private Const si_int As Integer = 1
    Private Const tp_num As Integer = 0
    Private Const tp_str As String = ""
    Friend WithEvents txt4301110 As New TextBox
    Friend WithEvents txt4301111 As New TextBox
    Friend WithEvents txt4301122 As New TextBox
    Friend WithEvents txt4301140 As New TextBox
    Friend WithEvents txt4301185 As New TextBox
    Friend WithEvents txt5301141 As New TextBox
    Friend WithEvents txt5301142 As New TextBox
    Friend WithEvents txt_023 As New TextBox
    Friend WithEvents txt_024 As New TextBox
    Friend WithEvents txtreg00102 As New TextBox
    Friend WithEvents txtreg00102a As New TextBox
    Friend WithEvents txtreg00102b As New TextBox
    Friend WithEvents txtreg00119 As New TextBox
    Friend WithEvents txtreg00120 As New TextBox
    Friend WithEvents txtreg00121 As New TextBox
    Friend WithEvents txtreg00141 As New TextBox
    Private w23acBook As Object
    ' The program's settings the generate step reads: the demo flag, the company worked on and the
    ' message-box title.
    Private NotInheritable Class w23aceparamcls
        Friend Shared ReadOnly Property b_DemoVersion As Boolean
            Get
                ' Read on every access and never cached, so a change to gg_IsDemo shows at once.
                Return gg_IsDemo
            End Get
        End Property
        Friend Shared ReadOnly Property s_companyname As String
            Get
                Return strCompanyName
            End Get
        End Property
        Friend Shared ReadOnly Property s_VersionMsg As String
            Get
                Return AppTitle
            End Get
        End Property
    End Class
    Private x_CRMI As Object
    Private x_CRPL As Object
    Private x_NER As Object
    Private Const x_vero As Boolean = True
    Private Const x_vuoto As Integer = 0
End Class
Partial Class frm_Form18
    ''' <summary>
    ''' Load direction for a text box: reads ds_Form18_2 the way the picker loader does, the text
    ''' from DataInput1 and the ID into the Tag.
    ''' </summary>
    Private Sub hpz(ByVal lbx As System.Windows.Forms.Label, ByVal txt As System.Windows.Forms.TextBox)
        If Not Me.ds_Form18_2 Is Nothing Then
            If Not Me.ds_Form18_2.Tables("data") Is Nothing Then
                ' The Tag text is compared with fbs_cd. When several rows match, only the first is
                ' used.
                Dim f As DataRow() = Me.ds_Form18_2.Tables("data").Select("fbs_cd = " & "'" & lbx.Tag & "'")
                If f.Length > 0 Then
                    ' DBNull becomes empty text, and surrounding blanks are trimmed before
                    ' display, so " abc " shows as "abc".
                    txt.Text = CStr(If(IsDBNull(f(0)("DataInput1")), "", f(0)("DataInput1"))).Trim
                    ' ele_name passes through StrDir, so the Tag holds a Long: 0 when ele_name is
                    ' empty, DBNull or not numeric.
                    txt.Tag = StrDir(f(0)("ele_name"), "Tag")
                End If
            End If
        End If
    End Sub
End Class
Partial Class frm_Form18
    ' Load direction of the saves above: each finds the row whose fbs_cd is the label's Tag in
    ' ds_Form18_2 and shows its DataInput1, keeping ele_name in the Tag the save reads back.
    Private Function hqRow(ByVal lbx As System.Windows.Forms.Label) As DataRow
        ' Nothing comes back for a missing set, a missing table or no match. Each caller then
        ' returns at once, so a control with no saved row keeps whatever it showed before.
        If Me.ds_Form18_2 Is Nothing OrElse Me.ds_Form18_2.Tables("data") Is Nothing Then Return Nothing
        ' A label with no Tag gives CStr(Nothing), which is empty text, so the filter then looks
        ' for fbs_cd = ''.
        Dim f As DataRow() = Me.ds_Form18_2.Tables("data").Select("fbs_cd = '" & CStr(lbx.Tag) & "'")
        If f.Length = 0 Then Return Nothing
        Return f(0)
    End Function
    ''' <summary>Radio groups: the stored "1", "2" ... checks that button; "0" checks none.</summary>
    Private Sub hqRadios(ByVal lbx As System.Windows.Forms.Label, ByVal rbx() As System.Windows.Forms.RadioButton)
        Dim r As DataRow = hqRow(lbx)
        If r Is Nothing Then Return
        ' "2" gives 2, while empty text, DBNull or non-numeric text gives 0.
        Dim v As Long = StrDir(r("DataInput1"), "Tag")
        For i As Integer = 0 To rbx.Length - 1
            ' Every button is set, not only the matching one. A stored 2 for three buttons
            ' unchecks the first and third and checks the second. A value beyond the count, such
            ' as 5 for three buttons, leaves all unchecked.
            rbx(i).Checked = (v = i + 1)
        Next
        ' The row's key lives only on the first button of the group, so the array needs at least
        ' one button.
        rbx(0).Tag = StrDir(r("ele_name"), "Tag")
    End Sub
    ''' <summary>
    ''' The two-button overload of hpz. VB chooses it by the argument types, so one name loads text
    ''' boxes and button pairs.
    ''' </summary>
    Private Sub hpz(ByVal lbx As System.Windows.Forms.Label, ByVal rbx1 As System.Windows.Forms.RadioButton, ByVal rbx2 As System.Windows.Forms.RadioButton)
        hqRadios(lbx, New System.Windows.Forms.RadioButton() {rbx1, rbx2})
    End Sub
    ''' <summary>
    ''' Takes any number of buttons in the order of their stored numbers: the first one passed
    ''' answers 1.
    ''' </summary>
    Private Sub hqa(ByVal lbx As System.Windows.Forms.Label, ByVal ParamArray rbx() As System.Windows.Forms.RadioButton)
        hqRadios(lbx, rbx)
    End Sub
    ''' <summary>Combos: the stored value is the ItemData of the chosen item.</summary>
    Private Sub hqCombo(ByVal lbx As System.Windows.Forms.Label, ByVal cmb As WebControl.WebCombo)
        Dim r As DataRow = hqRow(lbx)
        If r Is Nothing Then Return
        ' DBNull becomes empty text. The value is not trimmed, so it must equal an ItemData entry
        ' exactly as text.
        Dim v As String = If(IsDBNull(r("DataInput1")), "", CStr(r("DataInput1")))
        For i As Integer = 0 To cmb.ItemData.Count - 1
            ' The first equal entry wins. For example, a stored "3" with ItemData 1, 2, 3 selects
            ' index 2. With no match, SelectedIndex stays as it was.
            If CStr(cmb.ItemData(i)) = v Then cmb.SelectedIndex = i : Exit For
        Next
        ' The key is stored even when no item matched.
        cmb.Tag = StrDir(r("ele_name"), "Tag")
    End Sub
    ''' <summary>
    ''' hqb through hqh each forward unchanged to hqCombo, so the combo load rule is changed in one
    ''' place.
    ''' </summary>
    Private Sub hqb(ByVal lbx As System.Windows.Forms.Label, ByVal cmb As WebControl.WebCombo)
        hqCombo(lbx, cmb)
    End Sub
    Private Sub hqc(ByVal lbx As System.Windows.Forms.Label, ByVal cmb As WebControl.WebCombo)
        hqCombo(lbx, cmb)
    End Sub
    Private Sub hqd(ByVal lbx As System.Windows.Forms.Label, ByVal cmb As WebControl.WebCombo)
        hqCombo(lbx, cmb)
    End Sub
    Private Sub hqe(ByVal lbx As System.Windows.Forms.Label, ByVal cmb As WebControl.WebCombo)
        hqCombo(lbx, cmb)
    End Sub
    Private Sub hqf(ByVal lbx As System.Windows.Forms.Label, ByVal cmb As WebControl.WebCombo)
        hqCombo(lbx, cmb)
    End Sub
    Private Sub hqg(ByVal lbx As System.Windows.Forms.Label, ByVal cmb As WebControl.WebCombo)
        hqCombo(lbx, cmb)
    End Sub
    Private Sub hqh(ByVal lbx As System.Windows.Forms.Label, ByVal cmb As WebControl.WebCombo)
        hqCombo(lbx, cmb)
    End Sub
End Class
Partial Class frm_Form18
    ' The save button's SaveData is the save routine hqe.
    Private Sub SaveData()
        hqe()
    End Sub
End Class
Partial Class frm_Form18
    ' The designer places nothing. The answers the save (hqe) stages and its reload (hqh) shows sit a row
    ' each beside the label that carries their element name, on the first page of the tab control the
    ' check (aaqq) turns to; the boxes the check reads, each beside its name, on the second; New/Existing,
    ' Save, Generate and Close above them.
    Private Sub PlaceForm18()
        ' The two fields become other names for the same buttons, so checking rad_new is what
        ' rbt4301.Checked reports.
        rbt4301 = rad_new : rbt5301 = rad_exis
        Dim host As New Panel With {.Dock = DockStyle.Fill}
        Dim bar As New Panel With {.Dock = DockStyle.Top, .Height = 36}
        rad_new.Text = "New" : rad_exis.Text = "Existing" : btn_Save.Text = "Save" : btn_Generate.Text = "Generate" : Btn_Exit.Text = "Close"
        Dim x As Integer = 10
        For Each c As Control In New Control() {rad_new, rad_exis, btn_Save, btn_Generate, Btn_Exit}
            ' x starts at 10 and steps by 100, so the five 90-pixel buttons sit at 10, 110, 210,
            ' 310 and 410 with 10-pixel gaps.
            c.SetBounds(x, 6, 90, 24) : bar.Controls.Add(c) : x += 100
        Next
        tb_ف.Dock = DockStyle.Fill
        ' Added in this order, the INC-22 page is index 0 and Checks is index 1.
        tb_ف.TabPages.AddRange(New TabPage() {tp_Form18_1, tp_Form18_2})
        tp_Form18_1.Text = "INC-22" : tp_Form18_2.Text = "Checks"
        tp_Form18_1.AutoScroll = True : tp_Form18_2.AutoScroll = True
        ' bar is added after tb_ف, so it lies behind it in z-order and is docked first. It takes
        ' the top 36 pixels and the filling tab control gets the rest. Swapping the two adds would
        ' let the tab control cover the bar.
        host.Controls.Add(tb_ف) : host.Controls.Add(bar)
        ' Brought to the front so the host is drawn over any controls already on the form.
        Controls.Add(host) : host.BringToFront()
        Dim answers()() As Control = {New Control() {lb_006, dtp_006}, New Control() {lb_007, dtp_007}, New Control() {lb_008, dtp_008},
            New Control() {lb_009_1, rb_009_1, rb_010}, New Control() {lb_057, rb_057, rb_058, rb_059, rb_060}, New Control() {lb_248, rb_248, rb_249, rb_250},
            New Control() {lb_010, cmb_010}, New Control() {lb_011, cmb_011}, New Control() {lb_012, cmb_012}, New Control() {lb_013, cmb_013},
            New Control() {lb_014, cmb_014}, New Control() {lb_015, cmb_015}, New Control() {lb_016, cmb_016}, New Control() {lb_017, cmb_017}}
        ' 16 labels and 16 boxes, paired by index, so both arrays must keep the same length and
        ' order. With the 14 answer rows that makes 30 rows, or 15 lines on the first page.
        Dim labels() As Label = {lb_018, lb_019, lb_020, lb_021, lb_022, lb_023, lb_024, lb_025, lb_026, lb_027, lb_028, lb_029, lb_030, lb_031, lb_032, lb_033}
        Dim boxes() As TextBox = {txt_018, txt_019, txt_020, txt_021, txt_022, txt_023, txt_024, txt_025, txt_026, txt_027, txt_028, txt_029, txt_030, txt_031, txt_032, txt_033}
        Dim rows As New List(Of Control())(answers)
        For i As Integer = 0 To labels.Length - 1
            rows.Add(New Control() {labels(i), boxes(i)})
        Next
        For i As Integer = 0 To rows.Count - 1
            ' Each label shows its Tag, so lb_006 reads "006".
            rows(i)(0).Text = CStr(rows(i)(0).Tag)
            For j As Integer = 1 To rows(i).Length - 1
                ' Only rows of three or more controls get numbered captions. In lb_057's row the
                ' buttons read 1 to 4, the values hqRadios checks them by. Two-control rows keep
                ' their own text.
                If rows(i).Length > 2 Then rows(i)(j).Text = CStr(j)
            Next
            PlaceForm18Row(tp_Form18_1, i, rows(i))
        Next
        Dim checks() As Control = {txt4301111, txt4301140, txt4301122, cbo4301125, cbo4301171, cbo4301180, txt4301185, txtreg00102, txtreg00102a, txtreg00102b,
            txtreg00119, txtreg00121, txtreg00120, cboreg00124, txtreg00141, rb400814, cbo4001120, cbo4301232138, txt5301141, txt5301142, rb400811, txt4301110,
            rb400826, cb5301130, cbo430111737, rb400702, rb400804}
        ' Split on single spaces and matched to checks by index. Both lists hold 27 entries in the
        ' same order. A doubled space would give an empty name and shift every later one.
        Dim names() As String = ("txt4301111 txt4301140 txt4301122 cbo4301125 cbo4301171 cbo4301180 txt4301185 txtreg00102 txtreg00102a txtreg00102b " &
            "txtreg00119 txtreg00121 txtreg00120 cboreg00124 txtreg00141 rb400814 cbo4001120 cbo4301232138 txt5301141 txt5301142 rb400811 txt4301110 " &
            "rb400826 cb5301130 cbo430111737 rb400702 rb400804").Split(" "c)
        For i As Integer = 0 To checks.Length - 1
            Dim row As New List(Of Control) From {New Label With {.Text = names(i)}, checks(i)}
            ' The two choice groups share a row each.
            If checks(i) Is rb400702 Then row.AddRange({rb400704, rb400706, rb400708})
            If checks(i) Is rb400804 Then row.AddRange({rb400806, rb400808, rb400810, rb400812})
            For j As Integer = 1 To row.Count - 1
                ' A radio button alone beside its label is captioned Yes. In a group row the
                ' buttons are numbered, so rb400804's row gives 1 to 5.
                If TypeOf row(j) Is RadioButton Then row(j).Text = If(row.Count > 2, CStr(j), "Yes")
            Next
            PlaceForm18Row(tp_Form18_2, i, row.ToArray())
        Next
    End Sub
    Private Sub PlaceForm18Row(ByVal page As Control, ByVal i As Integer, ByVal row() As Control)
        Dim cell As New Panel
        ' Two cells per line: even i goes in the left column at x 10 and odd i at 610, each pair
        ' stepping down 30 pixels. So row 5 sits at x 610, y 68.
        cell.SetBounds(10 + (i Mod 2) * 600, 8 + (i \ 2) * 30, 590, 28)
        row(0).SetBounds(0, 4, 130, 20)
        For j As Integer = 1 To row.Length - 1
            ' A lone control gets a 300-pixel field at 135. In wider rows each control takes an
            ' 88-pixel slot every 90 pixels, so the fourth radio button of a group starts at 405.
            If row.Length = 2 Then row(j).SetBounds(135, 2, 300, 22) Else row(j).SetBounds(135 + (j - 1) * 90, 2, 88, 22)
        Next
        ' Adding moves each control into the cell, taking it out of any container it was in
        ' before.
        cell.Controls.AddRange(row)
        page.Controls.Add(cell)
    End Sub
End Class
