Imports System.Windows.Forms
Imports WebControlCS
Imports BrasatiaException
Imports WebUtilCSharp
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Partial Public Class formAOC4
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Data set read by the grid-filling handler; when it is Nothing, none of the three grids is
    ''' touched.
    ''' </summary>
    Dim dtrCari As DataSet
    Friend WithEvents xExcel As AxOWC11.AxSpreadsheet
    ''' <summary>
    ''' xExcelKeu takes rows from tnRecordsKeu and xExcelKeus takes rows from tnRecordsKeus, and
    ''' each grid has its own row counter.
    ''' </summary>
    Friend WithEvents xExcelKeu As AxOWC11.AxSpreadsheet
    Friend WithEvents xExcelKeus As AxOWC11.AxSpreadsheet
    ''' <summary>
    ''' Cells are addressed as a column letter plus a row number, so a table's Nth row lands at its
    ''' grid's start plus (N-1) times that grid's increment.
    ''' </summary>
    Private Sub ExcelEventHandlerChange() Handles btnLoadExcel.Click
        Dim xColInner As Integer = AOC.Col_Start
        Dim x1ColMajor As Integer = AOC.Col1Major_Start
        Dim x2ColMajor As Integer = AOC.Col2Major_Start
        If Not dtrCari Is Nothing Then
            ' An empty table writes no cells, yet FormatExcelRecords still runs after the loop.
            If Not dtrCari.Tables(tnRecords) Is Nothing Then
                For Each cRow As DataRow In dtrCari.Tables(tnRecords).Rows
                    Try
                        ' Writes a running number, not a data value: for example, with Col_Start
                        ' 10 and Col_Nom 9, the first record shows 1, and with Col_Inc 1 the next
                        ' record shows 2.
                        xExcel.ActiveSheet("D" & xColInner).Value = xColInner - AOC.Col_Nom
                        xExcel.ActiveSheet("E" & xColInner).Value = xFld(cRow(colAOCBagianID), csFldString)
                        xExcel.ActiveSheet("H" & xColInner).Value = xFld(cRow(colAOCDescl), csFldString)
                        xExcel.ActiveSheet("K" & xColInner).Value = xFld(cRow(colAOCParentID), csFldString)
                        xExcel.ActiveSheet("L" & xColInner).Value = xFld(cRow(colAOCCode), csFldString)
                        xExcel.ActiveSheet("M" & xColInner).Value = xFld(cRow(colAOCAmount), csFldNumber)
                        xExcel.ActiveSheet("N" & xColInner).Value = xFld(cRow(colAOCAmountPrev), csFldNumber)
                        xExcel.ActiveSheet("O" & xColInner).Value = xFld(cRow(colAOCNote), csFldString)
                        xExcel.ActiveSheet("P" & xColInner).Value = xFld(cRow(colAOCRef), csFldString)
                        xExcel.ActiveSheet("Q" & xColInner).Value = xFld(cRow(colAOCStatus), csFldString)
                        xExcel.ActiveSheet("R" & xColInner).Value = xFld(cRow(colorID), csFldID)
                    Catch exc As Exception
                        MessageBox.Show(exc.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                    ' The counter advances outside the Try, so a row that throws partway keeps its
                    ' slot and later rows do not move up, while the cells it already wrote stay
                    ' filled.
                    xColInner += AOC.Col_Inc
                Next
                ' Runs once per fill, after every record row is written, and only when tnRecords
                ' exists.
                FormatExcelRecords()
            End If
            ' Checked whatever happened with tnRecords, so each grid fills independently of the
            ' others.
            If Not dtrCari.Tables(tnRecordsKeu) Is Nothing Then
                For Each cRow2 As DataRow In dtrCari.Tables(tnRecordsKeu).Rows
                    Try
                        xExcelKeu.ActiveSheet("D" & x1ColMajor).Value = xFld(cRow2(colorParentID), csFldString)
                        xExcelKeu.ActiveSheet("E" & x1ColMajor).Value = xFld(cRow2(colorDescl), csFldString)
                        xExcelKeu.ActiveSheet("H" & x1ColMajor).Value = xFld(cRow2(colorDesc2), csFldString)
                        xExcelKeu.ActiveSheet("K" & x1ColMajor).Value = xFld(cRow2(colorCode), csFldString)
                        ' A stored number of zero or less counts as no date; only positive values
                        ' are converted through NumberToDate and shown in csDefDateFormat with the
                        ' time part dropped.
                        If xFld(cRow2(colLastperiodBegDate), csFldNumber) > 0 Then
                            xExcelKeu.ActiveSheet("L" & x1ColMajor).Value = WebControlCS.UtilHelper.NumberToDate(CDec(xFld(cRow2(colLastperiodBegDate), csFldNumber))).Date.ToString(csDefDateFormat)
                        Else
                            ' The empty string also overwrites any date left in this cell by an
                            ' earlier fill.
                            xExcelKeu.ActiveSheet("L" & x1ColMajor).Value = ""
                        End If
                        xExcelKeu.ActiveSheet("M" & x1ColMajor).Value = xFld(cRow2(colLastperiodNo), csFldNumber)
                        If xFld(cRow2(colLastperiodEndDate), csFldNumber) > 0 Then
                            xExcelKeu.ActiveSheet("N" & x1ColMajor).Value = WebControlCS.UtilHelper.NumberToDate(CDec(xFld(cRow2(colLastperiodEndDate), csFldNumber))).Date.ToString(csDefDateFormat)
                        Else
                            xExcelKeu.ActiveSheet("N" & x1ColMajor).Value = ""
                        End If
                        xExcelKeu.ActiveSheet("O" & x1ColMajor).Value = xFld(cRow2(colorID), csFldID)
                    Catch exc As Exception
                        MessageBox.Show(exc.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                    x1ColMajor += AOC.Col1Major_Inc
                Next
            End If
            If Not dtrCari.Tables(tnRecordsKeus) Is Nothing Then
                For Each cRow3 As DataRow In dtrCari.Tables(tnRecordsKeus).Rows
                    Try
                        xExcelKeus.ActiveSheet("D" & x2ColMajor).Value = xFld(cRow3(colorParentID), csFldString)
                        xExcelKeus.ActiveSheet("E" & x2ColMajor).Value = xFld(cRow3(colorDescl), csFldString)
                        xExcelKeus.ActiveSheet("H" & x2ColMajor).Value = xFld(cRow3(colorDesc2), csFldString)
                        xExcelKeus.ActiveSheet("K" & x2ColMajor).Value = xFld(cRow3(colorCode), csFldString)
                        If xFld(cRow3(colLastperiodBegDate), csFldNumber) > 0 Then
                            xExcelKeus.ActiveSheet("L" & x2ColMajor).Value = WebControlCS.UtilHelper.NumberToDate(CDec(xFld(cRow3(colLastperiodBegDate), csFldNumber))).Date.ToString(csDefDateFormat)
                        Else
                            xExcelKeus.ActiveSheet("L" & x2ColMajor).Value = ""
                        End If
                        xExcelKeus.ActiveSheet("M" & x2ColMajor).Value = xFld(cRow3(colLastperiodNo), csFldNumber)
                        ' This grid has no end-date column, so the row ID goes in N rather than O.
                        xExcelKeus.ActiveSheet("N" & x2ColMajor).Value = xFld(cRow3(colorID), csFldID)
                    Catch exc As Exception
                        MessageBox.Show(exc.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                    x2ColMajor += AOC.Col2Major_Inc
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on form load, on key presses in the form or the first grid, and as bwExcel's background
    ''' work, and each path hands xFormDBEventHandler to the form's UI thread.
    ''' </summary>
    Private Sub formBAS2_FormDBEventHandler(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load, bwExcel.DoWork
        Try
            ' This is true on the bwExcel worker thread, and Invoke then blocks that thread until
            ' the delegate finishes on the UI thread.
            If InvokeRequired Then
                Me.Invoke(New FBE(AddressOf xFormDBEventHandler))
            Else
                ' On the UI thread the call is queued rather than run inline, so it executes after
                ' the current event, such as Load, returns, and its result handle is never waited
                ' on.
                Dim ar As IAsyncResult = BeginInvoke(New FBE(AddressOf xFormDBEventHandler))
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
