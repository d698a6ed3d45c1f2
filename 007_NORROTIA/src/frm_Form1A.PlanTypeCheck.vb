#Region "References"
Imports Microsoft.Win32
Imports W23ACBLL
Imports W23ACEntity
Imports WebUtilCs
Imports System.Web.Services.Protocols
Imports WinHTMLEditor

Imports Brasatia.Web.WebUtil23AC
Imports Brasatia.BrasatiaException
Imports WebControlCS.General

Imports System.Drawing.Printing


Imports System.Web
Imports System.Drawing
Imports WinHTMLEditor.MshtmlHtmlEditorControl
Imports WebControlCS
Imports System.Web.UI.WebControls
Imports System.Data.SqlClient


#End Region

Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the plan-type text box when focus leaves it. It runs a fixed series of separate rule
    ''' blocks against the radio buttons rdoFS, rdoAI, rdoNC and rdoLT and the combo boxes cmbEI and
    ''' cmbIT. Any block whose option combination matches switches tabTabProfiles to cTAB4 before it
    ''' tests the text, so the tab can change even when no error follows. The first rule the text
    ''' breaks shows an error box titled vvc, puts focus back on txtAddTP and leaves the Sub, so
    ''' later rules never run. If control reaches the end, no rule rejected the entry and focus
    ''' moves on normally.
    ''' </summary>
    Private Sub ajk(sender As Object, e As EventArgs) Handles txtAddTP.Leave

        ' The text is lowercased before the substring test, so "NIL", "Nil" and "nill" all match.
        ' An entry such as "Nil plan" is stopped here, before any rule that depends on the
        ' selected options runs.
        If (txtAddTP.Text.ToLower.Contains("nill") Or txtAddTP.Text.ToLower.Contains("nil")) Then
            ' The tab is selected first so the field's page is in view when the message box
            ' appears over it.
            Me.tabTabProfiles.SelectTab(cTAB4)
            If (txtAddTP.Text.Trim.Length > 0) Then
                MessageBox.Show("Type of Plan can only be specified as ""Nill"" or Nil. Please enter other type of plan", vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Focus is set back from inside the Leave handler so the user stays on the field.
                ' Exit Sub stops the remaining rules, so only one message is shown for each exit.
                txtAddTP.Focus()

                Exit Sub
            End If

        End If
        ' This block and the next five share the same category test. Only the required radio
        ' buttons and the forbidden substring change from one to the next.
        If rdoFS.Checked = True Then

            ' Both combo texts are lowercased before comparing, so "Mutual Fund" and "mutual fund"
            ' match alike. Or evaluates both sides before combining them.
            If cmbEI.Text.ToLower = "mutual fund" Or cmbEI.Text.ToLower = "notes to portf" Then

                If cmbIT.Text.ToLower = "common stock" Or cmbIT.Text.ToLower = "notes" Then

                    Me.tabTabProfiles.SelectTab(cTAB4)
                    ' Blank or whitespace-only text passes every rule, because each text test is
                    ' guarded by the trimmed length.
                    If txtAddTP.Text.Trim.Length > 0 Then
                        If txtAddTP.Text.ToLower.Contains("nill") Then
                            MessageBox.Show("Type of Plan cannot be ""Nill"".Please enter other type of plan.", vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Dim xxr As Boolean = txtAddTP.Focus
                            Exit Sub
                        End If

                    End If

                End If
            End If
        End If

        ' This is the rdoAI version of the block above, with the same categories and the same
        ' forbidden substring.
        If rdoAI.Checked = True Then

            If cmbEI.Text.ToLower = "mutual fund" Or cmbEI.Text.ToLower = "notes to portf" Then

                If cmbIT.Text.ToLower = "common stock" Or cmbIT.Text.ToLower = "notes" Then

                    Me.tabTabProfiles.SelectTab(cTAB4)
                    If txtAddTP.Text.Trim.Length > 0 Then
                        If txtAddTP.Text.ToLower.Contains("nill") Then
                            MessageBox.Show("Type of Plan cannot be ""Nill"".Please enter other type of plan.", vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Dim xxr As Boolean = txtAddTP.Focus
                            Exit Sub
                        End If

                    End If

                End If
            End If
        End If

        ' This block needs both rdoFS and rdoAI checked and rejects the phrase "net of". For
        ' example, "Gains Net Of Tax" lowercases to contain "net of" and is rejected.
        If rdoFS.Checked = True And rdoAI.Checked = True Then

            If cmbEI.Text.ToLower = "mutual fund" Or cmbEI.Text.ToLower = "notes to portf" Then

                If cmbIT.Text.ToLower = "common stock" Or cmbIT.Text.ToLower = "notes" Then

                    Me.tabTabProfiles.SelectTab(cTAB4)
                    If txtAddTP.Text.Trim.Length > 0 Then
                        If txtAddTP.Text.ToLower.Contains("net of") Then
                            MessageBox.Show("Type of Plan cannot be ""Net of"".Please enter other type of plan.", vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Dim xxr As Boolean = txtAddTP.Focus
                            Exit Sub
                        End If

                    End If

                End If
            End If
        End If


        ' The forbidden substring comes from cPR120. Only the text is lowercased, so cPR120 is
        ' matched exactly as it is stored.
        If rdoNC.Checked = True And rdoAI.Checked = True Then

            If cmbEI.Text.ToLower = "mutual fund" Or cmbEI.Text.ToLower = "notes to portf" Then

                If cmbIT.Text.ToLower = "common stock" Or cmbIT.Text.ToLower = "notes" Then

                    Me.tabTabProfiles.SelectTab(cTAB4)
                    If txtAddTP.Text.Trim.Length > 0 Then
                        If txtAddTP.Text.ToLower.Contains(cPR120) Then
                            MessageBox.Show("Type of Plan cannot be ""One step.Please enter other type of plan.", vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Dim xxr As Boolean = txtAddTP.Focus
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If


        ' This is the same cPR120 rule for the rdoNC and rdoFS pair.
        If rdoNC.Checked = True And rdoFS.Checked = True Then

            If cmbEI.Text.ToLower = "mutual fund" Or cmbEI.Text.ToLower = "notes to portf" Then

                If cmbIT.Text.ToLower = "common stock" Or cmbIT.Text.ToLower = "notes" Then

                    Me.tabTabProfiles.SelectTab(cTAB4)
                    If txtAddTP.Text.Trim.Length > 0 Then
                        If txtAddTP.Text.ToLower.Contains(cPR120) Then
                            MessageBox.Show("Type of Plan cannot be ""One step.Please enter other type of plan.", vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Dim xxr As Boolean = txtAddTP.Focus
                            Exit Sub
                        End If
                    End If
                End If
            End If

        End If

        ' From here on, the combo boxes are compared after Trim only, not ToLower. Here " mutual
        ' fund " matches but "Mutual Fund" does not.
        If rdoNC.Checked = True And rdoFS.Checked = True And rdoAI.Checked = True Then

            If cmbEI.Text.Trim = "mutual fund" Or cmbEI.Text.Trim = "notes to portf" Then

                If cmbIT.Text.Trim = "common stock" Or cmbIT.Text.Trim = "notes" Then
                    Me.tabTabProfiles.SelectTab(cTAB4)

                    If txtAddTP.Text.Trim.Length > 0 Then
                        If txtAddTP.Text.ToLower.Contains(cPR120) Then
                            MessageBox.Show("Type of Plan cannot be ""One step.Please enter other type of plan.", vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Dim pwd As Boolean = txtAddTP.Focus
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If

        ' This test is reversed: with rdoLT and rdoAI, "mutual fund" and "notes", a non-blank plan
        ' type must contain "net of". For example, "Entity level" is rejected, while "Income net
        ' of taxes" passes.
        If rdoLT.Checked = True And rdoAI.Checked = True And cmbEI.Text.Trim = "mutual fund" And cmbIT.Text.Trim = "notes" Then
            Me.tabTabProfiles.SelectTab(cTAB4)
            If txtAddTP.Text.Trim.Length > 0 Then
                If Not txtAddTP.Text.ToLower.Contains("net of") Then
                    MessageBox.Show("Type of Plan when LT, either state net of taxes or entity level name", vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Dim pwd As Boolean = txtAddTP.Focus
                    Exit Sub
                End If
            End If

        End If


        ' With rdoLT and rdoFS, "mutual fund" and "common stock", any text that contains cPR500 is
        ' rejected.
        If rdoLT.Checked = True And rdoFS.Checked = True And cmbEI.Text.Trim = "mutual fund" And cmbIT.Text.Trim = "common stock" Then
            Me.tabTabProfiles.SelectTab(cTAB4)
            If txtAddTP.Text.Trim.Length > 0 Then
                If txtAddTP.Text.ToLower.Contains(cPR500) Then
                    MessageBox.Show("Type of Plan should only specified as Flat Securities, Available-for- Sale Securities", vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtAddTP.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' cmbIT must equal cPR50 or cPR144 once trimmed. The forbidden substring for this pairing
        ' is cPR4510.
        If rdoLT.Checked = True And rdoFS.Checked = True And cmbEI.Text.Trim = "mutual fund" And (cmbIT.Text.Trim = cPR50 Or cmbIT.Text.Trim = cPR144) Then

            Me.tabTabProfiles.SelectTab(cTAB4)
            If txtAddTP.Text.Trim.Length > 0 Then
                If txtAddTP.Text.ToLower.Contains(cPR4510) Then
                    MessageBox.Show("Type of Plan should only specified as Flat Securities, Available-for- Sale Securities, Held-to- Maturity Securities'", vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtAddTP.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' This is the rdoNC counterpart of the block above, and it accepts four cmbIT values:
        ' cPR50, cPR144, cPR4860 and cPR185.
        If rdoLT.Checked = True And rdoNC.Checked = True And cmbEI.Text.Trim = "mutual fund" And (cmbIT.Text.Trim = cPR50 Or cmbIT.Text.Trim = cPR144 Or cmbIT.Text.Trim = cPR4860 Or cmbIT.Text.Trim = cPR185) Then

            If cmbEI.Text.Trim = "mutual fund" Then

                Me.tabTabProfiles.SelectTab(cTAB4)
                If txtAddTP.Text.Trim.Length > 0 Then
                    If txtAddTP.Text.ToLower.Contains(cPR4510) Then
                        MessageBox.Show("Type of Plan should only specified as Flat Securities, Available-for- Sale Securities, Held-to- Maturity Securities", vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtAddTP.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' This block needs rdoLT, rdoFS and rdoNC all checked, with the same four cmbIT values and
        ' the same cPR4510 substring.
        If rdoLT.Checked = True And rdoFS.Checked = True And rdoNC.Checked = True And cmbEI.Text.Trim = "mutual fund" And (cmbIT.Text.Trim = cPR50 Or cmbIT.Text.Trim = cPR144 Or cmbIT.Text.Trim = cPR4860 Or cmbIT.Text.Trim = cPR185) Then

            Me.tabTabProfiles.SelectTab(cTAB4)
            If txtAddTP.Text.Trim.Length > 0 Then
                If txtAddTP.Text.ToLower.Contains(cPR4510) Then
                    MessageBox.Show("Type of Plan should only specified as Flat Securities, Available-for- Sale Securities, Held-to- Maturity Securities", vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtAddTP.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' With "common stock", text containing "net of" is rejected, the opposite of the "notes"
        ' rule above. So "Income net of taxes" passes when cmbIT is "notes" but fails here.
        If rdoLT.Checked = True And rdoAI.Checked = True And cmbEI.Text.Trim = "mutual fund" And cmbIT.Text.Trim = "common stock" Then
            Me.tabTabProfiles.SelectTab(cTAB4)

            If txtAddTP.Text.Trim.Length > 0 Then
                If txtAddTP.Text.ToLower.Contains("net of") Then
                    MessageBox.Show("Type of Plan can only be specified as,'Flat-Amount-Available for Sale', 'Available / Sale /Statement of Investments'", vvc, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Dim pwd As Boolean = txtAddTP.Focus
                    Exit Sub
                End If
            End If
        End If
    End Sub
End Class
