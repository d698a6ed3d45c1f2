Imports WebControl
Partial Public Class frmdtsdirector

    Public Sub sendoption()

    End Sub

#Region "Intilization of frmdtsdirector"

    ''' <summary>
    ''' Holds the FORMSVERSIONNO value stored in CmbdirName.ItemData for the selected director, so
    ''' it is a version key rather than a calendar year; it stays 0 until a director is picked, and
    ''' btn_save_Click compares it with NODATA to tell whether one has been picked.
    ''' </summary>
    Dim intYear As Integer
    Dim blnWaitFormVisible As Boolean

    ''' <summary>
    ''' Shared by the loaders and fillers below: every Getdata call replaces objDirMasterds, so the
    ''' helpers that read its DIRSUMMARY and DESIGNATION tables see whatever the last fetch
    ''' returned.
    ''' </summary>
    Dim objDirMaster As W23ACBLL.DirectorMaster
    Dim objDirMasterds, objDirsum As DataSet
    Dim objForm As W23ACBLL.FormNoINC_BLL
    ''' <summary>
    ''' fldAutoId of the DIRSUMMARY row last copied into the controls, or 0 when no director is
    ''' selected; Adddirectordetails sends it as the record Id.
    ''' </summary>
    Dim TxtId As Integer
    Dim objWaitform As frm_wait

    Dim objException As BrasatiaException.BrasatiaException
#End Region

