Option Strict Off
Imports System.Xml
Imports System.Resources
Imports System.IO
Imports W23ACBLL
''' <summary>
''' Routes one chosen XML file to an importer by its DocType element, or passes every file in a
''' chosen folder to a batch-import form. The single-file path clears the temp file, has
''' WebWinUtil.Encrypt_Decrypt write the selection to it, loads it into the shared doc field, and
''' only then calls GetNodeValue, which reads doc. The varSerial field goes to the chosen importer
''' and is checked for a slash afterwards.
''' </summary>
Public Class Import_NewAOC4
    Dim doc As XmlDocument
    Dim expObject As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Every single import reuses this one path, so it is cleared before each run.
    ''' </summary>
    Dim strTempXMl As String = Application.StartupPath & "\tempxml.xml"
    Dim fileimportserialcollection As ClsImportXMLFormAoc4
    Dim varSerial As String
    Dim ResultAdded As Boolean
    Sub ImportSingle_MGT7_Aoc4()
        Dim isImported As Boolean = False
        fileimportserialcollection = New ClsImportXMLFormAoc4
        Dim ofd As New OpenFileDialog
        ofd.Title = "Import XML file"
        ofd.Filter = " XML Files (*.xml)|*.xml"
        ofd.Multiselect = True
        If ofd.ShowDialog() = DialogResult.OK Then
            ' A failed delete is ignored, and Encrypt_Decrypt then writes to the same path.
            If System.IO.File.Exists(strTempXMl) = True Then
                Try
                    System.IO.File.Delete(strTempXMl)
                Catch ex As Exception

                End Try
            End If

            ' Only ofd.FileName, the first selected name, is processed, even though Multiselect
            ' allows several.
            If Path.GetExtension(ofd.FileName).ToLower() = ".xml" = True Then

                If WebUtil23AC.WebWinUtil.Encrypt_Decrypt(ofd.FileName, strTempXMl) = True Then
                    doc = New XmlDocument
                    doc.Load(strTempXMl)

                    ' Each branch rereads the tag; for example, a DocType of "MGT7" fails this
                    ' test and goes to ClsImportMGT7.ImportBalanceSheet.
                    If GetNodeValue("DocType") = "AOC4" Then
                        Dim objImportxml As New ClsImportXMLFormAoc4()
                        objImportxml.ImportFormAoc_4(doc, varSerial)
                        isImported = 1
                        objImportxml = Nothing
                    ElseIf GetNodeValue("DocType") = "MGT7" Then
                        Dim objImportxml As New ClsImportMGT7()
                        isImported = 1
                        objImportxml.ImportBalanceSheet(doc, varSerial)
                        objImportxml = Nothing
                    ElseIf GetNodeValue("DocType") = "PDF" Then
                        Dim varImportPdf As New ImportNewPdf
                        isImported = 1
                        varImportPdf = Nothing
                    ElseIf GetNodeValue("DocType") = "" Then
                        MessageBox.Show("Invalid file type.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    If isImported Then
                        ' A slash in varSerial after the import is what triggers the
                        ' duplicate-serial message.
                        If varSerial IsNot Nothing AndAlso varSerial.Contains("/") Then
                            MessageBox.Show("Serial No Already Exists", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If

                End If
            End If
        End If
    End Sub
    Sub ImportMultiAoc_4()
        Dim novar As String = ""
        Dim fileList As String()
        Dim fbd As New FolderBrowserDialog
        fbd.ShowNewFolderButton = False
        If fbd.ShowDialog() = DialogResult.OK Then
            novar = fbd.SelectedPath
            ' GetFiles returns every file in the folder, not only .xml files, and does not look in
            ' subfolders.
            fileList = System.IO.Directory.GetFiles(novar)
            Dim frm As New frm_multi_import

            frm.SendOption(fileList)
            frm.ShowDialog()
            frm = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Returns the first nodeName element whose text is non-blank after RemoveQuot, the last
    ''' element's text if all are blank, and "" if none exist; tags holding "" then "AOC4" give
    ''' "AOC4".
    ''' </summary>
    Private Function GetNodeValue(ByVal nodeName As String) As String
        Dim strresult As String = ""
        Dim tagList As XmlNodeList = doc.GetElementsByTagName(nodeName)
        If tagList.Count > 0 Then
            Dim i As Integer = 0

            For i = 0 To tagList.Count - 1
                strresult = PrificCommonFunctions.RemoveQuot(tagList.Item(i).InnerText)
                If (strresult.Trim = "") = False Then
                    Exit For
                End If
            Next i
        End If
        Return strresult
    End Function

End Class
