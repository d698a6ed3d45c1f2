Imports W23ACEntity

Partial Public Class Frm_ShareCapital_MGT_7
    Inherits Form



    ''' <summary>
    ''' Runs once when the form loads, so the whole reload happens when the form opens and
    ''' not each time a box's text changes.
    ''' </summary>
    Private Sub gdo() Handles MyBase.Load

        ' With no list assigned, every control keeps whatever text it already has, and the radio
        ' button and the clearing step below are skipped as well.
        If Not al_FormMGT7 Is Nothing Then
            'PART B 
            Me.Load_MGT7DataInTextBox(tbx_Cur.Tag.ToString + txt_rightSISMnf.Tag.ToString, BNew001a01)
            Me.Load_MGT7DataInTextBox(tbx_Prev.Tag.ToString + txt_rightSISMnf.Tag.ToString, BNew001a02)
            Me.Load_MGT7DataInTextBox(tbx_Turn.Tag.ToString + txt_rightSISMnf.Tag.ToString, BNew001a03)

            ' Each row in this block repeats the same three column prefixes, so adding a row here
            ' means adding all three calls with the prefixes in the same order.
            Me.Load_MGT7DataInTextBox(tbx_Cur.Tag.ToString + txt_cmn.Tag.ToString, BNew002a01)
            Me.Load_MGT7DataInTextBox(tbx_Prev.Tag.ToString + txt_cmn.Tag.ToString, BNew002a02)
            Me.Load_MGT7DataInTextBox(tbx_Turn.Tag.ToString + txt_cmn.Tag.ToString, BNew002a03)

            Me.Load_MGT7DataInTextBox(tbx_Cur.Tag.ToString + txt_InstrCapRedem.Tag.ToString, BNew002b01)
            Me.Load_MGT7DataInTextBox(tbx_Prev.Tag.ToString + txt_InstrCapRedem.Tag.ToString, BNew002b02)
            Me.Load_MGT7DataInTextBox(tbx_Turn.Tag.ToString + txt_InstrCapRedem.Tag.ToString, BNew002b03)

            Me.Load_MGT7DataInTextBox(tbx_Cur.Tag.ToString + txt_ECSES.Tag.ToString, BNew003a01)
            Me.Load_MGT7DataInTextBox(tbx_Prev.Tag.ToString + txt_ECSES.Tag.ToString, BNew003a02)
            Me.Load_MGT7DataInTextBox(tbx_Turn.Tag.ToString + txt_ECSES.Tag.ToString, BNew003a03)

            Me.Load_MGT7DataInTextBox(tbx_Cur.Tag.ToString + txt_IncrDecr.Tag.ToString, BNew003b01)
            Me.Load_MGT7DataInTextBox(tbx_Prev.Tag.ToString + txt_IncrDecr.Tag.ToString, BNew003b02)
            Me.Load_MGT7DataInTextBox(tbx_Turn.Tag.ToString + txt_IncrDecr.Tag.ToString, BNew003b03)

            ' In the grid the row tag comes first and the column tag second, the reverse of the
            ' block above. Swapping the operands builds a different string and no longer matches
            ' the stored key.
            Me.Load_MGT7DataInTextBox(lbl_Row01.Tag.ToString + lbl_Col1.Tag.ToString, txt_R01C1)
            Me.Load_MGT7DataInTextBox(lbl_Row02.Tag.ToString + lbl_Col1.Tag.ToString, txt_R02C1)
            Me.Load_MGT7DataInTextBox(lbl_Row03.Tag.ToString + lbl_Col1.Tag.ToString, txt_R03C1)
            Me.Load_MGT7DataInTextBox(lbl_Row04.Tag.ToString + lbl_Col1.Tag.ToString, txt_R04C1)
            Me.Load_MGT7DataInTextBox(lbl_Row05.Tag.ToString + lbl_Col1.Tag.ToString, txt_R05C1)
            Me.Load_MGT7DataInTextBox(lbl_Row06.Tag.ToString + lbl_Col1.Tag.ToString, txt_R06C1)
            Me.Load_MGT7DataInTextBox(lbl_Row07.Tag.ToString + lbl_Col1.Tag.ToString, txt_R07C1)
            Me.Load_MGT7DataInTextBox(lbl_Row08.Tag.ToString + lbl_Col1.Tag.ToString, txt_R08C1)
            Me.Load_MGT7DataInTextBox(lbl_Row09.Tag.ToString + lbl_Col1.Tag.ToString, txt_R09C1)
            Me.Load_MGT7DataInTextBox(lbl_Row10.Tag.ToString + lbl_Col1.Tag.ToString, txt_R10C1)
            Me.Load_MGT7DataInTextBox(lbl_Row11.Tag.ToString + lbl_Col1.Tag.ToString, txt_R11C1)
            Me.Load_MGT7DataInTextBox(lbl_Row12.Tag.ToString + lbl_Col1.Tag.ToString, txt_R12C1)
            ' The description box uses the row tag alone, with no column tag, so its key is
            ' shorter than any cell key in the same row.
            Me.Load_MGT7DataInTextBox(lbl_Row12.Tag.ToString, txt_R12Desc)
            Me.Load_MGT7DataInTextBox(lbl_Row13.Tag.ToString + lbl_Col1.Tag.ToString, txt_R13C1)
            Me.Load_MGT7DataInTextBox(lbl_Row14.Tag.ToString + lbl_Col1.Tag.ToString, txt_R14C1)
            Me.Load_MGT7DataInTextBox(lbl_Row15.Tag.ToString + lbl_Col1.Tag.ToString, txt_R15C1)
            Me.Load_MGT7DataInTextBox(lbl_Row16.Tag.ToString + lbl_Col1.Tag.ToString, txt_R16C1)
            Me.Load_MGT7DataInTextBox(lbl_Row17.Tag.ToString + lbl_Col1.Tag.ToString, txt_R17C1)
            ' Row 17 also has a description keyed by its row tag alone, in the same way as row 12.
            Me.Load_MGT7DataInTextBox(lbl_Row17.Tag.ToString, txt_R17Desc)

            ' Column 2 covers the same seventeen rows as column 1, but rows 12 and 17 load no
            ' description here, since those boxes were filled once above.
            Me.Load_MGT7DataInTextBox(lbl_Row01.Tag.ToString + lbl_Col2.Tag.ToString, txt_R01C2)
            Me.Load_MGT7DataInTextBox(lbl_Row02.Tag.ToString + lbl_Col2.Tag.ToString, txt_R02C2)
            Me.Load_MGT7DataInTextBox(lbl_Row03.Tag.ToString + lbl_Col2.Tag.ToString, txt_R03C2)
            Me.Load_MGT7DataInTextBox(lbl_Row04.Tag.ToString + lbl_Col2.Tag.ToString, txt_R04C2)
            Me.Load_MGT7DataInTextBox(lbl_Row05.Tag.ToString + lbl_Col2.Tag.ToString, txt_R05C2)
            Me.Load_MGT7DataInTextBox(lbl_Row06.Tag.ToString + lbl_Col2.Tag.ToString, txt_R06C2)
            Me.Load_MGT7DataInTextBox(lbl_Row07.Tag.ToString + lbl_Col2.Tag.ToString, txt_R07C2)
            Me.Load_MGT7DataInTextBox(lbl_Row08.Tag.ToString + lbl_Col2.Tag.ToString, txt_R08C2)
            Me.Load_MGT7DataInTextBox(lbl_Row09.Tag.ToString + lbl_Col2.Tag.ToString, txt_R09C2)
            Me.Load_MGT7DataInTextBox(lbl_Row10.Tag.ToString + lbl_Col2.Tag.ToString, txt_R10C2)
            Me.Load_MGT7DataInTextBox(lbl_Row11.Tag.ToString + lbl_Col2.Tag.ToString, txt_R11C2)
            Me.Load_MGT7DataInTextBox(lbl_Row12.Tag.ToString + lbl_Col2.Tag.ToString, txt_R12C2)
            Me.Load_MGT7DataInTextBox(lbl_Row13.Tag.ToString + lbl_Col2.Tag.ToString, txt_R13C2)
            Me.Load_MGT7DataInTextBox(lbl_Row14.Tag.ToString + lbl_Col2.Tag.ToString, txt_R14C2)
            Me.Load_MGT7DataInTextBox(lbl_Row15.Tag.ToString + lbl_Col2.Tag.ToString, txt_R15C2)
            Me.Load_MGT7DataInTextBox(lbl_Row16.Tag.ToString + lbl_Col2.Tag.ToString, txt_R16C2)
            Me.Load_MGT7DataInTextBox(lbl_Row17.Tag.ToString + lbl_Col2.Tag.ToString, txt_R17C2)

            ' Column 3 follows the same row order and the same row-then-column key order as
            ' columns 1 and 2.
            Me.Load_MGT7DataInTextBox(lbl_Row01.Tag.ToString + lbl_Col3.Tag.ToString, txt_R01C3)
            Me.Load_MGT7DataInTextBox(lbl_Row02.Tag.ToString + lbl_Col3.Tag.ToString, txt_R02C3)
            Me.Load_MGT7DataInTextBox(lbl_Row03.Tag.ToString + lbl_Col3.Tag.ToString, txt_R03C3)
            Me.Load_MGT7DataInTextBox(lbl_Row04.Tag.ToString + lbl_Col3.Tag.ToString, txt_R04C3)
            Me.Load_MGT7DataInTextBox(lbl_Row05.Tag.ToString + lbl_Col3.Tag.ToString, txt_R05C3)
            Me.Load_MGT7DataInTextBox(lbl_Row06.Tag.ToString + lbl_Col3.Tag.ToString, txt_R06C3)
            Me.Load_MGT7DataInTextBox(lbl_Row07.Tag.ToString + lbl_Col3.Tag.ToString, txt_R07C3)
            Me.Load_MGT7DataInTextBox(lbl_Row08.Tag.ToString + lbl_Col3.Tag.ToString, txt_R08C3)
            Me.Load_MGT7DataInTextBox(lbl_Row09.Tag.ToString + lbl_Col3.Tag.ToString, txt_R09C3)
            Me.Load_MGT7DataInTextBox(lbl_Row10.Tag.ToString + lbl_Col3.Tag.ToString, txt_R10C3)
            Me.Load_MGT7DataInTextBox(lbl_Row11.Tag.ToString + lbl_Col3.Tag.ToString, txt_R11C3)
            Me.Load_MGT7DataInTextBox(lbl_Row12.Tag.ToString + lbl_Col3.Tag.ToString, txt_R12C3)
            Me.Load_MGT7DataInTextBox(lbl_Row13.Tag.ToString + lbl_Col3.Tag.ToString, txt_R13C3)
            Me.Load_MGT7DataInTextBox(lbl_Row14.Tag.ToString + lbl_Col3.Tag.ToString, txt_R14C3)
            Me.Load_MGT7DataInTextBox(lbl_Row15.Tag.ToString + lbl_Col3.Tag.ToString, txt_R15C3)
            Me.Load_MGT7DataInTextBox(lbl_Row16.Tag.ToString + lbl_Col3.Tag.ToString, txt_R16C3)
            Me.Load_MGT7DataInTextBox(lbl_Row17.Tag.ToString + lbl_Col3.Tag.ToString, txt_R17C3)

            ' Column 4 starts at row 02, so no key for row 01 column 4 is ever built or loaded.
            Me.Load_MGT7DataInTextBox(lbl_Row02.Tag.ToString + lbl_Col4.Tag.ToString, txt_R02C4)
            Me.Load_MGT7DataInTextBox(lbl_Row03.Tag.ToString + lbl_Col4.Tag.ToString, txt_R03C4)
            Me.Load_MGT7DataInTextBox(lbl_Row04.Tag.ToString + lbl_Col4.Tag.ToString, txt_R04C4)
            Me.Load_MGT7DataInTextBox(lbl_Row05.Tag.ToString + lbl_Col4.Tag.ToString, txt_R05C4)
            Me.Load_MGT7DataInTextBox(lbl_Row06.Tag.ToString + lbl_Col4.Tag.ToString, txt_R06C4)
            Me.Load_MGT7DataInTextBox(lbl_Row07.Tag.ToString + lbl_Col4.Tag.ToString, txt_R07C4)
            Me.Load_MGT7DataInTextBox(lbl_Row08.Tag.ToString + lbl_Col4.Tag.ToString, txt_R08C4)
            Me.Load_MGT7DataInTextBox(lbl_Row09.Tag.ToString + lbl_Col4.Tag.ToString, txt_R09C4)
            Me.Load_MGT7DataInTextBox(lbl_Row10.Tag.ToString + lbl_Col4.Tag.ToString, txt_R10C4)
            Me.Load_MGT7DataInTextBox(lbl_Row11.Tag.ToString + lbl_Col4.Tag.ToString, txt_R11C4)
            Me.Load_MGT7DataInTextBox(lbl_Row12.Tag.ToString + lbl_Col4.Tag.ToString, txt_R12C4)
            Me.Load_MGT7DataInTextBox(lbl_Row13.Tag.ToString + lbl_Col4.Tag.ToString, txt_R13C4)
            Me.Load_MGT7DataInTextBox(lbl_Row14.Tag.ToString + lbl_Col4.Tag.ToString, txt_R14C4)
            Me.Load_MGT7DataInTextBox(lbl_Row15.Tag.ToString + lbl_Col4.Tag.ToString, txt_R15C4)
            Me.Load_MGT7DataInTextBox(lbl_Row16.Tag.ToString + lbl_Col4.Tag.ToString, txt_R16C4)
            Me.Load_MGT7DataInTextBox(lbl_Row17.Tag.ToString + lbl_Col4.Tag.ToString, txt_R17C4)

            ' Row 18 keys are loaded into the row 02 boxes. Because these calls come after the row
            ' 02 loads, any value they write ends up over the row 02 value, so moving them earlier
            ' would reverse which one stays.
            Me.Load_MGT7DataInTextBox(lbl_Row18.Tag.ToString + lbl_Col1.Tag.ToString, txt_R02C1)
            Me.Load_MGT7DataInTextBox(lbl_Row18.Tag.ToString + lbl_Col2.Tag.ToString, txt_R02C2)
            Me.Load_MGT7DataInTextBox(lbl_Row18.Tag.ToString + lbl_Col3.Tag.ToString, txt_R02C3)
            Me.Load_MGT7DataInTextBox(lbl_Row18.Tag.ToString + lbl_Col4.Tag.ToString, txt_R02C4)

            ' Row 19 keys are loaded into the row 13 boxes after the row 13 loads, so the same
            ' last-write-wins order applies here.
            Me.Load_MGT7DataInTextBox(lbl_Row19.Tag.ToString + lbl_Col1.Tag.ToString, txt_R13C1)
            Me.Load_MGT7DataInTextBox(lbl_Row19.Tag.ToString + lbl_Col2.Tag.ToString, txt_R13C2)
            Me.Load_MGT7DataInTextBox(lbl_Row19.Tag.ToString + lbl_Col3.Tag.ToString, txt_R13C3)
            Me.Load_MGT7DataInTextBox(lbl_Row19.Tag.ToString + lbl_Col4.Tag.ToString, txt_R13C4)

            ' Row 20, unlike rows 18 and 19, has its own four boxes, so nothing loaded earlier is
            ' written over here.
            Me.Load_MGT7DataInTextBox(lbl_Row20.Tag.ToString + lbl_Col1.Tag.ToString, txt_R20C1)
            Me.Load_MGT7DataInTextBox(lbl_Row20.Tag.ToString + lbl_Col2.Tag.ToString, txt_R20C2)
            Me.Load_MGT7DataInTextBox(lbl_Row20.Tag.ToString + lbl_Col3.Tag.ToString, txt_R20C3)
            Me.Load_MGT7DataInTextBox(lbl_Row20.Tag.ToString + lbl_Col4.Tag.ToString, txt_R20C4)

            ' The group's Tag goes through CStr rather than ToString, and the call receives
            ' val_Choice together with the Yes button.
            Me.Load_MGT7DataInRadiobtn(CStr(grp_Choice.Tag), val_Choice, rdo_ChoiceYes)

            ' The sub-table keys combine the sub-row and sub-column tags, row first, which gives
            ' four keys for the 2 by 2 block.
            Me.Load_MGT7DataInTextBox(lbl_SubRow1.Tag.ToString + lbl_SubCol1.Tag.ToString, txt_Sub1C1)
            Me.Load_MGT7DataInTextBox(lbl_SubRow1.Tag.ToString + lbl_SubCol2.Tag.ToString, txt_Sub1C2)
            Me.Load_MGT7DataInTextBox(lbl_SubRow2.Tag.ToString + lbl_SubCol1.Tag.ToString, txt_Sub2C1)
            Me.Load_MGT7DataInTextBox(lbl_SubRow2.Tag.ToString + lbl_SubCol2.Tag.ToString, txt_Sub2C2)

            ' This check reads the Yes button only after the radio load above, so it sees the
            ' saved choice. It must also stay after the four sub-table loads, because if it ran
            ' before them, those loads would fill the boxes again.
            If rdo_ChoiceYes.Checked Then
                ' All four sub-table boxes are emptied together, so when Yes is checked none of
                ' their saved values stay on screen.
                txt_Sub1C1.Text = ""
                txt_Sub1C2.Text = ""
                txt_Sub2C1.Text = ""
                txt_Sub2C2.Text = ""
            End If
        End If

    End Sub
End Class
