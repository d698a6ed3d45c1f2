Imports NORROTIA.A
Imports System.io
Imports W23ACBLL
Imports Brasatia.Web.WebUtil23AC
Imports WebControlCS
Imports W23ACEntity
Partial Public Class frm_Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps a large set of dependent text boxes, check boxes, option buttons and lists in step
    ''' with five option buttons. Five independent If/Else blocks run in a fixed order (5106, 5156,
    ''' 5212, 5187, 5131). Each block takes its Then part when its button is checked and its Else
    ''' part otherwise, so every pass touches all five sections. Every Boolean assigned is an A.j.re
    ''' result compared with zero. Several controls are written by more than one block, and the
    ''' later block's value is the one left. CheckedChanged also fires when a button loses its
    ''' check, so the handler runs for that change too.
    ''' </summary>
    Private Sub clw(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_5106_Mciuj.CheckedChanged, rbtn_5131_Mxniv.CheckedChanged, rbtn_5156_Pbvez.CheckedChanged, rbtn_5187_Psoza.CheckedChanged, rbtn_5212_Qjlle.CheckedChanged
        ' Example: if only rbtn_5212_Qjlle is checked, this block and the 5156, 5187 and 5131
        ' blocks take their Else parts and only the 5212 block takes its Then part. On that pass
        ' the three boxes 5174, 5179 and 5184 are therefore emptied.
        If rbtn_5106_Mciuj.Checked Then
            cmb_5188_Mkocc.Enabled = A.j.re(97312) <> 0
            rbtn_5132_Mxnsi.Checked = A.j.re(97316) <> 0
            ' txt_5219_Qongs is touched only when rbtn_5157_Nsoef is already checked; otherwise it
            ' keeps whatever Enabled state it had. The 5212, 5187 and 5131 blocks assign
            ' rbtn_5157_Nsoef later in the handler, so this test sees the state from before this
            ' pass.
            If rbtn_5157_Nsoef.Checked Then
                txt_5219_Qongs.Enabled = A.j.re(97320) <> 0
            End If
            chk_5222_pfgnX.Enabled = A.j.re(97324) <> 0
            txt_5174_Pjmrl.Enabled = A.j.re(97328) <> 0
            txt_5179_pmion.Enabled = A.j.re(97332) <> 0
            txt_5184_Ppccn.Enabled = A.j.re(97336) <> 0
            txt_5255_Qvhxw.Enabled = A.j.re(97340) <> 0
            txt_5257_Qwzeg.Enabled = A.j.re(97344) <> 0
            txt_5259_Qxygf.Enabled = A.j.re(97348) <> 0
            txt_5261_Qydie.Enabled = A.j.re(97352) <> 0
            txt_5263_Rplad.Enabled = A.j.re(97356) <> 0
            txt_5265_Rqcnc.Enabled = A.j.re(97360) <> 0
            txt_5267_rrkrl.Enabled = A.j.re(97364) <> 0
            ' clr runs after the Enabled assignments above, so it sees the states this block just
            ' set. txt_5221_qpfgn gets no Enabled value in this block, and the 5156 block that
            ' sets it runs afterwards, so here its state is whatever an earlier pass left.
            Me.clr(txt_5174_Pjmrl)
            Me.clr(txt_5221_qpfgn)
        Else
            ' Runs whenever rbtn_5106_Mciuj is not checked, including passes raised by the other
            ' four buttons, so these three boxes lose their text on every such pass. Text is
            ' emptied before Enabled is set, so the box is cleared whatever its new Enabled value
            ' is.
            txt_5174_Pjmrl.Text = ""
            txt_5174_Pjmrl.Enabled = A.j.re(97368) <> 0
            txt_5179_pmion.Text = ""
            txt_5179_pmion.Enabled = A.j.re(97372) <> 0
            txt_5184_Ppccn.Text = ""
            txt_5184_Ppccn.Enabled = A.j.re(97376) <> 0
        End If

        ' This block runs after the 5106 block and assigns cmb_5188_Mkocc, rbtn_5132_Mxnsi,
        ' chk_5222_pfgnX and, under the same guard, txt_5219_Qongs again. If both buttons are
        ' checked, these values replace the ones set above.
        If rbtn_5156_Pbvez.Checked Then
            cmb_5188_Mkocc.Enabled = A.j.re(97380) <> 0
            rbtn_5132_Mxnsi.Checked = A.j.re(97384) <> 0
            If rbtn_5157_Nsoef.Checked Then
                txt_5219_Qongs.Enabled = A.j.re(97388) <> 0
            End If
            chk_5222_pfgnX.Enabled = A.j.re(97392) <> 0
            txt_5169_Poggk.Enabled = A.j.re(97396) <> 0
            txt_5275_Rjxoz.Enabled = A.j.re(97400) <> 0
            txt_5277_Rkyph.Enabled = A.j.re(97404) <> 0
            txt_5279_Rlzqj.Enabled = A.j.re(97408) <> 0
            ' The 5106 block only sets Enabled on txt_5255_Qvhxw through txt_5267_rrkrl. This
            ' branch also empties them, so choosing this option discards anything typed there.
            txt_5255_Qvhxw.Text = ""
            txt_5255_Qvhxw.Enabled = A.j.re(97412) <> 0
            txt_5257_Qwzeg.Text = ""
            txt_5257_Qwzeg.Enabled = A.j.re(97416) <> 0
            txt_5259_Qxygf.Text = ""
            txt_5259_Qxygf.Enabled = A.j.re(97420) <> 0
            txt_5261_Qydie.Text = ""
            txt_5261_Qydie.Enabled = A.j.re(97424) <> 0
            txt_5263_Rplad.Text = ""
            txt_5263_Rplad.Enabled = A.j.re(97428) <> 0
            txt_5265_Rqcnc.Text = ""
            txt_5265_Rqcnc.Enabled = A.j.re(97432) <> 0
            txt_5267_rrkrl.Text = ""
            txt_5267_rrkrl.Enabled = A.j.re(97436) <> 0

            ' The remaining boxes are handled in groups: every Text in a group is emptied first,
            ' then every Enabled is set. The Else branch below sets Enabled on the same boxes
            ' again, some of them only under a guard, but leaves their text alone.
            txt_5221_qpfgn.Text = ""
            txt_5223_Qppgn_PClen.Text = ""
            txt_5225_Qprgn_MJeru.Text = ""
            txt_5228_Qkmss_LVarla_Jagn.Text = ""
            txt_5221_qpfgn.Enabled = A.j.re(97440) <> 0
            txt_5223_Qppgn_PClen.Enabled = A.j.re(97444) <> 0
            txt_5225_Qprgn_MJeru.Enabled = A.j.re(97448) <> 0
            txt_5228_Qkmss_LVarla_Jagn.Enabled = A.j.re(97452) <> 0

            txt_5231_Qdset_Hankn_Papel.Text = ""
            txt_5233_qictr_zlqbd.Text = ""
            txt_5236_Qtipb_Nrsbn.Text = ""
            txt_5240_Qlcmf_Njyws.Text = ""
            txt_128_Fcgnm.Text = ""
            txt_130_Fjfmc.Text = ""
            txt_132_Fbvlx.Text = ""
            txt_134_Falpg.Text = ""
            txt_5231_Qdset_Hankn_Papel.Enabled = A.j.re(97456) <> 0
            txt_5233_qictr_zlqbd.Enabled = A.j.re(97460) <> 0
            txt_5236_Qtipb_Nrsbn.Enabled = A.j.re(97464) <> 0
            txt_5240_Qlcmf_Njyws.Enabled = A.j.re(97468) <> 0
            txt_128_Fcgnm.Enabled = A.j.re(97472) <> 0
            txt_130_Fjfmc.Enabled = A.j.re(97476) <> 0
            txt_132_Fbvlx.Enabled = A.j.re(97480) <> 0
            txt_134_Falpg.Enabled = A.j.re(97484) <> 0

            txt_5242_Qfads.Text = ""
            txt_5244_Qrgca.Text = ""
            txt_5246_Qsrsx.Text = ""
            txt_5248_Qttyk.Text = ""
            txt_5253_Quhnm.Text = ""
            txt_5247_jsrsx.Text = ""
            txt_5242_Qfads.Enabled = A.j.re(97488) <> 0
            txt_5244_Qrgca.Enabled = A.j.re(97492) <> 0
            txt_5246_Qsrsx.Enabled = A.j.re(97496) <> 0
            txt_5248_Qttyk.Enabled = A.j.re(97500) <> 0
            txt_5253_Quhnm.Enabled = A.j.re(97504) <> 0
            txt_5247_jsrsx.Enabled = A.j.re(97508) <> 0

            txt_5249_jtpyk.Text = ""
            txt_5251_Juutg.Text = ""
            txt_5252_Jboeg.Text = ""
            txt_5254_Jafbd.Text = ""
            txt_5256_Qwyns.Text = ""
            txt_5258_Qxdjk.Text = ""
            txt_5249_jtpyk.Enabled = A.j.re(97512) <> 0
            txt_5251_Juutg.Enabled = A.j.re(97516) <> 0
            txt_5252_Jboeg.Enabled = A.j.re(97520) <> 0
            txt_5254_Jafbd.Enabled = A.j.re(97524) <> 0
            txt_5256_Qwyns.Enabled = A.j.re(97528) <> 0
            txt_5258_Qxdjk.Enabled = A.j.re(97532) <> 0

            txt_5260_Jqfcm.Text = ""
            txt_5262_Jgpqk.Text = ""
            txt_5264_Jddlj.Text = ""
            txt_5266_Jewtu.Text = ""
            txt_5268_Jgxsv.Text = ""
            txt_5273_Rmrfc.Text = ""
            txt_5260_Jqfcm.Enabled = A.j.re(97536) <> 0
            txt_5262_Jgpqk.Enabled = A.j.re(97540) <> 0
            txt_5264_Jddlj.Enabled = A.j.re(97544) <> 0
            txt_5266_Jewtu.Enabled = A.j.re(97548) <> 0
            txt_5268_Jgxsv.Enabled = A.j.re(97552) <> 0
            txt_5273_Rmrfc.Enabled = A.j.re(97556) <> 0
            ' txt_5169_Poggk is filled only when cln is greater than A.j.re(97560); otherwise it
            ' keeps its current text. CStr converts the vxv result into the box's string. The Else
            ' branch empties this box on every pass where rbtn_5156_Pbvez is unchecked, so a value
            ' written here remains only while this option stays checked.
            If cln > A.j.re(97560) Then
                txt_5169_Poggk.Text = CStr(A.ea.vxv(cln, A.k.sj(244065)))
            End If
        Else
            ' Runs whenever rbtn_5156_Pbvez is not checked. Only the four boxes 5169, 5275, 5277
            ' and 5279 are emptied before their Enabled is set. The many boxes cleared in the Then
            ' branch keep their text here and only get Enabled values.
            txt_5169_Poggk.Text = ""
            txt_5169_Poggk.Enabled = A.j.re(97564) <> 0
            txt_5275_Rjxoz.Text = ""
            txt_5275_Rjxoz.Enabled = A.j.re(97568) <> 0
            txt_5277_Rkyph.Text = ""
            txt_5277_Rkyph.Enabled = A.j.re(97572) <> 0
            txt_5279_Rlzqj.Text = ""
            txt_5279_Rlzqj.Enabled = A.j.re(97576) <> 0

            ' No Text is cleared in this part, so values entered earlier in these boxes survive
            ' the switch.
            txt_5221_qpfgn.Enabled = A.j.re(97580) <> 0
            txt_5223_Qppgn_PClen.Enabled = A.j.re(97584) <> 0
            txt_5225_Qprgn_MJeru.Enabled = A.j.re(97588) <> 0
            txt_5228_Qkmss_LVarla_Jagn.Enabled = A.j.re(97592) <> 0

            txt_5231_Qdset_Hankn_Papel.Enabled = A.j.re(97596) <> 0
            ' txt_5233_qictr_zlqbd gets an Enabled value only when the trimmed length of
            ' txt_5231_Qdset_Hankn_Papel differs from A.j.re(97600). Otherwise it keeps the state
            ' that an earlier pass, or the Then branch, left. Because of Trim, a box holding only
            ' spaces counts as length 0. The same guard pattern links the pairs 5240/128, 132/134,
            ' 5242/5244, 5248/5253, 5249/5251, 5254/5256, 5260/5262 and 5266/5268 below.
            If txt_5231_Qdset_Hankn_Papel.Text.Trim.Length <> A.j.re(97600) Then
                txt_5233_qictr_zlqbd.Enabled = A.j.re(97604) <> 0
            End If
            txt_5236_Qtipb_Nrsbn.Enabled = A.j.re(97608) <> 0
            txt_5240_Qlcmf_Njyws.Enabled = A.j.re(97612) <> 0
            If txt_5240_Qlcmf_Njyws.Text.Trim.Length <> A.j.re(97616) Then
                txt_128_Fcgnm.Enabled = A.j.re(97620) <> 0
            End If
            txt_130_Fjfmc.Enabled = A.j.re(97624) <> 0
            txt_132_Fbvlx.Enabled = A.j.re(97628) <> 0
            If txt_132_Fbvlx.Text.Trim.Length <> A.j.re(97632) Then
                txt_134_Falpg.Enabled = A.j.re(97636) <> 0
            End If
            txt_5242_Qfads.Enabled = A.j.re(97640) <> 0
            If txt_5242_Qfads.Text.Trim.Length <> A.j.re(97644) Then
                txt_5244_Qrgca.Enabled = A.j.re(97648) <> 0
            End If
            txt_5246_Qsrsx.Enabled = A.j.re(97652) <> 0
            txt_5248_Qttyk.Enabled = A.j.re(97656) <> 0
            If txt_5248_Qttyk.Text.Trim.Length <> A.j.re(97660) Then
                txt_5253_Quhnm.Enabled = A.j.re(97664) <> 0
            End If
            txt_5247_jsrsx.Enabled = A.j.re(97668) <> 0
            txt_5249_jtpyk.Enabled = A.j.re(97672) <> 0
            If txt_5249_jtpyk.Text.Trim.Length <> A.j.re(97676) Then
                txt_5251_Juutg.Enabled = A.j.re(97680) <> 0
            End If
            txt_5252_Jboeg.Enabled = A.j.re(97684) <> 0
            txt_5254_Jafbd.Enabled = A.j.re(97688) <> 0
            If txt_5254_Jafbd.Text.Trim.Length <> A.j.re(97692) Then
                txt_5256_Qwyns.Enabled = A.j.re(97696) <> 0
            End If
            txt_5258_Qxdjk.Enabled = A.j.re(97700) <> 0
            txt_5260_Jqfcm.Enabled = A.j.re(97704) <> 0
            If txt_5260_Jqfcm.Text.Trim.Length <> A.j.re(97708) Then
                txt_5262_Jgpqk.Enabled = A.j.re(97712) <> 0
            End If
            txt_5264_Jddlj.Enabled = A.j.re(97716) <> 0
            txt_5266_Jewtu.Enabled = A.j.re(97720) <> 0
            If txt_5266_Jewtu.Text.Trim.Length <> A.j.re(97724) Then
                txt_5268_Jgxsv.Enabled = A.j.re(97728) <> 0
            End If
            txt_5273_Rmrfc.Enabled = A.j.re(97732) <> 0
        End If

        ' The 5212, 5187 and 5131 blocks each assign rbtn_5157_Nsoef, rbtn_5132_Mxnsi,
        ' cmb_5188_Mkocc, txt_5219_Qongs and chk_5222_pfgnX, and they run in that order. When more
        ' than one of their buttons is checked, the 5131 block's values are the ones left. Setting
        ' rbtn_5157_Nsoef here affects the guarded assignments at the top of the 5106 and 5156
        ' blocks only on the next pass.
        If rbtn_5212_Qjlle.Checked Then
            rbtn_5157_Nsoef.Checked = A.j.re(97736) <> 0
            rbtn_5132_Mxnsi.Checked = A.j.re(97740) <> 0
            cmb_5188_Mkocc.Enabled = A.j.re(97744) <> 0
            txt_5219_Qongs.Text = ""
            txt_5219_Qongs.Enabled = A.j.re(97748) <> 0
            chk_5222_pfgnX.Checked = A.j.re(97752) <> 0
            chk_5222_pfgnX.Enabled = A.j.re(97756) <> 0
            txt_5255_Qvhxw.Enabled = A.j.re(97760) <> 0
            txt_5257_Qwzeg.Enabled = A.j.re(97764) <> 0
            txt_5259_Qxygf.Enabled = A.j.re(97768) <> 0
            txt_5261_Qydie.Enabled = A.j.re(97772) <> 0
            txt_5263_Rplad.Enabled = A.j.re(97776) <> 0
            txt_5265_Rqcnc.Enabled = A.j.re(97780) <> 0
            txt_5267_rrkrl.Enabled = A.j.re(97784) <> 0
            txt_5270_Rsmga.Enabled = A.j.re(97788) <> 0
            chk_5271_Rklbe.Enabled = A.j.re(97792) <> 0
            cmb_5288_Qgysc.Enabled = A.j.re(97796) <> 0
            rbtn_5159_Nlfnf.Checked = A.j.re(97800) <> 0
            ' txt_5297_Rlupy is touched only when rbtn_5285_Rsser is already checked. This branch
            ' never assigns rbtn_5285_Rsser, but the Else branch does, so the guard reads the
            ' value left by an earlier pass or by the user.
            If rbtn_5285_Rsser.Checked Then
                txt_5297_Rlupy.Enabled = A.j.re(97804) <> 0
            End If
            cmb_5295_Qnyxx.Enabled = A.j.re(97808) <> 0
            rbtn_5286_Rsnoa.Checked = A.j.re(97812) <> 0
            txt_5281_Rmkaq.Enabled = A.j.re(97816) <> 0
            txt_5283_Rncke.Enabled = A.j.re(97820) <> 0
            txt_5285_Rodxc.Enabled = A.j.re(97824) <> 0
            chk_5291_dgybe.Enabled = A.j.re(97828) <> 0
            chk_5279_Rphax.Enabled = A.j.re(97832) <> 0
            chk_5281_Rqtpg.Enabled = A.j.re(97836) <> 0
            ' As in the 5106 block, clr runs after the Enabled assignments. Earlier in this same
            ' pass, the 5156 block may already have set txt_5221_qpfgn's text and Enabled state.
            Me.clr(txt_5281_Rmkaq)
            Me.clr(txt_5221_qpfgn)
        Else
            ' Runs whenever rbtn_5212_Qjlle is unchecked and resets this whole section. Each box's
            ' Text is emptied, and each check box and option button gets its Checked value before
            ' its Enabled value, so text typed in these boxes does not survive leaving the option.
            txt_5270_Rsmga.Text = ""
            txt_5270_Rsmga.Enabled = A.j.re(97840) <> 0
            chk_5271_Rklbe.Checked = A.j.re(97844) <> 0
            chk_5271_Rklbe.Enabled = A.j.re(97848) <> 0
            rbtn_5159_Nlfnf.Checked = A.j.re(97852) <> 0
            rbtn_5285_Rsser.Checked = A.j.re(97856) <> 0
            cmb_5288_Qgysc.Enabled = A.j.re(97860) <> 0
            txt_5297_Rlupy.Enabled = A.j.re(97864) <> 0
            rbtn_5286_Rsnoa.Checked = A.j.re(97868) <> 0
            rbtn_5287_Rtsia.Checked = A.j.re(97872) <> 0
            cmb_5295_Qnyxx.Enabled = A.j.re(97876) <> 0
            txt_5281_Rmkaq.Text = ""
            txt_5281_Rmkaq.Enabled = A.j.re(97880) <> 0
            txt_5283_Rncke.Text = ""
            txt_5283_Rncke.Enabled = A.j.re(97884) <> 0
            txt_5285_Rodxc.Text = ""
            txt_5285_Rodxc.Enabled = A.j.re(97888) <> 0
            chk_5291_dgybe.Checked = A.j.re(97892) <> 0
            chk_5291_dgybe.Enabled = A.j.re(97896) <> 0
            chk_5279_Rphax.Checked = A.j.re(97900) <> 0
            chk_5279_Rphax.Enabled = A.j.re(97904) <> 0
            chk_5281_Rqtpg.Checked = A.j.re(97908) <> 0
            chk_5281_Rqtpg.Enabled = A.j.re(97912) <> 0
        End If

        ' This block opens the same way as the 5212 block. Unlike that block, it also empties
        ' txt_5255_Qvhxw through txt_5267_rrkrl, so if both buttons are checked those boxes end up
        ' empty whatever the 5212 block enabled.
        If rbtn_5187_Psoza.Checked Then
            rbtn_5157_Nsoef.Checked = A.j.re(97916) <> 0
            rbtn_5132_Mxnsi.Checked = A.j.re(97920) <> 0
            cmb_5188_Mkocc.Enabled = A.j.re(97924) <> 0
            txt_5219_Qongs.Text = ""
            txt_5219_Qongs.Enabled = A.j.re(97928) <> 0
            chk_5222_pfgnX.Checked = A.j.re(97932) <> 0
            chk_5222_pfgnX.Enabled = A.j.re(97936) <> 0
            txt_5255_Qvhxw.Text = ""
            txt_5255_Qvhxw.Enabled = A.j.re(97940) <> 0
            txt_5257_Qwzeg.Text = ""
            txt_5257_Qwzeg.Enabled = A.j.re(97944) <> 0
            txt_5259_Qxygf.Text = ""
            txt_5259_Qxygf.Enabled = A.j.re(97948) <> 0
            txt_5261_Qydie.Text = ""
            txt_5261_Qydie.Enabled = A.j.re(97952) <> 0
            txt_5263_Rplad.Text = ""
            txt_5263_Rplad.Enabled = A.j.re(97956) <> 0
            txt_5265_Rqcnc.Text = ""
            txt_5265_Rqcnc.Enabled = A.j.re(97960) <> 0
            txt_5267_rrkrl.Text = ""
            txt_5267_rrkrl.Enabled = A.j.re(97964) <> 0
            ' The seven check boxes 5283 and 5302 to 5307 only get Enabled here, and their Checked
            ' values are left alone. Ticks made earlier stay until the Else branch runs.
            chk_5283_Rrxnb.Enabled = A.j.re(97968) <> 0
            chk_5302_Rjipn.Enabled = A.j.re(97972) <> 0
            chk_5303_Rkjqo.Enabled = A.j.re(97976) <> 0
            chk_5304_Rlkrp.Enabled = A.j.re(97980) <> 0
            chk_5305_Rmlsq.Enabled = A.j.re(97984) <> 0
            chk_5306_Rnmtr.Enabled = A.j.re(97988) <> 0
            chk_5307_Ronus.Enabled = A.j.re(97992) <> 0
        Else
            ' On every pass where rbtn_5187_Psoza is unchecked, all seven boxes get their Checked
            ' values first and their Enabled values after.
            chk_5283_Rrxnb.Checked = A.j.re(97996) <> 0
            chk_5283_Rrxnb.Enabled = A.j.re(98000) <> 0
            chk_5302_Rjipn.Checked = A.j.re(98004) <> 0
            chk_5303_Rkjqo.Checked = A.j.re(98008) <> 0
            chk_5304_Rlkrp.Checked = A.j.re(98012) <> 0
            chk_5305_Rmlsq.Checked = A.j.re(98016) <> 0
            chk_5306_Rnmtr.Checked = A.j.re(98020) <> 0
            chk_5307_Ronus.Checked = A.j.re(98024) <> 0
            chk_5302_Rjipn.Enabled = A.j.re(98028) <> 0
            chk_5303_Rkjqo.Enabled = A.j.re(98032) <> 0
            chk_5304_Rlkrp.Enabled = A.j.re(98036) <> 0
            chk_5305_Rmlsq.Enabled = A.j.re(98040) <> 0
            chk_5306_Rnmtr.Enabled = A.j.re(98044) <> 0
            chk_5307_Ronus.Enabled = A.j.re(98048) <> 0
        End If

        ' This is the last block, so its assignments to the shared controls are the ones left
        ' after the pass. It follows the shape of the 5187 block with its own set of boxes and
        ' check boxes.
        If rbtn_5131_Mxniv.Checked Then
            rbtn_5157_Nsoef.Checked = A.j.re(98052) <> 0
            rbtn_5132_Mxnsi.Checked = A.j.re(98056) <> 0
            cmb_5188_Mkocc.Enabled = A.j.re(98060) <> 0
            txt_5219_Qongs.Text = ""
            txt_5219_Qongs.Enabled = A.j.re(98064) <> 0
            chk_5222_pfgnX.Checked = A.j.re(98068) <> 0
            chk_5222_pfgnX.Enabled = A.j.re(98072) <> 0
            txt_5255_Qvhxw.Text = ""
            txt_5255_Qvhxw.Enabled = A.j.re(98076) <> 0
            txt_5257_Qwzeg.Text = ""
            txt_5257_Qwzeg.Enabled = A.j.re(98080) <> 0
            txt_5259_Qxygf.Text = ""
            txt_5259_Qxygf.Enabled = A.j.re(98084) <> 0
            txt_5261_Qydie.Text = ""
            txt_5261_Qydie.Enabled = A.j.re(98088) <> 0
            txt_5263_Rplad.Text = ""
            txt_5263_Rplad.Enabled = A.j.re(98092) <> 0
            txt_5265_Rqcnc.Text = ""
            txt_5265_Rqcnc.Enabled = A.j.re(98096) <> 0
            txt_5267_rrkrl.Text = ""
            txt_5267_rrkrl.Enabled = A.j.re(98100) <> 0
            ' Only Enabled is set on this block's own controls, so their text and ticks are kept
            ' while the option stays checked.
            chk_5295_Rwdmg.Enabled = A.j.re(98104) <> 0
            txt_5325_Rnemf.Enabled = A.j.re(98108) <> 0
            chk_5311_Rodvg.Enabled = A.j.re(98112) <> 0
            chk_5316_Rlixk.Enabled = A.j.re(98116) <> 0
            chk_5317_Rmjyl.Enabled = A.j.re(98120) <> 0
            chk_5318_Rnkzm.Enabled = A.j.re(98124) <> 0
            txt_5330_Rpudy.Enabled = A.j.re(98128) <> 0
            txt_5331_Rqvey.Enabled = A.j.re(98132) <> 0
            txt_5287_Rpeyg.Enabled = A.j.re(98136) <> 0
            txt_5289_Rqfzk.Enabled = A.j.re(98140) <> 0
            txt_5291_Rrgal.Enabled = A.j.re(98144) <> 0
            txt_5293_Rshbm.Enabled = A.j.re(98148) <> 0
            txt_5295_Rstcn.Enabled = A.j.re(98152) <> 0
            chk_5320_Rpmcq.Enabled = A.j.re(98156) <> 0
            chk_5321_Rqndr.Enabled = A.j.re(98160) <> 0
        Else
            ' On each pass where rbtn_5131_Mxniv is unchecked, every control in this section gets
            ' its content first (Text emptied or Checked assigned) and then its Enabled value.
            chk_5295_Rwdmg.Checked = A.j.re(98164) <> 0
            chk_5295_Rwdmg.Enabled = A.j.re(98168) <> 0
            txt_5325_Rnemf.Text = ""
            txt_5325_Rnemf.Enabled = A.j.re(98172) <> 0
            chk_5311_Rodvg.Checked = A.j.re(98176) <> 0
            chk_5311_Rodvg.Enabled = A.j.re(98180) <> 0
            chk_5316_Rlixk.Checked = A.j.re(98184) <> 0
            chk_5316_Rlixk.Enabled = A.j.re(98188) <> 0
            chk_5317_Rmjyl.Checked = A.j.re(98192) <> 0
            chk_5317_Rmjyl.Enabled = A.j.re(98196) <> 0
            chk_5318_Rnkzm.Checked = A.j.re(98200) <> 0
            chk_5318_Rnkzm.Enabled = A.j.re(98204) <> 0
            txt_5330_Rpudy.Text = ""
            txt_5330_Rpudy.Enabled = A.j.re(98208) <> 0
            txt_5331_Rqvey.Text = ""
            txt_5331_Rqvey.Enabled = A.j.re(98212) <> 0
            txt_5287_Rpeyg.Text = ""
            txt_5287_Rpeyg.Enabled = A.j.re(98216) <> 0
            txt_5289_Rqfzk.Text = ""
            txt_5289_Rqfzk.Enabled = A.j.re(98220) <> 0
            txt_5291_Rrgal.Text = ""
            txt_5291_Rrgal.Enabled = A.j.re(98224) <> 0
            txt_5293_Rshbm.Text = ""
            txt_5293_Rshbm.Enabled = A.j.re(98228) <> 0
            txt_5295_Rstcn.Text = ""
            txt_5295_Rstcn.Enabled = A.j.re(98232) <> 0
            chk_5320_Rpmcq.Checked = A.j.re(98236) <> 0
            chk_5320_Rpmcq.Enabled = A.j.re(98240) <> 0
            chk_5321_Rqndr.Checked = A.j.re(98244) <> 0
            chk_5321_Rqndr.Enabled = A.j.re(98248) <> 0
        End If
    End Sub
End Class
