Imports System.IO
Imports System.Xml
Imports W23ACBLL
Imports BrasatiaException
Imports WebUtilCs.UtilCs
Imports WebControlCS.UtilHelper

Partial Public Class frm_Form32
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Detail rows from GetData_Form32_NonDirDtls; only the FORM32_DTLS table is read, in bgy.
    ''' </summary>
    Private bfm As DataSet
    ''' <summary>
    ''' Master data from GetMasterdata; the Generate click searches its DIR_TBL table by director
    ''' code, so it must be loaded before that click can check anything.
    ''' </summary>
    Private bfp As DataSet
    ''' <summary>
    ''' Row and column of the last cell entered or clicked in the first grid; the click,
    ''' value-changed and F11 handlers use these rather than their own event arguments.
    ''' </summary>
    Private bfq As Integer
    Private bfr As Integer
    ''' <summary>
    ''' Same pair for the second grid, set by the bgi handlers and read by bgk's value-changed
    ''' handler.
    ''' </summary>
    Private bfs As Integer
    Private bft As Integer
    ''' <summary>
    ''' Date that bgy converts from DIRVDT; it is kept only so it can be formatted for the grid.
    ''' </summary>
    Private bfv As Date
    ''' <summary>
    ''' Passed unchanged to the director-details dialog.
    ''' </summary>
    Private bfz As String
    ''' <summary>
    ''' Set by the Generate click: a qualifying row sets it True and a row that passes the
    ''' submission-date check sets it False, and bha runs only if it is True when the loop ends.
    ''' </summary>
    Private bgd As Boolean

    ''' <summary>
    ''' Copies saved detail rows into the second grid, and each record picks its own grid row rather
    ''' than being filled in order.
    ''' </summary>
    Private Sub bgy()
        bff = New Form32_BLL
        bfm = New DataSet
        ' The DataSet created above is replaced at once by the one the BLL returns, which may be
        ' Nothing, hence the checks below.
        bfm = bff.GetData_Form32_NonDirDtls(strConnection, bfj)
        bff = Nothing
        If Not bfm Is Nothing Then
            If Not bfm.Tables("FORM32_DTLS") Is Nothing Then
                If bfm.Tables("FORM32_DTLS").Rows.Count > 0 Then

                    ' Keeps only the rows whose DIRTBLCUDTN matches bfj, e.g. bfj = 7 gives the
                    ' filter "DIRTBLCUDTN = 7".
                    Dim Rows() As DataRow = bfm.Tables("FORM32_DTLS").Select("DIRTBLCUDTN" & " = " & bfj)
                    If Rows.Length > 0 Then
                        For row_counter As Integer = 0 To Rows.Length - 1

                            ' The first four characters of DIRCODE give the target grid row, e.g.
                            ' a code beginning "0003" writes into row 3.
                            Dim m_gdvRowIndex As Integer = CInt(CheckNull(Rows(row_counter)("DIRCODE").ToString.Substring(0, 4), "__gdv_ValCode"))

                            If m_gdvRowIndex.ToString.Trim.Length > 0 Then
                                ' Each Try means a record whose target row does not exist, or
                                ' whose value cannot be converted, is skipped without a message
                                ' and without stopping the loop.
                                Try

                                    ' A flag of 1 ticks the row's check cell; any other value
                                    ' clears it. The two branches reach the same cell through
                                    ' Rows().Cells() and Item(column, row).
                                    If CheckNull(Rows(row_counter)("DIRAPLCHK"), "__gdv_ValCode") = 1 Then
                                        __ndc0e9c3658a1a3ed1ec94274.Rows(m_gdvRowIndex).Cells(__gdv_DIRAPLCHK).Value = True
                                    Else
                                        __ndc0e9c3658a1a3ed1ec94274.Item(__gdv_DIRAPLCHK, m_gdvRowIndex).Value = False
                                    End If

                                Catch ex As Exception
                                End Try

                                Try
                                    __ndc0e9c3658a1a3ed1ec94274.Rows(m_gdvRowIndex).Cells(__gdv_dir_firstnmdtlsB).Value = CheckNull(Rows(row_counter)("DIRFRSTNM"), "__gdv_ValCode")
                                    __ndc0e9c3658a1a3ed1ec94274.Rows(m_gdvRowIndex).Cells(__gdv_dir_middlenmdtlsB).Value = CheckNull(Rows(row_counter)("DIRMIDDLENM"), "__gdv_ValCode")
                                    __ndc0e9c3658a1a3ed1ec94274.Rows(m_gdvRowIndex).Cells(__gdv_dir_lastnmdtlsB).Value = CheckNull(Rows(row_counter)("DIRLASTNM"), "__gdv_ValCode")
                                    __ndc0e9c3658a1a3ed1ec94274.Rows(m_gdvRowIndex).Cells(__gdv_dirDINdtlsB).Value = CheckNull(Rows(row_counter)("DIRDIN"), "__gdv_ValCode")

                                    ' DIRVDT is stored as a number; it is turned into a Date and
                                    ' shown as text in dd-MMM-yyyy form, not as a Date value.
                                    bfv = NumberToDate(CDec(CheckNull(Rows(row_counter)("DIRVDT"), "__gdv_ValCode")))
                                    Dim m_strDtDate As String = bfv.ToString("dd-MMM-yyyy")

                                    __ndc0e9c3658a1a3ed1ec94274.Rows(m_gdvRowIndex).Cells(__gdv_dirdt).Value = m_strDtDate

                                    __ndc0e9c3658a1a3ed1ec94274.Rows(m_gdvRowIndex).Cells(__gdv_dirOtsd).Value = CheckNull(Rows(row_counter)("DIROTSD"), "__gdv_ValCode")

                                    __ndc0e9c3658a1a3ed1ec94274.Rows(m_gdvRowIndex).Cells(__gdv_dirIDDN).Value = CheckNull(Rows(row_counter)("DIRIDDN"), "__gdv_ValCode")

                                Catch exp As Exception
                                End Try
                            End If
                        Next
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Remembers the entered cell so later handlers know which row to act on.
    ''' </summary>
    Private Sub bgh(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles __nf299791cddd3d6664f667084.CellEnter
        bfq = e.RowIndex
        bfr = e.ColumnIndex
    End Sub

    ''' <summary>
    ''' Selects the clicked row and cell only for real cells, since header clicks give an index of
    ''' -1; the indices are stored either way, so a header click leaves bfq or bfr at -1.
    ''' </summary>
    Private Sub bgh(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles __nf299791cddd3d6664f667084.CellMouseClick
        If (e.RowIndex < 0) = False And (e.ColumnIndex < 0) = False Then
            __nf299791cddd3d6664f667084.Rows(e.RowIndex).Selected = True
            __nf299791cddd3d6664f667084.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
        End If
        bfq = e.RowIndex
        bfr = e.ColumnIndex

        ' A click in the DIRTBLCUDTNA column opens the details dialog modally, but only for a row
        ' whose check cell is ticked; an unticked row gets the no-data message.
        If (e.RowIndex < 0) = False And e.ColumnIndex = __gdv_DIRTBLCUDTNA Then

            If __nf299791cddd3d6664f667084.Item(__gdv_DIRAPLCHK, e.RowIndex).Value = True Then
                Dim frm_Form32_DtlsOfDirector_obj As New frm_Form32_DtlsOfDirector
                ' The dialog is given the row's director code, the row index, bfj, bfz, the first
                ' name and the report code, so it can read and store that row's details on its
                ' own.
                frm_Form32_DtlsOfDirector_obj.Sendoption(CInt(__nf299791cddd3d6664f667084.Rows(bfq).Cells(__gdv_DIRCODEA).Value), bfq, bfj, bfz, CStr(__nf299791cddd3d6664f667084.Rows(bfq).Cells(__gdv_dir_firstnmdtlsA).Value), CInt(__nf299791cddd3d6664f667084.Rows(bfq).Cells(__gdv_FOTR_RPTCODE).Value))
                frm_Form32_DtlsOfDirector_obj.ShowDialog()
                frm_Form32_DtlsOfDirector_obj = Nothing
            Else
                MessageBox.Show(NO_DATA_TO_DISPLAY, ALERT_XBRL, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        ' A click in the INT_IN_OTH_ENT_CODEA column of a ticked row takes one of three paths: an
        ' empty code cell shows an error, a FOTR_RPTCODEA of 1 opens the interests dialog, and any
        ' other value shows the same rule message as information.
        If (e.RowIndex < 0) = False And e.ColumnIndex = __gdv_INT_IN_OTH_ENT_CODEA Then
            If __nf299791cddd3d6664f667084.Item(__gdv_DIRAPLCHK, e.RowIndex).Value = True Then
                If CheckNull(__nf299791cddd3d6664f667084.Rows(bfq).Cells(__gdv_INT_IN_OTH_ENT_CODEA).Value, "__gdv_ValCode").ToString.Trim.Length = 0 Then

                    MessageBox.Show(NO_CHANGE_RULE_FOR_ADDITION, ALERT_XBRL, MessageBoxButtons.OK, MessageBoxIcon.Error)

                ElseIf CheckNull(__nf299791cddd3d6664f667084.Rows(bfq).Cells(__gdv_FOTR_RPTCODEA).Value, "__gdv_ValCode") = 1 Then

                    Dim frm_Form32_IntrstInOthrEntities_obj As New frm_Form32_IntrstInOthrEntities
                    ' The row's Tag is cast to an ArrayList and handed to the dialog, so the Tag
                    ' must be Nothing or an ArrayList or the cast throws.
                    frm_Form32_IntrstInOthrEntities_obj.Sendoption(CInt(__nf299791cddd3d6664f667084.Rows(bfq).Cells(__gdv_DIRCODEA).Value), bfq, bfj, CStr(__nf299791cddd3d6664f667084.Rows(bfq).Cells(__gdv_DIRIDDNA).Value), CStr(__nf299791cddd3d6664f667084.Rows(bfq).Cells(__gdv_ENTITY_NM).Value), CInt(__nf299791cddd3d6664f667084.Rows(bfq).Cells(__gdv_RNO_TYP_DTLA).Value), CType(__nf299791cddd3d6664f667084.Rows(bfq).Tag, ArrayList), bfh, bfi)
                    frm_Form32_IntrstInOthrEntities_obj.ShowDialog()
                    frm_Form32_IntrstInOthrEntities_obj = Nothing
                Else
                    MessageBox.Show(NO_CHANGE_RULE_FOR_ADDITION, ALERT_XBRL, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Else
                Dim n As MessageBoxButtons = MessageBoxButtons.OK
                MessageBox.Show(NO_DATA_TO_DISPLAY, ALERT_XBRL, n, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Commits a pending edit at once, so a checkbox or combo change raises CellValueChanged
    ''' immediately instead of only when the user leaves the cell.
    ''' </summary>
    Private Sub bgk(ByVal sender As Object, ByVal e As System.EventArgs) Handles __nf299791cddd3d6664f667084.CurrentCellDirtyStateChanged

        If __nf299791cddd3d6664f667084.IsCurrentCellDirty Then
            __nf299791cddd3d6664f667084.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Handling DataError stops the grid from showing its own error dialog; a value the grid cannot
    ''' convert is dropped without any notice.
    ''' </summary>
    Private Sub bgh(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles __nf299791cddd3d6664f667084.DataError
        e.Cancel = True
    End Sub


    ''' <summary>
    ''' For text editing controls the handler is removed before it is added, because the grid reuses
    ''' its editing control and a plain AddHandler would attach one more copy at every edit.
    ''' </summary>
    Private Sub bgh(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles __nf299791cddd3d6664f667084.EditingControlShowing


        Dim validatingText As TextBox
        Try
            ' The cast fails for non-text editors such as combo boxes, and the empty Catch lets
            ' execution go on to the combo handling below.
            validatingText = CType(e.Control, TextBox)
            RemoveHandler validatingText.KeyPress, AddressOf bgh
            AddHandler validatingText.KeyPress, AddressOf bgh
        Catch ex As Exception
        End Try

        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
            Dim cmb As DataGridViewComboBoxEditingControl
            cmb = CType(e.Control, DataGridViewComboBoxEditingControl)
            If Not cmb Is Nothing Then
                ' DropDown style lets the user type into combo cells as well as choose from the
                ' list.
                cmb.DropDownStyle = ComboBoxStyle.DropDown
            End If
        End If
    End Sub

    Private Sub bgh(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub
    Private Sub bgi(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles __ndc0e9c3658a1a3ed1ec94274.CellEnter
        bfs = e.RowIndex
        bft = e.ColumnIndex
    End Sub
    ''' <summary>
    ''' Same selection and position tracking as the first grid, stored in bfs and bft.
    ''' </summary>
    Private Sub bgi(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles __ndc0e9c3658a1a3ed1ec94274.CellMouseClick
        If (e.RowIndex < 0) = False And (e.ColumnIndex < 0) = False Then
            __ndc0e9c3658a1a3ed1ec94274.Rows(e.RowIndex).Selected = True
            __ndc0e9c3658a1a3ed1ec94274.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
        End If
        bfs = e.RowIndex
        bft = e.ColumnIndex
    End Sub

    ''' <summary>
    ''' Commits edits in the second grid at once, for the same reason as the first grid.
    ''' </summary>
    Private Sub bgl(ByVal sender As Object, ByVal e As System.EventArgs) Handles __ndc0e9c3658a1a3ed1ec94274.CurrentCellDirtyStateChanged
        If __ndc0e9c3658a1a3ed1ec94274.IsCurrentCellDirty Then
            __ndc0e9c3658a1a3ed1ec94274.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
    Private Sub bgi(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles __ndc0e9c3658a1a3ed1ec94274.DataError
        e.Cancel = True
    End Sub
    Private Sub bgi(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles __ndc0e9c3658a1a3ed1ec94274.EditingControlShowing


        Dim validatingText As TextBox
        Try
            validatingText = CType(e.Control, TextBox)
            RemoveHandler validatingText.KeyPress, AddressOf bgi
            AddHandler validatingText.KeyPress, AddressOf bgi
        Catch ex As Exception
        End Try

        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
            Dim cmb As DataGridViewComboBoxEditingControl
            cmb = CType(e.Control, DataGridViewComboBoxEditingControl)
            If Not cmb Is Nothing Then
                cmb.DropDownStyle = ComboBoxStyle.DropDown
            End If
        End If
    End Sub
    Private Sub bgi(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub
    Private Sub bgh(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles __ndc0e9c3658a1a3ed1ec94274.MouseClick
    End Sub

    ''' <summary>
    ''' Both controls raise this event, and it branches on their current Checked state rather than
    ''' on the sender, so either event gives the same result; if neither is checked nothing changes.
    ''' </summary>
    Private Sub bgm(ByVal sender As Object, ByVal e As System.EventArgs) Handles __n2b4c342f5433ebe591a1da77.CheckedChanged, __n01ba4719c80b6fe911b091a7.CheckedChanged
        ' The first choice clears every row's InptPan cell, locks the date column, clears and
        ' enables the text box, and sets the date picker to now, checked but disabled. bha treats
        ' this choice as "Resigned".
        If __n2b4c342f5433ebe591a1da77.Checked = True Then
            If __ndc0e9c3658a1a3ed1ec94274.Rows.Count > 0 Then
                For rowId As Integer = 0 To __ndc0e9c3658a1a3ed1ec94274.Rows.Count - 1
                    __ndc0e9c3658a1a3ed1ec94274.Rows(rowId).Cells(__gdv_InptPan).Value = ""
                    __ndc0e9c3658a1a3ed1ec94274.Rows(rowId).Cells(__gdv_dirdt).ReadOnly = True
                Next
            End If
            __n77adfc95029e73b173f60e55.Text = ""
            __n77adfc95029e73b173f60e55.Enabled = True
            __n68aa2e2ee5dff96e3355e6c7.Value = DateTime.Now
            __n68aa2e2ee5dff96e3355e6c7.Checked = True
            __n68aa2e2ee5dff96e3355e6c7.Enabled = False
        ElseIf __n01ba4719c80b6fe911b091a7.Checked = True Then
            If __ndc0e9c3658a1a3ed1ec94274.Rows.Count > 0 Then
                For rowId As Integer = 0 To __ndc0e9c3658a1a3ed1ec94274.Rows.Count - 1
                    __ndc0e9c3658a1a3ed1ec94274.Rows(rowId).Cells(__gdv_dirOtsd).Value = ""
                    __ndc0e9c3658a1a3ed1ec94274.Rows(rowId).Cells(__gdv_dirdt).ReadOnly = True
                Next
            End If
            __n77adfc95029e73b173f60e55.Enabled = False
            __n68aa2e2ee5dff96e3355e6c7.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The Generate click checks each ticked first-grid row that names a director against the
    ''' master table before bha is allowed to build the return.
    ''' </summary>
    Private Sub bgn(ByVal sender As Object, ByVal e As System.EventArgs) Handles __n83891d7fe85c33e52c8b4e58.Click
        If bfj > 0 Then

            For i As Integer = 0 To __nf299791cddd3d6664f667084.Rows.Count - 1

                ' Only rows with a value in DIRLAST_DTL are checked; that value is the director
                ' code looked up in DIR_TBL.
                If __nf299791cddd3d6664f667084.Item(__gdv_DIRLAST_DTL, i).Value IsNot Nothing Then
                    If __nf299791cddd3d6664f667084.Item(__gdv_DIRAPLCHK, i).Value = True Then
                        bgd = True
                        If bfp IsNot Nothing Then
                            If bfp.Tables("DIR_TBL") IsNot Nothing Then
                                If bfp.Tables("DIR_TBL").Rows.Count > 0 Then

                                    ' The filter is built from the cell value, e.g. a code of 12
                                    ' gives "DIRCODE = 12"; a code that is not found leaves bgd
                                    ' True for that row.
                                    Dim Rows1() As DataRow = bfp.Tables("DIR_TBL").Select("DIRCODE" & " = " & CheckNull(__nf299791cddd3d6664f667084.Rows(i).Cells(__gdv_DIRLAST_DTL).Value, "__gdv_ValCode"))

                                    If Rows1.Length > 0 Then
                                        ' The declaration flag must read exactly "Yes" or "Y", and
                                        ' a submission date must also be present; only then does
                                        ' the row clear bgd.
                                        If CheckNull(Rows1(0)("DIRFBDCLRTN"), "__gdv_ValCode") = "Yes" Or CheckNull(Rows1(0)("DIRFBDCLRTN"), "__gdv_ValCode") = "Y" Then
                                            If CheckNull(Rows1(0)("DIRSBMTDT"), "__gdv_ValCode") = "" Then
                                                ' On a failing row the user is told the row number
                                                ' (1-based), the director master opens modally, the
                                                ' master data is reloaded so later checks see the
                                                ' edits, and the loop stops at that row.
                                                Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("1st table-directors part, row " & CStr(i + 1) & ": Please update the Date of submission of form-37 of the directors whose name is present in the Table and mark their Appointment/ Resignation column properly", ALERT_XBRL, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                                Dim Frm_DirectorMas_objs As New Frm_DirectorMas
                                                Frm_DirectorMas_objs.Sendoption()
                                                Frm_DirectorMas_objs.ShowDialog()
                                                m_dsGetData_Form32_Master_Retrieve()
                                                Exit For
                                            Else
                                                bgd = False
                                            End If
                                        Else
                                            ' Same prompt, edit and reload path when the
                                            ' declaration flag is not Yes or Y.
                                            Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("1st table-directors part, row " & CStr(i + 1) & ": Please update the Date of submission of form-37 of the directors whose name is present in the Table and mark their Appointment/ Resignation column properly", ALERT_XBRL, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            Dim Frm_DirectorMas_objs As New Frm_DirectorMas
                                            Frm_DirectorMas_objs.Sendoption()
                                            Frm_DirectorMas_objs.ShowDialog()
                                            m_dsGetData_Form32_Master_Retrieve()
                                            Exit For
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            If bgd Then
                bha()

            End If
        Else
            Dim n As MessageBoxButtons = MessageBoxButtons.OK
            Dim result As System.Windows.Forms.DialogResult = MessageBox.Show(m_str0000174, ALERT_XBRL, n, MessageBoxIcon.Error)
        End If


    End Sub

    ''' <summary>
    ''' Reloads bfp for bfi; the Generate click calls it again after director master edits so its
    ''' next lookups are current.
    ''' </summary>
    Private Sub m_dsGetData_Form32_Master_Retrieve()
        bff = New Form32_BLL
        bfp = New DataSet
        bfp = bff.GetMasterdata(strConnection, bfi)
        bff = Nothing
    End Sub

    ''' <summary>
    ''' Builds the return file, then either fills the PDF template and lets the user save it, or
    ''' shows the validation errors.
    ''' </summary>
    Private Sub bha()
        Dim m_strSampleXmlPth As String = Application.StartupPath + "\xmlsamples\DIR-12.xml"
        Dim m_CurrDate As Date = Date.Now
        ' The generator writes to Temp under a name made only from today's date in dd-MMM-yyyy
        ' form, so runs on the same day reuse the same file.
        Dim m_strDestPath As String = Application.StartupPath + "\Temp\" + m_CurrDate.ToString("dd-MMM-yyyy") + ".pdf"
        ' DoEvents before and after showing the wait form lets it paint before the generator
        ' blocks the UI thread.
        Application.DoEvents()
        Dim frm_wait_obj As New frm_wait
        frm_wait_obj.Show()
        Application.DoEvents()
        Dim objClsGenerateXmlForm32P As New cls_GenerateXML_FormDIR12(bfi, bfj)
        ' The output is written only after Validate succeeds; the checked choice decides whether
        ' "Resigned" or "Appointed" is passed, and if neither is checked nothing is written.
        If objClsGenerateXmlForm32P.Validate() Then
            If __n2b4c342f5433ebe591a1da77.Checked = True Then
                objClsGenerateXmlForm32P.GenerateXml(m_strDestPath, "Resigned")
            ElseIf __n01ba4719c80b6fe911b091a7.Checked = True Then
                objClsGenerateXmlForm32P.GenerateXml(m_strDestPath, "Appointed")
            End If
            frm_wait_obj.Close()
            Application.DoEvents()
            ' When IsAuditor is True the demo form is shown instead of the save dialog, and no PDF
            ' is produced.
            If IsAuditor = False Then


                Dim m_SaveFileDialog As New SaveFileDialog
                m_SaveFileDialog.Title = "Save XML file after viewing output pdf"

                m_SaveFileDialog.Filter = "Acrobat Files (*.pdf)|*.pdf"
                m_SaveFileDialog.FileName = "DIR-12_" & strCompanyName & ".pdf"
                If m_SaveFileDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Try
                        ' The sample path is opened as the template, the chosen file receives the
                        ' filled PDF, and the generated Temp file supplies the data.
                        m_SerializeXmlInPdf(m_strSampleXmlPth, m_SaveFileDialog.FileName, m_strDestPath)
                        ' The saved PDF opens in the default viewer before the Temp file is
                        ' deleted; any failure in filling, opening or deleting is shown as a plain
                        ' message, and the Temp file stays if the failure comes before the delete.
                        Process.Start(m_SaveFileDialog.FileName)
                        File.Delete(m_strDestPath)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            Else
                Dim frm_demoform_obj As New frm_demoform
                Dim r As System.Windows.Forms.DialogResult = frm_demoform_obj.ShowDialog()
                frm_demoform_obj = Nothing
            End If
        Else
            ' When validation fails this form closes and the generator's ErrorSummary appears in a
            ' separate list window that is not modal.
            frm_wait_obj.Close()
            Application.DoEvents()

            Me.Close()

            Dim FVS As New frm_Validationsumlist
            FVS.Sendoption("XBRL Scrutiny", objClsGenerateXmlForm32P.ErrorSummary)
            FVS.Show()
            Exit Sub

        End If
        frm_wait_obj = Nothing

    End Sub

    ''' <summary>
    ''' Fills the XFA form inside the template PDF with data from the XML file and writes a
    ''' flattened copy to the result path.
    ''' </summary>
    Private Sub m_SerializeXmlInPdf(ByVal m_strPdfPath As String, ByVal m_strPdfResultPath As String, ByVal m_strXmlPath As String)
        Dim reader As New iTextSharp.text.pdf.PdfReader(m_strPdfPath)
        ' FileMode.Create overwrites an existing result file; Char.MinValue keeps the template's
        ' PDF version and False means a full rewrite rather than an appended revision.
        Dim outStream As IO.FileStream = Nothing
        Try
            outStream = New IO.FileStream(m_strPdfResultPath, IO.FileMode.Create)
            Dim stamper As New iTextSharp.text.pdf.PdfStamper(reader, outStream, Char.MinValue, False)
            Dim xfa As iTextSharp.text.pdf.XfaForm = stamper.AcroFields.Xfa
            xfa.FillXfaForm(m_strXmlPath)

            ' Flattening turns the filled fields into fixed page content, so the saved PDF can no
            ' longer be edited as a form.
            stamper.FormFlattening = True
            ' Closing the stamper writes the output and closes the FileStream it was given; the reader
            ' is closed after it.
            stamper.Close()
        Finally
            If outStream IsNot Nothing Then outStream.Close()
            reader.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Works out the changed cell from bfq and bfr, the last cell entered or clicked, not from e.
    ''' Editing the first-name column of a ticked row turns its DIN cell white; any other non-empty
    ''' value turns its own cell white; an empty value changes nothing.
    ''' </summary>
    Private Sub bgj(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles __nf299791cddd3d6664f667084.CellValueChanged
        If __nf299791cddd3d6664f667084.Rows.Count > 0 Then
            If bfr = __gdv_dir_firstnmdtlsB Then
                If __nf299791cddd3d6664f667084.Item(__gdv_DIRAPLCHK, bfq).Value = True Then
                    __nf299791cddd3d6664f667084.Item(__gdv_dirDINdtlsB, bfq).Style.BackColor = System.Drawing.Color.White
                End If
            ElseIf __nf299791cddd3d6664f667084.Rows(bfq).Cells(bfr).Value = "" Then
                Exit Sub
            Else
                __nf299791cddd3d6664f667084.Rows(bfq).Cells(bfr).Style.BackColor = System.Drawing.Color.White
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same rule for the second grid using bfs and bft, with one more case: a change in the
    ''' DIRLAST_DTL column turns that cell white only when the row's DIN cell has a value.
    ''' </summary>
    Private Sub bgk(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles __ndc0e9c3658a1a3ed1ec94274.CellValueChanged
        If __ndc0e9c3658a1a3ed1ec94274.Rows.Count > 0 Then
            If bft = __gdv_dir_firstnmdtls Then
                If __ndc0e9c3658a1a3ed1ec94274.Item(__gdv_DIRAPLCHK, bfs).Value = True Then
                    __ndc0e9c3658a1a3ed1ec94274.Item(__gdv_DIRDIN_NO, bfs).Style.BackColor = System.Drawing.Color.White
                End If
            ElseIf bft = __gdv_DIRLAST_DTL Then
                If __ndc0e9c3658a1a3ed1ec94274.Rows(bfs).Cells(__gdv_DIRDIN_NO).Value Is Nothing Then
                    Exit Sub
                Else
                    __ndc0e9c3658a1a3ed1ec94274.Rows(bfs).Cells(__gdv_DIRLAST_DTL).Style.BackColor = System.Drawing.Color.White
                End If
            ElseIf __ndc0e9c3658a1a3ed1ec94274.Rows(bfs).Cells(bft).Value = "" Then
                Exit Sub
            Else
                __ndc0e9c3658a1a3ed1ec94274.Rows(bfs).Cells(bft).Style.BackColor = System.Drawing.Color.White
            End If

        End If
    End Sub

    ''' <summary>
    ''' F11 opens the director master as a non-modal MDI sibling for the director code of the
    ''' current first-grid row; it reads bfq, so it needs a cell to have been entered first.
    ''' </summary>
    Private Sub bgi(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles __nf299791cddd3d6664f667084.KeyDown

        If e.KeyCode = Keys.F11 Then
            Frm_DirectorMas_obj = New Frm_DirectorMas
            Frm_DirectorMas_obj.MdiParent = Me.MdiParent
            Frm_DirectorMas_obj.DIR12_SendOption(CInt(__nf299791cddd3d6664f667084.Rows(bfq).Cells(__gdv_DIRCODEA).Value))
            Frm_DirectorMas_obj.Show()
        End If

    End Sub

End Class
