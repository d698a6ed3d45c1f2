Imports System.Math
Imports System.Data.SqlClient
Imports WebControlCS.UtilHelper
Partial Public Class frm_Form2_SecuritiesAllottedForOtherThanCash
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Wait window shown while the next step is prepared; btn_Next_Click creates a new instance on
    ''' every click and disposes of it once Next_Click has returned and this form has closed.
    ''' </summary>
    Dim WF_wait As frm_wait
    ''' <summary>
    ''' Scratch operands shared by every numeric comparison in ValidateDate: col3 holds the value
    ''' that must not be larger and col4 the limit it is checked against. Each pair overwrites the
    ''' last, so they mean something only between two adjacent assignments.
    ''' </summary>
    Dim col3 As Double
    Dim col4 As Double
    ''' <summary>
    ''' Allotment date as an integer from DateToNumber; ValidateDate sets it on every call that gets
    ''' past the first check, because that check returns when chk_Date is unchecked.
    ''' </summary>
    Dim RelAllotmentDate As Integer
    ''' <summary>
    ''' Set only when chk_LiabAcc is ticked, and read only under the same condition, so a stale
    ''' value from an earlier call is never compared.
    ''' </summary>
    Dim AllotmentFinacialYr As Integer

    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure. For that failure it shows a
    ''' message, moves focus to the offending control, sometimes clears that control, and returns
    ''' False. It returns True only when every section passes: the ticked security types, the
    ''' issued-securities pairs and both radio groups. Message text is fetched from stm by numeric
    ''' id, and doubled single quotes are turned into a double quote before display.
    ''' </summary>
    Private Function ValidateDate() As Boolean
        ' The allotment date is required before anything else, because the date comparison below
        ' depends on it.
        If chk_Date.Checked = False Then
            MessageBox.Show(stm.Get_String_By_BothID(603974).Replace("''", """"), msgHead, MessageBoxButtons.OK, MessageBoxIcon.Information)
            chk_Date.Focus()
            Return False
        End If
        If chk_Date.Checked = True Then
            ' Converted to Int32 so that the two dates compare as plain integers below.
            RelAllotmentDate = Convert.ToInt32(DateToNumber(chk_Date.Value))
        End If

        If chk_LiabAcc.Checked = True Then
            AllotmentFinacialYr = Convert.ToInt32(DateToNumber(chk_LiabAcc.Value))
        End If

        If chk_LiabAcc.Checked = True Then
            ' Fails when the allotment date is earlier than the chk_LiabAcc date; equal dates
            ' pass.
            If RelAllotmentDate < AllotmentFinacialYr Then
                MessageBox.Show(stm.Get_String_By_BothID(604047).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                ' Unticking the box means the next call skips this comparison until the user ticks
                ' it again and picks a date.
                chk_LiabAcc.Checked = False
                chk_LiabAcc.Focus()
                Return False
            End If
        End If

        ' Checked is Boolean, and False compares equal to 0, so this fires only when none of the
        ' four security types is ticked.
        If chk_ItAs.Checked = 0 And chk_UnSec.Checked = 0 And chk_Bonds.Checked = 0 And chk_Deben.Checked = 0 Then
            MessageBox.Show(stm.Get_String_By_BothID(604187).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            chk_ItAs.Focus()
            Return False

        End If

        ' For this type all three amount fields must hold text before any comparison runs, so the
        ' conversions below never receive an empty field from these three.
        If chk_ItAs.Checked = True Then
            If txtItAsTypeAmount1.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(604413).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txtItAsTypeAmount1.Focus()
                Return False
            End If

            If txtItAsTypeAmount2.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(604557).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txtItAsTypeAmount2.Focus()
                Return False
            End If
            If txtItAsTypeAmount3.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(619584).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txtItAsTypeAmount3.Focus()
                Return False
            End If
            ' Example: amount 3 of 500 against issued capital of 400 gives col3 500 > col4 400, so
            ' the message shows, the field is cleared and validation fails; 400 against 400
            ' passes. If the text that CheckNull returns cannot be read as a number, CDbl throws
            ' InvalidCastException instead of the method returning False.
            col3 = CDbl(CheckNull(txtItAsTypeAmount3.Text.Trim(), stm.Get_String_By_BothID(244543)))
            col4 = CDbl(CheckNull(txt_ItAsIssuedCap.Text.Trim(), stm.Get_String_By_BothID(244543)))
            If col3 > col4 Then
                MessageBox.Show(stm.Get_String_By_BothID(619758).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txtItAsTypeAmount3.Text = ""
                txtItAsTypeAmount3.Focus()
                Return False
            End If
            ' Second rule for this type: the total field must not exceed amount 2. Here the field
            ' cleared on failure is the total, not the amount.
            col3 = CDbl(CheckNull(txt_ItAsTotCap.Text.Trim(), stm.Get_String_By_BothID(244543)))
            col4 = CDbl(CheckNull(txtItAsTypeAmount2.Text.Trim(), stm.Get_String_By_BothID(244543)))
            If col3 > col4 Then
                MessageBox.Show(stm.Get_String_By_BothID(605890).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txt_ItAsTotCap.Text = ""
                txt_ItAsTotCap.Focus()
                Return False
            End If
        End If
        ' Same pattern as the type above: three required amounts, then amount 3 capped by the
        ' issued field, then the cash amount capped by amount 2.
        If chk_UnSec.Checked = True Then
            If txtUnSecTypeAmount1.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(619992).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txtUnSecTypeAmount1.Focus()
                Return False
            End If
            If txtUnSecTypeAmount2.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(620184).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txtUnSecTypeAmount2.Focus()
                Return False
            End If
            If txtUnSecTypeAmount3.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(620358).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txtUnSecTypeAmount3.Focus()
                Return False
            End If
            col3 = CDbl(CheckNull(txtUnSecTypeAmount3.Text.Trim(), stm.Get_String_By_BothID(244543)))
            col4 = CDbl(CheckNull(txtUnSecIssuedCap.Text.Trim(), stm.Get_String_By_BothID(244543)))
            If col3 > col4 Then
                MessageBox.Show(stm.Get_String_By_BothID(620580).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txtUnSecTypeAmount3.Text = ""
                txtUnSecTypeAmount3.Focus()
                Return False
            End If

            'Check with Other Cash Liabilities
            col3 = CDbl(CheckNull(txt_SecAllUnSeCashAmount.Text.Trim(), stm.Get_String_By_BothID(244543)))
            col4 = CDbl(CheckNull(txtUnSecTypeAmount2.Text.Trim(), stm.Get_String_By_BothID(244543)))
            If col3 > col4 Then
                MessageBox.Show(stm.Get_String_By_BothID(620862).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txt_SecAllUnSeCashAmount.Text = ""
                txt_SecAllUnSeCashAmount.Focus()
                Return False
            End If

        End If

        ' Three required fields, then the supplementary value capped by the issued field, then the
        ' other-liability amount capped by txt_FRCDCapylin.
        If chk_Bonds.Checked = True Then
            If txt_FRCDDeb.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(621110).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txt_FRCDDeb.Focus()
                Return False
            End If
            If txt_FRCDCapylin.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(621296).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txt_FRCDCapylin.Focus()
                Return False
            End If

            If txt_FRCDSuppCapylin.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(621464).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txt_FRCDSuppCapylin.Focus()
                Return False
            End If

            ' Only the supplementary value is cleared on failure; the issued field it is measured
            ' against is left as entered.
            col3 = CDbl(CheckNull(txt_FRCDSuppCapylin.Text.Trim(), stm.Get_String_By_BothID(244543)))
            col4 = CDbl(CheckNull(txt_FRCDIssuedCap.Text.Trim(), stm.Get_String_By_BothID(244543)))
            If col3 > col4 Then
                MessageBox.Show(stm.Get_String_By_BothID(621680).Replace("''", """"), msgHead, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txt_FRCDSuppCapylin.Text = ""
                txt_FRCDSuppCapylin.Focus()
                Return False
            End If

            'Check with other Bond Debt Liabilities 
            col3 = CDbl(CheckNull(txt_FRCDDebOthLiab.Text.Trim(), stm.Get_String_By_BothID(244543)))
            col4 = CDbl(CheckNull(txt_FRCDCapylin.Text.Trim(), stm.Get_String_By_BothID(244543)))
            If col3 > col4 Then
                MessageBox.Show(stm.Get_String_By_BothID(621956).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txt_FRCDDebOthLiab.Text = ""
                txt_FRCDDebOthLiab.Focus()
                Return False
            End If
        End If

        ' Mirrors the bonds section with the debenture fields: supplementary value against the
        ' issued field, then the other-liability amount against txt_DebCap.
        If chk_Deben.Checked = True Then
            If txt_DebSec.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(611867).Replace("''", """"), msgHead, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txt_DebSec.Focus()
                Return False
            End If
            If txt_DebCap.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(611997).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txt_DebCap.Focus()
                Return False
            End If
            If txt_DebSuppCap.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(622198).Replace("''", """"), msgHead, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txt_DebSuppCap.Focus()
                Return False
            End If

            col3 = CDbl(CheckNull(txt_DebSuppCap.Text.Trim(), stm.Get_String_By_BothID(244543)))
            col4 = CDbl(CheckNull(txt_DebIssuedCap.Text.Trim(), stm.Get_String_By_BothID(244543)))
            If col3 > col4 Then
                MessageBox.Show(stm.Get_String_By_BothID(622358).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txt_DebSuppCap.Text = ""
                txt_DebSuppCap.Focus()
                Return False
            End If

            'Check With other Bonds liabilitles amount 
            col3 = CDbl(CheckNull(txt_DebSuppCapyOtherLiab.Text.Trim(), stm.Get_String_By_BothID(244543)))
            col4 = CDbl(CheckNull(txt_DebCap.Text.Trim(), stm.Get_String_By_BothID(244543)))
            If col3 > col4 Then
                MessageBox.Show(stm.Get_String_By_BothID(613260).Replace("''", """"), msgHead, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txt_DebSuppCapyOtherLiab.Text = ""
                txt_DebSuppCapyOtherLiab.Focus()
                Return False
            End If
        End If
        ' At least one of the six issued-securities count fields must hold text, whichever
        ' security types are ticked above.
        If txtShareIsu.Text.Trim.Length = 0 And txt_FRCDIsu.Text.Trim.Length = 0 And txtUnSecIsu.Text.Trim.Length = 0 And txt_DebenIsu.Text.Trim.Length = 0 And txt_FRCDOrdShr_Obld.Text.Trim.Length = 0 And txt_Deben_FRCDNewShrObld.Text.Trim.Length = 0 Then
            MessageBox.Show(stm.Get_String_By_BothID(622578).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            txtShareIsu.Focus()
            Return False
        End If
        ' Each non-empty count field needs its companion value field. All six pairs share one
        ' message and differ only in which field gets focus. Example: txt_FRCDIsu holding 10 with
        ' txt_FRCDIsuCapyl empty fails at the second pair, even when the first pair is complete.
        If txtShareIsu.Text.Trim.Length > 0 Then
            If txtShareIsuCapy.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(622699).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txtShareIsuCapy.Focus()
                Return False
            End If
        End If
        If txt_FRCDIsu.Text.Trim.Length > 0 Then
            If txt_FRCDIsuCapyl.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(622699).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txt_FRCDIsuCapyl.Focus()
                Return False
            End If
        End If


        If txtUnSecIsu.Text.Trim.Length > 0 Then
            If txtUnSecIsuCap.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(622699).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txtUnSecIsuCap.Focus()
                Return False
            End If
        End If
        If txt_DebenIsu.Text.Trim.Length > 0 Then
            If txt_DebenIsuCap.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(622699).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txt_DebenIsuCap.Focus()
                Return False
            End If
        End If

        If txt_FRCDOrdShr_Obld.Text.Trim.Length > 0 Then
            If txt_FRCDOrdShr_Obld_Cap.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(622699).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                txt_FRCDOrdShr_Obld_Cap.Focus()
                Return False
            End If
        End If
        If txt_Deben_FRCDNewShrObld.Text.Trim.Length > 0 Then
            If txt_Deben_FRCDNewShrObld_cap.Text.Trim.Length = 0 Then
                MessageBox.Show(stm.Get_String_By_BothID(622699).Replace("''", """"), msgHead, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txt_Deben_FRCDNewShrObld_cap.Focus()
                Return False
            End If
        End If

        ' Two independent radio groups must each have a choice. Because of ElseIf, the second
        ' group is checked only once the first has one, so a form missing both reports only the
        ' first.
        If RadioButton1.Checked = 0 And RadioButton6.Checked = 0 Then
            MessageBox.Show(stm.Get_String_By_BothID(622748).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            RadioButton1.Focus()
            Return False
        ElseIf RadioButton2.Checked = 0 And RadioButton3.Checked = 0 Then
            MessageBox.Show(stm.Get_String_By_BothID(622847).Replace("''", """"), msgHead, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            RadioButton2.Focus()
            Return False
        End If
        ' Reached only after every check above has passed.
        Return True
    End Function

    ''' <summary>
    ''' Also wired to lnk_Next.KeyDown, so Enter pressed while the link has focus runs the same
    ''' path as a click; other keys are ignored.
    ''' </summary>
    Private Sub btn_Next_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Next.Click, lnk_Next.KeyDown
        If TypeOf e Is System.Windows.Forms.KeyEventArgs AndAlso DirectCast(e, System.Windows.Forms.KeyEventArgs).KeyCode <> System.Windows.Forms.Keys.Enter Then Return
        WF_wait = New frm_wait
        ' Application.DoEvents lets the wait window paint before Next_Click, which runs on the UI
        ' thread and keeps the message loop busy until it returns.
        WF_wait.Show()
        Application.DoEvents()
        Try
            Next_Click()
            ' This form closes before the wait window, so the wait window stays on screen until the
            ' step form is gone.
            Me.Close()
        Finally
            WF_wait.Close()
            WF_wait.Dispose()
        End Try
        ' Processes pending messages so that the closed windows are removed from the screen.
        Application.DoEvents()
    End Sub


End Class
