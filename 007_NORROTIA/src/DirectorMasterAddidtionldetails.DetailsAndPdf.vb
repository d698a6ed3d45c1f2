Imports System.IO

Imports iTextSharp.text.pdf

Partial Public Class DirectorMasterAddidtionldetails
    Inherits System.Windows.Forms.Form

    Dim obj As W23ACBLL.DirectorMaster
    ''' <summary>
    ''' Holds the data set that FillDetails loads. cmbtitlefilltxtbox reads its Ind_Title table
    ''' later, so the address copy does nothing until FillDetails has run with intSlno above zero.
    ''' </summary>
    Dim dsadd As DataSet
    ''' <summary>
    ''' This file only reads dscountry, through getcountryname. When it is Nothing, that lookup
    ''' returns an empty string and dgpincode is blanked.
    ''' </summary>
    Dim dscountry As DataSet

    ''' <summary>
    ''' The record key for the whole form. FillDetails loads only when it is above zero, and
    ''' GenerateForm passes it to cls_Dir3 to build the XML.
    ''' </summary>
    Dim intSlno As Integer
    ''' <summary>
    ''' FillDetails sets this from the Istatename column. btnGenerate_Click takes a value above zero
    ''' to mean the details were saved, so an unloaded form cannot generate. addstate does not reset
    ''' it, so Generate still works after Clear.
    ''' </summary>
    Dim vintSubCategorySlNo As Integer
    Dim vintCategorySlNo As Integer
    Dim blnselchangcmb As Boolean
    ''' <summary>
    ''' Holds the Pincode value of the loaded row, or 0 when that value is not above zero. addstate
    ''' also puts it back to 0.
    ''' </summary>
    Dim vintcode As Integer

    ''' <summary>
    ''' Fills the form in two passes from dsadd. First the single Name column of View_DirName is
    ''' split into name parts as a fallback. Then view_addstate supplies the address, declarations,
    ''' country and its own name columns, overwriting the fallback when they hold text.
    ''' </summary>
    Private Sub FillDetails()

        Dim firstName As String = ""
        Dim middleName As String = ""
        Dim lastName As String = ""
        Dim yourName As String = ""
        Dim str() As String

        ' With no positive key nothing is loaded, and the controls keep their current contents.
        If intSlno > 0 Then
            obj = New W23ACBLL.DirectorMaster
            dsadd = obj.Getdetailadd(intSlno, vUId)

            yourName = ""
            If Not dsadd.Tables("View_DirName") Is Nothing Then

                If dsadd.Tables("View_DirName").Rows.Count > 0 Then

                    ' The Flag value is compared trimmed and case-insensitively. "Individual" or a
                    ' blank flag lets the name be parsed; any other flag leaves the name boxes as
                    ' they were.
                    If objEncrypDecrypt.DecrytWord(dsadd.Tables("View_DirName").Rows(0)("Flag"), "<string-key>").ToString.Trim.ToLower() = ("Individual").ToLower() Or objEncrypDecrypt.DecrytWord(dsadd.Tables("View_DirName").Rows(0)("Flag"), "<string-key>").ToString.Trim = "" Then

                        yourName = objEncrypDecrypt.DecrytWord(dsadd.Tables("View_DirName").Rows(0)("Name"), "<string-key>").ToString.Trim()

                        If yourName.Trim.Length > 0 Then

                            ' The split is on a single space, so doubled spaces give empty parts
                            ' that still count. For example "A  B" gives three parts "A", "", "B",
                            ' so B lands in the surname box. "A B" puts B in the middle-name box
                            ' and leaves the surname blank. Four or more parts blank all three.
                            str = yourName.Split(CChar(" "))
                            ' str(0) ==> firstname
                            'str(1)==>middlename 
                            'str(2)==>lastname

                            If str.Length = 2 Then
                                firstName = str(0)
                                middleName = str(1)

                            ElseIf str.Length = 3 Then
                                firstName = str(0)
                                middleName = str(1)
                                lastName = str(2)

                            ElseIf str.Length = 1 Then
                                firstName = str(0)

                            Else
                                firstName = ""
                                middleName = ""
                                lastName = ""

                            End If

                            ' These boxes are written now, but the view_addstate block below may
                            ' overwrite them.
                            Me.TextBox1.Text = firstName
                            Me.cmb_snide.Text = middleName
                            Me.TextBox47.Text = lastName

                        End If
                    End If

                End If
            End If

            If Not dsadd Is Nothing Then
                If Not dsadd.Tables("view_addstate") Is Nothing Then

                    If dsadd.Tables("view_addstate").Rows.Count > 0 Then
                        TextBox6.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("StateName"), "<string-key>").ToString.Trim()
                        ' Each coded declaration column is compared with small numbers, and each
                        ' match ticks one checkbox. These lines only ever set Checked to True, so
                        ' a box ticked earlier stays ticked; unticking is left to addstate.
                        If objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("Address"), "<number-key>") = 2 Then
                            chkcor.Checked = True
                        Else
                            If objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("Address"), "<number-key>") = 3 Then
                                CheckBox3.Checked = True
                            End If
                        End If
                        ' Policeclear values 2, 3 and 4 tick CheckBox1, CheckBox2 and CheckBox10.
                        ' Ticking 2 or 10 fires their handlers, which disable the other one.
                        If objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("Policeclear"), "<number-key>") = 2 Then
                            CheckBox1.Checked = True
                        Else
                            If objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("Policeclear"), "<number-key>") = 3 Then
                                CheckBox2.Checked = True
                            Else
                                If objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("Policeclear"), "<number-key>") = 4 Then
                                    CheckBox10.Checked = True
                                End If
                            End If
                        End If

                        ' In WinForms, ticking CheckBox4 from code raises its CheckedChanged
                        ' handler. When cmbtitle has a selection, that copies the Ind_Title
                        ' address. The address lines further down then overwrite that copy with
                        ' the view_addstate values.
                        If objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("PoliceCase"), "<number-key>") = 2 Then
                            CheckBox4.Checked = True
                        Else
                            If objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("PoliceCase"), "<number-key>") = 3 Then
                                CheckBox5.Checked = True
                            End If
                        End If

                        If objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("DefaulerRBI"), "<number-key>") = 2 Then
                            CheckBox6.Checked = True
                        Else
                            If objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("DefaulerRBI"), "<number-key>") = 3 Then
                                CheckBox7.Checked = True
                            End If
                        End If

                        TxtLand.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("LandMark"), "<string-key>").ToString().Trim()
                        txtflatno.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("FlatNo"), "<string-key>").ToString().Trim()
                        txtflatname.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("FlatName"), "<string-key>").ToString().Trim()
                        ' The Floor column fills txtpincode. The pincode that is a number is
                        ' handled separately below through dgpincode.
                        txtpincode.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("Floor"), "<string-key>").ToString().Trim()
                        TxtBldgName.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("BldgName"), "<string-key>").ToString().Trim()
                        txtBNo.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("BldgNo"), "<string-key>").ToString().Trim()
                        TxtBSN.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("BldgSubName"), "<string-key>").ToString().Trim()
                        TxtStreet.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("Street"), "<string-key>").ToString().Trim()

                        ' A FAdd value of 2 fixes the country to getcountrycode(2) and takes the
                        ' dial code from CountryName read as a number. Any other FAdd value picks
                        ' the country itself, and CountryName goes into TxtCode as text.
                        ' cmbtitlefilltxtbox repeats this rule, so change both together.
                        If objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("FAdd"), "<number-key>") = 2 Then
                            cmbcountry.Text = dobj.getcountrycode(2)
                            TxtCode.Text = dobj.getdialcode(CInt(objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("CountryName"), "<number-key>")))
                        Else
                            cmbcountry.Text = dobj.getcountrycode(CInt(objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("FAdd"), "<number-key>")))
                            TxtCode.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("CountryName"), "<string-key>").ToString.Trim()

                        End If
                        ' CInt raises an exception if these columns do not decode to numbers. That
                        ' stops the rest of the load, leaving the name and pincode steps undone.
                        vintCategorySlNo = CInt(objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("CountryName"), "<number-key>"))
                        vintSubCategorySlNo = CInt(objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("Istatename"), "<number-key>"))
                        ' The row's own name columns replace the parsed name, even with blanks;
                        ' the check at the end restores the parsed name in that case.
                        Me.TextBox1.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("Fname"), "<string-key>").ToString().Trim()
                        Me.cmb_snide.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("Mname"), "<string-key>").ToString().Trim()
                        Me.TextBox47.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("Surname"), "<string-key>").ToString().Trim()

                        ' Only a positive Pincode is looked up. Otherwise dgpincode keeps its text
                        ' and just vintcode becomes 0.
                        If objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("Pincode"), "<number-key>") > 0 Then
                            dgpincode.Text = Me.getcountryname(CInt(objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("Pincode"), "<number-key>")))
                            vintcode = CInt(objEncrypDecrypt.DecrytWord(dsadd.Tables("view_addstate").Rows(0)("Pincode"), "<number-key>"))
                        Else

                            vintcode = 0

                        End If
                        ' A non-empty stored first name sets blnselchangcmb. If it is blank but
                        ' View_DirName gave a first part, the parsed name comes back. For example,
                        ' a blank Fname with Name "A B" shows A, B and an empty surname.
                        If TextBox1.Text.Trim.Length > 0 Then
                            blnselchangcmb = True
                        ElseIf firstName.Trim.Length > 0 Then

                            Me.TextBox1.Text = firstName
                            Me.cmb_snide.Text = middleName
                            Me.TextBox47.Text = lastName
                        End If

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up a display name by id with DataTable.Select. An id of 5 builds the filter
    ''' "Country_Slno=5", and the first matching row's Name column is returned. A missing data set,
    ''' table or match returns "".
    ''' </summary>
    Private Function getcountryname(ByVal intid As Integer) As String
        Dim strname As String = ""
        If Not dscountry Is Nothing Then
            If Not dscountry.Tables("Country") Is Nothing Then
                Dim ddr() As DataRow
                ddr = dscountry.Tables("Country").Select("Country_Slno=" & CStr(intid))
                If ddr.Count() > 0 Then
                    strname = CStr(objEncrypDecrypt.DecrytWord(ddr(0)("Name"), "<string-key>"))
                End If
            End If
        End If
        Return strname
    End Function

    ''' <summary>
    ''' Puts the whole form back into a blank entry state: address, name and declaration boxes are
    ''' cleared, Save is enabled, cmbstate is disabled, and blnselchangcmb and vintcode are reset.
    ''' </summary>
    Private Sub addstate()
        TextBox6.Text = ""
        TxtLand.Text = ""
        txtflatno.Text = ""
        txtflatname.Text = ""

        chkcor.Checked = False
        CheckBox3.Checked = False
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox10.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        TxtCode.Text = ""
        txtpincode.Text = ""
        TxtBldgName.Text = ""
        txtBNo.Text = ""
        TxtLocality.Text = ""
        cmbcountry.Text = ""
        TxtCode.Text = ""
        TxtBSN.Text = ""
        TxtStreet.Text = ""
        TextBox1.Text = ""
        cmb_snide.Text = ""
        TextBox47.Text = ""

        Button1.Text = "Save"
        Button1.Enabled = True
        cmbstate.Enabled = False
        blnselchangcmb = False
        vintcode = 0

    End Sub

    ''' <summary>
    ''' Clears only the address fields. Name, state, declaration boxes and cmbstate are left alone,
    ''' so the CheckBox4 handler can undo a copied address without losing other input.
    ''' </summary>
    Private Sub clearaddress()
        TxtLand.Text = ""
        txtflatno.Text = ""
        txtflatname.Text = ""
        TxtCode.Text = ""
        txtpincode.Text = ""
        TxtBldgName.Text = ""
        txtBNo.Text = ""
        cmbcountry.Text = ""
        TxtCode.Text = ""
        TxtBSN.Text = ""
        TxtStreet.Text = ""
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
        addstate()
    End Sub

    ''' <summary>
    ''' Passes an empty pincode box. A non-empty box that is not validated shows the vttpincode
    ''' warning, takes focus and returns False. Any exception is swallowed and also gives False.
    ''' </summary>
    Private Function chkpincode() As Boolean
        Dim blnresult As Boolean = False
        Try
            If txtpincode.Text.Trim.Length > 0 AndAlso Not txtpincode.IsValidated Then

                MessageBox.Show(vttpincode, vMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtpincode.Focus()
                Return blnresult
            End If

            blnresult = True
        Catch ex As Exception

        End Try
        Return blnresult
    End Function

    ''' <summary>
    ''' Does nothing while cmbtitle has no selection. Ticking copies the Ind_Title address and lets
    ''' cmbstate be used; unticking clears the address and disables cmbstate again.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If cmbtitle.SelectedIndex >= 0 Then
            If CheckBox4.Checked Then
                cmbtitlefilltxtbox()
                cmbstate.Enabled = True
            Else
                clearaddress()
                cmbstate.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the first Ind_Title row into the address boxes, using the same FAdd country rule as
    ''' FillDetails. It does nothing when dsadd or the table is missing or the table is empty.
    ''' </summary>
    Private Sub cmbtitlefilltxtbox()
        If Not dsadd Is Nothing Then
            If Not dsadd.Tables("Ind_Title") Is Nothing Then

                If dsadd.Tables("Ind_Title").Rows.Count > 0 Then

                    TxtLand.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("Ind_Title").Rows(0)("LandMark"), "<string-key>").ToString().Trim()
                    txtflatno.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("Ind_Title").Rows(0)("FlatNo"), "<string-key>").ToString().Trim()
                    txtflatname.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("Ind_Title").Rows(0)("FlatName"), "<string-key>").ToString().Trim()
                    txtpincode.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("Ind_Title").Rows(0)("Floor"), "<string-key>").ToString().Trim()
                    TxtBldgName.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("Ind_Title").Rows(0)("BldgName"), "<string-key>").ToString().Trim()
                    txtBNo.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("Ind_Title").Rows(0)("BldgNo"), "<string-key>").ToString().Trim()
                    TxtBSN.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("Ind_Title").Rows(0)("BldgSubName"), "<string-key>").ToString().Trim()
                    TxtStreet.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("Ind_Title").Rows(0)("Street"), "<string-key>").ToString().Trim()

                    If objEncrypDecrypt.DecrytWord(dsadd.Tables("Ind_Title").Rows(0)("FAdd"), "<number-key>") = 2 Then
                        cmbcountry.Text = dobj.getcountrycode(2)
                        TxtCode.Text = dobj.getdialcode(CInt(objEncrypDecrypt.DecrytWord(dsadd.Tables("Ind_Title").Rows(0)("CountryName"), "<number-key>")))
                    Else
                        cmbcountry.Text = dobj.getcountrycode(CInt(objEncrypDecrypt.DecrytWord(dsadd.Tables("Ind_Title").Rows(0)("FAdd"), "<number-key>")))
                        TxtCode.Text = objEncrypDecrypt.DecrytWord(dsadd.Tables("Ind_Title").Rows(0)("CountryName"), "<string-key>").ToString.Trim()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Generation needs a saved record, shown by vintSubCategorySlNo above zero. In demo mode
    ''' frm_demoform opens modally in its place.
    ''' </summary>
    Private Sub btnGenerate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        If vintSubCategorySlNo > 0 Then
            If Not vblnDemo Then
                GenerateForm()
            Else
                Dim objdemo As New frm_demoform
                objdemo.ShowDialog()
                objdemo = Nothing
            End If
        Else
            MessageBox.Show("Please save the details first.", vMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' The template is DIR3.pdf in the startup folder. The XML gets a 14-digit
    ''' day-month-year-hour-minute-second name there, so two runs within one second share a file.
    ''' This code never deletes that XML.
    ''' </summary>
    Private Sub GenerateForm()
        Dim objwait As frm_wait
        Dim objdir As cls_Dir3
        Dim strtemplate As String = Application.StartupPath & "\DIR3.pdf"
        Dim strxml As String = Application.StartupPath & "\" & DateTime.Now.ToString("ddMMyyyyHHmmss") & ".xml"
        ' The DoEvents calls let the wait form paint before the blocking validation and XML work,
        ' and let it vanish before the save dialog opens.
        Application.DoEvents()
        objwait = New frm_wait
        objwait.Show()
        Application.DoEvents()
        objdir = New cls_Dir3(intSlno)
        Dim sfd As SaveFileDialog
        ' A failed Validate only closes the wait form; no file is written.
        If objdir.Validate() Then
            objdir.GenerateXml(strxml)
            objwait.Close()
            Application.DoEvents()
            sfd = New SaveFileDialog
            sfd.Title = "Save Form"
            sfd.Filter = "PDF Files (*.pdf)|*.pdf"
            sfd.FileName = "DIR3_" & vCompanyName & ".pdf"
            If sfd.ShowDialog() = DialogResult.OK Then
                ' Errors from filling or opening the PDF are shown as a message. Process.Start
                ' opens the saved file with its default viewer.
                Try
                    FillPdf(strtemplate, sfd.FileName, strxml)
                    Process.Start(sfd.FileName)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        Else
            objwait.Close()
        End If
        objwait = Nothing
    End Sub

    ''' <summary>
    ''' Stamps the XML data into the XFA template and writes the result to strfile, leaving the
    ''' template file unchanged.
    ''' </summary>
    Private Sub FillPdf(ByVal strtemplate As String, ByVal strfile As String, ByVal strxml As String)
        Dim fields As AcroFields
        Dim reader As New PdfReader(strtemplate)
        Dim stamper As PdfStamper
        ' The null version character keeps the template's PDF version. The final True makes
        ' iTextSharp append changes as an incremental update, so the original XFA form bytes are
        ' kept.
        Dim outStream As FileStream = Nothing
        Try
            outStream = New FileStream(strfile, FileMode.Create)
            stamper = New PdfStamper(reader, outStream, ChrW(0), True)
            fields = stamper.AcroFields
            Dim xfa As XfaForm = fields.Xfa
            ' Reads the XML file at that path and merges it into the form's XFA data.
            xfa.FillXfaForm(strxml)
            ' Flattening stays off: a stamper in append mode can't flatten (it throws on Close).
            stamper.FormFlattening = False
            ' The stamper is closed before the reader because it still reads the template pages while
            ' writing. Closing it also closes the output file stream.
            stamper.Close()
        Finally
            If outStream IsNot Nothing Then outStream.Close()
            reader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' CheckBox2 and CheckBox10 exclude each other: ticking one disables the other, and unticking
    ''' enables it again.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            CheckBox10.Enabled = False
        Else
            CheckBox10.Enabled = True
        End If
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked Then
            CheckBox2.Enabled = False
        Else
            CheckBox2.Enabled = True
        End If
    End Sub
End Class
