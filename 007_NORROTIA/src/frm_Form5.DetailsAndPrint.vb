Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports W23ACEntity.Form5
Imports W23ACEntity
Imports W23ACBLL.Form5BLL
Imports W23ACBLL

Partial Public Class frm_Form5
    Inherits Form

#Region "Get details"
    ''' <summary>
    ''' Reads the form's data on the UI thread through a background worker, keeps its running totals
    ''' in step as figures are typed, and turns the entered data into a filled PDF. On print,
    ''' cls_GenerateXML_FormSH7 is built from operationflag and isyear and validated, then it writes
    ''' the XML for the checked option to a temporary file in the startup folder. The file named
    ''' AcroRead.exe in that folder is read as the XFA template and filled from that XML into a file
    ''' the user picks. A failed validation shows the error summary list instead, and the validate
    ''' button runs W23ACDUTIL.Onlinevalidate behind a wait form.
    ''' </summary>
    Private Delegate Sub get_data_invoke()

    ''' <summary>
    ''' Wait form for online validation, held as a field so Button1_Click can close and dispose it
    ''' after the call.
    ''' </summary>
    Dim frml As frm_wait
    ''' <summary>
    ''' Passed to the XML generator as its year (the form's year, Form5_CompanyId); printing goes
    ''' ahead only when it is above 5. isyear is the form's record (Form5_ID).
    ''' </summary>
    ReadOnly Property operationflag As Integer
        Get
            Return Form5_CompanyId
        End Get
    End Property
    ReadOnly Property isyear As Integer
        Get
            Return Form5_ID
        End Get
    End Property

    ''' <summary>
    ''' DoWork runs on a worker thread, so the Invoke branch normally runs and blocks until get_data
    ''' has finished on the UI thread; the BeginInvoke branch queues the call without waiting.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        If Not BackgroundWorker1.CancellationPending Then
            If Me.InvokeRequired Then
                Dim invokeResult As Object = Me.Invoke(New get_data_invoke(AddressOf get_data))
            Else
                Dim asyncResult As IAsyncResult = Me.BeginInvoke(New get_data_invoke(AddressOf get_data))
            End If
        End If
    End Sub

#End Region

