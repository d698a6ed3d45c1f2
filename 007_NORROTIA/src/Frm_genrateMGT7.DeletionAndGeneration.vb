Imports System.IO
Imports WebInterop
Imports W23ACBLL
Imports W23ACEntity
Imports CoreWebControl.DotNet.WebControls
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.XPath
Imports System.Xml.Xsl
Imports Brasatia.Web.WebUtil23AC
Imports WebWinFormsUI.Docking
Imports iTextSharp.text.pdf
Imports WebUtilCs
Imports System.Linq

Partial Public Class Frm_genrateMGT7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives the annual-return entry form: context-menu handlers delete member, penalty and
    ''' compliance rows, radio and check handlers enable or clear dependent inputs, and two buttons
    ''' run the company lookup and the filing generation. Single-row deletes use a row index
    ''' captured by the preceding CellMouseClick. Multi-row deletes build two lists per sheet, saved
    ''' record ids for the database and sheet row numbers for removal, and remove sheet rows only
    ''' after the business layer confirms the database delete. Generation writes a timestamped XML
    ''' file, then fills it into a template PDF's XFA form saved where the user chooses.
    ''' </summary>
    Dim objGeneral As GeneralInfo_BLL
    Dim Companyid As Integer
    Dim g As frm_wait
    Dim ex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Database ids (values above zero) read from the selected member-sheet rows; sent to
    ''' DeleteMember as one batch.
    ''' </summary>
    Dim DeleteId As ArrayList
    ''' <summary>
    ''' Sheet row numbers of every selected member row, saved or not; DeleteMultiMemberFromList
    ''' removes these rows.
    ''' </summary>
    Dim intDeleteId As ArrayList
    ''' <summary>
    ''' Penalty-sheet equivalent of DeleteId, filled by the multiple-penalty delete and sent to
    ''' DeletePanality.
    ''' </summary>
    Dim panalityDeleteId As ArrayList
    Dim intPanalityDeleteId As ArrayList
    ''' <summary>
    ''' Compliance-sheet equivalent of DeleteId, filled by the multiple-compliance delete and sent
    ''' to DeleteDetailCom.
    ''' </summary>
    Dim detailComDeleteId As ArrayList
    Dim intdetailComDeleteId As ArrayList
    ''' <summary>
    ''' Collects the "prid" values of saved rows removed one at a time from the members grid.
    ''' </summary>
    Dim intMemberDeleteId As ArrayList
    ''' <summary>
    ''' Members grid row last clicked; the single-row member delete acts on this row.
    ''' </summary>
    Dim rowIndexNo As Integer
    ''' <summary>
    ''' Collects the "prid" values of saved rows removed one at a time from the penalty grid.
    ''' </summary>
    Dim intid As ArrayList
    ''' <summary>
    ''' Penalty grid row last clicked; the single-row penalty delete acts on this row.
    ''' </summary>
    Dim rowIndexNo1 As Integer
    Dim g1 As frm_wait
#Region "Handle Events"

    Private Sub DeletePanalityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeletePanalityToolStripMenuItem.Click, __n2aebe12132ddb192f4a5160f.Click
        If (MessageBox.Show(Constants.MsgConferm, Utility.MessageHeader, MessageBoxButtons.YesNo, MessageBoxIcon.Question)) = vbYes Then
            Try
                ' An "id" above zero marks a row already saved, so its "prid" is queued in intid;
                ' a row with no id is only dropped from the grid.
                Dim id As Integer = CInt(CommonFunctions.CheckNull(dg_detailofpenalty.Rows(Me.rowIndexNo1).Cells("id").Value, Constants.DefaultId))
                If id > 0 Then
                    intid.Add(CommonFunctions.CheckNull(dg_detailofpenalty.Rows(Me.rowIndexNo1).Cells("prid").Value, Constants.DefaultId))
                End If
                dg_detailofpenalty.Rows.Remove(dg_detailofpenalty.Rows(Me.rowIndexNo1))

                Dim res As DialogResult = MessageBox.Show(Constants.DeleteSucessful, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                Me.rowIndexNo1 = 0
            End Try
        End If
        ' The index goes back to 0 after every attempt, so a later delete with no new cell click
        ' targets the first row.
        Me.rowIndexNo1 = 0
    End Sub

    Private Sub dg_detailofpenalty_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dg_detailofpenalty.CellMouseClick
        ' RowIndex is -1 when the header row is clicked.
        Me.rowIndexNo1 = e.RowIndex
    End Sub

    Private Sub DeleteMemberToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMemberToolStripMenuItem.Click, __naa885d1d2fc9879a4af1d726.Click
        If (MessageBox.Show(Constants.MsgConferm, Utility.MessageHeader, MessageBoxButtons.YesNo, MessageBoxIcon.Question)) = vbYes Then
            Try
                ' Same rule as the penalty delete: only rows with an "id" above zero queue their
                ' "prid", in intMemberDeleteId.
                Dim id As Integer = CInt(CommonFunctions.CheckNull(dg_membersfromannualgenmtg.Rows(Me.rowIndexNo).Cells("id").Value, Constants.DefaultId))
                If id > 0 Then
                    intMemberDeleteId.Add(CommonFunctions.CheckNull(dg_membersfromannualgenmtg.Rows(Me.rowIndexNo).Cells("prid").Value, Constants.DefaultId))
                End If
                dg_membersfromannualgenmtg.Rows.Remove(dg_membersfromannualgenmtg.Rows(Me.rowIndexNo))
                MessageBox.Show(Constants.DeleteSucessful, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                Me.rowIndexNo = 0
            End Try
        End If
        Me.rowIndexNo = 0
    End Sub

    Private Sub dg_membersfromannualgenmtg_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dg_membersfromannualgenmtg.CellMouseClick
        Me.rowIndexNo = e.RowIndex
    End Sub

    Private Sub dg_membersfromannualgenmtg_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dg_membersfromannualgenmtg.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The context menu opens at the mouse point relative to the grid, with the delete
            ' entries for this grid.
            ContextMenuStrip5.Show(dg_membersfromannualgenmtg, e.Location)
        End If
    End Sub

    Private Sub dg_detailofpenalty_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dg_detailofpenalty.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip8.Show(dg_detailofpenalty, e.Location)
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, __nc3cc23dd4a7202e19f344b6a.Click

    End Sub

    ''' <summary>
    ''' Treats the selection as a contiguous block starting at its top row. Each row's id
    ''' goes to DeleteId only when it is positive, and every row number goes to intDeleteId. For
    ''' example, a top row of 3 with 2 rows selected visits rows 3 and 4.
    ''' </summary>
    Private Sub DeleteMutipleMemberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMutipleMemberToolStripMenuItem.Click, __n6c166939bbd94a6b63f83d11.Click
        DeleteId = New ArrayList()
        intDeleteId = New ArrayList()

        Dim ab As Integer = Me.spr_membersfromannualgenmtg.Selection.Row
        Dim bb As Integer = Me.spr_membersfromannualgenmtg.Selection.Rows.Count

        ' A top row of 0 or less counts as no selection and only shows the no-row message.
        If (ab > 0) Then
            Dim res As DialogResult = MessageBox.Show(Constants.MsgAddRowUp, Utility.MessageHeader, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If (res = vbYes) Then
                Dim i As Integer
                Dim k As Integer
                For k = ab To bb + ab - 1
                    ' The cell address joins the id column letter in Constants.ColMemId with the
                    ' row number; an empty cell falls back to Constants.DefaultValue through
                    ' CheckNull.
                    i = CInt(CommonFunctions.CheckNull(Me.spr_membersfromannualgenmtg.ActiveSheet.Range(Constants.ColMemId & CStr(k)).Value, Constants.DefaultValue))
                    If (i > 0) Then
                        DeleteId.Add(i)
                    End If
                    intDeleteId.Add(k)
                Next k
                DeleteMultiMember(DeleteId)
            End If
        Else
            Dim res As DialogResult = MessageBox.Show(Constants.MsgNoRowSelect, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' When saved ids exist, the sheet rows are removed only if DeleteMember returns True. When
    ''' every selected row is unsaved, the rows are removed with no database call. With neither kind
    ''' of row, it shows the no-row message.
    ''' </summary>
    Private Sub DeleteMultiMember(ByVal DeleteId As ArrayList)
        If DeleteId.Count > 0 Then
            objGeneral = New GeneralInfo_BLL()
            g = New frm_wait()
            g.Show()
            Application.DoEvents()
            ex = BrasatiaException.BrasatiaException.getNewObject()
            If (objGeneral.DeleteMember(DeleteId, Utility.UserId, ex) = True) Then
                DeleteMultiMemberFromList()
                g.Close()
                Application.DoEvents()
                Dim res As DialogResult = MessageBox.Show(Constants.MsgAddRemove, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        ElseIf (intDeleteId.Count > 0) Then
            DeleteMultiMemberFromList()
            Dim res As DialogResult = MessageBox.Show(Constants.MsgAddRemove, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim res As DialogResult = MessageBox.Show(Constants.MsgNoRowSelect, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Walks the row list from last to first. In ascending order, deleting row 3 would move old row
    ''' 4 up to 3, and the next delete would remove the wrong row. Reverse order removes 4 and then
    ''' 3 as intended.
    ''' </summary>
    Private Sub DeleteMultiMemberFromList()
        For i As Integer = intDeleteId.Count To 1 Step -1

            Me.spr_membersfromannualgenmtg.ActiveSheet.Rows(intDeleteId(i - 1)).Delete()
        Next
    End Sub




    ''' <summary>
    ''' Same block selection as the member delete, applied to the penalty sheet: ids are read from
    ''' the Constants.colpaId column, and rows are collected from the selection's top row for its
    ''' row count.
    ''' </summary>
    Private Sub DeleteMultiplePanalityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMultiPanalityToolStripMenuItem.Click, __n65d0cdc55364cc2d9439ebcf.Click
        panalityDeleteId = New ArrayList()
        intPanalityDeleteId = New ArrayList()
        Dim ab As Integer = Me.spr_detailofpenalty.Selection.Row
        Dim bb As Integer = Me.spr_detailofpenalty.Selection.Rows.Count
        If (ab > 0) Then
            Dim res As DialogResult = MessageBox.Show(Constants.MsgAddRowUp, Utility.MessageHeader, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If (res = vbYes) Then
                Dim i As Integer
                Dim k As Integer
                For k = ab To bb + ab - 1
                    i = CInt(CommonFunctions.CheckNull(Me.spr_detailofpenalty.ActiveSheet.Range(Constants.colpaId & CStr(k)).Value, Constants.DefaultValue))
                    If (i > 0) Then
                        panalityDeleteId.Add(i)
                    End If
                    intPanalityDeleteId.Add(k)
                Next k
                DeleteMultiPanality(panalityDeleteId)
            End If
        Else
            Dim res As DialogResult = MessageBox.Show(Constants.MsgNoRowSelect, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Same three-way choice as DeleteMultiMember: a database delete through DeletePanality
    ''' followed by sheet removal, removal of unsaved rows only, or the no-row message.
    ''' </summary>
    Private Sub DeleteMultiPanality(ByVal panalityDeleteId As ArrayList)
        If panalityDeleteId.Count > 0 Then
            objGeneral = New GeneralInfo_BLL()
            g = New frm_wait()
            g.Show()
            Application.DoEvents()
            ex = BrasatiaException.BrasatiaException.getNewObject()
            If (objGeneral.DeletePanality(panalityDeleteId, Utility.UserId, ex) = True) Then
                DeleteMultiPanalityFromList()
                g.Close()
                Application.DoEvents()
                Dim res As DialogResult = MessageBox.Show(Constants.MsgAddRemove, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        ElseIf (intPanalityDeleteId.Count > 0) Then
            DeleteMultiPanalityFromList()
            Dim res As DialogResult = MessageBox.Show(Constants.MsgAddRemove, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(Constants.MsgNoRowSelect, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Removes rows in reverse for the same index-shift reason as DeleteMultiMemberFromList.
    ''' </summary>
    Private Sub DeleteMultiPanalityFromList()
        For i As Integer = intPanalityDeleteId.Count To 1 Step -1
            Me.spr_detailofpenalty.ActiveSheet.Rows(intPanalityDeleteId(i - 1)).Delete()
        Next
    End Sub
    ''' <summary>
    ''' Compliance-sheet version of the block selection. It reads ids from the column named by
    ''' Constants.colpaId, the same constant the penalty sheet uses.
    ''' </summary>
    Private Sub DeleteMultipleDetailcomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMultipleDetailcomToolStripMenuItem.Click, __n2d8a2f07b3508ed650e91220.Click
        detailComDeleteId = New ArrayList()
        intdetailComDeleteId = New ArrayList()
        Dim ab As Integer = Me.dg_detailofcomplnc.Selection.Row
        Dim bb As Integer = Me.dg_detailofcomplnc.Selection.Rows.Count
        If (ab > 0) Then
            Dim res As DialogResult = MessageBox.Show(Constants.MsgAddRowUp, Utility.MessageHeader, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If (res = vbYes) Then
                Dim i As Integer
                Dim k As Integer
                For k = ab To bb + ab - 1
                    i = CInt(CommonFunctions.CheckNull(Me.dg_detailofcomplnc.ActiveSheet.Range(Constants.colpaId & CStr(k)).Value, Constants.DefaultValue))
                    If (i > 0) Then
                        detailComDeleteId.Add(i)
                    End If
                    intdetailComDeleteId.Add(k)
                Next k
                DeleteMultidetailcom(detailComDeleteId)
            End If
        Else
            Dim res As DialogResult = MessageBox.Show(Constants.MsgNoRowSelect, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
    ''' <summary>
    ''' The detailComDeleteId list reaches this method as the DeleteId parameter, which hides the
    ''' member-delete field of the same name. Otherwise it follows the same pattern, through
    ''' DeleteDetailCom.
    ''' </summary>
    Private Sub DeleteMultidetailcom(ByVal DeleteId As ArrayList)
        If DeleteId.Count > 0 Then
            objGeneral = New GeneralInfo_BLL()
            g = New frm_wait()
            g.Show()
            Application.DoEvents()
            ex = BrasatiaException.BrasatiaException.getNewObject()
            If (objGeneral.DeleteDetailCom(DeleteId, Utility.UserId, ex) = True) Then
                DeleteMultidetailcomFromList()
                g.Close()
                Application.DoEvents()
                Dim res As DialogResult = MessageBox.Show(Constants.MsgAddRemove, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        ElseIf (intdetailComDeleteId.Count > 0) Then
            DeleteMultidetailcomFromList()
            Dim res As DialogResult = MessageBox.Show(Constants.MsgAddRemove, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(Constants.MsgNoRowSelect, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub
    Private Sub DeleteMultidetailcomFromList()
        For i As Integer = intdetailComDeleteId.Count To 1 Step -1

            Me.dg_detailofcomplnc.ActiveSheet.Rows(intdetailComDeleteId(i - 1)).Delete()
        Next
    End Sub
    ''' <summary>
    ''' The lookup runs only for a trimmed CIN of exactly 21 characters; an empty box and a wrong
    ''' length show different messages.
    ''' </summary>
    Private Sub cmd_prefill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_prefill.Click, __n1d862ab0c2c6246bdfa5a7e5.Click
        If (txtCIN.Text.Trim().Length > 0) Then
            If (txtCIN.Text.Trim().Length = 21) Then
                GetCompanyPrefill()
            Else
                Me.txtCIN.Focus()
                Dim res As DialogResult = MessageBox.Show(Constants.CinValidationMGT, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            Me.txtCIN.Focus()
            Dim res As DialogResult = MessageBox.Show(Constants.CinValidation, Utility.MessageHeader, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Looks up the company by the upper-cased CIN and copies its name and registered address into
    ''' TextBox9 and TextBox10. The wait form closes on both the success path and the error path.
    ''' </summary>
    Private Sub GetCompanyPrefill()
        Try
            g1 = New frm_wait()
            g1.Show()
            Application.DoEvents()
            Dim objComPrefil = New CompanyPrefill()
            Dim obj As Cls_ComPrefil
            obj = objComPrefil.GetComDetails(txtCIN.Text.Trim().ToUpper())
            ' The fields are filled only when the returned CIN equals the upper-cased input, so an
            ' unrelated or empty result leaves them untouched.
            If (txtCIN.Text.Trim().ToUpper() = obj.CIN) Then
                Me.TextBox9.Text = obj.Company_Name.ToString()
                Me.TextBox10.Text = obj.Registered_Address.ToString()
            End If
            g1.Close()
            Application.DoEvents()
        Catch ex As Exception
            g1.Close()
            Application.DoEvents()
            MsgBox(ex.Message.ToString(), MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cmd_Generate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Generate.Click, __n9c85ae29c8bdc4831e0bebe9.Click
        If MessageBox.Show(Constants.MsgForGenerateXml, Utility.MessageHeader, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            GenerateMGT7Xml()
        End If
    End Sub

    ''' <summary>
    ''' fileName is the template PDF and outputPath is a new XML file under the layout folder, named
    ''' by the current time. XML is written only when Validate passes. Outside demo mode, the XML is
    ''' then filled into the template and saved to the chosen path.
    ''' </summary>
    Private Sub GenerateMGT7Xml()
        Dim fileName As String = System.Windows.Forms.Application.StartupPath & Constants.xmlPath
        ' Naming the file with the current time in Constants.DateFormat gives each generation its
        ' own XML file, as long as the format changes between runs.
        Dim outputPath As String = System.Windows.Forms.Application.StartupPath & Constants.layoutFilePath & DateTime.Now.ToString(Constants.DateFormat) & ".xml"

        Application.DoEvents()
        Dim frm As New frm_wait
        frm.Show()
        Application.DoEvents()

        Dim objGenerateXml As New cls_GenerateXML_FormMGT7(A.dy.GetFyear())
        If objGenerateXml.Validate() Then
            objGenerateXml.GenerateXml(outputPath)
            frm.Close()
            Application.DoEvents()

            If (Not DemoMode) Then
                Dim sd As New System.Windows.Forms.SaveFileDialog()

                sd.Title = Constants.strPdf
                sd.Filter = Constants.strPdfFilter
                sd.FileName = Constants.strFileName + CommonVariables.FYTo + Constants.strPDF
                Dim dg As DialogResult = sd.ShowDialog()
                If dg = DialogResult.OK Then
                    Try
                        FillForm(fileName, sd.FileName, outputPath)
                        ' Opens the saved PDF with the shell's default handler; a failure here or
                        ' in FillForm appears as a message box.
                        System.Diagnostics.Process.Start(sd.FileName)
                    Catch ex As Exception
                        Dim dtp As DialogResult = MessageBox.Show(ex.Message)
                    End Try
                End If
            Else
                Dim frmDemo As frm_demoform = New frm_demoform()
                Dim dr As DialogResult = frmDemo.ShowDialog()
                frmDemo = Nothing
            End If
        End If

        frm = Nothing

    End Sub

    ''' <summary>
    ''' Despite its name, xfaDataString receives the path of the generated XML file; iTextSharp's
    ''' FillXfaForm(String) reads the XFA data from that file.
    ''' </summary>
    Private Sub FillForm(ByVal fileName As String, ByVal outputPath As String, ByVal xfaDataString As String)
        Dim reader As New PdfReader(fileName)
        ' The constructor takes the PDF version character and True for append mode, which adds the
        ' changes to the template's content as an incremental update.
        Dim outStream As FileStream = Nothing
        Try
            outStream = New FileStream(outputPath, FileMode.Create)
            Dim stamper As New PdfStamper(reader, outStream, CChar("4"), True)

            Dim form As AcroFields = stamper.AcroFields
            Dim xfa As XfaForm = form.Xfa
            xfa.FillXfaForm((xfaDataString))

            ' Flattening stays off: a stamper in append mode can't flatten (it throws on Close). The
            ' reader is closed only after the stamper has finished.
            stamper.FormFlattening = False
            stamper.Close()
        Finally
            If outStream IsNot Nothing Then outStream.Close()
            reader.Close()
        End Try
    End Sub

    Private Sub rad_cinNotAllocate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_cinNotAllocate.CheckedChanged
        If (rad_cinNotAllocate.Checked = True) Then
            ' The CIN, prefill button and name and address boxes are enabled only when IsNotForLLP
            ' returns Constants.strNo; otherwise checking this option changes nothing.
            If Common.Utility.IsNotForLLP() = Constants.strNo Then
                Me.txtCIN.Enabled = True
                Me.cmd_prefill.Enabled = True
                Me.TextBox9.Enabled = True
                Me.TextBox10.Enabled = True
            End If
        End If
    End Sub

    Private Sub rad_CinAllocate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_CinAllocate.CheckedChanged
        ResetCinDetails()
    End Sub

    ''' <summary>
    ''' Clears the CIN, name, address and member rows and disables them. Setting CheckBox3 raises
    ''' its own handler when it was unchecked, and that handler clears and disables the members grid
    ''' as well.
    ''' </summary>
    Private Sub ResetCinDetails()
        If (rad_CinAllocate.Checked = True) Then
            Me.dg_membersfromannualgenmtg.Rows.Clear()
            Me.txtCIN.Text = ""
            Me.TextBox9.Text = ""
            Me.TextBox10.Text = ""
            Me.grp_members.Enabled = False
            Me.CheckBox3.Checked = True
            Me.txtCIN.Enabled = False
            Me.cmd_prefill.Enabled = False
            Me.TextBox9.Enabled = False
            Me.TextBox10.Enabled = False
            Me.dg_membersfromannualgenmtg.Enabled = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' The grid is enabled only here; unchecking CheckBox2 does not disable it again.
        If (CheckBox2.Checked = True) Then
            Me.dg_membersfromannualgenmtg.Enabled = True
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If (CheckBox3.Checked = True) Then
            Me.dg_membersfromannualgenmtg.Rows.Clear()
            Me.dg_membersfromannualgenmtg.Enabled = False
        End If
    End Sub

    Private Sub rad_yesLessThan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_yesLessThan.CheckedChanged
        If (rad_yesLessThan.Checked = True) Then
            ' Choosing yes clears the resolution text and enables both resolution inputs. Choosing
            ' no unchecks the box and disables both inputs but keeps any text.
            Me.chk_copyOfResolution.Enabled = True
            Me.txt_copyOfResolution.Text = ""
            Me.txt_copyOfResolution.Enabled = True
        End If
    End Sub

    Private Sub rad_noLessThan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_noLessThan.CheckedChanged
        If (rad_noLessThan.Checked = True) Then
            Me.chk_copyOfResolution.Checked = False
            Me.chk_copyOfResolution.Enabled = False
            Me.txt_copyOfResolution.Enabled = False
        End If
    End Sub

    Private Sub rad_yesMore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_yesMore.CheckedChanged
        If (rad_yesMore.Checked = True) Then
            ' The prefix box is cleared whenever yes is chosen. Choosing no only disables it,
            ' keeping its value.
            Me.txt_PrefixMore.Text = ""
            Me.txt_PrefixMore.Enabled = True
        End If
    End Sub
    Private Sub rad_noMore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_noMore.CheckedChanged
        If (rad_noMore.Checked = True) Then
            Me.txt_PrefixMore.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Handles both checkboxes. While chk_fromHere is checked, any change to either box clears
    ''' TextBox32 and chk_copy and enables them; otherwise both are disabled.
    ''' </summary>
    Private Sub chk_fromHere_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_fromHere.CheckedChanged, chk_notFromHere.CheckedChanged, __nba3f41a0f9a89d07b7bfb26e.CheckedChanged
        If (chk_fromHere.Checked = True) Then
            Me.TextBox32.Text = ""
            Me.chk_copy.Checked = False
            Me.TextBox32.Enabled = True
            Me.chk_copy.Enabled = True
        Else
            Me.TextBox32.Enabled = False
            Me.chk_copy.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Allows digits only. The first character must be 1-9 (codes 49 to 57), so the number cannot
    ''' start with 0, and later characters may be 0-9 (codes 48 to 57). Backspace (code 8) is always
    ''' allowed. The check looks at the current text, not the caret, so a leading 0 can still be
    ''' typed before existing digits.
    ''' </summary>
    Private Sub TextBox32_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox32.KeyPress, __nab34c342b3b99152861b162b.KeyPress
        If (TextBox32.Text.Trim().Length = 0) Then
            If Asc(e.KeyChar) > 48 And Asc(e.KeyChar) < 58 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        ElseIf Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub
#End Region

End Class
