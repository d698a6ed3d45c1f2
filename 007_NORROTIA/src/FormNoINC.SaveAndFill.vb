Imports BrasatiaException.BrasatiaException
Imports W23ACBLL
Imports WebControl
Imports WebControlCS.UtilHelper

Partial Public Class FormNoINC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parameterless delegate used to run _ReIsActive on the form's UI thread when the background
    ''' worker raises DoWork.
    ''' </summary>
    Private Delegate Sub invokeThread()
    ''' <summary>
    ''' SaveFormINC creates this object fresh for each save and sets it to Nothing afterwards, so
    ''' the SaveData_ helpers only work during a save. They all reuse its single Data_FormINC
    ''' record: each one overwrites the fields it needs and then calls AddFormINC.
    ''' </summary>
    Dim objBLL As FormNoINC_BLL
    Dim objDsAttachCategory As DataSet
    Private IndexFocus As String
    ''' <summary>
    ''' Saved answers used by the Fill helpers. Each helper looks up rows in the Table4 table by
    ''' TAG, reads the answer from the Nilai column and reads the row key from ID.
    ''' </summary>
    Private objDs_FormINC As DataSet
    Dim IdFormINC As Integer
    Private msg As BrasatiaException.BrasatiaException

#Region " DoWork "

    ''' <summary>
    ''' DoWork runs on a worker thread, where InvokeRequired is true, so Invoke blocks until
    ''' _ReIsActive has finished on the UI thread. Any exception is ignored, so the worker completes
    ''' either way.
    ''' </summary>
    Private Sub _IsActive_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles _IsActive.DoWork
        Try
            If InvokeRequired Then
                Invoke(New invokeThread(AddressOf _ReIsActive))
            Else
                BeginInvoke(New invokeThread(AddressOf _ReIsActive))
            End If
        Catch ex As Exception
        End Try

    End Sub

#End Region


