Imports WebControlCS
Imports WebControl

Partial Public Class frm_Form8
    Inherits System.Windows.Forms.Form

#Region "Code Khai bao"
    ''' <summary>
    ''' Loads a DataSet of saved answers through a Form8_BLL, shows one of its tables in the dg2
    ''' grid and restores yes/no pairs from another, then sends each input's value back to the
    ''' business layer one item at a time. Each SaveForm8Item overload fills the shared
    ''' mBLL.Data_Form8 or Data_Form8_2 record with an ID taken from a control Tag or mFormID, a
    ''' value, an element name and mFrmType, then calls the matching Add method. Event handlers
    ''' chain the steps: check changes trigger loading, and a change to co_kc_1_2_2_1_5_g's text
    ''' refreshes the grid. ResetControls clears every input, which can itself fire those handlers.
    ''' mData must be loaded before the grid or radio pairs are filled, and mBLL must be set before
    ''' any save.
    ''' </summary>
    Dim mBLL As W23ACBLL.Form8_BLL
    ''' <summary>
    ''' Stamped as FrmType on every saved item and passed as a key when loading.
    ''' </summary>
    Dim mFrmType As String 'FrmType  
    ''' <summary>
    ''' Copied only into Data_Form8_2 records, as FlagN1.
    ''' </summary>
    Dim mFlagN1 As Integer
    ''' <summary>
    ''' Key for GetData_Form8 and the ID of every Data_Form8_2 record; unlike the other items, this
    ''' ID is not read from a control Tag.
    ''' </summary>
    Dim mFormID As Integer
    ''' <summary>
    ''' Filled by LoadData; LoadGridBang2 and LoadRadioPair read tables from it by name, so both see
    ''' the last loaded copy.
    ''' </summary>
    Dim mData As DataSet
#End Region

#Region "Ham xu ly Bang 2 De Nghi Hoan thue tots nghiep nam 2013"
    ''' <summary>
    ''' Runs whenever co_kc_1_2_2_1_5_g's text changes, including when ResetControls blanks it, and
    ''' rebuilds dg2 from scratch. The Tables indexer gives Nothing for a missing table name, so a
    ''' missing table leaves the grid empty.
    ''' </summary>
    Private Sub LoadGridBang2() Handles co_kc_1_2_2_1_5_g.TextChanged, __n690ba5b8a42559f61d848e99.TextChanged
        dg2.Rows.Clear()
        If mData Is Nothing Then Exit Sub
        Dim rowIndex As Integer = A.j.re(122236)
        If mData.Tables(A.k.sj(372804)) IsNot Nothing Then
            If mData.Tables(A.k.sj(372804)).Rows.Count > A.j.re(122240) Then
                ' Each data row adds one grid row and fills ten cells. rowIndex must point at the
                ' row just added, which holds because the grid was cleared first and rowIndex
                ' advances once per loop.
                For Each objRow As DataRow In mData.Tables(A.k.sj(372804)).Rows
                    dg2.Rows.Add()
                    dg2.Rows(rowIndex).Cells(A.j.re(122244)).Value = A.ea.vxv((objRow(A.k.sj(372833))), A.k.sj(244065))
                    dg2.Rows(rowIndex).Cells(A.j.re(122248)).Value = A.ea.vxv((objRow(A.k.sj(372848))), A.k.sj(220912))
                    dg2.Rows(rowIndex).Cells(A.j.re(122252)).Value = A.ea.vxv((objRow(A.k.sj(372861))), A.k.sj(244065))
                    dg2.Rows(rowIndex).Cells(A.j.re(122256)).Value = A.ea.vxv((objRow(A.k.sj(357550))), A.k.sj(244065))
                    dg2.Rows(rowIndex).Cells(A.j.re(122260)).Value = A.ea.vxv((objRow(A.k.sj(372876))), A.k.sj(244065))
                    dg2.Rows(rowIndex).Cells(A.j.re(122264)).Value = A.ea.vxv((objRow(A.k.sj(357478))), A.k.sj(244065))
                    dg2.Rows(rowIndex).Cells(A.j.re(122268)).Value = A.ea.vxv((objRow(A.k.sj(372895))), A.k.sj(244065))
                    dg2.Rows(rowIndex).Cells(A.j.re(122272)).Value = A.ea.vxv((objRow(A.k.sj(372910))), A.k.sj(220912))
                    dg2.Rows(rowIndex).Cells(A.j.re(122276)).Value = A.ea.vxv((objRow(A.k.sj(214225))), A.k.sj(220912))
                    dg2.Rows(rowIndex).Cells(A.j.re(122280)).Value = A.ea.vxv((objRow(A.k.sj(346111))), A.k.sj(220912))
                    rowIndex += A.j.re(122284)
                Next
            End If
        End If
    End Sub
