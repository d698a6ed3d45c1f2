Imports itex = iTextSharp.text
Imports itex1 = iTextSharp.text.pdf
Imports iof = System.IO
Imports WebUtilCs
Imports system.Threading
Imports system.Configuration
Imports System.Xml.XPath
Imports Brasatia.web.warintf
Imports Brasatia.web.xbrl
Imports WebControl


Partial Public Class frm_Form18
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saved answers for the form. Every Carica_Det* loader filters its obj_ut table by a label's
    ''' Tag. When this dataset or that table is Nothing, the loaders leave every control as it was.
    ''' </summary>
    Private dts_det As DataSet
    ''' <summary>
    ''' Lookup rows for cb_38_1. Carica_Det_pr reads it to show a saved answer's ZG_NAT_LEG_LAB, and
    ''' Carica_par_ind reads it to fill cb_38_1. Both filter it with the same ic_1 &amp; key &amp;
    ''' ic_2 pattern, so the combo text and the list items come from the same rows.
    ''' </summary>
    Private dts_det_pr As DataSet
    ''' <summary>
    ''' Lookup rows for cb_38_2. Carica_Det_al reads it for ZE_SCHEDA_LAB, and Carica_par_al reads
    ''' it to fill the list. Both filter it with the same ic_1 &amp; key &amp; ic_2 pattern.
    ''' </summary>
    Private dts_det_al As DataSet

    ''' <summary>
    ''' txt_ri_cf, txt_ri_cf2 and txt_ri_cf3 share one keystroke rule in their KeyPress handlers,
    ''' and their KeyDown handlers uppercase them.
    ''' </summary>
    Friend WithEvents txt_ri_cf As WebBox
    Friend WithEvents txt_ri_cf2 As WebBox
    Friend WithEvents txt_ri_cf3 As WebBox
    ''' <summary>
    ''' Changing the selection here rebuilds cb_38_1 and cb_38_2 and copies its text into cb_38.
    ''' </summary>
    Friend WithEvents cmb_lbl_par As WebCombo
    Friend WithEvents cb_38 As WebCombo
    Friend WithEvents cb_38_1 As WebCombo
    Friend WithEvents cb_38_2 As WebCombo

    ''' <summary>
    ''' The label's Tag carries the data id that selects the saved row. The d_lab_txt value, read as
    ''' a number, is compared with no_int and then si_int to check rd1 or rd2. Any other value
    ''' checks neither button and leaves the group as it was. When no row matches, nothing changes,
    ''' including rd1.Tag.
    ''' </summary>
    Private Sub Carica_Det(ByVal lbl As Label, ByVal rd1 As RadioButton, ByVal rd2 As RadioButton)
        Dim filtro As String
        Dim righe_fil() As DataRow
        If Not dts_det Is Nothing Then
            If Not dts_det.Tables(obj_ut) Is Nothing Then
                ' The Tag is pasted directly into a DataTable.Select expression with ic_2
                ' appended. The Tag must therefore form a valid expression for the ZM_ID_DATA
                ' column, or Select raises an exception.
                filtro = "ZM_ID_DATA=" & lbl.Tag & ic_2
                righe_fil = dts_det.Tables(obj_ut).Select(filtro)
                If righe_fil.Length > x_vuoto Then
                    If Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num) = no_int Then
                        rd1.Checked = si_int
                    ElseIf Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num) = si_int Then
                        rd2.Checked = si_int
                    End If
                    ' The saved row's code is kept on rd1 alone, whichever button ends up checked.
                    ' Code that reads the group's code back must look at rd1.Tag.
                    rd1.Tag = Nvl(righe_fil(x_vuoto)(d_lab_cod), tp_num)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' This five-button overload works like the two-button one. It adds n_int, pnc_int and nnc_int,
    ''' which check rd3, rd4 and rd5. The ElseIf chain stops at the first value that matches.
    ''' </summary>
    Private Sub Carica_Det(ByVal lbl As Label, ByVal rd1 As RadioButton, ByVal rd2 As RadioButton, ByVal rd3 As RadioButton, ByVal rd4 As RadioButton, ByVal rd5 As RadioButton)
        Dim filtro As String
        Dim righe_fil() As DataRow
        If Not dts_det Is Nothing Then
            If Not dts_det.Tables(obj_ut) Is Nothing Then
                filtro = "ZM_ID_DATA=" & lbl.Tag & ic_2
                righe_fil = dts_det.Tables(obj_ut).Select(filtro)
                If righe_fil.Length > x_vuoto Then
                    If Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num) = no_int Then
                        rd1.Checked = si_int
                    ElseIf Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num) = si_int Then
                        rd2.Checked = si_int
                    ElseIf Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num) = n_int Then
                        rd3.Checked = si_int
                    ElseIf Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num) = pnc_int Then
                        rd4.Checked = si_int
                    ElseIf Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num) = nnc_int Then
                        rd5.Checked = si_int
                    End If
                    rd1.Tag = Nvl(righe_fil(x_vuoto)(d_lab_cod), tp_num)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This four-button overload is the five-button one without the nnc_int case. A saved nnc_int
    ''' value therefore checks no button here, but rd1.Tag still receives the code.
    ''' </summary>
    Private Sub Carica_Det(ByVal lbl As Label, ByVal rd1 As RadioButton, ByVal rd2 As RadioButton, ByVal rd3 As RadioButton, ByVal rd4 As RadioButton)
        Dim filtro As String
        Dim righe_fil() As DataRow
        If Not dts_det Is Nothing Then
            If Not dts_det.Tables(obj_ut) Is Nothing Then
                filtro = "ZM_ID_DATA=" & lbl.Tag & ic_2
                righe_fil = dts_det.Tables(obj_ut).Select(filtro)
                If righe_fil.Length > x_vuoto Then
                    If Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num) = no_int Then
                        rd1.Checked = si_int
                    ElseIf Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num) = si_int Then
                        rd2.Checked = si_int
                    ElseIf Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num) = n_int Then
                        rd3.Checked = si_int
                    ElseIf Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num) = pnc_int Then
                        rd4.Checked = si_int
                    End If
                    rd1.Tag = Nvl(righe_fil(x_vuoto)(d_lab_cod), tp_num)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The saved text, read as a string, is mapped to a fixed caption in cmb.Text. An unrecognised
    ''' value leaves the combo text unchanged, but cmb.Tag is still overwritten with the row's code.
    ''' </summary>
    Private Sub Carica_Det(ByVal lbl As Label, ByVal cmb As WebCombo)
        Dim filtro As String
        Dim righe_fil() As DataRow
        If Not dts_det Is Nothing Then
            If Not dts_det.Tables(obj_ut) Is Nothing Then
                filtro = "ZM_ID_DATA=" & lbl.Tag & ic_2
                righe_fil = dts_det.Tables(obj_ut).Select(filtro)
                If righe_fil.Length > x_vuoto Then
                    If Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_str) = Forma_Gium Then
                        cmb.Text = "LIQUIDAZIONE ORDINARIA"
                    ElseIf Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_str) = Forma_pmt Then
                        cmb.Text = "PMT"
                    ElseIf Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_str) = Tp_com_niente Then
                        cmb.Text = "ALTRO"
                    ElseIf Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_str) = Tp_ACO Then
                        cmb.Text = "ACCORDO DI COMPOSIZIONE DELLA CRISI D'IMPRESA"
                    End If
                    cmb.Tag = Nvl(righe_fil(x_vuoto)(d_lab_cod), tp_num)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is a two-step lookup. The saved row's d_lab_txt becomes the key into dts_det_pr, and
    ''' the first matching label is shown. cmb.Tag is set from the saved row even when dts_det_pr is
    ''' Nothing or the key finds no lookup row. In that case the text stays as it was.
    ''' </summary>
    Private Sub Carica_Det_pr(ByVal lbl As Label, ByVal cmb As WebCombo)
        Dim filtro As String
        Dim righe_fil() As DataRow
        If Not dts_det Is Nothing Then
            If Not dts_det.Tables(obj_ut) Is Nothing Then
                filtro = "ZM_ID_DATA=" & lbl.Tag & ic_2
                righe_fil = dts_det.Tables(obj_ut).Select(filtro)
                If righe_fil.Length > x_vuoto Then
                    If Not dts_det_pr Is Nothing Then
                        If Not dts_det_pr.Tables(obj_det_pr) Is Nothing Then
                            If dts_det_pr.Tables(obj_det_pr).Rows.Count > x_vuoto Then
                                ' This filter has the same shape as the one in Carica_par_ind. A
                                ' reloaded value therefore matches the label that would appear
                                ' among that list's items.
                                Dim filtro_det_pr As String = ic_1 & Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_str) & ic_2
                                Dim righe_det_pr() As DataRow = dts_det_pr.Tables(obj_det_pr).Select(filtro_det_pr)
                                If righe_det_pr.Length > x_vuoto Then
                                    cmb.Text = CStr(Nvl(righe_det_pr(x_vuoto)("ZG_NAT_LEG_LAB"), tp_str))
                                End If
                            End If
                        End If
                    End If
                    cmb.Tag = Nvl(righe_fil(x_vuoto)(d_lab_cod), tp_num)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This mirrors Carica_Det_pr, using dts_det_al and the ZE_SCHEDA_LAB column. The same rule
    ''' holds: Tag is set even when no label is found.
    ''' </summary>
    Private Sub Carica_Det_al(ByVal lbl As Label, ByVal cmb As WebCombo)
        Dim filtro As String
        Dim righe_fil() As DataRow
        If Not dts_det Is Nothing Then
            If Not dts_det.Tables(obj_ut) Is Nothing Then
                filtro = "ZM_ID_DATA=" & lbl.Tag & ic_2
                righe_fil = dts_det.Tables(obj_ut).Select(filtro)
                If righe_fil.Length > x_vuoto Then
                    If Not dts_det_al Is Nothing Then
                        If Not dts_det_al.Tables(obj_det_al) Is Nothing Then
                            If dts_det_al.Tables(obj_det_al).Rows.Count > x_vuoto Then
                                Dim filtro_det_al As String = ic_1 & Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_str) & ic_2
                                Dim righe_det_al() As DataRow = dts_det_al.Tables(obj_det_al).Select(filtro_det_al)
                                If righe_det_al.Length > x_vuoto Then
                                    cmb.Text = CStr(Nvl(righe_det_al(x_vuoto)("ZE_SCHEDA_LAB"), tp_str))
                                End If
                            End If
                        End If
                    End If
                    cmb.Tag = Nvl(righe_fil(x_vuoto)(d_lab_cod), tp_num)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The saved value is converted with CInt and passed to Descr_tipo_a. Whatever that function
    ''' returns replaces the combo text.
    ''' </summary>
    Private Sub Carica_Det_tipo_a(ByVal lbl As Label, ByVal cmb As WebCombo)
        Dim filtro As String
        Dim righe_fil() As DataRow
        If Not dts_det Is Nothing Then
            If Not dts_det.Tables(obj_ut) Is Nothing Then
                filtro = "ZM_ID_DATA=" & lbl.Tag & ic_2
                righe_fil = dts_det.Tables(obj_ut).Select(filtro)
                If righe_fil.Length > x_vuoto Then
                    cmb.Text = Descr_tipo_a(CInt(Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num)))
                    cmb.Tag = Nvl(righe_fil(x_vuoto)(d_lab_cod), tp_num)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the same pattern as Carica_Det_tipo_a, with Descr_tipo_b supplying the description.
    ''' </summary>
    Private Sub Carica_Det_tipo_b(ByVal lbl As Label, ByVal cmb As WebCombo)
        Dim filtro As String
        Dim righe_fil() As DataRow
        If Not dts_det Is Nothing Then
            If Not dts_det.Tables(obj_ut) Is Nothing Then
                filtro = "ZM_ID_DATA=" & lbl.Tag & ic_2
                righe_fil = dts_det.Tables(obj_ut).Select(filtro)
                If righe_fil.Length > x_vuoto Then
                    cmb.Text = Descr_tipo_b(CInt(Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num)))
                    cmb.Tag = Nvl(righe_fil(x_vuoto)(d_lab_cod), tp_num)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the same pattern as Carica_Det_tipo_a, with Descr_tipo_c supplying the description.
    ''' </summary>
    Private Sub Carica_Det_tipo_c(ByVal lbl As Label, ByVal cmb As WebCombo)
        Dim filtro As String
        Dim righe_fil() As DataRow
        If Not dts_det Is Nothing Then
            If Not dts_det.Tables(obj_ut) Is Nothing Then
                filtro = "ZM_ID_DATA=" & lbl.Tag & ic_2
                righe_fil = dts_det.Tables(obj_ut).Select(filtro)
                If righe_fil.Length > x_vuoto Then
                    cmb.Text = Descr_tipo_c(CInt(Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num)))
                    cmb.Tag = Nvl(righe_fil(x_vuoto)(d_lab_cod), tp_num)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the same pattern as Carica_Det_tipo_a, with Descr_tipo_d supplying the description.
    ''' </summary>
    Private Sub Carica_Det_tipo_d(ByVal lbl As Label, ByVal cmb As WebCombo)
        Dim filtro As String
        Dim righe_fil() As DataRow
        If Not dts_det Is Nothing Then
            If Not dts_det.Tables(obj_ut) Is Nothing Then
                filtro = "ZM_ID_DATA=" & lbl.Tag & ic_2
                righe_fil = dts_det.Tables(obj_ut).Select(filtro)
                If righe_fil.Length > x_vuoto Then
                    cmb.Text = Descr_tipo_d(CInt(Nvl(righe_fil(x_vuoto)(d_lab_txt), tp_num)))
                    cmb.Tag = Nvl(righe_fil(x_vuoto)(d_lab_cod), tp_num)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' For text boxes, the saved text passes through a_p and is trimmed before display. The row's
    ''' code goes into txt.Tag, so the box carries its own code just as the combos do.
    ''' </summary>
    Private Sub Carica_Det2(ByVal lbl As Label, ByVal txt As TextBox)
        Dim filtro As String
        Dim righe_fil() As DataRow
        If Not dts_det Is Nothing Then
            If Not dts_det.Tables(obj_ut) Is Nothing Then
                filtro = "ZM_ID_DATA=" & lbl.Tag & ic_2
                righe_fil = dts_det.Tables(obj_ut).Select(filtro)
                If righe_fil.Length > x_vuoto Then
                    txt.Text = a_p(righe_fil(x_vuoto)(d_lab_txt)).Trim
                    txt.Tag = Nvl(righe_fil(x_vuoto)(d_lab_cod), tp_num)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keys whose code lies strictly between x_CRPL and x_CRMI get Handled = Not si_int. Every
    ''' other key gets Handled = si_int. So one range decides which characters the box accepts and
    ''' which it drops.
    ''' </summary>
    Private Sub txt_cf2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ri_cf.KeyPress
        If txt_ri_cf.Text.Length = Lg_cf2 Then
            If Asc(e.KeyChar) > x_CRPL And Asc(e.KeyChar) < x_CRMI Then
                e.Handled = Not si_int
            Else
                e.Handled = si_int
            End If
        Else
            If Asc(e.KeyChar) > x_CRPL And Asc(e.KeyChar) < x_CRMI Then
                e.Handled = Not si_int
            Else
                e.Handled = si_int
            End If
        End If
        ' This check runs after the range test and overrides it. A key with code x_NER always ends
        ' with the same Handled value as an in-range key.
        If Asc(e.KeyChar) = x_NER Then
            e.Handled = Not si_int
        End If

    End Sub

    ''' <summary>
    ''' The same keystroke rule as txt_ri_cf applies here. Any change to the range must be copied to
    ''' all three handlers to keep the boxes consistent.
    ''' </summary>
    Private Sub txt_cf6_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ri_cf2.KeyPress
        If txt_ri_cf2.Text.Length = Lg_cf2 Then
            If Asc(e.KeyChar) > x_CRPL And Asc(e.KeyChar) < x_CRMI Then
                e.Handled = Not si_int
            Else
                e.Handled = si_int
            End If
        Else
            If Asc(e.KeyChar) > x_CRPL And Asc(e.KeyChar) < x_CRMI Then
                e.Handled = Not si_int
            Else
                e.Handled = si_int
            End If
        End If
        ' As in the other two handlers, this runs last so that x_NER overrides the range decision.
        If Asc(e.KeyChar) = x_NER Then
            e.Handled = Not si_int
        End If
    End Sub
    ''' <summary>
    ''' The same keystroke rule as txt_ri_cf applies to txt_ri_cf3.
    ''' </summary>
    Private Sub txt_cf3_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ri_cf3.KeyPress
        If txt_ri_cf3.Text.Length = Lg_cf2 Then
            If Asc(e.KeyChar) > x_CRPL And Asc(e.KeyChar) < x_CRMI Then
                e.Handled = Not si_int
            Else
                e.Handled = si_int
            End If
        Else
            If Asc(e.KeyChar) > x_CRPL And Asc(e.KeyChar) < x_CRMI Then
                e.Handled = Not si_int
            Else
                e.Handled = si_int
            End If
        End If
        If Asc(e.KeyChar) = x_NER Then
            e.Handled = Not si_int
        End If
    End Sub

    ''' <summary>
    ''' KeyDown fires before the pressed character is inserted. So this uppercases only the text
    ''' already typed, and each new character is converted on the following keystroke.
    ''' </summary>
    Private Sub txt_cf3_KeyDown(sender As Object, e As System.EventArgs) Handles txt_ri_cf3.KeyDown
        txt_ri_cf3.Text = txt_ri_cf3.Text.ToUpper
    End Sub

    ''' <summary>
    ''' This is the same keystroke-delayed uppercasing, applied to txt_ri_cf2.
    ''' </summary>
    Private Sub txt_cf6_KeyDown(sender As Object, e As System.EventArgs) Handles txt_ri_cf2.KeyDown
        txt_ri_cf2.Text = txt_ri_cf2.Text.ToUpper
    End Sub

    ''' <summary>
    ''' This is the same keystroke-delayed uppercasing, applied to txt_ri_cf.
    ''' </summary>
    Private Sub txt_cf2_KeyDown(sender As Object, e As System.EventArgs) Handles txt_ri_cf.KeyDown
        txt_ri_cf.Text = txt_ri_cf.Text.ToUpper
    End Sub

    ''' <summary>
    ''' The chosen text is turned into a lookup key by X_cerca_par_ind. Each dependent list is
    ''' rebuilt only when that key is not blank. A blank key leaves cb_38_1 and cb_38_2 holding
    ''' their previous items.
    ''' </summary>
    Private Sub cmb_forma_liq_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmb_lbl_par.SelectedIndexChanged
        cb_38.Text = cmb_lbl_par.Text
        Dim idx_lng As String = X_cerca_par_ind(cmb_lbl_par.Text)

        If idx_lng.Trim.Length > x_vuoto Then
            Dim risp As String = Carica_par_ind(idx_lng)
        End If

        ' The key is looked up again from the same text, so both lists are always filtered by the
        ' same key.
        Dim idx_lng_al As String = X_cerca_par_ind(cmb_lbl_par.Text)

        If idx_lng_al.Trim.Length > x_vuoto Then
            Dim risp As String = Carica_par_al(idx_lng_al)
        End If
        ' This runs after the rebuild. When the selection sits at index x_vuoto, both dependent
        ' lists end up empty even if a key was found and rows were loaded.
        If cmb_lbl_par.SelectedIndex = x_vuoto Then
            cb_38_2.Items.Clear()
            cb_38_2.ItemData.Clear()
            cb_38_1.Items.Clear()
            cb_38_1.ItemData.Clear()

        End If
    End Sub

    ''' <summary>
    ''' The list is rebuilt as two parallel collections. The placeholder goes first, with an empty
    ''' ItemData, so each label in Items stays at the same index as its code in ItemData. Callers
    ''' that read ItemData by SelectedIndex rely on this alignment.
    ''' </summary>
    Private Function Carica_par_ind(ByVal idx_lng As String) As String
        If Not dts_det_pr Is Nothing Then
            cb_38_1.Items.Clear()
            cb_38_1.ItemData.Clear()
            Dim idx As Integer = cb_38_1.Items.Add(X_combo_value)
            cb_38_1.ItemData.Add("")
            If Not dts_det_pr.Tables(obj_det_pr) Is Nothing Then
                Dim rg As DataRow
                Dim i As Integer
                ' This is the same ic_1 & key & ic_2 filter that Carica_Det_pr uses when reloading
                ' a saved answer.
                Dim righe_det_pr() As DataRow = dts_det_pr.Tables(obj_det_pr).Select(ic_1 & idx_lng & ic_2)
                For i = 0 To righe_det_pr.Length - 1
                    rg = righe_det_pr(i)
                    ' Every matched row adds one label and one d_lab_cod code at the same
                    ' position. The placeholder shifts both collections by one entry equally.
                    idx = cb_38_1.Items.Add(Nvl(rg("ZG_NAT_LEG_LAB"), tp_str))
                    idx = cb_38_1.ItemData.Add(Nvl(rg(d_lab_cod), tp_num))
                Next
            End If
        End If
        ' This selection step runs even when dts_det_pr is Nothing. It then applies to whatever
        ' items the list already held. A count of X_Un selects index x_vero; any other non-empty
        ' count selects x_vuoto.
        If cb_38_1.Items.Count = X_Un Then
            cb_38_1.SelectedIndex = x_vero
        ElseIf cb_38_1.Items.Count > x_vuoto Then
            cb_38_1.SelectedIndex = x_vuoto
        End If
    End Function

    ''' <summary>
    ''' This is built like Carica_par_ind, with the placeholder keeping Items and ItemData aligned.
    ''' The ItemData here stores d_lab_value rather than d_lab_cod.
    ''' </summary>
    Private Function Carica_par_al(ByVal idx_lng_al As String) As String
        If Not dts_det_al Is Nothing Then
            cb_38_2.Items.Clear()
            cb_38_2.ItemData.Clear()
            cb_38_2.Items.Add(X_combo_value)
            cb_38_2.ItemData.Add("")
            If Not dts_det_al.Tables(obj_det_al) Is Nothing Then
                Dim rg As DataRow
                Dim i As Integer
                Dim righe_det_al() As DataRow = dts_det_al.Tables(obj_det_al).Select(ic_1 & idx_lng_al & ic_2)
                Dim idx As Integer
                For i = 0 To righe_det_al.Length - 1
                    rg = righe_det_al(i)
                    idx = cb_38_2.Items.Add(Nvl(rg("ZE_SCHEDA_LAB"), tp_str))
                    ' Each label and its d_lab_value are added together, so the two collections
                    ' grow in step.
                    idx = cb_38_2.ItemData.Add(Nvl(rg(d_lab_value), tp_num))
                Next
            End If
            ' The index is set to X_Un when at least one row matched, otherwise to the placeholder,
            ' and only when dts_det_al exists. Carica_par_ind, by contrast, chooses its index from
            ' the item count.
            If cb_38_2.Items.Count > X_Un Then
                cb_38_2.SelectedIndex = X_Un
            Else
                cb_38_2.SelectedIndex = x_vuoto
            End If
        End If
    End Function

End Class