#Region "My Subroutine"
    ''' <summary>
    ''' The combo box's Tag holds the row ID that a fill step stored earlier, and it is passed as
    ''' Id. The answer saved is the ItemData of the selected entry, not its display text.
    ''' </summary>
    Private Sub SaveData_INC_ComboBox(ByVal lbl As Label, ByVal cbo As WebCombo)
        objBLL.Data_FormINC.Id = CLng(IsNull(cbo.Tag, ""))

        ' With no selection (SelectedIndex -1) the ItemData lookup can throw. The exception is
        ' ignored, and this call then saves an empty answer.
        objBLL.Data_FormINC.DataInput = ""
        Try
            objBLL.Data_FormINC.DataInput = CStr(cbo.ItemData(cbo.SelectedIndex))
        Catch ex As Exception
        End Try

        objBLL.Data_FormINC.TagValue = CStr(lbl.Tag)
        objBLL.AddFormINC()
    End Sub

    ''' <summary>
    ''' The matching row decides whether the box is touched at all, and its state comes from that
    ''' row's Nilai value. A stored 1 checks the box and any other number clears it.
    ''' </summary>
    Private Sub FillCheck_Label(ByVal lbl As Label, ByVal chkMaxRow As CheckBox)

        If Not objDs_FormINC Is Nothing Then
            If Not objDs_FormINC.Tables(Table4) Is Nothing Then
                Dim dr As DataRow()
                ' Only the first row whose TAG equals the label's tag is used. The same holds in
                ' every Fill helper below.
                dr = objDs_FormINC.Tables(Table4).Select("TAG = '" & lbl.Tag & "'")

                If dr.Length > 0 Then
                    If IsNull(dr(0)(Nilai), "") = 1 Then
                        chkMaxRow.Checked = True
                    Else
                        chkMaxRow.Checked = False
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Puts the trimmed stored value into the text box and keeps the row ID in the box's Tag, which
    ''' SaveData_INC_TextBox later sends as Id. When no row matches, the box and its Tag are left
    ''' unchanged.
    ''' </summary>
    Private Sub FillInputText_TextBox(ByVal lbl As Label, ByVal txtBox As TextBox)

        If Not objDs_FormINC Is Nothing Then
            If Not objDs_FormINC.Tables(Table4) Is Nothing Then
                Dim dr As DataRow()
                dr = objDs_FormINC.Tables(Table4).Select("TAG = '" & lbl.Tag & "'")
                If dr.Length > 0 Then
                    txtBox.Text = NullToString(dr(0)(Nilai)).Trim
                    txtBox.Tag = IsNull(dr(0)("ID"), "")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the text exactly as typed. Unlike the fill step, it does not trim it.
    ''' </summary>
    Private Sub SaveData_INC_TextBox(ByVal lbl As Label, ByVal txtBox As TextBox)
        objBLL.Data_FormINC.Id = CLng(IsNull(txtBox.Tag, ""))
        objBLL.Data_FormINC.DataInput = txtBox.Text
        objBLL.Data_FormINC.TagValue = CStr(lbl.Tag)
        objBLL.AddFormINC()
    End Sub

    ''' <summary>
    ''' Checked saves "1" and unchecked saves "0", the same encoding FillCheck_Label and
    ''' FillNCheckBox test for.
    ''' </summary>
    Private Sub SaveCheck_Label(ByVal lbl As Label, ByVal cb As CheckBox)
        objBLL.Data_FormINC.Id = CLng(IsNull(cb.Tag, ""))

        If cb.Checked = True Then
            objBLL.Data_FormINC.DataInput = CStr(1)
        Else
            objBLL.Data_FormINC.DataInput = CStr(0)
        End If

        objBLL.Data_FormINC.TagValue = CStr(lbl.Tag)
        objBLL.AddFormINC()
    End Sub

    ''' <summary>
    ''' Two-tag variant of the text save. The second label's tag goes into Tagvalue1, which matches
    ''' the TAG/tagvalue1 pair used by FillDate2_DateTimePicker's lookup.
    ''' </summary>
    Private Sub SaveData_INC_TextBox2(ByVal lbl As Label, ByVal lbl1 As Label, ByVal txtBox As TextBox)
        objBLL.Data_FormINC.Id = CLng(IsNull(txtBox.Tag, ""))
        objBLL.Data_FormINC.DataInput = txtBox.Text
        objBLL.Data_FormINC.TagValue = CStr(lbl.Tag)
        objBLL.Data_FormINC.Tagvalue1 = CStr(lbl1.Tag)
        objBLL.AddFormINC()
    End Sub
#End Region

