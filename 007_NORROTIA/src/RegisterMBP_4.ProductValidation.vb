Partial Public Class RegisterMBP_4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid holding one product per row; WithEvents lets the validation handler below bind to its
    ''' events through its Handles clause.
    ''' </summary>
    Friend WithEvents DgProducts As System.Windows.Forms.DataGridView

    'Checks that the numeric columns hold numeric text and that stock, purchase, sales and date values agree, clearing the red highlight of valid entries
    Private Sub DgProducts_CellValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DgProducts.CellValidating
        ' The last row is skipped because the check is RowIndex < Rows.Count - 1. With 5 rows
        ' counted, only rows 0 to 3 are checked, which leaves out the grid's blank new-row entry.
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 And _
                                         e.RowIndex < (DgProducts.Rows.Count - 1) Then

            ' Only these four columns get the numeric check. Blank cells pass, so a value is
            ' optional but must be numeric when given.
            If e.ColumnIndex = GridCol5.TxtQty Or e.ColumnIndex = GridCol1.Arrivals Or _
                               e.ColumnIndex = GridCol2.QtySold Or e.ColumnIndex = GridCol1.RakiLevel Then
                If DgProducts.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.Trim.Length > 0 Then
                    ' IsNumeric accepts text such as "12" or "12.5" and rejects "12a".
                    If Not IsNumeric(DgProducts.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                        MessageBox.Show("Provide Valid text for numeric columns only.", _
                                        msg, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Leaving here skips the stock, purchase, sales and date checks for this
                        ' event. No check in this handler sets e.Cancel, so each one only shows a
                        ' message.
                        Exit Sub
                    End If
                End If
            End If

            If e.ColumnIndex = GridCol1.CloseS Then
                ' The comparison runs only when both the closing and opening stock cells are
                ' non-blank.
                If DgProducts.Rows(e.RowIndex).Cells(GridCol1.CloseS).Value.ToString.Trim.Length > 0 And _
                   DgProducts.Rows(e.RowIndex).Cells(GridCol1.OpenS).Value.ToString.Trim.Length > 0 Then
                    ' CLng rounds fractional text to a whole number using banker's rounding, so
                    ' "2.5" becomes 2 and "3.5" becomes 4.
                    Dim closeStock As Long = CLng(DgProducts.Rows(e.RowIndex).Cells(GridCol1.CloseS).Value)
                    Dim openStock As Long = CLng(DgProducts.Rows(e.RowIndex).Cells(GridCol1.OpenS).Value)
                    ' With opening stock 10, a closing stock of 8 shows the message and 12 clears
                    ' the highlights.
                    If closeStock < openStock Then
                        Dim msgResult As DialogResult
                        msgResult = MessageBox.Show("Closing stock can not be less than the corresponding Open stock: " & DgProducts.Rows(e.RowIndex).Cells(GridCol2.NameOfProduct).Value.ToString.Trim, msg, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        ' Only a red background is reset to white; any other colour is left
                        ' unchanged. Both cells are cleared because the pair is now consistent.
                        If DgProducts.Rows(e.RowIndex).Cells(GridCol1.CloseS).Style.BackColor = System.Drawing.Color.Red Then
                            DgProducts.Rows(e.RowIndex).Cells(GridCol1.CloseS).Style.BackColor = System.Drawing.Color.White
                        End If
                        If DgProducts.Rows(e.RowIndex).Cells(GridCol1.OpenS).Style.BackColor = System.Drawing.Color.Red Then
                            DgProducts.Rows(e.RowIndex).Cells(GridCol1.OpenS).Style.BackColor = System.Drawing.Color.White
                        End If
                    End If
                End If
            End If

            ' This pair is checked only when the Purchases cell fires the event, not when the
            ' ReturnsS cell does.
            If e.ColumnIndex = GridCol1.Purchases Then
                If DgProducts.Rows(e.RowIndex).Cells(GridCol1.Purchases).Value.ToString.Trim.Length > 0 And _
                   DgProducts.Rows(e.RowIndex).Cells(GridCol1.ReturnsS).Value.ToString.Trim.Length > 0 Then
                    Dim purchases As Long = CLng(DgProducts.Rows(e.RowIndex).Cells(GridCol1.Purchases).Value)
                    Dim purchaseReturns As Long = CLng(DgProducts.Rows(e.RowIndex).Cells(GridCol1.ReturnsS).Value)
                    ' The message appears when purchases are below purchase returns, for example 5
                    ' purchases against 7 returns. With 10 purchases and 7 returns, both red
                    ' highlights are cleared instead.
                    If purchases < purchaseReturns Then
                        Dim msgResult As DialogResult
                        msgResult = MessageBox.Show("Purchase Returns can not be less than the corresponding Purchases: " & DgProducts.Rows(e.RowIndex).Cells(GridCol2.NameOfProduct).Value.ToString.Trim, msg, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        ' Red is reset to white on the Purchases and ReturnsS cells together.
                        If DgProducts.Rows(e.RowIndex).Cells(GridCol1.Purchases).Style.BackColor = System.Drawing.Color.Red Then
                            DgProducts.Rows(e.RowIndex).Cells(GridCol1.Purchases).Style.BackColor = System.Drawing.Color.White
                        End If
                        If DgProducts.Rows(e.RowIndex).Cells(GridCol1.ReturnsS).Style.BackColor = System.Drawing.Color.Red Then
                            DgProducts.Rows(e.RowIndex).Cells(GridCol1.ReturnsS).Style.BackColor = System.Drawing.Color.White
                        End If
                    End If
                End If
            End If

            ' This pair is checked only when the SalesReturns cell fires the event, not when the
            ' Sales cell does.
            If e.ColumnIndex = GridCol1.SalesReturns Then
                If DgProducts.Rows(e.RowIndex).Cells(GridCol1.SalesReturns).Value.ToString.Trim.Length > 0 And _
                   DgProducts.Rows(e.RowIndex).Cells(GridCol1.Sales).Value.ToString.Trim.Length > 0 Then
                    Dim salesReturns As Long = CLng(DgProducts.Rows(e.RowIndex).Cells(GridCol1.SalesReturns).Value)
                    Dim sales As Long = CLng(DgProducts.Rows(e.RowIndex).Cells(GridCol1.Sales).Value)
                    ' The message appears when sales returns are below sales, for example 3
                    ' returns against 5 sales. Equal values such as 5 and 5 take the Else branch
                    ' and clear the highlights.
                    If salesReturns < sales Then
                        Dim msgResult As DialogResult
                        msgResult = MessageBox.Show("Sales Returns can not be less than the corresponding Sales: " & DgProducts.Rows(e.RowIndex).Cells(GridCol2.NameOfProduct).Value.ToString.Trim, msg, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        If DgProducts.Rows(e.RowIndex).Cells(GridCol1.SalesReturns).Style.BackColor = System.Drawing.Color.Red Then
                            DgProducts.Rows(e.RowIndex).Cells(GridCol1.SalesReturns).Style.BackColor = System.Drawing.Color.White
                        End If
                        If DgProducts.Rows(e.RowIndex).Cells(GridCol1.Sales).Style.BackColor = System.Drawing.Color.Red Then
                            DgProducts.Rows(e.RowIndex).Cells(GridCol1.Sales).Style.BackColor = System.Drawing.Color.White
                        End If
                    End If
                End If
            End If

            ' Here an edit to either date column triggers the comparison, unlike the numeric pairs
            ' above.
            If e.ColumnIndex = GridCol4.ExpiryDate Or e.ColumnIndex = GridCol5.StockDate Then
                If DgProducts.Rows(e.RowIndex).Cells(GridCol4.ExpiryDate).Value.ToString.Trim.Length > 0 And _
                   DgProducts.Rows(e.RowIndex).Cells(GridCol5.StockDate).Value.ToString.Trim.Length > 0 Then
                    ' CDate parses the cell text using the current culture's date format.
                    Dim dt1 As DateTime = CDate(DgProducts.Rows(e.RowIndex).Cells(GridCol4.ExpiryDate).Value)
                    Dim dt2 As DateTime = CDate(DgProducts.Rows(e.RowIndex).Cells(GridCol5.StockDate).Value)

                    ' Comparing .Date drops the time of day, so two values on the same calendar
                    ' day always pass. Only an expiry date on a later day than the stock date
                    ' shows the message.
                    If dt1.Date > dt2.Date Then
                        MessageBox.Show("Stock expiry date should be less than current date: " & DgProducts.Rows(e.RowIndex).Cells(GridCol2.NameOfProduct).Value.ToString.Trim, msg, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        ' When the expiry date is on or before the stock date, red highlights are
                        ' cleared from both date cells.
                        If DgProducts.Rows(e.RowIndex).Cells(GridCol4.ExpiryDate).Style.BackColor = System.Drawing.Color.Red Then
                            DgProducts.Rows(e.RowIndex).Cells(GridCol4.ExpiryDate).Style.BackColor = System.Drawing.Color.White
                        End If
                        If DgProducts.Rows(e.RowIndex).Cells(GridCol5.StockDate).Style.BackColor = System.Drawing.Color.Red Then
                            DgProducts.Rows(e.RowIndex).Cells(GridCol5.StockDate).Style.BackColor = System.Drawing.Color.White
                        End If
                    End If
                End If
            End If
        End If
    End Sub

End Class
