Imports System
Imports System.Data.OleDb
Imports System.Data
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Text.Encoding
Imports System.Net.Mail
Imports System.Xml.XPath
Imports System.Web.Services.Protocols
Imports System.Text.StringBuilder
Imports W23ACEntity.Registration.business.entity
Imports BrasatiaException
Imports W23ACEntity
Imports WebControlCS
Imports WebWinFormsUI
Imports WebControl
Imports Brasatia.Web.WebUtil23AC
Imports BrasatiaException.BrasatiaException
Imports Brasatia.Web.html_editor
Imports Microsoft.VisualBasic

Partial Public Class Frm_genrateMGT7
    Inherits System.Windows.Forms.Form

#Region "Declaration Variable"

    ''' <summary>
    ''' Business object that gathers element values for one save. SavePHData creates it and clears
    ''' it afterwards. Every Save helper below fills its Data_GeneralInfo and calls AddGeneralInfo,
    ''' so those helpers must run while SavePHData holds a live instance.
    ''' </summary>
    Dim objGetMGT7 As W23ACBLL.GeneralInfo_BLL
    ''' <summary>
    ''' Copied into Data_GeneralInfo.Fyear on every element saved by the Save helpers.
    ''' </summary>
    Dim pdfTemp2 As Integer
    ''' <summary>
    ''' Copied into Data_GeneralInfo.FlagC1 on every element saved by the Save helpers.
    ''' </summary>
    Dim pdfTemp As String

    ''' <summary>
    ''' ManageCombo reads Tables(0), matching rows on XBRL_ELEMENT_ID and showing their DESCRIPTION.
    ''' </summary>
    Dim dsGeneralInfo As DataSet
    ''' <summary>
    ''' Tables(0) supplies LOOKUPID, DESCRIPTION and EXTRA for ManageCombo_aoa and
    ''' ManageCombo_Excel, matched on XBRL_ELEMENT_ID.
    ''' </summary>
    Dim DeJdsJe1 As DataSet
    ''' <summary>
    ''' Tables(1) holds one row per element, keyed by ELEMENT_ENAME, with DATA, ID and
    ''' XBRL_ELEMENT_ID. The non-_aoa Manage helpers load controls from it and copy the row ID into
    ''' the control Tag.
    ''' </summary>
    Dim dsXbrlElement As DataSet
    Dim objBrasatiaException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Tables(1) has the same ELEMENT_ENAME/DATA shape as dsXbrlElement, but controls loaded from
    ''' it always get Tag 0 instead of a row ID.
    ''' </summary>
    Dim dsExcel As DataSet
    ''' <summary>
    ''' Single ToolTip shared by every PopupBalloon call; each call overwrites its title, icon and
    ''' style before showing.
    ''' </summary>
    Dim ddTTP As ToolTip
#End Region
#Region "ManageGeneralInfo"

    ''' <summary>
    ''' The label Tag holds the element name. That name finds the element row in
    ''' dsXbrlElement.Tables(1), whose XBRL_ELEMENT_ID then finds the description row in
    ''' dsGeneralInfo.Tables(0). For example, an element row with XBRL_ELEMENT_ID 12 builds the
    ''' filter "XBRL_ELEMENT_ID=12" and shows that row's DESCRIPTION.
    ''' </summary>
    Private Sub ManageCombo(ByVal elname As Label, ByRef cmb As WebControl.WebCombo)
        If dsXbrlElement IsNot Nothing Then
            If dsXbrlElement.Tables(1) IsNot Nothing Then
                ' Only the first matching element row is used; when none matches, the combo keeps
                ' both its text and its Tag.
                Dim RowBS() As DataRow = dsXbrlElement.Tables(1).Select("ELEMENT_ENAME='" & elname.Tag & "'")
                If RowBS.Length > 0 Then
                    If dsGeneralInfo.Tables(0) IsNot Nothing Then
                        If dsGeneralInfo.Tables(0).Rows.Count > 0 Then
                            Dim RowdsGeneralInfoid() As DataRow = dsGeneralInfo.Tables(0).Select("XBRL_ELEMENT_ID=" & ConvertToInteger(RowBS(0).Item("XBRL_ELEMENT_ID")))
                            If RowdsGeneralInfoid.Length > 0 Then
                                cmb.Text = ConvertToString(RowdsGeneralInfoid(0).Item("DESCRIPTION"))
                            End If
                        End If
                    End If
                    ' The Tag is set even when no description row matched, so SaveGeneralInfocombo
                    ' still targets this element's ID while the text is left untouched.
                    cmb.Tag = RowBS(0).Item("ID")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same lookup chain as ManageCombo, but the second step reads DeJdsJe1.Tables(0). The display
    ''' text is built by GetComboText from that row's LOOKUPID, DESCRIPTION and EXTRA.
    ''' </summary>
    Private Sub ManageCombo_aoa(ByVal elname As Label, ByRef cmb As WebControl.WebCombo)
        If dsXbrlElement IsNot Nothing Then
            If dsXbrlElement.Tables(1) IsNot Nothing Then
                Dim RowBS() As DataRow = dsXbrlElement.Tables(1).Select("ELEMENT_ENAME='" & elname.Tag & "'")
                If RowBS.Length > 0 Then
                    If DeJdsJe1.Tables(0) IsNot Nothing Then
                        If DeJdsJe1.Tables(0).Rows.Count > 0 Then
                            Dim RowdsGeneralInfoid() As DataRow = DeJdsJe1.Tables(0).Select("XBRL_ELEMENT_ID=" & ConvertToInteger(RowBS(0).Item("XBRL_ELEMENT_ID")))
                            If RowdsGeneralInfoid.Length > 0 Then
                                cmb.Text = GetComboText(ConvertToString(RowdsGeneralInfoid(0).Item("LOOKUPID")), ConvertToString(RowdsGeneralInfoid(0).Item("DESCRIPTION")), ConvertToString(RowdsGeneralInfoid(0).Item("EXTRA")))

                            End If
                        End If
                    End If
                    cmb.Tag = (RowBS(0).Item("ID"))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the element row in dsExcel rather than dsXbrlElement, and always sets Tag to 0 instead
    ''' of carrying a row ID. The text still comes from DeJdsJe1 through GetComboText.
    ''' </summary>
    Private Sub ManageCombo_Excel(ByVal elname As Label, ByRef cmb As WebControl.WebCombo)
        If dsExcel IsNot Nothing Then
            If dsExcel.Tables(1) IsNot Nothing Then
                Dim RowBS() As DataRow = dsExcel.Tables(1).Select("ELEMENT_ENAME='" & elname.Tag & "'")
                If RowBS.Length > 0 Then
                    If DeJdsJe1.Tables(0) IsNot Nothing Then
                        If DeJdsJe1.Tables(0).Rows.Count > 0 Then
                            Dim RowdsGeneralInfoid() As DataRow = DeJdsJe1.Tables(0).Select("XBRL_ELEMENT_ID=" & ConvertToInteger(RowBS(0).Item("XBRL_ELEMENT_ID")))
                            If RowdsGeneralInfoid.Length > 0 Then
                                cmb.Text = GetComboText(ConvertToString(RowdsGeneralInfoid(0).Item("LOOKUPID")), ConvertToString(RowdsGeneralInfoid(0).Item("DESCRIPTION")), ConvertToString(RowdsGeneralInfoid(0).Item("EXTRA")))
                            End If
                        End If
                    End If
                    cmb.Tag = 0
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' The text is trimmed first, so it ends up trimmed even when dsExcel has no row for the
    ''' element. A found row's DATA replaces it, and the Tag becomes 0.
    ''' </summary>
    Private Sub ManageTextbox_aoa(ByVal elname As Label, ByVal txt As TextBox)
        txt.Text = txt.Text.Trim
        If dsExcel IsNot Nothing Then
            If dsExcel.Tables(1) IsNot Nothing Then
                Dim RowdsGeneralInfoid() As DataRow = dsExcel.Tables(1).Select("ELEMENT_ENAME='" & elname.Tag & "'")
                If RowdsGeneralInfoid.Length > 0 Then
                    txt.Text = RowdsGeneralInfoid(0).Item("DATA")
                    txt.Text = txt.Text.Trim

                    txt.Tag = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads DATA from the element row into the textbox, trimmed. The row ID goes to the Tag, which
    ''' SaveGeneralInfotextbox later sends as Data_GeneralInfo.ID.
    ''' </summary>
    Private Sub ManageTextbox(ByVal elname As Label, ByVal txt As TextBox)
        txt.Text = txt.Text.Trim
        If dsXbrlElement IsNot Nothing Then
            If dsXbrlElement.Tables(1) IsNot Nothing Then
                Dim RowBS() As DataRow = dsXbrlElement.Tables(1).Select("ELEMENT_ENAME='" & elname.Tag & "'")
                If RowBS.Length > 0 Then
                    txt.Text = RowBS(0).Item("DATA")
                    txt.Text = txt.Text.Trim
                    txt.Tag = RowBS(0).Item("ID")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' DATA 1 checks Yes and 2 checks No; any other value leaves both buttons as they were. The Tag
    ''' goes only on the Yes button, which is the one SaveRadioButtonYesNo reads.
    ''' </summary>
    Private Sub ManageRadioButton_aoa(ByVal elname As Label, ByVal RbtYes As RadioButton, ByVal RbtNo As RadioButton)
        If dsExcel IsNot Nothing Then
            If dsExcel.Tables(1) IsNot Nothing Then
                Dim RowdsGeneralInfoid() As DataRow = dsExcel.Tables(1).Select("ELEMENT_ENAME='" & elname.Tag & "'")
                If RowdsGeneralInfoid.Length > 0 Then
                    If ConvertToInteger(RowdsGeneralInfoid(0).Item("DATA")) = 1 Then
                        RbtYes.Checked = True
                    ElseIf ConvertToInteger(RowdsGeneralInfoid(0).Item("DATA")) = 2 Then
                        RbtNo.Checked = True
                    End If
                    RbtYes.Tag = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same 1/2 encoding that SaveRadioButtonYesNo writes back. A row whose DATA is 0 or
    ''' anything else leaves both buttons unchanged.
    ''' </summary>
    Private Sub ManageRadioButtonYesNo(ByVal elname As Label, ByVal RbtYes As RadioButton, ByVal RbtNo As RadioButton)
        If dsXbrlElement IsNot Nothing Then
            If dsXbrlElement.Tables(1) IsNot Nothing Then
                Dim RowBS() As DataRow = dsXbrlElement.Tables(1).Select("ELEMENT_ENAME='" & elname.Tag & "'")
                If RowBS.Length > 0 Then
                    If ConvertToInteger(RowBS(0).Item("DATA")) = 1 Then
                        RbtYes.Checked = True
                    ElseIf ConvertToInteger(RowBS(0).Item("DATA")) = 2 Then
                        RbtNo.Checked = True
                    End If
                    ' Only the Yes button carries the element ID; the No button's Tag is never
                    ' read on save.
                    RbtYes.Tag = RowBS(0).Item("ID")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' A DATA value of "-" marks an empty date and unchecks the picker. Any other value is turned
    ''' into a date by UtilHelper.NumberToDate and checks the picker.
    ''' </summary>
    Private Sub ManageDateTimePiker_aoa(ByVal elname As Label, ByVal DTP As DateTimePicker)
        If dsExcel IsNot Nothing Then
            If dsExcel.Tables(1) IsNot Nothing Then
                Dim RowdsGeneralInfoid() As DataRow = dsExcel.Tables(1).Select("ELEMENT_ENAME='" & elname.Tag & "'")
                If RowdsGeneralInfoid.Length > 0 Then
                    If RowdsGeneralInfoid(0).Item("DATA") = "-" Then
                        DTP.Checked = False
                        DTP.Tag = 0
                    Else
                        DTP.Value = UtilHelper.NumberToDate(RowdsGeneralInfoid(0).Item("DATA"))
                        DTP.Tag = 0
                        DTP.Checked = True
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same "-" rule as ManageDateTimePiker_aoa, but the picker's Tag gets the element row ID so
    ''' the save updates that row.
    ''' </summary>
    Private Sub ManageDateTimePikerdefault(ByVal elname As Label, ByVal DTP As DateTimePicker)
        If dsXbrlElement IsNot Nothing Then
            If dsXbrlElement.Tables(1) IsNot Nothing Then
                Dim RowBS() As DataRow = dsXbrlElement.Tables(1).Select("ELEMENT_ENAME='" & elname.Tag & "'")
                If RowBS.Length > 0 Then
                    If RowBS(0).Item("DATA") = "-" Then
                        DTP.Checked = False
                        DTP.Tag = RowBS(0).Item("ID")
                    Else
                        DTP.Value = UtilHelper.NumberToDate(RowBS(0).Item("DATA"))
                        DTP.Tag = RowBS(0).Item("ID")
                        DTP.Checked = True
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Encodes the pair as "1" when Yes is checked, "2" when No is checked, and "0" when neither
    ''' is. The ID comes from the Yes button's Tag, set by the Manage radio helpers.
    ''' </summary>
    Private Sub SaveRadioButtonYesNo(ByVal elname As Label, ByVal rbtYes As RadioButton, ByVal rbtNo As RadioButton)
        objGetMGT7.Data_GeneralInfo.ID = CInt(rbtYes.Tag)
        If rbtYes.Checked = True Then
            objGetMGT7.Data_GeneralInfo.Data = "1"
        ElseIf rbtNo.Checked = True Then
            objGetMGT7.Data_GeneralInfo.Data = "2"
        Else
            objGetMGT7.Data_GeneralInfo.Data = "0"
        End If
        objGetMGT7.Data_GeneralInfo.Fyear = pdfTemp2
        objGetMGT7.Data_GeneralInfo.Elementname = CStr(elname.Tag)
        objGetMGT7.Data_GeneralInfo.FlagC1 = pdfTemp
        ' Data_GeneralInfo is one object reused for every element, so ID, Data, Fyear, Elementname
        ' and FlagC1 are all reassigned before each AddGeneralInfo call.
        objGetMGT7.AddGeneralInfo()

    End Sub

    ''' <summary>
    ''' Saves the ItemData of the selected entry as Data. If reading it throws, for example because
    ''' no entry is selected, the exception is swallowed and Data stays empty for this call.
    ''' </summary>
    Private Sub SaveGeneralInfocombo(ByVal elname As Label, ByVal cmb As WebControl.WebCombo)
        objGetMGT7.Data_GeneralInfo.ID = ConvertToInteger(cmb.Tag)
        objGetMGT7.Data_GeneralInfo.Data = String.Empty
        Try
            objGetMGT7.Data_GeneralInfo.Data = CStr(cmb.ItemData(cmb.SelectedIndex))
        Catch ex As Exception

        End Try

        objGetMGT7.Data_GeneralInfo.Fyear = pdfTemp2
        objGetMGT7.Data_GeneralInfo.Elementname = CStr(elname.Tag)
        objGetMGT7.Data_GeneralInfo.FlagC1 = pdfTemp
        objGetMGT7.AddGeneralInfo()
    End Sub
    ''' <summary>
    ''' An unchecked picker stores "-", the empty-date marker that the Manage date helpers read.
    ''' A checked picker stores UtilHelper.DateToNumber of its value.
    ''' </summary>
    Private Sub SaveGeneralInfoDateTimePiker(ByVal elname As Label, ByVal dtp As DateTimePicker)
        objGetMGT7.Data_GeneralInfo.ID = CInt(dtp.Tag)
        If dtp.Checked = True Then
            objGetMGT7.Data_GeneralInfo.Data = CStr(UtilHelper.DateToNumber(dtp.Value))
        Else
            objGetMGT7.Data_GeneralInfo.Data = "-"
        End If
        objGetMGT7.Data_GeneralInfo.Fyear = pdfTemp2
        objGetMGT7.Data_GeneralInfo.Elementname = CStr(elname.Tag)
        objGetMGT7.Data_GeneralInfo.FlagC1 = pdfTemp
        objGetMGT7.AddGeneralInfo()
    End Sub

    ''' <summary>
    ''' Sends the textbox text as it stands now; only loading trims it, so spaces typed afterwards
    ''' are kept.
    ''' </summary>
    Private Sub SaveGeneralInfotextbox(ByVal elname As Label, ByVal txt As TextBox)

        objGetMGT7.Data_GeneralInfo.ID = ConvertToInteger(txt.Tag)
        objGetMGT7.Data_GeneralInfo.Data = txt.Text
        objGetMGT7.Data_GeneralInfo.Fyear = pdfTemp2
        objGetMGT7.Data_GeneralInfo.Elementname = CStr(elname.Tag)
        objGetMGT7.Data_GeneralInfo.FlagC1 = pdfTemp
        objGetMGT7.AddGeneralInfo()

    End Sub
#End Region
    ''' <summary>
    ''' Only column 1 of rows 1 to 5 shows a help balloon; clicks on any other cell do nothing.
    ''' Every balloon uses the title "&lt;" and is placed 160 pixels right of and 10 pixels above
    ''' the mouse.
    ''' </summary>
    Private Sub grd_an29_pan_directors_ClickEvent(ByVal sender As Object, ByVal e As EventArgs) Handles grd_an29_pan_directors.ClickEvent
        If (grd_an29_pan_directors.ActiveCell.Row = 1) And _
            (grd_an29_pan_directors.ActiveCell.Column = 1) Then
            PopupBalloon("- List of Directors as well as Partner for the Current and Previous year.", grd_an29_pan_directors, ToolTipIcon.Error, "<", 160, 10)
        End If
        If (grd_an29_pan_directors.ActiveCell.Row = 2) And _
            (grd_an29_pan_directors.ActiveCell.Column = 1) Then
            PopupBalloon("", grd_an29_pan_directors, ToolTipIcon.Error, "<", 160, 10)
        End If
        If (grd_an29_pan_directors.ActiveCell.Row = 3) And _
            (grd_an29_pan_directors.ActiveCell.Column = 1) Then
            PopupBalloon("- Pan No must be Unique no in General/Information.", grd_an29_pan_directors, ToolTipIcon.Error, "<", 160, 10)
        End If
        If (grd_an29_pan_directors.ActiveCell.Row = 4) And _
            (grd_an29_pan_directors.ActiveCell.Column = 1) Then
            PopupBalloon("-Din No Must be Unique no as Doners ID in General/Information ", grd_an29_pan_directors, ToolTipIcon.Error, "<", 160, 10)
        End If
        If (grd_an29_pan_directors.ActiveCell.Row = 5) And _
            (grd_an29_pan_directors.ActiveCell.Column = 1) Then
            PopupBalloon("-Name of the Directors", grd_an29_pan_directors, ToolTipIcon.Error, "<", 160, 10)
        End If

    End Sub

    ''' <summary>
    ''' The position is the current mouse position relative to _Control, plus addXaXIS and minus
    ''' addyaXIS, and the balloon shows for 5000 ms. For example, with the mouse at (400, 300)
    ''' within the control and offsets 160 and 10, it is
    ''' shown at (560, 290).
    ''' </summary>
    Public Sub PopupBalloon(ByVal _Message As String, ByVal _Control As Control, Optional ByVal _TipIcon As ToolTipIcon = ToolTipIcon.Info, Optional ByVal _TipTitle As String = "Input Validation Error..!!", Optional ByVal addXaXIS As Integer = 0, Optional ByVal addyaXIS As Integer = 0)
        ddTTP.IsBalloon = True
        ddTTP.ToolTipTitle = _TipTitle
        ddTTP.ToolTipIcon = _TipIcon
        ddTTP.UseAnimation = True
        ddTTP.UseFading = True
        Dim ptClient As Point = _Control.PointToClient(Control.MousePosition)
        ddTTP.Show(_Message, _Control, ptClient.X + addXaXIS, ptClient.Y - addyaXIS, 5000)
    End Sub

    ''' <summary>
    ''' Only row 1 shows help, one message per column from 1 to 6.
    ''' </summary>
    Private Sub grd_an29_related_ClickEvent(ByVal sender As Object, ByVal e As EventArgs) Handles grd_an29_related.ClickEvent
        If (grd_an29_related.ActiveCell.Row = 1) And _
          (grd_an29_related.ActiveCell.Column = 1) Then
            PopupBalloon("List the Names of the Related parties.List the Transactions with related parties for the current Financial year.", grd_an29_related, ToolTipIcon.Error, "<", 160, 10)
        End If
        If (grd_an29_related.ActiveCell.Row = 1) And _
                   (grd_an29_related.ActiveCell.Column = 2) Then
            PopupBalloon("Amount Receivable/Payables To BE Added inside the Grid.", grd_an29_related, ToolTipIcon.Error, "<", 160, 10)
        End If
        If (grd_an29_related.ActiveCell.Row = 1) And _
        (grd_an29_related.ActiveCell.Column = 3) Then
            PopupBalloon("New Loans Provided To BE Added inside the Grid.", grd_an29_related, ToolTipIcon.Error, "<", 160, 10)
        End If
        If (grd_an29_related.ActiveCell.Row = 1) And _
                 (grd_an29_related.ActiveCell.Column = 4) Then
            PopupBalloon("Loans Provided Repaid To BE Added inside the Grid.", grd_an29_related, ToolTipIcon.Error, "<", 160, 10)
        End If
        If (grd_an29_related.ActiveCell.Row = 1) And _
        (grd_an29_related.ActiveCell.Column = 5) Then
            PopupBalloon("Other Transactions To BE Added inside the Grid.", grd_an29_related, ToolTipIcon.Error, "<", 160, 10)
        End If
        If (grd_an29_related.ActiveCell.Row = 1) And _
        (grd_an29_related.ActiveCell.Column = 6) Then
            PopupBalloon("Loans Taken To BE Added inside the Grid.", grd_an29_related, ToolTipIcon.Error, "<", 160, 10)
        End If
    End Sub

    ''' <summary>
    ''' Only row 1 shows help, for columns 1 to 4, 7 and 8; clicks on columns 5 and 6 show nothing.
    ''' </summary>
    Private Sub grd_an29_related_previous_ClickEvent(ByVal sender As Object, ByVal e As EventArgs) Handles grd_an29_related_previous.ClickEvent
        If (grd_an29_related_previous.ActiveCell.Row = 1) And _
          (grd_an29_related_previous.ActiveCell.Column = 1) Then
            PopupBalloon("List the Names of the Related parties.List the Transactions with related parties for the current Financial year.", grd_an29_related_previous, ToolTipIcon.Error, "<", 160, 10)
        End If
        If (grd_an29_related_previous.ActiveCell.Row = 1) And _
                   (grd_an29_related_previous.ActiveCell.Column = 2) Then
            PopupBalloon("Amount Receivable/Payables To BE Added inside the Grid.", grd_an29_related_previous, ToolTipIcon.Error, "<", 160, 10)
        End If
        If (grd_an29_related_previous.ActiveCell.Row = 1) And _
        (grd_an29_related_previous.ActiveCell.Column = 3) Then
            PopupBalloon("New Loans Provided To BE Added inside the Grid.", grd_an29_related_previous, ToolTipIcon.Error, "<", 160, 10)
        End If
        If (grd_an29_related_previous.ActiveCell.Row = 1) And _
                 (grd_an29_related_previous.ActiveCell.Column = 4) Then
            PopupBalloon("Loans Provided Repaid To BE Added inside the Grid.", grd_an29_related_previous, ToolTipIcon.Error, "<", 160, 10)
        End If
        If (grd_an29_related_previous.ActiveCell.Row = 1) And _
            (grd_an29_related_previous.ActiveCell.Column = 7) Then
            PopupBalloon("New Loans repaid To BE Added inside the Grid.", grd_an29_related_previous, ToolTipIcon.Error, "<", 160, 10)
        End If
        If (grd_an29_related_previous.ActiveCell.Row = 1) And _
        (grd_an29_related_previous.ActiveCell.Column = 8) Then
            PopupBalloon("Amount Payable To BE Added inside the Grid.", grd_an29_related_previous, ToolTipIcon.Error, "<", 160, 10)
        End If
    End Sub

    ''' <summary>
    ''' Runs the whole save on the UI thread behind a wait window. It builds a fresh business object
    ''' and exception holder, stages values through SetGeneralInfo and SetGridData, then calls
    ''' InsertMGT for CompanyId. Success reloads the elements and general info and refills the
    ''' controls and grids. Failure shows the DatabaseError text.
    ''' </summary>
    Private Sub SavePHData()
        frmwait = New frm_wait
        frmwait.Show()
        ' Lets the wait window paint before the blocking save work starts.
        Application.DoEvents()
        objGetMGT7 = New W23ACBLL.GeneralInfo_BLL
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        ' Both staging calls run after objGetMGT7 and objBrasatiaException are created, since the
        ' save goes through those instances.
        SetGeneralInfo()
        SetGridData()
        ' InsertMGT receives objBrasatiaException and reports failure through it; its DatabaseError
        ' is what the else branch shows.
        If objGetMGT7.InsertMGT(CompanyId, objBrasatiaException) Then
            frmwait.Close()
            ' Reloading runs after the wait window closes, and the reload order is elements, then
            ' general info, then controls, then grids.
            GetXbrlElements()
            GetGeneralInfo()
            FillControls()
            FillGrids()
            Application.DoEvents()
            MessageBox.Show("", ProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frmwait.Close()
            Application.DoEvents()
            Dim result As DialogResult = MessageBox.Show(objBrasatiaException.DatabaseError, ProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Runs on both outcomes, so each save starts with a new business object and the wait
        ' window is always disposed.
        objGetMGT7 = Nothing
        frmwait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The save runs only when fn_Validation returns True; otherwise nothing is staged or written.
    ''' </summary>
    Private Sub btn_save_Click(sender As Object, e As EventArgs) Handles btn_save.Click
        If fn_Validation() Then
            SavePHData()
        End If
    End Sub
End Class
