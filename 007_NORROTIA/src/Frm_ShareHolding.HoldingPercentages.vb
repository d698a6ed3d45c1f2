Imports System.Globalization
Imports NORROTIA.A

Partial Public Class Frm_ShareHolding
    Inherits Form


    ''' <summary>
    ''' Recomputes every output percentage box from scratch on each run, so the result depends only
    ''' on the current text of the two total boxes and the 28 row inputs, not on earlier runs. The
    ''' Handles clause attaches this method to the TextChanged event of txt_440209 alone, so typing
    ''' in another input box does not, through this clause, start a recalculation.
    ''' </summary>
    Private Sub shareHoldingPercentage() Handles txt_440209.TextChanged
        ' The format string for every displayed percentage is fetched once here and reused in each
        ' row's ToString call, so changing it changes all 28 outputs together.
        Dim st As String = A.k.sj(440363)
        Dim totalShare As Double

        ' Val reads the leading numeric part of each box and yields 0 for an empty or non-numeric
        ' box, so the sum never throws. For example, "600" and "400 shares" give 600 + 400 = 1000,
        ' and a blank second box leaves the total at the first box's value.
        totalShare = Val(txt_441239.Text) + Val(txt_441244.Text)
        ' Every division below sits behind this strict comparison. When the total is not above the
        ' threshold from A.j.aaos(235580), no division runs and the Else branch blanks every
        ' output instead.
        If totalShare > A.j.aaos(235580) Then
            ' Each row follows one pattern: inputs run from txt_440183 in steps of two and map to
            ' outputs running from txt_441249 in steps of one, ending with txt_440237 and
            ' txt_441276. Trimming first means a box holding only spaces is measured by its
            ' visible characters when compared with A.j.re(235587).
            If txt_440183.Text.Trim().Length > A.j.re(235587) Then
                ' The ratio is the row's share of the total, scaled by the factor from
                ' A.j.aaos(235592). With a row value of 250 and a total of 1000, the ratio is 0.25
                ' before scaling. Non-empty text that Val cannot read, such as "abc", counts as 0,
                ' so the row shows a formatted zero rather than a blank.
                txt_441249.Text = ((Val(txt_440183.Text) / totalShare) * A.j.aaos(235592)).ToString(CultureInfo.InvariantCulture)
                ' The line above stores the unformatted product as text. This line parses it back
                ' with Val and rewrites it in format st, so the box briefly holds the raw value
                ' and its Text is set twice per recalculation.
                txt_441249.Text = Val(txt_441249.Text).ToString(st)
            Else
                ' Clearing the output when the input is empty stops a percentage from a previous
                ' entry staying on screen after the row's value is deleted.
                txt_441249.Text = ""
            End If
            ' The same test, divide and format sequence as the row above. Each row uses its own
            ' keys into A.j.re and A.j.aaos but otherwise differs only in its box pair, so a
            ' change to the rule has to be repeated in all 28 blocks.
            If txt_440185.Text.Trim().Length > A.j.re(235599) Then
                txt_441250.Text = ((Val(txt_440185.Text) / totalShare) * A.j.aaos(235604)).ToString(CultureInfo.InvariantCulture)
                txt_441250.Text = Val(txt_441250.Text).ToString(st)
            Else
                txt_441250.Text = ""
            End If
            If txt_440187.Text.Trim().Length > A.j.re(235611) Then
                txt_441251.Text = ((Val(txt_440187.Text) / totalShare) * A.j.aaos(235616)).ToString(CultureInfo.InvariantCulture)
                txt_441251.Text = Val(txt_441251.Text).ToString(st)
            Else
                txt_441251.Text = ""
            End If
            If txt_440189.Text.Trim().Length > A.j.re(235623) Then
                txt_441252.Text = ((Val(txt_440189.Text) / totalShare) * A.j.aaos(235628)).ToString(CultureInfo.InvariantCulture)
                txt_441252.Text = Val(txt_441252.Text).ToString(st)
            Else
                txt_441252.Text = ""
            End If
            If txt_440191.Text.Trim().Length > A.j.re(235635) Then
                txt_441253.Text = ((Val(txt_440191.Text) / totalShare) * A.j.aaos(235640)).ToString(CultureInfo.InvariantCulture)
                txt_441253.Text = Val(txt_441253.Text).ToString(st)
            Else
                txt_441253.Text = ""
            End If
            If txt_440193.Text.Trim().Length > A.j.re(235647) Then
                txt_441254.Text = ((Val(txt_440193.Text) / totalShare) * A.j.aaos(235652)).ToString(CultureInfo.InvariantCulture)
                txt_441254.Text = Val(txt_441254.Text).ToString(st)
            Else
                txt_441254.Text = ""
            End If
            If txt_440195.Text.Trim().Length > A.j.re(235659) Then
                txt_441255.Text = ((Val(txt_440195.Text) / totalShare) * A.j.aaos(235664)).ToString(CultureInfo.InvariantCulture)
                txt_441255.Text = Val(txt_441255.Text).ToString(st)
            Else
                txt_441255.Text = ""
            End If
            If txt_440197.Text.Trim().Length > A.j.re(235671) Then
                txt_441256.Text = ((Val(txt_440197.Text) / totalShare) * A.j.aaos(235676)).ToString(CultureInfo.InvariantCulture)
                txt_441256.Text = Val(txt_441256.Text).ToString(st)
            Else
                txt_441256.Text = ""
            End If
            If txt_440199.Text.Trim().Length > A.j.re(235683) Then
                txt_441257.Text = ((Val(txt_440199.Text) / totalShare) * A.j.aaos(235688)).ToString(CultureInfo.InvariantCulture)
                txt_441257.Text = Val(txt_441257.Text).ToString(st)
            Else
                txt_441257.Text = ""
            End If
            If txt_440201.Text.Trim().Length > A.j.re(235695) Then
                txt_441258.Text = ((Val(txt_440201.Text) / totalShare) * A.j.aaos(235700)).ToString(CultureInfo.InvariantCulture)
                txt_441258.Text = Val(txt_441258.Text).ToString(st)
            Else
                txt_441258.Text = ""
            End If
            If txt_440203.Text.Trim().Length > A.j.re(235707) Then
                txt_441259.Text = ((Val(txt_440203.Text) / totalShare) * A.j.aaos(235712)).ToString(CultureInfo.InvariantCulture)
                txt_441259.Text = Val(txt_441259.Text).ToString(st)
            Else
                txt_441259.Text = ""
            End If
            If txt_440205.Text.Trim().Length > A.j.re(235719) Then
                txt_441260.Text = ((Val(txt_440205.Text) / totalShare) * A.j.aaos(235724)).ToString(CultureInfo.InvariantCulture)
                txt_441260.Text = Val(txt_441260.Text).ToString(st)
            Else
                txt_441260.Text = ""
            End If
            If txt_440207.Text.Trim().Length > A.j.re(235731) Then
                txt_441261.Text = ((Val(txt_440207.Text) / totalShare) * A.j.aaos(235736)).ToString(CultureInfo.InvariantCulture)
                txt_441261.Text = Val(txt_441261.Text).ToString(st)
            Else
                txt_441261.Text = ""
            End If
            ' This row's input is txt_440209, the same box whose TextChanged runs this method, so
            ' when the method runs, this row's percentage in txt_441262 reflects the value just
            ' typed.
            If txt_440209.Text.Trim().Length > A.j.re(235743) Then
                txt_441262.Text = ((Val(txt_440209.Text) / totalShare) * A.j.aaos(235748)).ToString(CultureInfo.InvariantCulture)
                txt_441262.Text = Val(txt_441262.Text).ToString(st)
            Else
                txt_441262.Text = ""
            End If
            If txt_440211.Text.Trim().Length > A.j.re(235755) Then
                txt_441263.Text = ((Val(txt_440211.Text) / totalShare) * A.j.aaos(235760)).ToString(CultureInfo.InvariantCulture)
                txt_441263.Text = Val(txt_441263.Text).ToString(st)
            Else
                txt_441263.Text = ""
            End If
            If txt_440213.Text.Trim().Length > A.j.re(235767) Then
                txt_441264.Text = ((Val(txt_440213.Text) / totalShare) * A.j.aaos(235772)).ToString(CultureInfo.InvariantCulture)
                txt_441264.Text = Val(txt_441264.Text).ToString(st)
            Else
                txt_441264.Text = ""
            End If
            If txt_440215.Text.Trim().Length > A.j.re(235779) Then
                txt_441265.Text = ((Val(txt_440215.Text) / totalShare) * A.j.aaos(235784)).ToString(CultureInfo.InvariantCulture)
                txt_441265.Text = Val(txt_441265.Text).ToString(st)
            Else
                txt_441265.Text = ""
            End If
            If txt_440217.Text.Trim().Length > A.j.re(235791) Then
                txt_441266.Text = ((Val(txt_440217.Text) / totalShare) * A.j.aaos(235796)).ToString(CultureInfo.InvariantCulture)
                txt_441266.Text = Val(txt_441266.Text).ToString(st)
            Else
                txt_441266.Text = ""
            End If
            If txt_440219.Text.Trim().Length > A.j.re(235803) Then
                txt_441267.Text = ((Val(txt_440219.Text) / totalShare) * A.j.aaos(235808)).ToString(CultureInfo.InvariantCulture)
                txt_441267.Text = Val(txt_441267.Text).ToString(st)
            Else
                txt_441267.Text = ""
            End If
            If txt_440221.Text.Trim().Length > A.j.re(235815) Then
                txt_441268.Text = ((Val(txt_440221.Text) / totalShare) * A.j.aaos(235820)).ToString(CultureInfo.InvariantCulture)
                txt_441268.Text = Val(txt_441268.Text).ToString(st)
            Else
                txt_441268.Text = ""
            End If
            If txt_440223.Text.Trim().Length > A.j.re(235827) Then
                txt_441269.Text = ((Val(txt_440223.Text) / totalShare) * A.j.aaos(235832)).ToString(CultureInfo.InvariantCulture)
                txt_441269.Text = Val(txt_441269.Text).ToString(st)
            Else
                txt_441269.Text = ""
            End If
            If txt_440225.Text.Trim().Length > A.j.re(235839) Then
                txt_441270.Text = ((Val(txt_440225.Text) / totalShare) * A.j.aaos(235844)).ToString(CultureInfo.InvariantCulture)
                txt_441270.Text = Val(txt_441270.Text).ToString(st)
            Else
                txt_441270.Text = ""
            End If
            If txt_440227.Text.Trim().Length > A.j.re(235851) Then
                txt_441271.Text = ((Val(txt_440227.Text) / totalShare) * A.j.aaos(235856)).ToString(CultureInfo.InvariantCulture)
                txt_441271.Text = Val(txt_441271.Text).ToString(st)
            Else
                txt_441271.Text = ""
            End If
            If txt_440229.Text.Trim().Length > A.j.re(235863) Then
                txt_441272.Text = ((Val(txt_440229.Text) / totalShare) * A.j.aaos(235868)).ToString(CultureInfo.InvariantCulture)
                txt_441272.Text = Val(txt_441272.Text).ToString(st)
            Else
                txt_441272.Text = ""
            End If
            If txt_440231.Text.Trim().Length > A.j.re(235875) Then
                txt_441273.Text = ((Val(txt_440231.Text) / totalShare) * A.j.aaos(235880)).ToString(CultureInfo.InvariantCulture)
                txt_441273.Text = Val(txt_441273.Text).ToString(st)
            Else
                txt_441273.Text = ""
            End If
            If txt_440233.Text.Trim().Length > A.j.re(235887) Then
                txt_441274.Text = ((Val(txt_440233.Text) / totalShare) * A.j.aaos(235892)).ToString(CultureInfo.InvariantCulture)
                txt_441274.Text = Val(txt_441274.Text).ToString(st)
            Else
                txt_441274.Text = ""
            End If
            If txt_440235.Text.Trim().Length > A.j.re(235899) Then
                txt_441275.Text = ((Val(txt_440235.Text) / totalShare) * A.j.aaos(235904)).ToString(CultureInfo.InvariantCulture)
                txt_441275.Text = Val(txt_441275.Text).ToString(st)
            Else
                txt_441275.Text = ""
            End If
            ' The Else branch below clears exactly the 28 outputs written in these blocks, so the
            ' two lists stay paired. An output written here but not cleared there would keep its
            ' old text when the total falls out of range.
            If txt_440237.Text.Trim().Length > A.j.re(235911) Then
                txt_441276.Text = ((Val(txt_440237.Text) / totalShare) * A.j.aaos(235916)).ToString(CultureInfo.InvariantCulture)
                txt_441276.Text = Val(txt_441276.Text).ToString(st)
            Else
                txt_441276.Text = ""
            End If
        Else
            ' Reached when the summed total is not above the threshold. Every output is blanked
            ' regardless of what its row input holds, so no percentage computed against an earlier
            ' total stays on screen.
            txt_441249.Text = ""
            txt_441250.Text = ""
            txt_441251.Text = ""
            txt_441252.Text = ""
            txt_441253.Text = ""
            txt_441254.Text = ""
            txt_441255.Text = ""
            txt_441256.Text = ""
            txt_441257.Text = ""
            txt_441258.Text = ""
            txt_441259.Text = ""
            txt_441260.Text = ""
            txt_441261.Text = ""
            txt_441262.Text = ""
            txt_441263.Text = ""
            txt_441264.Text = ""
            txt_441265.Text = ""
            txt_441266.Text = ""
            txt_441267.Text = ""
            txt_441268.Text = ""
            txt_441269.Text = ""
            txt_441270.Text = ""
            txt_441271.Text = ""
            txt_441272.Text = ""
            txt_441273.Text = ""
            txt_441274.Text = ""
            txt_441275.Text = ""
            txt_441276.Text = ""
        End If
    End Sub

End Class