#Region "ConvertoJavascriptDateIntoDateTimePicker"
    ''' <summary>
    ''' An unchecked picker saves an empty string. A checked one saves DateToNumber of the date part
    ''' only, so the time of day is dropped. FillDate_DateTimePicker reverses this through
    ''' NumberToDate.
    ''' </summary>
    Private Sub SaveData_INC_DateTimePicker(ByVal lbl As Label, ByVal DTPicker As DateTimePicker)
        objBLL.Data_FormINC.Id = CLng(IsNull(DTPicker.Tag, ""))

        If DTPicker.Checked = True Then
            objBLL.Data_FormINC.DataInput = CStr(DateToNumber(DTPicker.Value.Date))
        Else
            objBLL.Data_FormINC.DataInput = ""
        End If

        objBLL.Data_FormINC.TagValue = CStr(lbl.Tag)
        objBLL.AddFormINC()
    End Sub
    ''' <summary>
    ''' Two-tag form of the date save, with lbl1's tag in Tagvalue1; it pairs with
    ''' FillDate2_DateTimePicker.
    ''' </summary>
    Private Sub SaveData_INC_DateTimePicker2(ByVal lbl As Label, ByVal lbl1 As Label, ByVal DTPicker As DateTimePicker)
        objBLL.Data_FormINC.Id = CLng(IsNull(DTPicker.Tag, ""))

        If DTPicker.Checked = True Then
            objBLL.Data_FormINC.DataInput = CStr(DateToNumber(DTPicker.Value.Date))
        Else
            objBLL.Data_FormINC.DataInput = ""
        End If
        objBLL.Data_FormINC.TagValue = CStr(lbl.Tag)
        objBLL.Data_FormINC.Tagvalue1 = CStr(lbl1.Tag)
        objBLL.AddFormINC()
    End Sub
    ''' <summary>
    ''' A blank or whitespace-only stored value unchecks the picker and leaves its Value as it was.
    ''' Any other value is converted to Decimal and turned back into a date. The row ID is stored in
    ''' Tag in both cases.
    ''' </summary>
    Private Sub FillDate_DateTimePicker(ByVal lbl As Label, ByVal DTPicker As DateTimePicker)
        If Not objDs_FormINC Is Nothing Then
            If Not objDs_FormINC.Tables(Table4) Is Nothing Then
                Dim dr As DataRow()
                dr = objDs_FormINC.Tables(Table4).Select("TAG = '" & lbl.Tag & "'")

                If dr.Length > 0 Then
                    If NullToString(dr(0)(Nilai)).Trim.Length = 0 Then
                        DTPicker.Checked = False
                    Else
                        Dim rawDate As Decimal = CDec(IsNull(dr(0)(Nilai), ""))
                        DTPicker.Value = NumberToDate(rawDate)
                        DTPicker.Checked = True
                    End If
                    DTPicker.Tag = IsNull(dr(0)("ID"), "")
                End If
            End If
        End If
    End Sub
    Private Sub FillDate2_DateTimePicker(ByVal lbl As Label, ByVal lbl1 As Label, ByVal DTPicker As DateTimePicker)
        If Not objDs_FormINC Is Nothing Then
            If Not objDs_FormINC.Tables(Table4) Is Nothing Then
                Dim dr As DataRow()
                ' Both tags must match, so the same TAG can hold different dates for different
                ' lbl1 tags.
                dr = objDs_FormINC.Tables(Table4).Select("TAG = '" & lbl.Tag & "' AND tagvalue1='" & lbl1.Tag & "'")

                If dr.Length > 0 Then
                    If NullToString(dr(0)(Nilai)).Trim.Length = 0 Then
                        DTPicker.Checked = False
                    Else
                        Dim rawDate As Decimal = CDec(IsNull(dr(0)(Nilai), ""))
                        DTPicker.Value = NumberToDate(rawDate)
                        DTPicker.Checked = True
                    End If
                    DTPicker.Tag = IsNull(dr(0)("ID"), "")
                End If
            End If
        End If
    End Sub
#End Region

