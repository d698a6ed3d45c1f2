Imports WebControlCS
Imports System.ComponentModel
Imports System.IO
Imports WebControl
Imports W23ACEntity

Partial Public Class frm_XMLGen20B
    Inherits System.Windows.Forms.Form

    Private frm_wait1 As frm_wait
    ''' <summary>
    ''' Shared record holder: each UpdateGeneralData call overwrites fields of its Data_GeneralInfo
    ''' in place and then saves it, so calls must run one after another.
    ''' </summary>
    Private BLLObj As W23ACBLL.Dir_Detail20B_BLL
    ''' <summary>
    ''' F_Year and Ent_Flag are stamped onto every general-info record saved by UpdateGeneralData.
    ''' </summary>
    Dim F_Year As Integer
    Dim Ent_Flag As String
    ''' <summary>
    ''' Gates generation: btn_genlexcel only builds the PDF when this is True.
    ''' </summary>
    Dim isConfirm As Boolean

    ''' <summary>
    ''' Used as the prefix of the suggested save file name, and the auditor lookup runs only when
    ''' its trimmed length is exactly 21.
    ''' </summary>
    Dim Cin_DinPan As String

    ''' <summary>
    ''' Saves one yes/no answer: the option's Tag becomes the ID, its checked state becomes "1" or
    ''' "0", and the label's Tag names the element.
    ''' </summary>
    Private Sub UpdateGeneralData(ByVal lbl As Label, ByVal optn As RadioButton)
        BLLObj.Data_GeneralInfo.ID = optn.Tag
        If optn.Checked = True Then
            BLLObj.Data_GeneralInfo.Data = "1"
        Else
            BLLObj.Data_GeneralInfo.Data = "0"
        End If
        BLLObj.Data_GeneralInfo.Fyear = F_Year
        BLLObj.Data_GeneralInfo.Elementname = lbl.Tag
        BLLObj.Data_GeneralInfo.FlagC1 = Ent_Flag
        BLLObj.AddGeneralInfo()
    End Sub
    Private Sub UpdateGeneralData(ByVal lbl As Label, ByVal cb As WebControl.WebCombo)
        ' A missing Tag gives ID 0.
        BLLObj.Data_GeneralInfo.ID = CInt(cls_Common.GetNull(cb.Tag, 0))
        ' If ItemData throws (for example with nothing selected), the exception is swallowed and
        ' Data keeps whatever the shared record held from the previous save.
        Try
            BLLObj.Data_GeneralInfo.Data = cb.ItemData(cb.SelectedIndex)
        Catch ex As Exception
        End Try

        BLLObj.Data_GeneralInfo.Fyear = F_Year
        BLLObj.Data_GeneralInfo.Elementname = lbl.Tag
        BLLObj.Data_GeneralInfo.FlagC1 = Ent_Flag
        BLLObj.AddGeneralInfo()
    End Sub
    Private Delegate Sub AsynWork()
    ''' <summary>
    ''' DoWork runs on a worker thread, so Invoke blocks until the delegate has run on the UI
    ''' thread; on the UI thread BeginInvoke only queues it.
    ''' </summary>
    Private Sub aWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles atemp.DoWork
        If Me.InvokeRequired Then
            Dim AS_Work As AsynWork
            AS_Work = AddressOf UpdateGeneralData
            Dim d0 As Object
            d0 = Me.Invoke(AS_Work)
        Else
            Dim AS_Work As AsynWork
            AS_Work = AddressOf UpdateGeneralData
            Dim result As IAsyncResult
            result = Me.BeginInvoke(AS_Work)
        End If
    End Sub
    Private Sub frm_XMLGen20B_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        ' Starts atemp, whose DoWork handler is aWork.
        atemp.RunWorkerAsync()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Always returns the first day of the month after iDt, e.g. 15 Mar gives 1 Mar, then 1 Apr;
    ''' AddDays(1 - Day) adds 0 because the day is already 1.
    ''' </summary>
    Private Function GetNxtDateByMonth(ByVal iDt As Date) As Date
        Dim dt1 As New Date(iDt.Year, iDt.Month, 1)
        dt1 = dt1.AddMonths(1)
        dt1 = dt1.AddDays(1 - dt1.Day)
        Return dt1
    End Function

    Private Sub UpdateNewDate(ByVal mnth As Integer, ByVal dt As Date)
        ' Every auditor row whose column 2 equals mnth gets the date; an empty column 2 counts as
        ' 0, so mnth 0 matches empty rows.
        For i As Integer = 0 To dg_auditorqua.Rows.Count - 1
            If cls_Common.GetNull(dg_auditorqua.Rows(i).Cells(2).Value, 0) = mnth Then
                dg_auditorqua.Rows(i).Cells(3).Value = dt
            End If
        Next
    End Sub

    Private Sub dg_categ_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_categ.CellValueChanged
        ' The first two rows are skipped.
        If e.RowIndex < 2 Then Return

        ' When column 5 is ticked and a Q1 start date is set, the empty date cells are filled from
        ' it; column 4 is filled only if column 3 was empty as well.
        If dg_categ.Rows(e.RowIndex).Cells(5).Value = True And dt_q1startdate.Checked Then
            If dg_categ.Rows(e.RowIndex).Cells(3).Value Is Nothing Then
                dg_categ.Rows(e.RowIndex).Cells(3).Value = dt_q1startdate.Value
                If dg_categ.Rows(e.RowIndex).Cells(4).Value Is Nothing Then
                    dg_categ.Rows(e.RowIndex).Cells(4).Value = dt_q1startdate.Value
                End If
            End If

        End If

        ' A change in column 0 recomputes the percentage in column 4.
        If e.ColumnIndex = 0 Then
            Update(e.RowIndex)
        End If

        ' A new date in column 2 is copied to the auditor grid rows whose month matches this row's
        ' column 0.
        If e.ColumnIndex = 2 Then
            Dim mnth As Integer = CInt(cls_Common.GetNull(dg_categ.Rows(e.RowIndex).Cells(0).Value, 0))
            Dim dt As Date = CDate(dg_categ.Rows(e.RowIndex).Cells(2).Value)
            UpdateNewDate(mnth, dt)
        End If

    End Sub

    ''' <summary>
    ''' Writes column 1 as a percentage of txt_noofdays, rounded to 2 places, e.g. 45 of 365 gives
    ''' 12.33; nothing changes when the day count is blank, non-numeric or zero.
    ''' </summary>
    Private Sub Update(ByVal rowindx As Integer)
        Dim perdays As Single
        Dim totalDays As Single
        Dim per As Single

        totalDays = Val(txt_noofdays.Text)
        perdays = CSng(cls_Common.GetNull(dg_categ.Rows(rowindx).Cells(1).Value, 0))

        If totalDays > 0 Then
            per = perdays / totalDays
            Dim ActualPer As Single
            ActualPer = per * 100


            dg_categ.Rows(rowindx).Cells(4).Value = Math.Round(ActualPer, 2)
        End If
    End Sub

    Private Sub txt_othrlinks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_othrlinks.KeyDown
    End Sub

    Private Sub chk_copyq1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_copyq1.CheckedChanged
        ' Unticking clears and disables the Q2 and Q3 dates and clears the link and guidance text.
        If chk_copyq1.Checked = True Then

            dt_q2startdate.Enabled = True
            dt_q3startdate.Enabled = True
            txt_linkcs.Enabled = True

        Else
            dt_q2startdate.Text = ""
            dt_q3startdate.Text = ""
            dt_q2startdate.Enabled = False
            dt_q3startdate.Enabled = False
            txt_linkcs.Enabled = False
            txt_othrlinks.Text = ""
            txt_guidance.Text = ""
        End If
    End Sub

    Private Sub dg_categ_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dg_categ.EditingControlShowing
        ' CType throws for editors that are not text boxes, and the empty Catch ignores that;
        ' removing before adding keeps exactly one KeyPress handler on the reused editing control.
        Try
            Dim tb As TextBox = CType(e.Control, TextBox)
            RemoveHandler tb.KeyPress, AddressOf DataGridEditkeyPress
            AddHandler tb.KeyPress, AddressOf DataGridEditkeyPress
        Catch ex As Exception
        End Try
        Try
            Dim tb As Button = CType(e.Control, Button)
        Catch ex As Exception
        End Try
        ' DropDown style lets the user type into grid combo cells as well as pick from the list.
        If TypeOf (e.Control) Is DataGridViewComboBoxEditingControl Then
            Dim ls_cont As DataGridViewComboBoxEditingControl = CType(e.Control, DataGridViewComboBoxEditingControl)
            If Not ls_cont Is Nothing Then
                ls_cont.DropDownStyle = ComboBoxStyle.DropDown
            End If
        End If
    End Sub

    Private Sub DataGridEditkeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Columns 0 and 1 accept only digits, backspace and "."; more than one "." is not blocked,
        ' and other columns accept any key.
        If dg_categ.CurrentCell.ColumnIndex = 0 Or dg_categ.CurrentCell.ColumnIndex = 1 Then
            If IsNumeric(e.KeyChar.ToString()) Or e.KeyChar = ControlChars.Back Or e.KeyChar = "." Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub btn_genlexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_genlexcel.Click

        ' Without confirmation only a message is shown, and its result is not used.
        If isConfirm = True Then
            Gen_btnApprove()
        Else
            Dim dlgNote1 As DialogResult = MessageBox.Show(MsgList.frm_XMLGen20B_Save, gc_msgcaption, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub Gen_btnApprove()

        Dim templatePath As String = Application.StartupPath & "\Template\Form 20B.pdf"
        Dim outputfilename As String

        ' A timestamped intermediate file in the startup folder, e.g. 05_03_21_14_30_09_f20B.pdf,
        ' receives the generated data before the template is filled.
        outputfilename = Application.StartupPath & "\" & DateTime.Now.ToString("dd_MM_yy_HH_mm_ss") & "_f20B.pdf"
        Application.DoEvents()

        Dim f As New frm_wait
        f.Show()
        Application.DoEvents()

        Dim obj As New cls_Generatexml_Form20B(F_Year)
        ' On failed validation this form closes and the error summary opens in an MDI child window
        ' instead.
        If obj.Validate() Then

            obj.GenerateXml(outputfilename)
            f.Close()
            Application.DoEvents()

            ' In the demo build only the demo form is shown and no filled PDF is written.
            If gc_DemoVersion = False Then

                Dim dlg As New SaveFileDialog
                dlg.Title = MsgList.frm_XMLGen20B_SaveDialog
                dlg.Filter = MsgList.frm_XMLGen20B_dlgFilter
                dlg.FileName = Cin_DinPan & gc_projectcode & MsgList.frm_XMLGen20B_FileName
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        ' Fills the template into the user's chosen file, opens it with its
                        ' default program, then deletes the intermediate file; any failure is
                        ' shown as a message and leaves this form open.
                        WriteXml(templatePath, dlg.FileName, outputfilename)
                        Dim ps As Process = Process.Start(dlg.FileName)
                        File.Delete(outputfilename)
                        Me.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            Else
                Dim f1 As New frm_demoform
                f1.ShowDialog()
                f1 = Nothing
            End If
        Else
            f.Close()
            Application.DoEvents()
            Me.Close()
            Dim v1 As New frm_Validationsumlist
            v1.MdiParent = frmMain
            v1.Sendoption(MsgList.frm_XMLGen20B_XMLErr, obj.ErrorSummary)
            v1.Show()
            Exit Sub
        End If
        f = Nothing

    End Sub

    Private Sub WriteXml(ByVal templatePath As String, ByVal outputFile As String, ByVal xmlPath As String)
        Dim reader As iTextSharp.text.pdf.PdfReader = New iTextSharp.text.pdf.PdfReader(templatePath)
        ' The "0" version character keeps the template's PDF version, and False writes a full copy
        ' rather than appending.
        Dim outStream As FileStream = Nothing
        Try
            outStream = New FileStream(outputFile, FileMode.Create)
            Dim stamper As iTextSharp.text.pdf.PdfStamper = New iTextSharp.text.pdf.PdfStamper(reader, outStream, CType("0", Char), False)
            Dim afields As iTextSharp.text.pdf.AcroFields = stamper.AcroFields
            Dim objxmlform As iTextSharp.text.pdf.XfaForm = afields.Xfa
            ' Loads the XFA form data from the generated file; flattening stays off, as it would drop the
            ' XFA form and the data with it.
            objxmlform.FillXfaForm(xmlPath)
            stamper.FormFlattening = False
            ' Closing the stamper writes the output and closes its stream, so it must come before the
            ' reader is closed.
            stamper.Close()
        Finally
            If outStream IsNot Nothing Then outStream.Close()
            reader.Close()
        End Try

    End Sub

    Private Sub chk_dir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_dir.CheckedChanged

        ' Unticking clears and disables the date, so an unused date is never kept.
        If chk_dir.Checked = True Then
            dt_q1startdate.Enabled = True
        Else
            dt_q1startdate.Checked = False
            dt_q1startdate.Enabled = False
        End If
    End Sub

    Private Sub chk_acs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_acs.CheckedChanged
        If chk_acs.Checked = True Then
            dt_membershipdate.Enabled = True
        Else
            dt_membershipdate.Checked = False
            dt_membershipdate.Enabled = False
        End If
    End Sub

    Private Sub btn_btnupdateauditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_btnupdateauditor.Click

        ' The browser dialog is modal, so frm.Arr holds its results once ShowDialog returns.
        If Cin_DinPan.Trim().Length = 21 Then
            frm_wait1 = New frm_wait()
            frm_wait1.Show()
            Application.DoEvents()

            Dim frm As New Frm_Browser

            frm.SendOption(Cin_DinPan, MsgList.frm_XMLGen20B_XMLErr)

            frm.ShowDialog()

            Dim obj As New cls_mca
            Dim i As Integer

            ' Every result is checked against every grid row, so all rows whose column 1, with
            ' formatting removed, equals the record's ID get its appointment date in column 3.
            For Each obj In frm.Arr
                For i = 0 To dg_categ.Rows.Count - 1
                    If cls_Common.DeFormatNo(dg_categ.Rows(i).Cells(1).Value) = obj.Din_Dpin_Pan Then
                        dg_categ.Rows(i).Cells(3).Value = obj.DateOfAppointment
                    End If

                Next

            Next
            frm_wait1.Close()
            Application.DoEvents()
            frm = Nothing
        End If
    End Sub

End Class
