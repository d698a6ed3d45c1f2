Imports System.Data.SqlClient
Imports W23AC.BLL
Imports WL = Brasatia.Web.WebUtil23AC
Partial Public Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes every derived cell of the shareholding grid whenever txtCell9's text changes,
    ''' passing CalculateField a lookup key and the text box that key belongs to. Each key is the
    ''' Tag of a row label text box, used alone or followed directly by the Tag of a column label
    ''' text box, so the grid's layout depends entirely on the Tags set on those labels. The calls
    ''' always run in the same fixed order, from the top column block to the last row block. Every
    ''' call in the sweep runs on every change, whether or not a cell depends on txtCell9. The
    ''' routine keeps no state of its own and reads nothing but control Tags.
    ''' </summary>
    Private Sub UpdateCalculatedFields() Handles txtCell9.TextChanged
        ' Every label used here must have a Tag that is not Nothing, because Tag.ToString() on
        ' Nothing raises NullReferenceException; that ends the sweep at that call, and the cells
        ' after it are not recalculated in that pass. Rows 1 and 2 have no column part, so each
        ' key is just the row Tag.
        CalculateField(txtRowKey1.Tag.ToString(), txtCell1)
        CalculateField(txtRowKey2.Tag.ToString(), txtCell2)
        ' The first column pairs rows 3 to 15 with txtColKey1, and the cell number equals the row
        ' number, so txtRowKey7 with txtColKey1 goes to txtCell7. Tags are joined with & and no
        ' separator: a row Tag "A" and a column Tag "B" give "AB". Tags must therefore be chosen
        ' so that no two row and column pairs, and no single row Tag, join to the same string, or
        ' two cells would get the same key.
        CalculateField(txtRowKey3.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell3)
        CalculateField(txtRowKey4.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell4)
        CalculateField(txtRowKey5.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell5)
        CalculateField(txtRowKey6.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell6)
        CalculateField(txtRowKey7.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell7)
        CalculateField(txtRowKey8.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell8)
        CalculateField(txtRowKey9.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell9)
        CalculateField(txtRowKey10.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell10)
        CalculateField(txtRowKey11.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell11)
        CalculateField(txtRowKey12.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell12)
        CalculateField(txtRowKey13.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell13)
        CalculateField(txtRowKey14.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell14)
        CalculateField(txtRowKey15.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell15)
        ' Row 16 appears twice in this column: its Tag alone feeds txtCell16, and its Tag joined
        ' with txtColKey1 feeds txtCell17. That shifts the numbering by one, so rows 16 and 17
        ' land in cells 17 and 18.
        CalculateField(txtRowKey16.Tag.ToString(), txtCell16)
        CalculateField(txtRowKey16.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell17)
        CalculateField(txtRowKey17.Tag.ToString() & txtColKey1.Tag.ToString(), txtCell18)
        ' The second column runs rows 3 to 17 in order against txtColKey2, and each cell number is
        ' the row number plus 16: row 16 gives txtCell32 and row 17 gives txtCell33. This column
        ' has no row-only key.
        CalculateField(txtRowKey3.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell19)
        CalculateField(txtRowKey4.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell20)
        CalculateField(txtRowKey5.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell21)
        CalculateField(txtRowKey6.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell22)
        CalculateField(txtRowKey7.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell23)
        CalculateField(txtRowKey8.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell24)
        CalculateField(txtRowKey9.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell25)
        CalculateField(txtRowKey10.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell26)
        CalculateField(txtRowKey11.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell27)
        CalculateField(txtRowKey12.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell28)
        CalculateField(txtRowKey13.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell29)
        CalculateField(txtRowKey14.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell30)
        CalculateField(txtRowKey15.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell31)
        CalculateField(txtRowKey16.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell32)
        CalculateField(txtRowKey17.Tag.ToString() & txtColKey2.Tag.ToString(), txtCell33)
        ' The third column lists row 4 before row 3, so txtCell34 holds row 4 and txtCell35 holds
        ' row 3. Cell numbers follow the call order, not the row numbers. Row 16 has no cell in
        ' this column.
        CalculateField(txtRowKey4.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell34)
        CalculateField(txtRowKey3.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell35)
        CalculateField(txtRowKey5.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell36)
        CalculateField(txtRowKey6.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell37)
        CalculateField(txtRowKey7.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell38)
        CalculateField(txtRowKey8.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell39)
        CalculateField(txtRowKey9.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell40)
        CalculateField(txtRowKey10.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell41)
        CalculateField(txtRowKey11.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell42)
        ' Row 18 appears only in this column, between rows 11 and 12. That moves rows 12 to 15
        ' into cells 44 to 47 and row 17 into txtCell48.
        CalculateField(txtRowKey18.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell43)
        CalculateField(txtRowKey12.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell44)
        CalculateField(txtRowKey13.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell45)
        CalculateField(txtRowKey14.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell46)
        CalculateField(txtRowKey15.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell47)
        CalculateField(txtRowKey17.Tag.ToString() & txtColKey3.Tag.ToString(), txtCell48)
        ' The fourth column starts with the same row 4 before row 3 swap as the third, giving
        ' txtCell49 and txtCell50, and rows 5 to 10 then fill cells 51 to 56. Here row 12 comes
        ' before row 11, so txtCell57 holds row 12 and txtCell58 holds row 11.
        CalculateField(txtRowKey4.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell49)
        CalculateField(txtRowKey3.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell50)
        CalculateField(txtRowKey5.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell51)
        CalculateField(txtRowKey6.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell52)
        CalculateField(txtRowKey7.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell53)
        CalculateField(txtRowKey8.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell54)
        CalculateField(txtRowKey9.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell55)
        CalculateField(txtRowKey10.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell56)
        CalculateField(txtRowKey12.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell57)
        CalculateField(txtRowKey11.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell58)
        CalculateField(txtRowKey13.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell59)
        CalculateField(txtRowKey15.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell60)
        CalculateField(txtRowKey14.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell61)
        CalculateField(txtRowKey15.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell62)
        CalculateField(txtRowKey16.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell63)
        ' Row 19 is first used in this column, and it also opens the fifth, sixth and seventh
        ' columns below. Its Tag is therefore part of keys with txtColKey4 to txtColKey7, and
        ' changing it changes four keys at once.
        CalculateField(txtRowKey19.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell64)
        CalculateField(txtRowKey17.Tag.ToString() & txtColKey4.Tag.ToString(), txtCell65)
        ' Rows 20 to 22 are single-Tag keys with no column part and feed txtCell66 to txtCell68
        ' directly. None of these rows is joined with any column label.
        CalculateField(txtRowKey20.Tag.ToString(), txtCell66)
        CalculateField(txtRowKey21.Tag.ToString(), txtCell67)
        CalculateField(txtRowKey22.Tag.ToString(), txtCell68)
        ' The fifth column starts a second section of the grid: row 19, then rows 23 to 34 in
        ' order against txtColKey5. From row 23 onward, row n lands in cell n plus 47, so row 30
        ' gives txtCell77.
        CalculateField(txtRowKey19.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell69)
        CalculateField(txtRowKey23.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell70)
        CalculateField(txtRowKey24.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell71)
        CalculateField(txtRowKey25.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell72)
        CalculateField(txtRowKey26.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell73)
        CalculateField(txtRowKey27.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell74)
        CalculateField(txtRowKey28.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell75)
        CalculateField(txtRowKey29.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell76)
        CalculateField(txtRowKey30.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell77)
        CalculateField(txtRowKey31.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell78)
        CalculateField(txtRowKey32.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell79)
        CalculateField(txtRowKey33.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell80)
        CalculateField(txtRowKey34.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell81)
        ' Row 35, like row 16, is used both alone (txtCell82) and with the column Tag (txtCell83),
        ' which pushes row 36 into txtCell84.
        CalculateField(txtRowKey35.Tag.ToString(), txtCell82)
        CalculateField(txtRowKey35.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell83)
        CalculateField(txtRowKey36.Tag.ToString() & txtColKey5.Tag.ToString(), txtCell84)
        ' The sixth column repeats the fifth column's rows without a row-only entry. Row 19 takes
        ' txtCell85, and rows 23 to 36 map to cell n plus 63, so row 35 gives txtCell98.
        CalculateField(txtRowKey19.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell85)
        CalculateField(txtRowKey23.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell86)
        CalculateField(txtRowKey24.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell87)
        CalculateField(txtRowKey25.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell88)
        CalculateField(txtRowKey26.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell89)
        CalculateField(txtRowKey27.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell90)
        CalculateField(txtRowKey28.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell91)
        CalculateField(txtRowKey29.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell92)
        CalculateField(txtRowKey30.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell93)
        CalculateField(txtRowKey31.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell94)
        CalculateField(txtRowKey32.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell95)
        CalculateField(txtRowKey33.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell96)
        CalculateField(txtRowKey34.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell97)
        CalculateField(txtRowKey35.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell98)
        CalculateField(txtRowKey36.Tag.ToString() & txtColKey6.Tag.ToString(), txtCell99)
        ' The seventh column lists row 23 before row 19 and row 25 before row 24. So txtCell100
        ' holds row 23, txtCell101 row 19, txtCell102 row 25 and txtCell103 row 24, and rows 26 to
        ' 30 then follow in order into cells 104 to 108.
        CalculateField(txtRowKey23.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell100)
        CalculateField(txtRowKey19.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell101)
        CalculateField(txtRowKey25.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell102)
        CalculateField(txtRowKey24.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell103)
        CalculateField(txtRowKey26.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell104)
        CalculateField(txtRowKey27.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell105)
        CalculateField(txtRowKey28.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell106)
        CalculateField(txtRowKey29.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell107)
        CalculateField(txtRowKey30.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell108)
        ' In the seventh column, row 37 takes the place that row 31 has in the fifth and sixth.
        ' The key here is built from txtRowKey37's Tag, and row 31 has no cell in this column.
        CalculateField(txtRowKey37.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell109)
        CalculateField(txtRowKey32.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell110)
        CalculateField(txtRowKey33.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell111)
        CalculateField(txtRowKey34.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell112)
        CalculateField(txtRowKey35.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell113)
        CalculateField(txtRowKey36.Tag.ToString() & txtColKey7.Tag.ToString(), txtCell114)
        CalculateField(txtRowKey23.Tag.ToString() & txtColKey8.Tag.ToString(), txtCell63)
        ' The eighth column has no row 19 entry and keeps the seventh column's order of row 25
        ' before row 24, giving txtCell115 and txtCell116. Row 37 again takes row 31's place, in
        ' txtCell122, and rows 32 to 36 end in txtCell127.
        CalculateField(txtRowKey25.Tag.ToString() & txtColKey8.Tag.ToString(), txtCell115)
        CalculateField(txtRowKey24.Tag.ToString() & txtColKey8.Tag.ToString(), txtCell116)
        CalculateField(txtRowKey26.Tag.ToString() & txtColKey8.Tag.ToString(), txtCell117)
        CalculateField(txtRowKey27.Tag.ToString() & txtColKey8.Tag.ToString(), txtCell118)
        CalculateField(txtRowKey28.Tag.ToString() & txtColKey8.Tag.ToString(), txtCell119)
        CalculateField(txtRowKey29.Tag.ToString() & txtColKey8.Tag.ToString(), txtCell120)
        CalculateField(txtRowKey30.Tag.ToString() & txtColKey8.Tag.ToString(), txtCell121)
        CalculateField(txtRowKey37.Tag.ToString() & txtColKey8.Tag.ToString(), txtCell122)
        CalculateField(txtRowKey32.Tag.ToString() & txtColKey8.Tag.ToString(), txtCell123)
        CalculateField(txtRowKey33.Tag.ToString() & txtColKey8.Tag.ToString(), txtCell124)
        CalculateField(txtRowKey34.Tag.ToString() & txtColKey8.Tag.ToString(), txtCell125)
        CalculateField(txtRowKey35.Tag.ToString() & txtColKey8.Tag.ToString(), txtCell126)
        CalculateField(txtRowKey36.Tag.ToString() & txtColKey8.Tag.ToString(), txtCell127)
        ' Rows 38 to 40 against columns 9 to 12 form a full 3 by 4 block, filled column by column,
        ' so the cell number is 128 + 3 × (column − 9) + (row − 38). For example, row 39 with
        ' txtColKey11 gives 128 + 6 + 1 = 135.
        CalculateField(txtRowKey38.Tag.ToString() & txtColKey9.Tag.ToString(), txtCell128)
        CalculateField(txtRowKey39.Tag.ToString() & txtColKey9.Tag.ToString(), txtCell129)
        CalculateField(txtRowKey40.Tag.ToString() & txtColKey9.Tag.ToString(), txtCell130)
        CalculateField(txtRowKey38.Tag.ToString() & txtColKey10.Tag.ToString(), txtCell131)
        CalculateField(txtRowKey39.Tag.ToString() & txtColKey10.Tag.ToString(), txtCell132)
        CalculateField(txtRowKey40.Tag.ToString() & txtColKey10.Tag.ToString(), txtCell133)
        CalculateField(txtRowKey38.Tag.ToString() & txtColKey11.Tag.ToString(), txtCell134)
        CalculateField(txtRowKey39.Tag.ToString() & txtColKey11.Tag.ToString(), txtCell135)
        CalculateField(txtRowKey40.Tag.ToString() & txtColKey11.Tag.ToString(), txtCell136)
        CalculateField(txtRowKey38.Tag.ToString() & txtColKey12.Tag.ToString(), txtCell137)
        CalculateField(txtRowKey39.Tag.ToString() & txtColKey12.Tag.ToString(), txtCell138)
        CalculateField(txtRowKey40.Tag.ToString() & txtColKey12.Tag.ToString(), txtCell139)
        ' The last section is a full 6 by 11 block, rows 41 to 46 against columns 13 to 23, filled
        ' row by row. The cell number is 140 + 11 × (row − 41) + (column − 13), so row 44 with
        ' txtColKey20 gives 140 + 33 + 7 = 180. Each row Tag is joined with all eleven column
        ' Tags, so changing one column Tag here changes the keys of six cells.
        CalculateField(txtRowKey41.Tag.ToString() & txtColKey13.Tag.ToString(), txtCell140)
        CalculateField(txtRowKey41.Tag.ToString() & txtColKey14.Tag.ToString(), txtCell141)
        CalculateField(txtRowKey41.Tag.ToString() & txtColKey15.Tag.ToString(), txtCell142)
        CalculateField(txtRowKey41.Tag.ToString() & txtColKey16.Tag.ToString(), txtCell143)
        CalculateField(txtRowKey41.Tag.ToString() & txtColKey17.Tag.ToString(), txtCell144)
        CalculateField(txtRowKey41.Tag.ToString() & txtColKey18.Tag.ToString(), txtCell145)
        CalculateField(txtRowKey41.Tag.ToString() & txtColKey19.Tag.ToString(), txtCell146)
        CalculateField(txtRowKey41.Tag.ToString() & txtColKey20.Tag.ToString(), txtCell147)
        CalculateField(txtRowKey41.Tag.ToString() & txtColKey21.Tag.ToString(), txtCell148)
        CalculateField(txtRowKey41.Tag.ToString() & txtColKey22.Tag.ToString(), txtCell149)
        CalculateField(txtRowKey41.Tag.ToString() & txtColKey23.Tag.ToString(), txtCell150)
        ' Row 42 fills txtCell151 to txtCell161, one cell for each column from 13 to 23 in
        ' ascending order, exactly as row 41 did.
        CalculateField(txtRowKey42.Tag.ToString() & txtColKey13.Tag.ToString(), txtCell151)
        CalculateField(txtRowKey42.Tag.ToString() & txtColKey14.Tag.ToString(), txtCell152)
        CalculateField(txtRowKey42.Tag.ToString() & txtColKey15.Tag.ToString(), txtCell153)
        CalculateField(txtRowKey42.Tag.ToString() & txtColKey16.Tag.ToString(), txtCell154)
        CalculateField(txtRowKey42.Tag.ToString() & txtColKey17.Tag.ToString(), txtCell155)
        CalculateField(txtRowKey42.Tag.ToString() & txtColKey18.Tag.ToString(), txtCell156)
        CalculateField(txtRowKey42.Tag.ToString() & txtColKey19.Tag.ToString(), txtCell157)
        CalculateField(txtRowKey42.Tag.ToString() & txtColKey20.Tag.ToString(), txtCell158)
        CalculateField(txtRowKey42.Tag.ToString() & txtColKey21.Tag.ToString(), txtCell159)
        CalculateField(txtRowKey42.Tag.ToString() & txtColKey22.Tag.ToString(), txtCell160)
        CalculateField(txtRowKey42.Tag.ToString() & txtColKey23.Tag.ToString(), txtCell161)
        ' Row 43 follows the same pattern with txtCell162 to txtCell172, so its first cell is 140
        ' + 22 = 162.
        CalculateField(txtRowKey43.Tag.ToString() & txtColKey13.Tag.ToString(), txtCell162)
        CalculateField(txtRowKey43.Tag.ToString() & txtColKey14.Tag.ToString(), txtCell163)
        CalculateField(txtRowKey43.Tag.ToString() & txtColKey15.Tag.ToString(), txtCell164)
        CalculateField(txtRowKey43.Tag.ToString() & txtColKey16.Tag.ToString(), txtCell165)
        CalculateField(txtRowKey43.Tag.ToString() & txtColKey17.Tag.ToString(), txtCell166)
        CalculateField(txtRowKey43.Tag.ToString() & txtColKey18.Tag.ToString(), txtCell167)
        CalculateField(txtRowKey43.Tag.ToString() & txtColKey19.Tag.ToString(), txtCell168)
        CalculateField(txtRowKey43.Tag.ToString() & txtColKey20.Tag.ToString(), txtCell169)
        CalculateField(txtRowKey43.Tag.ToString() & txtColKey21.Tag.ToString(), txtCell170)
        CalculateField(txtRowKey43.Tag.ToString() & txtColKey22.Tag.ToString(), txtCell171)
        CalculateField(txtRowKey43.Tag.ToString() & txtColKey23.Tag.ToString(), txtCell172)
        ' Row 44 uses txtCell173 to txtCell183, which starts 33 cells after txtCell140.
        CalculateField(txtRowKey44.Tag.ToString() & txtColKey13.Tag.ToString(), txtCell173)
        CalculateField(txtRowKey44.Tag.ToString() & txtColKey14.Tag.ToString(), txtCell174)
        CalculateField(txtRowKey44.Tag.ToString() & txtColKey15.Tag.ToString(), txtCell175)
        CalculateField(txtRowKey44.Tag.ToString() & txtColKey16.Tag.ToString(), txtCell176)
        CalculateField(txtRowKey44.Tag.ToString() & txtColKey17.Tag.ToString(), txtCell177)
        CalculateField(txtRowKey44.Tag.ToString() & txtColKey18.Tag.ToString(), txtCell178)
        CalculateField(txtRowKey44.Tag.ToString() & txtColKey19.Tag.ToString(), txtCell179)
        CalculateField(txtRowKey44.Tag.ToString() & txtColKey20.Tag.ToString(), txtCell180)
        CalculateField(txtRowKey44.Tag.ToString() & txtColKey21.Tag.ToString(), txtCell181)
        CalculateField(txtRowKey44.Tag.ToString() & txtColKey22.Tag.ToString(), txtCell182)
        CalculateField(txtRowKey44.Tag.ToString() & txtColKey23.Tag.ToString(), txtCell183)
        ' Row 45 uses txtCell184 to txtCell194, again one cell for each of the eleven columns.
        CalculateField(txtRowKey45.Tag.ToString() & txtColKey13.Tag.ToString(), txtCell184)
        CalculateField(txtRowKey45.Tag.ToString() & txtColKey14.Tag.ToString(), txtCell185)
        CalculateField(txtRowKey45.Tag.ToString() & txtColKey15.Tag.ToString(), txtCell186)
        CalculateField(txtRowKey45.Tag.ToString() & txtColKey16.Tag.ToString(), txtCell187)
        CalculateField(txtRowKey45.Tag.ToString() & txtColKey17.Tag.ToString(), txtCell188)
        CalculateField(txtRowKey45.Tag.ToString() & txtColKey18.Tag.ToString(), txtCell189)
        CalculateField(txtRowKey45.Tag.ToString() & txtColKey19.Tag.ToString(), txtCell190)
        CalculateField(txtRowKey45.Tag.ToString() & txtColKey20.Tag.ToString(), txtCell191)
        CalculateField(txtRowKey45.Tag.ToString() & txtColKey21.Tag.ToString(), txtCell192)
        CalculateField(txtRowKey45.Tag.ToString() & txtColKey22.Tag.ToString(), txtCell193)
        CalculateField(txtRowKey45.Tag.ToString() & txtColKey23.Tag.ToString(), txtCell194)
        ' Row 46 ends the sweep with txtCell195 to txtCell205, the highest-numbered cell. Adding a
        ' column to this section means adding one call for each of the six rows and renumbering
        ' the cells that follow.
        CalculateField(txtRowKey46.Tag.ToString() & txtColKey13.Tag.ToString(), txtCell195)
        CalculateField(txtRowKey46.Tag.ToString() & txtColKey14.Tag.ToString(), txtCell196)
        CalculateField(txtRowKey46.Tag.ToString() & txtColKey15.Tag.ToString(), txtCell197)
        CalculateField(txtRowKey46.Tag.ToString() & txtColKey16.Tag.ToString(), txtCell198)
        CalculateField(txtRowKey46.Tag.ToString() & txtColKey17.Tag.ToString(), txtCell199)
        CalculateField(txtRowKey46.Tag.ToString() & txtColKey18.Tag.ToString(), txtCell200)
        CalculateField(txtRowKey46.Tag.ToString() & txtColKey19.Tag.ToString(), txtCell201)
        CalculateField(txtRowKey46.Tag.ToString() & txtColKey20.Tag.ToString(), txtCell202)
        CalculateField(txtRowKey46.Tag.ToString() & txtColKey21.Tag.ToString(), txtCell203)
        CalculateField(txtRowKey46.Tag.ToString() & txtColKey22.Tag.ToString(), txtCell204)
        CalculateField(txtRowKey46.Tag.ToString() & txtColKey23.Tag.ToString(), txtCell205)
    End Sub

End Class