#Region "Print Form"
    Private Sub chk_manual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_auto.CheckedChanged, chk_manual.CheckedChanged
        ' Both check boxes share this handler, and it does nothing unless Programmatic is enabled.
        If Programmatic.Enabled Then
            If chk_manual.Checked Then
                Call W23ACDUTIL.wpcr(cmb_form5)
                cmb_form5.Enabled = chk_manual.Checked
            Else
                Dim ch As Integer
                ' The selected index is saved before the combo is disabled and written back
                ' afterwards, so the combo shows the same selection while disabled.
                ch = cmb_form5.SelectedIndex
                cmb_form5.Enabled = chk_manual.Checked
                cmb_form5.SelectedIndex = ch
            End If

        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If operationflag > 5 Then
            Dim frm As New frm_wait
            Dim XMLnew As cls_GenerateXML_FormSH7
            Dim ActiveDirectory_A = Application.StartupPath & "\AcroRead.exe"
            Dim strFile_A As String = ""
            Dim strTargetFolder As String = Application.StartupPath
            Dim newForm5Xml As String = "\XML"
            Dim xmlSaveLocation As String
            ' The name is the startup path plus "\XML", the date as dd-MM-yyyy and "_FromAF.xml",
            ' so the file sits directly in the startup folder rather than in a subfolder.
            xmlSaveLocation = strTargetFolder & newForm5Xml & DateTime.Now.ToString("dd-MM-yyyy") & "_FromAF.xml"
            Application.DoEvents()
            frm.Show()
            Application.DoEvents()
            XMLnew = New cls_GenerateXML_FormSH7(operationflag, isyear)     ' Generate XML
            If XMLnew.Validate() Then
                If Radio1.Checked Then
                    XMLnew.GenerateXml_Optn1(xmlSaveLocation)
                ElseIf Radio2.Checked Then
                    XMLnew.GenerateXml_Optn2(xmlSaveLocation)
                ElseIf Radio3.Checked Then
                    XMLnew.GenerateXml_Optn3(xmlSaveLocation)
                ElseIf Radio4.Checked Then
                    XMLnew.GenerateXml_Optn4(xmlSaveLocation)
                ElseIf Radio5.Checked Then
                    XMLnew.GenerateXml_Optn5(xmlSaveLocation)
                End If
                frm.Close()
                Application.DoEvents()
                ' In demo mode only frm_demoform is shown and no PDF is produced.
                If Not demoflag Then
                    Dim openFileDialog1 As New SaveFileDialog
                    openFileDialog1.Title = "Select a XML File"
                    openFileDialog1.Filter = "PDF Files|*.pdf"
                    openFileDialog1.FileName = "Form5 BS " & W23ACXSRG1.companynm & "_signed_" & DateTime.Now.ToString("dd-MM-yyyy") & ".pdf"
                    Dim result As DialogResult = openFileDialog1.ShowDialog
                    If result = Windows.Forms.DialogResult.OK Then
                        Try
                            ' The PDF is written to the chosen path and opened with its default
                            ' program; any exception stops this sequence and shows its message.
                            ' The temporary XML is deleted once the dialog and this work have ended.
                            generateform(ActiveDirectory_A, openFileDialog1.FileName, xmlSaveLocation)
                            Dim proc As Process = Process.Start(openFileDialog1.FileName)
                            Me.Close()
                        Catch ex As Exception
                            Dim res As DialogResult = MessageBox.Show(ex.Message)
                        End Try
                    End If
                    File.Delete(xmlSaveLocation)
                Else
                    Dim filefrm As New frm_demoform
                    Dim demores As DialogResult = filefrm.ShowDialog()
                    filefrm = Nothing

                End If
            Else
                ' On failed validation this form closes and the errors are listed under the label
                ' "XBRL 06.22".
                frm.Close()
                Application.DoEvents()
                Me.Close()
                Dim frm1 As New frm_Validationsumlist
                frm1.Sendoption("XBRL 06.22", XMLnew.ErrorSummary)
                frm1.Show()
                Exit Sub
            End If
            frm = Nothing
        Else
            MessageBox.Show("This version of XBRL template does not have this form.", W23ACDUTIL.lermsg, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub generateform(ByVal ActiveDirectory As String, ByVal strfile As String, ByVal getxmlvalue As String)
        Dim genform As Boolean = False
        Using redr As New PdfReader(ActiveDirectory)
            ' The final True opens the stamper in append mode, so the template's XFA structure is
            ' kept as an incremental update.
            Using stamper As New PdfStamper(redr, New FileStream(strfile, FileMode.Create), CChar("\0"), True)
                Dim new_form As AcroFields = stamper.AcroFields
                Dim xfa As XfaForm = new_form.Xfa
                ' The XML file at this path is merged into the template's XFA data.
                xfa.FillXfaForm(getxmlvalue)
                ' Flattening stays off: a stamper in append mode can't flatten (it throws on Close).
                stamper.FormFlattening = False
                stamper.Close()
            End Using
            redr.Close()
        End Using


    End Sub

#End Region

    Private Sub txt_perlifeins2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_irdalifeins2.TextChanged, txt_perlifeins2.TextChanged
        ' Val reads the leading number and gives 0 for text that does not start with one, so "12"
        ' and "3.5" give 15.5; setting this text raises the handler below.
        txt_tottotalins1.Text = Val(txt_perlifeins2.Text) + Val(txt_irdalifeins2.Text)
    End Sub

    Private Sub txt_tottotalins1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_tottotalins1.TextChanged
        ' Mirrors the first total into the second box, so the second total is always a copy of the
        ' first.
        txt_tottotalins2.Text = txt_tottotalins1.Text
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvalidate.Click
        Try
            frml = New frm_wait
            frml.Show()
            Application.DoEvents()
            ' The success message appears only when the call returns True; any exception closes
            ' the wait form and shows its message.
            If W23ACDUTIL.Onlinevalidate("SH 7 (BS)", "SH7", "SH7") Then
                frml.Close()
                MessageBox.Show("Zip file successfully generated")
            End If
            Application.DoEvents()
            frml.Dispose()
        Catch ex As Exception
            If frml IsNot Nothing Then frml.Close()
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
