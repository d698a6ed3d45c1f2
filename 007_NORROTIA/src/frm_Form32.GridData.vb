Imports W23ACBLL
Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC
Imports WebControlCS.UtilHelper
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Object
Imports WinHTMLEditorControl
Imports System
Imports System.Data
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic

Partial Public Class frm_Form32
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Business-layer object that moves data both ways: bgh and bgx create a fresh instance for
    ''' each fetch and set it back to Nothing afterwards, while bgs and bgt write into its Data_
    ''' members, so it must already be set before they run.
    ''' </summary>
    Private bff As Form32_BLL
    ''' <summary>
    ''' Form type passed to GetData_Form32 and stamped as FrmType on every row that bgs and bgt
    ''' save.
    ''' </summary>
    Private bfh As String
    ''' <summary>
    ''' Stamped as FYear on every saved row, including entity rows that were loaded with their own
    ''' FYear.
    ''' </summary>
    Private bfi As Integer
    ''' <summary>
    ''' Key passed to GetData_Form32_DirDtls and GetData_Form32_OthrEntities, and the value used to
    ''' filter the director-detail rows in bgx.
    ''' </summary>
    Private bfj As Integer
    ''' <summary>
    ''' Result of GetData_Form32; it is only valid between bgh and the end of bgv, which clears it.
    ''' </summary>
    Private bfk As DataSet
    Private bfl As DataSet
    Private bfn As DataSet
    Private bfu As DateTime
    ''' <summary>
    ''' List of Form32_OthrEntities objects that belong to one grid row and are kept in that row's
    ''' Tag.
    ''' </summary>
    Private bfw As ArrayList
    Private bfy As Form32_OthrEntities

#Region "Save_Grid1"

    ''' <summary>
    ''' Gathers the non-director grid into the business layer; row 0 and the last row are never read
    ''' because the loop runs from 1 to Count-2.
    ''' </summary>
    Private Sub bgs()
        For i As Integer = 1 To dgv_NonDirDtls.Rows.Count - 2
            ' A ticked column 1 sends the full row with FlagN2 = 2; an unticked row is sent only
            ' when cell 7 is greater than zero, and then only with FlagN4 = 2 and the ID taken
            ' from cell 7.
            If dgv_NonDirDtls.Item(1, i).Value = True Then
                bff.Data_Form32_NonDirDtls.FlagN2 = 2
                bff.Data_Form32_NonDirDtls.NameOfDir = cmn(dgv_NonDirDtls.Rows(i).Cells(2).Value)
                bff.Data_Form32_NonDirDtls.DIN = cmn(dgv_NonDirDtls.Rows(i).Cells(3).Value)
                bff.Data_Form32_NonDirDtls.PAN = cmn(dgv_NonDirDtls.Rows(i).Cells(4).Value)
                bff.Data_Form32_NonDirDtls.Appntmnt_Cessation = cmn(dgv_NonDirDtls.Rows(i).Cells(5).Value)
                bff.Data_Form32_NonDirDtls.DateOfAppntmntOrCessation = cmn(DateToNumber(dgv_NonDirDtls.Rows(i).Cells(6).Value))
                bff.Data_Form32_NonDirDtls.ID = CInt(dgv_NonDirDtls.Rows(i).Cells(7).Value)
                ' Records the grid row the data came from; for i = 3 this gives
                ' "NonDirDtlsGrid-3".
                bff.Data_Form32_NonDirDtls.FlagC1 = "NonDirDtlsGrid-" & i

                bff.Data_Form32_NonDirDtls.FlagN3 = CDbl(dgv_NonDirDtls.Rows(i).Cells(9).Value)

                bff.Data_Form32_NonDirDtls.FrmType = bfh : bff.Data_Form32_NonDirDtls.FYear = bfi
                bff.AddForm32_NonDirDtls_List()

            ElseIf dgv_NonDirDtls.Item(7, i).Value > 0 Then
                bff.Data_Form32_NonDirDtls.FlagN4 = 2
                bff.Data_Form32_NonDirDtls.ID = CInt(dgv_NonDirDtls.Rows(i).Cells(7).Value)
                bff.AddForm32_NonDirDtls_List()
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Gathers the entity lists held in each row's Tag into the business layer; rows whose Tag is
    ''' Nothing add nothing, and a Tag of any other type fails the implicit conversion to ArrayList.
    ''' </summary>
    Private Sub bgt()
        For i As Integer = 0 To dgv_NonDirDtls.Rows.Count - 1
            bfw = New ArrayList
            bfw = dgv_NonDirDtls.Rows(i).Tag
            If bfw IsNot Nothing Then
                For Each r As Form32_OthrEntities In bfw
                    bff.Data_Form32_OthrEntities.CIN = r.CIN
                    bff.Data_Form32_OthrEntities.NameOfCmpny = r.NameOfCmpny
                    bff.Data_Form32_OthrEntities.Designation = r.Designation
                    bff.Data_Form32_OthrEntities.Shareholding = r.Shareholding
                    bff.Data_Form32_OthrEntities.Amt = r.Amt
                    bff.Data_Form32_OthrEntities.Others = r.Others
                    bff.Data_Form32_OthrEntities.ChkBox2 = r.ChkBox2
                    bff.Data_Form32_OthrEntities.FlagC1 = r.FlagC1
                    bff.Data_Form32_OthrEntities.FlagC2 = r.FlagC2
                    bff.Data_Form32_OthrEntities.ID = r.ID
                    ' FrmType and FYear come from the form's fields, not from the values loaded
                    ' into the entity objects.
                    bff.Data_Form32_OthrEntities.FrmType = bfh : bff.Data_Form32_OthrEntities.FYear = bfi
                    bff.AddForm32_OthrEntities_List()
                Next
            End If
        Next
    End Sub

