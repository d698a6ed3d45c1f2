Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO


Imports W23ACBLL
Imports W23ACEntity

Imports itextsharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Imports System.Windows.Forms

Partial Public Class FORMDPT_3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the quarterly DPT return whenever txtasof9 changes. cls_GenerateXML_FormDPT3 is given
    ''' the fields dps and dpw and validates the data. On success it writes XML into a folder for
    ''' the current day. That XML is then either loaded into the XFA form of the PDF template and
    ''' saved and opened, or the demo form is shown instead. On failure this form closes and the
    ''' validation errors are listed.
    ''' </summary>
    Dim dps, dpw As Integer


    Private Sub GenerateFormDpt() Handles txtasof9.TextChanged
        Dim ConstGen As Boolean
        ' The save-and-fill branch below runs only if ConstGen is False when it is checked;
        ' otherwise the demo form opens.
        ConstGen = True

        Dim xmlfilepath = Application.StartupPath & "\UTG.xml"

        Dim ff = Application.StartupPath & "\INTERBANK_XML\"
        ' The folder is named with eight digits (day, month, year), so all runs on one day write
        ' to the same path.
        Dim xmlfilepathtxn = ff & Date.Now.ToString("ddMMyyyy") & "\UTG.xml"


        ' Calling DoEvents around Show lets the wait form paint before generation blocks the UI
        ' thread.
        Application.DoEvents()
        Dim w As New frm_wait
        w.Show()
        Application.DoEvents()

        ' The return made is the one shown, for the year worked on, into the day's folder.
        dps = DTy : dpw = sMasterRecordId
        Directory.CreateDirectory(Path.GetDirectoryName(xmlfilepathtxn))
        Dim GenerateXML_FormM As New cls_GenerateXML_FormDPT3(dps, dpw)


        If GenerateXML_FormM.Validate = True Then
            GenerateXML_FormM.GenerateXml(xmlfilepathtxn)
            w.Close()
            Application.DoEvents()

            If Not ConstGen Then
                Dim a As New SaveFileDialog
                a.Title = "Save As"
                a.Filter = "Xml File |*.pdf"
                a.FileName = "Format DPT Quarter " & QuarterNo & ""
                If CInt(a.ShowDialog()) = CInt(DialogResult.OK) Then

                    Try

                        Fillform(xmlfilepath, a.FileName, xmlfilepathtxn)

                        Dim prtlletter As Process = Process.Start(a.FileName)

                        ' The XML is deleted only after filling and launching succeed; if either
                        ' throws, the message box shows the error and the XML stays.
                        File.Delete(xmlfilepathtxn)

                    Catch ex As Exception
                        Dim result As DialogResult = MessageBox.Show(ex.Message)
                    End Try
                End If
            Else
                Dim r6 As New frm_demoform
                Dim ResultForp As DialogResult = r6.ShowDialog()
                r6 = Nothing
            End If


        Else
            w.Close()
            Application.DoEvents()
            ' This form closes before the error list opens; Exit Sub skips the later clearing of
            ' w.
            Me.Close()
            Dim X As New frm_Validationsumlist
            X.Sendoption("Format CFSB 801", GenerateXML_FormM.ErrorSummary)
            X.Show()
            Exit Sub
        End If

        w = Nothing

    End Sub

    Private Sub Fillform(ByVal sourceFile As String, ByVal strm As String, ByVal xmlfilename As String)
        Dim reader As PdfReader = New PdfReader(sourceFile)
        Dim stamper As PdfStamper
        Dim minor As Char = "0"c
        Dim output As FileStream = Nothing
        Try
            output = New FileStream(strm, FileMode.Create)
            ' Passing False for append writes a complete new file instead of an incremental update.
            stamper = New PdfStamper(reader, output, minor, False)

            Dim form As AcroFields
            form = stamper.AcroFields

            Dim xfa As XfaForm = form.Xfa
            xfa.FillXfaForm(xmlfilename)

            ' Leaving flattening off keeps the filled fields editable; closing the stamper writes the
            ' output before the reader is released.
            stamper.FormFlattening = False
            stamper.Close()
        Finally
            If output IsNot Nothing Then output.Dispose()
            reader.Close()
        End Try
    End Sub


End Class
