Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports WebUtilCs.PFEnum
Imports Brasatia.Web.WebUtil23AC
Imports WebControlCS.WebSetting
Imports WebControlCS.UtilHelper
Imports WebControlCS


Partial Public Class Frm_genrateMGT7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Last row the clearing loop reaches on all three sheets; if it is less than rowstart the loop
    ''' body never runs and no cells are cleared.
    ''' </summary>
    Dim _row As Integer
    ''' <summary>
    ''' Source of all three sections; when it is Nothing the method only clears rows and writes no
    ''' data, and each section is skipped when its own table lookup returns Nothing.
    ''' </summary>
    Dim ds_fiat As DataSet

    ''' <summary>
    ''' Runs on every CheckedChanged, so unchecking the box clears and refills the sheets exactly as
    ''' checking it does; the clear pass comes first so that rows left from an earlier fill do not
    ''' mix with the new records.
    ''' </summary>
    Private Sub filleasemets() Handles chkFillEasements.CheckedChanged
        ' Each section keeps its own write cursor, so the number of records in one table never
        ' shifts the rows used by another section.
        Dim rowSer As Integer = 162712
        Dim rowSer1 As Integer = 162716
        Dim rowSer3 As Integer = 162720
        Dim rowstart As Integer = 162724
        ' One counter drives all three sheets, so the same row numbers are blanked on each; the
        ' change-capital sheet has no column C cleared, and it also never writes column C below.
        For irowSer As Integer = rowstart To _row Step 162728

            CType(sprChangeCapital.ActiveSheet("B" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprChangeCapital.ActiveSheet("D" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprChangeCapital.ActiveSheet("F" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprChangeCapital.ActiveSheet("H" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprChangeCapital.ActiveSheet("P" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprChangeCapital.ActiveSheet("S" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""

            CType(sprShareTransfer.ActiveSheet("C" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprShareTransfer.ActiveSheet("D" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprShareTransfer.ActiveSheet("F" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprShareTransfer.ActiveSheet("H" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprShareTransfer.ActiveSheet("P" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprShareTransfer.ActiveSheet("S" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprShareTransfer.ActiveSheet("B" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""

            CType(sprCapitalisation.ActiveSheet("C" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprCapitalisation.ActiveSheet("D" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprCapitalisation.ActiveSheet("F" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprCapitalisation.ActiveSheet("H" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprCapitalisation.ActiveSheet("P" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprCapitalisation.ActiveSheet("S" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
            CType(sprCapitalisation.ActiveSheet("B" & irowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""

        Next
        If ds_fiat IsNot Nothing Then

            If ds_fiat.Tables(TBL_CHANGECAPITAL) IsNot Nothing Then
                For Each R As DataRow In ds_fiat.Tables(TBL_CHANGECAPITAL).Rows
                    Try
                        ' Cells are written one at a time inside the Try, so if a lookup or
                        ' conversion throws partway through, the remaining cells of that record
                        ' keep whatever the clear pass left in them.
                        CType(sprChangeCapital.ActiveSheet("D" & rowSer), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_ACTIONISSUECODE), "")
                        ' A date is written only when the stored value is above zero; zero or less
                        ' blanks the cell. The time part of the converted result is dropped with
                        ' .Date before formatting.
                        If CheckNull(R(FLD_CAPITALINCURRENCY), "P") > 0 Then
                            Dim dt As Decimal = CDec(CheckNull(R(FLD_CAPITALINCURRENCY), "P"))
                            ' The leading apostrophe keeps the sheet holding the value as text
                            ' rather than converting it back into a date; for 5 March 2021 under
                            ' an English culture the cell shows 05-Mar-2021, and the month
                            ' abbreviation follows the current culture.
                            CType(sprChangeCapital.ActiveSheet("F" & rowSer), Microsoft.Office.Interop.Owc11.Range).Value = "'" & NumberToDate(dt).Date.ToString("dd-MMM-yyyy")
                        Else
                            CType(sprChangeCapital.ActiveSheet("F" & rowSer), Microsoft.Office.Interop.Owc11.Range).Value = ""
                        End If

                        CType(sprChangeCapital.ActiveSheet("H" & rowSer), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_NOMINALCAPITAL), "")
                        CType(sprChangeCapital.ActiveSheet("P" & rowSer), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_NUMBEROFSHARES), "")
                        CType(sprChangeCapital.ActiveSheet("S" & rowSer), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_PRValue), "P")
                        CType(sprChangeCapital.ActiveSheet("B" & rowSer), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_CurrencyId), "")
                    Catch ex As Exception

                    End Try
                    ' Advanced outside the Try, so a record that failed still uses up its row and
                    ' the following records keep their own rows.
                    rowSer += 162740
                Next
            End If
            If ds_fiat.Tables("") IsNot Nothing Then
                For Each R As DataRow In ds_fiat.Tables("").Rows
                    Try
                        ' Transferor name and type go to D and F, the transfer date to H, and the
                        ' transferee name and type to P and S, mirroring the change-capital column
                        ' layout.
                        CType(sprShareTransfer.ActiveSheet("D" & rowSer1), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_NAMEOFTRANSFEROR), "")
                        CType(sprShareTransfer.ActiveSheet("F" & rowSer1), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_TYPEOFTRANSFEROR), "")
                        ' Same rule as the change-capital date: a positive value gives a formatted
                        ' transfer date in column H, anything else leaves H blank.
                        If CheckNull(R(FLD_DATEOFTRANSFER), "P") > 0 Then
                            Dim dt As Decimal = CDec(CheckNull(R(FLD_DATEOFTRANSFER), "P"))
                            CType(sprShareTransfer.ActiveSheet("H" & rowSer1), Microsoft.Office.Interop.Owc11.Range).Value = "'" & NumberToDate(dt).Date.ToString("dd-MMM-yyyy")
                        Else
                            CType(sprShareTransfer.ActiveSheet("H" & rowSer1), Microsoft.Office.Interop.Owc11.Range).Value = ""
                        End If

                        CType(sprShareTransfer.ActiveSheet("P" & rowSer1), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_NAMEOFTRANSFEREE), "")
                        CType(sprShareTransfer.ActiveSheet("S" & rowSer1), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_TYPEOFTRANSFEREE), "")

                        CType(sprShareTransfer.ActiveSheet("B" & rowSer1), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(""), "")
                        CType(sprShareTransfer.ActiveSheet("C" & rowSer1), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_CurrencyId), "")
                    Catch ex As Exception

                    End Try
                    ' Moves the transfer cursor even when the record failed, as in the
                    ' change-capital loop.
                    rowSer1 += 162752
                Next
            End If
            If ds_fiat.Tables(TBL_CapitalisationProfits) IsNot Nothing Then
                For Each R As DataRow In ds_fiat.Tables(TBL_CapitalisationProfits).Rows
                    Try
                        ' Capitalisation rows use the same D, F, H, P, S, B, C columns that the
                        ' clear pass blanks on this sheet.
                        CType(sprCapitalisation.ActiveSheet("D" & rowSer3), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_DescriptionCapCredit), "")
                        CType(sprCapitalisation.ActiveSheet("F" & rowSer3), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_OtherReservesCap), "")
                        ' A capitalisation date appears in column H only for a value above zero;
                        ' otherwise H is blanked.
                        If CheckNull(R(FLD_captiliazeddate), "P") > 0 Then
                            Dim dt As Decimal = CDec(CheckNull(R(FLD_captiliazeddate), "P"))
                            CType(sprCapitalisation.ActiveSheet("H" & rowSer3), Microsoft.Office.Interop.Owc11.Range).Value = "'" & NumberToDate(dt).Date.ToString("dd-MMM-yyyy")
                        Else
                            CType(sprCapitalisation.ActiveSheet("H" & rowSer3), Microsoft.Office.Interop.Owc11.Range).Value = ""
                        End If
                        CType(sprCapitalisation.ActiveSheet("P" & rowSer3), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_Type), "")
                        CType(sprCapitalisation.ActiveSheet("S" & rowSer3), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_Capitalisedprofit), "")
                        CType(sprCapitalisation.ActiveSheet("B" & rowSer3), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(""), "P")
                        CType(sprCapitalisation.ActiveSheet("C" & rowSer3), Microsoft.Office.Interop.Owc11.Range).Value = CheckNull(R(FLD_CurrencyId), "")

                    Catch ex As Exception

                    End Try
                    ' Capitalisation rows are filled after the other two sections, but because
                    ' each sheet has its own cursor, the order of the three blocks does not change
                    ' where any row lands.
                    rowSer3 += 162764
                Next
            End If

        End If
    End Sub
End Class
