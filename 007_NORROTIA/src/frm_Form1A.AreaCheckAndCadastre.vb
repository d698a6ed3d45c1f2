Imports System.Data.OleDb
Imports WebControlCS
Imports System.Xml.Serialization
Imports W23ACBLL
Imports W23ACEntity
Imports FormContCS
Imports WebUtilCs
Imports RegistrationCommn
Imports Brasatia.Web.WebApp

Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the area-difference text box when it loses focus, copies an origin combo's text
    ''' into a second combo, and shows a wait window around a cadastral lookup. The Leave handler
    ''' runs a fixed sequence of rules. Each rule combines radio-button states with the municipal
    ''' and concentration combo texts. The first rule whose text test fires switches tab, warns,
    ''' returns focus to TX_acres and stops. The frm field is shared state: each button click
    ''' creates a new wait window in it and disposes it at the end.
    ''' </summary>
    Private frm As frm_wait
    Private Delegate Sub t()
    ''' <summary>
    ''' Rules run top to bottom, and each one that warns ends with Exit Sub, so at most one message
    ''' appears per Leave. A rule's SelectTab call runs whenever its outer conditions match, even
    ''' when no warning follows, so the tab left showing is that of the last matched rule. And and
    ''' Or here do not short-circuit, so every operand of each condition is evaluated.
    ''' </summary>
    Private Sub DifAcres(ByVal e As Object, ByVal i As System.EventArgs) Handles TX_acres.Leave
        ' Lower-casing makes the match case-insensitive: "Fomento" becomes "fomento", which
        ' contains "men", so tab 0 is selected and the user is warned, while "12,50" contains
        ' neither and falls through to the next rules.
        If CType(TX_acres, TextBox).Text.ToLower.Contains("men") Or CType(TX_acres, TextBox).Text.ToLower.Contains("foment") Then
            TabControl1.SelectTab(0)
            If CType(TX_acres, TextBox).Text.Trim.Length > 0 Then
                MessageBox.Show("Campo Diferencia de cabida a inscribir no es numerico. Porfavor Compruebe si en el Promovido, Afectada o Finca Aportada", Globals.msj_aplicación, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Calling Focus inside the Leave handler puts the user back in the field they just
                ' left, and Exit Sub keeps any later rule from showing a second message.
                CType(TX_acres, Control).Focus()
                Exit Sub
            End If
        End If
        ' This rule applies when concentration mode is chosen with either zone radio, and the tab
        ' switches before the combo test. Example: municipal "Membrilla" lowers to "membrilla" and
        ' concentration "Terreros" lowers to "terreros", so the text "no ajusta", which contains
        ' "no", raises the FINCA APORTADA warning.
        If RB_concentrar.Checked And (RB_sanjuan_membrilla.Checked Or RB_terreros.Checked) Then
            TabControl1.SelectTab(2)
            If (CType(CB_municipal, ComboBox).Text.ToLower = "ciudad real" Or CType(CB_municipal, ComboBox).Text.ToLower = "membrilla") And (CType(CB_concentrar, ComboBox).Text.ToLower = "san juan de la vega" Or CType(CB_concentrar, ComboBox).Text.ToLower = "terreros") Then
                If CType(TX_acres, TextBox).Text.Trim.Length > 0 Then
                    If CType(TX_acres, TextBox).Text.ToLower.Contains("no") Then
                        MessageBox.Show("Existe Diferencia de Cabida a inscribir FINCA APORTADA. Compruebe si la opcion de ajuste a cabida es SI.", Globals.msj_aplicación, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CType(TX_acres, Control).Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' Same combo and text test as the previous rule, but for the area-adjustment radio, and it
        ' selects tab 5 instead of tab 2.
        If RB_ajuste_cabida.Checked And (RB_sanjuan_membrilla.Checked Or RB_terreros.Checked) Then
            TabControl1.SelectTab(5)
            If (CType(CB_municipal, ComboBox).Text.ToLower = "ciudad real" Or CType(CB_municipal, ComboBox).Text.ToLower = "membrilla") And (CType(CB_concentrar, ComboBox).Text.ToLower = "san juan de la vega" Or CType(CB_concentrar, ComboBox).Text.ToLower = "terreros") Then
                If CType(TX_acres, TextBox).Text.Trim.Length > 0 Then
                    If CType(TX_acres, TextBox).Text.ToLower.Contains("no") Then
                        MessageBox.Show("Existe Diferencia de Cabida a inscribir FINCA APORTADA. Compruebe si la opcion de ajuste a cabida es SI.", Globals.msj_aplicación, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CType(TX_acres, Control).Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' This rule accepts two more concentration values, la solana and fernancaballero, and
        ' inverts the text test: any non-empty text lacking "si" warns. Example: "no" lacks "si"
        ' and warns, while "si procede" passes. Contains also matches "si" inside longer words, so
        ' such text passes too.
        If RB_ajuste_cabida.Checked And RB_sanjuan_membrilla.Checked Then
            If (CType(CB_municipal, ComboBox).Text.ToLower = "ciudad real" Or CType(CB_municipal, ComboBox).Text.ToLower = "membrilla") And (CType(CB_concentrar, ComboBox).Text.ToLower = "san juan de la vega" Or CType(CB_concentrar, ComboBox).Text.ToLower = "terreros" Or CType(CB_concentrar, ComboBox).Text.ToLower = "la solana" Or CType(CB_concentrar, ComboBox).Text.ToLower = "fernancaballero") Then
                TabControl1.SelectTab(5)
                If CType(TX_acres, TextBox).Text.Trim.Length > 0 Then
                    If Not CType(TX_acres, TextBox).Text.ToLower.Contains("si") Then
                        MessageBox.Show("Existe Diferencia de Cabida a inscribir PROMOVIDO. Compruebe si la opcion es AYUNTAMIENTO DE CIUDAD REAL.", Globals.msj_aplicación, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CType(TX_acres, Control).Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' Only the municipality membrilla qualifies here, and the tab changes only after the combo
        ' test passes, unlike the first two rules.
        If RB_noajuste_cabida.Checked And RB_terreros.Checked Then
            If CType(CB_municipal, ComboBox).Text.ToLower = "membrilla" And (CType(CB_concentrar, ComboBox).Text.ToLower = "san juan de la vega" Or CType(CB_concentrar, ComboBox).Text.ToLower = "terreros") Then
                TabControl1.SelectTab(2)
                If CType(TX_acres, TextBox).Text.Trim.Length > 0 Then
                    If CType(TX_acres, TextBox).Text.ToLower.Contains("no") Then
                        MessageBox.Show("Existe Diferencia de Cabida a inscribir PROMOVIDO. Compruebe si la opcion de ajuste a cabida es SI.", Globals.msj_aplicación, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CType(TX_acres, Control).Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' From here on, the combo texts are compared after Trim without lowering case, so
        ' "Membrilla" with a capital letter does not equal "membrilla" and the rule is skipped.
        ' This rule warns only on text containing "menos".
        If RB_noajuste_cabida.Checked And RB_terreros.Checked And CType(CB_municipal, ComboBox).Text.Trim = "membrilla" And (CType(CB_concentrar, ComboBox).Text.Trim = "fernancaballero" Or CType(CB_concentrar, ComboBox).Text.Trim = "la solana") Then
            TabControl1.SelectTab(5)
            If CType(TX_acres, TextBox).Text.Trim.Length > 0 Then
                If CType(TX_acres, TextBox).Text.ToLower.Contains("menos") Then
                    MessageBox.Show("Existe Diferencia de Cabida a inscribir PROMOVIDO. Compruebe si la opcion de ajuste a cabida es SI.", Globals.msj_aplicación, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    CType(TX_acres, Control).Focus()
                    Exit Sub
                End If
            End If
        End If
        ' In the ayuntamiento rules, fernancaballero is also accepted as a municipality alongside
        ' ciudad real and membrilla.
        If RB_ayuntamiento.Checked And (RB_sanjuan_membrilla.Checked Or RB_terreros.Checked) And (CType(CB_municipal, ComboBox).Text.Trim = "ciudad real" Or CType(CB_municipal, ComboBox).Text.Trim = "membrilla" Or CType(CB_municipal, ComboBox).Text.Trim = "fernancaballero") And (CType(CB_concentrar, ComboBox).Text.Trim = "terreros" Or CType(CB_concentrar, ComboBox).Text.Trim = "san juan de la vega") Then
            TabControl1.SelectTab(2)
            If CType(TX_acres, TextBox).Text.Trim.Length > 0 Then
                If CType(TX_acres, TextBox).Text.ToLower.Contains("no") Then
                    MessageBox.Show("Existe Diferencia de Cabida a inscribir FINCA APORTADA. Compruebe si la opcion de ajuste a cabida es SI.", Globals.msj_aplicación, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    CType(TX_acres, Control).Focus()
                    Exit Sub
                End If
            End If
        End If
        If RB_ayuntamiento.Checked And (RB_sanjuan_membrilla.Checked Or RB_terreros.Checked) And (CType(CB_municipal, ComboBox).Text.Trim = "ciudad real" Or CType(CB_municipal, ComboBox).Text.Trim = "membrilla" Or CType(CB_municipal, ComboBox).Text.Trim = "fernancaballero") And (CType(CB_concentrar, ComboBox).Text.Trim = "terreros" Or CType(CB_concentrar, ComboBox).Text.Trim = "san juan de la vega") Then
            TabControl1.SelectTab(2)
            If CType(TX_acres, TextBox).Text.Trim.Length > 0 Then
                If CType(TX_acres, TextBox).Text.ToLower.Contains("no") Then
                    MessageBox.Show("Existe Diferencia de Cabida a inscribir FINCA APORTADA. Compruebe si la opcion de ajuste a cabida es SI.", Globals.msj_aplicación, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    CType(TX_acres, Control).Focus()
                    Exit Sub
                End If
            End If
        End If
        ' Same inverted "si" test as the earlier adjustment rule, restricted to the first zone
        ' radio and to the la solana or fernancaballero concentrations.
        If RB_ayuntamiento.Checked And RB_sanjuan_membrilla.Checked And (CType(CB_municipal, ComboBox).Text.Trim = "ciudad real" Or CType(CB_municipal, ComboBox).Text.Trim = "membrilla") And (CType(CB_concentrar, ComboBox).Text.Trim = "la solana" Or CType(CB_concentrar, ComboBox).Text.Trim = "fernancaballero") Then
            TabControl1.SelectTab(2)
            If CType(TX_acres, TextBox).Text.Trim.Length > 0 Then
                If Not CType(TX_acres, TextBox).Text.ToLower.Contains("si") Then
                    MessageBox.Show("Existe Diferencia de Cabida a inscribir PROMOVIDO. Compruebe si la opcion es AYUNTAMIENTO DE CIUDAD REAL.", Globals.msj_aplicación, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    CType(TX_acres, Control).Focus()
                    Exit Sub
                End If
            End If
        End If
        ' Any non-empty text containing "men", such as "menos 3 m2", warns with the message that
        ' names both municipalities.
        If RB_ayuntamiento.Checked And RB_terreros.Checked And (CType(CB_municipal, ComboBox).Text.Trim = "ciudad real" Or CType(CB_municipal, ComboBox).Text.Trim = "membrilla" Or CType(CB_municipal, ComboBox).Text.Trim = "fernancaballero") And (CType(CB_concentrar, ComboBox).Text.Trim = "la solana" Or CType(CB_concentrar, ComboBox).Text.Trim = "fernancaballero") Then
            TabControl1.SelectTab(2)
            If CType(TX_acres, TextBox).Text.Trim.Length > 0 Then
                If CType(TX_acres, TextBox).Text.ToLower.Contains("men") Then
                    MessageBox.Show("Existe Diferencia de Cabida a Inscribir PROMOVIDO. Compruebe si la opcion es AYUNTAMIENTO DE CIUDAD REAL o MEMBRILLA.", Globals.msj_aplicación, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    CType(TX_acres, Control).Focus()
                    Exit Sub
                End If
            End If
        End If
        If RB_ayuntamiento.Checked And RB_terreros.Checked And (CType(CB_municipal, ComboBox).Text.Trim = "ciudad real" Or CType(CB_municipal, ComboBox).Text.Trim = "membrilla") And (CType(CB_concentrar, ComboBox).Text.Trim = "la solana" Or CType(CB_concentrar, ComboBox).Text.Trim = "fernancaballero") Then
            TabControl1.SelectTab(2)
            If CType(TX_acres, TextBox).Text.Trim.Length <= 0 Then
                If CType(TX_acres, TextBox).Text.ToLower.Contains("men") Then
                    MessageBox.Show("Existe Diferencia de Cabida a Inscribir PROMOVIDO. Compruebe si la opcion es AYUNTAMIENTO DE CIUDAD REAL o MEMBRILLA.", Globals.msj_aplicación, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    CType(TX_acres, Control).Focus()
                    Exit Sub
                End If
            End If
        End If
        ' This is the only rule tied to RB_san_alcazar and the only one that selects tab 4.
        If RB_ayuntamiento.Checked And RB_san_alcazar.Checked And CType(CB_municipal, ComboBox).Text.Trim = "membrilla" And CType(CB_concentrar, ComboBox).Text.Trim = "la solana" Then
            TabControl1.SelectTab(4)
            If CType(TX_acres, TextBox).Text.Trim.Length > 0 Then
                If Not CType(TX_acres, TextBox).Text.ToLower.Contains("si") Then
                    MessageBox.Show("Existe Diferencia de Cabida a inscribir PROMOVIDO. Compruebe si la opcion es AYUNTAMIENTO DE SAN JUAN DE LA VEGA.", Globals.msj_aplicación, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    CType(TX_acres, Control).Focus()
                    Exit Sub
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the displayed text, not the selected index, and only while RB_igual_afectada is
    ''' checked; when it is unchecked, CB_afectada keeps whatever it held. A change of the origin's
    ''' selection is the only trigger, so checking the radio later copies nothing until the next
    ''' selection change.
    ''' </summary>
    Private Sub CB_afectada_origen_SelectedIndexChanged(ByVal e As Object, ByVal i As System.EventArgs) Handles CB_afectada_origen.SelectedIndexChanged
        If CType(RB_igual_afectada, RadioButton).Checked Then
            CType(CB_afectada, ComboBox).Text = CType(CB_afectada_origen, ComboBox).Text
        End If
    End Sub
    ''' <summary>
    ''' frm is replaced with a new wait window on every click.
    ''' </summary>
    Private Sub ObtenerDatosCatastro(ByVal e As Object, ByVal i As System.EventArgs) Handles BTN_CATASTRO.Click
        Try
            frm = New frm_wait()
            frm.Show()
            ' DoEvents lets the newly shown wait window paint before the lookup runs on the UI
            ' thread and holds up message processing.
            Application.DoEvents()
            ' The wait window is closed explicitly only when the lookup returns True.
            If Obtener_DatosxReferencia("", "", "") Then
                frm.Close()
                MessageBox.Show("")
            End If
            Application.DoEvents()
            ' Dispose runs for either result, so the window also goes away when the lookup returns
            ' False. If an exception is thrown, control jumps to the Catch, which disposes the
            ' window and shows the error.
            frm.Dispose()
        Catch ex As Exception
            If frm IsNot Nothing Then frm.Dispose()
            MessageBox.Show(ex.Message, Globals.msj_aplicación, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
