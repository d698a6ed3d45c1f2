Imports WebControlCS.UtilHelper
Imports System.Data.SqlClient
Imports BrasatiaException
Imports WebControlCS
Imports System.Data.OleDb
Imports WebControl
Imports Brasatia.Web.WebUtil23AC
Imports WebUtilCs
Imports System.Runtime.Remoting
Imports WinHTMLEditorControl
Imports System.Net.Mail
Imports System.Web.Services.Protocols
Imports iTextSharp
Imports System.Data.SqlTypes

Partial Public Class frm_Form5
    Inherits Form

    ''' <summary>
    ''' Validates the form's inputs in a fixed sequence and returns False at the first rule that
    ''' fails, True only when every rule passes. Each failing rule follows the same pattern: switch
    ''' TabControl1 to the tab at index 4 or 12, show a modal warning captioned with TongYong.vvc,
    ''' often clear the offending field or option, then focus it so the user lands on it after
    ''' dismissing the box. Numeric rules pass TextBox text through vxv and CDbl into v1tmp-style
    ''' variables that are not declared in this method, so they keep their last values after it
    ''' returns. Most rules are gated by which of RadioButton1, 2, 3, 14 or 15 is checked, so that
    ''' choice decides which later checks run at all.
    ''' </summary>
    Private Function CheckValData() As Boolean
        Dim v2tmp As Double, v1tmp As Double, v1tmp1 As Double, v1tmp2 As Double, v1tmp3 As Double, v1tmp1Check As Double, v2tmp1Check As Double, v1 As Object, v2 As Object

        ' Rejects when none of the five options is checked, and runs first because almost every
        ' later branch keys off one of them. VB's And evaluates all five operands, which does no
        ' harm here because reading Checked has no side effects.
        If CType(RadioButton1, RadioButton).Checked = False And _
            CType(RadioButton2, RadioButton).Checked = False And _
            CType(RadioButton14, RadioButton).Checked = False And _
            CType(RadioButton15, RadioButton).Checked = False And _
            CType(RadioButton3, RadioButton).Checked = False Then

            ' The tab is selected before the dialog opens, so the page holding the control is
            ' already showing behind the warning.
            TabControl1.SelectTab(4)
            ' MessageBox.Show is modal and returns only after OK, so the Focus call below runs
            ' once the dialog has closed and the page is visible.
            Dim ans As DialogResult = _
            MessageBox.Show("请选择目前本单位账面反映的结构是按““合算法””计算的结果，还是按““合并法””汇总的结果。 （从正式表5-9-1起实施““合并法””编制合并报表。新的填报单位仍用““合算法””）", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Button11.Focus()
            Return False
        End If

        ' Fires only when RadioButton7 and RadioButton8 are both checked; focus then goes to
        ' RadioButton6 rather than to either option being tested, and neither option is unchecked.
        If CType(RadioButton7, RadioButton).Checked = True And _
            CType(RadioButton8, RadioButton).Checked = True Then
            TabControl1.SelectTab(4)
            Dim ans As DialogResult = _
            MessageBox.Show("要求使用““合算法””填报的单位必须选择““单位””。（编码规则2.1）", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Dim bl As Boolean = RadioButton6.Focus()
            Return False
        End If

        ' Needs all three of RadioButton9, 10 and 11 checked at once; as above nothing is
        ' unchecked, so the user has to change the selection themselves.
        If CType(RadioButton9, RadioButton).Checked = True And _
            CType(RadioButton10, RadioButton).Checked = True And _
            CType(RadioButton11, RadioButton).Checked = True Then
            TabControl1.SelectTab(4)
            Dim ans As DialogResult = _
            MessageBox.Show("您选择使用的会计制度类型是””企业会计准则和港澳台地区企业使用““，则不能再选是否名录企业。电建企业使用””企业会计制度””核算, 只有符合电建条件并名录的企业才可选择否。", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            RadioButton6.Focus()
            Return False
        End If

        ' Trim makes a whitespace-only entry count as empty. The warning text comes from the
        ' Fhcodeone member rather than a literal, so its wording is set outside this method.
        If CType(ComboBox9, ComboBox).Text.Trim = "" Then
            TabControl1.SelectTab(4)
            Dim ans As DialogResult = _
            MessageBox.Show(Fhcodeone, TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Dim bl As Boolean = CType(ComboBox9, ComboBox).Focus()
            Return False
        End If

        ' Same test for ComboBox10, with titlecodeone as the text; neither combo box is cleared,
        ' only focused.
        If CType(ComboBox10, ComboBox).Text.Trim = "" Then
            TabControl1.SelectTab(4)
            Dim ans As DialogResult = _
            MessageBox.Show(titlecodeone, TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Dim bl As Boolean = CType(ComboBox10, ComboBox).Focus()
            Return False
        End If

        ' Applies only when RadioButton1 or RadioButton14 is checked together with RadioButton26.
        ' The trimmed TextBox56 is rejected unless it has exactly 19 characters; 18 or 20 fail.
        If CType(RadioButton1, RadioButton).Checked = True Or _
            CType(RadioButton14, RadioButton).Checked = True Then
            If CType(RadioButton26, RadioButton).Checked = True Then
                If CType(TextBox56, TextBox).Text.Trim.Length <> 19 Then
                    TabControl1.SelectTab(4)
                    MessageBox.Show("选择电子信箱只能19个字符组成", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim bl As Boolean = CType(TextBox56, TextBox).Focus()
                    Return False
                End If
            End If
        End If

        If CType(RadioButton1, RadioButton).Checked = True Then
            ' NzStr runs before Trim. The check rejects more than 10 characters: "12345678901" fails
            ' while "1234567890" passes. No SelectTab call precedes this warning, so the current
            ' tab stays selected.
            If NzStr(CType(TextBox9, TextBox).Text).Trim.Length > 10 Then
                Dim ans As DialogResult = _
                 MessageBox.Show("总代码不能超过10位", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CType(TextBox9, TextBox).Focus()
                Return False
            End If
        End If

        ' Runs whatever option is chosen. It rejects trimmed lengths 6 through 10 inclusive:
        ' "62656523" (8) fails, while "12345" (5), an empty box and anything of 11 or more
        ' characters pass.
        If CType(TextBox56, TextBox).Text.Trim.Length < 11 And CType(TextBox56, TextBox).Text.Trim.Length > 5 Then
            TabControl1.SelectTab(4)
            Dim ans As DialogResult = _
             MessageBox.Show("电话区号至少6位，如010－62656523", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Dim bl As Boolean = CType(TextBox56, TextBox).Focus()
            Return False
        End If

        ' The pair is skipped only when both boxes are exactly ""; Text is not trimmed here, so a
        ' lone space counts as content and sends both values through vxv and CDbl.
        If CType(TextBox61, TextBox).Text = "" And CType(TextBox60, TextBox).Text = "" Then
        Else
            v2tmp = CDbl(vxv(CType(TextBox61, TextBox).Text, "联网上传审核备案事项"))
            v1tmp = CDbl(vxv(CType(TextBox60, TextBox).Text, "联网上传审核备案事项"))
            ' Passes only when TextBox60's number is strictly greater than TextBox61's. With
            ' TextBox61 = 5, a TextBox60 of 5 is rejected and 6 is accepted.
            If v1tmp <= v2tmp Then
                TabControl1.SelectTab(4)
                Dim ans As DialogResult = MessageBox.Show("《编号》、《流水号》 应保持一致.", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Only TextBox60 is cleared. TextBox61 keeps its text, so on the next call the
                ' pair is no longer both-empty and gets compared again.
                CType(TextBox60, TextBox).Text = ""
                Dim bl As Boolean = CType(TextBox60, TextBox).Focus()
                Return False
            End If
        End If

        ' Same pairing for TextBox63 and TextBox62. TextBox62 must be strictly greater and is the
        ' box cleared on failure.
        If CType(TextBox63, TextBox).Text = "" And CType(TextBox62, TextBox).Text = "" Then
        Else
            v2tmp = CDbl(vxv(CType(TextBox63, TextBox).Text, "联网上传审核备案事项"))
            v1tmp = CDbl(vxv(CType(TextBox62, TextBox).Text, "联网上传审核备案事项"))
            If v1tmp <= v2tmp Then
                TabControl1.SelectTab(4)
                Dim ans As DialogResult = MessageBox.Show("《编号》、《流水号》 应保持一致.", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CType(TextBox62, TextBox).Text = ""
                Dim bl As Boolean = CType(TextBox62, TextBox).Focus()
                Return False
            End If
        End If

        ' Same pairing for TextBox65 and TextBox64. TextBox64 is read again further down as the
        ' upper bound for TextBox74 under RadioButton14.
        If CType(TextBox65, TextBox).Text = "" And CType(TextBox64, TextBox).Text = "" Then
        Else
            v2tmp = CDbl(vxv(CType(TextBox65, TextBox).Text, "联网上传审核备案事项"))
            v1tmp = CDbl(vxv(CType(TextBox64, TextBox).Text, "联网上传审核备案事项"))
            If v1tmp <= v2tmp Then
                TabControl1.SelectTab(4)
                Dim ans As DialogResult = MessageBox.Show("《编号》、《流水号》应保持一致.", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CType(TextBox64, TextBox).Text = ""
                Dim bl As Boolean = CType(TextBox64, TextBox).Focus()
                Return False
            End If
        End If

        ' These three reads run before any option test and overwrite whatever v1tmp1 to v1tmp3
        ' held from an earlier call.
        v1tmp1 = CDbl(vxv(CType(TextBox9, TextBox).Text.Trim, "联网上传审核备案事项"))
        v1tmp2 = CDbl(vxv(CType(TextBox60, TextBox).Text.Trim, "联网上传审核备案事项"))
        v1tmp3 = CDbl(vxv(CType(TextBox62, TextBox).Text.Trim, "联网上传审核备案事项"))

        ' Because of ElseIf, RadioButton1 wins if both it and RadioButton2 are checked. The
        ' comparison is exact equality of doubles: 1001 against 1001.0 passes, 1001 against 1002
        ' fails. In both branches TextBox9 is the box cleared, whichever partner differed.
        If CType(RadioButton1, RadioButton).Checked = True Then
            If v1tmp1 <> v1tmp2 Then
                TabControl1.SelectTab(4)
                Dim ans As DialogResult = _
                 MessageBox.Show("您选择的是主表，则二级单位代码应与单位代码相等", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CType(TextBox9, TextBox).Text = ""
                Dim bl As Boolean = CType(TextBox9, TextBox).Focus()
                Return False
            End If
        ElseIf CType(RadioButton2, RadioButton).Checked = True Then
            If v1tmp1 <> v1tmp3 Then
                TabControl1.SelectTab(4)
                Dim ans As DialogResult = _
                 MessageBox.Show("您选择的是主表，则一级单位代码应与单位代码相等", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CType(TextBox9, TextBox).Text = ""
                Dim bl As Boolean = CType(TextBox9, TextBox).Focus()
                Return False
            End If
        End If

        ' Reuses v1tmp1 to v1tmp3 for TextBox11 against TextBox13 under RadioButton1, or against
        ' TextBox18 under RadioButton2, with the same ElseIf precedence. On failure TextBox11 is
        ' the box cleared and focused.
        v1tmp1 = CDbl(vxv(CType(TextBox11, TextBox).Text.Trim, "联网上传审核备案事项"))
        v1tmp2 = CDbl(vxv(CType(TextBox13, TextBox).Text.Trim, "联网上传审核备案事项"))
        v1tmp3 = CDbl(vxv(CType(TextBox18, TextBox).Text.Trim, "联网上传审核备案事项"))
        If CType(RadioButton1, RadioButton).Checked = True Then
            If v1tmp1 <> v1tmp2 Then
                TabControl1.SelectTab(4)
                MessageBox.Show("您选择的是主表，则二级单位代码应与单位代码相等", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CType(TextBox11, TextBox).Text = ""
                Dim bl As Boolean = CType(TextBox11, TextBox).Focus()
                Return False
            End If
        ElseIf CType(RadioButton2, RadioButton).Checked = True Then
            If v1tmp1 <> v1tmp3 Then
                TabControl1.SelectTab(4)
                Dim ans As DialogResult = _
                 MessageBox.Show("您选择的是主表，则二级单位代码应与单位代码相等", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CType(TextBox11, TextBox).Text = ""
                CType(TextBox11, TextBox).Focus()
                Return False
            End If
        End If

        ' Everything up to the matching End If runs only under RadioButton14. The vxv calls in
        ' this block pass a different second argument from the rest of the method.
        If CType(RadioButton14, RadioButton).Checked = True Then
            v1tmp1 = CDbl(vxv(CType(TextBox74, TextBox).Text.Trim, "审核备案事项"))
            v1tmp2 = CDbl(vxv(CType(TextBox64, TextBox).Text.Trim, "审核备案事项"))
            ' TextBox74 may equal TextBox64 but not exceed it: with TextBox64 = 30, a value of 30
            ' passes and 31 clears TextBox74. This comparison runs before the emptiness test
            ' below, so an empty TextBox74 is compared first.
            If v1tmp1 > v1tmp2 Then
                TabControl1.SelectTab(4)
                Dim ans As DialogResult = _
                 MessageBox.Show("《序号》应小于或等于《流水号》", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CType(TextBox74, TextBox).Text = ""
                Dim bl As Boolean = CType(TextBox74, TextBox).Focus()
                Return False
            End If

            If CType(RadioButton14, RadioButton).Checked = True Then
                ' Because NzStr and Trim run first, an entry made only of spaces also counts as
                ' missing.
                If NzStr(CType(TextBox74, TextBox).Text).Trim.Length = 0 Then
                    MessageBox.Show("请填写《序号》", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim bl As Boolean = CType(TextBox74, TextBox).Focus()
                    Return False
                End If
            End If

            ' An extra upper bound applies only when strFlag holds exactly that string. The vxv
            ' result is compared without CDbl: 100 passes and 101 is rejected.
            If strFlag = "电力、电信业" Then
                If vxv(CType(TextBox74, TextBox).Text.Trim, "审核备案事项") > 100 Then
                    TabControl1.SelectTab(4)
                    MessageBox.Show("《序号》超出允许范围", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    CType(TextBox74, TextBox).Text = ""
                    CType(TextBox74, TextBox).Focus()
                    Return False
                End If
            End If
        End If

        ' Both pickers must have their check boxes ticked. Value.Date drops the time of day, so
        ' only calendar days are compared. The rule rejects when dateTimePicker3 falls on an
        ' earlier day than dateTimePicker6; the same day passes.
        If dateTimePicker3.Checked And dateTimePicker6.Checked Then
            If dateTimePicker3.Value.Date < dateTimePicker6.Value.Date Then
                TabControl1.SelectTab(12)
                Dim ans As DialogResult = MessageBox.Show("《审计区间起始日期》应小于或等于《审计区间截止日期》.", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim bl As Boolean = dateTimePicker3.Focus()
                Return False
            End If
        End If

        ' Starts a chain tested in order: TextBox137 at most TextBox9, then 136 at most 137, then
        ' 135 at most 136. Each link is tested only after the one before it has passed, so the
        ' whole run ends up non-increasing. Example: 9 = 500, 137 = 500, 136 = 320 and 135 = 320
        ' passes; 136 = 600 fails at the second link and clears only TextBox136.
        v1tmp1 = CDbl(vxv(CType(TextBox137, TextBox).Text.Trim, "联网上传审核备案事项"))
        v1tmp2 = CDbl(vxv(CType(TextBox9, TextBox).Text.Trim, "联网上传审核备案事项"))
        If v1tmp1 > v1tmp2 Then
            TabControl1.SelectTab(12)
            Dim ans As DialogResult = _
             MessageBox.Show("句柄距编制单位代码应与本表《编制单位代码》相等", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox137, TextBox).Text = ""
            CType(TextBox137, TextBox).Focus()
            Return False
        End If

        v1tmp1 = CDbl(vxv(CType(TextBox136, TextBox).Text.Trim, "联网上传审核备案事项"))
        v1tmp2 = CDbl(vxv(CType(TextBox137, TextBox).Text.Trim, "联网上传审核备案事项"))
        If v1tmp1 > v1tmp2 Then
            TabControl1.SelectTab(12)
            Dim ans As DialogResult = _
             MessageBox.Show("句柄距科目序号代码应与本表《科目序号代码》相等", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox136, TextBox).Text = ""
            Dim bl As Boolean = CType(TextBox136, TextBox).Focus()
            Return False
        End If

        v1tmp1 = CDbl(vxv(CType(TextBox135, TextBox).Text.Trim, "联网上传审核备案事项"))
        v1tmp2 = CDbl(vxv(CType(TextBox136, TextBox).Text.Trim, "联网上传审核备案事项"))
        If v1tmp1 > v1tmp2 Then
            TabControl1.SelectTab(12)
            Dim ans As DialogResult = _
             MessageBox.Show("计量单位代码（2―2表）应与本表《编制单位代码》相等", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox135, TextBox).Text = ""
            Dim bl As Boolean = CType(TextBox135, TextBox).Focus()
            Return False
        End If

        ' A second chain with the same shape: 157 at most 158, then 156 at most 157, then 155 at
        ' most 156. Its links alternate with the third chain below, so a failure in either chain
        ' can stop the other partway.
        v1tmp1 = CDbl(vxv(CType(TextBox157, TextBox).Text.Trim, "联网上传审核备案事项"))
        v1tmp2 = CDbl(vxv(CType(TextBox158, TextBox).Text.Trim, "联网上传审核备案事项"))
        If v1tmp1 > v1tmp2 Then
            TabControl1.SelectTab(12)
            Dim ans As DialogResult = MessageBox.Show("计量单位总代码（2―2表）应与本表《编制单位代码》相等", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox157, TextBox).Text = ""
            Dim bl As Boolean = CType(TextBox157, TextBox).Focus()
            Return False
        End If

        ' Third chain: 170 at most 169, then 168 at most 170, then 167 at most 168.
        v1tmp1 = CDbl(vxv(CType(TextBox170, TextBox).Text.Trim, "联网上传审核备案事项"))
        v1tmp2 = CDbl(vxv(CType(TextBox169, TextBox).Text.Trim, "联网上传审核备案事项"))
        If v1tmp1 > v1tmp2 Then
            TabControl1.SelectTab(12)
            Dim ans As DialogResult = MessageBox.Show("科目序号代码（2―2表）应与本表《科目序号代码》相等", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox170, TextBox).Text = ""
            Dim bl As Boolean = CType(TextBox170, TextBox).Focus()
            Return False
        End If

        v1tmp1 = CDbl(vxv(CType(TextBox156, TextBox).Text.Trim, "联网上传审核备案事项"))
        v1tmp2 = CDbl(vxv(CType(TextBox157, TextBox).Text.Trim, "联网上传审核备案事项"))
        ' Only the lower box of a failing pair is cleared, so the upper value stays as the
        ' reference when the user types the row again.
        If v1tmp1 > v1tmp2 Then
            TabControl1.SelectTab(12)
            Dim ans As DialogResult = MessageBox.Show("本行序号应小于或等于上行序号", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox156, TextBox).Text = ""
            CType(TextBox156, TextBox).Focus()
            Return False
        End If

        v1tmp1 = CDbl(vxv(CType(TextBox168, TextBox).Text.Trim, "联网上传审核备案事项"))
        v1tmp2 = CDbl(vxv(CType(TextBox170, TextBox).Text.Trim, "联网上传审核备案事项"))
        If v1tmp1 > v1tmp2 Then
            TabControl1.SelectTab(12)
            MessageBox.Show("本行科目序号应小于或等于上行科目序号", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox168, TextBox).Text = ""
            CType(TextBox168, TextBox).Focus()
            Return False
        End If

        v1tmp1 = CDbl(vxv(CType(TextBox155, TextBox).Text.Trim, "联网上传审核备案事项"))
        v1tmp2 = CDbl(vxv(CType(TextBox156, TextBox).Text.Trim, "联网上传审核备案事项"))
        If v1tmp1 > v1tmp2 Then
            TabControl1.SelectTab(12)
            MessageBox.Show("本行序号应小于或等于上行序号.", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox155, TextBox).Text = ""
            Dim bl As Boolean = CType(TextBox155, TextBox).Focus()
            Return False
        End If

        v1tmp1 = CDbl(vxv(CType(TextBox167, TextBox).Text.Trim, "联网上传审核备案事项"))
        v1tmp2 = CDbl(vxv(CType(TextBox168, TextBox).Text.Trim, "联网上传审核备案事项"))
        If v1tmp1 > v1tmp2 Then
            TabControl1.SelectTab(12)
            Dim ans As DialogResult = MessageBox.Show("本行科目序号应小于或等于上行科目序号.", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox167, TextBox).Text = ""
            Dim bl As Boolean = CType(TextBox167, TextBox).Focus()
            Return False
        End If

        ' These checks switch to v1tmp1Check and v2tmp1Check, which are also declared outside this
        ' method. Two more interleaved chains follow: 126 at most 161, 127 at most 126, 130 at
        ' most 127; and 128 at most 202, 129 at most 128, 131 at most 129.
        v1tmp1Check = CDbl(vxv(CType(TextBox126, TextBox).Text.Trim, "联网上传审核备案事项"))
        v2tmp1Check = CDbl(vxv(CType(TextBox161, TextBox).Text.Trim, "联网上传审核备案事项"))
        If v1tmp1Check > v2tmp1Check Then
            TabControl1.SelectTab(12)
            Dim ans As DialogResult = _
              MessageBox.Show("上年级数应小于等于下年级数", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox126, TextBox).Text = ""
            Dim bl As Boolean = CType(TextBox126, TextBox).Focus()
            Return False
        End If

        v1tmp1Check = CDbl(vxv(CType(TextBox128, TextBox).Text.Trim, "联网上传审核备案事项"))
        v2tmp1Check = CDbl(vxv(CType(TextBox202, TextBox).Text.Trim, "联网上传审核备案事项"))
        If v1tmp1Check > v2tmp1Check Then
            TabControl1.SelectTab(12)
            Dim ans As DialogResult = _
             MessageBox.Show("上年级数应小于等于本年级数.", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox128, TextBox).Text = ""
            Dim bl As Boolean = CType(TextBox128, TextBox).Focus()
            Return False
        End If

        v1tmp1Check = CDbl(vxv(CType(TextBox127, TextBox).Text.Trim, "联网上传审核备案事项"))
        v2tmp1Check = CDbl(vxv(CType(TextBox126, TextBox).Text.Trim, "联网上传审核备案事项"))
        If v1tmp1Check > v2tmp1Check Then
            TabControl1.SelectTab(12)
            MessageBox.Show("本行级数应小于等于上行级数", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox127, TextBox).Text = ""
            Dim bl As Boolean = CType(TextBox127, TextBox).Focus()
            Return False
        End If

        v1tmp1Check = CDbl(vxv(CType(TextBox129, TextBox).Text.Trim, "联网上传审核备案事项"))
        v2tmp1Check = CDbl(vxv(CType(TextBox128, TextBox).Text.Trim, "联网上传审核备案事项"))
        If v1tmp1Check > v2tmp1Check Then
            TabControl1.SelectTab(12)
            Dim ans As DialogResult = _
             MessageBox.Show("本行级数应小于等于上行级数.", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox129, TextBox).Text = ""
            Dim bl As Boolean = CType(TextBox129, TextBox).Focus()
            Return False
        End If

        v1tmp1Check = CDbl(vxv(CType(TextBox130, TextBox).Text.Trim, "联网上传审核备案事项"))
        v2tmp1Check = CDbl(vxv(CType(TextBox127, TextBox).Text.Trim, "联网上传审核备案事项"))
        ' Example for the first of those chains: 161 = 3, 126 = 3, 127 = 2 and 130 = 2 passes; 130
        ' = 4 fails here and only TextBox130 is cleared.
        If v1tmp1Check > v2tmp1Check Then
            TabControl1.SelectTab(12)
            Dim ans As DialogResult = _
             MessageBox.Show("下行级数应小于等于本行级数", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox130, TextBox).Text = ""
            CType(TextBox130, TextBox).Focus()
            Return False
        End If

        v1tmp1Check = CDbl(vxv(CType(TextBox131, TextBox).Text.Trim, "联网上传审核备案事项"))
        v2tmp1Check = CDbl(vxv(CType(TextBox129, TextBox).Text.Trim, "联网上传审核备案事项"))
        If v1tmp1Check > v2tmp1Check Then
            TabControl1.SelectTab(12)
            Dim ans As DialogResult = _
             MessageBox.Show("下行级数应小于等于本行级数.", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(TextBox131, TextBox).Text = ""
            CType(TextBox131, TextBox).Focus()
            Return False
        End If

        ' A TextBox48 value of zero with RadioButton9 checked fails. The code unchecks
        ' RadioButton9, so the user must choose the type again.
        If vxv(CType(TextBox48, TextBox).Text.Trim.ToString, "联网上传审核备案事项") = 0 And CType(RadioButton9, RadioButton).Checked Then
            TabControl1.SelectTab(12)
            MessageBox.Show("控股比例与所选控股类型不符", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(RadioButton9, RadioButton).Checked = False
            Dim bl As Boolean = CType(RadioButton9, RadioButton).Focus()
            Return False
        End If

        ' A value above 50 with RadioButton11 checked fails: 50 passes and 50.5 fails. This call
        ' passes the untrimmed text to vxv.
        If vxv(CType(TextBox48, TextBox).Text, "联网上传审核备案事项") > 50 And CType(RadioButton11, RadioButton).Checked Then
            TabControl1.SelectTab(12)
            MessageBox.Show("控股比例与所选控股类型不符.", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CType(RadioButton11, RadioButton).Checked = False
            CType(RadioButton11, RadioButton).Focus()
            Return False
        End If

        ' Under RadioButton15, six CheckBox/TextBox pairs are tested in order: 5/138, 6/171,
        ' 7/204, 8/237, 9/270 and 10/303. An unticked box skips its text. A ticked one rejects a
        ' trimmed length of exactly 4, shows FHCode and clears that text.
        If CType(RadioButton15, RadioButton).Checked = True Then
            If CType(CheckBox5, CheckBox).Checked = True Then
                If CType(TextBox138, TextBox).Text.Trim.Length = 4 Then
                    TabControl1.SelectTab(12)
                    MessageBox.Show(FHCode, TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    CType(TextBox138, TextBox).Text = ""
                    Dim bl As Boolean = CType(TextBox138, TextBox).Focus()
                    Return False
                End If
            End If

            If CType(CheckBox6, CheckBox).Checked = True Then
                If CType(TextBox171, TextBox).Text.Trim.Length = 4 Then
                    TabControl1.SelectTab(12)
                    Dim ans As DialogResult = _
                 MessageBox.Show(FHCode, TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    CType(TextBox171, TextBox).Text = ""
                    Dim bl As Boolean = CType(TextBox171, TextBox).Focus()
                    Return False
                End If
            End If
            If CType(CheckBox7, CheckBox).Checked = True Then
                If CType(TextBox204, TextBox).Text.Trim.Length = 4 Then
                    TabControl1.SelectTab(12)
                    Dim ans As DialogResult = _
                 MessageBox.Show(FHCode, TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    CType(TextBox204, TextBox).Text = ""
                    Dim bl As Boolean = CType(TextBox204, TextBox).Focus()
                    Return False
                End If
            End If
            If CType(CheckBox8, CheckBox).Checked = True Then
                If CType(TextBox237, TextBox).Text.Trim.Length = 4 Then
                    TabControl1.SelectTab(12)
                    MessageBox.Show(FHCode, TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    CType(TextBox237, TextBox).Text = ""
                    Dim bl As Boolean = CType(TextBox237, TextBox).Focus()
                    Return False
                End If
            End If
            If CType(CheckBox9, CheckBox).Checked = True Then
                If CType(TextBox270, TextBox).Text.Trim.Length = 4 Then
                    TabControl1.SelectTab(12)
                    Dim ans As DialogResult = _
                 MessageBox.Show(FHCode, TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    CType(TextBox270, TextBox).Text = ""
                    Dim bl As Boolean = CType(TextBox270, TextBox).Focus()
                    Return False
                End If
            End If
            If CType(CheckBox10, CheckBox).Checked = True Then
                If CType(TextBox303, TextBox).Text.Trim.Length = 4 Then
                    TabControl1.SelectTab(12)
                    Dim ans As DialogResult = _
                 MessageBox.Show(FHCode, TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    CType(TextBox303, TextBox).Text = ""
                    Dim bl As Boolean = CType(TextBox303, TextBox).Focus()
                    Return False
                End If
            End If
        End If

        ' Under RadioButton2, picker dates go through DateToNumber and then Convert.ToInt32. When
        ' a picker is unticked, its variable is not reassigned here and keeps the value it already
        ' held.
        If CType(RadioButton2, RadioButton).Checked = True Then
            If dateTimePicker4.Checked = True Then
                v1 = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dateTimePicker4.Value))
            End If
            If dateTimePicker2.Checked = True Then
                v2 = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dateTimePicker2.Value))
            End If
            ' Runs only when dateTimePicker2 is ticked. It rejects when v1 (from dateTimePicker4)
            ' is less than v2 (from dateTimePicker2). On failure dateTimePicker4 is unticked
            ' rather than changed.
            If dateTimePicker2.Checked = True Then
                If v1 < v2 Then
                    TabControl1.SelectTab(12)
                    Dim ans As DialogResult = MessageBox.Show("《审计区间起始日期》应小于或等于《审计区间截止日期》.", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    dateTimePicker4.Checked = False
                    Dim bl As Boolean = dateTimePicker4.Focus()
                    Return False
                End If
            End If

            ' Reuses v1 and v2: v1 from dateTimePicker6, v2 from dateTimePicker3, and it fails
            ' when v1 is greater. It runs only when both dateTimePicker6 and dateTimePicker3 are
            ' ticked.
            If dateTimePicker6.Checked = True Then
                v1 = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dateTimePicker6.Value))
            End If
            If dateTimePicker3.Checked = True Then
                v2 = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dateTimePicker3.Value))
            End If
            If dateTimePicker3.Checked = True And dateTimePicker6.Checked = True Then
                If v1 > v2 Then
                    TabControl1.SelectTab(12)
                    Dim ans As DialogResult = _
                     MessageBox.Show("《审计区间起始日期》应小于或等于《审计区间截止日期》.", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    dateTimePicker6.Checked = False
                    Dim bl As Boolean = dateTimePicker6.Focus()
                    Return False
                End If
            End If
        End If

        ' Under RadioButton3, dateTimePicker1 is compared by calendar day with dateTimePicker5 and
        ' then dateTimePicker7. A dateTimePicker1 earlier than either fails, the same day passes,
        ' and nothing is unticked; only focus moves.
        If CType(RadioButton3, RadioButton).Checked = True Then
            If dateTimePicker5.Checked And dateTimePicker1.Checked Then
                If dateTimePicker1.Value.Date < dateTimePicker5.Value.Date Then
                    TabControl1.SelectTab(12)
                    Dim ans As DialogResult = _
                     MessageBox.Show("《审计报告日期》应大于或等于《审计区间截止日期》.", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    dateTimePicker5.Focus()
                    Return False
                End If
            End If
            If dateTimePicker7.Checked And dateTimePicker1.Checked Then
                If dateTimePicker1.Value.Date < dateTimePicker7.Value.Date Then
                    TabControl1.SelectTab(12)
                    Dim ans As DialogResult = _
                     MessageBox.Show("《审计报告日期》应大于或等于《审计区间起始日期》.", TongYong.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim bl As Boolean = dateTimePicker7.Focus()
                    Return False
                End If
            End If
        End If

        ' Reached only when no rule above returned early; on this path no field, option or picker
        ' has been changed.
        Return True
    End Function

End Class
