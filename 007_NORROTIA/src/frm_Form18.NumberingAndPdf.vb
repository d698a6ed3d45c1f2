Imports NORROTIA.cls_GenerateXML_FormINC22
Imports System.IO
Imports System.Data.SqlClient
Partial Public Class frm_Form18
    Inherits System.Windows.Forms.Form
    Private wait As frm_wait
    Dim i_Selectedyear As Integer
    Dim i_Selectedmonth As Integer

    ''' <summary>
    ''' Both radio buttons' CheckedChanged events run this handler, so one switch fires it twice.
    ''' The branch depends on rad_new.Checked, not on the sender, so both calls leave the inputs in
    ''' the same state.
    ''' </summary>
    Private Sub rad_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_new.CheckedChanged, rad_exis.CheckedChanged
        If rad_new.Checked = True Then
            txt_rnnum.Text = ""
            txt_rnnum.Enabled = False
            txt_previousnum.Text = ""
            txt_previousnum.Enabled = False
            chk_previousnum.Checked = False
            chk_previousnum.Enabled = False
            txt_OldSalNum.Enabled = False
            txt_OtherSenderNum.Text = ""
            txt_OtherSenderNum.Enabled = False
            ' Resetting the value and clearing Checked leaves the picker showing no chosen date
            ' for a new filing.
            dt_DpreviousSen.Value = Date.Now
            dt_DpreviousSen.Checked = False
            dt_DpreviousSen.Enabled = False
            chk_latest.Checked = False
            chk_latest.Enabled = False
            dtp_latestyear.Enabled = False
            cmb_New_Reptype.Text = ""
            cmb_New_Reptype.Enabled = False
        Else
            txt_OldSalNum.Text = ""
            txt_OldSalNum.Enabled = False
            dtp_latestyear.Enabled = False
            chk_latest.Enabled = False
            cmb_New_Reptype.Enabled = False
            ' For an existing filing, the report-type rules below decide which previous-filing
            ' inputs stay usable.
            loadnewpreviousnumeric()
            txt_OtherSenderNum.Enabled = False
            dt_DpreviousSen.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Any change of report-type radio re-applies the existing-filing rules. For a new filing the
    ''' call does nothing.
    ''' </summary>
    Private Sub rad_Car_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad_EW.CheckedChanged, rad_average.CheckedChanged, rad_know.CheckedChanged, rad_sal.CheckedChanged, rad_excemp.CheckedChanged
        loadnewpreviousnumeric()
    End Sub

    ''' <summary>
    ''' Acts only when rad_exis is checked. The blocks run in order, and each report type changes
    ''' its own inputs. rad_sal clears and disables all three previous-number inputs. rad_excemp
    ''' enables only txt_rnnum. rad_know, rad_average and rad_EW disable the inputs but keep their
    ''' text.
    ''' </summary>
    Private Sub loadnewpreviousnumeric()
        If rad_exis.Checked = True Then
            If rad_sal.Checked = True Then
                txt_rnnum.Text = ""
                txt_rnnum.Enabled = False
                txt_previousnum.Text = ""
                txt_previousnum.Enabled = False
                chk_previousnum.Checked = False
                chk_previousnum.Enabled = False
            End If

            If rad_excemp.Checked = True Then
                txt_rnnum.Enabled = True
                txt_previousnum.Text = ""
                txt_previousnum.Enabled = False
                chk_previousnum.Checked = False
                chk_previousnum.Enabled = False
            End If

            If rad_know.Checked = True Or rad_average.Checked = True Or rad_EW.Checked = True Then
                txt_rnnum.Enabled = False
                txt_previousnum.Enabled = False
                chk_previousnum.Enabled = False
            End If

            If rad_know.Checked = True Then
                ' The count check is needed because setting SelectedIndex to 0 on an empty combo
                ' throws ArgumentOutOfRangeException.
                If cmb_Exis_Reptype.Items.Count > 0 Then
                    cmb_Exis_Reptype.SelectedIndex = 0
                End If
            End If

            If rad_average.Checked = True Or rad_EW.Checked = True Then
                ' Setting index 2 needs cmb_Exis_Reptype to hold at least three items, or it
                ' throws.
                cmb_Exis_Reptype.SelectedIndex = 2
            End If
        End If
    End Sub

    Private Sub btn_Generate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Generate.Click
        ' Generation runs only when a positive year is set. With the default of zero the user gets
        ' the settings message instead.
        If i_Selectedyear > 0 Then
            Dim waitForm As frm_wait
            Dim SourcePdf As String = System.Windows.Forms.Application.StartupPath & "\Template\Form18INC221PDF.pdf"
            Dim DestinationFolder As String
            ' The timestamp goes into the temporary path, to the second. The generator writes the
            ' filing XML to this path, and Createpdf later reads it as its XML source.
            DestinationFolder = System.Windows.Forms.Application.StartupPath & "\Tempfolder" & System.DateTime.Now.ToString("dd-MM-yyyy-h-mm-ss") & "\Form18INC221PDF.pdf"
            Directory.CreateDirectory(Path.GetDirectoryName(DestinationFolder))
            ' The DoEvents calls around Show let the wait form paint before the synchronous
            ' validation and generation block the UI thread.
            System.Windows.Forms.Application.DoEvents()
            waitForm = New frm_wait
            waitForm.Show()
            System.Windows.Forms.Application.DoEvents()
            Dim Frm18 As New cls_GenerateXML_FormINC22(i_Selectedyear, i_Selectedmonth)
            Dim Sum As frm_Validationsumlist
            ' The XML is written only when validation passes. On failure this form closes and the
            ' collected ErrorSummary opens in a non-modal list.
            If Frm18.Validate() Then
                If rad_new.Checked = True Then
                    Frm18.GenerateXml_New(DestinationFolder)
                ElseIf rad_exis.Checked = True Then
                    Frm18.GenerateXml_Existing(DestinationFolder)
                End If
                waitForm.Close()
                System.Windows.Forms.Application.DoEvents()
                ' A demo build shows frm_demoform in place of the save dialog, so no PDF is
                ' produced.
                If w23aceparamcls.b_DemoVersion = False Then
                    Dim dlg As New SaveFileDialog
                    dlg.Title = "Form 18 inc 22.1 pdf file generate"
                    dlg.Filter = "pdf TAX FILES (*.pdf)|*.pdf"
                    dlg.FileName = "Form18inc22.1" & w23aceparamcls.s_companyname & ".pdf"
                    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            ' The template is filled into the file the user chose. That file opens
                            ' with its default handler, and then the temporary XML is deleted. A
                            ' failure in any of these steps is reported only through a message
                            ' box.
                            Createpdf(SourcePdf, dlg.FileName, DestinationFolder)
                            Dim proc As Process = Process.Start(dlg.FileName)
                            System.IO.File.Delete(DestinationFolder)
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                    End If
                Else
                    Dim fr_temp As New frm_demoform
                    Dim dg As DialogResult = fr_temp.ShowDialog()
                    fr_temp = Nothing
                End If
            Else
                waitForm.Close()
                System.Windows.Forms.Application.DoEvents()
                Me.Close()
                Sum = New frm_Validationsumlist
                Sum.Sendoption("Form 18 Inc 22.1 - Errors", Frm18.ErrorSummary)
                Sum.Show()
                Exit Sub
            End If
            waitForm = Nothing
        Else
            MessageBox.Show("Current submission type settings does not support this version of form,Please change current setting under registration info for this form", w23aceparamcls.s_VersionMsg, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Loads the template, fills its XFA form from the XML file at xmlfile, and writes the result
    ''' to destinationfile. With append set to False, the whole document is rewritten, not given an
    ''' incremental update.
    ''' </summary>
    Private Sub Createpdf(ByVal sourcefile As String, ByVal destinationfile As String, ByVal xmlfile As String)
        Dim fields As iTextSharp.text.pdf.AcroFields
        Dim reader As New iTextSharp.text.pdf.PdfReader(sourcefile)
        Dim stamper As iTextSharp.text.pdf.PdfStamper
        Dim fmt1 As Char = CType("0"c, Char)
        Dim outStream As FileStream = Nothing
        Try
            outStream = New FileStream(destinationfile, FileMode.Create)
            stamper = New iTextSharp.text.pdf.PdfStamper(reader, outStream, fmt1, False)
            fields = stamper.AcroFields
            Dim Xfa As iTextSharp.text.pdf.XfaForm = fields.Xfa
            Xfa.FillXfaForm(xmlfile)
            ' Flattening turns the filled fields into fixed page content, so the saved PDF is no
            ' longer editable as a form.
            stamper.FormFlattening = True
            ' The stamper must close first, because closing it writes the output stream. The reader is
            ' released only after that.
            stamper.Close()
        Finally
            If outStream IsNot Nothing Then outStream.Close()
            reader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the wait form while uf_selectbookhighlight looks up the "IND22" help entry. When the
    ''' lookup returns True, a notice about changes to the form follows. Any exception is swallowed,
    ''' so help failures never reach the user.
    ''' </summary>
    Private Sub btn_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_help.Click
        Try
            wait = New frm_wait
            wait.Show()
            System.Windows.Forms.Application.DoEvents()
            If w23acBook.uf_selectbookhighlight("Template Source Folder", "IND22", "IND22") Then
                wait.Close()
                MessageBox.Show("This form has been changed from last year. Please read more information before preparing form.")
            End If
            System.Windows.Forms.Application.DoEvents()
            ' Dispose runs whether or not the wait form was already closed above.
            wait.Dispose()
        Catch ex As Exception
            If wait IsNot Nothing Then wait.Dispose()
        End Try
    End Sub
End Class
