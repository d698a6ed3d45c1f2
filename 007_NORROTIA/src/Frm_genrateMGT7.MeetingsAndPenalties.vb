Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports W23ACBLL.GeneralInfo_BLL
Imports W23ACentity.GeneralInfo_Entity
Imports W23ACentity
Imports W23ACBLL
Imports W23ACentity.dbObjects
Imports System.Drawing.Drawing2D
Imports System.Drawing.Color
Imports System.Math
Imports System.Runtime.InteropServices.Marshal
Imports W23ACentity.BusinessCustomer
Imports WebControlCS
Imports BrasatiaException
Imports System.Drawing.Text

Partial Public Class Frm_genrateMGT7


    ''' <summary>
    ''' Shared business object whose three row entities (member meeting, penalty, compounding) are
    ''' reused for every grid row, so each Add call saves whatever the entity holds at that moment.
    ''' </summary>
    Dim auditor As W23ACBLL.GeneralInfo_BLL
    ''' <summary>
    ''' Copied into FlagN1 of every row saved by all three imports, so it must hold the intended
    ''' flag before any of them runs.
    ''' </summary>
    Dim value As Integer
    ''' <summary>
    ''' Last row number read from W_sheet; rows 2 through Count are imported.
    ''' </summary>
    Dim Count As Integer
    ''' <summary>
    ''' Last row number read from w1_sheet by GetPanalityDetail.
    ''' </summary>
    Dim Value_1 As Integer
    ''' <summary>
    ''' Last row number read from w2_sheet by GetCommpoundingOffDetail.
    ''' </summary>
    Dim CPCount As Integer

    ''' <summary>
    ''' Walks W_sheet from row 2 to Count, filling the member-meeting entity from columns B to G and
    ''' saving each row in turn; when Count is below 2 the loop body never runs and nothing is
    ''' saved.
    ''' </summary>
    Private Sub GetMemberMeetingDetail() Handles btnMemberMeeting.Click

        For i As Integer = 2 To Count

            ' The row Id comes from column G, after the data columns, whereas the other two grids
            ' keep it in column A.
            auditor.data_MemberMeeting.Id = CLng(CheckNull(W_sheet.ActiveSheet.Range("G" & i).Value, ""))
            auditor.data_MemberMeeting.FlagC1 = CStr(CheckNull(W_sheet.ActiveSheet.Range("B" & i).Value, ""))

            ' The date is converted only when the cell holds non-blank text; otherwise
            ' DateMemberMeeting is cleared to 0 so no earlier row's date is carried over.
            If CheckNull(W_sheet.ActiveSheet.Range("C" & i).Value, "").Trim.Length > 0 Then

                ' The cell is parsed with CDate, turned into a number by UtilHelper.DateToNumber
                ' and stored as Int64.
                auditor.data_MemberMeeting.DateMemberMeeting = Convert.ToInt64(UtilHelper.DateToNumber(CDate(CheckNull(W_sheet.ActiveSheet.Range("C" & i).Value, ""))))

            Else
                auditor.data_MemberMeeting.DateMemberMeeting = 0
            End If

            auditor.data_MemberMeeting.TotNumEntiled = CLng(CheckNull(W_sheet.ActiveSheet.Range("D" & i).Value, ""))
            auditor.data_MemberMeeting.NoMemberattend = CLng(CheckNull(W_sheet.ActiveSheet.Range("E" & i).Value, ""))
            ' The share percentage is parsed as a Double, not a whole number.
            auditor.data_MemberMeeting.perShareheld = CDbl(CheckNull(W_sheet.ActiveSheet.Range("F" & i).Value, "E"))


            auditor.data_MemberMeeting.FlagN1 = value

            auditor.AddMemberMeetiong()


        Next


    End Sub

    ''' <summary>
    ''' Same row-by-row pattern over w1_sheet up to Value_1, with Id in column A and the order date
    ''' in column D.
    ''' </summary>
    Private Sub GetPanalityDetail() Handles btnPenality.Click
        For i As Integer = 2 To Value_1
            auditor.data_Tbl_Penality.Id = CLng(CheckNull(w1_sheet.ActiveSheet.Range("A" & i).Value, ""))
            auditor.data_Tbl_Penality.DirName = CStr(CheckNull(w1_sheet.ActiveSheet.Range("B" & i).Value, ""))
            auditor.data_Tbl_Penality.AuthName = CStr(CheckNull(w1_sheet.ActiveSheet.Range("C" & i).Value, ""))
            If CheckNull(w1_sheet.ActiveSheet.Range("D" & i).Value, "").Trim.Length > 0 Then
                auditor.data_Tbl_Penality.Dateorder = Convert.ToInt64(UtilHelper.DateToNumber(CDate(CheckNull(w1_sheet.ActiveSheet.Range("D" & i).Value, ""))))
            Else
                auditor.data_Tbl_Penality.Dateorder = 0
            End If
            auditor.data_Tbl_Penality.NameofAct = CStr(CheckNull(w1_sheet.ActiveSheet.Range("E" & i).Value, ""))
            auditor.data_Tbl_Penality.DetailPanlity = CStr(CheckNull(w1_sheet.ActiveSheet.Range("F" & i).Value, ""))
            auditor.data_Tbl_Penality.DetailsofAppel = CStr(CheckNull(w1_sheet.ActiveSheet.Range("G" & i).Value, ""))
            auditor.data_Tbl_Penality.FlagN1 = value
            auditor.AddPanality()

        Next
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when other code calls it; it reads w2_sheet rows 2 to
    ''' CPCount.
    ''' </summary>
    Private Sub GetCommpoundingOffDetail()
        For i As Integer = 2 To CPCount


            auditor.data_Tbl_CommpoundingOff.Id = CLng(CheckNull(w2_sheet.ActiveSheet.Range("A" & i).Value, ""))

            auditor.data_Tbl_CommpoundingOff.NameDir = CStr(CheckNull(w2_sheet.ActiveSheet.Range("B" & i).Value, ""))
            auditor.data_Tbl_CommpoundingOff.NameofcountAuth = CStr(CheckNull(w2_sheet.ActiveSheet.Range("C" & i).Value, ""))
            ' A blank order date clears OrderDate to 0.
            If CheckNull(w2_sheet.ActiveSheet.Range("D" & i).Value, "").Trim.Length > 0 Then
                auditor.data_Tbl_CommpoundingOff.OrderDate = Convert.ToInt64(UtilHelper.DateToNumber(CDate(CheckNull(w2_sheet.ActiveSheet.Range("D" & i).Value, ""))))
            Else
                auditor.data_Tbl_CommpoundingOff.OrderDate = 0
            End If
            auditor.data_Tbl_CommpoundingOff.NameAct = CStr(CheckNull(w2_sheet.ActiveSheet.Range("E" & i).Value, ""))
            auditor.data_Tbl_CommpoundingOff.Particularoffice = CStr(CheckNull(w2_sheet.ActiveSheet.Range("F" & i).Value, ""))
            ' The compounding amount from column G is parsed as a Double.
            auditor.data_Tbl_CommpoundingOff.AmountComm = CDbl(CheckNull(w2_sheet.ActiveSheet.Range("G" & i).Value, "E"))
            auditor.data_Tbl_CommpoundingOff.FlagN1 = value


            auditor.AddCommpoundingOff()

        Next
    End Sub

End Class