#Region "Save Radio"
    ''' <summary>
    ''' Encodes a three-way choice by the first checked button, in order: rb1 gives 1, rb2 gives 2,
    ''' rb3 gives 3, and 0 means none is checked. The row ID lives only on rb1's Tag, so callers
    ''' must pass the same button as rb1 when filling and when saving.
    ''' </summary>
    Private Sub SaveData_INC_RadioButton(ByVal lbl As Label, ByVal rb1 As RadioButton, ByVal rb2 As RadioButton, ByVal rb3 As RadioButton)
        objBLL.Data_FormINC.Id = CLng(IsNull(rb1.Tag, ""))

        If rb1.Checked = True Then
            objBLL.Data_FormINC.DataInput = CStr(1)
        ElseIf rb2.Checked = True Then
            objBLL.Data_FormINC.DataInput = CStr(2)
        ElseIf rb3.Checked = True Then
            objBLL.Data_FormINC.DataInput = CStr(3)
        Else
            objBLL.Data_FormINC.DataInput = CStr(0)
        End If

        objBLL.Data_FormINC.TagValue = CStr(lbl.Tag)
        objBLL.AddFormINC()
    End Sub

    Private Sub FillData_INC_RadioButton(ByVal lbl As Label, ByVal rb1 As RadioButton, ByVal rb2 As RadioButton, ByVal rb3 As RadioButton)
        If Not objDs_FormINC Is Nothing Then
            If Not objDs_FormINC.Tables(Table4) Is Nothing Then
                Dim dr As DataRow()
                dr = objDs_FormINC.Tables(Table4).Select("TAG = '" & lbl.Tag & "'")

                If dr.Length > 0 Then
                    ' A stored 2 checks rb2. A 0, or any value outside 1–3, checks none of them,
                    ' and buttons already checked stay as they are.
                    If IsNull(dr(0)(Nilai), "") = 1 Then
                        rb1.Checked = True
                    ElseIf IsNull(dr(0)(Nilai), "") = 2 Then
                        rb2.Checked = True
                    ElseIf IsNull(dr(0)(Nilai), "") = 3 Then
                        rb3.Checked = True
                    End If
                    rb1.Tag = IsNull(dr(0)("ID"), "")
                End If
            End If
        End If
    End Sub

#End Region

#Region "Save Group Radio 2 "
    ''' <summary>
    ''' Two-button fill: 1 checks rb1 and 2 checks rb2. The ID is kept on rb1.Tag, where
    ''' SaveData_INC_RadioButton2 reads it.
    ''' </summary>
    Private Sub FillMNDRadioButtonGrup2(ByVal lbl As Label, ByVal rb1 As RadioButton, ByVal rb2 As RadioButton)

        If Not objDs_FormINC Is Nothing Then
            If Not objDs_FormINC.Tables(Table4) Is Nothing Then
                Dim dr As DataRow()
                dr = objDs_FormINC.Tables(Table4).Select("TAG = '" & lbl.Tag & "'")

                If dr.Length > 0 Then
                    If IsNull(dr(0)(Nilai), "") = 1 Then
                        rb1.Checked = True
                    ElseIf IsNull(dr(0)(Nilai), "") = 2 Then
                        rb2.Checked = True
                    End If

                    rb1.Tag = IsNull(dr(0)("ID"), "")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves 1 or 2 for the checked button, or 0 when neither is checked.
    ''' </summary>
    Private Sub SaveData_INC_RadioButton2(ByVal lbl As Label, ByVal rb1 As RadioButton, ByVal rb2 As RadioButton)
        objBLL.Data_FormINC.Id = CLng(IsNull(rb1.Tag, ""))

        If rb1.Checked = True Then
            objBLL.Data_FormINC.DataInput = CStr(1)
        ElseIf rb2.Checked = True Then
            objBLL.Data_FormINC.DataInput = CStr(2)
        Else
            objBLL.Data_FormINC.DataInput = CStr(0)
        End If

        objBLL.Data_FormINC.TagValue = CStr(lbl.Tag)
        objBLL.AddFormINC()
    End Sub
#End Region

