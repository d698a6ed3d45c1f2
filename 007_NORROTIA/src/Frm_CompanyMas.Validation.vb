Imports W23ACEntity
Imports W23ACLayer
Imports WebUtilCs

Partial Public Class Frm_CompanyMas
    Inherits System.Windows.Forms.Form

#Region " Functions "

    ''' <summary>
    ''' Runs the entry checks in a fixed order and stops at the first one that blocks. Returns True
    ''' only when every check passes or is waved through. Exit Function leaves the Boolean result at
    ''' its default False, so each early exit means the entry is not saved. Messages with an OK
    ''' button are hard stops. Most Yes/No messages are warnings: Yes continues to the next check,
    ''' and No moves focus to the field and returns False.
    ''' </summary>
    Private Function Validations() As Boolean

        ' Anything thrown by ELib or by a control ends up in the empty Catch below. That ends the
        ' function with the default False, so a failing call blocks the save without showing a
        ' message.
        Try
            ' chk_ledCheckunder turns on extra mandatory checks: this code test, the alias name,
            ' and the whole address and contact block further down.
            If chk_ledCheckunder.Checked = True Then
                If Len(Trim(txt_ledCode.Text)) = 0 And Len(Trim(txt_ledUserCode.Text)) = 0 Then
                    ' This dialog reads its answer the other way round from the others. Any answer
                    ' other than No, including Yes, selects the first tab, focuses the ledger code
                    ' and returns False. Only No lets checking go on.
                    If MessageBox.Show(ELib.getMsg(698182, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error) <> Windows.Forms.DialogResult.No Then
                        ' Focus only takes effect on a control that is shown, so the first tab
                        ' page is selected before focusing. Every later check repeats this
                        ' pairing.
                        Me.tab_form.SelectTab(0)
                        txt_ledCode.Focus()
                        Exit Function
                    End If
                End If
            End If

            If Len(Trim(txt_ledCode.Text)) = 0 = True And Len(Trim(txt_ledCode.Text)) > 0 Then
                Me.tab_form.SelectTab(0)
                MessageBox.Show(ELib.getMsg(257940, lng_code), msg_title_validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txt_ledCode.Focus()
                Exit Function
            End If

            If Len(Trim(txt_ledShortCode.Text)) = 0 Then
                Me.tab_form.SelectTab(0)
                ' Warning only: Yes falls through the empty Case and checking continues with the
                ' user code. No returns False with focus on the short code.
                Select Case MessageBox.Show(ELib.getMsg(698326, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    Case Windows.Forms.DialogResult.Yes
                    Case Windows.Forms.DialogResult.No
                        txt_ledShortCode.Focus()
                        Exit Function
                End Select
            End If
            ' The user code may be empty or at least two characters after trimming. For example, "
            ' A " trims to "A", which has length 1 and is a hard stop, while "" and "AB" pass.
            If txt_ledUserCode.Text.Trim.Length < 2 And txt_ledUserCode.Text.Trim.Length > 0 Then
                Me.tab_form.SelectTab(0)
                MessageBox.Show(ELib.getMsg(584491, lng_code), msg_title_validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txt_ledUserCode.Focus()
                Exit Function
            End If

            ' Same warning pattern as the short code, so an empty title can be accepted by
            ' answering Yes.
            If Len(Trim(txt_ledTitle.Text)) = 0 Then
                Me.tab_form.SelectTab(0)
                Select Case MessageBox.Show(ELib.getMsg(698377, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    Case Windows.Forms.DialogResult.Yes
                    Case Windows.Forms.DialogResult.No
                        txt_ledTitle.Focus()
                        Exit Function
                End Select
            End If
            ' With chk_ledCheckunder on, an alias is mandatory and a missing one is a hard stop.
            ' This runs before the XML check below, which applies whether or not the box is
            ' checked.
            If chk_ledCheckunder.Checked = True Then
                If txt_ledAliasName.Text.Length = 0 Then
                    Me.tab_form.SelectTab(0)
                    MessageBox.Show(ELib.getMsg(698428, lng_code), msg_title_validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txt_ledAliasName.Focus()
                    Exit Function
                End If
            End If
            If txt_ledAliasName.Text.Length > 0 Then
                ' The trimmed alias must pass ELib.ValidateForXML. A failure only warns, and there
                ' is no Yes case, so any answer except No simply continues.
                If Not ELib.ValidateForXML(txt_ledAliasName.Text.Trim) Then
                    Me.tab_form.SelectTab(0)
                    Select Case MessageBox.Show(ELib.getMsg(698461, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)

                        Case Windows.Forms.DialogResult.No
                            txt_ledAliasName.Focus()
                            Exit Function
                    End Select
                End If

            End If
            ' Index 0 does not count as a group choice and stops the save. The test is for 0 only,
            ' so an index of -1 is not caught here.
            If ddl_Group.SelectedIndex = 0 Then
                Me.tab_form.SelectTab(0)
                MessageBox.Show(ELib.getMsg(698544, lng_code), msg_title_validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ddl_Group.Focus()
                Exit Function
            End If
            ' A parent code without a parent name gives a warning, not a stop. A blank parent code
            ' skips the test entirely.
            If txt_ledParent.Text.Trim.Length > 0 Then
                If txt_ledParentName.Text.Trim.Length = 0 Then
                    Me.tab_form.SelectTab(0)
                    Select Case MessageBox.Show(ELib.getMsg(698605, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes
                        Case Windows.Forms.DialogResult.No
                            txt_ledParentName.Focus()
                            Exit Function
                    End Select
                End If
            End If
            ' Val reads leading digits and gives 0 for text without them. So "abc" or "" counts as
            ' missing, while "12x" reads as 12 and passes. The test only runs when rd_ProjId is
            ' selected.
            If rd_ProjId.Checked = True And Val(txt_ProjId.Text) = 0 Then
                Me.tab_form.SelectTab(0)
                Select Case MessageBox.Show(ELib.getMsg(698676, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    Case Windows.Forms.DialogResult.Yes
                    Case Windows.Forms.DialogResult.No
                        txt_ProjId.Focus()
                        Exit Function
                End Select
            End If
            If Len(Trim(txt_buyShortName.Text)) = 0 Then
                Me.tab_form.SelectTab(0)
                ' Focus moves to the short name before the message is shown, and the answer is
                ' never examined. The empty Select Case lets both Yes and No fall through to Exit
                ' Function, so an empty short name always blocks the save.
                txt_buyShortName.Focus()
                Select Case MessageBox.Show(ELib.getMsg(698759, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Information)

                End Select
                Exit Function
            End If
            ' A blank name is a hard stop. Both the name and txt_buyMname are cleared, so the pair
            ' has to be typed again from scratch.
            If txt_buyName.Text.Trim.Length = 0 Then
                Me.tab_form.SelectTab(0)
                MessageBox.Show(ELib.getMsg(698808, lng_code), msg_title_validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txt_buyName.Text = ""
                txt_buyMname.Text = ""
                txt_buyName.Focus()
                Exit Function
            End If
            ' orf and orm decide which of the two name-confirmation blocks run. When orf is False
            ' and orm is True, both blocks run one after the other.
            If orf = False Then
                If txt_buyMname.Text.Trim.Length = 0 Then
                    Me.tab_form.SelectTab(0)
                    ' Here Yes is the answer that stops: it clears both name fields and returns
                    ' False. No moves on to the match test below, which then stops an empty value
                    ' because txt_buyName is already known to be non-blank.
                    Select Case MessageBox.Show(ELib.getMsg(698851, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes
                            txt_buyName.Text = ""
                            txt_buyMname.Text = ""
                            txt_buyName.Focus()
                            Exit Function
                    End Select
                End If
                ' VB reads this as (txt_buyMname.Text.Trim = txt_buyName.Text.Trim) = False, so it
                ' fires when the two trimmed texts differ. For example, "ABC" and "ABC " match,
                ' while "ABC" and "ABD" do not and block the save.
                If txt_buyMname.Text.Trim = txt_buyName.Text.Trim = False Then
                    Me.tab_form.SelectTab(0)
                    MessageBox.Show(ELib.getMsg(698910, lng_code), msg_title_validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txt_buyName.Text = ""
                    txt_buyMname.Text = ""
                    txt_buyName.Focus()
                    Exit Function
                End If
            End If
            If orm = True Then
                If txt_buyMname.Text.Trim.Length = 0 Then
                    Me.tab_form.SelectTab(0)
                    ' Same empty-confirmation dialog as in the orf block, again with Yes as the
                    ' answer that stops.
                    Select Case MessageBox.Show(ELib.getMsg(698851, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes
                            txt_buyName.Text = ""
                            txt_buyMname.Text = ""
                            txt_buyName.Focus()
                            Exit Function
                    End Select
                End If
                If txt_buyMname.Text.Trim = txt_buyName.Text.Trim = False Then
                    Me.tab_form.SelectTab(0)
                    ' Unlike the earlier mismatch check, this one is only a warning. No clears
                    ' both fields and returns False, while Yes accepts the differing texts.
                    Select Case MessageBox.Show(ELib.getMsg(698910, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.No
                            txt_buyName.Text = ""
                            txt_buyMname.Text = ""
                            txt_buyName.Focus()
                            Exit Function
                    End Select
                End If
            End If
            ' Address and contact block, run only when chk_ledCheckunder is on. Address line,
            ' city, country and state give warnings. An empty cmb_ledCont, a malformed PIN and an
            ' empty mobile number are hard stops.
            If chk_ledCheckunder.Checked = True Then
                If Len(Trim(txt_ledAddr1.Text)) = 0 Then
                    Me.tab_form.SelectTab(0)
                    Select Case MessageBox.Show(ELib.getMsg(698949, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes

                        Case Windows.Forms.DialogResult.No
                            txt_ledAddr1.Focus()
                            Exit Function

                    End Select
                End If

                If Len(Trim(txt_ledCity.Text)) = 0 Then
                    Me.tab_form.SelectTab(0)
                    Select Case MessageBox.Show(ELib.getMsg(699038, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes
                        Case Windows.Forms.DialogResult.No
                            txt_ledCity.Focus()
                            Exit Function
                    End Select
                End If
                ' Compares the country text with a message text from ELib.getMsg. The comparison
                ' is an exact, case-sensitive string match, so it fires only when the combo shows
                ' that text verbatim.
                If cmb_ledCountry.Text = ELib.getMsg(693864, lng_code) = True Then
                    Me.tab_form.SelectTab(0)
                    Select Case MessageBox.Show(ELib.getMsg(699109, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes

                        Case Windows.Forms.DialogResult.No
                            cmb_ledCountry.Focus()
                            Exit Function
                    End Select
                End If

                ' An empty country is tested separately from the text match above, so a blank
                ' combo reaches this warning.
                If Len(Trim(cmb_ledCountry.Text)) = 0 Then
                    Me.tab_form.SelectTab(0)
                    Select Case MessageBox.Show(ELib.getMsg(699148, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes
                        Case Windows.Forms.DialogResult.No
                            cmb_ledCountry.Focus()
                            Exit Function
                    End Select
                End If

                If Len(Trim(txt_ledState.Text)) = 0 Then
                    Me.tab_form.SelectTab(0)
                    Select Case MessageBox.Show(ELib.getMsg(699187, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes
                        Case Windows.Forms.DialogResult.No
                            txt_ledState.Focus()
                            Exit Function
                    End Select
                End If

                ' cmb_ledCont must not be blank. This hard stop comes before the format check
                ' below, so that check never sees an empty value.
                If Len(Trim(cmb_ledCont.Text)) = 0 Then
                    Me.tab_form.SelectTab(0)
                    MessageBox.Show(ELib.getMsg(699292, lng_code), msg_title_validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cmb_ledCont.Focus()
                    Exit Function
                End If

                ' The PIN is optional. A non-blank trimmed value must pass
                ' ELib.ValidateForNumberWithHyphen, or the save is stopped.
                If cmb_ledPin.Text.Trim.Length > 0 Then
                    If Not ELib.ValidateForNumberWithHyphen(cmb_ledPin.Text.Trim) Then
                        Me.tab_form.SelectTab(0)
                        MessageBox.Show(ELib.getMsg(699371, lng_code), msg_title_validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        cmb_ledPin.Focus()
                        Exit Function
                    End If
                End If
                ' cmb_ledCont, already known to be non-blank, goes through the same
                ' ELib.ValidForPanNoFormat test used later for txt_incTaxPanNo. A failure only
                ' warns, and as with the alias check, only No stops.
                If Not ELib.ValidForPanNoFormat(cmb_ledCont.Text.Trim) Then
                    Me.tab_form.SelectTab(0)
                    Select Case MessageBox.Show(ELib.getMsg(699458, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.No
                            cmb_ledCont.Focus()
                            Exit Function
                    End Select
                End If

                ' An empty mobile number is a hard stop. It is the last hard stop in the address
                ' block before the billing contact warning.
                If txt_ledMobile.Text.Length = 0 Then
                    Me.tab_form.SelectTab(0)
                    MessageBox.Show(ELib.getMsg(699529, lng_code), msg_title_validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txt_ledMobile.Focus()
                    Exit Function
                End If
                ' Or evaluates both sides. The combo counts as unset when it is blank or when its
                ' trimmed text equals message 470494, and either case only warns.
                If cmb_ledContBilm.Text.Trim.Length = 0 Or cmb_ledContBilm.Text.Trim = ELib.getMsg(470494, lng_code) = True Then
                    Me.tab_form.SelectTab(0)
                    Select Case MessageBox.Show(ELib.getMsg(699612, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes
                        Case Windows.Forms.DialogResult.No
                            cmb_ledContBilm.Focus()
                            Exit Function
                    End Select
                End If
            End If

            ' The tax number is optional. A non-blank trimmed value that fails
            ' ELib.ValidForPanNoFormat is a hard stop, which is stricter than the warning given
            ' for cmb_ledCont.
            If txt_incTaxPanNo.Text.Trim.Length > 0 Then
                If Not ELib.ValidForPanNoFormat(txt_incTaxPanNo.Text.Trim()) Then
                    Me.tab_form.SelectTab(0)
                    MessageBox.Show(ELib.getMsg(699679, lng_code), msg_title_validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txt_incTaxPanNo.Focus()
                    Exit Function
                End If
            End If
            ' SelectedIndex is -1 when no list item is chosen, and here that is a hard stop. The
            ' next two combos only warn, and cmb_incSectPurchaseJewellery stops again.
            If cmb_incNtr253.SelectedIndex < 0 Then
                Me.tab_form.SelectTab(0)
                MessageBox.Show(ELib.getMsg(699748, lng_code), msg_title_validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmb_incNtr253.Focus()
                Exit Function
            End If
            If cmb_incNr44C.SelectedIndex < 0 Then
                Me.tab_form.SelectTab(0)
                Select Case MessageBox.Show(ELib.getMsg(699827, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    Case Windows.Forms.DialogResult.Yes
                    Case Windows.Forms.DialogResult.No
                        cmb_incNr44C.Focus()
                        Exit Function
                End Select
            End If
            If cmb_incSectionDtls.SelectedIndex < 0 Then
                Me.tab_form.SelectTab(0)
                Select Case MessageBox.Show(ELib.getMsg(699908, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    Case Windows.Forms.DialogResult.Yes
                    Case Windows.Forms.DialogResult.No
                        cmb_incSectionDtls.Focus()
                        Exit Function
                End Select
            End If
            If cmb_incSectPurchaseJewellery.SelectedIndex < 0 Then
                Me.tab_form.SelectTab(0)
                MessageBox.Show(ELib.getMsg(699995, lng_code), msg_title_validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmb_incSectPurchaseJewellery.Focus()
                Exit Function
            End If
            ''state code is mandatory If it is Residential Property Sale
            If cmb_incNtr253.Text = ELib.getMsg(697747, lng_code) = True And cmb_incNr44C.Text = ELib.getMsg(225701, lng_code) = True Then
                ' From here on, each rule pairs a cmb_incNtr253 text with a cmb_incNr44C text,
                ' each compared with a message text from ELib.getMsg. Every comparison is an exact
                ' text match, so differently cased or typed values do not trigger these rules.
                Me.tab_form.SelectTab(0)
                Select Case MessageBox.Show(ELib.getMsg(247268, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    Case Windows.Forms.DialogResult.Yes
                    Case Windows.Forms.DialogResult.No
                        cmb_incNtr253.Focus()
                        Exit Function
                End Select
            End If
            ''State code is mandatory if it is rent
            If cmb_incNtr253.Text = ELib.getMsg(697782, lng_code) = True And cmb_incNr44C.Text = ELib.getMsg(225701, lng_code) = True Then
                ' Same message as the rule above, for a different cmb_incNtr253 value. No here
                ' moves focus to cmb_incNr44C rather than cmb_incNtr253.
                Me.tab_form.SelectTab(0)
                Select Case MessageBox.Show(ELib.getMsg(247268, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    Case Windows.Forms.DialogResult.Yes
                    Case Windows.Forms.DialogResult.No
                        cmb_incNr44C.Focus()
                        Exit Function
                End Select
            End If
            ''State is mandatory under 194-I if it is rent
            If cmb_incNtr253.Text = ELib.getMsg(697839, lng_code) = True And cmb_incNr44C.Text = ELib.getMsg(225816, lng_code) = True Then
                ' This rule and the next share the cmb_incNtr253 text and the message, and differ
                ' only in the cmb_incNr44C text they look for.
                Me.tab_form.SelectTab(0)
                Select Case MessageBox.Show(ELib.getMsg(247420, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    Case Windows.Forms.DialogResult.Yes
                    Case Windows.Forms.DialogResult.No
                        cmb_incNr44C.Focus()
                        Exit Function
                End Select
            End If
            If cmb_incNtr253.Text = ELib.getMsg(697839, lng_code) = True And cmb_incNr44C.Text = ELib.getMsg(225701, lng_code) = True Then
                Me.tab_form.SelectTab(0)
                Select Case MessageBox.Show(ELib.getMsg(247420, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    Case Windows.Forms.DialogResult.Yes
                    Case Windows.Forms.DialogResult.No
                        cmb_incNr44C.Focus()
                        Exit Function
                End Select
            End If
            ''section details are mandatory under 194-I if it is rent
            If cmb_incNtr253.Text = ELib.getMsg(697747, lng_code) = True And cmb_incNr44C.Text = ELib.getMsg(225816, lng_code) = True Then
                ' ToUpper is applied only to the section text, so this can match only if message
                ' 247562 has no lower-case letters. A match is a hard stop, while the similar rule
                ' below for another cmb_incNr44C text only warns.
                If cmb_incSectionDtls.Text.ToUpper = ELib.getMsg(247562, lng_code) = True Then
                    Me.tab_form.SelectTab(0)
                    MessageBox.Show(ELib.getMsg(247597, lng_code), msg_title_validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cmb_incSectionDtls.Focus()
                    Exit Function
                End If

            End If
            ''section details are mandatory under 194-I if it is rent
            If cmb_incNtr253.Text = ELib.getMsg(697747, lng_code) = True And cmb_incNr44C.Text = ELib.getMsg(225891, lng_code) = True Then
                If cmb_incSectionDtls.Text.ToUpper = ELib.getMsg(247562, lng_code) = True Then
                    Me.tab_form.SelectTab(0)
                    Select Case MessageBox.Show(ELib.getMsg(247865, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes
                        Case Windows.Forms.DialogResult.No
                            cmb_incSectionDtls.Focus()
                            Exit Function
                    End Select
                End If
            End If
            ''State code is mandatory if it is rent
            If cmb_incNtr253.Text = ELib.getMsg(697839, lng_code) = True And cmb_incNr44C.Text = ELib.getMsg(225891, lng_code) = True Then
                ' The first tab is selected before the inner test, so the tab switches even when
                ' the section text does not match and checking goes on. A match on 248131 is a
                ' hard stop.
                Me.tab_form.SelectTab(0)
                If cmb_incSectionDtls.Text.ToLower = ELib.getMsg(248131, lng_code) = True Then
                    MessageBox.Show(ELib.getMsg(248188, lng_code), msg_title_validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cmb_incSectionDtls.Focus()
                    Exit Function
                End If
            End If
            If cmb_incNtr253.Text = ELib.getMsg(697839, lng_code) = True And cmb_incNr44C.Text = ELib.getMsg(225891, lng_code) = True Then
                ' Same pairing as the rule above, but with another section text. This time it is
                ' only a warning, using the same message 248188.
                If cmb_incSectionDtls.Text.ToLower = ELib.getMsg(248406, lng_code) = True Then
                    Me.tab_form.SelectTab(0)
                    Select Case MessageBox.Show(ELib.getMsg(248188, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes
                        Case Windows.Forms.DialogResult.No
                            cmb_incSectionDtls.Focus()
                            Exit Function
                    End Select

                End If

            End If
            ''if section details is computer or flat, pre payment penalty is not mandatory 
            If cmb_incNtr253.Text = ELib.getMsg(697872, lng_code) = True And cmb_incNr44C.Text = ELib.getMsg(225701, lng_code) = True Then
                ' The section text is lower-cased before comparing, so any casing of the shown
                ' item matches a lower-case message text.
                If cmb_incSectionDtls.Text.ToLower = ELib.getMsg(248131, lng_code) = True Then
                    Me.tab_form.SelectTab(0)
                    Select Case MessageBox.Show(ELib.getMsg(248441, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes
                        Case Windows.Forms.DialogResult.No
                            cmb_incSectionDtls.Focus()
                            Exit Function
                    End Select

                End If
            End If
            ''bank loan interest is not mandatory 
            If cmb_incNtr253.Text = ELib.getMsg(697872, lng_code) = True And cmb_incNr44C.Text = ELib.getMsg(225701, lng_code) = True Then
                ' As in the earlier rule, tab 0 is selected before the section test, whether or
                ' not that test matches.
                Me.tab_form.SelectTab(0)
                If cmb_incSectionDtls.Text.ToLower = ELib.getMsg(248406, lng_code) = True Then
                    Select Case MessageBox.Show(ELib.getMsg(248661, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes
                        Case Windows.Forms.DialogResult.No
                            cmb_incSectionDtls.Focus()
                            Exit Function
                    End Select

                End If
            End If

            ''08 00 9014 10 Oct"09 Note 315
            If cmb_incNtr253.Text = ELib.getMsg(697747, lng_code) = True And cmb_incNr44C.Text = ELib.getMsg(225816, lng_code) = True Then
                ' Needs all four texts to match: the nature, 44C, section and purchase texts. No
                ' moves focus to cmb_incSectPurchaseJewellery.
                Me.tab_form.SelectTab(0)
                If cmb_incSectionDtls.Text.ToLower = ELib.getMsg(248925, lng_code) = True And cmb_incSectPurchaseJewellery.Text.ToLower = ELib.getMsg(248976, lng_code) = True Then
                    Select Case MessageBox.Show(ELib.getMsg(249043, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes
                        Case Windows.Forms.DialogResult.No
                            cmb_incSectPurchaseJewellery.Focus()
                            Exit Function
                    End Select
                End If
            End If
            ''08 00 9019 10 oct"09 Note 315
            If cmb_incNtr253.Text = ELib.getMsg(697872, lng_code) = True And cmb_incNr44C.Text = ELib.getMsg(225701, lng_code) = True And cmb_incSectionDtls.Text.ToLower = ELib.getMsg(248925, lng_code) = True Then
                ' Once the nature, 44C and section texts all match, any one of three purchase
                ' texts triggers the warning. Or evaluates all three comparisons.
                If cmb_incSectPurchaseJewellery.Text.ToLower = ELib.getMsg(249229, lng_code) = True _
                        Or cmb_incSectPurchaseJewellery.Text.ToLower = ELib.getMsg(249278, lng_code) = True _
                        Or cmb_incSectPurchaseJewellery.Text.ToLower = ELib.getMsg(249327, lng_code) = True _
                        Then
                    Me.tab_form.SelectTab(0)
                    Select Case MessageBox.Show(ELib.getMsg(249386, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        Case Windows.Forms.DialogResult.Yes
                        Case Windows.Forms.DialogResult.No
                            cmb_incSectPurchaseJewellery.Focus()
                            Exit Function
                    End Select
                End If
            End If
            ' Having both report options checked stops the save whatever button is clicked,
            ' because the empty Select Case ignores the answer.
            If rd_ledreport.Checked = True And rd_billreport.Checked = True Then
                Me.tab_form.SelectTab(0)
                Select Case MessageBox.Show(ELib.getMsg(700090, lng_code), msg_title_validation, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                End Select
                Exit Function
            End If
            ' The only path to True: every hard check passed and every warning was answered so as
            ' to continue.
            Return (True)
        Catch ex As Exception

        End Try
    End Function
#End Region

End Class
