Imports System.IO
Imports WebUtilCs.SignPDFNew
Imports WebUtilCs.PdfConverter
''' <summary>
''' Collects meeting details and turns them into a saved Word or PDF file. sendoption must run
''' before the form is shown: it stores dirId and loads ds_dir, the director DataSet that
''' fill_Director and getdindetail both read. Choosing a signer fills digisignby. Generate passes
''' the inputs and digisignby to ClsprintKmp, which returns a temporary document path. printdacument
''' then copies that file as Word, or converts it to PDF, optionally routing it through frm_PdfSign.
''' </summary>
Public Class Frm_PrintKmpvb
    ''' <summary>
    ''' Set only by sendoption and passed to the ClsprintKmp constructor, so it stays 0 if
    ''' sendoption was never called.
    ''' </summary>
    Private dirId As Integer
    Public Sub sendoption(ByVal dirnane As String, ByVal dirId As Integer)
        Me.lbl_dirName.Text = dirnane
        Me.dirId = dirId
        ' fill_cmbName must run first because fill_Director reads the ds_dir it loads. Setting
        ' SelectedIndex to 0 there raises SelectedIndexChanged, so digisignby is filled for the
        ' first director without any user action.
        fill_cmbName()
        fill_Director()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim tempFilename As String = ""
        Dim OBj As New ClsprintKmp(Me.dirId)
        ' The DateTimePicker controls themselves are passed, not their values. digisignby is empty
        ' when no signer is selected or no match is found.
        tempFilename = OBj.ReplaceRptInFrm("KMP", "KMP", Me.dt_meet, Me.Txt_resion.Text, Me.Txt_kmp.Text, _
                                                                                               Me.txt_ResoNo.Text, Me.Txt_date, Me.cmb_DigiSignBy.Text, digisignby)
        OBj = Nothing
        ' If no file comes back, the form stays open without a message.
        If System.IO.File.Exists(tempFilename) = True Then
            printdacument(tempFilename, "KMP")
            ' The form closes after printdacument returns, even if the user cancelled the save
            ' dialog.
            Me.Close()
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rname is only the default name offered in the save dialog.
    ''' </summary>
    Public Sub printdacument(ByVal tempdocfile As String, ByVal Rname As String)
        Dim objsave As New SaveFileDialog
        If (Me.rbn_word.Checked = True) Then
            objsave.Title = "Save"
            objsave.Filter = "Word Files(*.doc)|*.doc"
            objsave.FileName = Rname
            If objsave.ShowDialog = Windows.Forms.DialogResult.OK Then
                System.IO.File.Copy(tempdocfile, objsave.FileName, True)
                Dim prc As Diagnostics.Process = Diagnostics.Process.Start(objsave.FileName)
            End If
        Else
            objsave.Title = "Save"
            objsave.Filter = "PDF Files(*.Pdf)|*.PDF"
            objsave.FileName = Rname
            If objsave.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    If Me.chk_sign.Checked = False Then
                        ConvertWordToPdf(tempdocfile, objsave.FileName)
                        Dim prc As Diagnostics.Process = Diagnostics.Process.Start(objsave.FileName)
                    Else
                        ' Signing first writes the PDF to a uniquely named temporary file in the
                        ' startup folder. frm_PdfSign then produces the file the user chose, and
                        ' that file is opened only when IsProcessdone is True and the file exists.
                        Dim Pdfname As String = Application.StartupPath & "\xyz" & Guid.NewGuid.ToString & ".pdf"
                        Try
                            Dim ObjS As frm_PdfSign
                            If System.IO.File.Exists(Pdfname) = True Then
                                Try
                                    System.IO.File.Delete(Pdfname)
                                Catch ex As Exception
                                    ' If the stale file cannot be deleted, a fresh GUID name is
                                    ' used instead.
                                    Pdfname = Application.StartupPath & "\xyz" & Guid.NewGuid.ToString & ".pdf"
                                End Try
                            End If
                            ConvertWordToPdf(tempdocfile, Pdfname)
                            ObjS = New frm_PdfSign()
                            ObjS.SendOption(Pdfname, objsave.FileName, 2)

                            ObjS.ShowDialog
                            If ObjS.IsProcessdone = True Then
                                If System.IO.File.Exists(objsave.FileName) = True Then
                                    Diagnostics.Process.Start(objsave.FileName)
                                End If
                            End If
                            ObjS.Dispose()

                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            End If
        End If
        Return

    End Sub

    Dim ObjDir As W23ACBLL.DirectorMaster
    Dim ds_dir As DataSet
    Sub fill_cmbName()
        ObjDir = New W23ACBLL.DirectorMaster
        ds_dir = ObjDir.GetDirectorList(SignBy.Director)
        ObjDir = Nothing

    End Sub
    Private Sub fill_Director()
        Me.cmb_DigiSignBy.Items.Clear()
        Me.cmb_DigiSignBy.ItemData.Clear()
        Dim rw As DataRow
        If Not ds_dir Is Nothing Then
            If Not ds_dir.Tables(TB_DIRECTOR) Is Nothing Then
                For Each rw In ds_dir.Tables(TB_DIRECTOR).Rows
                    ' Items, ItemData and ItemData1 are filled in step, so one combo index
                    ' addresses the name, the Password value and the DirectorDin value; missing
                    ' values default to "0".
                    Me.cmb_DigiSignBy.Items.Add(StrConv(ConcatName(CStr(CheckNull(rw.Item("FirstName"), "")), CStr(CheckNull(rw.Item("MiddleName"), "")), CStr(CheckNull(rw.Item("LastName"), ""))), VbStrConv.ProperCase))
                    Me.cmb_DigiSignBy.ItemData.Add(CheckNull(rw.Item("Password"), "0"))
                    Dim num As Integer = Me.cmb_DigiSignBy.ItemData1.Add(CheckNull(rw.Item("DirectorDin"), "0"))
                Next
                If Me.cmb_DigiSignBy.Items.Count > 0 Then
                    Me.cmb_DigiSignBy.SelectedIndex = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selects rows of TB_DIRSIGN whose WHOS_ID equals pswd and returns the first row's Din. It
    ''' returns "" when the DataSet, the table or a matching row is missing. For example, a stored
    ''' value of "17" selects the row where WHOS_ID=17.
    ''' </summary>
    Private Function getdindetail(ByVal pswd As Integer) As String
        Dim mval As String = ""
        Dim row1() As DataRow
        If Not ds_dir Is Nothing Then
            If Not ds_dir.Tables(TB_DIRSIGN) Is Nothing Then
                row1 = ds_dir.Tables(TB_DIRSIGN).Select(WHOS_ID & "=" & pswd)
                If row1.Length > 0 Then
                    mval = CStr(CheckNull(row1(0).Item("Din"), ""))
                End If
            End If
        End If
        Return mval
    End Function
    Dim digisignby As String
    Private Sub cmb_DigiSignBy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_DigiSignBy.SelectedIndexChanged
        ' Cleared first so a removed selection leaves no stale value.
        digisignby = ""
        If Me.cmb_DigiSignBy.SelectedIndex >= 0 Then

            ' CInt needs a numeric stored value; the "0" default looks up WHOS_ID=0.
            digisignby = getdindetail(CInt(Me.cmb_DigiSignBy.ItemData(Me.cmb_DigiSignBy.SelectedIndex)))
        End If

    End Sub
    ''' <summary>
    ''' Only rbn_PDF is wired, but choosing Word unchecks PDF and raises this event too. chk_sign is
    ''' read only on the PDF path, so its value while disabled has no effect.
    ''' </summary>
    Private Sub rbn_word_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbn_PDF.CheckedChanged

        If Me.rbn_PDF.Checked = True Then
            Me.chk_sign.Enabled = True
        Else
            Me.chk_sign.Enabled = False
        End If
    End Sub
End Class
