Imports WebControlCS
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Xml.XPath
Imports System.Xml.Xsl
Imports W23ACEntity
Imports W23ACBLL
Imports RegistrationCommn

Partial Public Class Frm_ShareHolding
    Inherits Form

    ''' <summary>
    ''' Two datasets hold share-change rows, one for the company and one for other holders, and each
    ''' TextChanged handler copies its dataset's rows into the spreadsheet control's active sheet.
    ''' Both handlers read the same table name and write to the same column constants, starting at a
    ''' fixed row and moving down by a fixed step for each data row. They differ in start row, step
    ''' and first column, where the other-holders list writes a fixed name instead of a row value. A
    ''' handler does nothing until its dataset has been assigned. Cells are only overwritten, so
    ''' rows left over from a longer earlier list stay on the sheet.
    ''' </summary>
    Dim dsValueChangeInNumberOfSharesOfTheCompany As DataSet
    Dim dsOTHValueChangeInNumberOfSharesOfTheCompany As DataSet

    ''' <summary>
    ''' Runs again on every text change, so each run rewrites the whole block from the start row,
    ''' and the order of rows on the sheet follows the table's row order.
    ''' </summary>
    Private Sub InsertChangeInNumberOfSharesOfTheCompany() Handles txtChangeInNumberOfShares.TextChanged

        Dim j As Integer
        Dim drGrantBalance As DataRow
        If Not dsValueChangeInNumberOfSharesOfTheCompany Is Nothing Then

            If Not dsValueChangeInNumberOfSharesOfTheCompany.Tables(STBLCHANGEINNUMBERSHARECAP) Is Nothing Then
                ' Each cell address is the column constant joined with j, so a column prefix and j
                ' = 5 give that prefix followed by 5.
                j = ROWSTARTINDEX_CHANGEINNUMBERSHARE
                For Each drGrantBalance In dsValueChangeInNumberOfSharesOfTheCompany.Tables(STBLCHANGEINNUMBERSHARECAP).Rows
                    xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_GRANTBALANCE & j).Value = UtilConvertToStringObj(drGrantBalance(STBLCHANGEINNUMBERSHARECAP_GRANTBALANCE))
                    xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_SSHNUMBERREPORTED & j).Value = UtilConvertToStringObj(drGrantBalance(SSHNUMBERREPORTED))
                    xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_SSHPERCENTCODE & j).Value = UtilConvertToStringObj(drGrantBalance(SSHPERCENTCODE))
                    ' A transaction date that does not convert to a value above zero takes the
                    ' Else branch, which writes an empty cell so no date is shown for that row.
                    If (UtilConvertToDecimalObj(drGrantBalance(STBLCHANGEINNUMBERSHARECAP_SSHDATEOFTRANSACTION)) > 0) Then
                        Dim POH As Decimal
                        POH = CDec(UtilConvertToDecimalObj(drGrantBalance(STBLCHANGEINNUMBERSHARECAP_SSHDATEOFTRANSACTION)))
                        ' The stored number is turned into a date, its time part is dropped, and
                        ' it is written as text in the day-month-year format.
                        xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_SSHDATEOFTRANSACTION & j).Value = UtilHelper.NumberToDate(POH).Date.ToString(STRDDMMMYYYY)
                    Else
                        xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_SSHDATEOFTRANSACTION & j).Value = ""
                    End If
                    xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_SSHNUMBEREFFECTIVE & j).Value = UtilConvertToStringObj(drGrantBalance(STBLCHANGEINNUMBERSHARECAP_SSHNUMBEREFFECTIVE))
                    xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_SSHPERCENTCODE_EFFECTIVE & j).Value = UtilConvertToStringObj(drGrantBalance(SSHPERCENTCODE_EFFECTIVE))
                    xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_REMARK & j).Value = UtilConvertToStringObj(drGrantBalance(STBLCHANGEINNUMBERSHARECAP_SREMARK))
                    ' Moving by a step instead of by one row lets each record take more than one
                    ' sheet row.
                    j = j + INCREASNUMBERROW
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' This handler follows the same path as the company handler but uses its own dataset, start
    ''' row and step.
    ''' </summary>
    Private Sub OTHERInsertChangeInNumberOfSharesOfTheCompany() Handles txtOthChangeInNumberOfShares.TextChanged

        Dim j As Integer
        Dim drGrantBalance As DataRow
        If Not dsOTHValueChangeInNumberOfSharesOfTheCompany Is Nothing Then

            If Not dsOTHValueChangeInNumberOfSharesOfTheCompany.Tables(STBLCHANGEINNUMBERSHARECAP) Is Nothing Then
                j = ROWSTARTINDEX_OTHCHANGEINNUMBERSHARE
                For Each drGrantBalance In dsOTHValueChangeInNumberOfSharesOfTheCompany.Tables(STBLCHANGEINNUMBERSHARECAP).Rows
                    ' The first column always gets the same constant text for other holders, and
                    ' the row's own grant-balance field is not read.
                    xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_GRANTBALANCE & j).Value = ConstANT_OTHERSNAME
                    xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_SSHNUMBERREPORTED & j).Value = UtilConvertToStringObj(drGrantBalance(SSHNUMBERREPORTED))
                    xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_SSHPERCENTCODE & j).Value = UtilConvertToStringObj(drGrantBalance(SSHPERCENTCODE))
                    If (UtilConvertToDecimalObj(drGrantBalance(STBLCHANGEINNUMBERSHARECAP_SSHDATEOFTRANSACTION)) > 0) Then
                        Dim POH As Decimal
                        POH = CDec(UtilConvertToDecimalObj(drGrantBalance(STBLCHANGEINNUMBERSHARECAP_SSHDATEOFTRANSACTION)))
                        xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_SSHDATEOFTRANSACTION & j).Value = UtilHelper.NumberToDate(POH).Date.ToString(STRDDMMMYYYY)
                    Else
                        xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_SSHDATEOFTRANSACTION & j).Value = ""
                    End If
                    xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_SSHNUMBEREFFECTIVE & j).Value = UtilConvertToStringObj(drGrantBalance(STBLCHANGEINNUMBERSHARECAP_SSHNUMBEREFFECTIVE))
                    xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_SSHPERCENTCODE_EFFECTIVE & j).Value = UtilConvertToStringObj(drGrantBalance(SSHPERCENTCODE_EFFECTIVE))
                    xlWorkSheetControl1.ActiveSheet.Range(STREND_CHANGEINNUMBERSHARECAP_REMARK & j).Value = UtilConvertToStringObj(drGrantBalance(STBLCHANGEINNUMBERSHARECAP_SREMARK))
                    ' This list uses a separate step constant. If its start row and step overlap
                    ' the company block, the two handlers overwrite each other's cells, and
                    ' whichever ran last wins.
                    j = j + INCREASNUMBERROW_OTHCHANGEINNUMBERSHARE
                Next
            End If
        End If
    End Sub
End Class
