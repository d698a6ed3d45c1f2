Imports itextsharp.text.pdf
Imports itextsharp.text
Imports W23ACEntity
Partial Public Class frm_Form18
    Inherits Form

    ''' <summary>
    ''' Compared after trimming with cbo4301171's trimmed text in aaqq, tying the option buttons
    ''' rb400804 to rb400812 to that combo. Trim is called on it, so it must not be Nothing when
    ''' those comparisons run, or a NullReferenceException is thrown.
    ''' </summary>
    Dim hpx As String
    ''' <summary>
    ''' Compared after trimming with cbo4001120's text when rb400808 is checked. Like hpx, it must
    ''' be non-Nothing by the time that branch runs.
    ''' </summary>
    Dim hpv As String

    ''' <summary>
    ''' Checks the entry controls in a fixed order and stops at the first rule that fails. For that
    ''' rule it selects a tab of tlcal00101, shows a message box titled with VVC and focuses the
    ''' control at fault. The result is the starting value of isValid on every failing path, and the
    ''' value set near the end only when every check passes.
    ''' </summary>
    Private Function aaqq() As Boolean
        ' isValid keeps this starting value on every early Return and on every ElseIf branch that
        ' only shows a message, because it is reassigned in one place only, just before the last
        ' successful Return.
        Dim isValid As Boolean = CBool(A.j.re(252192))
        ' Tests rbt4301 and rbt5301 as a pair. When both Checked states match the given values,
        ' neither button alone is at fault, so focus goes to pnlEntry instead of either button.
        If CType(rbt4301, RadioButton).Checked = CBool(A.j.re(252196)) And CType(rbt5301, RadioButton).Checked = CBool(A.j.re(252200)) Then
            Me.tlcal00101.SelectTab(A.j.re(252204))
            MessageBox.Show(A.k.sj(462389), VVC, A.j.re(252208), A.j.re(252212))
            Dim z29 As Boolean = pnlEntry.Focus()
            Return isValid
        End If
        ' With rbt4301 selected, txt4301111 becomes required, and its trimmed length decides
        ' whether it passes.
        If CType(rbt4301, RadioButton).Checked Then
            If CType(txt4301111, TextBox).Text.Trim.Length = A.j.re(252216) Then
                Me.tlcal00101.SelectTab(A.j.re(252220))
                MessageBox.Show(A.k.sj(470809), VVC, A.j.re(252224), A.j.re(252228))
                Dim z28 As Boolean = CType(txt4301111, TextBox).Focus()
                Return isValid
            End If
        End If
        ' Fails when the trimmed length is above the second value and below the first, with both
        ' bounds excluded. It is not gated by rbt4301, so it applies whichever option is chosen.
        If CType(txt4301111, TextBox).Text.Trim.Length < A.j.re(252232) And CType(txt4301111, TextBox).Text.Trim.Length > A.j.re(252236) Then
            Me.tlcal00101.SelectTab(A.j.re(252240))
            MessageBox.Show(A.k.sj(470880), VVC, A.j.re(252244), A.j.re(252248))
            CType(txt4301111, TextBox).Focus()
            Return isValid
        End If
        ' Under rbt5301 the Checked states of rb400804, rb400806, rb400808, rb400810 and rb400812
        ' are compared all at once. When every one matches, focus goes to rb400804 as the first of
        ' the group.
        If CType(rbt5301, RadioButton).Checked Then
            If CType(rb400804, RadioButton).Checked = CBool(A.j.re(252252)) And CType(rb400806, RadioButton).Checked = CBool(A.j.re(252256)) And CType(rb400808, RadioButton).Checked = CBool(A.j.re(252260)) And CType(rb400810, RadioButton).Checked = CBool(A.j.re(252264)) And CType(rb400812, RadioButton).Checked = CBool(A.j.re(252268)) Then
                Me.tlcal00101.SelectTab(A.j.re(252272))
                MessageBox.Show(A.k.sj(470975), VVC, A.j.re(252276), A.j.re(252280))
                Dim z20 As Boolean = CType(rb400804, RadioButton).Focus()
                Return isValid
            End If
        End If
        ' Also under rbt5301, rb400814 must be checked. It is read directly rather than through
        ' CType.
        If CType(rbt5301, RadioButton).Checked Then
            If Not rb400814.Checked Then
                Me.tlcal00101.SelectTab(A.j.re(252284))
                MessageBox.Show(A.k.sj(471066), VVC, A.j.re(252288), A.j.re(252292))
                Dim z18 As Boolean = rb400814.Focus()
                Return isValid
            End If
        End If
        ' From here the checks form one If/ElseIf chain, so at most one message is shown. These
        ' branches do not Return; control falls to the final Return with isValid unchanged. Order
        ' matters, because the first failing field in this sequence is the one the user is sent
        ' to.
        If CType(txt4301140, TextBox).Text.Trim.Length = A.j.re(252296) Then
            Me.tlcal00101.SelectTab(A.j.re(252300))
            MessageBox.Show(A.k.sj(471210), VVC, A.j.re(252304), A.j.re(252308))
            Dim z37 As Boolean = CType(txt4301140, TextBox).Focus()
        ElseIf CType(txt4301122, TextBox).Text.Trim.Length = A.j.re(252312) Then
            Me.tlcal00101.SelectTab(A.j.re(252316))
            MessageBox.Show(A.k.sj(471360), VVC, A.j.re(252320), A.j.re(252324))
            CType(txt4301122, TextBox).Focus()
        ElseIf CType(cbo4301125, ComboBox).Text.Trim.ToUpper = A.k.sj(368429) Or CType(cbo4301125, ComboBox).Text.Trim.Length = A.j.re(252336) Then
            Me.tlcal00101.SelectTab(A.j.re(252340))
            MessageBox.Show(A.k.sj(471522), VVC, A.j.re(252344), A.j.re(252348))
            Dim z3 As Boolean = CType(cbo4301125, ComboBox).Focus()
        ElseIf CType(cbo4301171, ComboBox).Text.Trim.ToUpper = A.k.sj(368429) Then
            Me.tlcal00101.SelectTab(A.j.re(252360))
            MessageBox.Show(A.k.sj(368464), VVC, A.j.re(252364), A.j.re(252368))
            Dim z2 As Boolean = CType(cbo4301171, ComboBox).Focus()
        ElseIf CType(cbo4301180, ComboBox).Text.Trim.ToUpper = A.k.sj(368429) Then
            Me.tlcal00101.SelectTab(A.j.re(252380))
            MessageBox.Show(A.k.sj(368630), VVC, A.j.re(252384), A.j.re(252388))
            Dim z1 As Boolean = CType(cbo4301180, ComboBox).Focus()
        ElseIf CType(txt4301185, TextBox).Text.Trim.Length = A.j.re(252392) Then
            Me.tlcal00101.SelectTab(A.j.re(252396))
            MessageBox.Show(A.k.sj(471694), VVC, A.j.re(252400), A.j.re(252404))
            CType(txt4301185, TextBox).Focus()
        ElseIf CType(txt4301185, TextBox).Text.Trim.Length < A.j.re(252408) Then
            Me.tlcal00101.SelectTab(A.j.re(252412))
            MessageBox.Show(A.k.sj(368240), VVC, A.j.re(252416), A.j.re(252420))
            CType(txt4301185, TextBox).Focus()
        ElseIf CType(txtreg00102, TextBox).Text.Trim.Length = A.j.re(252424) Then
            Me.tlcal00101.SelectTab(A.j.re(252428))
            MessageBox.Show(A.k.sj(471882), VVC, A.j.re(252432), A.j.re(252436))
            Dim z26 As Boolean = CType(txtreg00102, TextBox).Focus()
        ElseIf Not UserBLL.Vuseregn18(CType(txtreg00102, TextBox).Text.Trim) Then
            Me.tlcal00101.SelectTab(A.j.re(252440))
            MessageBox.Show(A.k.sj(294886), VVC, A.j.re(252444), A.j.re(252448))
            Dim z27 As Boolean = CType(txtreg00102, TextBox).Focus()
        ElseIf CType(txtreg00102a, TextBox).Text.Trim.Length = A.j.re(252452) Then
            Me.tlcal00101.SelectTab(A.j.re(252456))
            MessageBox.Show(A.k.sj(471935), VVC, A.j.re(252460), A.j.re(252464))
            CType(txtreg00102a, TextBox).Focus()
        ElseIf CType(txtreg00102b, TextBox).Text.Trim.Length = A.j.re(252468) Then
            Me.tlcal00101.SelectTab(A.j.re(252472))
            MessageBox.Show(A.k.sj(471935), VVC, A.j.re(252476), A.j.re(252480))
            CType(txtreg00102b, TextBox).Focus()
        ElseIf CType(rb400702, RadioButton).Checked = CBool(A.j.re(252484)) And CType(rb400704, RadioButton).Checked = CBool(A.j.re(252488)) And CType(rb400706, RadioButton).Checked = CBool(A.j.re(252492)) And CType(rb400708, RadioButton).Checked = CBool(A.j.re(252496)) Then
            Me.tlcal00101.SelectTab(A.j.re(252500))
            MessageBox.Show(A.k.sj(472014), VVC, A.j.re(252504), A.j.re(252508))
            pnlEntry.Focus()
        ElseIf CType(txtreg00119, TextBox).Text.Trim.Length = A.j.re(252512) Then
            Me.tlcal00101.SelectTab(A.j.re(252516))
            MessageBox.Show(A.k.sj(472131), VVC, A.j.re(252520), A.j.re(252524))
            Dim z22 As Boolean = CType(txtreg00119, TextBox).Focus()
        ElseIf CType(txtreg00121, TextBox).Text.Trim.Length = A.j.re(252528) Then
            Me.tlcal00101.SelectTab(A.j.re(252532))
            MessageBox.Show(A.k.sj(472220), VVC, A.j.re(252536), A.j.re(252540))
            CType(txtreg00121, TextBox).Focus()
        ElseIf CType(txtreg00120, TextBox).Text.Trim.Length = A.j.re(252544) Then
            Me.tlcal00101.SelectTab(A.j.re(252548))
            MessageBox.Show(A.k.sj(472333), VVC, A.j.re(252552), A.j.re(252556))
            CType(txtreg00120, TextBox).Focus()
        ElseIf CType(cboreg00124, ComboBox).Text.Trim.ToUpper = A.k.sj(368429) Then
            Me.tlcal00101.SelectTab(A.j.re(252568))
            MessageBox.Show(A.k.sj(472458), VVC, A.j.re(252572), A.j.re(252576))
            CType(cboreg00124, ComboBox).Focus()
        ElseIf CType(txtreg00141, TextBox).Text.Trim.Length = A.j.re(252580) Then
            Me.tlcal00101.SelectTab(A.j.re(252584))
            MessageBox.Show(A.k.sj(472588), VVC, A.j.re(252588), A.j.re(252592))
            Dim z10 As Boolean = CType(txtreg00141, TextBox).Focus()
        ElseIf CType(txtreg00141, TextBox).Text.Trim.Length < A.j.re(252596) Then
            Me.tlcal00101.SelectTab(A.j.re(252600))
            MessageBox.Show(A.k.sj(368240), VVC, A.j.re(252604), A.j.re(252608))
            CType(txtreg00141, TextBox).Focus()
        Else
            ' Everything below runs only when the whole chain above passed. From here on, most
            ' failures Return at once.
            If CType(rbt5301, RadioButton).Checked Then
                ' With rbt5301 chosen, cbo4001120 counts as unselected when its trimmed text is ""
                ' or its untrimmed text equals the string from A.k.sj(470494). It may stay
                ' unselected only when cbo4301171's upper-cased text equals A.k.sj(472740);
                ' otherwise it is required.
                If CType(cbo4001120, ComboBox).Text.Trim = "" Or CType(cbo4001120, ComboBox).Text = A.k.sj(470494) Then
                    If CType(cbo4301171, ComboBox).Text.Trim.ToUpper <> A.k.sj(472740) Then
                        Me.tlcal00101.SelectTab(A.j.re(252636))
                        MessageBox.Show(A.k.sj(472753), VVC, A.j.re(252640), A.j.re(252644))
                        Dim z2904 As Boolean = CType(cbo4001120, ComboBox).Focus()
                        Return isValid
                    End If
                End If
            End If
            ' Applies to every option: cbo4301232138 uses the same unselected test as cbo4001120.
            ' Failing it skips every later check and ends at the final Return.
            If CType(cbo4301232138, ComboBox).Text.Trim = "" Or CType(cbo4301232138, ComboBox).Text = A.k.sj(470494) Then
                Me.tlcal00101.SelectTab(A.j.re(252664))
                MessageBox.Show(A.k.sj(472889), VVC, A.j.re(252668), A.j.re(252672))
                Dim z29041 As Boolean = CType(cbo4301232138, ComboBox).Focus()
            Else
                ' Runs only when cbo4301232138 has a choice. Under rbt5301 the chosen button sets
                ' which detail fields are needed: rb400806 needs txt5301141, while rb400808,
                ' rb400810 or rb400812 need txt5301141, txt5301142 and a checked rb400811.
                If CType(rbt5301, RadioButton).Checked Then
                    If CType(rb400806, RadioButton).Checked Then
                        If CType(txt5301141, TextBox).Text.Trim.Length = A.j.re(252676) Then
                            Me.tlcal00101.SelectTab(A.j.re(252680))
                            MessageBox.Show(A.k.sj(473079), VVC, A.j.re(252684), A.j.re(252688))
                            CType(txt5301141, TextBox).Focus()
                            Return isValid
                        End If
                    End If
                    ' The txt5301141 test here uses the same message key 473079 as the rb400806
                    ' case, so that field reports alike on either path.
                    If CType(rb400808, RadioButton).Checked Or CType(rb400810, RadioButton).Checked Or CType(rb400812, RadioButton).Checked Then
                        If CType(txt5301141, TextBox).Text.Trim.Length = A.j.re(252692) Then
                            Me.tlcal00101.SelectTab(A.j.re(252696))
                            MessageBox.Show(A.k.sj(473079), VVC, A.j.re(252700), A.j.re(252704))
                            Dim z2150 As Boolean = CType(txt5301141, TextBox).Focus()
                            Return isValid
                        End If
                        If CType(txt5301142, TextBox).Text.Trim.Length = A.j.re(252708) Then
                            Me.tlcal00101.SelectTab(A.j.re(252712))
                            MessageBox.Show(A.k.sj(473174), VVC, A.j.re(252716), A.j.re(252720))
                            Dim z2152 As Boolean = CType(txt5301142, TextBox).Focus()
                            Return isValid
                        End If
                        ' Example: with rbt5301 and rb400810 checked, both text boxes passing
                        ' their length tests and rb400811 unchecked, the user is sent to rb400811
                        ' and the method returns the starting isValid.
                        If Not rb400811.Checked Then
                            Me.tlcal00101.SelectTab(A.j.re(252724))
                            MessageBox.Show(A.k.sj(473269), VVC, A.j.re(252728), A.j.re(252732))
                            Dim z2151 As Boolean = rb400811.Focus()
                            Return isValid
                        End If
                    End If
                End If
                ' These bounds tests apply to txt5301141 and txt5301142 whatever option is chosen,
                ' in the same "strictly between" form as the test on txt4301111. As an If/ElseIf
                ' pair they report at most one of the two fields, and neither branch returns
                ' early.
                If CType(txt5301141, TextBox).Text.Trim.Length < A.j.re(252736) And CType(txt5301141, TextBox).Text.Trim.Length > A.j.re(252740) Then
                    Me.tlcal00101.SelectTab(A.j.re(252744))
                    MessageBox.Show(A.k.sj(473378), VVC, A.j.re(252748), A.j.re(252752))
                    Dim z120104 As Boolean = CType(txt5301141, TextBox).Focus()
                ElseIf CType(txt5301142, TextBox).Text.Trim.Length < A.j.re(252756) And CType(txt5301142, TextBox).Text.Trim.Length > A.j.re(252760) Then
                    Me.tlcal00101.SelectTab(A.j.re(252764))
                    MessageBox.Show(A.k.sj(473485), VVC, A.j.re(252768), A.j.re(252772))
                    Dim z1201 As Boolean = CType(txt5301142, TextBox).Focus()
                Else
                    ' Under rbt5301, txt4301110 must pass its length test and rb400826 must be
                    ' checked before the combo checks run.
                    If CType(rbt5301, RadioButton).Checked Then
                        If CType(txt4301110, TextBox).Text.Trim.Length = A.j.re(252776) Then
                            Me.tlcal00101.SelectTab(A.j.re(252780))
                            MessageBox.Show(A.k.sj(270708), VVC, A.j.re(252784), A.j.re(252788))
                            Dim z14207 As Boolean = CType(txt4301110, TextBox).Focus()
                            Return isValid
                        End If
                        If Not rb400826.Checked Then
                            Me.tlcal00101.SelectTab(A.j.re(252792))
                            MessageBox.Show(A.k.sj(270779), VVC, A.j.re(252796), A.j.re(252800))
                            Dim z2240 As Boolean = rb400826.Focus()
                            Return isValid
                        End If
                    End If
                    ' cb5301130 and cbo430111737 are required for every option. Either one fails
                    ' when its text is blank after trimming.
                    If CType(cb5301130, ComboBox).Text.Trim = "" Then
                        Me.tlcal00101.SelectTab(A.j.re(252812))
                        MessageBox.Show(A.k.sj(255781), VVC, A.j.re(252816), A.j.re(252820))
                        Dim z2147 As Boolean = CType(cb5301130, ComboBox).Focus()
                    ElseIf CType(cbo430111737, ComboBox).Text.Trim = "" Then
                        Me.tlcal00101.SelectTab(A.j.re(252832))
                        MessageBox.Show(A.k.sj(270892), VVC, A.j.re(252836), A.j.re(252840))
                        Dim z2148 As Boolean = CType(cbo430111737, ComboBox).Focus()
                    Else
                        ' Checks that the chosen option agrees with cbo4301171. With rb400804,
                        ' rb400806 or rb400808 it must equal hpx; with rb400810 or rb400812 it
                        ' must differ. Example: if hpx is "A", rb400810 is checked and the combo
                        ' shows " A ", the text trims to "A", matches, and fails.
                        If CType(rbt5301, RadioButton).Checked Then
                            If CType(rb400804, RadioButton).Checked Or CType(rb400806, RadioButton).Checked Or CType(rb400808, RadioButton).Checked Then
                                If CType(cbo4301171, ComboBox).Text.Trim <> hpx.Trim Then
                                    Me.tlcal00101.SelectTab(A.j.re(252852))
                                    MessageBox.Show(A.k.sj(473592), VVC, A.j.re(252856), A.j.re(252860))
                                    CType(cbo4301171, ComboBox).Focus()
                                    Return isValid
                                End If
                            End If
                            If CType(rb400810, RadioButton).Checked Or CType(rb400812, RadioButton).Checked Then
                                If CType(cbo4301171, ComboBox).Text.Trim = hpx.Trim Then
                                    Me.tlcal00101.SelectTab(A.j.re(252872))
                                    MessageBox.Show(A.k.sj(473726), VVC, A.j.re(252876), A.j.re(252880))
                                    Dim z16929 As Boolean = CType(cbo4301171, ComboBox).Focus()
                                    Return isValid
                                End If
                            End If
                            ' rb400808 adds a second rule: after trimming, cbo4001120 must differ
                            ' from hpv. Because rb400808 has already passed the hpx check above,
                            ' on this path cbo4301171 must equal hpx while cbo4001120 must not
                            ' equal hpv.
                            If CType(rb400808, RadioButton).Checked Then
                                If CType(cbo4001120, ComboBox).Text.Trim = hpv.Trim Then
                                    Me.tlcal00101.SelectTab(A.j.re(252892))
                                    MessageBox.Show(A.k.sj(473876), VVC, A.j.re(252896), A.j.re(252900))
                                    Dim z16541 As Boolean = CType(cbo4001120, ComboBox).Focus()
                                    Return isValid
                                End If
                            End If
                        End If
                        ' The only reassignment after the start. It is reached only when no check
                        ' above failed, and its value is what a full pass returns.
                        isValid = CBool(A.j.re(252904))
                        Return isValid
                    End If
                End If
            End If
        End If
        ' Reached after any ElseIf-chain failure that did not Return, so it hands back isValid
        ' with its starting value.
        Return isValid
    End Function

End Class