#Region "Method"

    ''' <summary>
    ''' The business object is created for the single fetch and released straight after, so a later
    ''' save must create its own instance before Adddirectordetails runs.
    ''' </summary>
    Private Sub Getdata(ByVal intYear As Integer)
        objForm = New W23ACBLL.FormNoINC_BLL
        objDirMasterds = objForm.GetFrom_dirlist(gCompId, intYear)
        objForm = Nothing


    End Sub

    Private Sub Loaddirname()

        ' Items and ItemData are filled in pairs so that the same index finds a director's display
        ' text and its version key; both lists are emptied together to keep that pairing.
        CmbdirName.ItemData.Clear()
        CmbdirName.Items.Clear()

        Dim strValue As String
        Dim dr As DataRow
        Dim ids As Int32

        If objDirMasterds Is Nothing Then

            Exit Sub
        End If

        If objDirMasterds.Tables(FORMSINDX) Is Nothing Then
            Exit Sub
        End If

        ' Only rows whose designation name, trimmed and lower-cased, contains REPORTTYPES20 are
        ' listed; other rows add neither text nor key.
        For Each dr In objDirMasterds.Tables(FORMSINDX).Rows
            strValue = Getfrom_dirname1thdata(CInt(NVL(dr.Item(FORMSFLAGID), "0")))
            If strValue.Trim.ToLower.Contains(REPORTTYPES20) Then
                ' When AmndTypeForDmt finds a summary row for this version, the English name is
                ' shown with a "Resigned " suffix; otherwise a trailing space is appended instead.
                If (AmndTypeForDmt(CInt(NVL(dr.Item(FORMSVERSIONNO), "0")))) Then
                    CmbdirName.Items.Add(GetFullName(CStr(NVL(dr.Item("fldForNameEng"), "")), CStr(NVL(dr.Item("fldForNameArb"), "")), CStr(NVL(dr.Item("fldForCodeLP"), ""))) & IIf(NVL(dr.Item("fldForNameEng"), "").ToString.Trim.Length > 0, _
                            " " & NVL(dr.Item("fldForNameEng"), "") & "Resigned ", ""))
                Else
                    CmbdirName.Items.Add(GetFullName(CStr(NVL(dr.Item("fldForNameEng"), "")), CStr(NVL(dr.Item("fldForNameArb"), "")), CStr(NVL(dr.Item("fldForCodeLP"), ""))) & IIf(NVL(dr.Item("fldForNameEng"), "").ToString.Trim.Length > 0, _
                            " " & NVL(dr.Item("fldForNameEng"), "") & " ", ""))

                End If
                ids = CmbdirName.ItemData.Add(NVL(dr.Item(FORMSVERSIONNO), "0"))

            End If
        Next
        ' Setting the index raises CmbdirName_SelectedIndexChanged, which refetches data for the
        ' first director and fills the controls, so the form opens already showing that director's
        ' details.
        CmbdirName.SelectedIndex = 0


    End Sub

    Private Sub Loadcategory()

        cmb_category.ItemData.Clear()
        cmb_category.Items.Clear()
        Dim strValue As Integer
        Dim objlast As Integer

        ' Display text and code are added in the same order, so index n in Items matches code n in
        ' ItemData; Getfromdirname must recognise every code added here.
        strValue = cmb_category.Items.Add("Executive Director")
        objlast = cmb_category.ItemData.Add("DirExDr4")

        strValue = cmb_category.Items.Add("Non Executive Director")
        objlast = cmb_category.ItemData.Add("DirNoExDir5")

        strValue = cmb_category.Items.Add("Independent Director")
        objlast = cmb_category.ItemData.Add("DirIdDr6")

        strValue = cmb_category.Items.Add("Other(Specify)")
        objlast = cmb_category.ItemData.Add("DirOther7")

    End Sub

    ''' <summary>
    ''' Reverse of Loadcategory: turns a stored category code back into its display text, and
    ''' returns an empty string for any other code, which blanks the category box in Filldata.
    ''' </summary>
    Private Function Getfromdirname(ByVal strVal As String) As String
        Dim ty As String = ""
        Dim fid As String = strVal
        Select Case fid
            Case "DirExDr4"

                ty = "Executive Director"

            Case "DirNoExDir5"

                ty = "Non Executive Director"

            Case "DirIdDr6"

                ty = "Independent Director"

            Case "DirOther7"

                ty = "Other(Specify)"
        End Select

        Return ty

    End Function

    ''' <summary>
    ''' Returns True when at least one DIRSUMMARY row for the given version has fldAmendceasedYN
    ''' equal to AMNDDIRECEASEDNO; a missing table, an empty table or no matching row all give
    ''' False.
    ''' </summary>
    Private Function AmndTypeForDmt(ByVal intPrsntVersionId As Integer) As Boolean
        AmndTypeForDmt = False
        If objDirMasterds IsNot Nothing Then
            If objDirMasterds.Tables("DIRSUMMARY") IsNot Nothing Then
                If objDirMasterds.Tables("DIRSUMMARY").Rows.Count > 0 Then
                    Dim dr As DataRow
                    Dim dRow As DataRow()
                    Dim k As Integer
                    dRow = objDirMasterds.Tables("DIRSUMMARY").Select("fldFdrVersion=" & CStr(intPrsntVersionId))
                    For k = 0 To dRow.Length - 1
                        dr = dRow(k)
                        If NVL(dr.Item("fldAmendceasedYN"), "0") = AMNDDIRECEASEDNO Then
                            AmndTypeForDmt = True
                        End If
                    Next
                End If
            End If
        End If
    End Function


    ''' <summary>
    ''' Looks up the DESIGNATION rows whose FORMSFLAGID matches the argument and reads FORMSNAMEENG3
    ''' from row drNo1; it returns an empty string when the table or a match is missing, so the
    ''' caller's Contains test fails.
    ''' </summary>
    Private Function Getfrom_dirname1thdata(ByVal lngdirlinkId As Integer) As String
        Getfrom_dirname1thdata = ""
        If objDirMasterds IsNot Nothing Then
            If objDirMasterds.Tables("DESIGNATION") IsNot Nothing Then
                Dim drDirG() As DataRow = objDirMasterds.Tables("DESIGNATION").Select(FORMSFLAGID & "=" & CStr(lngdirlinkId))
                If drDirG.Length > 0 Then
                    Getfrom_dirname1thdata = CStr(NVL(drDirG(drNo1)(FORMSNAMEENG3), ""))
                End If
            End If
        End If
    End Function

    Private Sub Filldata()
        If objDirMasterds Is Nothing Then Exit Sub
        If objDirMasterds.Tables("DIRSUMMARY") Is Nothing Then Exit Sub

        If objDirMasterds.Tables("DIRSUMMARY").Rows.Count > 0 Then
            ' Every DIRSUMMARY row overwrites the same controls, so with several rows the form
            ' shows the last row's values and TxtId holds that row's id.
            For i As Integer = 0 To objDirMasterds.Tables("DIRSUMMARY").Rows.Count - 1

                Text_Years.Text = CStr(NVL(objDirMasterds.Tables("DIRSUMMARY").Rows(i).Item("years"), ""))
                Txt_Appontee.Text = CStr(NVL(objDirMasterds.Tables("DIRSUMMARY").Rows(i).Item("detnoproject"), ""))
                cmb_category.Text = Getfromdirname(CStr(NVL(objDirMasterds.Tables("DIRSUMMARY").Rows(i).Item("categorytype"), "")))
                Txt_Month.Text = CStr(NVL(objDirMasterds.Tables("DIRSUMMARY").Rows(i).Item("mondate"), ""))
                Txt_PrevAdd.Text = CStr(NVL(objDirMasterds.Tables("DIRSUMMARY").Rows(i).Item("prervneaddtion"), ""))
                Txt_Equnun.Text = CStr(NVL(objDirMasterds.Tables("DIRSUMMARY").Rows(i).Item("propram"), "0"))
                Txt_Amtshare.Text = CStr(NVL(objDirMasterds.Tables("DIRSUMMARY").Rows(i).Item("salamt"), "0"))
                Txt_prenum.Text = CStr(NVL(objDirMasterds.Tables("DIRSUMMARY").Rows(i).Item("accused"), "0"))
                Txt_preAmt.Text = CStr(NVL(objDirMasterds.Tables("DIRSUMMARY").Rows(i).Item("salamt"), "0"))

                ' A flag of 1 checks Yes and 0 checks No; any other value leaves both buttons
                ' unchecked as Clear set them, which Adddirectordetails later saves as NA.
                If NVL(objDirMasterds.Tables("DIRSUMMARY").Rows(i).Item("fldAmendceasedYN"), "0") = 1 Then
                    btn_FistsubY.Checked = True
                ElseIf NVL(objDirMasterds.Tables("DIRSUMMARY").Rows(i).Item("fldAmendceasedYN"), "0") = 0 Then
                    btn_FistsubN.Checked = True
                End If
                TxtId = CInt(NVL(objDirMasterds.Tables("DIRSUMMARY").Rows(i).Item("fldAutoId"), "0"))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Blanking Text_Years fires Text_Years_TextChanged, and since Val of the empty text is below
    ''' 3, the previous-address box becomes visible after every clear.
    ''' </summary>
    Private Sub Clear()
        btn_FistsubY.Checked = False
        btn_FistsubN.Checked = False
        Text_Years.Text = ""
        Txt_Month.Text = ""
        Txt_PrevAdd.Text = ""
        Txt_Equnun.Text = ""
        Txt_Amtshare.Text = ""
        Txt_prenum.Text = ""
        Txt_preAmt.Text = ""
        cmb_category.SelectedIndex = -1
        Txt_Appontee.Text = ""
    End Sub

    ''' <summary>
    ''' Example traces: years "2" with an empty month asks for the month; years "2", month "5" and
    ''' no address asks for the address; years "" with month "4" passes, because the month and
    ''' address checks apply only when years were typed; years "0" with month "0" is refused as
    ''' zero.
    ''' </summary>
    Private Function CheckData() As Boolean
        CheckData = False
        If Len(Trim(Text_Years.Text)) = 0 And Len(Trim(Txt_Month.Text)) = 0 Then
            MessageBox.Show("Pl. Enter the Duration.", gWebVarApplTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Text_Years.Focus()
        ElseIf Val(Text_Years.Text) = 0 And Val(Txt_Month.Text) = 0 Then
            MessageBox.Show("Duration cannot be Zero.", gWebVarApplTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Text_Years.Focus()
        Else
            If Len(Trim(Text_Years.Text)) > 0 Then
                If Len(Trim(Txt_Month.Text)) = 0 Then
                    MessageBox.Show("Pl. Enter the Month.", gWebVarApplTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Txt_Month.Focus()
                    Exit Function
                End If
                ' Mirrors Text_Years_TextChanged, which shows the address box for the same under-3
                ' condition, so the field is required exactly when it is visible.
                If Val(Text_Years.Text) < 3 Then
                    If Len(Trim(Txt_PrevAdd.Text)) = 0 Then
                        MessageBox.Show("Pl. Enter the Previous Address.", gWebVarApplTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Txt_PrevAdd.Focus()
                        Exit Function
                    End If
                End If
            End If
            CheckData = True
        End If
    End Function

#End Region

#Region "Events"

    Private Sub frmdtsdirector_KeyDown(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' The designer sets KeyPreview, so Escape reaches this handler and closes the form even
        ' while a child control has focus.
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            Close()
        End If

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click

        Me.Close()

    End Sub

    Private Sub frmdtsdirector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' intYear is still 0 here, so this first fetch runs before any director is chosen;
        ' Loaddirname then builds the list from it, and its SelectedIndex assignment triggers the
        ' per-director fetch.
        Call Getdata(intYear)
        Call Loaddirname()
        Loadcategory()
    End Sub


    Private Sub CmbdirName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbdirName.SelectedIndexChanged
        ' Clearing first ensures that fields from the previous director never survive when the new
        ' director has no summary row.
        Call Clear()
        If CmbdirName.SelectedIndex >= 0 Then
            intYear = CInt(CmbdirName.ItemData(CmbdirName.SelectedIndex))
            Call Getdata(intYear)
            Call Filldata()
        Else
            intYear = 0
            TxtId = 0
        End If

    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If CheckData() Then
            If intYear > NODATA Then

                ' objForm must be created before Adddirectordetails, which writes into
                ' objForm.Data_durPsntAdd and calls its insert.
                objException = BrasatiaException.BrasatiaException.getNewObject()
                objForm = New W23ACBLL.FormNoINC_BLL


                objWaitform = New frm_wait
                objWaitform.Show()
                Try
                    ' Lets the wait form paint before the save call blocks the UI thread.
                    System.Windows.Forms.Application.DoEvents()
                    Call Adddirectordetails()

                    Call Clear()


                    System.Windows.Forms.Application.DoEvents()
                Finally
                    objWaitform.Close()
                End Try

            Else

                MessageBox.Show("Pl. Select the Director.", gWebVarApplTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If
    End Sub


    Private Sub Adddirectordetails()

        objForm.Data_durPsntAdd.Id = TxtId

        ' The selected director's version key becomes MasteId, taken from the same index in
        ' ItemData as the visible name.
        If CmbdirName.SelectedIndex >= 0 Then objForm.Data_durPsntAdd.MasteId = CLng(CmbdirName.ItemData(CmbdirName.SelectedIndex))

        ' The stored category is the code from ItemData, not the display text, so a value typed
        ' into the editable combo without selecting an item leaves FlagC1 unset here.
        If cmb_category.SelectedIndex >= 0 Then objForm.Data_durPsntAdd.FlagC1 = CStr(cmb_category.ItemData(cmb_category.SelectedIndex))

        objForm.Data_durPsntAdd.FlagC2 = Txt_Appontee.Text
        objForm.Data_durPsntAdd.Years = CLng(NVL(Text_Years.Text, "0"))
        objForm.Data_durPsntAdd.Month = CLng(NVL(Txt_Month.Text, "0"))
        objForm.Data_durPsntAdd.PreviousAdd = Txt_PrevAdd.Text
        objForm.Data_durPsntAdd.EqtNumSh = CDbl(NVL(Txt_Equnun.Text, "0"))
        objForm.Data_durPsntAdd.EqtAmtSh = CDbl(NVL(Txt_Amtshare.Text, "0"))
        objForm.Data_durPsntAdd.PreNumSh = CDbl(NVL(Txt_prenum.Text, "0"))
        objForm.Data_durPsntAdd.PreAmtSh = CDbl(NVL(Txt_preAmt.Text, "0"))


        ' Three-way mapping: Yes gives YY, No gives NN, and neither checked, as after Clear or an
        ' unrecognised stored flag, gives NA.
        If btn_FistsubY.Checked Then
            objForm.Data_durPsntAdd.FlagN1 = YY
        ElseIf btn_FistsubN.Checked Then
            objForm.Data_durPsntAdd.FlagN1 = NN
        Else
            objForm.Data_durPsntAdd.FlagN1 = NA
        End If
        objForm.AdddurPsntAdd()

        If objForm.InsertAdddir(gCompId, objException) Then

            ' Resetting the selection raises CmbdirName_SelectedIndexChanged, which clears the
            ' controls and, for a negative index, zeroes intYear and TxtId, so another save needs
            ' a fresh director choice.
            CmbdirName.SelectedIndex = NODATA
            MessageBox.Show("Details Added.", gWebVarApplTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If


    End Sub

    Private Sub Text_Years_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text_Years.TextChanged
        ' Val reads the leading number, so empty or non-numeric text counts as 0 and shows the
        ' previous-address field.
        If Val(Text_Years.Text) < 3 Then
            Label2.Visible = True
            Txt_PrevAdd.Visible = True
        Else
            Label2.Visible = False
            Txt_PrevAdd.Visible = False
        End If
    End Sub

    Private Sub cmb_category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_category.SelectedIndexChanged

        If cmb_category.SelectedIndex >= 0 Then

            ' The check compares the combo text with the "Other(Specify)" label from Loadcategory;
            ' any other category empties and disables the free-text box so no stale value is saved
            ' as FlagC2.
            If cmb_category.Text.Trim = "Other(Specify)" Then
                Txt_Appontee.Enabled = True

            Else
                Txt_Appontee.Text = ""
                Txt_Appontee.Enabled = False


            End If
        End If

    End Sub

#End Region

End Class
