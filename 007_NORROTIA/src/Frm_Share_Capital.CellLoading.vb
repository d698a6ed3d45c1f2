Partial Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any change to this box's Text runs LoadCellValues and refreshes every cell below, including
    ''' a change made from code. The text itself is never read.
    ''' </summary>
    Friend WithEvents txtRefresh As TextBox

    ''' <summary>
    ''' Each row label's Tag holds its row code. LoadCellValues calls Tag.ToString() on each label,
    ''' so a label whose Tag is Nothing throws NullReferenceException mid-refresh, and the cells
    ''' after it stay unfilled.
    ''' </summary>
    Friend WithEvents lblRow1 As Label
    Friend WithEvents lblRow2 As Label
    Friend WithEvents lblRow3 As Label
    Friend WithEvents lblRow4 As Label
    Friend WithEvents lblRow5 As Label
    Friend WithEvents lblRow6 As Label
    Friend WithEvents lblRow7 As Label
    Friend WithEvents lblRow8 As Label
    Friend WithEvents lblRow9 As Label
    Friend WithEvents lblRow10 As Label
    Friend WithEvents lblRow11 As Label

    ''' <summary>
    ''' Each column label's Tag holds its column code. A cell's key is the row code followed
    ''' directly by the column code, with no separator: row Tag "A" and column Tag "B" give the key
    ''' "AB".
    ''' </summary>
    Friend WithEvents lblCol1 As Label
    Friend WithEvents lblCol2 As Label
    Friend WithEvents lblCol3 As Label
    Friend WithEvents lblCol4 As Label

    ''' <summary>
    ''' Each cell is named R(row)C(column) after the two labels whose Tags build its key.
    ''' </summary>
    Friend WithEvents txtR1C1 As TextBox
    Friend WithEvents txtR2C1 As TextBox
    Friend WithEvents txtR3C1 As TextBox
    Friend WithEvents txtR4C1 As TextBox
    ''' <summary>
    ''' This box has no column part. Its key is the row 5 code alone, which is also the prefix of
    ''' the keys for txtR5C1 to txtR5C4.
    ''' </summary>
    Friend WithEvents txtR5 As TextBox
    Friend WithEvents txtR5C1 As TextBox
    Friend WithEvents txtR6C1 As TextBox
    Friend WithEvents txtR7C1 As TextBox
    Friend WithEvents txtR8C1 As TextBox
    Friend WithEvents txtR9C1 As TextBox
    Friend WithEvents txtR10C1 As TextBox
    ''' <summary>
    ''' Like txtR5, this box is keyed by the row 10 code alone.
    ''' </summary>
    Friend WithEvents txtR10 As TextBox
    Friend WithEvents txtR1C2 As TextBox
    Friend WithEvents txtR2C2 As TextBox
    Friend WithEvents txtR3C2 As TextBox
    Friend WithEvents txtR4C2 As TextBox
    Friend WithEvents txtR5C2 As TextBox
    Friend WithEvents txtR6C2 As TextBox
    Friend WithEvents txtR7C2 As TextBox
    Friend WithEvents txtR8C2 As TextBox
    Friend WithEvents txtR9C2 As TextBox
    Friend WithEvents txtR10C2 As TextBox
    Friend WithEvents txtR1C3 As TextBox
    Friend WithEvents txtR2C3 As TextBox
    Friend WithEvents txtR3C3 As TextBox
    Friend WithEvents txtR4C3 As TextBox
    Friend WithEvents txtR5C3 As TextBox
    Friend WithEvents txtR6C3 As TextBox
    Friend WithEvents txtR7C3 As TextBox
    Friend WithEvents txtR8C3 As TextBox
    Friend WithEvents txtR9C3 As TextBox
    Friend WithEvents txtR10C3 As TextBox
    ''' <summary>
    ''' Column 4 has no row 1 cell. Its cells cover rows 2 to 10 only.
    ''' </summary>
    Friend WithEvents txtR2C4 As TextBox
    Friend WithEvents txtR3C4 As TextBox
    Friend WithEvents txtR4C4 As TextBox
    Friend WithEvents txtR5C4 As TextBox
    Friend WithEvents txtR6C4 As TextBox
    Friend WithEvents txtR7C4 As TextBox
    Friend WithEvents txtR8C4 As TextBox
    Friend WithEvents txtR9C4 As TextBox
    Friend WithEvents txtR10C4 As TextBox
    ''' <summary>
    ''' Row 11 has cells in columns 1 to 3 only.
    ''' </summary>
    Friend WithEvents txtR11C1 As TextBox
    Friend WithEvents txtR11C2 As TextBox
    Friend WithEvents txtR11C3 As TextBox

    ''' <summary>
    ''' Tags are read again on every call, so changing a label's Tag at run time changes the keys on
    ''' the next refresh. Because no separator is used, different row and column codes can join into
    ''' the same key. For example, "1"+"12" and "11"+"2" both give "112", and both cells would be
    ''' passed that key.
    ''' </summary>
    Private Sub LoadCellValues() Handles txtRefresh.TextChanged
        SetCellValue(lblRow1.Tag.ToString() & lblCol1.Tag.ToString(), txtR1C1)
        SetCellValue(lblRow2.Tag.ToString() & lblCol1.Tag.ToString(), txtR2C1)
        SetCellValue(lblRow3.Tag.ToString() & lblCol1.Tag.ToString(), txtR3C1)
        SetCellValue(lblRow4.Tag.ToString() & lblCol1.Tag.ToString(), txtR4C1)
        ' The row-only key for row 5 is passed just before its column 1 cell, in the middle of the
        ' column 1 pass.
        SetCellValue(lblRow5.Tag.ToString(), txtR5)
        SetCellValue(lblRow5.Tag.ToString() & lblCol1.Tag.ToString(), txtR5C1)
        SetCellValue(lblRow6.Tag.ToString() & lblCol1.Tag.ToString(), txtR6C1)
        SetCellValue(lblRow7.Tag.ToString() & lblCol1.Tag.ToString(), txtR7C1)
        SetCellValue(lblRow8.Tag.ToString() & lblCol1.Tag.ToString(), txtR8C1)
        SetCellValue(lblRow9.Tag.ToString() & lblCol1.Tag.ToString(), txtR9C1)
        SetCellValue(lblRow10.Tag.ToString() & lblCol1.Tag.ToString(), txtR10C1)
        ' The row-only key for row 10 follows its column 1 cell, which ends the column 1 pass.
        SetCellValue(lblRow10.Tag.ToString(), txtR10)
        ' Columns 2 and 3 each run through rows 1 to 10 in the same order as column 1.
        SetCellValue(lblRow1.Tag.ToString() & lblCol2.Tag.ToString(), txtR1C2)
        SetCellValue(lblRow2.Tag.ToString() & lblCol2.Tag.ToString(), txtR2C2)
        SetCellValue(lblRow3.Tag.ToString() & lblCol2.Tag.ToString(), txtR3C2)
        SetCellValue(lblRow4.Tag.ToString() & lblCol2.Tag.ToString(), txtR4C2)
        SetCellValue(lblRow5.Tag.ToString() & lblCol2.Tag.ToString(), txtR5C2)
        SetCellValue(lblRow6.Tag.ToString() & lblCol2.Tag.ToString(), txtR6C2)
        SetCellValue(lblRow7.Tag.ToString() & lblCol2.Tag.ToString(), txtR7C2)
        SetCellValue(lblRow8.Tag.ToString() & lblCol2.Tag.ToString(), txtR8C2)
        SetCellValue(lblRow9.Tag.ToString() & lblCol2.Tag.ToString(), txtR9C2)
        SetCellValue(lblRow10.Tag.ToString() & lblCol2.Tag.ToString(), txtR10C2)
        SetCellValue(lblRow1.Tag.ToString() & lblCol3.Tag.ToString(), txtR1C3)
        SetCellValue(lblRow2.Tag.ToString() & lblCol3.Tag.ToString(), txtR2C3)
        SetCellValue(lblRow3.Tag.ToString() & lblCol3.Tag.ToString(), txtR3C3)
        SetCellValue(lblRow4.Tag.ToString() & lblCol3.Tag.ToString(), txtR4C3)
        SetCellValue(lblRow5.Tag.ToString() & lblCol3.Tag.ToString(), txtR5C3)
        SetCellValue(lblRow6.Tag.ToString() & lblCol3.Tag.ToString(), txtR6C3)
        SetCellValue(lblRow7.Tag.ToString() & lblCol3.Tag.ToString(), txtR7C3)
        SetCellValue(lblRow8.Tag.ToString() & lblCol3.Tag.ToString(), txtR8C3)
        SetCellValue(lblRow9.Tag.ToString() & lblCol3.Tag.ToString(), txtR9C3)
        SetCellValue(lblRow10.Tag.ToString() & lblCol3.Tag.ToString(), txtR10C3)
        ' The column 4 pass starts at row 2, to match the cells declared for that column.
        SetCellValue(lblRow2.Tag.ToString() & lblCol4.Tag.ToString(), txtR2C4)
        SetCellValue(lblRow3.Tag.ToString() & lblCol4.Tag.ToString(), txtR3C4)
        SetCellValue(lblRow4.Tag.ToString() & lblCol4.Tag.ToString(), txtR4C4)
        SetCellValue(lblRow5.Tag.ToString() & lblCol4.Tag.ToString(), txtR5C4)
        SetCellValue(lblRow6.Tag.ToString() & lblCol4.Tag.ToString(), txtR6C4)
        SetCellValue(lblRow7.Tag.ToString() & lblCol4.Tag.ToString(), txtR7C4)
        SetCellValue(lblRow8.Tag.ToString() & lblCol4.Tag.ToString(), txtR8C4)
        SetCellValue(lblRow9.Tag.ToString() & lblCol4.Tag.ToString(), txtR9C4)
        SetCellValue(lblRow10.Tag.ToString() & lblCol4.Tag.ToString(), txtR10C4)
        ' Row 11 is filled last, after all four column passes, and only for columns 1 to 3.
        SetCellValue(lblRow11.Tag.ToString() & lblCol1.Tag.ToString(), txtR11C1)
        SetCellValue(lblRow11.Tag.ToString() & lblCol2.Tag.ToString(), txtR11C2)
        SetCellValue(lblRow11.Tag.ToString() & lblCol3.Tag.ToString(), txtR11C3)
    End Sub

End Class