#End Region

#Region "Ham xu ly Bang 2 De Nghi Hoan thue tots nghiep nam 2013"
    ''' <summary>
    ''' Date overload: the ID comes from the picker's Tag and ElementName from the label's Tag. An
    ''' unchecked picker means no date, so DataInput is not assigned here and stays as Data_Form8
    ''' already holds it.
    ''' </summary>
    Private Sub SaveForm8Item(ByVal lblElement As Label, ByVal dtpValue As DateTimePicker)
        mBLL.Data_Form8.ID = A.ea.vxv((dtpValue.Tag), A.k.sj(220912))
        If dtpValue.Checked = True Then
            mBLL.Data_Form8.DataInput = WebControlCS.UtilHelper.DateToNumber(dtpValue.Value)
        End If
        mBLL.Data_Form8.ElementName = lblElement.Tag
        mBLL.Data_Form8.FrmType = mFrmType
        mBLL.AddForm8List()
    End Sub
    ''' <summary>
    ''' Single radio button: checked and unchecked map to two fixed values, so DataInput is always
    ''' set.
    ''' </summary>
    Private Sub SaveForm8Item(ByVal lblElement As Label, ByVal rdoValue As RadioButton)
        mBLL.Data_Form8.ID = A.ea.vxv((rdoValue.Tag), A.k.sj(220912))
        If rdoValue.Checked = True Then
            mBLL.Data_Form8.DataInput = A.j.re(122288)
        Else : mBLL.Data_Form8.DataInput = A.j.re(122292)
        End If
        mBLL.Data_Form8.ElementName = lblElement.Tag
        mBLL.Data_Form8.FrmType = mFrmType
        mBLL.AddForm8List()
    End Sub
    ''' <summary>
    ''' Yes/no pair: yes wins if both are checked, and with neither checked DataInput is not
    ''' assigned. The ID is read from rdoYes.Tag, which is where LoadRadioPair stores it.
    ''' </summary>
    Private Sub SaveForm8Item(ByVal lblElement As Label, ByVal rdoYes As RadioButton, ByVal rdoNo As RadioButton)
        mBLL.Data_Form8.ID = A.ea.vxv((rdoYes.Tag), A.k.sj(220912))
        If rdoYes.Checked = True Then
            mBLL.Data_Form8.DataInput = A.k.sj(372917)
        ElseIf rdoNo.Checked = True Then
            mBLL.Data_Form8.DataInput = A.k.sj(372926)
        End If
        mBLL.Data_Form8.ElementName = lblElement.Tag
        mBLL.Data_Form8.FrmType = mFrmType
        mBLL.AddForm8List()
    End Sub
    ''' <summary>
    ''' Restores a yes/no pair from the saved table. Rows are matched on the label's Tag through a
    ''' filter built by string concatenation, so the Tag text becomes part of the filter expression.
    ''' Returns quietly when nothing has been loaded or the table is absent.
    ''' </summary>
    Private Sub LoadRadioPair(ByVal lblElement As Label, ByVal rdoYes As RadioButton, ByVal rdoNo As RadioButton)
        If mData Is Nothing Then Exit Sub
        If mData.Tables(A.k.sj(372935)) Is Nothing Then Exit Sub
        Dim rows As DataRow() = mData.Tables(A.k.sj(372935)).Select(A.k.sj(245125) & lblElement.Tag & A.k.sj(3113))
        If rows.Length > A.j.re(122296) Then
            If A.ea.vxv((rows(A.j.re(122300))(A.k.sj(245156))), A.k.sj(244065)) = A.k.sj(372917) Then
                ' Only the matching button is set; a stored value equal to neither leaves both
                ' buttons as they were.
                rdoYes.Checked = A.j.re(122308)
            ElseIf A.ea.vxv((rows(A.j.re(122312))(A.k.sj(245156))), A.k.sj(244065)) = A.k.sj(372926) Then
                rdoNo.Checked = A.j.re(122320)
            End If
            ' Puts the saved row's ID on the yes button so the three-argument save sends that same
            ' ID back.
            rdoYes.Tag = A.ea.vxv((rows(A.j.re(122324))(A.k.sj(220813))), A.k.sj(220912))
        End If
    End Sub
    ''' <summary>
    ''' Tick box overload: besides the value, it sets FlagC1 to one of the two caller-given strings
    ''' and FlagN2 from flagValue, and ElementName comes from the elementName argument.
    ''' </summary>
    Private Sub SaveForm8Item(ByVal lblElement As Label, ByVal chkValue As CheckBox, ByVal flagValue As Integer, ByVal flagChecked As String, ByVal flagUnchecked As String, ByVal elementName As String)
        mBLL.Data_Form8.ID = A.ea.vxv((chkValue.Tag), A.k.sj(220912))
        If chkValue.Checked = True Then
            mBLL.Data_Form8.DataInput = A.j.re(122328)
            mBLL.Data_Form8.FlagC1 = flagChecked
        Else : mBLL.Data_Form8.DataInput = A.j.re(122332)
            mBLL.Data_Form8.FlagC1 = flagUnchecked
        End If
        mBLL.Data_Form8.FlagN2 = A.ea.vxv(flagValue, A.k.sj(244543))
        mBLL.Data_Form8.ElementName = elementName
        mBLL.Data_Form8.FrmType = mFrmType
        mBLL.AddForm8List()
    End Sub
    Private Sub SaveForm8Item(ByVal lblElement As Label, ByVal cboValue As WebCombo)
        mBLL.Data_Form8.ID = A.ea.vxv((cboValue.Tag), A.k.sj(220912))
        ' Any exception from the ItemData lookup is swallowed, so DataInput is left unassigned and
        ' the item is still added.
        Try
            mBLL.Data_Form8.DataInput = cboValue.ItemData(cboValue.SelectedIndex)
        Catch ex As Exception
        End Try
        mBLL.Data_Form8.ElementName = lblElement.Tag
        mBLL.Data_Form8.FrmType = mFrmType
        mBLL.AddForm8List()
    End Sub
    ''' <summary>
    ''' Sends the text exactly as typed, empty text included.
    ''' </summary>
    Private Sub SaveForm8Item(ByVal lblElement As Label, ByVal txtValue As TextBox)
        mBLL.Data_Form8.ID = A.ea.vxv((txtValue.Tag), A.k.sj(220912))
        mBLL.Data_Form8.DataInput = txtValue.Text
        mBLL.Data_Form8.ElementName = lblElement.Tag
        mBLL.Data_Form8.FrmType = mFrmType
        mBLL.AddForm8List()
    End Sub
    ''' <summary>
    ''' Fills the separate Data_Form8_2 record: ID from mFormID, the combo's displayed Text rather
    ''' than its ItemData, FlagN1 from mFlagN1, and the date only when the picker is checked.
    ''' </summary>
    Private Sub SaveForm8Item(ByVal cboInput1 As WebCombo, ByVal txtInput2 As TextBox, ByVal txtInput3 As TextBox, ByVal dtpInput4 As DateTimePicker)
        mBLL.Data_Form8_2.ID = mFormID
        mBLL.Data_Form8_2.DataInput1 = cboInput1.Text
        mBLL.Data_Form8_2.DataInput2 = txtInput2.Text
        mBLL.Data_Form8_2.DataInput3 = txtInput3.Text
        If dtpInput4.Checked = True Then
            mBLL.Data_Form8_2.DataInput4 = WebControlCS.UtilHelper.DateToNumber(dtpInput4.Value)
        End If
        mBLL.Data_Form8_2.FrmType = mFrmType
        mBLL.Data_Form8_2.FlagN1 = mFlagN1
        mBLL.AddForm8_2_List()
    End Sub
    ''' <summary>
    ''' Runs when co_kc_1_2_2_1_5_o loses focus. Changing Checked or SelectedIndex can raise those
    ''' controls' change handlers, so this may also run LoadData or ReloadData partway through.
    ''' </summary>
    Private Sub ResetControls() Handles co_kc_1_2_2_1_5_o.LostFocus
        dtp6.Value = Date.Now
        dtp6.Checked = A.j.re(122336)
        dtp5.Value = Date.Now
        dtp5.Checked = A.j.re(122340)
        dtp1.Value = Date.Now
        dtp1.Checked = A.j.re(122344)
        dtp2.Value = Date.Now
        dtp2.Checked = A.j.re(122348)
        dtp3.Value = Date.Now
        dtp3.Checked = A.j.re(122352)
        dtp4.Value = Date.Now
        dtp4.Checked = A.j.re(122356)
        co_kc_2_2_6_1.Checked = A.j.re(122360)
        co_kc_2_2_6_2.Checked = A.j.re(122364)
        co_kc_2_3_6_1.Checked = A.j.re(122368)
        co_kc_2_3_6_2.Checked = A.j.re(122372)
        co_kc_2_4_6_1.Checked = A.j.re(122376)
        co_kc_2_4_6_2.Checked = A.j.re(122380)
        co_kc_2_5_6_1.Checked = A.j.re(122384)
        co_kc_2_5_6_2.Checked = A.j.re(122388)
        co_kc_1_2_3_1_3_1.Checked = A.j.re(122392)
        co_kc_1_2_3_1_3_2.Checked = A.j.re(122396)
        co_kc_2_5_6_3.Checked = A.j.re(122400)
        co_kc_3_1_1_a1.Checked = A.j.re(122404)
        co_kc_3_1_2_a1.Checked = A.j.re(122408)
        co_kc_1_1_a1.Checked = A.j.re(122412)
        co_kc_1_2_a1.Checked = A.j.re(122416)
        co_kc_2_1_a1.Checked = A.j.re(122420)
        co_kc_2_2_a1.Checked = A.j.re(122424)
        co_kc_2_3_a1.Checked = A.j.re(122428)
        co_kc_2_4_a1.Checked = A.j.re(122432)
        co_kc_2_5_a1.Checked = A.j.re(122436)
        co_kc_3_1_1_a2.Checked = A.j.re(122440)
        co_kc_3_1_2_a2.Checked = A.j.re(122444)
        co_kc_1_1_a2.Checked = A.j.re(122448)
        co_kc_1_2_a2.Checked = A.j.re(122452)
        co_kc_2_1_a2.Checked = A.j.re(122456)
        co_kc_2_2_a2.Checked = A.j.re(122460)
        co_kc_2_3_a2.Checked = A.j.re(122464)
        co_kc_2_6_4.SelectedIndex = A.j.re(122468)
        co_kc_2_6_5.SelectedIndex = A.j.re(122472)
        co_kc_2_6_5b.SelectedIndex = A.j.re(122476)
        co_kc_2_6_6.SelectedIndex = A.j.re(122480)
        co_kc_2_6_7.SelectedIndex = A.j.re(122484)
        co_kc_2_6_7a.SelectedIndex = A.j.re(122488)
        co_kc_1_2_2_1_5_a.Text = ""
        co_kc_1_2_2_1_5_b.Text = ""
        co_kc_1_2_2_1_5_c.Text = ""
        co_kc_1_2_2_1_5_d.Text = ""
        co_kc_1_2_2_1_5_e.Text = ""
        co_kc_1_2_2_1_5_f.Text = ""
        ' If this box held text, blanking it raises TextChanged, which runs LoadGridBang2 and
        ' refills dg2 from mData.
        co_kc_1_2_2_1_5_g.Text = ""
        co_kc_1_2_2_1_5_h.Text = ""
        co_kc_1_2_2_1_5_i.Text = ""
        co_kc_1_2_2_1_5_j.Text = ""
        co_kc_1_2_2_1_5_k.Text = ""
        co_kc_1_2_2_1_5_l.Text = ""
        co_kc_1_2_2_1_5_m.Text = ""
        co_kc_1_2_2_1_5_n.Text = ""
        co_kc_1_2_2_1_5_o.Text = ""
        co_kc_1_2_2_1_5_p.Text = ""
        co_kc_1_2_2_1_5_q.Text = ""
        co_kc_1_2_2_1_5_r.Text = ""
        co_kc_1_2_2_1_5_s.Text = ""
        co_kc_1_2_2_1_5_t.Text = ""
        co_kc_1_2_2_1_5_u1.Text = ""
        co_kc_1_2_2_1_5_u2.Text = ""
        co_kc_1_2_2_1_5_v1.Text = ""
        co_kc_1_2_2_1_5_v2.Text = ""
        co_kc_1_2_2_1_5_w1.Text = ""
        co_kc_1_2_2_1_5_w2.Text = ""
        co_kc_1_2_2_1_5_x1.Text = ""
        co_kc_1_2_2_1_5_x2.Text = ""
        co_kc_1_2_2_1_5_y1.Text = ""
        co_kc_1_2_2_1_5_y2.Text = ""
    End Sub
    ''' <summary>
    ''' Fires on every CheckedChanged, for both checking and unchecking. It creates a fresh business
    ''' object, fetches the dataset keyed by mFrmType and mFormID, then sets mBLL to Nothing, so
    ''' mBLL must be assigned again before any save overload runs.
    ''' </summary>
    Private Sub LoadData() Handles rdoLoai1.CheckedChanged, co_kc_2_2_6_1.CheckedChanged
        mBLL = New W23ACBLL.Form8_BLL
        mData = mBLL.GetData_Form8(A.dy.vvs, mFrmType, mFormID)
        mBLL = Nothing
    End Sub
    ''' <summary>
    ''' Reloads the dataset first so that dhi runs against the fresh mData.
    ''' </summary>
    Private Sub ReloadData() Handles rdoLoai2.CheckedChanged, co_kc_2_5_6_2.CheckedChanged
        LoadData()
        dhi()
    End Sub
#End Region

End Class
