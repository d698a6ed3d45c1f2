Imports WebControlCS
''' <summary>
''' Lists the company's share application records and hands off to frm_ShareApplicationMaster for
''' editing or for a new entry. Sendoption must be called before the form is shown. It loads the
''' share application rows into dsDataSet and the AuthCapital rows into _dsGetCaptionTitle, then
''' fills the ListView. Binding looks up an AuthCapital row for every application, so both loads
''' must finish first. Edit (the button or a double-click) and New both hide this form behind a wait
''' form, open the editor as an MDI child of FmShareApplicationMDI, and then close this form.
''' </summary>
Public Class frm_ShareApplicationMaster_NewOrUpdate

    Private strFrmType As String
    Private ds As System.Data.DataSet = New DataSet()
    Private objForm As frm_wait
    Private _dsGetCaptionTitle As System.Data.DataSet
    Private objsaBLL As W23ACBLL.ShareAppMas_BLL
    Private m_idCompany As Integer
    Private objBrasatiaException As BrasatiaException.BrasatiaException
    Private objautBLL As W23ACBLL.AuthCapital_BLL
    Private dsDataSet As DataSet

    ''' <summary>
    ''' The order matters: BindListValues reads both datasets, so it has to run after GetAllDetails
    ''' and GetNameAddressAll.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String)
        ApplyFormSettings(Me)
        strFrmType = FrmType
        m_idCompany = getCompMasId

        GetAllDetails()
        GetNameAddressAll()
        BindListValues()
    End Sub

    Private Sub GetAllDetails()

        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()

        If Not dsDataSet Is Nothing Then
            dsDataSet = Nothing

        End If

        dsDataSet = New DataSet()
        objsaBLL = New W23ACBLL.ShareAppMas_BLL

        ' The result is expected to hold a "ShareSchemeApp_Master" table; without it,
        ' BindListValues leaves the list empty.
        dsDataSet = objsaBLL.GetDatalist(m_Union, objBrasatiaException)

        If Not objsaBLL Is Nothing Then
            objsaBLL = Nothing
        End If
        If Not objBrasatiaException Is Nothing Then
            objBrasatiaException = Nothing

        End If

    End Sub
    Private Sub GetNameAddressAll()
        objBrasatiaException = BrasatiaException.BrasatiaException.getNewObject()

        objautBLL = New W23ACBLL.AuthCapital_BLL

        If Not _dsGetCaptionTitle Is Nothing Then
            _dsGetCaptionTitle = Nothing

        End If
        _dsGetCaptionTitle = New System.Data.DataSet

        ' The "WEBTB_Issued_Capital_Master" table loaded here is the lookup source for GetFirstDetails and
        ' GetFirstName.
        _dsGetCaptionTitle = objautBLL.GetDataList(m_Union, objBrasatiaException)

        objautBLL = New W23ACBLL.AuthCapital_BLL

        If Not objautBLL Is Nothing Then
            objautBLL = Nothing
        End If
        If Not objBrasatiaException Is Nothing Then
            objBrasatiaException = Nothing

        End If


    End Sub

    Private Sub btn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_New.Click
        btn_closeClick()
    End Sub

    Private Sub btn_update_Click(ByVal eSender As System.Object, ByVal eArgs As System.EventArgs) Handles btn_update.Click
        UpdateRecords()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maps a title code to its text: 0, 1 and 2 give MR., MRS. and MS. Any other code returns an
    ''' empty string, which BindListValues then shows as dashes.
    ''' </summary>
    Private Function GetTitleCode(ByVal nameCode As Integer) As String
        Dim title As String = ""
        Select Case nameCode


            Case 0

                title = "MR."

            Case 1

                title = "MRS."

            Case 2

                title = "MS."

        End Select

        Return title

    End Function


    ''' <summary>
    ''' The selected item's Tag holds idShareApplicationMaster, and it is passed to the editor with
    ''' "Update". With no selection, the wait form is disposed and this form is shown again.
    ''' </summary>
    Private Sub UpdateRecords()
        Dim ShareAppliMaster As frm_ShareApplicationMaster

        objForm = New frm_wait()
        Me.Hide()
        objForm.Show()
        ' Lets the wait form paint before the editor's Sendoption does its slower loading.
        Application.DoEvents()

        If listShareApplicationMaster.SelectedItems.Count > 0 Then
            ShareAppliMaster = New frm_ShareApplicationMaster()
            ShareAppliMaster.Sendoption("Update", CInt(listShareApplicationMaster.SelectedItems(0).Tag))

            ShareAppliMaster.MdiParent = FmShareApplicationMDI
            Me.Close()
            ShareAppliMaster.Show()
            objForm.Dispose()
            Application.DoEvents()
        Else
            MessageBox.Show("Please select a row in the list to Edit the details. ", ProjectSetting, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            objForm.Dispose()
            Application.DoEvents()
            Me.Show()
        End If

    End Sub


    ''' <summary>
    ''' Opens the editor with id 0, so no existing record is selected.
    ''' </summary>
    Private Sub btn_closeClick()
        Dim ShareAppliMaster As frm_ShareApplicationMaster
        objForm = New frm_wait()
        Me.Hide()
        objForm.Show()
        Application.DoEvents()


        ShareAppliMaster = New frm_ShareApplicationMaster()
        ShareAppliMaster.Sendoption("Update", 0)

        ShareAppliMaster.MdiParent = FmShareApplicationMDI
        Me.Close()
        ShareAppliMaster.Show()
        objForm.Dispose()
        Application.DoEvents()
    End Sub
    Private Sub frm_ShareApplicationMaster_NewOrUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Overrides the Maximized state set in the designer, so the form opens at normal size.
        Me.WindowState = FormWindowState.Normal
    End Sub


    Private Sub listShareApplicationMaster_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listShareApplicationMaster.MouseDoubleClick

        UpdateRecords()

    End Sub

    ''' <summary>
    ''' Builds one row per record in column order: id (in a zero-width column), F96TF262, the title,
    ''' F2F2TF1 from the linked AuthCapital row, F13F164, the formatted date, and then F13F16 or
    ''' F13F636.
    ''' </summary>
    Private Sub BindListValues()
        listShareApplicationMaster.Items.Clear()


        If Not dsDataSet Is Nothing Then
            If dsDataSet.Tables.Count > 0 Then
                If Not dsDataSet.Tables("ShareSchemeApp_Master") Is Nothing Then
                    For Each dr As DataRow In dsDataSet.Tables("ShareSchemeApp_Master").Rows
                        Dim item As ListViewItem = listShareApplicationMaster.Items.Add(NullToValue(dr("idShareApplicationMaster"), "0"))
                        item.SubItems.Add(getStr(dr("F96TF262")))
                        Dim strFirstName As String = String.Empty
                        Dim DirectorType As String = String.Empty
                        ' GetFirstDetails returns 0 when no AuthCapital row matches. For example,
                        ' a null F13F12F2 becomes 0, the lookup finds no row, and the title shown
                        ' is "MR.".
                        If NullToValue(GetFirstDetails(CInt(NullToValue(dr("F13F12F2"), "0"))), "0").ToString().Length > 0 Then
                            strFirstName = GetTitleCode(CInt(NullToValue(GetFirstDetails(CInt(NullToValue(dr("F13F12F2"), "0"))), "0")))
                        End If

                        ' The dashes appear only when the title code falls outside 0–2.
                        If strFirstName.ToString().ToUpper() = "" Then
                            strFirstName = "--------"
                        End If
                        ' The AuthCapital text is looked up only for a positive id; otherwise the
                        ' cell stays empty.
                        If Val(NullToValue(dr("F13F12F2"), "0")) > 0 Then
                            DirectorType = GetFirstName(CInt(NullToValue(dr("F13F12F2"), "0")))
                        End If
                        item.SubItems.Add(strFirstName)
                        Dim altfirstapp As ListViewItem.ListViewSubItem = item.SubItems.Add(DirectorType)
                        With item.SubItems.Add(getStr(dr("F13F164")))

                        End With

                        ' F13F141 holds a numeric date that UtilHelper.NumberToDate converts. A
                        ' null or zero value adds an empty cell instead, so the following columns
                        ' stay aligned.
                        Dim strfolioACNumber As Decimal = CDec(NullToValue(dr("F13F141"), "0"))

                        If strfolioACNumber > 0 Then
                            Dim strvalue As String = UtilHelper.NumberToDate(strfolioACNumber).ToString("dd/MM/yyyy")
                            With item.SubItems.Add(strvalue)

                            End With
                        Else
                            Dim strvalue As String = ("")
                            With item.SubItems.Add(strvalue)

                            End With
                        End If
                        ' F13F16 is preferred; a blank or whitespace-only value falls back to
                        ' F13F636.
                        If getStr(dr("F13F16")).ToString().Trim().Length > 0 Then
                            With item.SubItems.Add(getStr(dr("F13F16")))

                            End With
                        Else
                            With item.SubItems.Add(getStr(dr("F13F636")))

                            End With

                        End If
                        ' UpdateRecords reads this Tag with CInt to choose the record to edit; a
                        ' null id becomes "0".
                        item.Tag = NullToValue(dr("idShareApplicationMaster"), "0")
                    Next
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Escape closes the form just as the Close button does.
    ''' </summary>
    Private Sub frm_ShareApplicationMaster_NewOrUpdate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Finds the AuthCapital row whose idAuthCapital equals the given id and returns its F2F2TF0
    ''' title code. The result stays 0 when the dataset, the table or the row is missing.
    ''' </summary>
    Private Function GetFirstDetails(ByVal AuthCapid As Integer) As Integer
        Dim fname As Integer
        If Not _dsGetCaptionTitle Is Nothing Then
            If Not _dsGetCaptionTitle.Tables("WEBTB_Issued_Capital_Master") Is Nothing Then
                Dim drCaptionTitle() As System.Data.DataRow = _dsGetCaptionTitle.Tables("WEBTB_Issued_Capital_Master").Select("idAuthCapital = " & AuthCapid)
                If drCaptionTitle.Length > 0 Then
                    fname = CInt(drCaptionTitle(0).Item("F2F2TF0"))

                End If
            End If
        End If
        Return fname
    End Function

    ''' <summary>
    ''' Returns F2F2TF1 from the matching AuthCapital row. If no row is found, fname is never
    ''' assigned and Nothing is returned.
    ''' </summary>
    Private Function GetFirstName(ByVal AuthCapid As Integer) As String
        Dim fname As String
        If Not _dsGetCaptionTitle Is Nothing Then
            If Not _dsGetCaptionTitle.Tables("WEBTB_Issued_Capital_Master") Is Nothing Then
                Dim drCaptionTitle() As System.Data.DataRow = _dsGetCaptionTitle.Tables("WEBTB_Issued_Capital_Master").Select("idAuthCapital = " & AuthCapid)
                If drCaptionTitle.Length > 0 Then
                    fname = CStr(drCaptionTitle(0).Item("F2F2TF1"))

                End If
            End If
        End If
        Return fname
    End Function



End Class
