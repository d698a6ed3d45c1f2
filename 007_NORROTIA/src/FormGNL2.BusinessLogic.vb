Imports System.ComponentModel
Imports System.IO
Imports System.Data.SqlClient
Imports Brasatia.Web.WebUtil23AC
Imports Brasatia.Web.WebUtil23AC.clsCommon.DTO
Imports Brasatia.Web.WebUtil23AC.clsCommon
Imports Brasatia.Web.UserControl
Imports Brasatia.Web.travelClaim
Imports Brasatia.Win23AC

Imports iTextSharp
Imports iTextSharp.text.pdf
Imports iTextSharp.text.xml
Imports iTextSharp.text.xml.xmp

Partial Public Class frm_FormGNL2
    Inherits Form

    ''' <summary>
    ''' Wait window shared by LoadVal, which creates, closes and disposes it on each click.
    ''' </summary>
    Private frm As frm_wait
    Private valVoyage As String
    ''' <summary>
    ''' fromYear and toyear are read by CreateXml, for the pre-2016 check and the generator, and by
    ''' Validate_date, for the lump-sum date range.
    ''' </summary>
    Private fromYear As Integer
    Private toyear As Integer

    Private Sub CreateXml(sender As Object, e As EventArgs) Handles btn_xbrl.Click, __n58f7b0780592032e4d8602a3.Click
        ' A toyear of 2015 or lower stops here with a message, and no wait window or generator is
        ' created.
        If toyear > 2015 Then
            Dim oWait As frm_wait
            Dim xmlsrc As String
            Dim xmlDestinationPath As String
            Dim pdfgenerator As clsPrintADT1
            Dim oXMLGen As cls_GenerateXML_FormGNL2
            Dim pdfPath As String
            Dim ofrm As frm_demoform
            ' The template path is read as a PDF by unzipFile even though it ends in .xml; the
            ' output names use a yyyyMMdd stamp, so runs on the same day overwrite each other.
            xmlsrc = System.Windows.Forms.Application.StartupPath & "\XML\TMPxml.xml"
            xmlDestinationPath = System.Windows.Forms.Application.StartupPath & "\XML\" & Date.Now.ToString("yyyyMMdd") & "_8833.xml"
            pdfPath = System.Windows.Forms.Application.StartupPath & "\XML\" & Date.Now.ToString("yyyyMMdd") & ".pdf"
            ' The XML is written into this folder, which may not be there yet.
            Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath & "\XML")
            ' DoEvents lets the form repaint before the blocking generation work starts.
            Application.DoEvents()

            oWait = New frm_wait
            oWait.Show()
            Application.DoEvents()
            oXMLGen = New cls_GenerateXML_FormGNL2(fromYear, toyear)
            ' If validation fails, no XML is written and control jumps to the error-list branch.
            If (oXMLGen.Validate) Then

                ' The selected option button picks which generator method writes the XML; when
                ' neither rbt_lumpsum nor rbt_other is checked, GenerateXml_Common is used.
                If (Me.rbt_lumpsum.Checked) Then
                    Call oXMLGen.GenerateXml_Return(xmlDestinationPath)
                ElseIf (Me.rbt_other.Checked) Then
                    Call oXMLGen.GenerateXml_Others(xmlDestinationPath)
                Else
                    Call oXMLGen.GenerateXml_Common(xmlDestinationPath)
                End If

                oWait.Close()
                Application.DoEvents()
                ' With gChinese set, no file is produced and only frm_demoform is shown modally.
                If Not gChinese Then
                    Dim dlg As New SaveFileDialog
                    dlg.Title = "Choix fichier pour enregistrement du document"
                    dlg.Filter = "Fichiers pdf (*.pdf)|*.pdf"
                    dlg.FileName = "8833_" & gUtente & ".pdf"
                    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            ' The XML is merged into the template and written to the chosen file,
                            ' which is then opened with its associated program; if any step
                            ' throws, the generated XML is not deleted.
                            unzipFile(xmlsrc, dlg.FileName, xmlDestinationPath)
                            Dim oProcess = Process.Start(dlg.FileName)
                            File.Delete(xmlDestinationPath)

                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try


                    End If
                    ' The second save dialog reuses the first dialog object, so the previous
                    ' choice is its starting state.
                    If (valVoyage = "1") Then
                        dlg.Title = "Choix fichier pour enregistrement du document"
                        dlg.Filter = "Fichiers pdf (*.pdf)|*.pdf"
                        dlg.FileName = "8833_" & gUtente & ".pdf"
                        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Try

                                ' The generator gets both the temporary PDF path and the user's
                                ' chosen path; its data comes from the validated XML generator.
                                pdfgenerator = New clsPrintADT1(pdfPath, dlg.FileName)
                                pdfgenerator.SetADT1Data = oXMLGen.GetPrintADTdata

                                pdfgenerator.PrintADT()
                                ' Yes signs through the generator; No copies the temporary PDF
                                ' over the chosen file and overwrites it. In the text, Chr(10) &
                                ' Chr(13) put a line feed before a carriage return.
                                If (System.Windows.Forms.MessageBox.Show("WE PROPOSE HERE SIGNING YOUR FORM" & Chr(10) & Chr(13) & "IF YOU HAVE A READY DIGITAL SIGNATURE OK TO SIGN DIRECTLY NO TO FROM SAVED FORM" & Chr(10) & Chr(13) & "HOW TO PROCEED: RIGHT CLICK AND CHOOSE ""Sign with Digital Signature"" ON THE FILE:" & Chr(10) & Chr(13) & dlg.FileName, gApplicationName, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = vbYes) Then
                                    pdfgenerator.SignPdf()
                                Else
                                    File.Copy(pdfPath, dlg.FileName, True)
                                End If

                                ' Failure to delete the temporary PDF is ignored so that the
                                ' chosen file still opens.
                                Try
                                    File.Delete(pdfPath)
                                Catch ex As Exception

                                End Try


                                Dim oProcess = Process.Start(dlg.FileName)
                            Catch ex As Exception
                                MessageBox.Show(ex.Message)
                            End Try
                        End If
                    End If
                Else
                    ofrm = New frm_demoform
                    Dim dlgResult As DialogResult
                    dlgResult = ofrm.ShowDialog()

                    ofrm = Nothing
                End If

            Else

                oWait.Close()
                Application.DoEvents()
                ' The form closes before the modeless error list opens, so the list outlives it.
                Me.Close()
                Dim oval As New frm_Validationsumlist
                oval.Sendoption("Errors listed in document for Form 8833", oXMLGen.ErrorSummary)
                oval.Show()
                Exit Sub
            End If
            oWait = Nothing

        Else
            MessageBox.Show("No XML files are pre-2016", gApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Fills the XFA data of the PDF at modXfa with the XML in xmlFile and writes the result to
    ''' pdfFile.
    ''' </summary>
    Private Sub unzipFile(ByVal modXfa As String, ByVal pdfFile As String, ByVal xmlFile As String)
        Dim reader As PdfReader
        reader = New PdfReader(modXfa)

        Dim fs As FileStream = Nothing
        Try
            fs = New FileStream(pdfFile, FileMode.Create)
            ' The version character '0' keeps the template's PDF version, and append mode adds the
            ' changes as an incremental update after the original bytes.
            Dim st = New PdfStamper(reader, fs, CChar("0"), True)
            Dim form As AcroFields = st.AcroFields
            Dim xfa As XfaForm = form.Xfa

            ' The whole XFA dataset is replaced from the XML file, so fields missing from the XML end
            ' up empty.
            xfa.FillXfaForm(xmlFile)
            st.FormFlattening = False
            ' The stamper is closed first because it writes the output and still reads from the
            ' reader.
            st.Close()
        Finally
            If fs IsNot Nothing Then fs.Dispose()
            reader.Close()
        End Try
    End Sub
    ''' <summary>
    ''' The same handler runs for every option box, so the field states are always recomputed from
    ''' scratch rather than toggled.
    ''' </summary>
    Private Sub Validate_date(ByVal sender As Object, ByVal e As EventArgs) Handles chk_option1.CheckedChanged, chk_option2.CheckedChanged, chk_option3.CheckedChanged, chk_option4.CheckedChanged, chk_option5.CheckedChanged, chk_option6.CheckedChanged, chk_option7.CheckedChanged, chk_option8.CheckedChanged, chk_option9.CheckedChanged, chk_option10.CheckedChanged, chk_option11.CheckedChanged, rbt_other.CheckedChanged, chk_option12.CheckedChanged, chk_option13.CheckedChanged, chk_option14.CheckedChanged, chk_option15.CheckedChanged, rbt_lumpsum.CheckedChanged, __n9652595f37edd08c51dfa265.CheckedChanged, __nffe679bb831c95b67dc17819.CheckedChanged, __n36a9e7f1c95b82ffb99743e0.CheckedChanged, __na12871fee210fb8619291eae.CheckedChanged, __n50cff72c8e550546d661ec23.CheckedChanged, __nd4ea3fc5537ce615543ea44f.CheckedChanged, __nb7586d310e5efb1b7d10a917.CheckedChanged, __n7c2f2290b282a9630f38a244.CheckedChanged, __nf94d7226f46fe9ddfec9f135.CheckedChanged, __n70e34c863b2cd26829ca7eaf.CheckedChanged, __n7a53cc5deb60512f3dacacc7.CheckedChanged, __nf9535535516e208e35e9c0e7.CheckedChanged, __n9d1e0e2d9459d06523ad13e2.CheckedChanged, __n4d7b3ef7300acf70c892d832.CheckedChanged, __ndc0e9c3658a1a3ed1ec94274.CheckedChanged, __nc555eab45d08845ae9f10d45.CheckedChanged, __n4a64a107f0cb32536e5bce6c.CheckedChanged
        Dim frm As DateTime
        Dim to_ As DateTime
        If (rbt_other.Checked) Then
            txt_trip_number.Enabled = True
            txt_entry_duration.Enabled = True
        Else
            ' Clearing the text before disabling means no stale trip data remains when rbt_other
            ' is off.
            txt_trip_number.Text = ""
            txt_trip_number.Enabled = False
            txt_entry_duration.Text = ""
            txt_entry_duration.Enabled = False
        End If

        If (rbt_lumpsum.Checked) Then
            frmdate1.Enabled = True
            todate1.Enabled = True
            ' For a fromYear of N, the range runs from 1 January of N to 1 January of N+1, and
            ' hireDate takes that end date.
            frm = New DateTime(fromYear, 1, 1)
            to_ = New DateTime(fromYear + 1, 1, 1)
            frmdate1.Value = frm.Date
            todate1.Value = to_.Date
            frmdate1.Checked = True
            todate1.Checked = True
            If todate1.Checked Then
                hireDate.Value = todate1.Value
                hireDate.Checked = True
            End If
        Else
            ' The date pickers are reset to now and unchecked, and hireDate falls back to the
            ' separate hire-date picker when that picker is checked.
            frmdate1.Value = Date.Now
            frmdate1.Checked = False
            frmdate1.Enabled = False
            todate1.Value = Date.Now
            todate1.Checked = False
            todate1.Enabled = False

            If Me.txt_hire_date.Checked Then
                hireDate.Value = txt_hire_date.Value
                hireDate.Checked = True
            End If
        End If
    End Sub

    Private Sub sync_ReadOnly(ByVal sender As Object, ByVal e As EventArgs) Handles txt_hire_date.TextChanged, __n76041893ded822cad95e7825.TextChanged
        ' In lump-sum mode hireDate is driven by Validate_date instead, so edits to the hire date
        ' are ignored there.
        If Not rbt_lumpsum.Checked Then
            hireDate.Value = txt_hire_date.Value
            hireDate.Checked = True
            ' An unchecked source picker resets hireDate to now and unchecks it, which undoes the
            ' copy above.
            If (Not txt_hire_date.Checked) Then
                hireDate.Value = DateTime.Now
                hireDate.Checked = False
            End If
        End If
    End Sub
    Private Sub Signature_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_signature.TextChanged, __nd26b715881de3752c4e857a1.TextChanged

        Dim pos As Integer = txt_signature.SelectionStart
        txt_signature.Text = txt_signature.Text.ToUpper
        txt_signature.SelectionStart = pos

    End Sub
    ''' <summary>
    ''' The cancellation flag is checked only once, before dispatching, so a cancel requested later
    ''' does not stop jobSelectSub.
    ''' </summary>
    Private Sub bgr_Costruisci_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgr_Costruisci.DoWork, __n0ce3940bebf2b22a5d2108ec.DoWork
        If Not bgr_Costruisci.CancellationPending Then
            ' Se c'è una richiesta di terminare il processo lo fa prima dell'istruzione successiva:
            If Me.InvokeRequired Then
                ' On the worker thread InvokeRequired is true, and Invoke runs jobSelectSub on the
                ' UI thread and blocks until it returns; otherwise BeginInvoke queues it without
                ' waiting.
                Dim ris1 As Object = Me.Invoke(New Delegate_JobSelect(AddressOf jobSelectSub))
            Else
                Dim ris2 As IAsyncResult = Me.BeginInvoke(New Delegate_JobSelect(AddressOf jobSelectSub))
            End If

        End If
    End Sub

    Private Sub pnl_main_Paint(sender As Object, e As PaintEventArgs) Handles pnl_main.Paint, __n4bf5122f344554c53bde2ebb.Paint

    End Sub

    Private Sub LoadVal(sender As Object, e As EventArgs) Handles btn_Flow.Click, __nb4cc09a903fa62a167ff8ad0.Click
        Try
            frm = New frm_wait
            frm.Show()
            Application.DoEvents()
            ' Only a True result from getval closes the wait window early and shows the message;
            ' any exception disposes the window and is shown in a message.
            If (getval("a", "a", "a")) Then
                frm.Close()
                MessageBox.Show("The Form 8833 is Disabled.")
            End If
            Application.DoEvents()
            frm.Dispose()

        Catch ex As Exception
            If frm IsNot Nothing Then frm.Dispose()
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Takes no parameters and returns nothing, matching jobSelectSub for Invoke and BeginInvoke.
    ''' </summary>
    Private Delegate Sub Delegate_JobSelect()

End Class
