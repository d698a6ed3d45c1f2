Public Class frm_Runtimeform
    ''' <summary>
    ''' Rebuilt from empty on every SAVE click and keyed by each control's Tag, so the caller should
    ''' read it only after the form closes with is_save True; after a failed check it holds just the
    ''' fields visited before the empty one.
    ''' </summary>
    Friend Htbl_Dsplydata As Hashtable

    ''' <summary>
    ''' Stays True only if the save loop finishes with no empty field; is_close is set only by the
    ''' Close button, so the two flags together tell the caller whether the entry was saved or
    ''' cancelled.
    ''' </summary>
    Friend is_save As Boolean
    Friend is_close As Boolean

    ''' <summary>
    ''' Maps a Tag to the WebCombo whose Text or ItemData picks the case or date format for that
    ''' field; a tagged control whose Tag is not a key here is still checked for emptiness but
    ''' nothing is stored for it.
    ''' </summary>
    Friend Close_Table As Hashtable
    ''' <summary>
    ''' Controls are checked in collection order and the first empty one stops the save. It shows a
    ''' message, focuses that control and returns with is_save False, leaving the form open.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Htbl_Dsplydata = New Hashtable
        Me.is_save = True

        ' Only direct children of TabPage2 are visited, and the GetType equality tests match exact
        ' types, so subclassed or nested controls are neither checked nor stored.
        For Each ctrl As Control In Me.TabPage2.Controls

            If ctrl.GetType = GetType(DateTimePicker) Then

                Dim dtp As DateTimePicker = DirectCast(ctrl, DateTimePicker)

                If Not dtp.Tag Is Nothing Then

                    ' An unchecked picker counts as an unfilled date.
                    If dtp.Checked = False Then
                        MessageBox.Show("Fill-Up Datevalue", title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.is_save = False
                        dtp.Focus()
                        Exit Sub
                    End If

                    ' The first control with a given Tag wins; later controls with the same Tag
                    ' are skipped, which also keeps Hashtable.Add from throwing on a duplicate
                    ' key.
                    If Htbl_Dsplydata.Contains(dtp.Tag.ToString) = False Then

                        If Close_Table.Contains(dtp.Tag.ToString) Then
                            Dim cmb_datatyp As WebControl.WebCombo = DirectCast(Me.Close_Table.Item(dtp.Tag.ToString), WebControl.WebCombo)
                            Dim fm As New System.Globalization.CultureInfo(Constr_Qualifier)

                            ' The format string is the linked combo's selected ItemData entry; for
                            ' example "yyyy-MM-dd" stores 5 March 2021 as "2021-03-05", with names
                            ' spelled in the Constr_Qualifier culture. Any ItemData1(0) other than
                            ' Date or DateTime stores nothing.
                            If cmb_datatyp.ItemData1(0) = "Date" Then

                                Me.Htbl_Dsplydata.Add(dtp.Tag.ToString, dtp.Value.ToString(cmb_datatyp.ItemData(cmb_datatyp.SelectedIndex), fm))
                            ElseIf cmb_datatyp.ItemData1(0) = "DateTime" Then

                                Me.Htbl_Dsplydata.Add(dtp.Tag.ToString, dtp.Value.ToString(cmb_datatyp.ItemData(cmb_datatyp.SelectedIndex), fm))
                            End If

                        End If

                    End If

                End If

            ElseIf ctrl.GetType = GetType(WebControl.WebCombo) Then

                Dim cmb As WebControl.WebCombo = DirectCast(ctrl, WebControl.WebCombo)

                If Not cmb.Tag Is Nothing Then
                    ' A combo tagged "lbl_allwid" is neither required nor stored, and
                    ' Control_Enter ignores the same tag.
                    If cmb.Tag <> "lbl_allwid" Then
                        If cmb.Text.Trim.Length = 0 Then

                            MessageBox.Show("Fill-Up Combo", title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Me.is_save = False
                            cmb.Focus()
                            Exit Sub

                        End If
                        If Htbl_Dsplydata.Contains(cmb.Tag.ToString) = False Then

                            If Close_Table.Contains(cmb.Tag.ToString) Then


                                Dim txt As String = cmb.Text

                                ' Only String and varchar combos get case conversion; Number
                                ' stores the result of XBRL_conv.resolvexbrltype for the selected
                                ' ItemData, and any other type stores the raw text.
                                If cmb.ItemData1(0) = "String" Or cmb.ItemData1(0) = "varchar" Then

                                    Dim cmb_datatyp As WebControl.WebCombo = DirectCast(Me.Close_Table.Item(cmb.Tag.ToString), WebControl.WebCombo)

                                    If Not cmb_datatyp Is Nothing Then
                                        ' Any other linked-combo text leaves the value unchanged;
                                        ' ProperCase turns "net income" into "Net Income".
                                        Select Case cmb_datatyp.Text
                                            Case "UpperCase"
                                                txt = StrConv(txt, VbStrConv.Uppercase)
                                            Case "LowerCase"
                                                txt = StrConv(txt, VbStrConv.Lowercase)
                                            Case "ProperCase"
                                                txt = StrConv(txt, VbStrConv.ProperCase)
                                        End Select
                                    End If

                                ElseIf cmb.ItemData1(0) = "Number" Then

                                    txt = CStr(XBRL_conv.resolvexbrltype(cmb.ItemData(cmb.SelectedIndex), "String"))

                                End If

                                Me.Htbl_Dsplydata.Add(cmb.Tag.ToString, txt)

                            End If

                        End If
                    End If

                End If

            ElseIf ctrl.GetType = GetType(TextBox) Then

                Dim txt As TextBox = DirectCast(ctrl, TextBox)

                If Not txt.Tag Is Nothing Then

                    ' Whitespace-only text counts as empty, but the stored text itself is not
                    ' trimmed.
                    If txt.Text.Trim.Length = 0 Then

                        MessageBox.Show("Fill-Up Text", title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.is_save = False
                        txt.Focus()
                        Exit Sub

                    End If

                    If Htbl_Dsplydata.Contains(txt.Tag.ToString) = False Then
                        If Close_Table.Contains(txt.Tag.ToString) Then

                            Dim cmb_datatyp As WebControl.WebCombo = DirectCast(Me.Close_Table.Item(txt.Tag.ToString), WebControl.WebCombo)
                            Dim fm As New System.Globalization.CultureInfo(Constr_Qualifier)

                            Dim txt_text As String = txt.Text

                            If Not cmb_datatyp Is Nothing Then
                                Select Case cmb_datatyp.Text
                                    Case "UpperCase"
                                        txt_text = StrConv(txt_text, VbStrConv.Uppercase)
                                    Case "LowerCase"
                                        txt_text = StrConv(txt_text, VbStrConv.Lowercase)
                                    Case "ProperCase"
                                        txt_text = StrConv(txt_text, VbStrConv.ProperCase)
                                End Select
                            End If

                            Me.Htbl_Dsplydata.Add(txt.Tag.ToString, txt_text)

                        End If
                    End If


                End If

            End If

        Next

        ' Reaching here means no check exited early.
        If Me.is_save = True Then Me.Close()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.is_save = False
        Me.is_close = True
        Me.Close()
    End Sub

    Private Sub frm_Runtimeform_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The position comes from AddForm_X and AddForm_Y.
        Me.Location = New System.Drawing.Point(AddForm_X, AddForm_Y)

        For Each ctrl As Control In Me.TabPage2.Controls
            If ctrl.GetType = GetType(WebControl.WebCombo) Or ctrl.GetType = GetType(DateTimePicker) Or ctrl.GetType = GetType(TextBox) Then

                ' The same three control types the save loop handles get the Enter handler, once
                ' per load.
                AddHandler ctrl.Enter, AddressOf Control_Enter

            End If
        Next

    End Sub

    Private Sub Control_Enter(ByVal sender As Object, ByVal e As EventArgs)

        If sender.GetType = GetType(WebControl.WebCombo) Or sender.GetType = GetType(DateTimePicker) Or sender.GetType = GetType(TextBox) Then
            If Not sender.Tag Is Nothing Then
                ' Tag is read late-bound because sender is typed Object.
                If sender.Tag <> "lbl_allwid" Then
                    ' When wordObj is Nothing, entering a field highlights nothing, but the form
                    ' still works.
                    If Not wordObj Is Nothing Then
                        wordObj.ShowBookMarkSelection(Get_Bokmartkname(sender.Tag))
                    End If
                End If

            End If

        End If

    End Sub

End Class
