Imports System.Data.SqlClient
Imports WinHTMLEditorControl
Imports WebWinFormsUI.Docking
Imports WebControlCS
Imports W23ACEntity
Imports iTextSharp
Imports iTextSharp.text.html
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html.simpleparser

Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the footnote-tab rules in one fixed sequence and stops at the first one that fails.
    ''' Most failing checks bring tab page 1 forward, show a modal warning captioned with msgtitle,
    ''' move focus to the control at fault and leave through Exit Function, so the user sees one
    ''' problem per call. The sequence is: the two options, the percentage-only combo rules, the
    ''' table-item column, header and item counts, line number, decimal radio combinations,
    ''' precision boxes, the word "percentage", mandatory precision, and the word "address". Moving
    ''' a block changes which problem the user meets first.
    ''' </summary>
    Private Function aaox() As Boolean
        ' notOk feeds the result returned at the very end; it is raised only inside the loop over
        ' ListView1 further down. True means a check failed: each Exit Function below returns it.
        Dim notOk As Boolean = False
        aaox = True

        'VALIDATION OF FOOTNOTE SCREEN
        If RadioButton2.Checked = False And RadioButton3.Checked = False Then
            ' SelectTab takes a zero-based index, so 1 is the second page. The page is brought
            ' forward before anything else because Control.Focus only succeeds on a visible
            ' control, and controls on a tab page that isn't selected aren't visible.
            tabctl.SelectTab(1)
            Dim msgmb As DialogResult
            ' MessageBox.Show is modal, so nothing after it runs until the user presses OK. Every
            ' warning in this method uses the form-level msgtitle caption, the single OK button
            ' and the Warning icon, so changing msgtitle changes them all.
            msgmb = MessageBox.Show("Please choose either Percentage or Actual Amount", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Dim checkfocus As Boolean

            ' Focus is set only after the box closes, so the user returns straight to the
            ' Percentage option; with neither option chosen there is nothing more specific to
            ' point at.
            checkfocus = RadioButton2.Focus()
            ' Leaving here means no later rule runs at all: everything after this sits inside the
            ' Else branch below, so no footnote rule is tested until RadioButton2 or RadioButton3
            ' is checked.
            Exit Function
        Else
            ' The rules from here down to the loop over ListView1 apply only while RadioButton2 is
            ' checked; with RadioButton3 checked instead, validation goes straight to the
            ' table-item loop.
            If RadioButton2.Checked = True Then
                ' The text is trimmed first, so a value made only of spaces counts as blank.
                ' Because Text is read rather than SelectedIndex, a value typed into cmbmeasure
                ' passes as long as it has at least one visible character.
                If Me.cmbmeasure.Text.Trim = "" Then
                    tabctl.SelectTab(1)
                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("Percentage First value on Footnote Screen cann't kept Blank", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Dim checkfocus As Boolean

                    checkfocus = Me.cmbmeasure.Focus()
                    Exit Function
                End If

                ' The warning needs all four Checked values to be True at the same time; And
                ' evaluates every operand rather than stopping early. Focus goes to RadioButton7,
                ' the first of the four named in the test.
                If RadioButton7.Checked = True And RadioButton10.Checked = True And RadioButton4.Checked = True And RadioButton9.Checked = True Then
                    tabctl.SelectTab(1)

                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("If percentage checked then only one Please select either Fixed or Variable", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = RadioButton7.Focus()
                    Exit Function
                ElseIf RadioButton14.Checked = True And RadioButton15.Checked = True And RadioButton16.Checked = True Then
                    tabctl.SelectTab(1)
                    Dim msgmb As DialogResult

                    msgmb = MessageBox.Show("If percentage checked then either Mandatory or Optional one should be checked", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = RadioButton14.Focus()
                    Exit Function
                End If

                ' ComboBox4 and ComboBox5 are tested one after another and share a message. When
                ' both are blank the user is sent to ComboBox4 first and only meets the ComboBox5
                ' warning on the next attempt.
                If ComboBox4.Text.Trim = "" Then
                    tabctl.SelectTab(1)
                    Dim msgmb As DialogResult

                    msgmb = MessageBox.Show("If percentage choosen 3rd and 4th item cann't kept blank", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = ComboBox4.Focus()
                    Exit Function
                End If

                If ComboBox5.Text.Trim = "" Then
                    tabctl.SelectTab(1)
                    Dim msgmb As DialogResult

                    msgmb = MessageBox.Show("If percentage choosen 3rd and 4th item cann't kept blank", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = Me.ComboBox5.Focus()
                    Exit Function
                End If

                ' ComboBox2 must hold visible text before any later rule compares it with "N/A",
                ' "fixed" or "variable", so a blank value is reported here under its own message
                ' rather than under one of those rules.
                If ComboBox2.Text.Trim = "" Then
                    tabctl.SelectTab(1)
                    Dim msgmb As DialogResult

                    msgmb = MessageBox.Show("Percentage Second Value shouldnot be Blank", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = ComboBox2.Focus()
                    Exit Function
                End If

                If RadioButton2.Checked = True Then
                    ' Only index 0 is rejected here, so an accepted choice has to be one of the
                    ' later entries in ComboBox10's list. The warning is raised before ComboBox3
                    ' is checked, so with both unset the user fixes ComboBox10 first.
                    If ComboBox10.SelectedIndex = 0 Then
                        tabctl.SelectTab(1)
                        Dim msgmb As DialogResult

                        msgmb = MessageBox.Show("Select Value From XLS for 5th Item Combo", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean

                        checkfocus = Me.ComboBox10.Focus()
                        Exit Function
                    End If
                    ' ComboBox3 is trimmed like the other combos, so a spaces-only entry counts as
                    ' blank and focus lands on ComboBox3.
                    If ComboBox3.Text.Trim = "" Then
                        tabctl.SelectTab(1)
                        Dim msgmb As DialogResult

                        msgmb = MessageBox.Show("Percentage 6th value shouldnot be Blank", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean

                        checkfocus = Me.ComboBox3.Focus()
                        Exit Function
                    End If
                End If
                If RadioButton9.Checked = True And RadioButton2.Checked = True Then
                    tabctl.SelectTab(1)


                    MessageBox.Show("If variable ischecked then optional is not possible", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = RadioButton9.Focus()
                    Exit Function
                End If

                If RadioButton1.Checked = True And RadioButton2.Checked = True Then
                    ' The tab is selected as soon as both buttons are checked, before ComboBox2 is
                    ' tested, so the second page comes to the front on such calls even when no
                    ' warning follows.
                    tabctl.SelectTab(1)

                    If ComboBox2.Text.ToUpper <> "N/A" Then
                        Dim msgmb As DialogResult

                        msgmb = MessageBox.Show("If Fixed is checked then value should be N/A", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean

                        checkfocus = Me.ComboBox2.Focus()
                        Exit Function
                    End If
                End If


                If RadioButton1.Checked = True And RadioButton3.Checked = True Then
                    tabctl.SelectTab(1)

                    If ComboBox2.Text.ToUpper <> "N/A" Then
                        Dim msgmb As DialogResult

                        msgmb = MessageBox.Show("If Fixed is checked then value should be N/A", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean

                        checkfocus = Me.ComboBox2.Focus()
                        Exit Function
                    End If
                End If

                If RadioButton5.Checked = True And RadioButton3.Checked = True Then
                    tabctl.SelectTab(1)

                    If ComboBox2.Text.ToLower <> "variable" Then
                        Dim msgmb As DialogResult

                        msgmb = MessageBox.Show("If variable is checked for Footnote then value should be variable", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean

                        checkfocus = Me.ComboBox2.Focus()
                        Exit Function
                    End If
                End If

                If RadioButton5.Checked = True And RadioButton3.Checked = True Then
                    tabctl.SelectTab(1)

                    If ComboBox2.Text.ToLower <> "fixed" Then
                        Dim msgmb As DialogResult

                        msgmb = MessageBox.Show("If fixed is checked for Footnote then value should be Fixed", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean

                        checkfocus = ComboBox2.Focus()
                        Exit Function
                    End If

                End If
                If RadioButton4.Checked = True And RadioButton2.Checked = True Then
                    tabctl.SelectTab(1)

                    If ComboBox2.Text.ToLower <> "fixed" Then
                        Dim msgmb As DialogResult

                        msgmb = MessageBox.Show("If fixed is checked for Footnote then value should be Fixed", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean

                        checkfocus = ComboBox2.Focus()
                        Exit Function
                    End If
                End If
                If RadioButton3.Checked = True And RadioButton9.Checked = True Then
                    tabctl.SelectTab(1)


                    If ComboBox2.Text.ToLower <> "variable" Then
                        tabctl.SelectTab(1)

                        Dim msgmb As DialogResult


                        msgmb = MessageBox.Show("If variable and manditory are Checked for footnote then value should be variable", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean

                        checkfocus = ComboBox2.Focus()
                        Exit Function
                    End If
                End If

                If RadioButton5.Checked = True And RadioButton9.Checked = True Then
                    tabctl.SelectTab(1)


                    If ComboBox2.Text.ToLower <> "variable" Then
                        tabctl.SelectTab(1)

                        MessageBox.Show("If variable and optional are Checked for footnote then value should be variable", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean

                        checkfocus = ComboBox2.Focus()

                        Exit Function
                    End If
                End If

                If RadioButton7.Checked = True And RadioButton3.Checked = True Then
                    tabctl.SelectTab(1)

                    If ComboBox2.Text.ToLower <> "fixed" Then
                        Dim msgmb As DialogResult

                        msgmb = MessageBox.Show("If fixed and manditory are Checked for footnote then value should be fixed", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean

                        checkfocus = Me.ComboBox2.Focus()
                        Exit Function
                    End If
                End If
                If RadioButton5.Checked = True And RadioButton7.Checked = True Then
                    tabctl.SelectTab(1)


                    If ComboBox2.Text.ToLower <> "fixed" Then
                        Dim msgmb As DialogResult
                        msgmb = MessageBox.Show("If fixed and optional are Checked for footnote then value should be fixed", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean
                        checkfocus = Me.ComboBox2.Focus()
                        Exit Function
                    End If
                End If


                ' AndAlso stops early, so ComboBox2 is read only when both radio buttons are
                ' checked. The "Fixed" comparison is exact and case-sensitive, unlike the ToLower
                ' comparisons used elsewhere in this method, so a value of "fixed" or "FIXED" does
                ' not trigger this rule.
                If ((RadioButton1.Checked = True) AndAlso (RadioButton2.Checked = True) AndAlso (Me.ComboBox2.Text = "Fixed")) Then
                    ' ComboBox10's text is lowercased for each comparison, so the match ignores
                    ' case: "Inventory", "INVENTORY" and "inventory" all hit. Or evaluates all
                    ' three tests even after one matches. A value that only contains one of the
                    ' words, such as "Financial Data", does not match.
                    If ((Me.ComboBox10.Text.ToLower() = "financial") Or (Me.ComboBox10.Text.ToLower() = "inventory") Or (Me.ComboBox10.Text.ToLower() = "frequency")) Then

                        tabctl.SelectTab(1)
                        Dim msgmb As DialogResult
                        ' vbCrLf splits the warning over two lines in the message box; the first
                        ' line names the combination and the second the values that aren't
                        ' allowed.
                        msgmb = MessageBox.Show("If Fixed percentage and variable are checked, The next item on footnote cannot be a dos" & vbCrLf & "Financial or inventory or Frequency", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Dim checkfocus As Boolean
                        checkfocus = Me.ComboBox10.Focus()
                        Exit Function
                    End If
                End If

            End If

            ' From here on the checks run for either option, because this code sits after the
            ' RadioButton2 branch but still inside the outer Else. The loop bound is Count - 1, so
            ' with an empty ListView1 the body runs zero times and the empty-list warning below
            ' reports the problem instead.
            Dim i As Integer
            For i = 0 To Me.ListView1.Items.Count - 1
                ' VB comparison operators share one precedence level and group left to right, so
                ' this reads as (SubItems(2).Text = "N/A") <> True. That is true for any
                ' third-column text other than exactly "N/A", and "n/a" counts as different. Every
                ' row needs at least three subitems or SubItems(2) throws. Example: with
                ' RadioButton3 checked and rows "N/A", "N/A", "12", the loop stops on the third
                ' row, index 2.
                If ((RadioButton3.Checked = True) And (Me.ListView1.Items(i).SubItems(2).Text = "N/A" <> True)) Then
                    tabctl.SelectTab(1)
                    notOk = True
                    Dim msgmb As DialogResult
                    ' The first offending row ends the whole method, so the user is told of one
                    ' row at a time. Focus goes to the list as a whole, not to the row that
                    ' failed.
                    msgmb = MessageBox.Show("If Variable percentage is checked, all table item should be N/A" & vbCrLf & "one or more table items do not have value N/A", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean
                    checkfocus = ListView1.Focus()
                    Exit Function
                End If
            Next

            ' This If/ElseIf chain applies only its first matching branch: header text, then an
            ' empty list, then one count rule picked by RadioButton3, RadioButton6 or RadioButton7
            ' in that order. If RadioButton3 and RadioButton7 were both checked, only the
            ' exactly-two rule would be applied.
            If (Me.TextBox4.Text.Trim.Length = 0) Then
                tabctl.SelectTab(1)

                Dim msgmb As DialogResult
                msgmb = MessageBox.Show("Please choose Header Value", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim checkfocus As Boolean

                checkfocus = Me.TextBox4.Focus()
                Exit Function
            ElseIf Me.ListView1.Items.Count = 0 Then
                tabctl.SelectTab(1)
                Dim msgmb As DialogResult

                msgmb = MessageBox.Show("Please add table items using Add Button", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim checkfocus As Boolean

                checkfocus = ListView1.Focus()
                Exit Function
            ElseIf RadioButton3.Checked Then
                ' An exact count, not a minimum: one item fails and three items fail too. Together
                ' with the loop above, both items must also carry exactly "N/A" in their third
                ' column whenever RadioButton3 is checked.
                If Me.ListView1.Items.Count <> 2 Then
                    tabctl.SelectTab(1)
                    Dim msgmb As DialogResult

                    msgmb = MessageBox.Show("Two Fixed Table items is required for Variable Percentage", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = ListView1.Focus()
                    Exit Function
                End If
            ElseIf RadioButton6.Checked Then
                ' A minimum, not an exact count: five items fail, and six or more pass.
                If Me.ListView1.Items.Count < 6 Then
                    tabctl.SelectTab(1)
                    Dim msgmb As DialogResult

                    msgmb = MessageBox.Show("Minimum Six number of Table Items is Required", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = Me.ListView1.Focus()
                    Exit Function
                End If
            ElseIf RadioButton7.Checked Then
                ' Four or more items pass and three fail. Reaching this branch means neither
                ' RadioButton3 nor RadioButton6 was checked.
                If Me.ListView1.Items.Count < 4 Then
                    tabctl.SelectTab(1)


                    Dim msgmb As DialogResult

                    msgmb = MessageBox.Show("Minimum Four number of Table Items is Required", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = Me.ListView1.Focus()
                    Exit Function
                End If
            End If

            'VALIDATOION FOR TABLE ITEMS FOOTNOTE SCREEN

            If RadioButton1.Checked = True Then
                ' The line number is demanded only when RadioButton1 is checked. Focusing is
                ' handed to classroutines.gfocustext with the text box instead of calling Focus
                ' directly, after the tab is selected so that the box is on screen.
                If Me.txtlineno.Text.Trim.Length = 0 Then
                    tabctl.SelectTab(1)
                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("Please choose Line Number", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    classroutines.gfocustext(txtlineno)
                    Exit Function
                End If
            End If


            ' Fires only when RadioButton14, RadioButton15, RadioButton16 and RadioButton17 are
            ' all checked together with RadioButton9. The five blocks after it repeat this test
            ' with RadioButton7 in place of RadioButton9, and with RadioButton13 or RadioButton18
            ' in place of RadioButton17. All six share the message and send focus to
            ' RadioButton14.
            If RadioButton9.Checked = True Then
                If RadioButton14.Checked = True And RadioButton15.Checked = True And RadioButton16.Checked = True And RadioButton17.Checked = True Then
                    tabctl.SelectTab(1)

                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("If Manditory is checked then Decimal default should be restricted.", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = RadioButton14.Focus()
                    Exit Function

                End If
            End If

            ' Same four-button combination as the block above, but gated on RadioButton7.
            If RadioButton7.Checked = True Then
                If RadioButton14.Checked = True And RadioButton15.Checked = True And RadioButton16.Checked = True And RadioButton17.Checked = True Then
                    tabctl.SelectTab(1)

                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("If Manditory is checked then Decimal default should be restricted.", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = RadioButton14.Focus()
                    Exit Function
                End If

            End If

            ' RadioButton13 takes RadioButton17's place here; the rest of the test is unchanged.
            If RadioButton9.Checked = True Then
                If RadioButton14.Checked = True And RadioButton15.Checked = True And RadioButton16.Checked = True And RadioButton13.Checked = True Then
                    tabctl.SelectTab(1)

                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("If Manditory is checked then Decimal default should be restricted.", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = RadioButton14.Focus()
                    Exit Function
                End If

            End If

            If RadioButton7.Checked = True Then
                If RadioButton14.Checked = True And RadioButton15.Checked = True And RadioButton16.Checked = True And RadioButton13.Checked = True Then
                    tabctl.SelectTab(1)

                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("If Manditory is checked then Decimal default should be restricted.", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = RadioButton14.Focus()
                    Exit Function
                End If

            End If
            ' RadioButton18 variant of the same combination, first for RadioButton9 and then for
            ' RadioButton7 in the next block.
            If RadioButton9.Checked = True Then
                If RadioButton14.Checked = True And RadioButton15.Checked = True And RadioButton16.Checked = True And RadioButton18.Checked = True Then
                    tabctl.SelectTab(1)

                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("If Manditory is checked then Decimal default should be restricted.", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = RadioButton14.Focus()
                    Exit Function
                End If

            End If

            If RadioButton7.Checked = True Then
                If RadioButton14.Checked = True And RadioButton15.Checked = True And RadioButton16.Checked = True And RadioButton18.Checked = True Then
                    tabctl.SelectTab(1)

                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("If Manditory is checked then Decimal default should be restricted.", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = RadioButton14.Focus()
                    Exit Function
                End If

            End If

            ' Or evaluates all three operands, and any box among TextBox45, TextBox81 and
            ' TextBox89 that is blank after trimming triggers the message. Example: TextBox45
            ' holds "2", TextBox81 holds "  " and TextBox89 is empty. Trimming makes TextBox81
            ' blank, so it is the one that receives focus.
            If TextBox45.Text.Trim.Length = 0 Or TextBox81.Text.Trim.Length = 0 Or TextBox89.Text.Trim.Length = 0 Then
                tabctl.SelectTab(1)
                ' The message is shown once before deciding where focus goes, and each branch
                ' below exits. Only the first blank box, taken in the order TextBox45, TextBox81,
                ' TextBox89, receives focus.
                MessageBox.Show("Please choose decimal precision", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)


                If TextBox45.Text.Trim.Length = 0 Then
                    Dim checkfocus As Boolean
                    checkfocus = TextBox45.Focus()
                    Exit Function
                ElseIf TextBox81.Text.Trim.Length = 0 Then
                    Dim checkfocus As Boolean
                    checkfocus = TextBox81.Focus()
                    Exit Function
                ElseIf TextBox89.Text.Trim.Length = 0 Then
                    Dim checkfocus As Boolean
                    checkfocus = TextBox89.Focus()
                    Exit Function
                End If
            End If


            ' The text is lowercased before the search, so the test ignores case and matches
            ' anywhere inside the name: "Percentage Rate", "PERCENTAGES" and "rate %DATA%" are all
            ' refused. The "%data%" token is searched for as literal characters.
            If Me.TextBox45.Text.ToLower.Contains("percentage") Or Me.TextBox45.Text.ToLower.Contains("%data%") Then
                tabctl.SelectTab(1)


                If Me.TextBox45.Text.Trim.Length > 0 Then
                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean
                    checkfocus = Me.TextBox45.Focus()
                    Exit Function
                End If
            End If

            ' The nested Ifs act as one conjunction. RadioButton9 must be checked, RadioButton15
            ' or RadioButton17 must be checked, RadioButton11 or RadioButton13 must be checked,
            ' and TextBox45 must be non-blank and contain "percentage". Each box in this section
            ' gets a pair of these gated blocks, one for RadioButton9 and one for RadioButton7.
            If RadioButton9.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox45.Text.Trim.Length > 0 Then
                            If Me.TextBox45.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox45.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' Same gate as the block above, with RadioButton7 in place of RadioButton9; focus
            ' again goes to TextBox45.
            If RadioButton7.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox45.Text.Trim.Length > 0 Then
                            If Me.TextBox45.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox45.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If

            End If

            ' TextBox53 gets the same unconditional word and token check as TextBox45. In its
            ' gated pair the third test is RadioButton12 or RadioButton13. The boxes alternate
            ' between the two pairings: TextBox45, TextBox61 and TextBox77 use RadioButton11 or
            ' RadioButton13, while TextBox53, TextBox69 and TextBox85 use RadioButton12 or
            ' RadioButton13.
            If Me.TextBox53.Text.ToLower.Contains("percentage") Or Me.TextBox53.Text.ToLower.Contains("%data%") Then
                tabctl.SelectTab(1)

                If Me.TextBox53.Text.Trim.Length > 0 Then
                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean
                    checkfocus = Me.TextBox53.Focus()
                    Exit Function
                End If
            End If
            If RadioButton9.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox53.Text.Trim.Length > 0 Then
                            If Me.TextBox53.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox53.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton7.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox53.Text.Trim.Length > 0 Then
                            If Me.TextBox53.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox53.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' TextBox61 follows the same pattern: an unconditional word and token check, then
            ' checks gated on RadioButton9 or RadioButton7 with the RadioButton11 or RadioButton13
            ' pairing.
            If Me.TextBox61.Text.ToLower.Contains("percentage") Or Me.TextBox61.Text.ToLower.Contains("%data%") Then
                tabctl.SelectTab(1)

                If Me.TextBox61.Text.Trim.Length > 0 Then
                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean
                    checkfocus = Me.TextBox61.Focus()
                    Exit Function
                End If
            End If

            If RadioButton9.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox61.Text.Trim.Length > 0 Then
                            If Me.TextBox61.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox61.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton7.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox61.Text.Trim.Length > 0 Then
                            If Me.TextBox61.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox61.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' TextBox69 uses the RadioButton12 or RadioButton13 pairing in its gated checks below.
            If Me.TextBox69.Text.ToLower.Contains("percentage") Or Me.TextBox69.Text.ToLower.Contains("%data%") Then

                tabctl.SelectTab(1)

                If Me.TextBox69.Text.Trim.Length > 0 Then
                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean
                    checkfocus = Me.TextBox69.Focus()
                    Exit Function
                End If
            End If

            If RadioButton9.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox69.Text.Trim.Length > 0 Then
                            If Me.TextBox69.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox69.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If

            End If

            If RadioButton7.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox69.Text.Trim.Length > 0 Then
                            If Me.TextBox69.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox69.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' TextBox77: the unconditional check first, then the RadioButton11 or RadioButton13
            ' pairing.
            If Me.TextBox77.Text.ToLower.Contains("percentage") Or Me.TextBox77.Text.ToLower.Contains("%data%") Then
                tabctl.SelectTab(1)
                If Me.TextBox77.Text.Trim.Length > 0 Then
                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean
                    checkfocus = Me.TextBox77.Focus()
                    Exit Function
                End If
            End If

            If RadioButton9.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox77.Text.Trim.Length > 0 Then
                            If Me.TextBox77.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox77.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton7.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox77.Text.Trim.Length > 0 Then
                            If Me.TextBox77.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox77.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' TextBox85 is the last of the six boxes handled in this pattern. After its pair, the
            ' section continues with blocks gated on RadioButton4, RadioButton1 and RadioButton3,
            ' which visit the boxes in no fixed order.
            If Me.TextBox85.Text.ToLower.Contains("percentage") Or Me.TextBox85.Text.ToLower.Contains("%data%") Then

                tabctl.SelectTab(1)

                If Me.TextBox85.Text.Trim.Length > 0 Then
                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean
                    checkfocus = Me.TextBox85.Focus()
                    Exit Function
                End If
            End If

            If RadioButton9.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox85.Text.Trim.Length > 0 Then
                            If Me.TextBox85.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox85.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton7.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox85.Text.Trim.Length > 0 Then
                            If Me.TextBox85.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox85.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' Gated on RadioButton4 rather than RadioButton9 or RadioButton7. The rest of the
            ' condition and the focus target, TextBox85, match the blocks above.
            If RadioButton4.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox85.Text.Trim.Length > 0 Then
                            If Me.TextBox85.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox85.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' RadioButton4 with the RadioButton11 or RadioButton13 pairing, applied to TextBox61
            ' and then to TextBox53.
            If RadioButton4.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox61.Text.Trim.Length > 0 Then
                            If Me.TextBox61.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox61.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton4.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox53.Text.Trim.Length > 0 Then
                            If Me.TextBox53.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox53.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If



            ' RadioButton1-gated variants begin here: TextBox85 with the RadioButton12 or
            ' RadioButton13 pairing, then TextBox77 with RadioButton11 or RadioButton13.
            If RadioButton1.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox85.Text.Trim.Length > 0 Then
                            If Me.TextBox85.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox85.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton1.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox77.Text.Trim.Length > 0 Then
                            If Me.TextBox77.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox77.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' RadioButton3-gated variants for TextBox69 and then TextBox61, both using the
            ' RadioButton12 or RadioButton13 pairing.
            If RadioButton3.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox69.Text.Trim.Length > 0 Then
                            If Me.TextBox69.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox69.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton3.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox61.Text.Trim.Length > 0 Then
                            If Me.TextBox61.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox61.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton1.Checked = True Then
                If RadioButton15.Checked = True Or RadioButton17.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox53.Text.Trim.Length > 0 Then
                            If Me.TextBox53.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox53.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' From here the middle test switches to RadioButton14 or RadioButton16. Boxes also
            ' appear that the unconditional word checks never search: TextBox89, TextBox81,
            ' TextBox73, TextBox65 and TextBox57. For those boxes "percentage" is refused only
            ' under the radio combinations written in these blocks.
            If RadioButton4.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox53.Text.Trim.Length > 0 Then
                            If Me.TextBox53.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox53.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton4.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox45.Text.Trim.Length > 0 Then
                            If Me.TextBox45.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox45.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton3.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox45.Text.Trim.Length > 0 Then
                            If Me.TextBox45.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox45.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' TextBox89 is searched for the word only here and in the RadioButton4 block further
            ' down. Example: with RadioButton3 checked instead of RadioButton1 or RadioButton4,
            ' "Percentage" typed into TextBox89 passes this whole section.
            If RadioButton1.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton18.Checked = True Then
                        If Me.TextBox89.Text.Trim.Length > 0 Then
                            If Me.TextBox89.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox89.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' TextBox81 is searched for the word only in this block: RadioButton1 checked,
            ' RadioButton14 or RadioButton16 checked, and RadioButton11 or RadioButton17 checked.
            If RadioButton1.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton17.Checked = True Then
                        If Me.TextBox81.Text.Trim.Length > 0 Then
                            If Me.TextBox81.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox81.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' TextBox73 is searched under RadioButton3 here and under RadioButton1 in a later
            ' block, each with its own third radio test.
            If RadioButton3.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton18.Checked = True Then
                        If Me.TextBox73.Text.Trim.Length > 0 Then
                            If Me.TextBox73.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox73.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If

            End If

            ' TextBox65 is searched only when RadioButton3 is checked, together with RadioButton14
            ' or RadioButton16 and RadioButton11 or RadioButton17.
            If RadioButton3.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton17.Checked = True Then
                        If Me.TextBox65.Text.Trim.Length > 0 Then
                            If Me.TextBox65.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox65.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If

            End If

            ' TextBox57 is searched only under RadioButton1, with RadioButton11 or RadioButton13
            ' as the third test.
            If RadioButton1.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton13.Checked = True Then
                        If Me.TextBox57.Text.Trim.Length > 0 Then
                            If Me.TextBox57.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox57.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' Second and last place where TextBox89 is searched, this time gated on RadioButton4
            ' with RadioButton12 or RadioButton18.
            If RadioButton4.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton18.Checked = True Then
                        If Me.TextBox89.Text.Trim.Length > 0 Then
                            If Me.TextBox89.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox89.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton1.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton18.Checked = True Then
                        If Me.TextBox85.Text.Trim.Length > 0 Then
                            If Me.TextBox85.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox85.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton3.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton18.Checked = True Then
                        If Me.TextBox77.Text.Trim.Length > 0 Then
                            If Me.TextBox77.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox77.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' TextBox69 under RadioButton4, using the RadioButton11 or RadioButton17 pairing
            ' rather than the RadioButton12 or RadioButton13 pairing of its earlier blocks.
            If RadioButton4.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton17.Checked = True Then
                        If Me.TextBox69.Text.Trim.Length > 0 Then
                            If Me.TextBox69.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox69.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' The RadioButton1 variant for TextBox73, with RadioButton11 or RadioButton17 as the
            ' third test.
            If RadioButton1.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton17.Checked = True Then
                        If Me.TextBox73.Text.Trim.Length > 0 Then
                            If Me.TextBox73.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox73.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton1.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton18.Checked = True Then
                        If Me.TextBox85.Text.Trim.Length > 0 Then
                            If Me.TextBox85.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox85.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton3.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton17.Checked = True Then
                        If Me.TextBox65.Text.Trim.Length > 0 Then
                            If Me.TextBox65.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox65.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton3.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton18.Checked = True Then
                        If Me.TextBox61.Text.Trim.Length > 0 Then
                            If Me.TextBox61.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox61.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton1.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton11.Checked = True Or RadioButton17.Checked = True Then
                        If Me.TextBox53.Text.Trim.Length > 0 Then
                            If Me.TextBox53.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox53.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            If RadioButton1.Checked = True Then
                If RadioButton14.Checked = True Or RadioButton16.Checked = True Then
                    If RadioButton12.Checked = True Or RadioButton18.Checked = True Then
                        If Me.TextBox77.Text.Trim.Length > 0 Then
                            If Me.TextBox77.Text.ToLower.Contains("percentage") = True Then

                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox77.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
            End If

            ' These checks depend on the measure and the header. ToLower on both sides makes
            ' "Financial" and "frequency" match in any case, and the word is refused only when
            ' cmbheader is none of the three listed types. Example: measure "FINANCIAL" with
            ' header "Investment Income Data, Type" skips the search. The same measure with any
            ' other header searches TextBox33.
            If RadioButton3.Checked = True Then
                If ((Me.cmbmeasure.Text.ToLower = "Financial".ToLower) Or (Me.cmbmeasure.Text.ToLower = "frequency".ToLower)) Then
                    If ((Me.cmbheader.Text.ToLower <> "Restricted Financial Asset, Type".ToLower) And (Me.cmbheader.Text.ToLower <> "Restricted Financial Liability, Type".ToLower) And (Me.cmbheader.Text.ToLower <> "Investment Income Data, Type".ToLower)) Then

                        If Me.TextBox33.Text.Trim.Length > 0 Then
                            If Me.TextBox33.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox33.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If

            End If

            ' TextBox41 uses the same measure and header gate as TextBox33, again only while
            ' RadioButton3 is checked.
            If RadioButton3.Checked = True Then
                If ((Me.cmbmeasure.Text.ToLower = "Financial".ToLower) Or (Me.cmbmeasure.Text.ToLower = "frequency".ToLower)) Then
                    If ((Me.cmbheader.Text.ToLower <> "Restricted Financial Asset, Type".ToLower) And (Me.cmbheader.Text.ToLower <> "Restricted Financial Liability, Type".ToLower) And (Me.cmbheader.Text.ToLower <> "Investment Income Data, Type".ToLower)) Then

                        If Me.TextBox41.Text.Trim.Length > 0 Then
                            If Me.TextBox41.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox41.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If

            End If

            ' The same measure and header gate under RadioButton1, applied to TextBox47 here and
            ' to TextBox37 in the next block.
            If RadioButton1.Checked = True Then
                If ((Me.cmbmeasure.Text.ToLower = "Financial".ToLower) Or (Me.cmbmeasure.Text.ToLower = "frequency".ToLower)) Then
                    If ((Me.cmbheader.Text.ToLower <> "Restricted Financial Asset, Type".ToLower) And (Me.cmbheader.Text.ToLower <> "Restricted Financial Liability, Type".ToLower) And (Me.cmbheader.Text.ToLower <> "Investment Income Data, Type".ToLower)) Then

                        If Me.TextBox47.Text.Trim.Length > 0 Then
                            If Me.TextBox47.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox47.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If

            End If

            If RadioButton1.Checked = True Then
                If ((Me.cmbmeasure.Text.ToLower = "Financial".ToLower) Or (Me.cmbmeasure.Text.ToLower = "frequency".ToLower)) Then
                    If ((Me.cmbheader.Text.ToLower <> "Restricted Financial Asset, Type".ToLower) And (Me.cmbheader.Text.ToLower <> "Restricted Financial Liability, Type".ToLower) And (Me.cmbheader.Text.ToLower <> "Investment Income Data, Type".ToLower)) Then

                        If Me.TextBox37.Text.Trim.Length > 0 Then
                            If Me.TextBox37.Text.ToLower.Contains("percentage") = True Then
                                Dim msgmb As DialogResult
                                msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Dim checkfocus As Boolean
                                checkfocus = Me.TextBox37.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If

            End If

            ' With RadioButton9 checked, all nine boxes listed must hold text, beyond the three
            ' required unconditionally above. Or evaluates every operand, and the grouping
            ' parentheses don't change the result: it is true if any one box is blank after
            ' trimming.
            If RadioButton9.Checked = True Then
                If (((Me.TextBox45.Text.Trim.Length = 0) Or (Me.TextBox81.Text.Trim.Length = 0) Or (Me.TextBox89.Text.Trim.Length = 0)) _
                    Or ((Me.TextBox53.Text.Trim.Length = 0) Or (Me.TextBox61.Text.Trim.Length = 0)) _
                    Or ((Me.TextBox69.Text.Trim.Length = 0) Or (Me.TextBox77.Text.Trim.Length = 0)) _
                    Or ((Me.TextBox85.Text.Trim.Length = 0) Or (Me.TextBox93.Text.Trim.Length = 0))) Then

                    tabctl.SelectTab(1)


                    Dim msgmb As DialogResult

                    ' One message is shown, then focus goes to the first blank box in the order
                    ' TextBox45, TextBox81, TextBox89, TextBox53, TextBox61, TextBox69, TextBox77,
                    ' TextBox85, TextBox93. Example: with only TextBox61 and TextBox93 blank,
                    ' focus lands on TextBox61 and TextBox93 is reported on the next call.
                    msgmb = MessageBox.Show("If mandatory is choosen whichever column used all the decimal precision is required", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If Me.TextBox45.Text.Trim.Length = 0 Then
                        Dim checkfocus As Boolean
                        checkfocus = TextBox45.Focus()
                        Exit Function
                    ElseIf Me.TextBox81.Text.Trim.Length = 0 Then
                        Dim checkfocus As Boolean
                        checkfocus = TextBox81.Focus()
                        Exit Function
                    ElseIf Me.TextBox89.Text.Trim.Length = 0 Then
                        Dim checkfocus As Boolean
                        checkfocus = TextBox89.Focus()
                        Exit Function
                    ElseIf Me.TextBox53.Text.Trim.Length = 0 Then
                        Dim checkfocus As Boolean
                        checkfocus = TextBox53.Focus()
                        Exit Function
                    ElseIf Me.TextBox61.Text.Trim.Length = 0 Then
                        Dim checkfocus As Boolean
                        checkfocus = TextBox61.Focus()
                        Exit Function
                    ElseIf Me.TextBox69.Text.Trim.Length = 0 Then
                        Dim checkfocus As Boolean
                        checkfocus = TextBox69.Focus()
                        Exit Function
                    ElseIf Me.TextBox77.Text.Trim.Length = 0 Then
                        Dim checkfocus As Boolean
                        checkfocus = TextBox77.Focus()
                        Exit Function
                    ElseIf Me.TextBox85.Text.Trim.Length = 0 Then
                        Dim checkfocus As Boolean
                        checkfocus = TextBox85.Focus()
                        Exit Function
                    ElseIf Me.TextBox93.Text.Trim.Length = 0 Then
                        Dim checkfocus As Boolean
                        checkfocus = TextBox93.Focus()
                        Exit Function
                    End If
                End If

            End If

            'FOOTNOTE TEXTBOXES CHECK VALIDATION

            If Me.TextBox45.Text.ToLower.Contains("percentage") Then
                ' This word check runs after the mandatory-precision check, so with RadioButton9
                ' checked a blank box is reported before a name that contains the word.
                tabctl.SelectTab(1)

                If Me.TextBox45.Text.Trim.Length > 0 Then
                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean
                    checkfocus = Me.TextBox45.Focus()
                    Exit Function
                End If
            End If

            ' Not accept Address Key Word
            If Me.TextBox45.Text.ToLower.Contains("address") = True Then
                ' The search is lowercased and matches anywhere in the text, so "Mailing Address",
                ' "ADDRESS LINE" and "addresses" are all refused.
                tabctl.SelectTab(1)

                If Me.TextBox45.Text.Trim.Length > 0 Then
                    If Me.TextBox45.Text.ToLower.Contains("address".ToLower) = True Then
                        Dim msgmb As DialogResult

                        ' The warning text comes from the form-level msgaddress rather than a
                        ' literal, so the six address checks share one message that can be changed
                        ' in one place.
                        msgmb = MessageBox.Show(msgaddress, msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean

                        checkfocus = Me.TextBox45.Focus()
                        Exit Function
                    End If
                End If
            End If

            If Me.TextBox53.Text.ToLower.Contains("percentage") Then
                tabctl.SelectTab(1)

                If Me.TextBox53.Text.Trim.Length > 0 Then
                    Dim msgmb As DialogResult

                    msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = Me.TextBox53.Focus()
                    Exit Function
                End If
            End If

            ' Not accept Address Key Word
            If Me.TextBox53.Text.ToLower.Contains("address") = True Then
                ' The same address test for TextBox53; it is reached only after TextBox53 has
                ' passed its word check just above.
                tabctl.SelectTab(1)

                If Me.TextBox53.Text.Trim.Length > 0 Then
                    If Me.TextBox53.Text.ToLower.Contains("address".ToLower) = True Then
                        Dim msgmb As DialogResult
                        msgmb = MessageBox.Show(msgaddress, msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean
                        checkfocus = Me.TextBox53.Focus()

                        Exit Function
                    End If
                End If
            End If

            If Me.TextBox61.Text.ToLower.Contains("percentage") Then
                tabctl.SelectTab(1)
                If Me.TextBox61.Text.Trim.Length > 0 Then
                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean

                    checkfocus = Me.TextBox61.Focus()
                    Exit Function
                End If
            End If

            ' Not accept Address Key Word
            If Me.TextBox61.Text.ToLower.Contains("address") = True Then
                ' Address test for TextBox61, run only after TextBox61's word check above.
                tabctl.SelectTab(1)

                If Me.TextBox61.Text.Trim.Length > 0 Then
                    If Me.TextBox61.Text.ToLower.Contains("address".ToLower) = True Then
                        Dim msgmb As DialogResult

                        msgmb = MessageBox.Show(msgaddress, msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean

                        checkfocus = Me.TextBox61.Focus()

                        Exit Function
                    End If
                End If
            End If

            If Me.TextBox69.Text.ToLower.Contains("percentage") Then
                tabctl.SelectTab(1)

                If Me.TextBox69.Text.Trim.Length > 0 Then
                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean
                    checkfocus = Me.TextBox69.Focus()
                    Exit Function
                End If

            End If

            ' Not accept Address Key Word
            If Me.TextBox69.Text.ToLower.Contains("address") = True Then
                ' Address test for TextBox69; focus returns to that box when the word is found.
                tabctl.SelectTab(1)

                If Me.TextBox69.Text.Trim.Length > 0 Then
                    If Me.TextBox69.Text.ToLower.Contains("address".ToLower) = True Then
                        Dim msgmb As DialogResult
                        msgmb = MessageBox.Show(msgaddress, msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean
                        checkfocus = Me.TextBox69.Focus()
                        Exit Function
                    End If
                End If
            End If

            If Me.TextBox77.Text.ToLower.Contains("percentage") Then
                tabctl.SelectTab(1)

                If Me.TextBox77.Text.Trim.Length > 0 Then
                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean
                    checkfocus = Me.TextBox77.Focus()
                    Exit Function
                End If
            End If

            ' Not accept Address Key Word
            If Me.TextBox77.Text.ToLower.Contains("address") = True Then
                ' Address test for TextBox77; a match ends the method just as in the checks before
                ' it.
                tabctl.SelectTab(1)

                If Me.TextBox77.Text.Trim.Length > 0 Then
                    If Me.TextBox77.Text.ToLower.Contains("address".ToLower) = True Then
                        Dim msgmb As DialogResult
                        msgmb = MessageBox.Show(msgaddress, msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean

                        checkfocus = Me.TextBox77.Focus()
                        Exit Function
                    End If
                End If
            End If

            If Me.TextBox85.Text.ToLower.Contains("percentage") Then
                tabctl.SelectTab(1)

                If Me.TextBox85.Text.Trim.Length > 0 Then
                    Dim msgmb As DialogResult
                    msgmb = MessageBox.Show("Please do not type percentage in chart of account name", msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Dim checkfocus As Boolean
                    checkfocus = Me.TextBox85.Focus()
                    Exit Function
                End If
            End If

            ' Not accept Address Key Word
            If Me.TextBox85.Text.ToLower.Contains("address".ToLower) = True Then
                ' The last of six address checks, which cover TextBox45, TextBox53, TextBox61,
                ' TextBox69, TextBox77 and TextBox85. TextBox81, TextBox89 and TextBox93 are not
                ' searched for the word.
                tabctl.SelectTab(1)

                If Me.TextBox85.Text.Trim.Length > 0 Then
                    If Me.TextBox85.Text.ToLower.Contains("address".ToLower) = True Then
                        Dim msgmb As DialogResult

                        msgmb = MessageBox.Show(msgaddress, msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim checkfocus As Boolean

                        checkfocus = Me.TextBox85.Focus()

                        Exit Function
                    End If
                End If
            End If

        End If

        ' Reached only when no check above exited early; the Boolean returned is the current value
        ' of notOk.
        If notOk = True Then
            Return True
        Else
            Return False
        End If


    End Function
End Class
