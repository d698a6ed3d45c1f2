Imports WebControlCS

Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form's controls from two DataSets held in fields. A button click copies one row of
    ''' share answers from dsSaham into radio buttons and combo boxes, then sets the share controls'
    ''' Enabled state. Each private helper takes a Label whose Tag selects rows from a table of
    ''' _DSNODEPOS, maps a matched row's value column onto a radio group, date picker or text box,
    ''' and copies another column into a control's Tag. While a DataSet is Nothing, its methods
    ''' change nothing. IsiDataSaham and ComboBoxDynamicSahamDalam both set the rbBagian1SahamDdalam
    ''' buttons, so whichever runs last decides them.
    ''' </summary>
    Dim _DSNODEPOS As DataSet
    ''' <summary>
    ''' Read only by IsiDataSaham, which touches two of its tables; only one of them is checked for
    ''' existence and row count before being read.
    ''' </summary>
    Dim dsSaham As DataSet
    ''' <summary>
    ''' Runs on every click of btnIsiDataSaham and re-applies the same row each time; a chain whose
    ''' stored value matches none of its keys leaves that control as the user left it.
    ''' </summary>
    Private Sub IsiDataSaham() Handles btnIsiDataSaham.Click
        ' When the DataSet or its table is missing, the method returns with no value and no
        ' Enabled state changed.
        If dsSaham IsNot Nothing Then
            If dsSaham.Tables(A.k.sj(243970)) IsNot Nothing Then
                ' When this row-count check fails, the value chains are skipped, but the Enabled
                ' lines further down still run.
                If dsSaham.Tables(A.k.sj(243970)).Rows.Count > A.j.re(30480) Then
                    ' Each chain compares the trimmed text of the cell, so spaces around a stored
                    ' value do not block a match; the first matching key wins and later keys are
                    ' not tested.
                    If dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30484))(A.k.sj(244705)).ToString.Trim = A.k.sj(244518) Then
                        rbAnggaranDasar1.Checked = A.j.re(30496)
                    ElseIf dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30500))(A.k.sj(244705)).ToString.Trim = A.k.sj(244527) Then
                        rbAnggaranDasar2.Checked = A.j.re(30512)
                    ElseIf dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30516))(A.k.sj(244705)).ToString.Trim = A.k.sj(244536) Then
                        rbAnggaranDasar3.Checked = A.j.re(30528)
                    End If
                    ' These four keys are the same ones ComboBoxDynamicSahamDalam compares
                    ' against, so both paths drive the same four buttons from different sources.
                    If dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30532))(A.k.sj(244718)).ToString.Trim = A.k.sj(244482) Then
                        rbBagian1SahamDdalam4.Checked = A.j.re(30544)
                    ElseIf dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30548))(A.k.sj(244718)).ToString.Trim = A.k.sj(244491) Then
                        rbBagian1SahamDdalam5.Checked = A.j.re(30560)
                    ElseIf dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30564))(A.k.sj(244718)).ToString.Trim = A.k.sj(244500) Then
                        rbBagian1SahamDdalamTdk5.Checked = A.j.re(30576)
                    ElseIf dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30580))(A.k.sj(244718)).ToString.Trim = A.k.sj(244509) Then
                        rbBagian1SahamDdalamTdk4.Checked = A.j.re(30592)
                    End If
                    ' The stored value is translated rather than copied: the key compared and the
                    ' text written into the combo box are different A.k.sj entries.
                    If dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30596))(A.k.sj(244747)).ToString.Trim = A.k.sj(242749) Then
                        cmbBagian1JumlahSahamDdalam6Thn.Text = A.k.sj(242698)
                    ElseIf dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30608))(A.k.sj(244747)).ToString.Trim = A.k.sj(242815) Then
                        cmbBagian1JumlahSahamDdalam6Thn.Text = A.k.sj(242758)
                    ElseIf dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30620))(A.k.sj(244747)).ToString.Trim = A.k.sj(242859) Then
                        cmbBagian1JumlahSahamDdalam6Thn.Text = A.k.sj(242824)

                    End If
                    ' Five keys map to five texts for ComboBox2T1; a value outside them leaves the
                    ' Text unchanged.
                    If dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30632))(A.k.sj(244770)).ToString.Trim = A.k.sj(242917) Then
                        ComboBox2T1.Text = A.k.sj(244795)
                    ElseIf dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30644))(A.k.sj(244770)).ToString.Trim = A.k.sj(242975) Then
                        ComboBox2T1.Text = A.k.sj(244844)
                    ElseIf dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30656))(A.k.sj(244770)).ToString.Trim = A.k.sj(243029) Then
                        ComboBox2T1.Text = A.k.sj(244893)
                    ElseIf dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30668))(A.k.sj(244770)).ToString.Trim = A.k.sj(243097) Then
                        ComboBox2T1.Text = A.k.sj(244938)
                    ElseIf dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30680))(A.k.sj(244770)).ToString.Trim = A.k.sj(243173) Then
                        ComboBox2T1.Text = A.k.sj(244997)
                    End If
                    ' Reads from a different table of dsSaham than the one the guards checked, so
                    ' that table and the indexed row are checked here before they are read.
                    If dsSaham.Tables(A.k.sj(245064)) IsNot Nothing AndAlso dsSaham.Tables(A.k.sj(245064)).Rows.Count > A.j.re(30692) AndAlso dsSaham.Tables(A.k.sj(245064)).Rows.Count > A.j.re(30700) Then
                        If CheckNull(dsSaham.Tables(A.k.sj(245064)).Rows(A.j.re(30692))(A.k.sj(245097)), A.k.sj(220912)).ToString.Trim.Length > A.j.re(30696) Then
                            cmbJumlahSahamDdalamMmilikBadan.Text = GetJumlahSahamText(CheckNull(dsSaham.Tables(A.k.sj(245064)).Rows(A.j.re(30700))(A.k.sj(245097)), A.k.sj(220912)))
                        End If
                    End If
                    ' The length test uses the trimmed text, but the untrimmed cell goes through
                    ' CStr to SetJumlahSahamDisetor, so surrounding spaces reach that method.
                    If dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30704))(A.k.sj(245112)).ToString.Trim.Length > A.j.re(30708) Then
                        SetJumlahSahamDisetor(CStr(dsSaham.Tables(A.k.sj(243970)).Rows(A.j.re(30712))(A.k.sj(245112))))
                    End If
                End If
                ' Sits outside the row-count guard, so the six controls get this Enabled state
                ' whenever the table exists, even if no values were filled. Only Enabled changes;
                ' their Text stays as set.
                textboxdd.Enabled = A.j.re(30716)
                tbMemlliki.Enabled = A.j.re(30720)
                cmbBagian1JumlahSahamDdalam6Thn.Enabled = A.j.re(30724)
                ComboBox2T1.Enabled = A.j.re(30728)
                cmbJumlahSahamDdalamMmilikBadan.Enabled = A.j.re(30732)
                cmbBagian1JumlahSahamDisetor.Enabled = A.j.re(30736)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Has two branches. When the stored value equals the number, only Checked and Tag change and
    ''' the picker keeps its current Value. Otherwise the value is converted to a date and assigned.
    ''' The row's other column goes into dtp.Tag in both branches.
    ''' </summary>
    Private Sub CheckBoxChangeDate(ByVal lbl As System.Windows.Forms.Label, ByVal dtp As System.Windows.Forms.DateTimePicker)
        If _DSNODEPOS IsNot Nothing Then
            If _DSNODEPOS.Tables(A.k.sj(244546)) IsNot Nothing Then
                ' Filter example: with lbl.Tag "101" the expression is the first A.k.sj piece,
                ' then "101", then the closing piece. A Tag of Nothing concatenates as an empty
                ' string, so the filter is still built. Select returns an empty array when nothing
                ' matches, which the Length check below handles.
                Dim dr As DataRow() = _DSNODEPOS.Tables(A.k.sj(244546)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If dr.Length > A.j.re(30740) Then
                    ' The comparison is numeric here, against an A.j.re value, unlike the string
                    ' keys used in CheckBoxChangeJlhPemegangSaham.
                    If CheckNull(dr(A.j.re(30744))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(30748) Then
                        dtp.Checked = A.j.re(30756)
                        dtp.Tag = CheckNull(dr(A.j.re(30760))(A.k.sj(220813)), A.k.sj(220912))
                    Else
                        ' DateTimePicker.Value throws ArgumentOutOfRangeException for a date
                        ' outside MinDate..MaxDate, so the converted date must fit the picker's
                        ' range. Value is assigned before Checked is set.
                        dtp.Value = UtilHelper.GetValueAsDate(dr(A.j.re(30772))(A.k.sj(245156)))
                        dtp.Tag = CheckNull(dr(A.j.re(30796))(A.k.sj(220813)), A.k.sj(220912))
                        dtp.Checked = A.j.re(30800)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps the matched value onto one of two buttons. The row's Tag column always lands on rb1,
    ''' whichever button was set, and even when neither key matched.
    ''' </summary>
    Private Sub CheckBoxChangeIsian(ByVal lbl As System.Windows.Forms.Label, ByVal rb1 As System.Windows.Forms.RadioButton, _
                                    ByVal rb2 As System.Windows.Forms.RadioButton)
        If _DSNODEPOS IsNot Nothing Then
            If _DSNODEPOS.Tables(A.k.sj(244546)) IsNot Nothing Then
                Dim dr As DataRow() = _DSNODEPOS.Tables(A.k.sj(244546)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If dr.Length > A.j.re(30804) Then
                    If CheckNull(dr(A.j.re(30808))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(30812) Then
                        rb1.Checked = A.j.re(30820) 'checkboxisi ya
                    ElseIf CheckNull(dr(A.j.re(30824))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(30828) Then
                        rb2.Checked = A.j.re(30836) 'checkboxisi tidak
                    End If
                    rb1.Tag = CheckNull(dr(A.j.re(30840))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Its body matches CheckBoxChangeIsian except for the A.j.re indexes used, so a caller gets
    ''' the same two-button mapping from either method.
    ''' </summary>
    Private Sub CheckBoxChangeIsian2(ByVal lbl As System.Windows.Forms.Label, ByVal rb1 As System.Windows.Forms.RadioButton, _
                                  ByVal rb2 As System.Windows.Forms.RadioButton)
        If _DSNODEPOS IsNot Nothing Then
            If _DSNODEPOS.Tables(A.k.sj(244546)) IsNot Nothing Then
                Dim dr As DataRow() = _DSNODEPOS.Tables(A.k.sj(244546)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If dr.Length > A.j.re(30844) Then
                    If CheckNull(dr(A.j.re(30848))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(30852) Then
                        rb1.Checked = A.j.re(30860) 'checkboxisi ya
                    ElseIf CheckNull(dr(A.j.re(30864))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(30868) Then
                        rb2.Checked = A.j.re(30876) 'checkboxisi tidak
                    End If
                    rb1.Tag = CheckNull(dr(A.j.re(30880))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same two-button mapping and rb1-only Tag rule as CheckBoxChangeIsian, applied to another
    ''' group of buttons.
    ''' </summary>
    Private Sub CheckBoxChangeTermasuk(ByVal lbl As System.Windows.Forms.Label, ByVal rb1 As System.Windows.Forms.RadioButton, _
                                ByVal rb2 As System.Windows.Forms.RadioButton)
        If _DSNODEPOS IsNot Nothing Then
            If _DSNODEPOS.Tables(A.k.sj(244546)) IsNot Nothing Then
                Dim dr As DataRow() = _DSNODEPOS.Tables(A.k.sj(244546)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If dr.Length > A.j.re(30884) Then
                    If CheckNull(dr(A.j.re(30888))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(30892) Then
                        rb1.Checked = A.j.re(30900) 'checkboxisi ya
                    ElseIf CheckNull(dr(A.j.re(30904))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(30908) Then
                        rb2.Checked = A.j.re(30916) 'checkboxisi tidak
                    End If
                    rb1.Tag = CheckNull(dr(A.j.re(30920))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unlike the other two-button helpers, this one uses a different CheckNull second argument and
    ''' compares against A.k.sj keys rather than A.j.re numbers.
    ''' </summary>
    Private Sub CheckBoxChangeJlhPemegangSaham(ByVal lbl As System.Windows.Forms.Label, ByVal rb1 As System.Windows.Forms.RadioButton, _
                            ByVal rb2 As System.Windows.Forms.RadioButton)
        If _DSNODEPOS IsNot Nothing Then
            If _DSNODEPOS.Tables(A.k.sj(244546)) IsNot Nothing Then
                Dim dr As DataRow() = _DSNODEPOS.Tables(A.k.sj(244546)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If dr.Length > A.j.re(30924) Then
                    ' Uses the A.k.sj keys directly, so the cell's text must equal a key exactly;
                    ' no Trim is applied here, unlike IsiDataSaham.
                    If CheckNull(dr(A.j.re(30928))(A.k.sj(245156)), A.k.sj(244065)) = A.k.sj(244464) Then
                        rb1.Checked = A.j.re(30936) 'checkboxisi ya
                    ElseIf CheckNull(dr(A.j.re(30940))(A.k.sj(245156)), A.k.sj(244065)) = A.k.sj(244473) Then
                        rb2.Checked = A.j.re(30948) 'checkboxisi tidak
                    End If
                    rb1.Tag = CheckNull(dr(A.j.re(30952))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' A four-way mapping with numeric keys. Only rb1 receives the Tag, so rb3 and rb4 never carry
    ''' it even when they are the button set.
    ''' </summary>
    Private Sub ComboBoxDynamicTermasuk(ByVal lbl As System.Windows.Forms.Label, ByVal rb1 As System.Windows.Forms.RadioButton, _
                                  ByVal rb2 As System.Windows.Forms.RadioButton, ByVal rb3 As System.Windows.Forms.RadioButton, ByVal rb4 As System.Windows.Forms.RadioButton)
        If _DSNODEPOS IsNot Nothing Then
            If _DSNODEPOS.Tables(A.k.sj(244546)) IsNot Nothing Then
                Dim dr As DataRow() = _DSNODEPOS.Tables(A.k.sj(244546)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If dr.Length > A.j.re(30956) Then
                    ' The chain stops at the first match, so if two numbers were equal, only the
                    ' earlier button would ever be set.
                    If CheckNull(dr(A.j.re(30960))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(30964) Then
                        rb1.Checked = A.j.re(30972) 'checkboxisi ya
                    ElseIf CheckNull(dr(A.j.re(30976))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(30980) Then
                        rb2.Checked = A.j.re(30988) 'checkboxisi tidak
                    ElseIf CheckNull(dr(A.j.re(30992))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(30996) Then
                        rb3.Checked = A.j.re(31004)
                    ElseIf CheckNull(dr(A.j.re(31008))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(31012) Then
                        rb4.Checked = A.j.re(31020)
                    End If
                    rb1.Tag = CheckNull(dr(A.j.re(31024))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checked is written to the form's four rbBagian1SahamDdalam fields, not to the buttons passed
    ''' in. rb1 only receives the Tag.
    ''' </summary>
    Private Sub ComboBoxDynamicSahamDalam(ByVal lbl As System.Windows.Forms.Label, ByVal rb1 As System.Windows.Forms.RadioButton, _
                                  ByVal rb2 As System.Windows.Forms.RadioButton, ByVal rb3 As System.Windows.Forms.RadioButton, ByVal rb4 As System.Windows.Forms.RadioButton)
        If _DSNODEPOS IsNot Nothing Then
            If _DSNODEPOS.Tables(A.k.sj(244546)) IsNot Nothing Then
                Dim dr As DataRow() = _DSNODEPOS.Tables(A.k.sj(244546)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If dr.Length > A.j.re(31028) Then
                    ' Same string keys as the share chain in IsiDataSaham, with the cell passed
                    ' through CheckNull instead of ToString.Trim.
                    If CheckNull(dr(A.j.re(31032))(A.k.sj(245156)), A.k.sj(244065)) = A.k.sj(244482) Then
                        rbBagian1SahamDdalam4.Checked = A.j.re(31040)
                    ElseIf CheckNull(dr(A.j.re(31044))(A.k.sj(245156)), A.k.sj(244065)) = A.k.sj(244491) Then
                        rbBagian1SahamDdalam5.Checked = A.j.re(31052)
                    ElseIf CheckNull(dr(A.j.re(31056))(A.k.sj(245156)), A.k.sj(244065)) = A.k.sj(244500) Then
                        rbBagian1SahamDdalamTdk5.Checked = A.j.re(31064)
                    ElseIf CheckNull(dr(A.j.re(31068))(A.k.sj(245156)), A.k.sj(244065)) = A.k.sj(244509) Then
                        rbBagian1SahamDdalamTdk4.Checked = A.j.re(31076)
                    End If
                    ' The Tag goes to the passed rb1, which may be a different control from the
                    ' buttons checked above.
                    rb1.Tag = CheckNull(dr(A.j.re(31080))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Three-button mapping using the same string keys as the rbAnggaranDasar chain in
    ''' IsiDataSaham, so both can fill an equivalent group from different tables.
    ''' </summary>
    Private Sub CheckBoxChangeNotNull(ByVal lbl As System.Windows.Forms.Label, ByVal rb1 As System.Windows.Forms.RadioButton, _
                        ByVal rb2 As System.Windows.Forms.RadioButton, ByVal rb3 As System.Windows.Forms.RadioButton)
        If _DSNODEPOS IsNot Nothing Then
            If _DSNODEPOS.Tables(A.k.sj(244546)) IsNot Nothing Then
                Dim dr As DataRow() = _DSNODEPOS.Tables(A.k.sj(244546)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If dr.Length > A.j.re(31084) Then
                    ' Compares the CheckNull result untrimmed against the string keys; the first
                    ' match wins.
                    If CheckNull(dr(A.j.re(31088))(A.k.sj(245156)), A.k.sj(244065)) = A.k.sj(244518) Then
                        rb1.Checked = A.j.re(31096) 'checkboxisi ya
                    ElseIf CheckNull(dr(A.j.re(31100))(A.k.sj(245156)), A.k.sj(244065)) = A.k.sj(244527) Then
                        rb2.Checked = A.j.re(31108) 'checkboxisi tidak
                    ElseIf CheckNull(dr(A.j.re(31112))(A.k.sj(245156)), A.k.sj(244065)) = A.k.sj(244536) Then
                        rb3.Checked = A.j.re(31120)
                    End If
                    rb1.Tag = CheckNull(dr(A.j.re(31124))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same three-button shape as CheckBoxChangeNotNull, but it compares against A.j.re numbers
    ''' instead of string keys.
    ''' </summary>
    Private Sub ComboBoxDynamicNotNull(ByVal lbl As System.Windows.Forms.Label, ByVal rb1 As System.Windows.Forms.RadioButton, _
                            ByVal rb2 As System.Windows.Forms.RadioButton, ByVal rb3 As System.Windows.Forms.RadioButton)
        If _DSNODEPOS IsNot Nothing Then
            If _DSNODEPOS.Tables(A.k.sj(244546)) IsNot Nothing Then
                Dim dr As DataRow() = _DSNODEPOS.Tables(A.k.sj(244546)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If dr.Length > A.j.re(31128) Then
                    If CheckNull(dr(A.j.re(31132))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(31136) Then
                        rb1.Checked = A.j.re(31144) 'checkboxisi ya
                    ElseIf CheckNull(dr(A.j.re(31148))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(31152) Then
                        rb2.Checked = A.j.re(31160) 'checkboxisi tidak
                    ElseIf CheckNull(dr(A.j.re(31164))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(31168) Then
                        rb3.Checked = A.j.re(31176)
                    End If
                    rb1.Tag = CheckNull(dr(A.j.re(31180))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Whenever a row matches, txt.Text is overwritten with the trimmed value, so any text the user
    ''' typed before the call is lost. With no match, both Text and Tag are kept.
    ''' </summary>
    Private Sub TextBoxChange(ByVal lbl As System.Windows.Forms.Label, ByVal txt As System.Windows.Forms.TextBox)
        If _DSNODEPOS IsNot Nothing Then
            If _DSNODEPOS.Tables(A.k.sj(244546)) IsNot Nothing Then
                Dim dr As DataRow() = _DSNODEPOS.Tables(A.k.sj(244546)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))
                If dr.Length > A.j.re(31184) Then
                    ' Trim removes the spaces around stored text before display, so what is shown
                    ' may differ from the cell's raw value.
                    txt.Text = CheckNullString(dr(A.j.re(31188))(A.k.sj(245156))).Trim
                    txt.Tag = CheckNull(dr(A.j.re(31192))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The overload narrows the match with urutan, letting one label Tag address several rows, one
    ''' per urutan value.
    ''' </summary>
    Private Sub TextBoxChange(ByVal lbl As System.Windows.Forms.Label, ByVal txt As System.Windows.Forms.TextBox, ByVal urutan As Integer)
        If _DSNODEPOS IsNot Nothing Then
            If _DSNODEPOS.Tables(A.k.sj(244546)) IsNot Nothing Then
                ' Example: with lbl.Tag "101" and urutan 2, the filter is the first A.k.sj piece,
                ' "101", the middle piece, "2", then the closing piece; a row must match both to
                ' be used.
                Dim dr As DataRow() = _DSNODEPOS.Tables(A.k.sj(244546)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(245200) & urutan & A.k.sj(3113))
                If dr.Length > A.j.re(31196) Then
                    txt.Text = CheckNullString(dr(A.j.re(31200))(A.k.sj(245156))).Trim
                    txt.Tag = CheckNull(dr(A.j.re(31204))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub
End Class
