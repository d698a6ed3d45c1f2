Imports System.Data.SqlClient
Imports System.IO
Imports System.Math
Imports System.Xml
Imports System.Xml.XPath
Imports Brasatia.Web.WebUtil23AC
Imports W23ACEntity
Imports W23ACBLL
Imports WebWinFormsUI.Docking
Imports BrasatiaException
Imports WebControlAXG
Imports System.Data.OleDb
Imports WebControlWinFormsATC
Imports WebControlWinForms
Imports iTextSharp.text.pdf
Partial Public Class FormADT_1
    Inherits System.Windows.Forms.Form

    Private yearid As Integer
    Private month As Integer
    Private currentrow As Integer
    Private lstdelet As ArrayList

#Region "Delete Button Event"
    ''' <summary>
    ''' Deletion works on whichever row the last cell click stored in currentrow; if no row was
    ''' clicked since the last delete, currentrow is -1, Rows(-1) throws, the Catch absorbs it and
    ''' nothing is removed.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        If MessageBox.Show(resstring_alert.deleteconfirm, msg_heading, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = vbYes Then
            Try
                ' The cell value is read as a String and then converted to Integer, so an empty or
                ' non-numeric Ins_no throws and ends up in the Catch as well.
                Dim instno As Integer = (CType(GNM1.Rows(currentrow).Cells("Ins_no").Value, String))
                If instno > Val(0) Then
                    lstdelet = New ArrayList
                    lstdelet.Add(CType(GNM1.Rows(currentrow).Cells("selectcheck").Value, String))
                End If
                ' Removing the row raises RowsRemoved, which refreshes the count in TextBox32.
                GNM1.Rows.Remove(GNM1.Rows(currentrow))
                Dim dr As DialogResult = MessageBox.Show(resstring_alert.recordsuccessfully_deleted, msg_heading, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                currentrow = -1
            End Try
        End If
        ' currentrow is reset on every path, including a "No" answer, so each delete needs a fresh
        ' row click first.
        currentrow = -1
    End Sub
    Private Sub gnm1_mouseclick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles GNM1.CellMouseClick
        ' The row index is stored before the bounds check, so a header click stores -1, which
        ' BtnDelete_Click then treats as no selection.
        currentrow = e.RowIndex

        If (e.RowIndex < 0) = False And (e.ColumnIndex < 0) = False Then

            GNM1.Rows(e.RowIndex).Selected = True
            GNM1.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True

            ' Only a click in the first column opens the auditor details dialog; clicks in other
            ' columns just select the cell.
            If (e.RowIndex < 0) = False And e.ColumnIndex = 0 Then
                Dim Frmaddauditors As New AddAuditorsDetails
                Dim listdel As ArrayList = Nothing

                ' The "lst" Tag is expected to hold an ArrayList; any failed cast is ignored,
                ' leaving listdel as Nothing for SendOption.
                Try
                    If Not GNM1.Rows(e.RowIndex).Cells("lst").Tag Is Nothing Then
                        listdel = CType(GNM1.Rows(e.RowIndex).Cells("lst").Tag, ArrayList)

                    End If
                Catch ex As Exception
                End Try

                ' The row index is passed along with the cell values, so the dialog can tell which
                ' grid row it is editing.
                Frmaddauditors.SendOption(Val(GNM1.Rows(e.RowIndex).Cells("SelectCheck").Value), e.RowIndex, listdel, CType(GNM1.Rows(e.RowIndex).Cells("editinsno").Value, String), CInt(GNM1.Rows(e.RowIndex).Cells("Aud_adt_id").Tag))
                Frmaddauditors.ShowDialog()
                Frmaddauditors = Nothing
            End If
        End If
    End Sub
    Private Sub gnm1_MOUSEDOWN(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GNM1.MouseClick
        ' Only the right button opens the context menu, placed at the click point relative to the
        ' grid.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Show(GNM1, e.Location)
        End If
    End Sub

    Private Sub gnm1_MOUSEDOWNright(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        currentrow = e.RowIndex
    End Sub
#End Region

#Region "Toolbar Event"

    Private Sub tlb_windows_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlb_windows.Click
        generatexml()
    End Sub
    Private Sub generatexml()
        ' The template and the temporary XML both live under the application folder, and the XML
        ' name carries a timestamp down to the second.
        Dim mappath As String = Application.StartupPath & "\xbrljar\FormADT1.zip"
        Dim Defaultpath As String = Application.StartupPath
        Dim tempxmlfilepath As String = "\XBRLOutput\" & Format(DateTime.Now, "dd_MMM_yyyy_hhmmss") & "_ADT1.xml"
        Dim FinalXMLSavepath As String = Defaultpath + tempxmlfilepath
        IO.Directory.CreateDirectory(Defaultpath & "\XBRLOutput")
        Application.DoEvents()

        Dim frmWait As New frm_wait
        frmWait.Show()
        Application.DoEvents()

        Dim obj_gen As New cls_GenerateXML_FormADT1(yearid, month)
        ' Nothing is written unless validation passes; on failure this form closes and the
        ' collected errors open in a separate summary window.
        If obj_gen.Validate Then
            Try
                obj_gen.GenerateXml(FinalXMLSavepath)
            Catch ex As Exception
                frmWait.Close()
                Dim r As DialogResult = MessageBox.Show(ex.Message)
                Exit Sub
            End Try

            frmWait.Close()
            Application.DoEvents()

            ' In test automation the save dialog and PDF step are replaced by a demo form, and the
            ' temporary XML is left in place.
            If istestautomation = False Then

                Dim svdlg As New SaveFileDialog
                svdlg.Title = "Forms - W-23AC Our Clients"
                svdlg.Filter = "ADT-1|*.pdf"
                svdlg.FileName = "ADT-1 " & (constcls.auditadt_subid)
                Dim ss As DialogResult = svdlg.ShowDialog
                If ss = Windows.Forms.DialogResult.OK Then
                    Try

                        ' The temporary XML is deleted only after the PDF has been filled from it
                        ' and opened; if any step throws, the message is shown and the XML file
                        ' stays on disk.
                        CreateXBRLFiling(mappath, svdlg.FileName, FinalXMLSavepath)
                        Process.Start(svdlg.FileName)
                        System.IO.File.Delete(FinalXMLSavepath)
                    Catch ex As Exception
                        Dim r As DialogResult = MessageBox.Show(ex.Message)
                    End Try
                End If
            Else

                Dim frm As New frm_demoform
                Dim d As DialogResult = frm.ShowDialog
                frm = Nothing
            End If
        Else
            frmWait.Close()
            Application.DoEvents()
            Me.Close()
            Dim frm As New frm_Validationsumlist
            frm.Sendoption("Validation Summary", obj_gen.ErrorSummary)
            frm.Show()
            Exit Sub
        End If
        frmWait = Nothing
    End Sub

    ''' <summary>
    ''' The output is created with FileMode.Create, so an existing file of the same name is
    ''' overwritten.
    ''' </summary>
    Private Sub CreateXBRLFiling(ByVal templatePath As String, ByVal outputPath As String, ByVal xmlPath As String)
        Dim fields As AcroFields
        Dim reader As New PdfReader(templatePath)
        Dim stamper As PdfStamper
        ' A zero character as the version tells PdfStamper to keep the template's own PDF version.
        Dim pdfVersion As Char = ChrW(0)
        ' The final True puts the stamper in append mode, so the template's original bytes are
        ' kept and the filled data is added as an incremental update.
        Dim fs As New FileStream(outputPath, FileMode.Create)
        Try
            stamper = New PdfStamper(reader, fs, pdfVersion, True)
            fields = stamper.AcroFields
            Dim xfa As XfaForm = fields.Xfa
            ' The XML is merged into the template's XFA form data, so element names in the generated
            ' XML must match the form's data structure.
            xfa.FillXfaForm(xmlPath)
            ' Flattening stays off, so the filled fields remain editable in the output PDF.
            stamper.FormFlattening = False
            ' Closing the stamper writes the PDF and closes its FileStream; the reader is closed only
            ' after that.
            stamper.Close()
        Catch
            fs.Close()
            File.Delete(outputPath)
            Throw
        Finally
            reader.Close()
        End Try
    End Sub
#End Region

#Region "GNM1 Grid Code Events"

    Private Sub GNM1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GNM1.CellClick
        ' The first grid row is locked and a notice is shown on every click on it, whichever
        ' column is clicked.
        If e.RowIndex = 0 Then

            GNM1.Rows(0).ReadOnly = True
            Dim d As DialogResult = MessageBox.Show(resstring_alert.msg_grid_ira, msg_heading, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub
    Private Sub GNM1_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles GNM1.RowsAdded
        ' One row is left out of the count, so with 4 rows in the grid the box shows 3.
        TextBox32.Text = GNM1.Rows.Count() - 1
    End Sub
    Private Sub GNM1_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles GNM1.RowsRemoved


        TextBox32.Text = GNM1.Rows.Count() - 1

    End Sub
#End Region

#Region "Clear data"
    Private Sub clear_data()
        Dim me1 As Form = Me
        ' The generic clear runs first, and the named controls are then reset one by one.
        CLS1.ClearControl(me1, True, "", "", "", "", "", "", "", "")
        CheckBox70.Checked = False
        CheckBox36.Checked = False
        TextBox32.Text = ""
        CheckBox18.Checked = False
        CheckBox71.Checked = False
        ' Each picker is set back to the current time and then unchecked, so it shows today's date
        ' but counts as not filled in.
        DateTimePicker1.Value = DateTime.Now
        DateTimePicker1.Checked = False
        DateTimePicker2.Value = DateTime.Now
        DateTimePicker2.Checked = False
        TextBox25.Text = ""
        CheckBox20.Checked = False
        CheckBox17.Checked = False
        CheckBox37.Checked = False
        CheckBox86.Checked = False
        TextBox22.Text = ""
        DateTimePicker3.Value = DateTime.Now
        DateTimePicker3.Checked = False
        TextBox20.Text = ""
        TextBox21.Text = ""
        DateTimePicker7.Value = DateTime.Now
        DateTimePicker7.Checked = False
        Cboauditortype.SelectedIndex = -1
    End Sub

#End Region

#Region "NumericTexbox Keypress"
    Private Sub TextBox_NumericSpl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox25.KeyPress
        If Me.TextBox25.Text.Length = 10 Then
            If Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58 Then
                e.Handled = True
            Else
                e.Handled = True
            End If
        Else
            If Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub
#End Region

#Region "GNM1 Special character"


    Private Sub Frmcontrolevent(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles GNM1.EditingControlShowing

        Try
            ' The editing control is reused across cells, so the handler is removed before it is
            ' added again to keep it from running twice; a non-TextBox editor fails the cast and
            ' the Catch skips it.
            Dim txtrule As TextBox = CType(e.Control, TextBox)

            RemoveHandler txtrule.KeyPress, AddressOf handleKeyPress
            AddHandler txtrule.KeyPress, AddressOf handleKeyPress
        Catch ex As Exception
        End Try

        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
            Dim Cb As DataGridViewComboBoxEditingControl = _
              TryCast(e.Control, DataGridViewComboBoxEditingControl)
            If Cb IsNot Nothing Then
                ' DropDown style lets the user type into a combo box cell, not just pick from its
                ' list.
                Cb.DropDownStyle = ComboBoxStyle.DropDown
            End If

        End If
    End Sub

    Private Sub handleKeyPress(ByVal sender As Object, _
                         ByVal e As KeyPressEventArgs)

        ' The handler stays attached to the shared editing TextBox, so the column is checked on
        ' each key and only column 0 is restricted.
        If Me.GNM1.CurrentCell.ColumnIndex = 0 Then
            ' Column 0 accepts digits, backspace, hyphen and comma; every other key is swallowed.
            If IsNumeric(e.KeyChar.ToString) Or e.KeyChar = vbBack Or e.KeyChar = "-" Or e.KeyChar = "," Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

#End Region

#Region "Checkbox Indexchange"
    Private Sub CheckBox37_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ' A change in DateTimePicker1 is always copied to DateTimePicker2; DateTimePicker1 ends up
        ' unchecked when DateTimePicker2 is checked, and checked otherwise.
        If DateTimePicker2.Checked = True Then
            DateTimePicker2.Value = DateTimePicker1.Value

            DateTimePicker1.Checked = False
        Else
            DateTimePicker2.Value = DateTimePicker1.Value
            DateTimePicker1.Checked = True
        End If
    End Sub
    Private Sub CheckBox17_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged

        ' Checking CheckBox17 unchecks CheckBox37 and CheckBox86 and enables the dependent fields
        ' with blank values.
        If CheckBox17.Checked = True Then
            CheckBox37.Checked = False
            CheckBox86.Checked = False
            CmbIns_sub_Comp_particular.Enabled = True

            TextBox22.Text = ""
            TextBox25.Text = ""
            TextBox25.Enabled = True
            TextBox22.Enabled = True


            DateTimePicker3.Checked = False
            DateTimePicker3.Enabled = True

            TextBox20.Text = ""
            TextBox20.Enabled = True

        Else
            CmbIns_sub_Comp_particular.Enabled = True
            ' Unchecking CheckBox17 checks CheckBox37 and disables the dependent fields, but
            ' leaves their current text in place.
            Me.CheckBox37.Checked = True

            DateTimePicker3.Enabled = False

            TextBox25.Enabled = False
            TextBox22.Enabled = False
            TextBox20.Enabled = False
        End If
    End Sub

    Private Sub frmchklist(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Checklist.Click

        Dim chklist As New Frm_chklist

        Dim dl As DialogResult = chklist.ShowDialog
        chklist = Nothing
    End Sub
#End Region

#Region "Version"
    Private Sub Toolstripbtn_Version_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Toolstripbtn_Version.Click
        Try
            waitForm = New frm_wait
            waitForm.Show()
            Application.DoEvents()
            ' The stored procedure is run with "D" for both arguments; the wait form is closed and
            ' the blank-controls message shown only when this call reports success.
            If DBConnect.ExecuteNonQueries(Stored_Procedures.Usp_auditor_letterver, "D", "D") Then
                waitForm.Close()
                Dim dr1 As DialogResult = MessageBox.Show(resstring_alert.msg_AllControl_To_Blank)
            End If
            Application.DoEvents()
            ' The wait form is disposed whether or not the call succeeded.
            waitForm.Dispose()
        Catch ex As Exception
            If waitForm IsNot Nothing Then
                waitForm.Dispose()
            End If
            Dim dr2 As DialogResult = MessageBox.Show(ex.Message)

        End Try
    End Sub
#End Region

    Private Delegate Sub InvokeDelegate()

End Class
