Imports System.DirectoryServices
Imports System.Security.Principal

Imports VB = Microsoft.VisualBasic
Imports System.Web.Mail
Imports System.Data.OleDb
Imports adodb
Imports System.Data.SqlClient

Imports DohBL = W23ACBLL.ConfigSystemBLL
Imports EmailBL = W23ACBLL.ConfigEmailBLL
Imports UserBL = W23ACBLL.User_BL
Imports AuditLblBL = W23ACBLL.AuditLabelBL
Imports TaxFormBL = W23ACBLL.SET_ACC_TAXFORM_BL
Imports AcName = W23ACBLL.AcitveReportNameBL
Imports acc22XBRL = W23ACBLL.ACC22XBRLDT_BL
Imports BLReportsetting = W23ACBLL.ReportSettingBL

Imports W23ACEntity
Imports W23ACBLL
Imports Excel = Microsoft.Office.Interop.Excel
Imports AccBLTaxForm = W23ACBLL.ACC_TAX_FORM_BL


Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ใส่ผลรวม
    ''' </summary>
    ''' <remarks>030557</remarks>
    Private Sub ShowTotals() Handles Txt_Refresh.TextChanged
        If fsf IsNot Nothing Then
            ' The whole refresh is skipped while fsf is Nothing or lacks the named table; the
            ' DataSet name indexer gives Nothing for an absent table rather than throwing, so this
            ' test guards every lookup below.
            If fsf.Tables(A.k.sj(408567)) IsNot Nothing Then
                ' The choice is all-or-nothing: one saved match sends every box to saved values,
                ' and no box is mixed in from source values.
                If HasSavedData() Then
                    ' Saved values are taken as they stand, row 11 included, so no totals are
                    ' recomputed in this branch.
                    SetSavedValue(Lbl_Row1.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R1C1)
                    SetSavedValue(Lbl_Row2.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R2C1)
                    SetSavedValue(Lbl_Row3.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R3C1)
                    SetSavedValue(Lbl_Row4.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R4C1)
                    ' Txt_R5 here and Txt_R10 below are keyed by the row label's Tag alone, with
                    ' no column tag appended.
                    SetSavedValue(Lbl_Row5.Tag.ToString, Txt_R5)
                    SetSavedValue(Lbl_Row5.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R5C1)
                    SetSavedValue(Lbl_Row6.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R6C1)
                    SetSavedValue(Lbl_Row7.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R7C1)
                    SetSavedValue(Lbl_Row8.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R8C1)
                    SetSavedValue(Lbl_Row9.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R9C1)
                    SetSavedValue(Lbl_Row10.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R10C1)
                    SetSavedValue(Lbl_Row10.Tag.ToString, Txt_R10)
                    SetSavedValue(Lbl_Row1.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R1C2)
                    SetSavedValue(Lbl_Row2.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R2C2)
                    SetSavedValue(Lbl_Row3.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R3C2)
                    SetSavedValue(Lbl_Row4.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R4C2)
                    SetSavedValue(Lbl_Row5.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R5C2)
                    SetSavedValue(Lbl_Row6.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R6C2)
                    SetSavedValue(Lbl_Row7.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R7C2)
                    SetSavedValue(Lbl_Row8.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R8C2)
                    SetSavedValue(Lbl_Row9.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R9C2)
                    SetSavedValue(Lbl_Row10.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R10C2)
                    SetSavedValue(Lbl_Row1.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R1C3)
                    SetSavedValue(Lbl_Row2.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R2C3)
                    SetSavedValue(Lbl_Row3.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R3C3)
                    SetSavedValue(Lbl_Row4.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R4C3)
                    SetSavedValue(Lbl_Row5.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R5C3)
                    SetSavedValue(Lbl_Row6.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R6C3)
                    SetSavedValue(Lbl_Row7.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R7C3)
                    SetSavedValue(Lbl_Row8.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R8C3)
                    SetSavedValue(Lbl_Row9.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R9C3)
                    SetSavedValue(Lbl_Row10.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R10C3)
                    ' Column 4 has boxes for rows 2 to 10 only; no row 1 or row 11 key is built
                    ' for it, in either branch.
                    SetSavedValue(Lbl_Row6.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R6C4)
                    SetSavedValue(Lbl_Row7.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R7C4)
                    SetSavedValue(Lbl_Row8.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R8C4)
                    SetSavedValue(Lbl_Row9.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R9C4)
                    SetSavedValue(Lbl_Row10.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R10C4)
                    SetSavedValue(Lbl_Row11.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R11C1)
                    SetSavedValue(Lbl_Row11.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R11C2)
                    SetSavedValue(Lbl_Row11.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R11C3)
                    SetSavedValue(Lbl_Row2.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R2C4)
                    SetSavedValue(Lbl_Row3.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R3C4)
                    SetSavedValue(Lbl_Row4.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R4C4)
                    SetSavedValue(Lbl_Row5.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R5C4)
                Else
                    ' This list pairs the same keys with the same boxes as the saved branch, in
                    ' the same order, so a box added to one list needs adding to the other.
                    SetSourceValue(Lbl_Row1.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R1C1)
                    SetSourceValue(Lbl_Row2.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R2C1)
                    SetSourceValue(Lbl_Row3.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R3C1)
                    SetSourceValue(Lbl_Row4.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R4C1)
                    SetSourceValue(Lbl_Row5.Tag.ToString, Txt_R5)
                    SetSourceValue(Lbl_Row5.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R5C1)
                    SetSourceValue(Lbl_Row6.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R6C1)
                    SetSourceValue(Lbl_Row7.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R7C1)
                    SetSourceValue(Lbl_Row8.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R8C1)
                    SetSourceValue(Lbl_Row9.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R9C1)
                    SetSourceValue(Lbl_Row10.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R10C1)
                    SetSourceValue(Lbl_Row10.Tag.ToString, Txt_R10)
                    SetSourceValue(Lbl_Row1.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R1C2)
                    SetSourceValue(Lbl_Row2.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R2C2)
                    SetSourceValue(Lbl_Row3.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R3C2)
                    SetSourceValue(Lbl_Row4.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R4C2)
                    SetSourceValue(Lbl_Row5.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R5C2)
                    SetSourceValue(Lbl_Row6.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R6C2)
                    SetSourceValue(Lbl_Row7.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R7C2)
                    SetSourceValue(Lbl_Row8.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R8C2)
                    SetSourceValue(Lbl_Row9.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R9C2)
                    SetSourceValue(Lbl_Row10.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R10C2)
                    SetSourceValue(Lbl_Row1.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R1C3)
                    SetSourceValue(Lbl_Row2.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R2C3)
                    SetSourceValue(Lbl_Row3.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R3C3)
                    SetSourceValue(Lbl_Row4.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R4C3)
                    SetSourceValue(Lbl_Row5.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R5C3)
                    SetSourceValue(Lbl_Row6.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R6C3)
                    SetSourceValue(Lbl_Row7.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R7C3)
                    SetSourceValue(Lbl_Row8.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R8C3)
                    SetSourceValue(Lbl_Row9.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R9C3)
                    SetSourceValue(Lbl_Row10.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R10C3)
                    SetSourceValue(Lbl_Row6.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R6C4)
                    SetSourceValue(Lbl_Row7.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R7C4)
                    SetSourceValue(Lbl_Row8.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R8C4)
                    SetSourceValue(Lbl_Row9.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R9C4)
                    SetSourceValue(Lbl_Row10.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R10C4)
                    ' Row 11 is loaded from source here only to be overwritten by the totals
                    ' computed just below, for columns 1 to 3.
                    SetSourceValue(Lbl_Row11.Tag.ToString & Lbl_Col1.Tag.ToString, Txt_R11C1)
                    SetSourceValue(Lbl_Row11.Tag.ToString & Lbl_Col2.Tag.ToString, Txt_R11C2)
                    SetSourceValue(Lbl_Row11.Tag.ToString & Lbl_Col3.Tag.ToString, Txt_R11C3)
                    SetSourceValue(Lbl_Row2.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R2C4)
                    SetSourceValue(Lbl_Row3.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R3C4)
                    SetSourceValue(Lbl_Row4.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R4C4)
                    SetSourceValue(Lbl_Row5.Tag.ToString & Lbl_Col4.Tag.ToString, Txt_R5C4)
                    ' Row 11 total = row 1 + rows 3 to 5 − rows 7 to 10; rows 2 and 6 are left
                    ' out. Val reads only the leading number, so empty or non-numeric text counts
                    ' as 0. Example: R1C1 "100", R3C1 "20", R5C1 "5", R7C1 "10" and the rest empty
                    ' give 100 + 20 + 0 + 5 − 10 = 115, written back as "115".
                    Txt_R11C1.Text = CStr(Val(Txt_R1C1.Text) + Val(Txt_R3C1.Text) + Val(Txt_R4C1.Text) + Val(Txt_R5C1.Text) - (Val(Txt_R7C1.Text) + Val(Txt_R8C1.Text) + Val(Txt_R9C1.Text) + Val(Txt_R10C1.Text)))
                    ' Same formula for column 2; the extra parentheses around rows 3 to 5 leave
                    ' the result unchanged.
                    Txt_R11C2.Text = CStr(Val(Txt_R1C2.Text) + (Val(Txt_R3C2.Text) + Val(Txt_R4C2.Text) + Val(Txt_R5C2.Text)) - (Val(Txt_R7C2.Text) + Val(Txt_R8C2.Text) + Val(Txt_R9C2.Text) + Val(Txt_R10C2.Text)))
                    ' Same formula for column 3; column 4 gets no total.
                    Txt_R11C3.Text = CStr(Val(Txt_R1C3.Text) + Val(Txt_R3C3.Text) + Val(Txt_R4C3.Text) + Val(Txt_R5C3.Text) - (Val(Txt_R7C3.Text) + Val(Txt_R8C3.Text) + Val(Txt_R9C3.Text) + Val(Txt_R10C3.Text)))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reports whether fsf already holds rows for the current account and form. It starts from one
    ''' A.j.re comparison and switches to another only when the filtered rows outnumber a threshold.
    ''' It repeats the Nothing and table checks made in ShowTotals, so it can be called on its own.
    ''' </summary>
    Private Function HasSavedData() As Boolean
        Dim ad As Boolean = A.j.re(195304) <> 0
        If fsf IsNot Nothing Then
            ' Tables.Count must exceed a threshold before the named table is looked up at all.
            If fsf.Tables.Count > A.j.re(195308) Then
                If fsf.Tables(A.k.sj(408567)) IsNot Nothing Then
                    ' The filter text is a fixed prefix, the Tag of Txt_Accode, the Tag of
                    ' Txt_Formname and a fixed suffix, joined with no separator. Both tags must be
                    ' set, since ToString on a Nothing Tag raises an exception. Select returns an
                    ' empty array when nothing matches.
                    Dim acx() As DataRow = fsf.Tables(A.k.sj(408567)).Select(A.k.sj(439291) & Txt_Accode.Tag.ToString & Txt_Formname.Tag.ToString & A.k.sj(439310))
                    ' Only the number of matched rows is used; the rows themselves are never read.
                    If acx.Length > A.j.re(195312) Then
                        ad = A.j.re(195316) <> 0
                    End If
                End If
            End If
        End If
        ' If any check above fails, the starting value is returned unchanged.
        Return ad
    End Function
End Class
