Imports System.ComponentModel

Partial Public Class Frm_ShareCapital_MGT_7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passed as the first argument to Frm_Stock_Split.SendOption when the split dialog opens.
    ''' </summary>
    Private gdh As String

    ''' <summary>
    ''' Runs when the prior-year aggregate emolument changes and rebuilds both prior-year totals
    ''' from every field's current text, so the result never depends on which field was typed last.
    ''' Val reads the leading number of each text and gives 0 for blank or non-numeric input, so a
    ''' half-typed "12a" counts as 12.
    ''' </summary>
    Private Sub txt_aggreagate_emolument_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_aggreagate_emolument_prev.TextChanged
        ' The auditors' total adds ten prior-year fields but not the short-term bonus. For
        ' example, director 100 and employment benefits 50, with everything else blank, gives 150.
        txt_total_emloument_to_auditors_prev.Text = Val(txt_director_emolument_prev.Text) + Val(txt_employmt_benifits_prev.Text) + Val(txt_consultancy_benifits_prev.Text) +
                                               Val(txt_medical_benefit_prev.Text) + Val(txt_contributon_to_pension_prev.Text) + Val(txt_pension_scheme_prev.Text) +
                                               Val(txt_compenesation_for_loss_office_prev.Text) + Val(txt_auditrs_remuneration_prev.Text) + Val(txt_aggreagate_emolument_prev.Text) +
                                               Val(txt_pro_taxation_emolument_prev.Text)
        ' The emoluments total is the same ten fields plus the short-term bonus, less the four
        ' deduction fields. Continuing the example with bonus 20 and ISO gain 30: 20 + 150 - 30 =
        ' 140.
        txt_total_emoluments_prev.Text = Val(txt_short_term_bonus_prev.Text) + Val(txt_director_emolument_prev.Text) + Val(txt_employmt_benifits_prev.Text) + Val(txt_consultancy_benifits_prev.Text) +
                                         Val(txt_medical_benefit_prev.Text) + Val(txt_contributon_to_pension_prev.Text) + Val(txt_pension_scheme_prev.Text) +
                                         Val(txt_compenesation_for_loss_office_prev.Text) + Val(txt_auditrs_remuneration_prev.Text) + Val(txt_aggreagate_emolument_prev.Text) +
                                         Val(txt_pro_taxation_emolument_prev.Text) -
                                         Val(Val(txt_compensation_from_employment_prev.Text) + Val(txt_gain_from_ISO_prev.Text) + Val(txt_gain_from_SDA_prev.Text) +
                                           Val(txt_gain_on_exercise_prev.Text))
    End Sub

    ''' <summary>
    ''' Does the same two recalculations as the aggregate-emolument handler, triggered here by the
    ''' pre-taxation emolument field. Both copies of the formulas must stay identical, or the totals
    ''' will differ depending on which of the two fields was edited last.
    ''' </summary>
    Private Sub txt_pro_taxation_emolument_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_pro_taxation_emolument_prev.TextChanged
        txt_total_emloument_to_auditors_prev.Text = Val(txt_director_emolument_prev.Text) + Val(txt_employmt_benifits_prev.Text) + Val(txt_consultancy_benifits_prev.Text) +
                                               Val(txt_medical_benefit_prev.Text) + Val(txt_contributon_to_pension_prev.Text) + Val(txt_pension_scheme_prev.Text) +
                                               Val(txt_compenesation_for_loss_office_prev.Text) + Val(txt_auditrs_remuneration_prev.Text) + Val(txt_aggreagate_emolument_prev.Text) +
                                               Val(txt_pro_taxation_emolument_prev.Text)
        txt_total_emoluments_prev.Text = Val(txt_short_term_bonus_prev.Text) + Val(txt_director_emolument_prev.Text) + Val(txt_employmt_benifits_prev.Text) + Val(txt_consultancy_benifits_prev.Text) +
                                         Val(txt_medical_benefit_prev.Text) + Val(txt_contributon_to_pension_prev.Text) + Val(txt_pension_scheme_prev.Text) +
                                         Val(txt_compenesation_for_loss_office_prev.Text) + Val(txt_auditrs_remuneration_prev.Text) + Val(txt_aggreagate_emolument_prev.Text) +
                                         Val(txt_pro_taxation_emolument_prev.Text) -
                                         Val(Val(txt_compensation_from_employment_prev.Text) + Val(txt_gain_from_ISO_prev.Text) + Val(txt_gain_from_SDA_prev.Text) +
                                           Val(txt_gain_on_exercise_prev.Text))
    End Sub

    ''' <summary>
    ''' A change to a deduction field refreshes the deduction subtotal first and then the net
    ''' emoluments total. The auditors' total is left alone because no deduction feeds into it.
    ''' </summary>
    Private Sub txt_gain_from_ISO_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_gain_from_ISO_prev.TextChanged
        ' The deduction subtotal is employment compensation plus the ISO, SDA and exercise gains.
        ' For example, 0 + 30 + 0 + 0 = 30.
        txt_deduct_of_all_leave_prev.Text = Val(txt_compensation_from_employment_prev.Text) + Val(txt_gain_from_ISO_prev.Text) +
            Val(txt_gain_from_SDA_prev.Text) + Val(txt_gain_on_exercise_prev.Text)
        ' The net total recomputes the deductions from the four text boxes directly instead of
        ' reading the subtotal box, so it does not rely on the line above having run.
        txt_total_emoluments_prev.Text = Val(txt_short_term_bonus_prev.Text) + Val(txt_director_emolument_prev.Text) + Val(txt_employmt_benifits_prev.Text) + Val(txt_consultancy_benifits_prev.Text) +
                                         Val(txt_medical_benefit_prev.Text) + Val(txt_contributon_to_pension_prev.Text) + Val(txt_pension_scheme_prev.Text) +
                                         Val(txt_compenesation_for_loss_office_prev.Text) + Val(txt_auditrs_remuneration_prev.Text) + Val(txt_aggreagate_emolument_prev.Text) +
                                         Val(txt_pro_taxation_emolument_prev.Text) -
                                         Val(Val(txt_compensation_from_employment_prev.Text) + Val(txt_gain_from_ISO_prev.Text) + Val(txt_gain_from_SDA_prev.Text) +
                                           Val(txt_gain_on_exercise_prev.Text))
    End Sub

    ''' <summary>
    ''' Same as the ISO handler, triggered by the SDA gain field.
    ''' </summary>
    Private Sub txt_gain_from_SDA_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_gain_from_SDA_prev.TextChanged
        txt_deduct_of_all_leave_prev.Text = Val(txt_compensation_from_employment_prev.Text) + Val(txt_gain_from_ISO_prev.Text) +
            Val(txt_gain_from_SDA_prev.Text) + Val(txt_gain_on_exercise_prev.Text)
        txt_total_emoluments_prev.Text = Val(txt_short_term_bonus_prev.Text) + Val(txt_director_emolument_prev.Text) + Val(txt_employmt_benifits_prev.Text) + Val(txt_consultancy_benifits_prev.Text) +
                                         Val(txt_medical_benefit_prev.Text) + Val(txt_contributon_to_pension_prev.Text) + Val(txt_pension_scheme_prev.Text) +
                                         Val(txt_compenesation_for_loss_office_prev.Text) + Val(txt_auditrs_remuneration_prev.Text) + Val(txt_aggreagate_emolument_prev.Text) +
                                         Val(txt_pro_taxation_emolument_prev.Text) -
                                         Val(Val(txt_compensation_from_employment_prev.Text) + Val(txt_gain_from_ISO_prev.Text) + Val(txt_gain_from_SDA_prev.Text) +
                                           Val(txt_gain_on_exercise_prev.Text))
    End Sub

    ''' <summary>
    ''' Same as the ISO handler, triggered by the exercise gain field.
    ''' </summary>
    Private Sub txt_gain_on_exercise_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_gain_on_exercise_prev.TextChanged
        txt_deduct_of_all_leave_prev.Text = Val(txt_compensation_from_employment_prev.Text) + Val(txt_gain_from_ISO_prev.Text) +
            Val(txt_gain_from_SDA_prev.Text) + Val(txt_gain_on_exercise_prev.Text)
        txt_total_emoluments_prev.Text = Val(txt_short_term_bonus_prev.Text) + Val(txt_director_emolument_prev.Text) + Val(txt_employmt_benifits_prev.Text) + Val(txt_consultancy_benifits_prev.Text) +
                                         Val(txt_medical_benefit_prev.Text) + Val(txt_contributon_to_pension_prev.Text) + Val(txt_pension_scheme_prev.Text) +
                                         Val(txt_compenesation_for_loss_office_prev.Text) + Val(txt_auditrs_remuneration_prev.Text) + Val(txt_aggreagate_emolument_prev.Text) +
                                         Val(txt_pro_taxation_emolument_prev.Text) -
                                         Val(Val(txt_compensation_from_employment_prev.Text) + Val(txt_gain_from_ISO_prev.Text) + Val(txt_gain_from_SDA_prev.Text) +
                                           Val(txt_gain_on_exercise_prev.Text))
    End Sub

    ''' <summary>
    ''' The product of age and number of customers is recomputed whenever either factor changes, and
    ''' this handler and the customers handler hold the same formula. For example, 5 and 3 give 15,
    ''' and a blank factor gives 0.
    ''' </summary>
    Private Sub txt_age_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_age_prev.TextChanged
        txt_no_variable_prev.Text = Val(txt_age_prev.Text) * Val(txt_no_of_customers_prev.Text)
    End Sub

    ''' <summary>
    ''' Bonus per customer is the bonus amount times the customer field, kept current from either
    ''' side. Its partner handler is the customer handler.
    ''' </summary>
    Private Sub txt_bonus_amt_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_bonus_amt_prev.TextChanged
        txt_bonus_per_customer_prev.Text = Val(txt_bonus_amt_prev.Text) * Val(txt_customer_prev.Text)
    End Sub

    ''' <summary>
    ''' Mirrors the age handler, so the product stays current when the second factor is edited.
    ''' </summary>
    Private Sub txt_no_of_customers_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_no_of_customers_prev.TextChanged
        txt_no_variable_prev.Text = Val(txt_age_prev.Text) * Val(txt_no_of_customers_prev.Text)
    End Sub

    ''' <summary>
    ''' Mirrors the bonus-amount handler.
    ''' </summary>
    Private Sub txt_customer_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_customer_prev.TextChanged
        txt_bonus_per_customer_prev.Text = Val(txt_bonus_amt_prev.Text) * Val(txt_customer_prev.Text)
    End Sub

    ''' <summary>
    ''' The customer total is size times cost of sales, kept current from either input; for example,
    ''' 2.5 and 40 give 100. Val reads only a period as the decimal point, so "2,5" counts as 2.
    ''' </summary>
    Private Sub txt_customer_size_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_customer_size_prev.TextChanged
        txt_customer_total_prev.Text = Val(txt_customer_size_prev.Text) * Val(txt_cost_of_sales_prev.Text)
    End Sub

    ''' <summary>
    ''' Mirrors the customer-size handler.
    ''' </summary>
    Private Sub txt_cost_of_sales_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_cost_of_sales_prev.TextChanged
        txt_customer_total_prev.Text = Val(txt_customer_size_prev.Text) * Val(txt_cost_of_sales_prev.Text)
    End Sub

    ''' <summary>
    ''' The custom total pairs the custom size with the second cost-of-sales field, which is a
    ''' separate pair from the customer total.
    ''' </summary>
    Private Sub txt_custom_size_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_custom_size_prev.TextChanged
        txt_custom_total_prev.Text = Val(txt_custom_size_prev.Text) * Val(txt_cost_of_sales_next_prev.Text)
    End Sub

    ''' <summary>
    ''' Mirrors the custom-size handler.
    ''' </summary>
    Private Sub txt_cost_of_sales_next_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_cost_of_sales_next_prev.TextChanged
        txt_custom_total_prev.Text = Val(txt_custom_size_prev.Text) * Val(txt_cost_of_sales_next_prev.Text)
    End Sub

    ''' <summary>
    ''' The sensitivity value is profit margin times return on investment, both taken as plain
    ''' numbers. For example, 12.5 and 2 give 25.
    ''' </summary>
    Private Sub txt_profit_mgn_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_profit_mgn_prev.TextChanged
        txt_sensitiy_analysi_prev.Text = Val(txt_profit_mgn_prev.Text) * Val(txt_retu_on_inv_prev.Text)
    End Sub

    ''' <summary>
    ''' Mirrors the profit-margin handler.
    ''' </summary>
    Private Sub txt_retu_on_inv_prev_TextChanged(sender As Object, e As EventArgs) Handles txt_retu_on_inv_prev.TextChanged
        txt_sensitiy_analysi_prev.Text = Val(txt_profit_mgn_prev.Text) * Val(txt_retu_on_inv_prev.Text)
    End Sub

    ''' <summary>
    ''' One handler serves three events: a key press reaching the form, the save button, and the
    ''' worker's DoWork started at load. Every path ends with Save_data running on the UI thread,
    ''' and exceptions raised while scheduling it are caught and shown in a message box.
    ''' </summary>
    Private Sub backgroundWorker1_DoWork(ByVal sender As Object, ByVal e As EventArgs) Handles Me.KeyDown, btn_save.Click, backgroundWorker1.DoWork
        Try
            ' This is true on the worker thread. Invoke marshals Save_data to the UI thread and
            ' blocks the worker until it returns, so the worker finishes only after the save, and
            ' any exception from Save_data comes back here and is caught.
            If InvokeRequired Then
                Invoke(New delegate_no_params(AddressOf Save_data))
            Else
                ' On the UI thread (a click or key press), BeginInvoke queues Save_data to run
                ' after the current handler returns. Any exception it throws then surfaces on the
                ' UI thread, outside this Try.
                BeginInvoke(New delegate_no_params(AddressOf Save_data))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Frm_ShareCapital_MGT_7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts the worker once, as the form loads, so one save pass runs at startup. Calling
        ' RunWorkerAsync again while the worker is still busy would throw
        ' InvalidOperationException.
        backgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Opens the stock-split dialog seeded with the four current split values and copies the
    ''' results back only when the dialog reports a change.
    ''' </summary>
    Private Sub Btn_split_Click(sender As Object, e As EventArgs) Handles btn_stock_split.Click

        Dim SplitFrm As Frm_Stock_Split
        SplitFrm = New Frm_Stock_Split
        ' The texts go through Val, so blank boxes reach the dialog as 0 and "1000 shares" arrives
        ' as 1000.
        SplitFrm.SendOption(gdh, Val(txt_no_share_befr_split.Text), Val(txt_no_share_after_split.Text), Val(txt_face_before_Split.Text), Val(txt_face_after_split.Text))
        Dim dlg As DialogResult = SplitFrm.ShowDialog()
        ' ShowDialog blocks until the dialog closes. After that, the dialog's IsDatachange flag
        ' alone decides the copy-back; when it is false, the four boxes keep their current text
        ' whatever button closed the dialog.
        If SplitFrm.IsDatachange = True Then
            txt_no_share_befr_split.Text = SplitFrm.Nosharbefrosplit
            txt_no_share_after_split.Text = SplitFrm.NoShareaftersplit
            txt_face_before_Split.Text = SplitFrm.facevaluebdeforsplit
            txt_face_after_split.Text = SplitFrm.facevalueaftersplit
        End If
        ' Disposes the dialog and drops the local reference once the four values have been read back.
        SplitFrm.Dispose()
        SplitFrm = Nothing

    End Sub

    ''' <summary>
    ''' The current-year counterpart of the prior-year totals, triggered only by the director
    ''' emolument field. Both current-year totals are rebuilt from the current-year boxes.
    ''' </summary>
    Private Sub txt_director_emolument_TextChanged(sender As Object, e As EventArgs) Handles txt_director_emolument.TextChanged
        ' The auditors' total adds the current-year emolument fields with no deduction taken off.
        txt_total_emloument_to_auditors.Text = Val(txt_director_emolument.Text) + Val(txt_employmt_benifits.Text) + Val(txt_consultancy_benifits.Text) +
            Val(txt_medical_benefit.Text) + Val(txt_contributon_to_pension.Text) + Val(txt_pension_scheme.Text) +
            Val(txt_compenesation_for_loss_office.Text) + Val(txt_auditrs_remuneration.Text) + Val(txt_aggreagate_emolument.Text) + Val(txt_pro_taxation_emolument.Text)
        ' The net total is that same sum less the four current-year deduction fields, and unlike
        ' the prior-year formula it has no short-term bonus term. For example, a sum of 500 with
        ' deductions of 40 and 60 gives 400.
        txt_total_emoluments.Text = Val(txt_director_emolument.Text) + Val(txt_employmt_benifits.Text) + Val(txt_consultancy_benifits.Text) +
            Val(txt_medical_benefit.Text) + Val(txt_contributon_to_pension.Text) + Val(txt_pension_scheme.Text) +
            Val(txt_compenesation_for_loss_office.Text) + Val(txt_auditrs_remuneration.Text) + Val(txt_aggreagate_emolument.Text) + Val(txt_pro_taxation_emolument.Text) -
                     (Val(txt_compensation_from_employment.Text) + Val(txt_gain_from_ISO.Text) + Val(txt_gain_from_SDA.Text) +
                       Val(txt_gain_on_exercise.Text))
    End Sub
End Class