#Region "Grid Fields Initialization"

    ''' <summary>
    ''' Resets the managing-director controls to empty: the date picker goes to today's date but is
    ''' left unticked, and both combos go to their first item.
    ''' </summary>
    Private Sub bgu()
        RBCMS_2.Checked = 0
        txtAppntmntOfMD_MenDir.Text = ""
        DTPAppntmntOfMD_MenDir.Value = System.DateTime.Now
        DTPAppntmntOfMD_MenDir.Checked = 0
        cmbQualificationMD_MenDir.SelectedIndex = 0
        cmbDesignationMD_MenDir.SelectedIndex = 0
    End Sub

#End Region

#Region "Fill Data"

    ''' <summary>
    ''' Loads the saved filing for key e; bgv then fills the screen from the result.
    ''' </summary>
    Private Sub bgh(ByVal e As Integer)
        bff = New Form32_BLL
        bfk = bff.GetData_Form32(gCompID, bfh, e) : bff = Nothing
        bgv()
    End Sub

    Private Sub bgv()
        If bfk IsNot Nothing Then
            If bfk.Tables(T_Form32) IsNot Nothing Then
                If bfk.Tables(T_Form32).Rows.Count > 0 Then
                    ' bgw reads bfk, so it must run before bfk is set to Nothing at the end of
                    ' this method; bgx fetches its own data and does not depend on bfk.
                    bgw() : bgx() : bgy()
                End If
            End If
        End If : bfk = Nothing
    End Sub

    Private Sub bgw()
        If bfk IsNot Nothing Then
            If bfk.Tables(T_Form32) IsNot Nothing Then
                If bfk.Tables(T_Form32).Rows.Count > 0 Then
                    ' Flag_N4 picks the radio button: 0 selects RBCMS_2, 1 selects RBCMS_1, and
                    ' any other value leaves both as they were.
                    If CInt(bfk.Tables(T_Form32).Rows(0)(c_Flag_N4)) = 0 Then
                        Me.RBCMS_2.Checked = 1
                    ElseIf CInt(bfk.Tables(T_Form32).Rows(0)(c_Flag_N4)) = 1 Then
                        Me.RBCMS_1.Checked = 1
                    End If
                    Me.txtAppntmntOfMD_MenDir.Text = cmn(bfk.Tables(T_Form32).Rows(0)(c_Flag_C2))
                    ' A stored value of 0 means no date, so the picker is left unticked and keeps
                    ' its current value.
                    If CInt(bfk.Tables(T_Form32).Rows(0)(c_Flag_N6)) = 0 Then
                        Me.DTPAppntmntOfMD_MenDir.Checked = 0
                    Else
                        ' The stored number is turned into a date, written out with FRS_Date and
                        ' parsed back with CDate, so that format must be one CDate can read in the
                        ' current culture.
                        bfu = NumberToDate(CDec(bfk.Tables(T_Form32).Rows(0)(c_Flag_N6)))
                        Dim strDate As String = bfu.ToString(FRS_Date)
                        Me.DTPAppntmntOfMD_MenDir.Value = CDate(strDate)
                        Me.DTPAppntmntOfMD_MenDir.Checked = 1
                    End If

                    Me.cmbQualificationMD_MenDir.Text = bgi(bfk.Tables(T_Form32).Rows(0)(c_Flag_N5))
                    Me.cmbDesignationMD_MenDir.Text = bgj(bfk.Tables(T_Form32).Rows(0)(c_Flag_N15))
                End If
            End If
        End If
    End Sub

#Region "NonDirDtls"

    ''' <summary>
    ''' Fills the non-director grid and attaches each row's entity list; rows are placed by the
    ''' index stored in the data, not in fetch order.
    ''' </summary>
    Private Sub bgx()
        bff = New Form32_BLL : bfl = New DataSet
        bfl = bff.GetData_Form32_DirDtls(gCompID, bfj) : bff = Nothing
        If bfl IsNot Nothing Then
            If bfl.Tables(T_Form32_Dir) IsNot Nothing Then
                If bfl.Tables(T_Form32_Dir).Rows.Count > 0 Then
                    Dim bfx() As DataRow
                    ' The filter column name is T_Form32_Dir joined to c_Form32_ID, compared with
                    ' bfj.
                    bfx = bfl.Tables(T_Form32_Dir).Select(T_Form32_Dir + c_Form32_ID + "=" + cmn(bfj))
                    If bfx.Length > 0 Then
                        Dim i As Integer, j As Integer
                        For i = 0 To bfx.Length - 1
                            ' The target grid row comes from the characters after the 15-character
                            ' prefix of Flag_C1, so "NonDirDtlsGrid-7" fills row 7; non-digit
                            ' characters make CInt throw, and an index past the last row throws as
                            ' well.
                            j = CInt(bfx(i)(c_Flag_C1).ToString().Substring(15))
                            If j.ToString().Trim().Length > 0 Then
                                ' A Flag_N7 of 0 ticks column 1; this is the tick bgs later checks
                                ' when deciding whether to send the full row.
                                If CInt(bfx(i)(c_Flag_N7)) = 0 Then
                                    dgv_NonDirDtls.Item(1, j).Value = True
                                Else
                                    dgv_NonDirDtls.Item(1, j).Value = False
                                End If
                                ' Cells 2 to 10 take N1, N2, N3, N9, N10, N11, C3, C4 and C5 in
                                ' that order.
                                dgv_NonDirDtls.Rows(j).Cells(2).Value = cmn(bfx(i)(c_Flag_N1))
                                dgv_NonDirDtls.Rows(j).Cells(3).Value = cmn(bfx(i)(c_Flag_N2))
                                dgv_NonDirDtls.Rows(j).Cells(4).Value = cmn(bfx(i)(c_Flag_N3))
                                dgv_NonDirDtls.Rows(j).Cells(5).Value = cmn(bfx(i)(c_Flag_N9))
                                dgv_NonDirDtls.Rows(j).Cells(6).Value = cmn(bfx(i)(c_Flag_N10))
                                dgv_NonDirDtls.Rows(j).Cells(7).Value = cmn(bfx(i)(c_Flag_N11))
                                dgv_NonDirDtls.Rows(j).Cells(8).Value = cmn(bfx(i)(c_Flag_C3))
                                dgv_NonDirDtls.Rows(j).Cells(9).Value = cmn(bfx(i)(c_Flag_C4))
                                dgv_NonDirDtls.Rows(j).Cells(10).Value = cmn(bfx(i)(c_Flag_C5))
                                'remuneration details
                                dgv_NonDirDtls.Rows(j).Cells(11).Value = cmn(bfx(i)(c_Flag_N16))
                                dgv_NonDirDtls.Rows(j).Cells(12).Value = cmn(bfx(i)(c_Flag_N17))
                                dgv_NonDirDtls.Rows(j).Cells(13).Value = cmn(bfx(i)(c_Flag_N18))
                                dgv_NonDirDtls.Rows(j).Cells(14).Value = cmn(bfx(i)(c_Flag_N19))
                                dgv_NonDirDtls.Rows(j).Cells(15).Value = cmn(bfx(i)(c_Flag_N20))
                                dgv_NonDirDtls.Rows(j).Cells(16).Value = cmn(bfx(i)(c_Flag_N21))
                                dgv_NonDirDtls.Rows(j).Cells(17).Value = cmn(bfx(i)(c_Flag_N22))
                                dgv_NonDirDtls.Rows(j).Cells(18).Value = cmn(bfx(i)(c_Flag_N23))
                                dgv_NonDirDtls.Rows(j).Cells(19).Value = cmn(bfx(i)(c_Flag_N24))
                                dgv_NonDirDtls.Rows(j).Cells(20).Value = cmn(bfx(i)(c_Flag_N25))
                                dgv_NonDirDtls.Rows(j).Cells(21).Value = cmn(bfx(i)(c_Flag_N26))
                                ' Cells 22 to 24 take N12 to N14, after the remuneration cells 11
                                ' to 21, which take N16 to N26.
                                dgv_NonDirDtls.Rows(j).Cells(22).Value = cmn(bfx(i)(c_Flag_N12))
                                dgv_NonDirDtls.Rows(j).Cells(23).Value = cmn(bfx(i)(c_Flag_N13))
                                dgv_NonDirDtls.Rows(j).Cells(24).Value = cmn(bfx(i)(c_Flag_N14))

                                bff = New Form32_BLL : bfn = New DataSet
                                ' Entities are fetched separately for each director-detail row,
                                ' keyed by that row's c_Form32_DirDtls_ID.
                                bfn = bff.GetData_Form32_OthrEntities(gCompID, bfj, CInt(bfx(i)(c_Form32_DirDtls_ID))) : bff = Nothing
                                If bfn IsNot Nothing Then
                                    If bfn.Tables(T_Form32_OthrEntities) IsNot Nothing Then
                                        If bfn.Tables(T_Form32_OthrEntities).Rows.Count > 0 Then
                                            bfw = New ArrayList
                                            For Each r As DataRow In bfn.Tables(T_Form32_OthrEntities).Rows
                                                bfy = New Form32_OthrEntities
                                                bfy.CIN = cmn(r(c_Flag_C1))
                                                bfy.NameOfCmpny = cmn(r(c_Flag_C2))
                                                bfy.Designation = cmn(r(c_Flag_C3))
                                                bfy.Shareholding = cmn(r(c_Flag_C4))
                                                bfy.Amt = cmn(r(c_Flag_C5))
                                                bfy.Others = cmn(r(c_Flag_C6))
                                                bfy.ChkBox2 = cmn(r(c_Flag_C7))
                                                ' FlagC1 and FlagC2 repeat the Flag_C1 and Flag_C2
                                                ' columns already stored in CIN and NameOfCmpny.
                                                bfy.FlagC1 = cmn(r(c_Flag_C1))
                                                bfy.FlagC2 = cmn(r(c_Flag_C2))
                                                bfy.ID = CInt(r(c_Form32_DirDtls_ID))
                                                bfy.FYear = CInt(r(c_FYear))
                                                bfy.FrmType = cmn(r(c_FrmType))
                                                bfw.Add(bfy)
                                            Next
                                        End If
                                    End If
                                End If
                                ' Clearing bfw after it is attached stops one row's list from also
                                ' being attached to a later row that has no entities; bgt reads
                                ' these Tags back when saving.
                                dgv_NonDirDtls.Rows(j).Tag = bfw : bfw = Nothing
                            End If
                        Next
                    End If
                End If
            End If
        End If
    End Sub

#End Region

#End Region

End Class
