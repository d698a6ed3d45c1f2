Imports System.IO
Imports System.Xml
Imports Brasatia.Web.WebUtil23AC

''' <summary>
''' Imports statutory filing XML files, either one file picked by the user or every file in a chosen
''' folder. For a single file, the selected path is handed to Aoc4EncryptForRun, which writes to a
''' fixed temp path; the XML is then loaded from that temp path into the shared xmlDoc field. The
''' form type is then read from that document through getNodeValueXmlDoc, and the document goes to
''' the matching importer, which fills the shared result field. A bulk import only gathers file
''' paths and passes them to frm_multi_import.
''' </summary>
Public Class ClsImportMultiXMLFormAoc4

    Private xmlDoc As XmlDocument
    Private objexception As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' This is a fixed path under the application's startup folder, so every single-file import
    ''' reuses and overwrites the same file.
    ''' </summary>
    Private tempSourceFolder As String = Application.StartupPath & "\temp\aoc_4.xml"
    Private objClsImportFormAOC4 As ClsImportXMLFormAoc4
    Private result As String
    Private isTampered As Boolean

    Public Sub ImportSingle_MGT7_Aoc4()

        Dim allSuccess = True
        objClsImportFormAOC4 = New ClsImportXMLFormAoc4
        Dim openFileDialog As New OpenFileDialog()

        openFileDialog.Title = "Choose XML File"
        openFileDialog.Filter = "XML Files (*.xml)|*.xml"
        openFileDialog.Multiselect = False


        If openFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' A copy left from a previous run is removed before the new file is processed into the
            ' same path, and a failed delete is ignored.
            If System.IO.File.Exists(tempSourceFolder) Then
                Try
                    System.IO.File.Delete(tempSourceFolder)
                Catch ex As Exception
                    'don annnoying user they don know what it is, just let it go.
                End Try
            End If

            ' The extension check ignores case, so "DATA.XML" passes, while any other extension
            ' ends the import without a message.
            If Path.GetExtension(openFileDialog.FileName).ToLower <> ".xml" Then
                Exit Sub
            Else

                ' Only a True return lets the import continue, and the XML is then loaded from the
                ' temp path rather than from the chosen file.
                If Aoc4EncryptForRun(openFileDialog.FileName, tempSourceFolder) Then
                    'CONTINUE
                Else
                    Exit Sub
                End If
            End If


            xmlDoc = New XmlDocument()
            xmlDoc.Load(tempSourceFolder)

            ' The "Samples" tag is checked first, then "Title", and the first matching value wins.
            ' If nothing matches, no importer runs and no message is shown.
            If Me.getNodeValueXmlDoc("Samples") = "Form AOC-4" Then
                Dim objClsImportXMLFormAoc4 = New ClsImportXMLFormAoc4
                objClsImportXMLFormAoc4.ImportFormAoc_4(xmlDoc, result)
                allSuccess = True
                objClsImportXMLFormAoc4 = Nothing
            ElseIf Me.getNodeValueXmlDoc("Samples") = "Financial Statement" Then
                Dim objClsMGT7 = New ClsImportMGT7
                allSuccess = True
                objClsMGT7.ImportBalanceSheet(xmlDoc, result)
                objClsMGT7 = Nothing
            ElseIf Me.getNodeValueXmlDoc("Title") = "Form 15CB" Then
                Dim objClsFrom15CB = New ImportNewPdf
                objClsFrom15CB.ImportNewFormAoc_4(xmlDoc, result)
                allSuccess = True
                objClsFrom15CB = Nothing
            ElseIf Me.getNodeValueXmlDoc("Title") = "Form MGT-7" Then
                Dim objClsMgt7 = New ClsImportNewMGT7
                objClsMgt7.ImportNewMGT7(xmlDoc, result)
                allSuccess = True
                objClsMgt7 = Nothing
            End If


            If allSuccess Then
                ' The success message depends only on the importer's result text saying success
                ' (each importer words it its own way); any other text ends silently here.
                If result IsNot Nothing AndAlso result.IndexOf("success", StringComparison.OrdinalIgnoreCase) >= 0 Then
                    MessageBox.Show("Successfully imported", messageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        End If


    End Sub


    Public Sub ImportMultiAoc_4()

        Dim folderSource = ""
        Dim folderBrowser As New FolderBrowserDialog
        Dim files As String()
        folderBrowser.ShowNewFolderButton = False

        If folderBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            folderSource = folderBrowser.SelectedPath

            ' Every file directly in the folder is listed, whatever its extension, and subfolders
            ' are not searched.
            files = Directory.GetFiles(folderSource)

            Dim frm As New frm_multi_import

                frm.SendOption(files)
                frm.ShowDialog()
                frm.Dispose()
                frm = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Reads from the xmlDoc field, so it needs a loaded document. It returns the first element
    ''' value with that tag that is non-blank after ImportSplitthing, or "" when there is none. For
    ''' example, with Title values "" and "Form MGT-7", the second one is returned.
    ''' </summary>
    Private Function getNodeValueXmlDoc(ByVal nodeName As String) As String

        Dim strValue As String = ""
        Dim xmlNodeList As XmlNodeList = xmlDoc.GetElementsByTagName(nodeName)

        If xmlNodeList.Count > 0 Then
            Dim i As Integer = 0
            Do While i < xmlNodeList.Count
                strValue = ImportSplitthing(xmlNodeList.Item(i).InnerText())
                If strValue.Trim() <> "" Then Exit Do
                i = i + 1
            Loop
        End If
        Return strValue


    End Function
End Class