#Region "Save Checked Box"
    ''' <summary>
    ''' Checks the box only when the stored value is 1. Any other value leaves it as it was, because
    ''' this method never clears it.
    ''' </summary>
    Private Sub FillNCheckBox(ByVal lbl As Label, ByVal chkBox As CheckBox)

        If Not objDs_FormINC Is Nothing Then
            If Not objDs_FormINC.Tables(Table4) Is Nothing Then
                Dim dr As DataRow()
                dr = objDs_FormINC.Tables(Table4).Select("TAG = '" & lbl.Tag & "'")

                If dr.Length > 0 Then
                    If IsNull(dr(0)(Nilai), "") = 1 Then
                        chkBox.Checked = True
                    End If

                    chkBox.Tag = IsNull(dr(0)("ID"), "")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves "1" for checked and "0" for unchecked under the label's tag.
    ''' </summary>
    Private Sub SaveData_INC_CheckBox(ByVal lbl As Label, ByVal cb As CheckBox)
        objBLL.Data_FormINC.Id = CLng(IsNull(cb.Tag, ""))

        If cb.Checked = True Then
            objBLL.Data_FormINC.DataInput = CStr(1)
        Else
            objBLL.Data_FormINC.DataInput = CStr(0)
        End If

        objBLL.Data_FormINC.TagValue = CStr(lbl.Tag)
        objBLL.AddFormINC()
    End Sub

#End Region

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form's own KeyDown only sees keys typed into child controls when the form's KeyPreview
    ''' is on.
    ''' </summary>
    Private Sub FrmRejectDoc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Runs the save in a fixed order: show the wait dialog, create a new error holder and business
    ''' object, let CreateObject fill it, then Insert. On success it runs AddLine, SaveDetailLine
    ''' and CrYddmmyyyy in that order before reporting success. On failure it shows
    ''' msg.DatabaseError.
    ''' </summary>
    Private Sub SaveFormINC()
        frmWait = New frm_wait
        frmWait.Show()
        ' Repaints now, because the synchronous save that follows blocks the UI thread until it
        ' ends.
        Me.Refresh()
        msg = BrasatiaException.BrasatiaException.getNewObject()

        objBLL = New FormNoINC_BLL
        CreateObject()

        Dim LineId As Integer

        If objBLL.Insert(DebetUserName, msg) Then
            IdFormINC = LineId
            AddLine()
            SaveDetailLine()
            CrYddmmyyyy()
            frmWait.Close()
            Me.Refresh()

            Dim Hasil As DialogResult = MessageBox.Show(INFO_INPUT_DATA_SUCCESS, DebetHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            frmWait.Close()
            ' Lets the wait dialog's closing be processed before the modal error box appears.
            Application.DoEvents()
            MessageBox.Show(msg.DatabaseError, DebetHeader, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        objBLL = Nothing

        ' Runs on both branches, because the wait dialog is created at the start of every save.
        frmWait.Dispose()

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Refreshes the title first, then takes the ItemData of the newly selected sheet as the focus
    ''' key and passes it to FillActivity.
    ''' </summary>
    Private Sub cboCalSheet0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCalSheet0.SelectedIndexChanged
        FilltxtJudul()
        IndexFocus = CStr(cboCalSheet0.ItemData(cboCalSheet0.SelectedIndex))
        FillActivity(IndexFocus)

    End Sub

    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click
        SaveFormINC()
    End Sub

    Private Sub _IsActive_DoWork1(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Finds the attachment category ID whose KD_ATTACH_FILE equals the trimmed code. It returns 0
    ''' when the dataset or table is missing or no row matches.
    ''' </summary>
    Private Function getIdxOfAttachCategoryByCode(ByVal xFormCode As String) As Integer
        Dim xIdxCategory As Integer = 0


        ' gets Id Category based on its Code
        If Not Me.objDsAttachCategory Is Nothing Then
            If Not Me.objDsAttachCategory.Tables(Table4) Is Nothing Then
                Dim dr As Data.DataRow() = Me.objDsAttachCategory.Tables(Table4).Select("KD_ATTACH_FILE = '" & xFormCode.Trim & "'")
                If dr.Length > 0 Then
                    xIdxCategory = CInt(IsNull(dr(0)("ID"), ""))
                End If
            End If
        End If

        Return xIdxCategory

    End Function

    Private Sub dgvListAttach_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
        e.Cancel = False
    End Sub

    Private Sub Btn_ClickHL_Click(sender As Object, e As EventArgs) Handles Btn_ClickHL.Click
    End Sub

    ''' <summary>
    ''' Reads the template and writes a new file at NewFilePDF. It loads the XML data in strXfaData
    ''' into the XFA form, then flattens the fields so the output can no longer be edited.
    ''' </summary>
    Private Sub FillXfaFormLoadFile(ByVal TemplatePdf As String, ByVal NewFilePDF As String, ByVal strXfaData As String)
        ' Passing the null character as the version tells PdfStamper to keep the template's PDF
        ' version.
        Const DS As Char = Chr(0)

        Dim xfaReader As New iTextSharp.text.pdf.PdfReader(TemplatePdf)
        Dim xfaStream As IO.FileStream = Nothing
        Try
            xfaStream = New IO.FileStream(NewFilePDF, IO.FileMode.Create)
            ' The final False opens the stamper in normal mode, so the whole document is rewritten
            ' and the fields can be flattened.
            Dim xfaStamper As New iTextSharp.text.pdf.PdfStamper(xfaReader, xfaStream, DS, False)
            Dim xfaAcroFields As iTextSharp.text.pdf.AcroFields = xfaStamper.AcroFields
            Dim xfaData As iTextSharp.text.pdf.XfaForm = xfaAcroFields.Xfa
            xfaData.FillXfaForm(strXfaData)
            xfaStamper.FormFlattening = True
            ' The stamper is closed first, because closing it writes the output and closes the
            ' FileStream it was given; the reader is closed after it.
            xfaStamper.Close()
        Finally
            If xfaStream IsNot Nothing Then xfaStream.Close()
            xfaReader.Close()
        End Try
    End Sub

End Class
