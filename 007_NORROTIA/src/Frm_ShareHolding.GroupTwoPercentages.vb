Partial Public Class Frm_ShareHolding
    Inherits Form

    ''' <summary>
    ''' Shows each holding as a share of a total, and keeps two group sums current as the user
    ''' types. When txt_grp2_01 changes, the percentage routine adds two input boxes into a total.
    ''' If that total is above zero, each filled-in holding box becomes its share of the total.
    ''' Otherwise all twenty-eight percentage boxes are blanked. Three count-box handlers each
    ''' re-add the same fourteen count boxes into txt_tht_sm and then call txt_tht_tl_c, and the
    ''' txt_grp2_12 handler re-adds the fourteen txt_grp2 boxes into txt_grp2_sm. Nothing is kept
    ''' between calls; every result is rebuilt from the boxes' current text.
    ''' </summary>
    Private Sub CalculateHoldingPercentages() Handles txt_grp2_01.TextChanged
        ' Val returns Double, so the total and every percentage are floating-point. The division
        ' happens only inside the positive branch, so it never divides by zero.
        Dim total As Double
        Dim st As String = ""
        ' Val reads only the leading numeric part of the text and treats only a period as a
        ' decimal point. An empty box or text such as "abc" counts as 0, and "12abc" counts as 12,
        ' so building the total never throws on bad input. For example, entries of 600 and 400
        ' give a total of 1000.
        total = Val(txt_lyr_lev_ik.Text) + Val(txt_lyr_lev_bsc_jyl.Text)
        ' A zero or negative total, such as both boxes blank or entries that cancel out, goes to
        ' the Else branch, which clears every percentage instead of dividing.
        If total > 0.0 Then
            ' Every holding below repeats this pattern. A box that is blank or holds only spaces
            ' gets an empty percentage. Any other text is converted, so a non-numeric entry shows
            ' 0 rather than a blank. A new holding row needs its own copy of this block and its
            ' percentage box added to the clearing list in the Else branch.
            If txt_sht_frst_cn_hly.Text.Trim.Length > 0 Then
                ' With a total of 1000, a holding of 250 gives 250 / 1000 * 100 = 25. A negative
                ' holding yields a negative percentage. Nothing checks that the percentages add up
                ' to 100, and a holding larger than the total gives more than 100.
                txt_sht_frst_cn_hly_pst.Text = Val(Val(txt_sht_frst_cn_hly.Text) / total * 100.00).ToString(st)
            Else
                ' Blanking the box, rather than leaving it untouched, keeps an old percentage from
                ' lingering after its holding is erased.
                txt_sht_frst_cn_hly_pst.Text = ""
            End If
            If txt_sht_scnd_cn_hly.Text.Trim.Length > 0 Then
                txt_sht_scnd_cn_hly_pst.Text = Val(Val(txt_sht_scnd_cn_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_sht_scnd_cn_hly_pst.Text = ""
            End If
            If txt_sht_thrd_cn_hly.Text.Trim.Length > 0 Then
                txt_sht_thrd_cn_hly_pst.Text = Val(Val(txt_sht_thrd_cn_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_sht_thrd_cn_hly_pst.Text = ""
            End If
            If txt_othr_sht_hly.Text.Trim.Length > 0 Then
                txt_othr_sht_hly_pst.Text = Val(Val(txt_othr_sht_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_othr_sht_hly_pst.Text = ""
            End If
            If txt_othr_sht_bdy_hly.Text.Trim.Length > 0 Then
                txt_othr_sht_bdy_hly_pst.Text = Val(Val(txt_othr_sht_bdy_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_othr_sht_bdy_hly_pst.Text = ""
            End If
            If txt_te_pcr_grp_hly.Text.Trim.Length > 0 Then
                txt_te_pcr_grp_hly_pst.Text = Val(Val(txt_te_pcr_grp_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_te_pcr_grp_hly_pst.Text = ""
            End If
            If txt_ass_cn_hld_hly.Text.Trim.Length > 0 Then
                txt_ass_cn_hld_hly_pst.Text = Val(Val(txt_ass_cn_hld_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_ass_cn_hld_hly_pst.Text = ""
            End If
            If txt_cn_tst_dpt_hly.Text.Trim.Length > 0 Then
                txt_cn_tst_dpt_hly_pst.Text = Val(Val(txt_cn_tst_dpt_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_cn_tst_dpt_hly_pst.Text = ""
            End If
            If txt_cn_ast_mnl_hly.Text.Trim.Length > 0 Then
                txt_cn_ast_mnl_hly_pst.Text = Val(Val(txt_cn_ast_mnl_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_cn_ast_mnl_hly_pst.Text = ""
            End If
            If txt_othr_cn_mnl_hly.Text.Trim.Length > 0 Then
                txt_othr_cn_mnl_hly_pst.Text = Val(Val(txt_othr_cn_mnl_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_othr_cn_mnl_hly_pst.Text = ""
            End If
            If txt_cn_fch_bnk_hly.Text.Trim.Length > 0 Then
                txt_cn_fch_bnk_hly_pst.Text = Val(Val(txt_cn_fch_bnk_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_cn_fch_bnk_hly_pst.Text = ""
            End If
            If txt_sht_cn_dut_hly.Text.Trim.Length > 0 Then
                txt_sht_cn_dut_hly_pst.Text = Val(Val(txt_sht_cn_dut_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_sht_cn_dut_hly_pst.Text = ""
            End If
            If txt_lng_trm_dpt_hly.Text.Trim.Length > 0 Then
                txt_lng_trm_dpt_hly_pst.Text = Val(Val(txt_lng_trm_dpt_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_lng_trm_dpt_hly_pst.Text = ""
            End If
            If txt_sht_trm_intst_cn_dst_hly.Text.Trim.Length > 0 Then
                txt_sht_trm_intst_cn_dst_hly_pst.Text = Val(Val(txt_sht_trm_intst_cn_dst_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_sht_trm_intst_cn_dst_hly_pst.Text = ""
            End If
            If txt_el_np_2_hly.Text.Trim.Length > 0 Then
                txt_el_np_2_hly_pst.Text = Val(Val(txt_el_np_2_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_el_np_2_hly_pst.Text = ""
            End If
            If txt_dst_lt_lt_hly.Text.Trim.Length > 0 Then
                txt_dst_lt_lt_hly_pst.Text = Val(Val(txt_dst_lt_lt_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_dst_lt_lt_hly_pst.Text = ""
            End If
            If txt_dst_ltv_hly.Text.Trim.Length > 0 Then
                txt_dst_ltv_hly_pst.Text = Val(Val(txt_dst_ltv_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_dst_ltv_hly_pst.Text = ""
            End If
            If txt_cn_nn_cut_hld_bnng_hly.Text.Trim.Length > 0 Then
                txt_cn_nn_cut_hld_bnng_hly_pst.Text = Val(Val(txt_cn_nn_cut_hld_bnng_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_cn_nn_cut_hld_bnng_hly_pst.Text = ""
            End If
            If txt_hdg_dvt_fi.Text.Trim.Length > 0 Then
                txt_hdg_dvt_fi_pst.Text = Val(Val(txt_hdg_dvt_fi.Text) / total * 100.00).ToString(st)
            Else
                txt_hdg_dvt_fi_pst.Text = ""
            End If
            If txt_asst_hd_nn_hly.Text.Trim.Length > 0 Then
                txt_asst_hd_nn_hly_pst.Text = Val(Val(txt_asst_hd_nn_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_asst_hd_nn_hly_pst.Text = ""
            End If
            If txt_othr_nn_cr_hly.Text.Trim.Length > 0 Then
                txt_othr_nn_cr_hly_pst.Text = Val(Val(txt_othr_nn_cr_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_othr_nn_cr_hly_pst.Text = ""
            End If
            If txt_ntl_shrn_nvt_cr_dbt_hly.Text.Trim.Length > 0 Then
                txt_ntl_shrn_nvt_cr_dbt_hly_pst.Text = Val(Val(txt_ntl_shrn_nvt_cr_dbt_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_ntl_shrn_nvt_cr_dbt_hly_pst.Text = ""
            End If
            If txt_ntd_ltd_rpy_hly.Text.Trim.Length > 0 Then
                txt_ntd_ltd_rpy_hly_pst.Text = Val(Val(txt_ntd_ltd_rpy_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_ntd_ltd_rpy_hly_pst.Text = ""
            End If
            If txt_nt_np_hly.Text.Trim.Length > 0 Then
                txt_nt_np_hly_pst.Text = Val(Val(txt_nt_np_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_nt_np_hly_pst.Text = ""
            End If
            If txt_mrrt_of_ltw_lv_emst_hly.Text.Trim.Length > 0 Then
                txt_mrrt_of_ltw_lv_emst_hly_pst.Text = Val(Val(txt_mrrt_of_ltw_lv_emst_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_mrrt_of_ltw_lv_emst_hly_pst.Text = ""
            End If
            If txt_incm_td_hly.Text.Trim.Length > 0 Then
                txt_incm_td_hly_pst.Text = Val(Val(txt_incm_td_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_incm_td_hly_pst.Text = ""
            End If
            If txt_dfd_pn_hly.Text.Trim.Length > 0 Then
                txt_dfd_pn_hly_pst.Text = Val(Val(txt_dfd_pn_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_dfd_pn_hly_pst.Text = ""
            End If
            If txt_cn_tst_emst_hyr_hly.Text.Trim.Length > 0 Then
                txt_cn_tst_emst_hyr_hly_pst.Text = Val(Val(txt_cn_tst_emst_hyr_hly.Text) / total * 100.00).ToString(st)
            Else
                txt_cn_tst_emst_hyr_hly_pst.Text = ""
            End If
        Else
            ' This list names the same twenty-eight percentage boxes as the branch above, in a
            ' slightly different order. Any box left out here would keep its last percentage when
            ' the total drops to zero or below.
            txt_sht_frst_cn_hly_pst.Text = ""
            txt_sht_scnd_cn_hly_pst.Text = ""
            txt_sht_thrd_cn_hly_pst.Text = ""
            txt_othr_sht_hly_pst.Text = ""
            txt_othr_sht_bdy_hly_pst.Text = ""
            txt_te_pcr_grp_hly_pst.Text = ""
            txt_ass_cn_hld_hly_pst.Text = ""
            txt_cn_tst_dpt_hly_pst.Text = ""
            txt_cn_ast_mnl_hly_pst.Text = ""
            txt_othr_cn_mnl_hly_pst.Text = ""
            txt_cn_fch_bnk_hly_pst.Text = ""
            txt_sht_cn_dut_hly_pst.Text = ""
            txt_lng_trm_dpt_hly_pst.Text = ""
            txt_sht_trm_intst_cn_dst_hly_pst.Text = ""
            txt_el_np_2_hly_pst.Text = ""
            txt_ntd_ltd_rpy_hly_pst.Text = ""
            txt_dst_lt_lt_hly_pst.Text = ""
            txt_dst_ltv_hly_pst.Text = ""
            txt_cn_nn_cut_hld_bnng_hly_pst.Text = ""
            txt_hdg_dvt_fi_pst.Text = ""
            txt_asst_hd_nn_hly_pst.Text = ""
            txt_othr_nn_cr_hly_pst.Text = ""
            txt_ntl_shrn_nvt_cr_dbt_hly_pst.Text = ""
            txt_nt_np_hly_pst.Text = ""
            txt_mrrt_of_ltw_lv_emst_hly_pst.Text = ""
            txt_incm_td_hly_pst.Text = ""
            txt_dfd_pn_hly_pst.Text = ""
            txt_cn_tst_emst_hyr_hly_pst.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Each count handler rebuilds the sum from all fourteen boxes instead of adjusting it by the
    ''' edited value. The result is therefore the same whichever box changed and however often. Only
    ''' edits to this box and the two handled below trigger the recalculation in this code.
    ''' </summary>
    Private Sub txt_sht_cn_dut_cnt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_sht_cn_dut_cnt.TextChanged
        ' The Double sum is stored in the Text property through implicit conversion. Blank or
        ' non-numeric boxes add 0, so the total shows 0 when every box is empty.
        txt_tht_sm.Text = Val(txt_frst_cn_cnt.Text) + Val(txt_scnd_cn_cnt.Text) + Val(txt_thrd_cn_cnt.Text) + _
                          Val(txt_othr_sht_cnt.Text) + Val(txt_othr_sht_bdy_cnt.Text) + Val(txt_te_pcr_grp_cnt.Text) + Val(txt_ass_cn_hld_cnt.Text) + _
                          Val(txt_cn_tst_dpt_cnt.Text) + Val(txt_cn_ast_mnl_cnt.Text) + Val(txt_othr_cn_mnl_cnt.Text) + Val(txt_cn_fch_bnk_cnt.Text) + _
                          Val(txt_sht_cn_dut_cnt.Text) + Val(txt_lng_trm_dpt_cnt.Text) + Val(txt_sht_trm_intst_cn_dst_cnt.Text)
        ' This call comes after txt_tht_sm has been assigned, so it runs against the freshly
        ' computed sum.
        txt_tht_tl_c()
    End Sub
    ''' <summary>
    ''' Same body as the handler above, run when txt_lng_trm_dpt_cnt changes. The three copies must
    ''' list the same fourteen boxes, or the total would differ depending on which box was edited
    ''' last.
    ''' </summary>
    Private Sub txt_lng_trm_dpt_cnt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_lng_trm_dpt_cnt.TextChanged
        txt_tht_sm.Text = Val(txt_frst_cn_cnt.Text) + Val(txt_scnd_cn_cnt.Text) + Val(txt_thrd_cn_cnt.Text) + _
                          Val(txt_othr_sht_cnt.Text) + Val(txt_othr_sht_bdy_cnt.Text) + Val(txt_te_pcr_grp_cnt.Text) + Val(txt_ass_cn_hld_cnt.Text) + _
                          Val(txt_cn_tst_dpt_cnt.Text) + Val(txt_cn_ast_mnl_cnt.Text) + Val(txt_othr_cn_mnl_cnt.Text) + Val(txt_cn_fch_bnk_cnt.Text) + _
                          Val(txt_sht_cn_dut_cnt.Text) + Val(txt_lng_trm_dpt_cnt.Text) + Val(txt_sht_trm_intst_cn_dst_cnt.Text)
        txt_tht_tl_c()
    End Sub
    ''' <summary>
    ''' Third copy of the count sum, run when txt_sht_trm_intst_cn_dst_cnt changes. It also calls
    ''' txt_tht_tl_c after updating the sum.
    ''' </summary>
    Private Sub txt_sht_trm_intst_cn_dst_cnt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_sht_trm_intst_cn_dst_cnt.TextChanged
        txt_tht_sm.Text = Val(txt_frst_cn_cnt.Text) + Val(txt_scnd_cn_cnt.Text) + Val(txt_thrd_cn_cnt.Text) + _
                          Val(txt_othr_sht_cnt.Text) + Val(txt_othr_sht_bdy_cnt.Text) + Val(txt_te_pcr_grp_cnt.Text) + Val(txt_ass_cn_hld_cnt.Text) + _
                          Val(txt_cn_tst_dpt_cnt.Text) + Val(txt_cn_ast_mnl_cnt.Text) + Val(txt_othr_cn_mnl_cnt.Text) + Val(txt_cn_fch_bnk_cnt.Text) + _
                          Val(txt_sht_cn_dut_cnt.Text) + Val(txt_lng_trm_dpt_cnt.Text) + Val(txt_sht_trm_intst_cn_dst_cnt.Text)
        txt_tht_tl_c()
    End Sub
    ''' <summary>
    ''' Recomputes the second group's total whenever txt_grp2_12 changes. Unlike the count handlers,
    ''' it calls nothing after writing the sum.
    ''' </summary>
    Private Sub txt_grp2_12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_grp2_12.TextChanged
        ' All fourteen boxes are re-read on every call, with blanks counting as 0. For example,
        ' "5", "2.5" and twelve blank boxes give 7.5 in txt_grp2_sm.
        txt_grp2_sm.Text = Val(txt_grp2_01.Text) + Val(txt_grp2_02.Text) + Val(txt_grp2_03.Text) + _
                           Val(txt_grp2_04.Text) + Val(txt_grp2_05.Text) + Val(txt_grp2_06.Text) + Val(txt_grp2_07.Text) + _
                           Val(txt_grp2_08.Text) + Val(txt_grp2_09.Text) + Val(txt_grp2_10.Text) + Val(txt_grp2_11.Text) + _
                           Val(txt_grp2_12.Text) + Val(txt_grp2_13.Text) + Val(txt_grp2_14.Text)
    End Sub
End Class
