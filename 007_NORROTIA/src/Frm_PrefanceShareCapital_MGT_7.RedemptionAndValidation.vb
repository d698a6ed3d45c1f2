Imports W23ACEntity
Imports W23ACBLL
Imports WebUtilCS
Imports Brasatia.Web.WebUtil23AC
Partial Public Class Frm_PrefanceShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form identifier handed unchanged to the stock split dialog as the first argument of
    ''' SendOption when cmdStocksplit is clicked.
    ''' </summary>
    Dim stFormID As String
    ''' <summary>
    ''' Recomputes both derived boxes whenever the first increase changes. The closing count is
    ''' rebuilt from the raw boxes rather than from the _T and _r_T totals, so it does not depend on
    ''' which handler ran last. Val turns blank or non-numeric text into 0 and reads only leading
    ''' digits, so "12abc" counts as 12. Example: opening C_1 = 100, increases 10, 20 and 5,
    ''' decreases 3, 0, 2 and 0 give T = 35 and C = 100 + 35 - 5 = 130.
    ''' </summary>
    Private Sub txtCumulative_pref_redeem_class_Preference1_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCumulative_pref_redeem_class_Preference1_1.TextChanged
        txtCumulative_pref_redeem_class_Preference1_T.Text = Val(txtCumulative_pref_redeem_class_Preference1_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_3.Text)
        txtCumulative_pref_redeem_class_Preference1_C.Text = Val(txtCumulative_pref_redeem_class_Preference1_C_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_3.Text) - (Val(txtCumulative_pref_redeem_class_Preference1_r_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_3.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_4.Text))
    End Sub
    ''' <summary>
    ''' Same recalculation as the first increase box, for the second increase. All three increase
    ''' handlers must stay identical, or the totals would differ depending on which box was edited
    ''' last.
    ''' </summary>
    Private Sub txtCumulative_pref_redeem_class_Preference1_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCumulative_pref_redeem_class_Preference1_2.TextChanged
        txtCumulative_pref_redeem_class_Preference1_T.Text = Val(txtCumulative_pref_redeem_class_Preference1_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_3.Text)
        txtCumulative_pref_redeem_class_Preference1_C.Text = Val(txtCumulative_pref_redeem_class_Preference1_C_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_3.Text) - (Val(txtCumulative_pref_redeem_class_Preference1_r_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_3.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_4.Text))
    End Sub
    ''' <summary>
    ''' Same recalculation, for the third increase box. This is the column that VALIDATION ties to
    ''' the "others" increase description.
    ''' </summary>
    Private Sub txtCumulative_pref_redeem_class_Preference1_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCumulative_pref_redeem_class_Preference1_3.TextChanged
        txtCumulative_pref_redeem_class_Preference1_T.Text = Val(txtCumulative_pref_redeem_class_Preference1_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_3.Text)
        txtCumulative_pref_redeem_class_Preference1_C.Text = Val(txtCumulative_pref_redeem_class_Preference1_C_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_3.Text) - (Val(txtCumulative_pref_redeem_class_Preference1_r_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_3.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_4.Text))
    End Sub
    ''' <summary>
    ''' Recomputes the total of the four decrease boxes and the closing count. Example: decreases 3,
    ''' 0, 2 and 0 give r_T = 5, and with opening 100 and increases totalling 35 the closing count
    ''' is 130.
    ''' </summary>
    Private Sub txtCumulative_pref_redeem_class_Preference1_r_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCumulative_pref_redeem_class_Preference1_r_1.TextChanged
        txtCumulative_pref_redeem_class_Preference1_r_T.Text = Val(txtCumulative_pref_redeem_class_Preference1_r_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_3.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_4.Text)
        txtCumulative_pref_redeem_class_Preference1_C.Text = Val(txtCumulative_pref_redeem_class_Preference1_C_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_3.Text) - (Val(txtCumulative_pref_redeem_class_Preference1_r_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_3.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_4.Text))
    End Sub
    ''' <summary>
    ''' Same as the first decrease handler, for the second decrease box.
    ''' </summary>
    Private Sub txtCumulative_pref_redeem_class_Preference1_r_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCumulative_pref_redeem_class_Preference1_r_2.TextChanged
        txtCumulative_pref_redeem_class_Preference1_r_T.Text = Val(txtCumulative_pref_redeem_class_Preference1_r_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_3.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_4.Text)
        txtCumulative_pref_redeem_class_Preference1_C.Text = Val(txtCumulative_pref_redeem_class_Preference1_C_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_3.Text) - (Val(txtCumulative_pref_redeem_class_Preference1_r_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_3.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_4.Text))
    End Sub
    ''' <summary>
    ''' Same as the first decrease handler, for the third decrease box.
    ''' </summary>
    Private Sub txtCumulative_pref_redeem_class_Preference1_r_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCumulative_pref_redeem_class_Preference1_r_3.TextChanged
        txtCumulative_pref_redeem_class_Preference1_r_T.Text = Val(txtCumulative_pref_redeem_class_Preference1_r_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_3.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_4.Text)
        txtCumulative_pref_redeem_class_Preference1_C.Text = Val(txtCumulative_pref_redeem_class_Preference1_C_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_3.Text) - (Val(txtCumulative_pref_redeem_class_Preference1_r_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_3.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_4.Text))
    End Sub
    ''' <summary>
    ''' Same as the first decrease handler, for the fourth decrease box, which VALIDATION ties to
    ''' the "others" decrease description.
    ''' </summary>
    Private Sub txtCumulative_pref_redeem_class_Preference1_r_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCumulative_pref_redeem_class_Preference1_r_4.TextChanged
        txtCumulative_pref_redeem_class_Preference1_r_T.Text = Val(txtCumulative_pref_redeem_class_Preference1_r_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_3.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_4.Text)
        txtCumulative_pref_redeem_class_Preference1_C.Text = Val(txtCumulative_pref_redeem_class_Preference1_C_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_3.Text) - (Val(txtCumulative_pref_redeem_class_Preference1_r_1.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_2.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_3.Text) + Val(txtCumulative_pref_redeem_class_Preference1_r_4.Text))
    End Sub
    ''' <summary>
    ''' One handler serves the form's KeyDown, the refresh button and the worker's DoWork; their
    ''' argument types all derive from EventArgs, so the shared signature fits each of them. It
    ''' always hands LoadData_preference2 to the UI thread, because the loader touches controls and
    ''' only that thread may do so.
    ''' </summary>
    Private Sub bgw_DataLoad_Preference2_DoWork(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.KeyDown, cmdRefresh.Click, bgw_DataLoad_Preference2.DoWork
        ' Any exception raised while dispatching is caught and reported in a message box, and
        ' the boxes keep their previous contents.
        Try
            If Me.InvokeRequired Then
                ' Reached from DoWork, which runs on a worker thread. Invoke is synchronous, so
                ' the worker waits until the load has finished on the UI thread.
                Dim ds As LoadDataInvoker = New LoadDataInvoker(AddressOf LoadData_preference2)
                Me.Invoke(ds)

            Else
                ' Reached from the key press or the button click, already on the UI thread.
                ' BeginInvoke queues the load to run after the current handler returns instead of
                ' running it inline.
                Me.BeginInvoke(New LoadDataInvoker(AddressOf LoadData_preference2))


            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, msgHeading, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Starts the background load once, when the form opens. RunWorkerAsync throws if the worker is
    ''' still busy, so starting it again must wait until the first run has ended.
    ''' </summary>
    Private Sub Frm_PrefanceShareCapital_MGT_7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.bgw_DataLoad_Preference2.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Sums the three increase boxes of the aggregate amount group. Unlike the cumulative group, no
    ''' closing figure is derived here. Blank boxes count as 0 through Val.
    ''' </summary>
    Private Sub txtAggregate_amount_ofSahres_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAggregate_amount_ofSahres_1.TextChanged
        txtAggregate_amount_ofSahres_T.Text = Val(txtAggregate_amount_ofSahres_1.Text) + Val(txtAggregate_amount_ofSahres_2.Text) + Val(txtAggregate_amount_ofSahres_3.Text)
    End Sub

    ''' <summary>
    ''' Sums the four decrease boxes of the aggregate amount group into r_T.
    ''' </summary>
    Private Sub txtAggregate_amount_ofSahres_r_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAggregate_amount_ofSahres_r_1.TextChanged
        txtAggregate_amount_ofSahres_r_T.Text = Val(txtAggregate_amount_ofSahres_r_1.Text) + Val(txtAggregate_amount_ofSahres_r_2.Text) + Val(txtAggregate_amount_ofSahres_r_3.Text) + Val(txtAggregate_amount_ofSahres_r_4.Text)
    End Sub

    ''' <summary>
    ''' Same increase sum, triggered by the second increase box.
    ''' </summary>
    Private Sub txtAggregate_amount_ofSahres_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAggregate_amount_ofSahres_2.TextChanged
        txtAggregate_amount_ofSahres_T.Text = Val(txtAggregate_amount_ofSahres_1.Text) + Val(txtAggregate_amount_ofSahres_2.Text) + Val(txtAggregate_amount_ofSahres_3.Text)
    End Sub

    ''' <summary>
    ''' Same increase sum, triggered by the third increase box.
    ''' </summary>
    Private Sub txtAggregate_amount_ofSahres_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAggregate_amount_ofSahres_3.TextChanged
        txtAggregate_amount_ofSahres_T.Text = Val(txtAggregate_amount_ofSahres_1.Text) + Val(txtAggregate_amount_ofSahres_2.Text) + Val(txtAggregate_amount_ofSahres_3.Text)
    End Sub

    ''' <summary>
    ''' Same decrease sum, triggered by the second decrease box.
    ''' </summary>
    Private Sub txtAggregate_amount_ofSahres_r_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAggregate_amount_ofSahres_r_2.TextChanged
        txtAggregate_amount_ofSahres_r_T.Text = Val(txtAggregate_amount_ofSahres_r_1.Text) + Val(txtAggregate_amount_ofSahres_r_2.Text) + Val(txtAggregate_amount_ofSahres_r_3.Text) + Val(txtAggregate_amount_ofSahres_r_4.Text)
    End Sub

    ''' <summary>
    ''' Same decrease sum, triggered by the third decrease box.
    ''' </summary>
    Private Sub txtAggregate_amount_ofSahres_r_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAggregate_amount_ofSahres_r_3.TextChanged
        txtAggregate_amount_ofSahres_r_T.Text = Val(txtAggregate_amount_ofSahres_r_1.Text) + Val(txtAggregate_amount_ofSahres_r_2.Text) + Val(txtAggregate_amount_ofSahres_r_3.Text) + Val(txtAggregate_amount_ofSahres_r_4.Text)
    End Sub

    ''' <summary>
    ''' Same decrease sum, triggered by the fourth decrease box.
    ''' </summary>
    Private Sub txtAggregate_amount_ofSahres_r_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAggregate_amount_ofSahres_r_4.TextChanged
        txtAggregate_amount_ofSahres_r_T.Text = Val(txtAggregate_amount_ofSahres_r_1.Text) + Val(txtAggregate_amount_ofSahres_r_2.Text) + Val(txtAggregate_amount_ofSahres_r_3.Text) + Val(txtAggregate_amount_ofSahres_r_4.Text)
    End Sub
    ''' <summary>
    ''' Requires a description whenever any group has a value in its "others" column: third increase
    ''' boxes need txtOthers_specify_Increase, and fourth decrease boxes need
    ''' txtOthers_specify_Decrease. Text made only of spaces counts as empty because of Trim, while
    ''' "0" counts as entered. The increase rule is checked first, so at most one message appears
    ''' per call.
    ''' </summary>
    Private Function VALIDATION() As Boolean
        Dim stval As Boolean = 0
        If txtOthers_specify_Increase.Text.Trim.Length = 0 Then
            If txtAggregate_nominal_ofSahres_3.Text.Trim.Length > 0 Or txtTotal_premium_ofSahres_3.Text.Trim.Length > 0 Or txtCumulative_pref_redeem_class_Preference1_3.Text.Trim.Length > 0 Or txtAggregate_amount_ofSahres_3.Text.Trim.Length > 0 Then
                ' Focus is set before the modal message box, so the cursor is already in the
                ' missing description when the user dismisses it.
                txtOthers_specify_Increase.Focus()
                MessageBox.Show(GetResourceValue(430890), msgHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Leaving without a Return yields the function's default value, False.
                Exit Function
            End If
        End If

        ' Reached only when the increase rule passed. The same pattern applies to the fourth
        ' decrease column and its description box.
        If txtOthers_specify_Decrease.Text.Trim.Length = 0 Then
            If txtAggregate_nominal_ofSahres_r_4.Text.Trim.Length > 0 Or txtTotal_premium_ofSahres_r_4.Text.Trim.Length > 0 Or txtCumulative_pref_redeem_class_Preference1_r_4.Text.Trim.Length > 0 Or txtAggregate_amount_ofSahres_r_4.Text.Trim.Length > 0 Then
                txtOthers_specify_Decrease.Focus()
                MessageBox.Show(GetResourceValue(431003), msgHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If
        End If

        ' The integer 1 converts implicitly to True, meaning both rules passed.
        Return 1

    End Function
    ''' <summary>
    ''' Passes the current four split values to the dialog, with blanks becoming 0 through Val, and
    ''' shows it modally. The values are copied back only when the dialog reports IsDatachange, so
    ''' closing it without a change leaves the boxes untouched.
    ''' </summary>
    Private Sub cmdStocksplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStocksplit.Click
        Dim objStocksplit = New Frm_Stock_Split
        objStocksplit.SendOption(stFormID, Val(txtNosher_Befor_split.Text), Val(txtNoShares_after_split.Text), Val(txtFace_value_before_split.Text), Val(txtFace_value_after_split.Text))
        ' ShowDialog blocks here until the dialog closes, so the properties read below hold its
        ' final values.
        Dim R = objStocksplit.ShowDialog
        If objStocksplit.IsDatachange = True Then
            txtNosher_Befor_split.Text = objStocksplit.Nosharbefrosplit
            txtNoShares_after_split.Text = objStocksplit.NoShareaftersplit
            txtFace_value_before_split.Text = objStocksplit.facevaluebdeforsplit
            txtFace_value_after_split.Text = objStocksplit.facevalueaftersplit
        End If
        objStocksplit.Dispose()
        objStocksplit = Nothing
    End Sub
    ''' <summary>
    ''' Checking the radio button enables the split dialog and pre-fills the before and after boxes
    ''' from the same two stored keys, so "after" starts equal to "before" until the dialog changes
    ''' it. Unchecking disables the button and resets all four boxes to 0. Each key is group6.Tag
    ''' joined with a field tag, so every Tag involved must be set, or ToString throws.
    ''' </summary>
    Private Sub RadDeclaration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadDeclaration.CheckedChanged
        If RadDeclaration.Checked = True Then
            cmdStocksplit.Enabled = True
            Load_MGT7DataInTextBox(group6.Tag.ToString() & Number11_4.Tag.ToString(), txtNosher_Befor_split)
            Load_MGT7DataInTextBox(group6.Tag.ToString() & Number11_6.Tag.ToString(), txtFace_value_before_split)
            Load_MGT7DataInTextBox(group6.Tag.ToString() & Number11_4.Tag.ToString(), txtNoShares_after_split)
            Load_MGT7DataInTextBox(group6.Tag.ToString() & Number11_6.Tag.ToString(), txtFace_value_after_split)
        Else
            cmdStocksplit.Enabled = False
            ' Assigning the integer 0 to Text converts implicitly to "0". Because of that, these
            ' boxes are never left blank once the option is cleared.
            txtNosher_Befor_split.Text = 0
            txtNoShares_after_split.Text = 0
            txtFace_value_before_split.Text = 0
            txtFace_value_after_split.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Parameterless delegate matching LoadData_preference2. Invoke and BeginInvoke need a Delegate
    ''' instance rather than a method name.
    ''' </summary>
    Private Delegate Sub LoadDataInvoker()

End Class
