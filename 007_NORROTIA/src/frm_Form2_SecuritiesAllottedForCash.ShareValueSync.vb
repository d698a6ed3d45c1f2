Imports System.Drawing.Color
Imports WebControl
Imports WebUtilCs
Partial Public Class frm_Form2_SecuritiesAllottedForCash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read by both sync methods. While True, any count that is neither empty nor NA makes them
    ''' overwrite every per-share field with NA before the per-pair rules run.
    ''' </summary>
    Dim isBlockTextChanged As Boolean

    ''' <summary>
    ''' Also wired to KeyUp of txt_NormalKeyInput, which relaxed delegate binding allows with this
    ''' EventArgs signature. Each run first applies the clearing rules and then recomputes every
    ''' per-share figure as total divided by count, so the figures always follow the latest rules.
    ''' </summary>
    Private Sub NormalShareValue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_excessOrdinary.TextChanged, txt_PostTax_Ordinary.TextChanged, txt_NormalKeyInput.KeyUp, txt_No_OfSecurities.TextChanged, txt_Ordinary_Value.TextChanged, txt__Price_Security.TextChanged, txt_Preference_Value.TextChanged, txt_PreferenceTotal.TextChanged
        If rbtn_normalshare.Checked Then
            ' A post-tax ordinary amount other than NA excludes the price route. The price and its
            ' derived value are blanked and the price box is locked, so the price division further
            ' down is skipped.
            If txt_PostTax_Ordinary.Text.Trim.Length > 0 And txt_PostTax_Ordinary.Text <> NA Then
                txt__Price_Security.Text = ""
                txt_Total_Value.Text = ""
                txt__Price_Security.Enabled = False
            Else
                txt__Price_Security.Enabled = True
            End If
        End If
        ' Must run before the divisions. A total cleared here stays empty, so its quotient below
        ' is not recomputed and remains blank.
        SyncNormalShareValues()
        If txt_No_OfSecurities.Text = NA Then Exit Sub
        ' Val reads the leading number of the text, so count "50" with total "1000" gives 1000 /
        ' 50 = 20, written as "20". Val returns 0 for text with no leading number, so such a count
        ' gives a Double division by zero whose text is "Infinity" or "NaN" rather than an
        ' exception.
        If txt_No_OfSecurities.Text.Trim <> "" And txt_excessOrdinary.Text.Trim <> "" Then
            txt_Per_Excess.Text = CStr(Val(txt_excessOrdinary.Text) / Val(txt_No_OfSecurities.Text))
        End If
        If txt_No_OfSecurities.Text.Trim <> "" And txt_Ordinary_Value.Text.Trim <> "" Then
            txt_No_Type1.Text = CStr(Val(txt_Ordinary_Value.Text) / Val(txt_No_OfSecurities.Text))
        End If
        If txt_No_OfSecurities.Text.Trim <> "" And txt_PostTax_Ordinary.Text.Trim <> "" Then
            txt_No_Type2.Text = CStr(Val(txt_PostTax_Ordinary.Text) / Val(txt_No_OfSecurities.Text))
        End If
        If txt_No_OfSecurities.Text.Trim <> "" And txt_Preference_Value.Text.Trim <> "" Then
            txt_No_Type3.Text = CStr(Val(txt_Preference_Value.Text) / Val(txt_No_OfSecurities.Text))
        End If
        ' txt_Total_Value receives a per-security quotient of the price field. For example, price
        ' "300" with count "60" gives "5".
        If txt_No_OfSecurities.Text.Trim <> "" And txt__Price_Security.Text.Trim <> "" Then
            txt_Total_Value.Text = CStr(Val(txt__Price_Security.Text) / Val(txt_No_OfSecurities.Text))
        End If
        If txt_No_OfSecurities.Text.Trim <> "" And txt_PreferenceTotal.Text.Trim <> "" Then
            txt_Preference_PerShare.Text = CStr(Val(txt_PreferenceTotal.Text) / Val(txt_No_OfSecurities.Text))
        End If
    End Sub

    ''' <summary>
    ''' Keeps each ordinary-share total and its per-share field in step with the count. It runs from
    ''' the NormalInput fields and from the handler above, and does nothing unless rbtn_normalshare
    ''' is checked.
    ''' </summary>
    Private Sub SyncNormalShareValues() Handles txt_NormalInput1.TextChanged, txt_NormalInput2.TextChanged, txt_NormalInput3.TextChanged, txt_NormalInput4.TextChanged, txt_NormalInput5.TextChanged, txt_NormalInput6.TextChanged, txt_NormalInput7.TextChanged
        If rbtn_normalshare.Checked Then
            If isBlockTextChanged = True Then
                ' And, not AndAlso, so both sides are always evaluated. With a count of "10",
                ' every per-share field becomes NA.
                If txt_No_OfSecurities.Text.Trim.Length > 0 And txt_No_OfSecurities.Text <> NA Then
                    txt_Per_Excess.Text = NA
                    txt_No_Type1.Text = NA
                    txt_No_Type2.Text = NA
                    txt_No_Type3.Text = NA
                    txt_Total_Value.Text = NA
                    txt_Preference_PerShare.Text = NA
                End If
            End If

            ' Each block below repeats one rule for a total and per-share pair. An NA count pushes
            ' NA into both, a blank count empties both, and a count like "10" leaves the total
            ' alone.
            If txt_No_OfSecurities.Text = NA Then
                txt_Per_Excess.Text = NA
                ' Writing a different Text raises TextChanged, so this assignment re-enters
                ' NormalShareValue_TextChanged, which calls this method again. That pass writes
                ' the same values, which raise no further events.
                txt_excessOrdinary.Text = NA
            ElseIf txt_No_OfSecurities.Text.Trim = "" Then
                txt_Per_Excess.Text = ""
                txt_excessOrdinary.Text = ""
            End If
            ' Runs after the count rule, so it also catches a total the user blanked while the
            ' count is still filled in.
            If txt_excessOrdinary.Text.Trim = "" Then
                txt_Per_Excess.Text = ""
            End If

            'Ordinary
            If txt_No_OfSecurities.Text = NA Then
                txt_No_Type1.Text = NA
                txt_Ordinary_Value.Text = NA
            ElseIf txt_No_OfSecurities.Text.Trim = "" Then
                txt_No_Type1.Text = ""
                txt_Ordinary_Value.Text = ""
            End If
            If txt_Ordinary_Value.Text.Trim = "" Then
                txt_No_Type1.Text = ""
            End If

            If txt_No_OfSecurities.Text = NA Then
                txt_No_Type2.Text = NA
                txt_PostTax_Ordinary.Text = NA
            ElseIf txt_No_OfSecurities.Text.Trim = "" Then
                txt_No_Type2.Text = ""
                txt_PostTax_Ordinary.Text = ""
            End If
            If txt_PostTax_Ordinary.Text.Trim = "" Then
                txt_No_Type2.Text = ""
            End If

            If txt_No_OfSecurities.Text = NA Then
                txt_No_Type3.Text = NA
                txt_Preference_Value.Text = NA
            ElseIf txt_No_OfSecurities.Text.Trim = "" Then
                txt_No_Type3.Text = ""
                txt_Preference_Value.Text = ""
            End If
            If txt_Preference_Value.Text.Trim = "" Then
                txt_No_Type3.Text = ""
            End If

            ' This pair matches the price division in NormalShareValue_TextChanged. An NA count
            ' marks the price NA, and a blank count empties it along with its derived value.
            If txt_No_OfSecurities.Text = NA Then
                txt_Total_Value.Text = NA
                txt__Price_Security.Text = NA
            ElseIf txt_No_OfSecurities.Text.Trim = "" Then
                txt_Total_Value.Text = ""
                txt__Price_Security.Text = ""
            End If
            If txt__Price_Security.Text.Trim = "" Then
                txt_Total_Value.Text = ""
            End If

            'Preference
            If txt_No_OfSecurities.Text = NA Then
                txt_Preference_PerShare.Text = NA
                txt_PreferenceTotal.Text = NA
            ElseIf txt_No_OfSecurities.Text.Trim = "" Then
                txt_Preference_PerShare.Text = ""
                txt_PreferenceTotal.Text = ""
            End If
            If txt_PreferenceTotal.Text.Trim = "" Then
                txt_Preference_PerShare.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rules as SyncNormalShareValues to the preference pairs, only while
    ''' rbtn_PrefShare is checked. Every pair, including the cumulative and both redemption-excess
    ''' pairs, is driven by txt_No_OfSecuritiesNoncumm. No quotients are computed here; per-share
    ''' values come from the user or stay as the rules leave them.
    ''' </summary>
    Private Sub SyncPrefShareValues() Handles txt_PrefInput1.TextChanged, txt_PrefInput2.TextChanged, txt_PrefInput3.TextChanged, txt_PrefInput4.TextChanged, txt_PrefInput5.TextChanged, txt_PrefInput6.TextChanged, txt_PrefInput7.TextChanged
        If rbtn_PrefShare.Checked Then
            If isBlockTextChanged = True Then
                ' With a count such as "25", all six per-share preference fields become NA while
                ' the flag is set.
                If txt_No_OfSecuritiesNoncumm.Text.Trim.Length > 0 And txt_No_OfSecuritiesNoncumm.Text <> NA Then
                    txt_Per_ShareCapitalNoncumm.Text = NA
                    txt_Per_PremiumNoncumm.Text = NA
                    txt_Per_ShareCapitalCumm.Text = NA
                    txt_Per_PremiumCumm.Text = NA
                    txt_Per_excessRedeemOrdinary.Text = NA
                    txt_Per_excessRedeemPreference.Text = NA
                End If
            End If

            'Noncummulative
            If txt_No_OfSecuritiesNoncumm.Text = NA Then
                txt_Per_ShareCapitalNoncumm.Text = NA
                txt_ShareCapitalNoncumm.Text = NA
            ElseIf txt_No_OfSecuritiesNoncumm.Text.Trim = "" Then
                txt_Per_ShareCapitalNoncumm.Text = ""
                txt_ShareCapitalNoncumm.Text = ""
            End If
            If txt_ShareCapitalNoncumm.Text.Trim = "" Then
                txt_Per_ShareCapitalNoncumm.Text = ""
            End If

            If txt_No_OfSecuritiesNoncumm.Text = NA Then
                txt_Per_PremiumNoncumm.Text = NA
                txt_PremiumNoncumm.Text = NA
            ElseIf txt_No_OfSecuritiesNoncumm.Text.Trim = "" Then
                txt_Per_PremiumNoncumm.Text = ""
                txt_PremiumNoncumm.Text = ""
            End If
            If txt_PremiumNoncumm.Text.Trim = "" Then
                txt_Per_PremiumNoncumm.Text = ""
            End If

            ' The cumulative pairs are still keyed on the noncumulative count, so an NA there also
            ' marks txt_ShareCapitalCumm and txt_PremiumCumm as NA.
            If txt_No_OfSecuritiesNoncumm.Text = NA Then
                txt_Per_ShareCapitalCumm.Text = NA
                txt_ShareCapitalCumm.Text = NA
            ElseIf txt_No_OfSecuritiesNoncumm.Text.Trim = "" Then
                txt_Per_ShareCapitalCumm.Text = ""
                txt_ShareCapitalCumm.Text = ""
            End If
            If txt_ShareCapitalCumm.Text.Trim = "" Then
                txt_Per_ShareCapitalCumm.Text = ""
            End If

            If txt_No_OfSecuritiesNoncumm.Text = NA Then
                txt_Per_PremiumCumm.Text = NA
                txt_PremiumCumm.Text = NA
            ElseIf txt_No_OfSecuritiesNoncumm.Text.Trim = "" Then
                txt_Per_PremiumCumm.Text = ""
                txt_PremiumCumm.Text = ""
            End If
            If txt_PremiumCumm.Text.Trim = "" Then
                txt_Per_PremiumCumm.Text = ""
            End If

            If txt_No_OfSecuritiesNoncumm.Text = NA Then
                txt_Per_excessRedeemOrdinary.Text = NA
                txt_excessRedeemOrdinary.Text = NA
            ElseIf txt_No_OfSecuritiesNoncumm.Text.Trim = "" Then
                txt_Per_excessRedeemOrdinary.Text = ""
                txt_excessRedeemOrdinary.Text = ""
            End If
            If txt_excessRedeemOrdinary.Text.Trim = "" Then
                txt_Per_excessRedeemOrdinary.Text = ""
            End If

            If txt_No_OfSecuritiesNoncumm.Text = NA Then
                txt_Per_excessRedeemPreference.Text = NA
                txt_excessRedeemPreference.Text = NA
            ElseIf txt_No_OfSecuritiesNoncumm.Text.Trim = "" Then
                txt_Per_excessRedeemPreference.Text = ""
                txt_excessRedeemPreference.Text = ""
            End If
            ' As in every pair, an empty redemption-excess total always ends with an empty
            ' per-share field, whatever the count holds.
            If txt_excessRedeemPreference.Text.Trim = "" Then
                txt_Per_excessRedeemPreference.Text = ""
            End If
        End If
    End Sub
End Class
