Imports System.Text
Imports System.Globalization
Imports W23AC.BLL
Imports Brasatia.Web.WebUtil23AC

Partial Public Class cls_GenerateXML_FormMGT7
    ''' <summary>
    ''' Shared output buffer that every append in XBRL_3_6_1_1_Note adds to, in call order; it is
    ''' never created here, so it must already exist before the method runs.
    ''' </summary>
    Dim xmlstr As StringBuilder
    ''' <summary>
    ''' Source data for the note; when it is Nothing, the method skips straight to the block that
    ''' writes an empty row.
    ''' </summary>
    Dim rptData As DataSet

    ''' <summary>
    ''' Counts rows written, once per matching entry; it is never reset here, so repeated calls keep
    ''' adding to it.
    ''' </summary>
    Dim intLoopTCE As Integer
    '<3.6.1.1.1 Income Head-Note –
    Dim dbltotalIncome As Double
    ''' <summary>
    ''' These totals live at class level and are never cleared in this method, so each call adds its
    ''' amounts on top of whatever earlier calls left.
    ''' </summary>
    Dim DB_SAL_Director As Double
    Dim DB_SAL_Official As Double
    Dim DB_Audit_Head As Double
    Dim DB_Other_Exp As Double
    Dim DB_ExpenditureAbnormalplan As Double
    Dim dbltotalExpenses As Double
    Dim dblTotalNOPAt As Double
    Dim DB_Remittance_Surplus As Double
    Dim dbltotalPayments As Double
    Dim dblNetSurplus As Double
    ''' <summary>
    ''' Writes the Income Head-Note rows: one row per matching report entry, adding each amount to
    ''' the class-level totals; when the table exists but has no matching entries, it writes the
    ''' current totals as invariant-culture numbers; whenever no row was written, it ends with an empty
    ''' placeholder row and a closing tag.
    ''' </summary>
    Private Sub XBRL_3_6_1_1_Note()
        ' An Integer set to Nothing starts at 0; Counter then records whether any row was written.
        Dim Counter As Integer = Nothing
        Dim Against_Const1 As Double = Nothing
        Dim Against_Const2 As Double = Nothing
        If rptData IsNot Nothing Then
            If rptData.Tables("tblFA_T3") IsNot Nothing Then
                ' Select keeps only rows whose Name27Area equals 'tblFA_T3' and returns an empty
                ' array when none match, which sends control to the Else branch.
                Dim dr() As DataRow = rptData.Tables("tblFA_T3").Select("Name27Area='tblFA_T3'")
                If dr.Length > 0 Then
                    Dim h As DataRow

                    xmlstr.Append("")

                    For Each h In dr
                        Counter = Counter + 1
                        ' Every row is written with type Description and number 0, whatever its
                        ' position in the list.
                        xmlstr.Append("<ncts:Row type=" & QUOT & "Description" & QUOT & " number=" & QUOT & "0" & QUOT & ">")
                        xmlstr.Append("")
                        xmlstr.Append("")
                        xmlstr.Append("")
                        xmlstr.Append("")
                        ' getValueVariable reads ItemNo with a fallback, so a missing value does
                        ' not stop the row from being written.
                        xmlstr.Append("" & getValueVariable(h("ItemNo"), "") & "" & QUOT & "")

                        ' The totals and the written amounts come from separate GetAmountValue
                        ' calls with the same arguments, so each amount is looked up twice per
                        ' row.
                        DB_Remittance_Surplus = DB_Remittance_Surplus + GetAmountValue("D", "Particulars", 0, CInt(getValueVariable(h(""), "")))
                        dbltotalPayments = dbltotalPayments + GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), "")))
                        dblNetSurplus = dblNetSurplus + GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), "")))
                        dblAmount1 = dblAmount1 + GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), "")))
                        dblAmount2 = dblAmount2 + GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), "")))
                        dblAmount3 = dblAmount3 + GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), "")))
                        dblAmount4 = dblAmount4 + GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), "")))
                        dblAmount5 = dblAmount5 + GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), "")))

                        ' Amounts are converted to text with the invariant culture, so the decimal
                        ' separator is always a period.
                        xmlstr.Append("" & GetAmountValue("D", "Particulars", 0, CInt(getValueVariable(h(""), ""))).ToString(CultureInfo.InvariantCulture) & "")
                        xmlstr.Append("" & GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), ""))).ToString(CultureInfo.InvariantCulture) & "")
                        xmlstr.Append("" & GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), ""))).ToString(CultureInfo.InvariantCulture) & "")
                        xmlstr.Append("" & GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), ""))).ToString(CultureInfo.InvariantCulture) & "")
                        xmlstr.Append("" & GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), ""))).ToString(CultureInfo.InvariantCulture) & "")
                        xmlstr.Append("" & GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), ""))).ToString(CultureInfo.InvariantCulture) & "")
                        xmlstr.Append("" & GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), ""))).ToString(CultureInfo.InvariantCulture) & "")
                        xmlstr.Append("" & GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), ""))).ToString(CultureInfo.InvariantCulture) & "")
                        ' "F2" formats with two decimals and no currency symbol or group
                        ' separators; under the invariant culture, 1234.5 becomes 1234.50.
                        xmlstr.Append("" & GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), ""))).ToString("F2", CultureInfo.InvariantCulture) & "")
                        xmlstr.Append("" & GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), ""))).ToString("F2", CultureInfo.InvariantCulture) & "")
                        xmlstr.Append("" & GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), ""))).ToString("F2", CultureInfo.InvariantCulture) & "")
                        xmlstr.Append("" & GetAmountValue("D", "", 0, CInt(getValueVariable(h(""), ""))).ToString("F2", CultureInfo.InvariantCulture) & "")

                        xmlstr.Append("")
                        xmlstr.Append("")
                        xmlstr.Append("")
                        xmlstr.Append("")
                        ' Advances once per written row, so three matching entries raise
                        ' intLoopTCE by three.
                        intLoopTCE = intLoopTCE + 1
                    Next
                    ' The closing tag is written once, after all the rows.
                    xmlstr.Append("</ncts:IncomeHeadNoteDetails>")
                Else
                    ' Here the table exists but has no matching entries, so the totals are written
                    ' as earlier calls left them; Counter stays 0, so the empty-row block below
                    ' also runs.
                    xmlstr.Append("" & dbltotalIncome.ToString("F2", CultureInfo.InvariantCulture) & "")
                    xmlstr.Append("" & DB_SAL_Director.ToString("F2", CultureInfo.InvariantCulture) & "")
                    xmlstr.Append("" & DB_SAL_Official.ToString("F2", CultureInfo.InvariantCulture) & "")
                    xmlstr.Append("" & DB_Audit_Head.ToString("F2", CultureInfo.InvariantCulture) & "")
                    xmlstr.Append("" & DB_Other_Exp.ToString("F2", CultureInfo.InvariantCulture) & "")
                    xmlstr.Append("" & DB_ExpenditureAbnormalplan.ToString("F2", CultureInfo.InvariantCulture) & "")
                    xmlstr.Append("" & dbltotalExpenses.ToString("F2", CultureInfo.InvariantCulture) & "")
                    xmlstr.Append("" & dblTotalNOPAt.ToString("F2", CultureInfo.InvariantCulture) & "")
                End If
            End If
        End If
        ' Comparing to Nothing means comparing to 0; this is true when the data or table is
        ' missing or when no entries matched, and it writes a placeholder row closed by the same
        ' tag.
        If Counter = Nothing Then
            xmlstr.Append("")
            xmlstr.Append("<ncts:Row type=" & QUOT & "Description" & QUOT & " number=" & QUOT & "0" & QUOT & ">")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("")
            xmlstr.Append("</ncts:IncomeHeadNoteDetails>")
        End If
    End Sub
End Class
