' More members that frm_XMLGen20B uses and no piece declares, written from their callers.
Partial Public Class frm_XMLGen20B
    ''' <summary>Creates the controls: the designer routine of this form is ifm (frm_XMLGen20B.Controls.vb).</summary>
    Private Sub InitializeComponent()
        ifm()
        Place20B()
    End Sub

    ' The entries the save reads, a row each beside its label (captioned with the element name it is
    ' saved under) on the two pages the checks turn to, each page's directors' grid below them; the
    ' save and Generate beside the designer's buttons.
    Private Sub Place20B()
        Dim pages As TabPage() = {TabPageDir, TabPageDir34}
        Dim rows As String() = {"LBasic_in_part_III CBasic_in_part_III|LBasic_in_part_III_explanation TxBasic_in_part_III_explanation|" &
            "LBasic_in_part_V_explanation TxBasic_in_part_V_explanation|LBasic_directorsconfirmation CBasic_directors_confirmation|" &
            "LBasic_report_approved CBasic_report_approved|LBasic_report_approved_on DTBasic_report_approved_on|LBasic_Beginning_year DTBasic_Beginning_year|" &
            "LBasic_name_of_director_person_authorized TXBasic_name_of_director_person_authorized|LBasic_data_type TXBasic_data_type|" &
            "LBasic_ifrs RBBasic_ifrs|LBasic_date DTBasic_date|LNumShare_Sub TX_NumShare_Sub|- DG_Basic_Info",
            "LDir34_date_given CBDir34_date_given|LDir34_date DTDir34_date|LDir34_number_of_fully_paid_bonus_share TXDir34_number_of_fully_paid_bonus_share|" &
            "LDir35_submitted CBDir35|LDir36_directors CBDir36|LDir37_general_manager CBDir37|" &
            "LDir38_1_name_of_director_person_authorized TXDir38_1_name_of_director_person_authorized|" &
            "LDir38_2_designation_of_director_person_authorized TXDir38_2_designation_of_director_person_authorized|- DG_Audit_Dir34"}
        TabPageDir.Text = "Directors" : TabPageDir34.Text = "Directors (34-38)"
        For i As Integer = 0 To 1
            Dim y As Integer = 10
            pages(i).AutoScroll = True
            For Each row As String In rows(i).Split("|"c)
                Dim names As String() = row.Split(" "c)
                Dim box As Control = ControlNamed(names(1))
                box.Name = names(1)
                If TypeOf box Is DataGridView Then
                    box.SetBounds(10, y, 1040, 120)
                Else
                    Dim label As Label = If(TryCast(ControlNamed(names(0)), Label), New Label)
                    If CStr(label.Tag) = "" Then label.Tag = names(0).Substring(1)
                    label.Text = CStr(label.Tag) : label.SetBounds(10, y + 3, 380, 20) : pages(i).Controls.Add(label)
                    box.SetBounds(400, y, If(TypeOf box Is CheckBox, 30, 300), 22)
                    m_Entries.Add(label, box)
                End If
                pages(i).Controls.Add(box) : y += 26
            Next
            TabControlInfo.TabPages.Add(pages(i))
        Next
        Dim grids As DataGridView() = {DG_Basic_Info, DG_Audit_Dir34}
        For Each grid As DataGridView In grids
            grid.AllowUserToAddRows = False
            grid.Columns.Add(New DataGridViewCheckBoxColumn With {.HeaderText = "Select"})
            For Each caption As String In If(grid Is DG_Basic_Info, "ID|DirectorId|Report approved on|Signed on|Shares|Per cent|Signed|Director", "ID|DirectorId|Date of auditors|Signed on|Director").Split("|"c)
                grid.Columns.Add(caption, caption)
                If caption.Contains(" on") OrElse caption.StartsWith("Date") Then grid.Columns(grid.Columns.Count - 1).ValueType = GetType(Date)
            Next
            grid.Columns(1).Visible = False : grid.Columns(2).Visible = False
        Next
        TabControlInfo.SetBounds(TabControl1.Left, TabControl1.Top, TabControl1.Width, TabControl1.Height)
        DB_Save.Text = "Save" : DB_Save.SetBounds(620, 538, 110, 28)
        btn_genlexcel.Text = "Generate" : btn_genlexcel.SetBounds(740, 538, 110, 28)
        ' In front once shown: controls whose windows exist before they are added stack above the others.
        AddHandler Shown, Sub() Array.ForEach(New Control() {TabControlInfo, DB_Save, btn_genlexcel}, Sub(c) c.BringToFront())
    End Sub
    ' The entries the save writes, by the label naming each (for the load).
    Private ReadOnly m_Entries As New Dictionary(Of Label, Control)
    Private Function ControlNamed(ByVal name As String) As Control
        Dim p = Me.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        Return If(p Is Nothing, Nothing, TryCast(p.GetValue(Me), Control))
    End Function

    ''' <summary>
    ''' Check-box answer, stored like the radio answers: the Yes or No resource by the box's state;
    ''' the Tag number is the ID and the label's Tag names the element.
    ''' </summary>
    Private Sub SaveGeneralInfo(ByVal lb As Label, ByVal ob As CheckBox)
        DirDetailBLL.Data_GeneralInfo.ID = CInt(extractNumber(ob.Tag, "#"))
        If ob.Checked = True Then
            DirDetailBLL.Data_GeneralInfo.Data = My.Resources.Yes
        Else
            DirDetailBLL.Data_GeneralInfo.Data = My.Resources.No
        End If
        DirDetailBLL.Data_GeneralInfo.Fyear = FY
        DirDetailBLL.Data_GeneralInfo.Elementname = lb.Tag
        DirDetailBLL.Data_GeneralInfo.FlagC1 = FlagC
        DirDetailBLL.AddGeneralInfo()
    End Sub

    ''' <summary>The load that atemp runs on the UI thread when the form opens (LoadData).</summary>
    Private Sub UpdateGeneralData()
        LoadData()
    End Sub

    ''' <summary>
    ''' Lists the company's directors in both directors' grids, then shows what is saved for the year
    ''' (Dir_Detail20B_DALC.GetData): each entry by its label's element name, each chosen director's row
    ''' by its type; each keeps its saved ID, so the next save updates it.
    ''' </summary>
    Private Sub LoadData()
        Dim ds As DataSet = New W23ACBLL.DirectorMaster().GetDirectorList(CLSCompny.c_CompId)
        For Each grid As DataGridView In New DataGridView() {DG_Basic_Info, DG_Audit_Dir34}
            grid.Rows.Clear()
            If ds.Tables.Count = 0 Then Continue For
            For Each dr As DataRow In ds.Tables(0).Rows
                Dim r As Integer = grid.Rows.Add()
                grid.Rows(r).Cells(0).Value = False
                grid.Rows(r).Cells(2).Value = dr("ID")
                grid.Rows(r).Cells(grid.Columns.Count - 1).Value = Trim(dr("FName") & " " & dr("LName"))
            Next
        Next
        p_ds31 = New W23ACBLL.Dir_Detail20B_BLL().GetData(FY, CLSCompny.c_CompId)
        If p_ds31.Tables(clsEnFieldValue.TBL) Is Nothing Then Exit Sub
        isConfirm = p_ds31.Tables(clsEnFieldValue.TBL).Rows.Count > 0 ' saved for the year: Generate may run
        For Each entry As KeyValuePair(Of Label, Control) In m_Entries
            If TypeOf entry.Value Is DateTimePicker Then
                p_SetFieldDate(entry.Key, CType(entry.Value, DateTimePicker))
            ElseIf TypeOf entry.Value Is TextBox Then
                p_SetFieldText(entry.Key, CType(entry.Value, TextBox))
            Else
                For Each saved As DataRow In p_ds31.Tables(clsEnFieldValue.TBL).Select(clsEnFieldValue.FIELD_ID & "='" & CStr(entry.Key.Tag) & "'")
                    CType(entry.Value, CheckBox).Checked = (CStr(saved(clsEnFieldValue.VALUE)) = My.Resources.Yes)
                    entry.Value.Tag = saved(clsEnFieldValue.KOD)
                Next
            End If
        Next
        For Each saved As DataRow In p_ds31.Tables("A20AC_DETD").Rows
            Dim grid As DataGridView = If(CStr(saved("Detail_Type")) = "Dir20-34", DG_Audit_Dir34, DG_Basic_Info)
            For Each row As DataGridViewRow In grid.Rows
                If CInt(row.Cells(GRID_DirectorMasterId_COLUMN).Value) <> CInt(saved("DirectorMasterId")) Then Continue For
                row.Cells(GRID_Select_COLUMN).Value = True
                row.Cells(GRID_Direct_ID_COLUMN).Value = saved("ID")
                If CLng(saved("DateOfApp")) > 0 Then row.Cells(3).Value = WebControlCS.UtilHelper.NumberToDate(saved("DateOfApp"))
                If CLng(saved("DateOfsigning")) > 0 Then row.Cells(4).Value = WebControlCS.UtilHelper.NumberToDate(saved("DateOfsigning"))
                If grid Is DG_Basic_Info Then row.Cells(GRID_DirDetailsNumOfShare_COLUMN).Value = saved("Num_EShare") : row.Cells(GRID_DirDetailsPercent_COLUMN).Value = saved("Per_Cent")
            Next
        Next
    End Sub

    ''' <summary>No per-control state is kept between saves; nothing to reset.</summary>
    Private Sub resetPropertyAfterSave()
    End Sub
End Class
