Imports W23ACEntity
Imports W23ACBLL
Imports System.IO
''' <summary>
''' Builds one of several statutory documents, chosen by the document-type string a caller passes to
''' sendoption, and lets the user save it as Word or as a PDF that can be digitally signed.
''' sendoption stores the caller's values and fills the signing-director combo from the director
''' list it loads. Changing the combo selection looks up that director's name into cryid. The Print
''' button passes the resolution number, date, combo text and cryid to the report builder for the
''' chosen type, then hands the temporary file to printdacument for saving. sendoption must run
''' before the form is shown, because the Load handler reads doctyp.
''' </summary>
Public Class princhg

    ''' <summary>
    ''' Pickers from the first sendoption overload, passed to the constructors of most report
    ''' builders; the second overload never sets them.
    ''' </summary>
    Dim DTP1 As DateTimePicker
    Dim DTP2 As DateTimePicker
    ''' <summary>
    ''' Compared by exact string in btn_print_Click and the Load handler, so any spelling or case
    ''' difference makes Print do nothing.
    ''' </summary>
    Dim doctyp As String = ""
    Dim dsmd As DataSet
    Dim objmd As DirectorMaster
    ''' <summary>
    ''' The signing director's decrypted name, kept in step with the combo selection by
    ''' cmb_DigiSignBy_SelectedIndexChanged.
    ''' </summary>
    Dim cryid As String = ""
    ''' <summary>
    ''' Used only by the Board Meeting Minutes branch.
    ''' </summary>
    Dim certid As Integer = 0
    ''' <summary>
    ''' These values from the second overload reach only the ClsdirReport constructor, for the
    ''' "Regester of Director" branch.
    ''' </summary>
    Dim memberid As Integer = 0
    Dim CategoryId As Integer = 0
    Dim applicationId As Integer = 0
    Dim Dateofthemeeting As String
    Dim dateofthebcomeeting As String
    Dim datesect As String
    Dim noaweronearning As String
    Dim nondirectors As String
    Dim noshareheld As String
    Dim recorddatefordividen As String
    Dim cessiondate As String
    ''' <summary>
    ''' DataFill must run before fill_md, because fill_md reads the dataset that DataFill loads.
    ''' </summary>
    Sub sendoption(ByVal frmtype As String, ByVal dt As DateTimePicker, ByVal dt1 As DateTimePicker)
        DTP1 = dt
        DTP2 = dt1
        doctyp = frmtype
        DataFill()
        fill_md()
    End Sub
    ''' <summary>
    ''' Only certid and the ClsdirReport values are stored here; every parameter after frmtype is
    ''' optional.
    ''' </summary>
    Sub sendoption(ByVal frmtype As String, Optional ByVal ceti As Integer = 0, Optional ByVal memId As Integer = 0, Optional ByVal cateId As Integer = 0, Optional ByVal appId As Integer = 0, Optional ByVal dateminor As String = "", Optional ByVal datebcom As String = "", Optional ByVal datesect As String = "", Optional ByVal naowenerpar As String = "", Optional ByVal dnontirecpar As String = "", Optional ByVal noshrepar As String = "", Optional ByVal recodlinepar As String = "", Optional ByVal dcessionpar As String = "")
        certid = ceti
        doctyp = frmtype
        memberid = memId
        CategoryId = cateId
        applicationId = appId
        Dateofthemeeting = dateminor
        dateofthebcomeeting = datebcom
        Me.datesect = datesect
        noaweronearning = naowenerpar
        nondirectors = dnontirecpar
        noshareheld = noshrepar
        recorddatefordividen = recodlinepar
        cessiondate = dcessionpar
        DataFill()
        fill_md()
    End Sub
    ''' <summary>
    ''' Each branch asks its builder for a temporary document path and closes the form only if that
    ''' file exists, so a failed build leaves the form open for another try. A doctyp that matches
    ''' no branch does nothing.
    ''' </summary>
    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click
        Dim objcreply As Clschar
        Dim docfile As String = ""
        If doctyp = "Letter of Approval to Use DSC" Then
            objcreply = New Clschar(DTP1, DTP2)
            docfile = objcreply.ReplaceRptInFrm("princhg", "princhg", txt_ResoNo.Text, Txt_date, cmb_DigiSignBy.Text, cryid)
            objcreply = Nothing
            If File.Exists(docfile) Then
                printdacument(docfile, "Appintment letter")
                Me.Close()
            End If

        ElseIf doctyp = "E-Filing" Then
            Dim objrs As Clsprntcontract
            objrs = New Clsprntcontract(DTP1, DTP2)
            docfile = objrs.ReplaceRptInFrm("princonsenttobecom", "princonsenttobecom", txt_ResoNo.Text, Txt_date, cmb_DigiSignBy.Text, cryid)
            objrs = Nothing
            If File.Exists(docfile) Then
                printdacument(docfile, "Consent to act as Statutory auditor")
                Me.Close()
            End If
        ElseIf doctyp = "Investment Committee Minutes" Then
            Dim objrs As ClsInvest
            objrs = New ClsInvest(DTP1, DTP2)
            docfile = objrs.ReplaceRptInFrm("InvCat", "InvCat", txt_ResoNo.Text, Txt_date, cmb_DigiSignBy.Text, cryid)
            objrs = Nothing
            If File.Exists(docfile) Then
                printdacument(docfile, "Investment_Committee_Minutes")
                Me.Close()
            End If
        ElseIf doctyp = "Loan & Advances Minutes" Then
            Dim objrs As Clsloan
            objrs = New Clsloan(DTP1, DTP2)
            docfile = objrs.ReplaceRptInFrm("loan", "loan", txt_ResoNo.Text, Txt_date, cmb_DigiSignBy.Text, cryid)
            objrs = Nothing
            If File.Exists(docfile) Then
                printdacument(docfile, "Loan_and_Advances_Committee_Minutes")
                Me.Close()
            End If
        ElseIf doctyp = "CSR Minutes" Then
            Dim objcsr As Clssh2
            objcsr = New Clssh2(DTP1, DTP2)
            docfile = objcsr.ReplaceRptInFrm("shmdetails9", "shmdetails9", txt_ResoNo.Text, Txt_date, cmb_DigiSignBy.Text, cryid)
            objcsr = Nothing
            If File.Exists(docfile) Then
                printdacument(docfile, "CSR Minutes")
                Me.Close()
            End If
        ElseIf doctyp = "Third Party Payment Minutes" Then
            Dim objpty As Clssh6
            objpty = New Clssh6(DTP1, DTP2)
            ' Only this branch passes dt_special, which is why the Load handler enables that
            ' picker just for this type.
            docfile = objpty.ReplaceRptInFrm("shmdetails3", "shmdetails3", txt_ResoNo.Text, Txt_date, cmb_DigiSignBy.Text, cryid, dt_special)
            objpty = Nothing
            If File.Exists(docfile) Then
                printdacument(docfile, "Third Party Payment Minutes")
                Me.Close()
            End If

        ElseIf doctyp = "IndoBhutan Bank Minutes" Then
            Dim objind As Clssh10
            objind = New Clssh10(DTP1, DTP2)
            docfile = objind.ReplaceRptInFrm("shmdetails10", "shmdetails10", txt_ResoNo.Text, Txt_date, cmb_DigiSignBy.Text, cryid)
            objind = Nothing
            If File.Exists(docfile) Then
                printdacument(docfile, "IndoBhutan Bank Minutes")
                Me.Close()
            End If
        ElseIf doctyp = "Audit Committee Minutes" Then
            Dim objaud As ClsSh3
            objaud = New ClsSh3(DTP1, DTP2)
            docfile = objaud.ReplaceRptInFrm("shmdetails4", "shmdetails4", txt_ResoNo.Text, Txt_date, cmb_DigiSignBy.Text, cryid)
            objaud = Nothing
            If File.Exists(docfile) Then
                printdacument(docfile, "Audit Committee Minutes")
                Me.Close()
            End If
            'Board Meeting Minutes
        ElseIf doctyp = "Board Meeting Minutes" Then
            Dim objrgn As ClsRegTrans
            objrgn = New ClsRegTrans()
            ' This builder takes no pickers but does take certid.
            docfile = objrgn.ReplaceRptInFrm("ram", "ram", txt_ResoNo.Text, Txt_date, cmb_DigiSignBy.Text, cryid, certid)
            objrgn = Nothing
            If File.Exists(docfile) Then
                printdacument(docfile, "Board Meeting Minutes")
                Me.Close()
            End If
        ElseIf doctyp = "Regester of Director" Then
            Dim diraa As ClsdirReport
            ' The constructor receives all the values stored by the second sendoption overload.
            diraa = New ClsdirReport(memberid, CategoryId, applicationId, Dateofthemeeting, dateofthebcomeeting, datesect, noaweronearning, nondirectors, noshareheld, recorddatefordividen, cessiondate)
            docfile = diraa.ReplaceRptInFrm("regdir", "regdir", txt_ResoNo.Text, Txt_date, cmb_DigiSignBy.Text, cryid)
            diraa = Nothing
            If File.Exists(docfile) Then
                printdacument(docfile, "Regester_Of_Director")
                Me.Close()
            End If
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' rname becomes the suggested file name in the gstrSaveFilepath folder; the dialog filter
    ''' decides the extension. If the dialog is cancelled, nothing is saved or opened.
    ''' </summary>
    Sub printdacument(ByVal tempdocfile As String, ByVal rname As String)
        Dim saveFileDialog1 As Windows.Forms.SaveFileDialog = New SaveFileDialog
        If rbn_word.Checked = True Then
            saveFileDialog1.Title = "Save PDF File"
            saveFileDialog1.Filter = "Microsoft Word Files|*.doc;*.docx"
            saveFileDialog1.FileName = gstrSaveFilepath & "\" & rname
            If (saveFileDialog1.ShowDialog() = DialogResult.OK) Then
                ' Overwrites any existing file at the chosen path, then opens it with the program
                ' Windows associates with its extension.
                File.Copy(tempdocfile, saveFileDialog1.FileName, True)
                System.Diagnostics.Process.Start(saveFileDialog1.FileName)
            End If
        Else
            saveFileDialog1.Title = "Save PDF File"
            saveFileDialog1.Filter = "Adobe Acrobat Files|*.pdf"
            saveFileDialog1.FileName = gstrSaveFilepath & "\" & rname
            Dim wordfilepath1 As String
            If (saveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Try
                    ' chk_sign is read only in this PDF branch, so its state does not matter when
                    ' Word is chosen.
                    If chk_sign.Checked = False Then
                        WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, saveFileDialog1.FileName)
                        System.Diagnostics.Process.Start(saveFileDialog1.FileName)
                    Else
                        Try
                            ' The unsigned PDF goes to a temporary file named by a new GUID under
                            ' the DigiSign folder, and the signing form writes its output to the
                            ' path the user chose.
                            wordfilepath1 = Application.StartupPath & "\DigiSign\" & Guid.NewGuid().ToString() & ".pdf"
                            ' If a file with that name already exists, it is deleted; if the
                            ' delete throws, another GUID name is used instead.
                            If File.Exists(wordfilepath1) = True Then

                                Try
                                    File.Delete(wordfilepath1)

                                Catch ex As Exception
                                    wordfilepath1 = Application.StartupPath & "\DigiSign\" & Guid.NewGuid().ToString() & ".pdf"

                                End Try
                            End If

                            WebUtilCs.PdfConverter.ConvertWordToPdf(tempdocfile, wordfilepath1)
                            Dim digisign As New WebUtilCs.SignPDFNew.frm_PdfSign
                            digisign.SendOption(wordfilepath1, saveFileDialog1.FileName, 0)
                            Dim fileSign As System.Windows.Forms.DialogResult
                            fileSign = digisign.ShowDialog()
                            ' The signed file is opened only when the signing form reports it
                            ' finished and the output file exists. A cancelled signing opens
                            ' nothing.
                            If digisign.IsProcessdone = True Then

                                If File.Exists(saveFileDialog1.FileName) = True Then
                                    System.Diagnostics.Process.Start(saveFileDialog1.FileName)
                                End If

                            End If
                            digisign.Dispose()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Save PDF File", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Save PDF File", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the director list for the current client into dsmd. Both the MemberShipList table,
    ''' which fills the combo, and the RequestList table, which getcreateby searches, come from this
    ''' one dataset.
    ''' </summary>
    Private Sub DataFill()
        'fill DataTable
        objmd = New DirectorMaster
        dsmd = objmd.GetDirectorList(gstrclient)
        objmd = Nothing
    End Sub
    ''' <summary>
    ''' Items, ItemData and ItemData1 are filled in the same loop, so one index names the same
    ''' director in all three lists; the handlers depend on that.
    ''' </summary>
    Private Sub fill_md()
        cmb_DigiSignBy.Items.Clear()
        cmb_DigiSignBy.ItemData.Clear()
        If dsmd IsNot Nothing Then
            If dsmd.Tables("MemberShipList") IsNot Nothing Then
                For Each drw As DataRow In dsmd.Tables("MemberShipList").Rows
                    ' The three decrypted name parts are joined by GetFullName and put in proper
                    ' case, so "ABC DEF" is shown as "Abc Def".
                    Dim ist As Integer = cmb_DigiSignBy.Items.Add(StrConv(GetFullName(CStr(Decrypt(drw("Mem_FName"), "<name-decrypt-key>")), CStr(Decrypt(drw("Mem_MName"), "<name-decrypt-key>")), CStr(Decrypt(drw("Mem_LName"), "<name-decrypt-key>"))), VbStrConv.ProperCase))
                    cmb_DigiSignBy.ItemData.Add(Decrypt(drw("Mem_ID"), "<id-decrypt-key>"))
                    ' ItemData1 holds the decrypted DIR_Key that getcreateby looks up when the
                    ' selection changes.
                    Dim ady As Integer = cmb_DigiSignBy.ItemData1.Add(Decrypt(drw("DIR_Key"), "<id-decrypt-key>"))
                Next
                ' Preselects the first director when the list is not empty; with no rows, no
                ' director is selected.
                If cmb_DigiSignBy.Items.Count > 0 Then
                    cmb_DigiSignBy.SelectedIndex = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the decrypted nameofdirector from the first RequestList row whose Dir_Key matches
    ''' itm. For itm = 12, the filter is "Dir_Key = 12". Returns "" when there is no dataset, no
    ''' table or no matching row.
    ''' </summary>
    Private Function getcreateby(ByVal itm As Integer) As String
        getcreateby = ""
        If dsmd IsNot Nothing Then
            If dsmd.Tables("RequestList") IsNot Nothing Then
                Dim dwr() As DataRow = dsmd.Tables("RequestList").Select("Dir_Key = " & itm)
                If dwr.Length > 0 Then
                    getcreateby = Decrypt(dwr(0)("nameofdirector"), "<name-decrypt-key>")
                End If
            End If
        End If
    End Function
    Private Sub cmb_DigiSignBy_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_DigiSignBy.SelectedIndexChanged
        ' Cleared first, so a cleared selection (index -1) leaves no stale name from an earlier
        ' choice.
        cryid = ""
        If cmb_DigiSignBy.SelectedIndex >= 0 Then
            cryid = getcreateby(cmb_DigiSignBy.ItemData1(cmb_DigiSignBy.SelectedIndex))
        End If
    End Sub

    ''' <summary>
    ''' Signing applies only to PDF output, so the checkbox is enabled only while PDF is selected.
    ''' Disabling it does not clear its checked state.
    ''' </summary>
    Private Sub rbn_PDF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbn_PDF.CheckedChanged
        If rbn_PDF.Checked = True Then
            chk_sign.Enabled = True
        Else
            chk_sign.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The special-resolution date is used only by the Third Party Payment branch, so the picker
    ''' and its red asterisk appear only for that type.
    ''' </summary>
    Private Sub princhg_load1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If doctyp = "Third Party Payment Minutes" Then
            dt_special.Enabled = True
            Label3.Visible = True
        Else
            dt_special.Enabled = False
            Label3.Visible = False
        End If
    End Sub
End Class
