Imports System.IO
Imports W23ACBLL
Imports BrasatiaException
Imports Brasatia.Web.WebUtil23AC
Imports iTextSharp.text.pdf
Partial Public Class frm_Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must be greater than zero before CommandButton4861 will generate anything; it is also passed
    ''' to the cls_GenerateXML_FormPAS3 constructor together with Formtype.
    ''' </summary>
    Dim isFromOpen As Integer
    Dim Formtype As Integer


    ''' <summary>
    ''' Upper-cases the entire code text each time the box raises KeyDown or ButtonUpperCase is
    ''' clicked, so lowercase text already in the box is replaced.
    ''' </summary>
    Private Sub TextBox1258_KeyDown(ByVal e As System.Object, ByVal i As System.Windows.Forms.KeyEventArgs) Handles ButtonUpperCase.Click, TextBox1258.KeyDown
        TextBox1258.Text = TextBox1258.Text.ToUpper
    End Sub

    ''' <summary>
    ''' Limits the code field to a pattern based on its current length: when the text is exactly 5
    ''' characters long, only digits 0–9 (ASCII 48–57) are accepted; at any other length only
    ''' uppercase A–Z (65–90) are accepted. Example: after "ABCDE", typing "7" is accepted and "F"
    ''' is rejected; after "ABCDE7", letters are accepted again. Any other character is suppressed
    ''' by setting Handled to True.
    ''' </summary>
    Private Sub Form_KeyPress(ByVal e As System.Object, ByVal i As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress, ButtonKeyCheck.Click, TextBox1258.KeyPress
        If TextBox1258.Text.Length = 5 Then
            If Asc(i.KeyChar) > 47 And Asc(i.KeyChar) < 58 Then
                i.Handled = False
            Else
                i.Handled = True
            End If
        Else
            If Asc(i.KeyChar) > 64 And Asc(i.KeyChar) < 91 Then
                i.Handled = False
            Else
                i.Handled = True
            End If
        End If

        ' Enter (ASCII 13) is always let through, overriding the pattern check above.
        If Asc(i.KeyChar) = 13 Then
            i.Handled = False
        End If
    End Sub


    ''' <summary>
    ''' Computes one line's result as rate times amount into TextBoxDiaryMinutes_5_6. The same steps
    ''' are repeated below for each rate/amount pair. Changing either input reruns it, and the
    ''' result's TextChanged then updates the category total.
    ''' </summary>
    Private Sub CalculateAmount_5_6(ByVal e As System.Object, ByVal i As System.EventArgs) Handles TextBox_Amount_5_6.TextChanged, TextBox_Rate_5_6.TextChanged
        ' A blank or whitespace-only rate clears both the amount and the result.
        If TextBox_Rate_5_6.Text.Trim = "" = True Then
            TextBox_Amount_5_6.Text = ""
            TextBoxDiaryMinutes_5_6.Text = ""
        End If

        ' This check uses the untrimmed text; it clears the amount as the check above does, so setting
        ' it raises no further TextChanged.
        If TextBox_Rate_5_6.Text = "" Then
            TextBox_Amount_5_6.Text = ""
        End If
        If TextBox_Amount_5_6.Text.Trim = "" Then
            TextBoxDiaryMinutes_5_6.Text = ""
        End If

        ' The product is computed only when both boxes are non-blank after trimming. Val reads the
        ' leading numeric part with "." as the decimal separator. Example: rate "2.5" and amount
        ' "40" give 100; an entry such as "abc" counts as 0.
        If TextBox_Rate_5_6.Text.Trim = "" <> True = True And TextBox_Amount_5_6.Text.Trim = "" <> True = True Then
            TextBoxDiaryMinutes_5_6.Text = Val(TextBox_Rate_5_6.Text) * Val(TextBox_Amount_5_6.Text)
        End If

    End Sub

    Private Sub CalculateAmount_10_11(ByVal e As System.Object, ByVal i As System.EventArgs) Handles TextBox_Amount_10_11.TextChanged, TextBox_Rate_10_11.TextChanged
        If TextBox_Rate_10_11.Text.Trim = "" = True Then
            TextBox_Amount_10_11.Text = ""
            TextBoxOutcryMinutes_10_11.Text = ""
        End If

        If TextBox_Rate_10_11.Text = "" Then
            TextBox_Amount_10_11.Text = ""
        End If
        If TextBox_Amount_10_11.Text.Trim = "" Then
            TextBoxOutcryMinutes_10_11.Text = ""
        End If

        If TextBox_Rate_10_11.Text.Trim = "" <> True = True And TextBox_Amount_10_11.Text.Trim = "" <> True = True Then
            TextBoxOutcryMinutes_10_11.Text = Val(TextBox_Rate_10_11.Text) * Val(TextBox_Amount_10_11.Text)
        End If
    End Sub


    ''' <summary>
    ''' Sums the three product fields into the faulty-equipment total. Val of an empty box is 0, so
    ''' blank lines count as zero. Example: 100 + 30 + 20 gives 150. Any change to one of the three
    ''' fields recomputes the total.
    ''' </summary>
    Private Sub CalculateFaultyEquipment(ByVal e As System.Object, ByVal i As System.EventArgs) Handles TextBoxOutcryMinutes_10_11.TextChanged, TextBox_DiaryActualMinutes.TextChanged, TextBoxDiaryMinutes_5_6.TextChanged
        TextBoxTotalQualifyingMinutesFaultyEquip.Text = Val(TextBoxDiaryMinutes_5_6.Text) + Val(TextBoxOutcryMinutes_10_11.Text) + Val(TextBox_DiaryActualMinutes.Text)
    End Sub


    ''' <summary>
    ''' Rate times amount for pair 15/16. It feeds the facility-fee total through the TextChanged
    ''' event of TextBoxActualMinutes_15_16.
    ''' </summary>
    Private Sub CalculateAmount_15_16(ByVal e As System.Object, ByVal i As System.EventArgs) Handles TextBox_Amount_15_16.TextChanged, TextBox_Rate_15_16.TextChanged
        If TextBox_Rate_15_16.Text.Trim = "" = True Then
            TextBox_Amount_15_16.Text = ""
            TextBoxActualMinutes_15_16.Text = ""

        End If
        If TextBox_Rate_15_16.Text = "" Then
            TextBox_Amount_15_16.Text = ""
        End If
        If TextBox_Amount_15_16.Text.Trim = "" Then
            TextBoxActualMinutes_15_16.Text = ""
        End If
        If TextBox_Rate_15_16.Text.Trim = "" <> True = True And TextBox_Amount_15_16.Text.Trim = "" <> True = True Then
            TextBoxActualMinutes_15_16.Text = Val(TextBox_Rate_15_16.Text) * Val(TextBox_Amount_15_16.Text)
        End If

    End Sub

    ''' <summary>
    ''' Rate times amount for pair 20/21. It feeds the facility-fee total through the TextChanged
    ''' event of TextBoxInterpreterMinutes_20_21.
    ''' </summary>
    Private Sub CalculateAmount_20_21(ByVal e As System.Object, ByVal i As System.EventArgs) Handles TextBox_Rate_20_21.TextChanged, TextBox_Amount_20_21.TextChanged
        If TextBox_Rate_20_21.Text.Trim = "" = True Then
            TextBox_Amount_20_21.Text = ""
            TextBoxInterpreterMinutes_20_21.Text = ""
        End If
        If TextBox_Rate_20_21.Text = "" Then
            TextBox_Amount_20_21.Text = ""
        End If
        If TextBox_Amount_20_21.Text.Trim = "" Then
            TextBoxInterpreterMinutes_20_21.Text = ""
        End If

        If TextBox_Rate_20_21.Text.Trim = "" <> True = True And TextBox_Amount_20_21.Text.Trim = "" <> True = True Then
            TextBoxInterpreterMinutes_20_21.Text = Val(TextBox_Rate_20_21.Text) * Val(TextBox_Amount_20_21.Text)

        End If
    End Sub

    ''' <summary>
    ''' Facility-fee total is the sum of the 15/16 and 20/21 products, with blanks counted as 0 by
    ''' Val.
    ''' </summary>
    Private Sub CalculateFacilityFee(ByVal e As System.Object, ByVal i As System.EventArgs) Handles TextBoxActualMinutes_15_16.TextChanged, TextBoxInterpreterMinutes_20_21.TextChanged
        TextBoxTotalQualifyingMinutes_FacilityFee.Text = Val(TextBoxActualMinutes_15_16.Text) + Val(TextBoxInterpreterMinutes_20_21.Text)
    End Sub


    ''' <summary>
    ''' Rate times amount for pair 35/36, which is one input to the total interpreter minutes.
    ''' </summary>
    Private Sub CalculateAmount_35_36(ByVal e As System.Object, ByVal i As System.EventArgs) Handles TextBox_Rate_35_36.TextChanged, TextBox_Amount_35_36.TextChanged
        If TextBox_Rate_35_36.Text.Trim = "" = True Then
            TextBox_Amount_35_36.Text = ""
            TextBoxMinutesFor_35_36.Text = ""

        End If
        If TextBox_Rate_35_36.Text = "" Then
            TextBox_Amount_35_36.Text = ""
        End If
        If TextBox_Amount_35_36.Text.Trim = "" Then
            TextBoxMinutesFor_35_36.Text = ""
        End If

        If TextBox_Rate_35_36.Text.Trim = "" <> True = True And TextBox_Amount_35_36.Text.Trim = "" <> True = True Then
            TextBoxMinutesFor_35_36.Text = Val(TextBox_Rate_35_36.Text) * Val(TextBox_Amount_35_36.Text)
        End If
    End Sub


    ''' <summary>
    ''' Rate times amount for pair 40/41, which is the other input to the total interpreter minutes.
    ''' </summary>
    Private Sub CalculateAmount_40_41(ByVal e As System.Object, ByVal i As System.EventArgs) Handles TextBox_Rate_40_41.TextChanged, TextBox_Amount_40_41.TextChanged
        If TextBox_Rate_40_41.Text.Trim = "" = True Then
            TextBox_Amount_40_41.Text = ""
            TextBox_MinutesFor_40_41.Text = ""

        End If
        If TextBox_Rate_40_41.Text = "" Then
            TextBox_Amount_40_41.Text = ""
        End If
        If TextBox_Amount_40_41.Text.Trim = "" Then
            TextBox_MinutesFor_40_41.Text = ""
        End If


        If TextBox_Rate_40_41.Text.Trim = "" <> True = True And TextBox_Amount_40_41.Text.Trim = "" <> True = True Then

            TextBox_MinutesFor_40_41.Text = Val(TextBox_Rate_40_41.Text) * Val(TextBox_Amount_40_41.Text)
        End If
    End Sub

    ''' <summary>
    ''' Adds the 35/36 and 40/41 products. Example: 60 and 15 give 75.
    ''' </summary>
    Private Sub CalculateTotalInterpreterMinutes(ByVal e As System.Object, ByVal i As System.EventArgs) Handles TextBox_MinutesFor_40_41.TextChanged, TextBoxMinutesFor_35_36.TextChanged
        TextBoxTotalInterpreterMinutes.Text = Val(TextBoxMinutesFor_35_36.Text) + Val(TextBox_MinutesFor_40_41.Text)
    End Sub

    ''' <summary>
    ''' Rate times amount for pair 45/46, which is one of the two mileage inputs.
    ''' </summary>
    Private Sub CalculateAmount_45_46(ByVal e As System.Object, ByVal i As System.EventArgs) Handles TextBox_Rate_45_46.TextChanged, TextBox_Amount_45_46.TextChanged
        If TextBox_Rate_45_46.Text.Trim = "" = True Then
            TextBox_Amount_45_46.Text = ""
            TextBoxMileageminutes_45_46.Text = ""

        End If
        If TextBox_Rate_45_46.Text = "" Then
            TextBox_Amount_45_46.Text = ""
        End If
        If TextBox_Amount_45_46.Text.Trim = "" Then
            TextBoxMileageminutes_45_46.Text = ""
        End If


        If TextBox_Rate_45_46.Text.Trim = "" <> True = True And TextBox_Amount_45_46.Text.Trim = "" <> True = True Then
            TextBoxMileageminutes_45_46.Text = Val(TextBox_Rate_45_46.Text) * Val(TextBox_Amount_45_46.Text)
        End If


    End Sub

    ''' <summary>
    ''' Rate times amount for pair 50/51, which is the second mileage input.
    ''' </summary>
    Private Sub CalculateAmount_50_51(ByVal e As System.Object, ByVal i As System.EventArgs) Handles TextBox_Amount_50_51.TextChanged, TextBox_Rate_50_51.TextChanged
        If TextBox_Rate_50_51.Text.Trim = "" = True Then
            TextBox_Amount_50_51.Text = ""
            TextBoxMinutesFor_50_51.Text = ""

        End If
        If TextBox_Rate_50_51.Text = "" Then
            TextBox_Amount_50_51.Text = ""
        End If
        If TextBox_Amount_50_51.Text.Trim = "" Then
            TextBoxMinutesFor_50_51.Text = ""
        End If

        If TextBox_Rate_50_51.Text.Trim = "" <> True = True And TextBox_Amount_50_51.Text.Trim = "" <> True = True Then
            TextBoxMinutesFor_50_51.Text = Val(TextBox_Rate_50_51.Text) * Val(TextBox_Amount_50_51.Text)
        End If
    End Sub


    ''' <summary>
    ''' The mileage total is the sum of the 45/46 and 50/51 products. Blank fields count as 0.
    ''' </summary>
    Private Sub CalculateMileageTotalMinutes(ByVal e As System.Object, ByVal i As System.EventArgs) Handles TextBoxMinutesFor_50_51.TextChanged, TextBoxMileageminutes_45_46.TextChanged
        TextBoxMileageminutesTotal_55_56_57.Text = Val(TextBoxMileageminutes_45_46.Text) + Val(TextBoxMinutesFor_50_51.Text)
    End Sub
    ''' <summary>
    ''' Enables the free-ride amount when any of the five leave checkboxes is checked. Otherwise it
    ''' unchecks seven related checkboxes and disables the amount. Only a change to
    ''' CheckBox_Other_Paid_Time_Off runs this handler, so the state of the other four boxes is read
    ''' only at that moment.
    ''' </summary>
    Private Sub EnableFreeRide(ByVal e As System.Object, ByVal i As System.EventArgs) Handles CheckBox_Other_Paid_Time_Off.CheckedChanged
        If CheckBox_Sick.Checked Or CheckBox_Bereavement.Checked Or CheckBox_Personal.Checked Or CheckBox_Jury_Duty.Checked Or CheckBox_Other_Paid_Time_Off.Checked Then
            TextBox_FreeRide_Amount.Enabled = True
        Else
            NoShow.Checked = False
            CheckBox_School_District.Checked = False
            No_ID.Checked = False
            CheckBox_Other.Checked = False
            CheckBox_AllStaff.Checked = False
            CheckBox_Teacher_Aid.Checked = False
            CheckBox_Driver.Checked = False
            TextBox_FreeRide_Amount.Enabled = False
        End If

    End Sub


    Private Sub CommandButton4861_Click(ByVal e As System.Object, ByVal i As System.EventArgs) Handles CommandButton4861.Click
        ' Generation is refused with a resource message unless isFromOpen is positive.
        If isFromOpen > 0 Then
            GenerateXML()
        Else
            Dim p As DialogResult = MessageBox.Show(GetMsgFromResource("ERR_NO_FORM_LOADED"), gv_StrApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '   Calls method to generate xml file using XMLWriter
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub GenerateXML()
        ' The PDF template must sit in the application's startup folder under this fixed name.
        Dim Template_path As String = System.Windows.Forms.Application.StartupPath & "\PAS303_ACRO.pdf"
        ' The temporary XML name carries a yyyyMMdd_HHmmss timestamp, so runs started in different
        ' seconds write to different files in the Temp subfolder.
        Dim strFileName As String = System.Windows.Forms.Application.StartupPath & "\Temp" & "\W23_ACFW_PROVIDER_" & DateTime.Now.ToString("yyyyMMdd_HHmmss") & ".XML"

        ' Calling DoEvents before and after Show lets the wait form paint before validation and
        ' XML writing block the UI thread.
        Application.DoEvents()
        Dim frmwait As New frm_wait
        frmwait.Show()
        Application.DoEvents()

        ' One writer object both validates and writes the file. Its ErrorSummary supplies the
        ' failure list shown below.
        Dim XMLWriter As New cls_GenerateXML_FormPAS3(Formtype, isFromOpen)
        ' The XML is written only when validation passes. A failed validation takes the Else
        ' branch and skips the PDF step.
        If XMLWriter.Validate() Then
            XMLWriter.GenerateXml(strFileName)
            frmwait.Close()
            Application.DoEvents()

            ' Only the non-demo build offers to save a PDF. The demo build shows frm_demoform
            ' instead, and its temporary XML is not deleted here.
            If gv_bdemo_version = False Then
                ' Bug no 102605- xml filename should be 180 days(e.g. W23_WJ01_PAS_1st_Q_16.xml)
                Dim objSaveDialogue As New SaveFileDialog
                objSaveDialogue.Title = GetMsgFromResource("FORM_SAVE_XML_TITLE")
                objSaveDialogue.Filter = GetMsgFromResource("FILTER_XML")
                ' The default file name is built from two resource strings with gv_StrProviderCode
                ' placed between them.
                objSaveDialogue.FileName = GetMsgFromResource("FORM_SAVE_XML_FILENAME") & gv_StrProviderCode & GetMsgFromResource("FORM_TYPE_PAS_FILENAME")
                If objSaveDialogue.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Bug No.103775 - File created from Provider Generation is password protected( invalid) when viewed in Appreader
                    Try
                        ' Fills the template with the temporary XML and writes the result to the
                        ' chosen path. Then the shell opens that file with its associated viewer.
                        AddNumberFieldsTopdf(Template_path, objSaveDialogue.FileName, strFileName)
                        Dim objProcess As Process = Process.Start(objSaveDialogue.FileName)
                        ' The temporary XML is deleted only after the PDF is written and opened.
                        ' If either step throws, the message is shown and the XML remains in Temp.
                        File.Delete(strFileName)
                    Catch ex As Exception
                        Dim p As DialogResult = MessageBox.Show(ex.Message)
                    End Try

                End If
            Else
                Dim frmfbdemo As New frm_demoform
                Dim p As DialogResult = frmfbdemo.ShowDialog()
                frmfbdemo = Nothing
            End If
        Else
            frmwait.Close()
            Application.DoEvents()
            ' The form closes before the validation summary appears, and the summary is shown
            ' modeless. Exit Sub skips the cleanup line at the end.
            Me.Close()
            Dim frmvalidateResult As New frm_Validationsumlist
            frmvalidateResult.Sendoption(GetMsgFromResource("ERR_TITLE"), XMLWriter.ErrorSummary)
            frmvalidateResult.Show()
            Exit Sub
        End If
        frmwait = Nothing
    End Sub

    ''' <summary>
    ''' Copies the template to a new PDF and loads the XML file into its XFA data, so the form's
    ''' fields show the generated values.
    ''' </summary>
    Private Sub AddNumberFieldsTopdf(ByVal templatePath As String, ByVal pdfpath As String, ByVal xmlpath As String)
        Dim reader = New PdfReader(templatePath)
        ' FileMode.Create overwrites an existing file at the chosen path. ChrW(0) keeps the
        ' template's PDF version, and False writes a full copy instead of an incremental update.
        Dim outStream As FileStream = Nothing
        Try
            outStream = New FileStream(pdfpath, FileMode.Create)
            Dim stamper = New PdfStamper(reader, outStream, ChrW(0), False)
            Dim form = stamper.AcroFields
            Dim xfaForm = form.Xfa
            xfaForm.FillXfaForm(xmlpath)

            ' Flattening is turned off, so the fields stay editable in the saved PDF.
            stamper.FormFlattening = False
            ' Closing the stamper writes and closes the output stream. The reader is closed after it
            ' because the stamper reads from it while writing.
            stamper.Close()
        Finally
            If outStream IsNot Nothing Then outStream.Close()
            reader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Computes facilities times staff per location into the total. An empty facilities box clears
    ''' only the staff count, while a box holding only spaces clears both the staff count and the
    ''' total.
    ''' </summary>
    Private Sub TextBoxNoofFacilities_2_2a_TextChanged(ByVal e As System.Object, ByVal i As System.EventArgs)

        If TextBoxNoofFacilities_2_2a.Text = "" Then
            TextBoxNoofStaffFacLocations.Text = ""
        ElseIf TextBoxNoofFacilities_2_2a.Text.Trim = "" Then
            TextBoxNoofStaffFacLocations.Text = ""
            TextBoxTotalStaffFacLocations.Text = ""
        End If

        ' A blank staff count always clears the total, whatever the facilities box holds.
        If TextBoxNoofStaffFacLocations.Text.Trim = "" Then
            TextBoxTotalStaffFacLocations.Text = ""
        End If

        ' The product is computed only when both boxes are non-blank. Example: 3 facilities and 4
        ' staff give 12.
        If TextBoxNoofFacilities_2_2a.Text.Trim.Length > 0 And TextBoxNoofStaffFacLocations.Text.Trim.Length > 0 Then
            TextBoxTotalStaffFacLocations.Text = Val(TextBoxNoofFacilities_2_2a.Text) * Val(TextBoxNoofStaffFacLocations.Text)
        End If

    End Sub

End Class
