#Region " Imports "
Option Strict Off
Option Explicit On 

Imports System.Data.SqlClient
Imports W23ACBLL
Imports WebControl
Imports WebUtil
Imports W23ACEntity.Classes


Imports WebWinFormsUI
Imports W23ACEntity
Imports WebControlCS
#End Region

Partial Public Class Frm_Share_Capital
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads share rows from a dataset into a spreadsheet grid, checks the entered rows before they
    ''' are accepted, keeps linked text boxes in step with each other, and shows balloon hints for
    ''' some grid cells. GetArraySheetBorder clears grid rows from 83 up to iArrayCount and then
    ''' writes one grid row for each record in the "MAIN" table of rsAML. validate_Total reads rows
    ''' 78 to ja and stops at the first bad cell. The TextChanged handlers chain together: a product
    ''' written into one box raises that box's own TextChanged handler, which then recomputes a
    ''' total. MyToolTip is the single balloon that PopupBalloon reuses for every hint.
    ''' </summary>
    Dim ja As Integer
    ''' <summary>
    ''' Data source for GetArraySheetBorder. If it is Nothing or has no "MAIN" table, the grid is
    ''' only cleared.
    ''' </summary>
    Dim rsAML As DataSet
    ''' <summary>
    ''' Last row that GetArraySheetBorder clears. If it is below 83, the clearing loop does not run
    ''' at all.
    ''' </summary>
    Dim iArrayCount As Integer
    ''' <summary>
    ''' PopupBalloon uses this without a null check, so it must be assigned before any balloon is
    ''' shown.
    ''' </summary>
    Dim MyToolTip As ToolTip

    ''' <summary>
    ''' Columns A to G are cleared in the same order they are later filled. Each record maps BTYPE
    ''' to A, DTLDESC to B, SP_NPS to C, SP_NICA to D, BM_COMID to E, SP_SHARES to F and SP_NQS to
    ''' G. For example, three records fill rows 83, 84 and 85.
    ''' </summary>
    Private Sub GetArraySheetBorder()

        Dim i, xrowcount As Integer
        Dim dtrow As DataRow

        For xrowcount = 83 To iArrayCount
            CType(AxOWC11.ActiveSheet("A" & (xrowcount)), Microsoft.Office.Interop.Owc11.Range).Value() = ""
            CType(AxOWC11.ActiveSheet("B" & (xrowcount)), Microsoft.Office.Interop.Owc11.Range).Value() = ""
            CType(AxOWC11.ActiveSheet("E" & (xrowcount)), Microsoft.Office.Interop.Owc11.Range).Value() = ""
            CType(AxOWC11.ActiveSheet("F" & (xrowcount)), Microsoft.Office.Interop.Owc11.Range).Value() = ""
            CType(AxOWC11.ActiveSheet("C" & (xrowcount)), Microsoft.Office.Interop.Owc11.Range).Value() = ""
            CType(AxOWC11.ActiveSheet("G" & (xrowcount)), Microsoft.Office.Interop.Owc11.Range).Value() = ""
            CType(AxOWC11.ActiveSheet("D" & (xrowcount)), Microsoft.Office.Interop.Owc11.Range).Value() = ""
        Next
        ' Writing starts at the same row where clearing started, so new data overwrites the block
        ' that was just emptied.
        i = 83


        If rsAML Is Nothing = False Then
            If rsAML.Tables("MAIN") Is Nothing = False Then
                For Each dtrow In rsAML.Tables("MAIN").Rows
                    CType(AxOWC11.ActiveSheet("A" & (i)), Microsoft.Office.Interop.Owc11.Range).Value() = trimfun(dtrow("BTYPE"), "S")
                    CType(AxOWC11.ActiveSheet("B" & (i)), Microsoft.Office.Interop.Owc11.Range).Value() = trimfun(dtrow("DTLDESC"), "T")
                    CType(AxOWC11.ActiveSheet("E" & (i)), Microsoft.Office.Interop.Owc11.Range).Value() = trimfun(dtrow("BM_COMID"), "C")
                    CType(AxOWC11.ActiveSheet("F" & (i)), Microsoft.Office.Interop.Owc11.Range).Value() = trimfun(dtrow("SP_SHARES"), "C")
                    CType(AxOWC11.ActiveSheet("C" & (i)), Microsoft.Office.Interop.Owc11.Range).Value() = trimfun(dtrow("SP_NPS"), "C")
                    CType(AxOWC11.ActiveSheet("G" & (i)), Microsoft.Office.Interop.Owc11.Range).Value() = trimfun(dtrow("SP_NQS"), "C")
                    CType(AxOWC11.ActiveSheet("D" & (i)), Microsoft.Office.Interop.Owc11.Range).Value() = trimfun(dtrow("SP_NICA"), "C")


                    ' One grid row per record, so the last record written lands on row 82 plus the
                    ' number of records.
                    i += 1
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when every checked row passes CheckSpecialChar in columns E, F, C, G and
    ''' D, in that order. A row is checked only if column B has text. On the first failure, the
    ''' method shows the tbinc tab, focuses the grid, selects the bad cell and shows a message; Exit
    ''' Function then returns False. If ja is below 78, the loop does not run and the result is
    ''' True.
    ''' </summary>
    Private Function validate_Total() As Boolean
        ' Under Option Strict Off, 0 converts to False and 1 converts to True.
        Dim flg As Boolean = 0

        AxOWC11.ActiveSheet("D410244").Select()

        For i As Integer = 78 To ja

            ' Rows whose description in B is blank are skipped entirely, whatever their other
            ' cells contain.
            If CheckNull(CType(AxOWC11.ActiveSheet("B" & (i)), Microsoft.Office.Interop.Owc11.Range).Value()).Trim.Length > 0 Then
                ' Any exception raised while checking a row is reported, and the method returns
                ' False.
                Try

                    ' E and F failures report a special character. C, G and D run the same check
                    ' and also require non-blank values to be numeric.
                    If CheckSpecialChar(CType(AxOWC11.ActiveSheet("E" & (i)), Microsoft.Office.Interop.Owc11.Range).Value()) = False Then

                        Me.Cursor = Cursors.Default
                        Me.tab.SelectedTab = Me.tbinc
                        Me.AxOWC11.Focus()
                        AxOWC11.ActiveSheet("E" & (i)).Select()
                        ' The row number in the message is the sheet row itself, for example 80,
                        ' not a position counted from 78.
                        MessageBox.Show("Special character is not allow.(Row NO. " & i, VarsV.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Function
                    End If

                    If CheckSpecialChar(CType(AxOWC11.ActiveSheet("F" & (i)), Microsoft.Office.Interop.Owc11.Range).Value()) = False Then

                        Me.Cursor = Cursors.Default
                        Me.tab.SelectedTab = Me.tbinc
                        Me.AxOWC11.Focus()
                        AxOWC11.ActiveSheet("F" & (i)).Select()
                        MessageBox.Show("Special character is not allow.(Row NO. " & i, VarsV.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Function
                    End If


                    If CheckSpecialChar(CType(AxOWC11.ActiveSheet("C" & (i)), Microsoft.Office.Interop.Owc11.Range).Value()) = False OrElse (CheckNull(CType(AxOWC11.ActiveSheet("C" & (i)), Microsoft.Office.Interop.Owc11.Range).Value()).Trim.Length > 0 AndAlso Not IsNumeric(CheckNull(CType(AxOWC11.ActiveSheet("C" & (i)), Microsoft.Office.Interop.Owc11.Range).Value()).Trim)) Then
                        Me.Cursor = Cursors.Default
                        Me.tab.SelectedTab = Me.tbinc
                        Me.AxOWC11.Focus()
                        AxOWC11.ActiveSheet("C" & (i)).Select()
                        MessageBox.Show("Please input Numeric Values.(Row NO. " & i, VarsV.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Function

                    End If

                    If CheckSpecialChar(CType(AxOWC11.ActiveSheet("G" & (i)), Microsoft.Office.Interop.Owc11.Range).Value()) = False OrElse (CheckNull(CType(AxOWC11.ActiveSheet("G" & (i)), Microsoft.Office.Interop.Owc11.Range).Value()).Trim.Length > 0 AndAlso Not IsNumeric(CheckNull(CType(AxOWC11.ActiveSheet("G" & (i)), Microsoft.Office.Interop.Owc11.Range).Value()).Trim)) Then
                        Me.Cursor = Cursors.Default
                        Me.tab.SelectedTab = Me.tbinc
                        Me.AxOWC11.Focus()
                        AxOWC11.ActiveSheet("G" & (i)).Select()
                        MessageBox.Show("Please input Numeric Values.(Row NO. " & i, VarsV.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Function
                    End If

                    If CheckSpecialChar(CType(AxOWC11.ActiveSheet("D" & (i)), Microsoft.Office.Interop.Owc11.Range).Value()) = False OrElse (CheckNull(CType(AxOWC11.ActiveSheet("D" & (i)), Microsoft.Office.Interop.Owc11.Range).Value()).Trim.Length > 0 AndAlso Not IsNumeric(CheckNull(CType(AxOWC11.ActiveSheet("D" & (i)), Microsoft.Office.Interop.Owc11.Range).Value()).Trim)) Then
                        Me.Cursor = Cursors.Default
                        Me.tab.SelectedTab = Me.tbinc
                        Me.AxOWC11.Focus()
                        AxOWC11.ActiveSheet("D" & (i)).Select()
                        MessageBox.Show("Please input Numeric Values.(Row NO. " & i, VarsV.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Function

                    End If


                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    MessageBox.Show(ex.Message & " (Row NO. " & i & ")", VarsV.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End Try
            End If

        Next
        ' Reached only after every non-blank row from 78 to ja has passed all five checks.
        flg = 1

        Return flg

    End Function


    ''' <summary>
    ''' Handles changes to txt149fb_1, whatever its name says. The result is fb_1 + fb_2 - fb_6; for
    ''' example 100, 50 and 30 give 120. Val reads only up to the first character it cannot parse,
    ''' so "1,000" counts as 1.
    ''' </summary>
    Private Sub txt149fb_6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149fb_1.TextChanged
        txt149fb_3.Text = Val(txt149fb_1.Text) + Val(txt149fb_2.Text) - Val(txt149fb_6.Text)
    End Sub

    ''' <summary>
    ''' Same formula, raised when txt149fb_2 changes.
    ''' </summary>
    Private Sub txt149fb_3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149fb_2.TextChanged
        txt149fb_3.Text = Val(txt149fb_1.Text) + Val(txt149fb_2.Text) - Val(txt149fb_6.Text)
    End Sub

    Private Sub txt149fb_6_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149fb_6.TextChanged
        ' Only a change in txt149fb_6 formats the result. For example, 1234.5 becomes "1,234.50",
        ' while the other two handlers write the plain number.
        txt149fb_3.Text = Val(Val(txt149fb_1.Text) + Val(txt149fb_2.Text) - Val(txt149fb_6.Text)).ToString("#,##0.00")
    End Sub

    ''' <summary>
    ''' Same subtraction for the fc group, raised by txt149fc_1, and never formatted.
    ''' </summary>
    Private Sub txt149fc_6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149fc_1.TextChanged
        txt149fc_3.Text = Val(txt149fc_1.Text) + Val(txt149fc_2.Text) - Val(txt149fc_6.Text)
    End Sub

    ''' <summary>
    ''' Raised by txt149fc_2.
    ''' </summary>
    Private Sub txt149fc_3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149fc_2.TextChanged
        txt149fc_3.Text = Val(txt149fc_1.Text) + Val(txt149fc_2.Text) - Val(txt149fc_6.Text)
    End Sub

    Private Sub txt149fc_6_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149fc_6.TextChanged
        ' Raised by txt149fc_6, with the same formula and no formatting.
        txt149fc_3.Text = Val(txt149fc_1.Text) + Val(txt149fc_2.Text) - Val(txt149fc_6.Text)
    End Sub



    'From incubation account

    Private Sub txt149h_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149h_3.TextChanged
        ' h_5 = h_3 + h_4 - h_1, recomputed only when txt149h_3 changes. Edits to h_4 or h_1 alone
        ' leave h_5 as it was.
        txt149h_5.Text = Val(txt149h_3.Text) + Val(txt149h_4.Text) - Val(txt149h_1.Text)
    End Sub


    'incubation 
    Private Sub txt149HH_Q_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149HHQ.TextChanged
        ' HHR = HHQ × HHO; for example 1000 and 2 give 2000. Writing HHR raises the HHR handler
        ' below, which recomputes HHD. HHC is the sum of the three quantities HHQ, HHP and HHN.
        txt149HHR.Text = Val(txt149HHQ.Text) * Val(txt149HHO.Text)
        txt149HHC.Text = Val(txt149HHQ.Text) + Val(txt149HHP.Text) + Val(txt149HHN.Text)

    End Sub

    Private Sub txt149HHR_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149HHO.TextChanged
        ' A change in HHO updates only the HHR product, which in turn updates HHD, and leaves HHC
        ' untouched.
        txt149HHR.Text = Val(txt149HHQ.Text) * Val(txt149HHO.Text)

    End Sub

    Private Sub txt149HHP_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149HHP.TextChanged
        ' HHS = HHP × HHB. Writing HHS raises its own handler, which refreshes HHD.
        txt149HHS.Text = Val(txt149HHP.Text) * Val(txt149HHB.Text)

        txt149HHC.Text = Val(txt149HHQ.Text) + Val(txt149HHP.Text) + Val(txt149HHN.Text)
    End Sub

    Private Sub txt149HHS_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149HHB.TextChanged
        txt149HHS.Text = Val(txt149HHP.Text) * Val(txt149HHB.Text)
    End Sub

    Private Sub txt149HHN_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149HHN.TextChanged
        ' HHT = HHN × HHM, and HHC is summed again because HHN is one of its terms.
        txt149HHT.Text = Val(txt149HHN.Text) * Val(txt149HHM.Text)

        txt149HHC.Text = Val(txt149HHQ.Text) + Val(txt149HHP.Text) + Val(txt149HHN.Text)
    End Sub


    Private Sub txt149HHT_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149HHM.TextChanged
        ' A change in HHM refreshes only HHT.
        txt149HHT.Text = Val(txt149HHN.Text) * Val(txt149HHM.Text)
    End Sub

    ''' <summary>
    ''' ActiveCell.Column is counted from 1, so column 3 is grid column C. Clicks on C83, C84, C86,
    ''' C87, C88 and C90 show the tooltip text of the matching text box. An empty title and zero
    ''' offsets are passed for every hint.
    ''' </summary>
    Private Sub ToolTipIn(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxOWC11.ClickEvent

        If AxOWC11.ActiveCell.Row = 83 And AxOWC11.ActiveCell.Column = 3 Then
            Call PopupBalloon(MyToolTip.GetToolTip(txt149HHB), AxOWC11, ToolTipIcon.Info, "", 0, 0)
        End If
        If AxOWC11.ActiveCell.Row = 84 And AxOWC11.ActiveCell.Column = 3 Then
            Call PopupBalloon(MyToolTip.GetToolTip(txt149HHF), AxOWC11, ToolTipIcon.Info, "", 0, 0)
        End If
        If AxOWC11.ActiveCell.Row = 86 And AxOWC11.ActiveCell.Column = 3 Then
            Call PopupBalloon(MyToolTip.GetToolTip(txt149HHK), AxOWC11, ToolTipIcon.Info, "", 0, 0)
        End If
        If AxOWC11.ActiveCell.Row = 87 And AxOWC11.ActiveCell.Column = 3 Then
            Call PopupBalloon(MyToolTip.GetToolTip(txt149HHM), AxOWC11, ToolTipIcon.Info, "", 0, 0)
        End If
        If AxOWC11.ActiveCell.Row = 88 And AxOWC11.ActiveCell.Column = 3 Then
            Call PopupBalloon(MyToolTip.GetToolTip(txt149HHO), AxOWC11, ToolTipIcon.Info, "", 0, 0)
        End If
        If AxOWC11.ActiveCell.Row = 90 And AxOWC11.ActiveCell.Column = 3 Then
            Call PopupBalloon(MyToolTip.GetToolTip(txt149HHT), AxOWC11, ToolTipIcon.Info, "", 0, 0)
        End If

    End Sub

    ''' <summary>
    ''' Reconfigures the one shared balloon each time and shows it for 3000 ms at the mouse
    ''' position. addXaXIS moves it right and addyaXIS moves it up; for example addyaXIS = 20 raises
    ''' it by 20 pixels.
    ''' </summary>
    Public Sub PopupBalloon(ByVal _Message As String, ByVal _Control As Control, Optional ByVal _TipIcon As ToolTipIcon = ToolTipIcon.Info, Optional ByVal _TipTitle As String = "Input Validation Error..!!", Optional ByVal addXaXIS As Integer = 0, Optional ByVal addyaXIS As Integer = 0)
        MyToolTip.IsBalloon = True
        MyToolTip.ToolTipTitle = _TipTitle
        MyToolTip.ToolTipIcon = _TipIcon
        MyToolTip.UseAnimation = True
        MyToolTip.UseFading = True
        MyToolTip.Show(_Message, _Control, _Control.PointToClient(Control.MousePosition).X + addXaXIS, _Control.PointToClient(Control.MousePosition).Y - addyaXIS, 3000)
    End Sub

    ''' <summary>
    ''' HHD is the sum of the three products HHR, HHS and HHT plus HHH, HHI and HHJ, recomputed
    ''' whenever HHR changes.
    ''' </summary>
    Private Sub txt149HHD_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149HHR.TextChanged
        txt149HHD.Text = Val(txt149HHR.Text) + Val(txt149HHS.Text) + Val(txt149HHT.Text) + Val(txt149HHH.Text) + Val(txt149HHI.Text) + Val(txt149HHJ.Text)
    End Sub

    ''' <summary>
    ''' Same sum, recomputed whenever HHS changes.
    ''' </summary>
    Private Sub txt149HHD_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt149HHS.TextChanged
        txt149HHD.Text = Val(txt149HHR.Text) + Val(txt149HHS.Text) + Val(txt149HHT.Text) + Val(txt149HHH.Text) + Val(txt149HHI.Text) + Val(txt149HHJ.Text)
    End Sub
End Class
