#Region "Imports"

Imports System
Imports System.Data.SqlClient
Imports System.Math
Imports BusinessLogicLayer
Imports System.Drawing.Text.PrivateFontCollection
Imports System.Drawing.Printing
Imports System.Drawing.Text

Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html


#End Region


Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the company name when its text box loses focus by running a fixed sequence of rule
    ''' blocks. Each block combines the role radio button, the company-type radio button, the job
    ''' title and job description combo boxes, and the trimmed length of the name. A block whose
    ''' guard matches may switch the tab control to a page. If its check then fails, it shows a
    ''' warning, puts focus back in the name box and leaves with Exit Sub, so only the first failing
    ''' rule is reported. Blocks that select a tab without warning leave that selection in place, so
    ''' the last block reached decides which page is shown.
    ''' </summary>
    Private Sub on_tb_CompanyName_leave(sender As Object, e As EventArgs) Handles tb_CompanyName.Leave
        ' Chr(45) is the hyphen and Chr(95) the underscore. Either one anywhere in the text enters
        ' this block, which opens tab 4 whatever the length.
        If tb_CompanyName.Text.ToLower.Contains(Chr(45)) Or tb_CompanyName.Text.ToLower.Contains(
                        Chr(95)) Then
            tcForm1A.SelectTab(4)
            ' Length is measured after Trim, so a 52-character name with two trailing spaces
            ' counts as 50 and passes; only 51 or more trimmed characters warn. For example,
            ' "Acme-Holdings" (13 characters) opens tab 4 and then continues to the later rules.
            If tb_CompanyName.Text.Trim.Length > 50 Then
                MessageBox.Show("Company Name field, using the hyphen symbol '-' at position 51, is invalid.",
                                                              msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Calling Focus inside the Leave handler pulls the caret back into the name box,
                ' so the user stays there until the name is edited or the role and job selections
                ' change.
                tb_CompanyName.Focus()
                Exit Sub
            End If
        End If
        '*********************************************************************************************************
        '*********************************************************************************************************
        '*********************************************************************************************************
        'Show message for Exe. Director with ANY company types
        If rb_ExeDirec.Checked = True And (rb_CompanyLtd.Checked = True Or
                                           rb_NonProfitMember.Checked = True) Then
            ' Tab 3 is selected as soon as the role and company type match, even when the job
            ' checks below do not match and no message appears.
            tcForm1A.SelectTab(3)
            ' Job title and description are lowered before comparing, so "Agent" and "AGENT" both
            ' match here; the literals must stay lowercase for the comparison to succeed.
            If (cbo_JobTitle.Text.ToLower = "empleoyee" Or
                cbo_JobTitle.Text.ToLower = "agent") And
                (cbo_JobDescAOF.Text.ToLower = "chief operating officer" Or
                 cbo_JobDescAOF.Text.ToLower = "effective controller") Then
                If tb_CompanyName.Text.Trim.Length > 50 Then
                    ' The hyphen test looks at the whole name, not only at the 51st character, so
                    ' a hyphen at position 3 of a 60-character name also warns.
                    If tb_CompanyName.Text.ToLower.Contains(Chr(45)) Then
                        MessageBox.Show("Executive Director and either Chief Operating Officer (COO) or Effective Controller (EC) does not include the hyphen symbol (-) character, should not be at position 51 of the field.",
                                                                     msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        tb_CompanyName.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Show message for Nominee with ANY company types
        If rb_Nominee.Checked = True And (rb_CompanyLtd.Checked = True Or rb_NonProfitMember.Checked = True) Then
            ' SelectTab(34) needs the tab control to hold at least 35 pages; TabControl.SelectTab
            ' raises ArgumentOutOfRangeException otherwise.
            tcForm1A.SelectTab(34)
            If (cbo_JobTitle.Text.ToLower = "empleoyee" Or
                cbo_JobTitle.Text.ToLower = "agent") And
                (cbo_JobDescAOF.Text.ToLower = "chief operating officer" Or
                 cbo_JobDescAOF.Text.ToLower = "effective controller") Then
                If tb_CompanyName.Text.Trim.Length > 50 Then
                    If tb_CompanyName.Text.ToLower.Contains(Chr(45)) Then
                        MessageBox.Show("Executive Director and either Chief Operating Officer (COO) or Effective Controller (EC) does not include the hyphen symbol (-) character, should not be at position 51 of the field.",
                                                                     msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        tb_CompanyName.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' This rule is narrower than the one above: it applies to Company Limited only, and its
        ' description list also accepts nominee guarantor.
        If rb_Nominee.Checked = True And rb_CompanyLtd.Checked = True Then
            If (cbo_JobTitle.Text.ToLower = "empleoyee" Or
                cbo_JobTitle.Text.ToLower = "agent") And
               (cbo_JobDescAOF.Text.ToLower = "chief operating officer" Or
                cbo_JobDescAOF.Text.ToLower = "effective controller" Or
                cbo_JobDescAOF.Text.ToLower = "nominee guarantor" Or
                cbo_JobDescAOF.Text.ToLower = "") Then
                tcForm1A.SelectTab(34)
                If tb_CompanyName.Text.Trim.Length > 50 Then
                    ' Here the test is inverted: the warning appears when a long name contains no
                    ' period (Chr(46)) at all, and a period anywhere lets the check pass.
                    If Not tb_CompanyName.Text.ToLower.Contains(Chr(46)) Then
                        MessageBox.Show("Nominee Company Limited with Executive Director does not include the period symbol (.) at position 51 of the field and Nominee Guarantor.",
                                        msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        tb_CompanyName.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Only the agent job title qualifies for this officer and non-profit rule; employee does
        ' not.
        If rb_Officer.Checked = True And rb_NonProfitMember.Checked = True Then
            If cbo_JobTitle.Text.ToLower = "agent" And
               (cbo_JobDescAOF.Text.ToLower = "chief operating officer" Or
                cbo_JobDescAOF.Text.ToLower = "effective controller") Then
                tcForm1A.SelectTab(4)
                If tb_CompanyName.Text.Trim.Length > 50 Then
                    If tb_CompanyName.Text.ToLower.Contains(Chr(45)) Then
                        MessageBox.Show("",
                                        msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        tb_CompanyName.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' From this block on, title and description are compared after Trim but without ToLower,
        ' so "Agent" typed with a capital letter no longer matches.
        If rb_Officer.Checked = True And rb_NonProfitMember.Checked = True And cbo_JobTitle.Text.Trim = "agent" And
           (cbo_JobDescAOF.Text.Trim = "" Or
            cbo_JobDescAOF.Text.Trim = "") Then
            tcForm1A.SelectTab(4)
            If tb_CompanyName.Text.Trim.Length > 50 Then
                If tb_CompanyName.Text.ToLower.Contains("") Then
                    MessageBox.Show("",
                                                                 msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tb_CompanyName.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' For the representative role with either company type and a COO or effective controller
        ' description, this rule warns on a long name that contains a hyphen and opens tab 4.
        If rb_Representative.Checked = True And (rb_CompanyLtd.Checked = True Or rb_NonProfitMember.Checked = True) And
           (cbo_JobTitle.Text.Trim = "empleoyee" Or
            cbo_JobTitle.Text.Trim = "agent" Or
            cbo_JobTitle.Text.Trim = "") And
           (cbo_JobDescAOF.Text.Trim = "effective controller" Or
            cbo_JobDescAOF.Text.Trim = "chief operating officer") Then
            tcForm1A.SelectTab(4)
            If tb_CompanyName.Text.Trim.Length > 50 Then
                If tb_CompanyName.Text.ToLower.Contains(Chr(45)) Then
                    MessageBox.Show("Executive Director and either Chief Operating Officer (COO) or Effective Controller (EC) does not include the hyphen symbol (-) character, should not be at position 51 of the field.",
                                                                 msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tb_CompanyName.Focus()
                    Exit Sub
                End If
            End If
        End If

        If rb_Representative.Checked = True And (rb_CompanyLtd.Checked = True Or rb_NonProfitMember.Checked = True) And
           (cbo_JobTitle.Text.Trim = "empleoyee" Or
            cbo_JobTitle.Text.Trim = "agent" Or
            cbo_JobTitle.Text.Trim = "") And
           (cbo_JobDescAOF.Text.Trim = "effective controller" Or
            cbo_JobDescAOF.Text.Trim = "chief operating officer") Then
            tcForm1A.SelectTab(4)
            If tb_CompanyName.Text.Trim.Length > 50 Then
                If tb_CompanyName.Text.ToLower.Contains(Chr(45)) Then
                    MessageBox.Show("Executive Director and either Chief Operating Officer (COO) or Effective Controller (EC) does not include the hyphen symbol (-) character, should not be at position 51 of the field.",
                                                                 msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tb_CompanyName.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' This is the Company Limited form of the nominee period rule above: it warns when a long
        ' name has no period, and it accepts employee or agent titles with a nominee guarantor
        ' description.
        If rb_Representative.Checked = True And rb_CompanyLtd.Checked = True And
           (cbo_JobTitle.Text.Trim = "empleoyee" Or
            cbo_JobTitle.Text.Trim = "agent") And
           (cbo_JobDescAOF.Text.Trim = "nominee guarantor" Or
            cbo_JobDescAOF.Text.Trim = "") Then
            tcForm1A.SelectTab(4)
            If tb_CompanyName.Text.Trim.Length > 50 Then
                If Not tb_CompanyName.Text.ToLower.Contains(Chr(46)) Then
                    MessageBox.Show("Nominee Company Limited with Executive Director does not include the period symbol (.) at position 51 of the field and Nominee Guarantor.",
                                                                 msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tb_CompanyName.Focus()
                    Exit Sub
                End If
            End If
        End If

        If rb_Representative.Checked = True And rb_NonProfitMember.Checked = True And
           (cbo_JobTitle.Text.Trim = "empleoyee" Or
            cbo_JobTitle.Text.Trim = "agent" Or
            cbo_JobTitle.Text.Trim = "") And
           (cbo_JobDescAOF.Text.Trim = "nominee guarantor" Or
            cbo_JobDescAOF.Text.Trim = "") Then
            ' Tab 4 opens for any non-profit representative whose title and description match this
            ' guard, before the length test runs.
            tcForm1A.SelectTab(4)
            If tb_CompanyName.Text.Trim.Length > 50 Then
                If tb_CompanyName.Text.ToLower.Contains("") Then
                    MessageBox.Show("",
                                                                 msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tb_CompanyName.Focus()
                    Exit Sub
                End If
            End If
        End If

        If rb_Representative.Checked = True And rb_NonProfitMember.Checked = True And
           (cbo_JobTitle.Text.Trim = "empleoyee" Or
            cbo_JobTitle.Text.Trim = "agent") And
           (cbo_JobDescAOF.Text.Trim = "nominee guarantor" Or
            cbo_JobDescAOF.Text.Trim = "") Then
            tcForm1A.SelectTab(4)
            ' This block and the next one fire on names of 50 trimmed characters or fewer, the
            ' reverse of every earlier length test.
            If tb_CompanyName.Text.Trim.Length <= 50 Then
                If tb_CompanyName.Text.ToLower.Contains("") Then
                    MessageBox.Show("",
                                                                 msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tb_CompanyName.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' This is the only rule tied to rb_OtherEntity; after trimming, title and description must
        ' be exactly "agent" and "nominee guarantor", with matching case.
        If rb_Representative.Checked = True And rb_OtherEntity.Checked = True And
           cbo_JobTitle.Text.Trim = "agent" And
           cbo_JobDescAOF.Text.Trim = "nominee guarantor" Then
            tcForm1A.SelectTab(4)
            If tb_CompanyName.Text.Trim.Length <= 50 Then
                If Not tb_CompanyName.Text.ToLower.Contains("") Then
                    MessageBox.Show("",
                                                                 msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tb_CompanyName.Focus()
                    Exit Sub
                End If
            End If
        End If

        '*********************************************************************************************************
        '*********************************************************************************************************
        '*********************************************************************************************************

    End Sub

End Class
