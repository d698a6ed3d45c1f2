Partial Public Class DirectorMasterAddidtionldetails
    Inherits System.Windows.Forms.Form

    Dim intCompId As Int32
    Private int_QuarterId As Int32
    Private frm As frm_wait

    Private bln_IsSelectionRemoved As Boolean
    Dim intbalsheetid As Int32

#Region "User Defined Methods"


    Private Sub btnXMLGSTR3B_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles btnXMLGSTR3B.Click

        Try

            ' The wait form is shown and DoEvents lets it paint before the server name check runs.
            frm = New frm_wait
            frm.Show()
            Application.DoEvents()

            If (clsGlobalVariables.L_strServerName = String.Concat("", "", "") Or clsGlobalVariables.L_strServerName = String.Concat("", "", "")) Then
                frm.Close()


                Dim dr As DialogResult
                dr = MessageBox.Show("This Feature is disabled here. Please contact support for training...")
            End If

            Application.DoEvents()
            frm.Dispose()

        Catch ex As Exception
        End Try
    End Sub


    Private Sub BtnGenerateXml_Click(ByVal e As Object, ByVal i As EventArgs) Handles BtnGenerateXml.Click

        ' Checks run in a fixed order: quarter, then the selection flag, then the balance sheet
        ' id, then the demo flag. The first failing check shows its message and stops, so with
        ' quarter 3, the flag True and intbalsheetid 0 the user sees the edition message and no
        ' XML is built.
        If int_QuarterId > 0 Then
            If bln_IsSelectionRemoved = True Then
                If intbalsheetid > 0 Then
                    If Not gstru_AppInfo.ISDEMO_INTERNAL Then 'ST-576-H
                        BtnGenerateXml_Work()
                    Else
                        Dim frm_DEMOFORM As New frm_demoform
                        Dim dr_dr As DialogResult = frm_DEMOFORM.ShowDialog()
                        frm_DEMOFORM = Nothing
                    End If
                Else
                    Dim dr_Edition As DialogResult = MessageBox.Show("Feature to export in prescribed XBRL format available in advance/enterprise version", gstru_AppInfo.AppName, MessageBoxButtons.OK, MessageBoxIcon.None)
                End If
            Else
                Dim dr_Locked As DialogResult = MessageBox.Show("This feature is locked. Contact EVTEMEX support", gstru_AppInfo.AppName, MessageBoxButtons.OK, MessageBoxIcon.None)
            End If
        Else
            Dim dr_Quarter As DialogResult = MessageBox.Show("Please select quarter.", gstru_AppInfo.AppName, MessageBoxButtons.OK, MessageBoxIcon.None)
        End If

    End Sub

    Private Sub BtnGenerateXml_Work()

        ' This is the ITR-U subfolder that is handed to SaveGeneratedXml, while the generated file
        ' goes one level up, directly under Xml_Excel.
        Dim strInputSaveXmlFilePath As String = Application.StartupPath & "\Xml_Excel\ITR-U\"
        Dim strInputSaveXmlFilePath_short As String = Application.StartupPath
        Dim file_name_shortpath As String = ("\Xml_Excel\Processed_ITRU_InputDoc_XML_")

        ' The stamp uses HH, the 24-hour clock, so a run at 2:05:09 PM gives "140509" for its last
        ' six digits, unlike "020509" for 2:05:09 AM.
        Dim file_name As String = strInputSaveXmlFilePath_short & file_name_shortpath & DateTime.Now.ToString("yyyyMMddHHmmss") & ".xml"
        Application.DoEvents()
        ' This local frm hides the form-level frm field, which this method leaves untouched.
        Dim frm As New frm_wait
        frm.Show()
        Application.DoEvents()

        Try
        Dim cls As New cls_Dir3KYC(intCompId, intbalsheetid)

        ' When Validate returns False, no file is generated and no save dialog opens.
        If cls.Validate() = True Then
            cls.GenerateXml(file_name)

            frm.Close()
            Application.DoEvents()

            Dim dlgSaveFile = New SaveFileDialog
            dlgSaveFile.Title = "Exports EVTEMEX format CSV file to Excel"
            dlgSaveFile.Filter = "XML File|*.xml"

            ' The suggested name embeds the company name, giving
            ' "Util23AC_<CompanyName>_Director3_KYC.XML".
            dlgSaveFile.FileName = "Util23AC_" & gstru_AppInfo.CompanyName & "_Director3_KYC.XML"

            If dlgSaveFile.ShowDialog() = DialogResult.OK Then

                Try
                    ' SaveGeneratedXml gets the ITR-U folder, the path picked in the dialog and
                    ' the generated file, in that order.
                    Me.SaveGeneratedXml(strInputSaveXmlFilePath, dlgSaveFile.FileName, file_name)

                    MessageBox.Show("Director Entry sent to Govt. portal successfully.", gstru_AppInfo.AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' Process.Start opens the saved file with the program Windows associates with
                    ' it, and any exception from saving, the message or opening is shown in a
                    ' message box.
                    Dim p = Process.Start(dlgSaveFile.FileName) ' To Open saved sheet
                Catch ex As Exception
                    Dim dr1 As DialogResult
                    dr1 = MessageBox.Show(ex.Message)
                End Try
            End If

        End If
        Finally
            frm.Dispose()
        End Try
        frm = Nothing
    End Sub


#End Region

End Class
