Partial Public Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reloads the shareholding tables every time the text of txt_Share_R11_C1 changes, whether the
    ''' user typed it or code set it. For each cell it builds a key from the Tag of a row control
    ''' followed directly by the Tag of a column control. It passes that key and the target text box
    ''' to guj, which the cells rely on to place the matching stored value. The method keeps no
    ''' state: it reads the Tags afresh on every call, so a Tag changed at run time changes the next
    ''' key. Calls run top to bottom: share columns 1 to 4, three info boxes, share columns 5 to 8,
    ''' the holding grid, then the change grid.
    ''' </summary>
    Private Sub gut() Handles txt_Share_R11_C1.TextChanged

        ' These two boxes use a key made of one Tag alone, with no column Tag appended. Every Tag
        ' read in this method must be set. Calling ToString on a Tag that is Nothing throws
        ' NullReferenceException, which ends the handler and leaves every later cell unrefreshed.
        Me.guj(Me.txt_CY_Director_Male_Name.Tag.ToString, Me.txt_CY_Director_Male_No)
        Me.guj(Me.txt_PY_Director_Female.Tag.ToString, Me.txt_PY_Director_Female_No)
        ' Column 1 of the share grid takes its column Tag from txt_On_Demand_Form, not from a
        ' column label. Rows 1 to 3 take their row Tags from txt_CY_Common_Stock_Nominal_Value,
        ' txt_OCL_Business_Name and txt_PY_Common_Stock_Nominal_Value. Their column 1 values go to
        ' txt_CY_Common_Stock_No, txt_PY_Common_Stock_No and txt_PY_Preferred_Stock rather than to
        ' txt_Share_R01_C1 to txt_Share_R03_C1.
        Me.guj(Me.txt_CY_Common_Stock_Nominal_Value.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_CY_Common_Stock_No)
        Me.guj(Me.txt_OCL_Business_Name.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_PY_Common_Stock_No)
        Me.guj(Me.txt_PY_Common_Stock_Nominal_Value.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_PY_Preferred_Stock)
        ' From row 4 on, the row Tags come from the lbl_ShareRowNN labels and each target is
        ' txt_Share_RNN_C1. The & operator joins the two Tags with no separator: a row Tag "A" and
        ' a column Tag "B" give the key "AB". Tags must therefore be chosen so that no two row and
        ' column pairs join to the same text.
        Me.guj(Me.lbl_ShareRow04.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_Share_R04_C1)
        Me.guj(Me.lbl_ShareRow05.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_Share_R05_C1)
        Me.guj(Me.lbl_ShareRow06.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_Share_R06_C1)
        Me.guj(Me.lbl_ShareRow07.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_Share_R07_C1)
        Me.guj(Me.lbl_ShareRow08.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_Share_R08_C1)
        Me.guj(Me.lbl_ShareRow09.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_Share_R09_C1)
        Me.guj(Me.lbl_ShareRow10.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_Share_R10_C1)
        ' This call targets txt_Share_R11_C1, the box whose TextChanged event runs this method. If
        ' guj changes that box's text, Windows Forms raises TextChanged again and re-enters this
        ' method before the cells below have been filled.
        Me.guj(Me.lbl_ShareRow11.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_Share_R11_C1)
        Me.guj(Me.lbl_ShareRow12.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_Share_R12_C1)
        Me.guj(Me.lbl_ShareRow13.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_Share_R13_C1)
        Me.guj(Me.lbl_ShareRow14.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_Share_R14_C1)
        Me.guj(Me.lbl_ShareRow15.Tag.ToString & Me.txt_On_Demand_Form.Tag.ToString, Me.txt_Share_R15_C1)
        ' Column 2 reuses the row Tags of column 1, including the three text box Tags for rows 1
        ' to 3, and takes its column Tag from lbl_ShareCol2. Here every target, rows 1 to 3
        ' included, is a txt_Share_RNN_C2 box.
        Me.guj(Me.txt_CY_Common_Stock_Nominal_Value.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R01_C2)
        Me.guj(Me.txt_OCL_Business_Name.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R02_C2)
        Me.guj(Me.txt_PY_Common_Stock_Nominal_Value.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R03_C2)
        Me.guj(Me.lbl_ShareRow04.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R04_C2)
        Me.guj(Me.lbl_ShareRow05.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R05_C2)
        Me.guj(Me.lbl_ShareRow06.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R06_C2)
        Me.guj(Me.lbl_ShareRow07.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R07_C2)
        Me.guj(Me.lbl_ShareRow08.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R08_C2)
        Me.guj(Me.lbl_ShareRow09.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R09_C2)
        Me.guj(Me.lbl_ShareRow10.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R10_C2)
        Me.guj(Me.lbl_ShareRow11.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R11_C2)
        Me.guj(Me.lbl_ShareRow12.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R12_C2)
        Me.guj(Me.lbl_ShareRow13.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R13_C2)
        ' txt_Share_R14_C0 is keyed by the row 14 Tag alone. That key is therefore a prefix of
        ' every row 14 key that has a column Tag appended, as "A" is a prefix of "AB".
        Me.guj(Me.lbl_ShareRow14.Tag.ToString, Me.txt_Share_R14_C0)
        Me.guj(Me.lbl_ShareRow14.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R14_C2)
        Me.guj(Me.lbl_ShareRow15.Tag.ToString & Me.lbl_ShareCol2.Tag.ToString, Me.txt_Share_R15_C2)
        ' Column 3 lists row 2 before row 1. Each call builds its own key from Tags only, so the
        ' order within a column matters only when two calls target the same box.
        Me.guj(Me.txt_OCL_Business_Name.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R02_C3)
        Me.guj(Me.txt_CY_Common_Stock_Nominal_Value.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R01_C3)
        Me.guj(Me.txt_PY_Common_Stock_Nominal_Value.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R03_C3)
        Me.guj(Me.lbl_ShareRow04.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R04_C3)
        Me.guj(Me.lbl_ShareRow05.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R05_C3)
        Me.guj(Me.lbl_ShareRow06.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R06_C3)
        Me.guj(Me.lbl_ShareRow07.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R07_C3)
        Me.guj(Me.lbl_ShareRow08.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R08_C3)
        Me.guj(Me.lbl_ShareRow09.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R09_C3)
        ' Row 16 appears only in column 3, placed between rows 9 and 10. No other column has a row
        ' 16 cell, so lbl_ShareRow16's Tag feeds this one key only.
        Me.guj(Me.lbl_ShareRow16.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R16_C3)
        Me.guj(Me.lbl_ShareRow10.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R10_C3)
        Me.guj(Me.lbl_ShareRow11.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R11_C3)
        Me.guj(Me.lbl_ShareRow12.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R12_C3)
        Me.guj(Me.lbl_ShareRow13.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R13_C3)
        Me.guj(Me.lbl_ShareRow15.Tag.ToString & Me.lbl_ShareCol3.Tag.ToString, Me.txt_Share_R15_C3)
        ' Column 4 follows the column 3 pattern of rows 1 to 15, with rows 1 to 3 keyed by the
        ' three text box Tags. It adds row 17, which otherwise belongs to the lower block of
        ' columns 5 to 8.
        Me.guj(Me.txt_OCL_Business_Name.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R02_C4)
        Me.guj(Me.txt_CY_Common_Stock_Nominal_Value.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R01_C4)
        Me.guj(Me.txt_PY_Common_Stock_Nominal_Value.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R03_C4)
        Me.guj(Me.lbl_ShareRow04.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R04_C4)
        Me.guj(Me.lbl_ShareRow05.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R05_C4)
        Me.guj(Me.lbl_ShareRow06.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R06_C4)
        Me.guj(Me.lbl_ShareRow07.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R07_C4)
        Me.guj(Me.lbl_ShareRow08.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R08_C4)
        Me.guj(Me.lbl_ShareRow10.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R10_C4)
        Me.guj(Me.lbl_ShareRow09.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R09_C4)
        Me.guj(Me.lbl_ShareRow11.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R11_C4)
        Me.guj(Me.lbl_ShareRow13.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R13_C4)
        Me.guj(Me.lbl_ShareRow12.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R12_C4)
        Me.guj(Me.lbl_ShareRow13.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R13_C4_2)
        Me.guj(Me.lbl_ShareRow14.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R14_C4)
        ' lbl_ShareRow17's Tag is joined here with lbl_ShareCol4, and further down with
        ' lbl_ShareCol5, lbl_ShareCol6 and lbl_ShareCol7. Changing that one Tag therefore changes
        ' four keys at once.
        Me.guj(Me.lbl_ShareRow17.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R17_C4)
        Me.guj(Me.lbl_ShareRow13.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R13_C4_2)
        Me.guj(Me.lbl_ShareRow15.Tag.ToString & Me.lbl_ShareCol4.Tag.ToString, Me.txt_Share_R15_C4)
        ' The three info boxes are keyed by their label Tags alone, like the single-Tag cells at
        ' the top. They sit between the upper and lower blocks of the share grid in call order,
        ' but their keys depend on no other control.
        Me.guj(Me.lbl_Info1.Tag.ToString, Me.txt_Info1)
        Me.guj(Me.lbl_Info2.Tag.ToString, Me.txt_Info2)
        Me.guj(Me.lbl_Info3.Tag.ToString, Me.txt_Info3)
        ' Columns 5 and 6 cover rows 17 to 31 in order. Each key is the row label Tag followed by
        ' lbl_ShareCol5 or lbl_ShareCol6, and the target is txt_Share_RNN_C5 or txt_Share_RNN_C6.
        Me.guj(Me.lbl_ShareRow17.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R17_C5)
        Me.guj(Me.lbl_ShareRow18.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R18_C5)
        Me.guj(Me.lbl_ShareRow19.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R19_C5)
        Me.guj(Me.lbl_ShareRow20.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R20_C5)
        Me.guj(Me.lbl_ShareRow21.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R21_C5)
        Me.guj(Me.lbl_ShareRow22.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R22_C5)
        Me.guj(Me.lbl_ShareRow23.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R23_C5)
        Me.guj(Me.lbl_ShareRow24.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R24_C5)
        Me.guj(Me.lbl_ShareRow25.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R25_C5)
        Me.guj(Me.lbl_ShareRow26.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R26_C5)
        Me.guj(Me.lbl_ShareRow27.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R27_C5)
        Me.guj(Me.lbl_ShareRow28.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R28_C5)
        Me.guj(Me.lbl_ShareRow29.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R29_C5)
        ' As with row 14, txt_Share_R30_C0 takes the bare row 30 Tag. The row 30 keys for columns
        ' 5 to 8 are that same text with a column Tag appended.
        Me.guj(Me.lbl_ShareRow30.Tag.ToString, Me.txt_Share_R30_C0)
        Me.guj(Me.lbl_ShareRow30.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R30_C5)
        Me.guj(Me.lbl_ShareRow31.Tag.ToString & Me.lbl_ShareCol5.Tag.ToString, Me.txt_Share_R31_C5)
        ' Column 6 pairs the same fifteen row Tags, rows 17 to 31, with lbl_ShareCol6. A column 5
        ' key and a column 6 key for the same row differ only in their column suffix.
        Me.guj(Me.lbl_ShareRow17.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R17_C6)
        Me.guj(Me.lbl_ShareRow18.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R18_C6)
        Me.guj(Me.lbl_ShareRow19.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R19_C6)
        Me.guj(Me.lbl_ShareRow20.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R20_C6)
        Me.guj(Me.lbl_ShareRow21.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R21_C6)
        Me.guj(Me.lbl_ShareRow22.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R22_C6)
        Me.guj(Me.lbl_ShareRow23.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R23_C6)
        Me.guj(Me.lbl_ShareRow24.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R24_C6)
        Me.guj(Me.lbl_ShareRow25.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R25_C6)
        Me.guj(Me.lbl_ShareRow26.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R26_C6)
        Me.guj(Me.lbl_ShareRow27.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R27_C6)
        Me.guj(Me.lbl_ShareRow28.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R28_C6)
        Me.guj(Me.lbl_ShareRow29.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R29_C6)
        Me.guj(Me.lbl_ShareRow30.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R30_C6)
        Me.guj(Me.lbl_ShareRow31.Tag.ToString & Me.lbl_ShareCol6.Tag.ToString, Me.txt_Share_R31_C6)
        ' Column 7 lists row 18 before row 17 and row 20 before row 19. The keys depend only on
        ' the two Tags, so this order does not change which value a box receives.
        Me.guj(Me.lbl_ShareRow18.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R18_C7)
        Me.guj(Me.lbl_ShareRow17.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R17_C7)
        Me.guj(Me.lbl_ShareRow20.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R20_C7)
        Me.guj(Me.lbl_ShareRow19.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R19_C7)
        Me.guj(Me.lbl_ShareRow21.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R21_C7)
        Me.guj(Me.lbl_ShareRow22.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R22_C7)
        Me.guj(Me.lbl_ShareRow23.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R23_C7)
        Me.guj(Me.lbl_ShareRow24.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R24_C7)
        Me.guj(Me.lbl_ShareRow25.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R25_C7)
        ' Columns 7 and 8 use row 32 in the position where columns 5 and 6 use row 26.
        ' lbl_ShareRow26 therefore feeds no key in these two columns, and lbl_ShareRow32 feeds no
        ' key outside them.
        Me.guj(Me.lbl_ShareRow32.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R32_C7)
        Me.guj(Me.lbl_ShareRow27.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R27_C7)
        Me.guj(Me.lbl_ShareRow28.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R28_C7)
        Me.guj(Me.lbl_ShareRow29.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R29_C7)
        Me.guj(Me.lbl_ShareRow30.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R30_C7)
        Me.guj(Me.lbl_ShareRow31.Tag.ToString & Me.lbl_ShareCol7.Tag.ToString, Me.txt_Share_R31_C7)
        Me.guj(Me.lbl_ShareRow18.Tag.ToString & Me.lbl_ShareCol8.Tag.ToString, Me.txt_Share_R18_C8)
        ' Column 8 pairs its row Tags with lbl_ShareCol8 and, like column 7, lists row 20 before
        ' row 19.
        Me.guj(Me.lbl_ShareRow20.Tag.ToString & Me.lbl_ShareCol8.Tag.ToString, Me.txt_Share_R20_C8)
        Me.guj(Me.lbl_ShareRow19.Tag.ToString & Me.lbl_ShareCol8.Tag.ToString, Me.txt_Share_R19_C8)
        Me.guj(Me.lbl_ShareRow21.Tag.ToString & Me.lbl_ShareCol8.Tag.ToString, Me.txt_Share_R21_C8)
        Me.guj(Me.lbl_ShareRow22.Tag.ToString & Me.lbl_ShareCol8.Tag.ToString, Me.txt_Share_R22_C8)
        Me.guj(Me.lbl_ShareRow23.Tag.ToString & Me.lbl_ShareCol8.Tag.ToString, Me.txt_Share_R23_C8)
        Me.guj(Me.lbl_ShareRow24.Tag.ToString & Me.lbl_ShareCol8.Tag.ToString, Me.txt_Share_R24_C8)
        Me.guj(Me.lbl_ShareRow25.Tag.ToString & Me.lbl_ShareCol8.Tag.ToString, Me.txt_Share_R25_C8)
        Me.guj(Me.lbl_ShareRow32.Tag.ToString & Me.lbl_ShareCol8.Tag.ToString, Me.txt_Share_R32_C8)
        Me.guj(Me.lbl_ShareRow27.Tag.ToString & Me.lbl_ShareCol8.Tag.ToString, Me.txt_Share_R27_C8)
        Me.guj(Me.lbl_ShareRow28.Tag.ToString & Me.lbl_ShareCol8.Tag.ToString, Me.txt_Share_R28_C8)
        Me.guj(Me.lbl_ShareRow29.Tag.ToString & Me.lbl_ShareCol8.Tag.ToString, Me.txt_Share_R29_C8)
        Me.guj(Me.lbl_ShareRow30.Tag.ToString & Me.lbl_ShareCol8.Tag.ToString, Me.txt_Share_R30_C8)
        Me.guj(Me.lbl_ShareRow31.Tag.ToString & Me.lbl_ShareCol8.Tag.ToString, Me.txt_Share_R31_C8)
        ' The holding grid has three rows and four columns and is filled column by column. Each
        ' key is an lbl_HoldRowN Tag followed by an lbl_HoldColN Tag, so all twelve cells depend
        ' on seven Tags.
        Me.guj(Me.lbl_HoldRow1.Tag.ToString & Me.lbl_HoldCol1.Tag.ToString, Me.txt_Hold_R1_C1)
        Me.guj(Me.lbl_HoldRow2.Tag.ToString & Me.lbl_HoldCol1.Tag.ToString, Me.txt_Hold_R2_C1)
        Me.guj(Me.lbl_HoldRow3.Tag.ToString & Me.lbl_HoldCol1.Tag.ToString, Me.txt_Hold_R3_C1)
        ' The second holding column repeats the three row Tags with lbl_HoldCol2 as the suffix. A
        ' row label's Tag is shared by all four columns, so changing it moves four keys.
        Me.guj(Me.lbl_HoldRow1.Tag.ToString & Me.lbl_HoldCol2.Tag.ToString, Me.txt_Hold_R1_C2)
        Me.guj(Me.lbl_HoldRow2.Tag.ToString & Me.lbl_HoldCol2.Tag.ToString, Me.txt_Hold_R2_C2)
        Me.guj(Me.lbl_HoldRow3.Tag.ToString & Me.lbl_HoldCol2.Tag.ToString, Me.txt_Hold_R3_C2)
        ' The third and fourth holding columns follow the same pattern, with lbl_HoldCol3 and
        ' lbl_HoldCol4 as suffixes.
        Me.guj(Me.lbl_HoldRow1.Tag.ToString & Me.lbl_HoldCol3.Tag.ToString, Me.txt_Hold_R1_C3)
        Me.guj(Me.lbl_HoldRow2.Tag.ToString & Me.lbl_HoldCol3.Tag.ToString, Me.txt_Hold_R2_C3)
        Me.guj(Me.lbl_HoldRow3.Tag.ToString & Me.lbl_HoldCol3.Tag.ToString, Me.txt_Hold_R3_C3)
        Me.guj(Me.lbl_HoldRow1.Tag.ToString & Me.lbl_HoldCol4.Tag.ToString, Me.txt_Hold_R1_C4)
        Me.guj(Me.lbl_HoldRow2.Tag.ToString & Me.lbl_HoldCol4.Tag.ToString, Me.txt_Hold_R2_C4)
        Me.guj(Me.lbl_HoldRow3.Tag.ToString & Me.lbl_HoldCol4.Tag.ToString, Me.txt_Hold_R3_C4)
        ' The change grid is filled row by row: eleven columns for each of six rows, 66 calls in
        ' all. The column labels carry two-digit numbers, lbl_ChangeCol01 to lbl_ChangeCol11,
        ' while the row labels carry one digit.
        Me.guj(Me.lbl_ChangeRow1.Tag.ToString & Me.lbl_ChangeCol01.Tag.ToString, Me.txt_Change_R1_C01)
        Me.guj(Me.lbl_ChangeRow1.Tag.ToString & Me.lbl_ChangeCol02.Tag.ToString, Me.txt_Change_R1_C02)
        Me.guj(Me.lbl_ChangeRow1.Tag.ToString & Me.lbl_ChangeCol03.Tag.ToString, Me.txt_Change_R1_C03)
        Me.guj(Me.lbl_ChangeRow1.Tag.ToString & Me.lbl_ChangeCol04.Tag.ToString, Me.txt_Change_R1_C04)
        Me.guj(Me.lbl_ChangeRow1.Tag.ToString & Me.lbl_ChangeCol05.Tag.ToString, Me.txt_Change_R1_C05)
        Me.guj(Me.lbl_ChangeRow1.Tag.ToString & Me.lbl_ChangeCol06.Tag.ToString, Me.txt_Change_R1_C06)
        Me.guj(Me.lbl_ChangeRow1.Tag.ToString & Me.lbl_ChangeCol07.Tag.ToString, Me.txt_Change_R1_C07)
        Me.guj(Me.lbl_ChangeRow1.Tag.ToString & Me.lbl_ChangeCol08.Tag.ToString, Me.txt_Change_R1_C08)
        Me.guj(Me.lbl_ChangeRow1.Tag.ToString & Me.lbl_ChangeCol09.Tag.ToString, Me.txt_Change_R1_C09)
        Me.guj(Me.lbl_ChangeRow1.Tag.ToString & Me.lbl_ChangeCol10.Tag.ToString, Me.txt_Change_R1_C10)
        Me.guj(Me.lbl_ChangeRow1.Tag.ToString & Me.lbl_ChangeCol11.Tag.ToString, Me.txt_Change_R1_C11)
        ' Row 2 repeats the eleven column Tags of row 1 with lbl_ChangeRow2 as the prefix.
        ' Changing one column Tag therefore alters the keys of all six rows together.
        Me.guj(Me.lbl_ChangeRow2.Tag.ToString & Me.lbl_ChangeCol01.Tag.ToString, Me.txt_Change_R2_C01)
        Me.guj(Me.lbl_ChangeRow2.Tag.ToString & Me.lbl_ChangeCol02.Tag.ToString, Me.txt_Change_R2_C02)
        Me.guj(Me.lbl_ChangeRow2.Tag.ToString & Me.lbl_ChangeCol03.Tag.ToString, Me.txt_Change_R2_C03)
        Me.guj(Me.lbl_ChangeRow2.Tag.ToString & Me.lbl_ChangeCol04.Tag.ToString, Me.txt_Change_R2_C04)
        Me.guj(Me.lbl_ChangeRow2.Tag.ToString & Me.lbl_ChangeCol05.Tag.ToString, Me.txt_Change_R2_C05)
        Me.guj(Me.lbl_ChangeRow2.Tag.ToString & Me.lbl_ChangeCol06.Tag.ToString, Me.txt_Change_R2_C06)
        Me.guj(Me.lbl_ChangeRow2.Tag.ToString & Me.lbl_ChangeCol07.Tag.ToString, Me.txt_Change_R2_C07)
        Me.guj(Me.lbl_ChangeRow2.Tag.ToString & Me.lbl_ChangeCol08.Tag.ToString, Me.txt_Change_R2_C08)
        Me.guj(Me.lbl_ChangeRow2.Tag.ToString & Me.lbl_ChangeCol09.Tag.ToString, Me.txt_Change_R2_C09)
        Me.guj(Me.lbl_ChangeRow2.Tag.ToString & Me.lbl_ChangeCol10.Tag.ToString, Me.txt_Change_R2_C10)
        Me.guj(Me.lbl_ChangeRow2.Tag.ToString & Me.lbl_ChangeCol11.Tag.ToString, Me.txt_Change_R2_C11)
        ' Row 3 uses the same eleven-column pattern with lbl_ChangeRow3 as the prefix, targeting
        ' txt_Change_R3_C01 to txt_Change_R3_C11.
        Me.guj(Me.lbl_ChangeRow3.Tag.ToString & Me.lbl_ChangeCol01.Tag.ToString, Me.txt_Change_R3_C01)
        Me.guj(Me.lbl_ChangeRow3.Tag.ToString & Me.lbl_ChangeCol02.Tag.ToString, Me.txt_Change_R3_C02)
        Me.guj(Me.lbl_ChangeRow3.Tag.ToString & Me.lbl_ChangeCol03.Tag.ToString, Me.txt_Change_R3_C03)
        Me.guj(Me.lbl_ChangeRow3.Tag.ToString & Me.lbl_ChangeCol04.Tag.ToString, Me.txt_Change_R3_C04)
        Me.guj(Me.lbl_ChangeRow3.Tag.ToString & Me.lbl_ChangeCol05.Tag.ToString, Me.txt_Change_R3_C05)
        Me.guj(Me.lbl_ChangeRow3.Tag.ToString & Me.lbl_ChangeCol06.Tag.ToString, Me.txt_Change_R3_C06)
        Me.guj(Me.lbl_ChangeRow3.Tag.ToString & Me.lbl_ChangeCol07.Tag.ToString, Me.txt_Change_R3_C07)
        Me.guj(Me.lbl_ChangeRow3.Tag.ToString & Me.lbl_ChangeCol08.Tag.ToString, Me.txt_Change_R3_C08)
        Me.guj(Me.lbl_ChangeRow3.Tag.ToString & Me.lbl_ChangeCol09.Tag.ToString, Me.txt_Change_R3_C09)
        Me.guj(Me.lbl_ChangeRow3.Tag.ToString & Me.lbl_ChangeCol10.Tag.ToString, Me.txt_Change_R3_C10)
        Me.guj(Me.lbl_ChangeRow3.Tag.ToString & Me.lbl_ChangeCol11.Tag.ToString, Me.txt_Change_R3_C11)
        ' Row 4 uses the same pattern with lbl_ChangeRow4 as the prefix.
        Me.guj(Me.lbl_ChangeRow4.Tag.ToString & Me.lbl_ChangeCol01.Tag.ToString, Me.txt_Change_R4_C01)
        Me.guj(Me.lbl_ChangeRow4.Tag.ToString & Me.lbl_ChangeCol02.Tag.ToString, Me.txt_Change_R4_C02)
        Me.guj(Me.lbl_ChangeRow4.Tag.ToString & Me.lbl_ChangeCol03.Tag.ToString, Me.txt_Change_R4_C03)
        Me.guj(Me.lbl_ChangeRow4.Tag.ToString & Me.lbl_ChangeCol04.Tag.ToString, Me.txt_Change_R4_C04)
        Me.guj(Me.lbl_ChangeRow4.Tag.ToString & Me.lbl_ChangeCol05.Tag.ToString, Me.txt_Change_R4_C05)
        Me.guj(Me.lbl_ChangeRow4.Tag.ToString & Me.lbl_ChangeCol06.Tag.ToString, Me.txt_Change_R4_C06)
        Me.guj(Me.lbl_ChangeRow4.Tag.ToString & Me.lbl_ChangeCol07.Tag.ToString, Me.txt_Change_R4_C07)
        Me.guj(Me.lbl_ChangeRow4.Tag.ToString & Me.lbl_ChangeCol08.Tag.ToString, Me.txt_Change_R4_C08)
        Me.guj(Me.lbl_ChangeRow4.Tag.ToString & Me.lbl_ChangeCol09.Tag.ToString, Me.txt_Change_R4_C09)
        Me.guj(Me.lbl_ChangeRow4.Tag.ToString & Me.lbl_ChangeCol10.Tag.ToString, Me.txt_Change_R4_C10)
        Me.guj(Me.lbl_ChangeRow4.Tag.ToString & Me.lbl_ChangeCol11.Tag.ToString, Me.txt_Change_R4_C11)
        ' Row 5 uses the same pattern with lbl_ChangeRow5 as the prefix.
        Me.guj(Me.lbl_ChangeRow5.Tag.ToString & Me.lbl_ChangeCol01.Tag.ToString, Me.txt_Change_R5_C01)
        Me.guj(Me.lbl_ChangeRow5.Tag.ToString & Me.lbl_ChangeCol02.Tag.ToString, Me.txt_Change_R5_C02)
        Me.guj(Me.lbl_ChangeRow5.Tag.ToString & Me.lbl_ChangeCol03.Tag.ToString, Me.txt_Change_R5_C03)
        Me.guj(Me.lbl_ChangeRow5.Tag.ToString & Me.lbl_ChangeCol04.Tag.ToString, Me.txt_Change_R5_C04)
        Me.guj(Me.lbl_ChangeRow5.Tag.ToString & Me.lbl_ChangeCol05.Tag.ToString, Me.txt_Change_R5_C05)
        Me.guj(Me.lbl_ChangeRow5.Tag.ToString & Me.lbl_ChangeCol06.Tag.ToString, Me.txt_Change_R5_C06)
        Me.guj(Me.lbl_ChangeRow5.Tag.ToString & Me.lbl_ChangeCol07.Tag.ToString, Me.txt_Change_R5_C07)
        Me.guj(Me.lbl_ChangeRow5.Tag.ToString & Me.lbl_ChangeCol08.Tag.ToString, Me.txt_Change_R5_C08)
        Me.guj(Me.lbl_ChangeRow5.Tag.ToString & Me.lbl_ChangeCol09.Tag.ToString, Me.txt_Change_R5_C09)
        Me.guj(Me.lbl_ChangeRow5.Tag.ToString & Me.lbl_ChangeCol10.Tag.ToString, Me.txt_Change_R5_C10)
        Me.guj(Me.lbl_ChangeRow5.Tag.ToString & Me.lbl_ChangeCol11.Tag.ToString, Me.txt_Change_R5_C11)
        ' Row 6 is the last row of the change grid and the last work in the method. A cell added
        ' to the form is refreshed only if it gets its own call in this list.
        Me.guj(Me.lbl_ChangeRow6.Tag.ToString & Me.lbl_ChangeCol01.Tag.ToString, Me.txt_Change_R6_C01)
        Me.guj(Me.lbl_ChangeRow6.Tag.ToString & Me.lbl_ChangeCol02.Tag.ToString, Me.txt_Change_R6_C02)
        Me.guj(Me.lbl_ChangeRow6.Tag.ToString & Me.lbl_ChangeCol03.Tag.ToString, Me.txt_Change_R6_C03)
        Me.guj(Me.lbl_ChangeRow6.Tag.ToString & Me.lbl_ChangeCol04.Tag.ToString, Me.txt_Change_R6_C04)
        Me.guj(Me.lbl_ChangeRow6.Tag.ToString & Me.lbl_ChangeCol05.Tag.ToString, Me.txt_Change_R6_C05)
        Me.guj(Me.lbl_ChangeRow6.Tag.ToString & Me.lbl_ChangeCol06.Tag.ToString, Me.txt_Change_R6_C06)
        Me.guj(Me.lbl_ChangeRow6.Tag.ToString & Me.lbl_ChangeCol07.Tag.ToString, Me.txt_Change_R6_C07)
        Me.guj(Me.lbl_ChangeRow6.Tag.ToString & Me.lbl_ChangeCol08.Tag.ToString, Me.txt_Change_R6_C08)
        Me.guj(Me.lbl_ChangeRow6.Tag.ToString & Me.lbl_ChangeCol09.Tag.ToString, Me.txt_Change_R6_C09)
        Me.guj(Me.lbl_ChangeRow6.Tag.ToString & Me.lbl_ChangeCol10.Tag.ToString, Me.txt_Change_R6_C10)
        ' This final call pairs lbl_ChangeRow6 with lbl_ChangeCol11. Once it returns, the handler
        ' ends, and nothing on the form is refreshed again until txt_Share_R11_C1's text changes
        ' once more.
        Me.guj(Me.lbl_ChangeRow6.Tag.ToString & Me.lbl_ChangeCol11.Tag.ToString, Me.txt_Change_R6_C11)

    End Sub
End Class
