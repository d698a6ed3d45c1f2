Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the table reached through fsj.Tables(A.k.sj(408567)) holds at least
    ''' one row matching a filter built from the Tags of two text boxes. Any absent piece before
    ''' the search ends with False instead of an exception.
    ''' </summary>
    Private Function aaql() As Boolean
        ' Assigning to the function name sets the default result, so every path that skips the
        ' search returns False.
        aaql = False

        ' The Nothing test must come first, because reading Tables from a Nothing data set
        ' would throw.
        If Not fsj Is Nothing Then
            ' An empty Tables collection means nothing has been loaded, so the lookup and
            ' search are skipped.
            If fsj.Tables.Count > 0 Then

                ' A name lookup in a DataTableCollection yields Nothing for an absent table,
                ' and that case is caught here before Select is called. The same lookup is
                ' repeated on the next line, so the table is located twice.
                If fsj.Tables(A.k.sj(408567)) Is Nothing = False Then

                    ' The filter is A.k.sj(439291), then the first box's Tag, then the second
                    ' box's Tag with no separator, then A.k.sj(439310). Both Tags must be set,
                    ' since ToString on a Nothing Tag throws. The joined text must also be a
                    ' valid DataTable expression, or Select throws.
                    Dim fsjRow() As DataRow = fsj.Tables(A.k.sj(408567)).Select(A.k.sj(439291) & GetTextBox_Buchi_Azioni_Aumento_Previsto.Tag.ToString & GetTextBox_Azioni_Avente_Valore_Nominale_Inespresso.Tag.ToString & A.k.sj(439310))

                    ' Any number of matches counts, so a duplicated record still gives True
                    ' and zero matches keeps the default False.
                    If fsjRow.Length > 0 Then
                        aaql = True
                    End If

                End If

            End If

        End If

    End Function

    ''' <summary>
    ''' Fires on every typed character and on any programmatic change to the first savings box,
    ''' so the totals track typing live. Both totals are computed from the input boxes, never
    ''' from each other, so the two assignments could be swapped without changing the result.
    ''' </summary>
    Private Sub TextBox_Azioni_Di_Risparmio_03_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GetTextBox_Azioni_Di_Risparmio_03.TextChanged
        ' Ten boxes are summed through Val, which reads the leading number and stops at the
        ' first character it cannot use. Empty text counts as 0, "12abc" as 12, and embedded
        ' blanks are skipped, so "1 2" gives 12. Only a period is taken as decimal point, so
        ' "1,5" gives 1. The Double sum becomes text on assignment.
        CType(GetTextBox_TOTALE_Azioni_Di_Risparmio_03_Numero_Azioni, TextBox).Text = Val((CType(GetTextBox_Azioni_Di_Risparmio_03, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_50, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_51, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_52, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_53, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_54, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_55, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_56, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_57, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Interamente_Liberate_Soci, TextBox).Text))
        ' Net total = ordinary box + the same ten savings boxes − the four own-share boxes.
        ' Example: ordinary 1000, savings 03 = 200 and 50 = 50, own shares 30 and 20 gives
        ' 1000 + 250 − 50 = 1200. If own shares exceed the rest, a negative number is shown as
        ' is.
        CType(GetTextBox_TOTALE_Azioni_Ordinarie_05_Numero_Azioni, TextBox).Text = Val((CType(GetTextBox_Azioni_Ordinarie_05, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Risparmio_03, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_50, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_51, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_52, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_53, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_54, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_55, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_56, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_57, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Interamente_Liberate_Soci, TextBox).Text)) - (Val((CType(GetTextBox_Nume_Delle_Azioni_Proprie_Possedute, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_62, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_64, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_66, TextBox).Text)))
    End Sub

    ''' <summary>
    ''' An edit to the first own-share box changes the own-share total and the net total. The
    ''' savings total does not depend on this box, so it is not touched here.
    ''' </summary>
    Private Sub TextBox_Nume_Delle_Azioni_Proprie_Possedute_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GetTextBox_Nume_Delle_Azioni_Proprie_Possedute.TextChanged
        ' Sums the four own-share boxes. With 30 and 20 entered and the other two blank, it
        ' shows 50.
        CType(GetTextBox_TOTALE_Azioni_Proprie_68_69, TextBox).Text = Val((CType(GetTextBox_Nume_Delle_Azioni_Proprie_Possedute, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_62, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_64, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_66, TextBox).Text))
        ' The own-share sum is computed again inline rather than read back from the total box
        ' set just above. The net figure therefore stays correct even if that total box is
        ' edited by hand or its text is formatted differently.
        CType(GetTextBox_TOTALE_Azioni_Ordinarie_05_Numero_Azioni, TextBox).Text = Val((CType(GetTextBox_Azioni_Ordinarie_05, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Risparmio_03, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_50, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_51, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_52, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_53, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_54, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_55, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_56, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_57, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Interamente_Liberate_Soci, TextBox).Text)) - (Val((CType(GetTextBox_Nume_Delle_Azioni_Proprie_Possedute, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_62, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_64, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_66, TextBox).Text)))
    End Sub

    ''' <summary>
    ''' Savings box 50 triggers the same pair of recomputations as the first savings box. The
    ''' handlers for boxes 50 to 54 differ only in their Handles clause.
    ''' </summary>
    Private Sub TextBox_Azioni_Di_Rispar_50_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GetTextBox_Azioni_Di_Rispar_50.TextChanged
        ' Each handler holds its own copy of this ten-box list. Adding or removing a savings
        ' box means changing every copy, and the net formulas too. Otherwise the totals would
        ' depend on which box was edited last.
        CType(GetTextBox_TOTALE_Azioni_Di_Risparmio_03_Numero_Azioni, TextBox).Text = Val((CType(GetTextBox_Azioni_Di_Risparmio_03, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_50, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_51, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_52, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_53, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_54, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_55, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_56, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_57, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Interamente_Liberate_Soci, TextBox).Text))
        ' Example: ordinary blank, savings 50 = 10 and everything else blank gives 0 + 10 − 0
        ' = 10.
        CType(GetTextBox_TOTALE_Azioni_Ordinarie_05_Numero_Azioni, TextBox).Text = Val((CType(GetTextBox_Azioni_Ordinarie_05, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Risparmio_03, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_50, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_51, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_52, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_53, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_54, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_55, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_56, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_57, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Interamente_Liberate_Soci, TextBox).Text)) - (Val((CType(GetTextBox_Nume_Delle_Azioni_Proprie_Possedute, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_62, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_64, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_66, TextBox).Text)))
    End Sub

    ''' <summary>
    ''' Handler for savings box 51, with the same two recomputations as box 50.
    ''' </summary>
    Private Sub TextBox_Azioni_Di_Rispar_51_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GetTextBox_Azioni_Di_Rispar_51.TextChanged
        ' Example: 03 = 100 and 51 = 25, rest blank, gives a savings total of 125.
        CType(GetTextBox_TOTALE_Azioni_Di_Risparmio_03_Numero_Azioni, TextBox).Text = Val((CType(GetTextBox_Azioni_Di_Risparmio_03, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_50, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_51, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_52, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_53, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_54, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_55, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_56, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_57, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Interamente_Liberate_Soci, TextBox).Text))
        ' Uses the same 125 with ordinary 500 and own shares 5 entered in box 62: 500 + 125 −
        ' 5 = 620.
        CType(GetTextBox_TOTALE_Azioni_Ordinarie_05_Numero_Azioni, TextBox).Text = Val((CType(GetTextBox_Azioni_Ordinarie_05, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Risparmio_03, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_50, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_51, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_52, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_53, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_54, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_55, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_56, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_57, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Interamente_Liberate_Soci, TextBox).Text)) - (Val((CType(GetTextBox_Nume_Delle_Azioni_Proprie_Possedute, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_62, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_64, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_66, TextBox).Text)))
    End Sub

    ''' <summary>
    ''' Handler for savings box 52. The whole formula is evaluated again on each keystroke, so
    ''' typing "300" writes totals for 3, 30 and then 300.
    ''' </summary>
    Private Sub TextBox_Azioni_Di_Rispar_52_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GetTextBox_Azioni_Di_Rispar_52.TextChanged
        ' Val also accepts an exponent, so "1e3" in any summed box counts as 1000.
        CType(GetTextBox_TOTALE_Azioni_Di_Risparmio_03_Numero_Azioni, TextBox).Text = Val((CType(GetTextBox_Azioni_Di_Risparmio_03, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_50, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_51, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_52, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_53, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_54, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_55, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_56, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_57, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Interamente_Liberate_Soci, TextBox).Text))
        ' Boxes 62, 64 and 66 are subtracted here even though no handler in this class reacts
        ' to their edits. Their current values are simply read whenever one of the handled
        ' boxes changes.
        CType(GetTextBox_TOTALE_Azioni_Ordinarie_05_Numero_Azioni, TextBox).Text = Val((CType(GetTextBox_Azioni_Ordinarie_05, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Risparmio_03, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_50, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_51, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_52, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_53, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_54, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_55, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_56, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_57, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Interamente_Liberate_Soci, TextBox).Text)) - (Val((CType(GetTextBox_Nume_Delle_Azioni_Proprie_Possedute, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_62, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_64, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_66, TextBox).Text)))
    End Sub

    ''' <summary>
    ''' Handler for savings box 53, with the same behaviour as the other savings handlers.
    ''' </summary>
    Private Sub TextBox_Azioni_Di_Rispar_53_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GetTextBox_Azioni_Di_Rispar_53.TextChanged
        ' Val recognises the "&H" prefix, so "&H10" in a savings box adds 16 to the total.
        CType(GetTextBox_TOTALE_Azioni_Di_Risparmio_03_Numero_Azioni, TextBox).Text = Val((CType(GetTextBox_Azioni_Di_Risparmio_03, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_50, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_51, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_52, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_53, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_54, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_55, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_56, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_57, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Interamente_Liberate_Soci, TextBox).Text))
        ' Example: ordinary 0, savings 53 = 40 and own-share box 66 = 60 gives 0 + 40 − 60 =
        ' −20, which is displayed unchanged.
        CType(GetTextBox_TOTALE_Azioni_Ordinarie_05_Numero_Azioni, TextBox).Text = Val((CType(GetTextBox_Azioni_Ordinarie_05, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Risparmio_03, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_50, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_51, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_52, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_53, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_54, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_55, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_56, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_57, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Interamente_Liberate_Soci, TextBox).Text)) - (Val((CType(GetTextBox_Nume_Delle_Azioni_Proprie_Possedute, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_62, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_64, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_66, TextBox).Text)))
    End Sub

    ''' <summary>
    ''' Handler for savings box 54, the last of the identical savings handlers.
    ''' </summary>
    Private Sub TextBox_Azioni_Di_Rispar_54_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GetTextBox_Azioni_Di_Rispar_54.TextChanged
        ' Very large sums become text through Double formatting, so a count beyond about
        ' fifteen significant digits may show in exponent form.
        CType(GetTextBox_TOTALE_Azioni_Di_Risparmio_03_Numero_Azioni, TextBox).Text = Val((CType(GetTextBox_Azioni_Di_Risparmio_03, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_50, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_51, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_52, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_53, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_54, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_55, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_56, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_57, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Interamente_Liberate_Soci, TextBox).Text))
        ' Same net formula again. Any change to which boxes are added or subtracted must be
        ' copied into all seven net assignments to keep the figure consistent.
        CType(GetTextBox_TOTALE_Azioni_Ordinarie_05_Numero_Azioni, TextBox).Text = Val((CType(GetTextBox_Azioni_Ordinarie_05, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Risparmio_03, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_50, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_51, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_52, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_53, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_54, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Di_Rispar_55, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_56, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Li_Rispar_57, TextBox).Text)) + Val((CType(GetTextBox_Azioni_Interamente_Liberate_Soci, TextBox).Text)) - (Val((CType(GetTextBox_Nume_Delle_Azioni_Proprie_Possedute, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_62, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_64, TextBox).Text)) + Val((CType(GetTextBox_Nume_Azioni_Proprie_Possedut_66, TextBox).Text)))
    End Sub

End Class
