Imports System
Imports System.Data.SqlClient
Imports Brasatia.Web.WebUtil23AC
Imports nrtftree_library
Imports W23ACEntity
Imports W23ACBLL
Imports WebWinFormsUI.Docking
Imports BrasatiaException
Imports System.Security.Cryptography
Imports WebControlCS
Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the answer field each time it loses focus by running a fixed sequence of rule blocks.
    ''' Each block combines the report-type radio button, the product radio button, the entity-type
    ''' and social-object combo boxes, and a keyword test on the answer text. A matching block
    ''' brings a tab into view, then, when the answer is non-blank and the keyword test applies,
    ''' shows a Yes/No warning titled anivcliente2 and puts focus back in tx_Response. Because each
    ''' warning ends with Exit Sub, at most one warning appears per Leave, and earlier blocks take
    ''' precedence over later ones. Whichever button the user presses, the handler behaves the same
    ''' way.
    ''' </summary>
    Private Sub ajj(ByVal e As Object, ByVal i As EventArgs) Handles _
        tx_Response.Leave
        ' This check runs before any selection-based rule, so an answer that mentions disability
        ' is flagged whatever report type, product or entity is chosen. The test lowercases the
        ' answer and matches substrings, so "Discapacitados" also matches "discapacitado".
        If (Me.tx_Response.Text.ToLower.Contains(Discapacidad) Or Me.tx_Response.Text.ToLower.Contains("discapacitado")) Then
            Me.TabControl1.SelectTab(calculo)
            If Me.tx_Response.Text.Trim.Length > 0 Then
                MessageBox.Show(Quisdatos, anivcliente2, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                ' Exiting here stops the later blocks from moving the view away from the calculo
                ' tab and from showing a second warning.
                Me.tx_Response.Focus()
                Exit Sub
            End If
        End If
        ' The tab switches as soon as the radio buttons match, even when the entity and object
        ' checks below fail and no warning follows, so a later block may switch it again. Both
        ' sides are lowercased, so "Compañía de Financiamiento" matches the literal.
        If (Me.rb_informativode.Checked = True) And (Me.rb_Cuentasplazo.Checked = True Or Me.rb_seguroalpla.Checked = True) Then
            Me.TabControl1.SelectTab(respuesta)
            If (Me.cb_tipo_ent.Text.ToLower = entidadfinanciera Or Me.cb_tipo_ent.Text.ToLower = "compañía de financiamiento") And _
            (Me.cb_objsocial.Text.ToLower = cambiarioalper Or Me.cb_objsocial.Text.ToLower = actcambiarioalper) Then
                ' Blank or whitespace-only answers never trigger this warning. The "informar" test
                ' is a case-insensitive substring match, so "Informaré" also counts.
                If Me.tx_Response.Text.Trim.Length > 0 Then
                    If Me.tx_Response.Text.ToLower.Contains("informar") Then
                        MessageBox.Show(conf_inf_nomb, anivcliente2, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        Me.tx_Response.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' This is the same rule as the rb_informativode block, applied to rb_desagrupadoxc with
        ' either product. It warns only when the answer mentions "informar".
        If Me.rb_desagrupadoxc.Checked = True And (Me.rb_Cuentasplazo.Checked = True Or Me.rb_seguroalpla.Checked = True) Then
            Me.TabControl1.SelectTab(respuesta)
            If (Me.cb_tipo_ent.Text.ToLower = entidadfinanciera Or Me.cb_tipo_ent.Text.ToLower = "compañía de financiamiento") And _
                (Me.cb_objsocial.Text.ToLower = cambiarioalper Or Me.cb_objsocial.Text.ToLower = actcambiarioalper) Then
                If Me.tx_Response.Text.Trim.Length > 0 Then
                    If Me.tx_Response.Text.ToLower.Contains("informar") Then
                        MessageBox.Show(conf_inf_nomb, anivcliente2, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        Me.tx_Response.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' Unlike the blocks above, the tab switches only when the entity and object also match,
        ' and the warning fires when the answer lacks "dólar". Example: rb_desagrupadoxc and
        ' rb_Cuentasplazo are checked, the entity is "Compañía de financiamiento", the object is
        ' "distintas de" and the answer is "saldo en pesos". The block at 42 selects the respuesta
        ' tab but finds no "informar", so this block warns with conf_inf_nomb_pl.
        If Me.rb_desagrupadoxc.Checked = True And Me.rb_Cuentasplazo.Checked = True Then
            If (Me.cb_tipo_ent.Text.ToLower = entidadfinanciera Or Me.cb_tipo_ent.Text.ToLower = "compañía de financiamiento") And _
                (Me.cb_objsocial.Text.ToLower = cambiarioalper Or Me.cb_objsocial.Text.ToLower = actcambiarioalper Or _
                Me.cb_objsocial.Text.ToLower = "distintas de" Or Me.cb_objsocial.Text.ToLower = "actividad cambiario de personas") Then
                Me.TabControl1.SelectTab(respuesta)
                If Me.tx_Response.Text.Trim.Length > 0 Then
                    If Not Me.tx_Response.Text.ToLower.Contains("dólar") Then
                        MessageBox.Show(conf_inf_nomb_pl, anivcliente2, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        Me.tx_Response.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' Only the "compañía de financiamiento" entity type qualifies here, and the warning uses
        ' the conf_inf_nomb_ec text.
        If Me.rb_desagrupadosd.Checked = True And Me.rb_seguroalpla.Checked = True Then
            If Me.cb_tipo_ent.Text.ToLower = "compañía de financiamiento" And _
                (Me.cb_objsocial.Text.ToLower = cambiarioalper Or Me.cb_objsocial.Text.ToLower = actcambiarioalper) Then
                Me.TabControl1.SelectTab(respuesta)
                If Me.tx_Response.Text.Trim.Length > 0 Then
                    If Me.tx_Response.Text.ToLower.Contains("informar") Then
                        MessageBox.Show(conf_inf_nomb_ec, anivcliente2, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        Me.tx_Response.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' These comparisons trim but do not lowercase, so they are case-sensitive: a combo box
        ' showing "Compañía de financiamiento" does not match. The warning fires when the answer
        ' contains "vacío".
        If Me.rb_desagrupadosd.Checked = True And Me.rb_seguroalpla.Checked = True And Me.cb_tipo_ent.Text.Trim = "compañía de financiamiento" And _
            (Me.cb_objsocial.Text.Trim = "actividad cambiario de personas" Or Me.cb_objsocial.Text.Trim = ",") Then
            Me.TabControl1.SelectTab(respuesta)
            If Me.tx_Response.Text.Trim.Length > 0 Then
                If Me.tx_Response.Text.ToLower.Contains("vacío") Then
                    MessageBox.Show(conf_inf_nomb_ec, anivcliente2, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Me.tx_Response.Focus()
                    Exit Sub
                End If
            End If
        End If
        ' The rb_noobligadodc rules also accept "establecimiento de crédito" as an entity type.
        ' They compare the trimmed text exactly, so letter case must match the literals.
        If Me.rb_noobligadodc.Checked = True And (Me.rb_Cuentasplazo.Checked = True Or Me.rb_seguroalpla.Checked = True) And _
            (Me.cb_tipo_ent.Text.Trim = entidadfinanciera Or Me.cb_tipo_ent.Text.Trim = "compañía de financiamiento" Or Me.cb_tipo_ent.Text.Trim = "establecimiento de crédito") And _
            (Me.cb_objsocial.Text.Trim = actcambiarioalper Or Me.cb_objsocial.Text.Trim = cambiarioalper) Then
            Me.TabControl1.SelectTab(respuesta)
            If Me.tx_Response.Text.Trim.Length > 0 Then
                If Me.tx_Response.Text.ToLower.Contains("informar") Then
                    MessageBox.Show(conf_inf_nomb, anivcliente2, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Me.tx_Response.Focus()
                    Exit Sub
                End If
            End If
        End If
        If Me.rb_noobligadodc.Checked = True And (Me.rb_Cuentasplazo.Checked = True Or Me.rb_seguroalpla.Checked = True) And _
            (Me.cb_tipo_ent.Text.Trim = entidadfinanciera Or Me.cb_tipo_ent.Text.Trim = "compañía de financiamiento" Or Me.cb_tipo_ent.Text.Trim = "establecimiento de crédito") And _
            (Me.cb_objsocial.Text.Trim = actcambiarioalper Or Me.cb_objsocial.Text.Trim = cambiarioalper) Then
            Me.TabControl1.SelectTab(respuesta)
            If Me.tx_Response.Text.Trim.Length > 0 Then
                If Me.tx_Response.Text.ToLower.Contains("informar") Then
                    MessageBox.Show(conf_inf_nomb, anivcliente2, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Me.tx_Response.Focus()
                    Exit Sub
                End If
            End If
        End If
        ' This rule applies to the term-account product only, and accepts two of the three entity
        ' types. It warns when the answer does not mention "dólar".
        If Me.rb_noobligadodc.Checked = True And Me.rb_Cuentasplazo.Checked = True And _
            (Me.cb_tipo_ent.Text.Trim = entidadfinanciera Or Me.cb_tipo_ent.Text.Trim = "compañía de financiamiento") And _
            (Me.cb_objsocial.Text.Trim = "distintas de" Or Me.cb_objsocial.Text.Trim = "actividad cambiario de personas") Then
            Me.TabControl1.SelectTab(respuesta)
            If Me.tx_Response.Text.Trim.Length > 0 Then
                If Not Me.tx_Response.Text.ToLower.Contains("dólar") Then
                    MessageBox.Show(conf_inf_nomb_pl, anivcliente2, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Me.tx_Response.Focus()
                    Exit Sub
                End If
            End If
        End If
        ' For the insurance product with one of the listed entity types and objects, an answer
        ' that mentions "soporte" triggers the conf_inf_nomb_pr_2 warning.
        If Me.rb_noobligadodc.Checked = True And Me.rb_seguroalpla.Checked = True And _
            (Me.cb_tipo_ent.Text.Trim = entidadfinanciera Or Me.cb_tipo_ent.Text.Trim = "compañía de financiamiento" Or Me.cb_tipo_ent.Text.Trim = "establecimiento de crédito") And _
            (Me.cb_objsocial.Text.Trim = "distintas de" Or Me.cb_objsocial.Text.Trim = "actividad cambiario de personas") Then
            Me.TabControl1.SelectTab(respuesta)
            If Me.tx_Response.Text.Trim.Length > 0 Then
                If Me.tx_Response.Text.ToLower.Contains("soporte") Then
                    MessageBox.Show(conf_inf_nomb_pr_2, anivcliente2, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Me.tx_Response.Focus()
                    Exit Sub
                End If
            End If
        End If
        If Me.rb_noobligadodc.Checked = True And Me.rb_seguroalpla.Checked = True And _
            (Me.cb_tipo_ent.Text.Trim = entidadfinanciera Or Me.cb_tipo_ent.Text.Trim = "compañía de financiamiento") And _
            (Me.cb_objsocial.Text.Trim = "distintas de" Or Me.cb_objsocial.Text.Trim = "actividad cambiario de personas") Then
            Me.TabControl1.SelectTab(respuesta)
            If Me.tx_Response.Text.Trim.Length <= 0 Then
                If Me.tx_Response.Text.ToLower.Contains("soporte") Then
                    MessageBox.Show(conf_inf_dev, anivcliente2, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Me.tx_Response.Focus()
                    Exit Sub
                End If
            End If
        End If
        ' This is the only rule tied to rb_persona_nat. It requires the exact trimmed entity
        ' "compañía de financiamiento" and the object "distintas de".
        If Me.rb_noobligadodc.Checked = True And Me.rb_persona_nat.Checked = True And Me.cb_tipo_ent.Text.Trim = "compañía de financiamiento" And _
            Me.cb_objsocial.Text.Trim = "distintas de" Then
            Me.TabControl1.SelectTab(respuesta)
            If (Me.tx_Response.Text.Trim.Length > 0) Then
                If Not Me.tx_Response.Text.ToLower.Contains("vacío") Then
                    MessageBox.Show(conf_inf_noobl, anivcliente2, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Me.tx_Response.Focus()
                    Exit Sub
                End If
            End If
        End If
    End Sub
End Class
