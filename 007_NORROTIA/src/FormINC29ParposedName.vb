Imports System.ComponentModel
Imports W23ACBLL

''' <summary>
''' Form that loads the saved answers for gblCIN into its text boxes and yes/no radio pairs, then
''' writes them back through FormNoINC_BLL. Each field is matched to its stored row by the Tag of
''' its caption label.
''' </summary>
Public Class FormINC29ParposedName
    Private Delegate Sub UpdateStatus()
    ''' <summary>
    ''' A new instance is created for each load or save and set to Nothing afterwards. The
    ''' control-taking Get_INC29Data overloads rely on SaveData having created it first.
    ''' </summary>
    Dim From_BLL As FormNoINC_BLL
    ''' <summary>
    ''' Holds the result of the last load. BindData reads the Tag, DefaultData and Con_Id_Cnt
    ''' columns of its SelectTable rows.
    ''' </summary>
    Dim MastData_Set As DataSet
    ''' <summary>
    ''' Wait window shown for the length of SaveData.
    ''' </summary>
    Dim frmwt As frm_wait
    ''' <summary>
    ''' Error holder passed to Insert29; its DatabaseError text is shown when the insert returns
    ''' False.
    ''' </summary>
    Dim wbTPErr As BrasatiaException.BrasatiaException
    Dim _XmlStructureMasBLL As XmlStructureMas_BLL
    Dim gvarFormVerId As DataSet
    Dim xmlfilepath As String
    Dim Xml_Form_Details As DataSet
    Dim _wait As frm_wait

    Public Sub Sendoption()
        EnableDisableForm(Me)
    End Sub

    Private Sub FormINC29ParposedName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        ' Loading is started on the worker, which hands it straight back to the UI thread (see
        ' DoWork).
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Order matters. LoadData fills MastData_Set, and Get_INC29Data may then put gblClientName
    ''' into Txt_prposed. DataBind runs last, so a saved value for that field replaces the client
    ''' name.
    ''' </summary>
    Private Sub LoadAllData()
        LoadData()
        Get_INC29Data()
        DataBind()
    End Sub
    Private Sub LoadData()
        From_BLL = New FormNoINC_BLL
        ' Replaces MastData_Set with the rows stored for the current gblCIN.
        MastData_Set = From_BLL.GetFrom_INC29(gblCIN)
        From_BLL = Nothing
    End Sub
    Private Sub Get_INC29Data(ByVal Cntrl_Name As Windows.Forms.Label, ByVal cntrl_nm As Windows.Forms.TextBox)
        ' The textbox Tag carries the Con_Id_Cnt value that BindData copied in, so a field loaded
        ' from a saved row sends that row's id back.
        From_BLL.Data_FormINC.Id = CLng(CheckNull(cntrl_nm.Tag, "0"))
        From_BLL.Data_FormINC.DataInput = cntrl_nm.Text
        From_BLL.Data_FormINC.TagValue = CStr(Cntrl_Name.Tag)
        From_BLL.Data_FormINC.Fyear = FinYear
        ' GetData calls this once per field before SaveData calls Insert29.
        From_BLL.AddFormINC()
    End Sub
    Private Sub Get_INC29Data()
        If MastData_Set IsNot Nothing Then
            If MastData_Set.Tables("Tbl_27INC") IsNot Nothing Then
                Dim DR() As DataRow
                DR = MastData_Set.Tables("Tbl_27INC").Select("TagValue='DRCTR'")
                ' The client name is prefilled only when exactly one DRCTR row exists; zero rows,
                ' or two or more, leave the box unchanged.
                If DR.Length = 1 Then
                    Txt_prposed.Text = gblClientName
                End If
            End If
        End If
    End Sub
    Private Sub BindData(ByVal Cntrl_Name As Windows.Forms.Label, ByVal cntrl_nm As Windows.Forms.TextBox)
        If MastData_Set IsNot Nothing Then
            If MastData_Set.Tables("Tbl_27INC") IsNot Nothing Then
                Dim DR() As DataRow
                DR = MastData_Set.Tables("Tbl_27INC").Select("TagValue='" & CStr(Cntrl_Name.Tag).Replace("'", "''") & "'")
                If DR.Length > 0 Then
                    ' Only the first matching row is used if several share the same Tag.
                    cntrl_nm.Text = NullToString(DR(0)("DataInput")).Trim
                    ' Keeps the row id on the textbox so that the matching Get_INC29Data overload
                    ' can send it back on save.
                    cntrl_nm.Tag = CheckNull(DR(0)("Id"), "0")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Encodes the pair as 0 when the first radio is checked, 1 when the second is checked, and 2
    ''' when neither is. GetData passes the Yes button first, so rub_parmotorY checked stores 0,
    ''' rub_parmotorN checked stores 1, and both clear stores 2. The row id is read from the first
    ''' radio's Tag.
    ''' </summary>
    Private Sub Get_INC29Data(ByVal cntrl_nm As Windows.Forms.Label, ByVal RDN As Windows.Forms.RadioButton, ByVal RDY As Windows.Forms.RadioButton)
        From_BLL.Data_FormINC.Id = CLng(Val(CheckNull(RDN.Tag, "0")))
        If RDN.Checked = True Then
            From_BLL.Data_FormINC.DataInput = 0
        ElseIf RDY.Checked = True Then
            From_BLL.Data_FormINC.DataInput = 1
        Else
            From_BLL.Data_FormINC.DataInput = 2
        End If
        From_BLL.Data_FormINC.TagValue = CStr(cntrl_nm.Tag)
        From_BLL.Data_FormINC.Fyear = FinYear
        From_BLL.AddFormINC()
    End Sub
    ''' <summary>
    ''' Mirrors the encoding above: a stored 0 checks the first radio and a stored 1 checks the
    ''' second. Any other value, such as 2, leaves both radios as they were. The row id goes on the
    ''' first radio's Tag, where Get_INC29Data reads it back.
    ''' </summary>
    Private Sub BindData(ByVal cntrl_nm As Windows.Forms.Label, ByVal RDN As Windows.Forms.RadioButton, ByVal RDY As Windows.Forms.RadioButton)
        If MastData_Set IsNot Nothing Then
            If MastData_Set.Tables("Tbl_27INC") IsNot Nothing Then
                Dim DR() As DataRow
                DR = MastData_Set.Tables("Tbl_27INC").Select("TagValue='" & CStr(cntrl_nm.Tag).Replace("'", "''") & "'")
                If DR.Length > 0 Then
                    If CheckNull(DR(0)("DataInput"), "0") = 0 Then
                        RDN.Checked = True
                    ElseIf CheckNull(DR(0)("DataInput"), "0") = 1 Then
                        RDY.Checked = True
                    End If
                    RDN.Tag = CheckNull(DR(0)("Id"), "0")
                End If
            End If
        End If
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Any exception raised by LoadAllData through Invoke is caught and shown on the UI thread,
        ' and saving is turned off so the stored answers are not replaced by the defaults.
        Try
            ' On the worker thread InvokeRequired is True, so Invoke runs LoadAllData on the UI
            ' thread while the worker waits. The data access therefore also runs on the UI thread.
            If Me.InvokeRequired Then
                Dim d As New UpdateStatus(AddressOf LoadAllData)
                Me.Invoke(d)
            Else
                Dim d As New UpdateStatus(AddressOf LoadAllData)
                Me.BeginInvoke(d)
            End If

        Catch ex As Exception
            Me.Invoke(New Action(Of String)(AddressOf ShowLoadError), ex.Message)
        End Try
    End Sub

    Private Sub ShowLoadError(ByVal message As String)
        btn_save.Enabled = False
        MessageBox.Show(message, gblMessageHeading, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' Saves only when every validation check passes.
        If (ValidateFormINC()) Then
            SaveData()
        End If
    End Sub

    Private Sub SaveData()
        frmwt = New frm_wait
        frmwt.Show()
        ' Repaints the form with the wait window showing before the synchronous save blocks the UI
        ' thread.
        Me.Refresh()
        wbTPErr = BrasatiaException.BrasatiaException.getNewObject
        From_BLL = New FormNoINC_BLL
        ' Must follow the creation of From_BLL, because each Get_INC29Data overload writes into
        ' From_BLL.Data_FormINC.
        GetData()
        If From_BLL.Insert29(gblCIN, wbTPErr) Then
            ' Reloads and rebinds after a successful insert so that each control's Tag holds ids
            ' from the fresh rows; the next save sends those ids.
            LoadData()
            DataBind()
            frmwt.Close()
            Me.Refresh()
            MessageBox.Show("Data updated Successfully ", gblMessageHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frmwt.Close()
            ' Lets the closed wait window disappear from the screen before the modal error box
            ' appears.
            Application.DoEvents()
            MessageBox.Show(wbTPErr.DatabaseError, gblMessageHeading, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        From_BLL = Nothing
        frmwt.Dispose()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Sends all fourteen fields whether or not they are visible. The radio handlers clear hidden
    ''' text boxes, so those fields are sent as empty text.
    ''' </summary>
    Private Sub GetData()
        Get_INC29Data(lbl_parpose, Txt_prposed)
        Get_INC29Data(lbl_siginfince, Txt_signifince)
        Get_INC29Data(lbl_statelanguge, Txt_staterr)
        Get_INC29Data(lbl_parmotor, rub_parmotorY, rub_parmotorN)
        Get_INC29Data(lbl_yesw, rub_yesY, rub_yesN)
        Get_INC29Data(lbl_parposedName, rub_parposedNam, rub_parNamN)
        Get_INC29Data(lbl_parNamInc, rub_incY, rub_IncN)
        Get_INC29Data(lbl_apporabal, rub_approbalY, rub_apporbalNo)
        Get_INC29Data(lbl_wethNamesim, rub_Indian, rub_forgin)
        Get_INC29Data(lbl_Cin, txt_CIN)
        Get_INC29Data(lbl_namecom, Txt_company)
        Get_INC29Data(lbl_baseed, rub_basedY, rub_basedN)
        Get_INC29Data(lbl_specify, Txt_Spacify)
        Get_INC29Data(lbl_finish, Txt_Finish)
    End Sub

    ''' <summary>
    ''' Uses the same control pairs and argument order as GetData, so that each label Tag and radio
    ''' order round-trips.
    ''' </summary>
    Private Sub DataBind()
        BindData(lbl_parpose, Txt_prposed)
        BindData(lbl_siginfince, Txt_signifince)
        BindData(lbl_statelanguge, Txt_staterr)
        BindData(lbl_parmotor, rub_parmotorY, rub_parmotorN)
        BindData(lbl_yesw, rub_yesY, rub_yesN)
        BindData(lbl_parposedName, rub_parposedNam, rub_parNamN)
        BindData(lbl_parNamInc, rub_incY, rub_IncN)
        BindData(lbl_apporabal, rub_approbalY, rub_apporbalNo)
        BindData(lbl_wethNamesim, rub_Indian, rub_forgin)
        BindData(lbl_Cin, txt_CIN)
        BindData(lbl_namecom, Txt_company)
        BindData(lbl_baseed, rub_basedY, rub_basedN)
        BindData(lbl_specify, Txt_Spacify)
        BindData(lbl_finish, Txt_Finish)
    End Sub

    Private Sub rub_basedY_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rub_basedY.CheckedChanged
        If rub_basedY.Checked = True Then
            Label77.Visible = True
            Label74.Visible = True
            Label5.Visible = True
            lbl_specify.Visible = True
            Txt_Spacify.Visible = True
            lbl_finish.Visible = True
            Txt_Finish.Visible = True
        End If
    End Sub
    Private Sub rub_basedN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rub_basedN.CheckedChanged
        If rub_basedN.Checked = True Then
            Label77.Visible = False
            Label74.Visible = False
            Label5.Visible = False
            lbl_specify.Visible = False
            ' The text is cleared because GetData still sends Txt_Spacify and Txt_Finish while
            ' they are hidden.
            Txt_Spacify.Text = ""
            Txt_Spacify.Visible = False
            lbl_finish.Visible = False
            Txt_Finish.Text = ""
            Txt_Finish.Visible = False
        End If
    End Sub
    Private Sub rub_Indian_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rub_Indian.CheckedChanged
        If rub_Indian.Checked = True Then
            lbl_Cin.Visible = True
            txt_CIN.Visible = True
            btn_prefill.Visible = True
            Label3.Visible = True
        End If
    End Sub
    Private Sub rub_forgin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rub_forgin.CheckedChanged
        If rub_forgin.Checked = True Then
            lbl_Cin.Visible = False
            ' Txt_company is cleared but stays visible. With rub_forgin checked, ValidateFormINC
            ' then requires a company name to be typed again.
            txt_CIN.Text = ""
            Txt_company.Text = ""
            txt_CIN.Visible = False
            btn_prefill.Visible = False
            Label3.Visible = False
        End If
    End Sub
    Private Function ValidateFormINC() As Boolean
        ' The result stays False unless execution reaches Return True. Checks run in order and
        ' stop at the first failure, which shows a message and focuses the control at fault.
        ValidateFormINC = False
        If Len(Trim(Txt_prposed.Text)) = 0 Then
            Dim res As DialogResult
            res = MessageBox.Show("Please enter details of other state language  ", gblMessageHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Txt_prposed.Focus()
        ElseIf rub_parmotorY.Checked = 0 And rub_parmotorN.Checked = 0 Then
            MessageBox.Show("Please select any one" & vbCrLf + "1. Reservation of Foreign entity in present form ? ", gblMessageHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
            rub_parmotorY.Focus()
        ElseIf rub_incY.Checked = 0 And rub_IncN.Checked = 0 Then
            Dim res As DialogResult
            res = MessageBox.Show("Please select any one" + vbCrLf + "Reservation of Foreign entity in Name as proposed / included in person item1 or 2? ", gblMessageHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
            rub_incY.Focus()
        ElseIf rub_approbalY.Checked = 0 And rub_apporbalNo.Checked = 0 Then
            MessageBox.Show("Please select  any one" + vbCrLf + "Reservation of Foreign entity in Name as proposed / Included in person ?", gblMessageHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
            rub_approbalY.Focus()
        Else
            ' If neither rub_Indian nor rub_forgin is checked, both of these checks are skipped.
            If rub_Indian.Checked = True Then
                If Len(Trim(txt_CIN.Text)) = 0 Then
                    Dim res As DialogResult
                    res = MessageBox.Show("Please enter CIN.  ", gblMessageHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txt_CIN.Focus()
                    Exit Function
                End If
            End If
            If rub_forgin.Checked = True Then
                If Len(Trim(Txt_company.Text)) = 0 Then
                    Dim res As DialogResult
                    res = MessageBox.Show("Please enter name of company.  ", gblMessageHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Txt_company.Focus()
                    Exit Function
                End If
            End If
            If rub_basedY.Checked = 0 And rub_basedN.Checked = 0 Then
                Dim res As DialogResult
                res = MessageBox.Show("Please select any one option.  ", gblMessageHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
                rub_basedY.Focus()
            Else
                ' When rub_basedN is checked, the two detail boxes are not checked, because its
                ' handler has already emptied them.
                If rub_basedY.Checked = True Then
                    If Len(Trim(Txt_Spacify.Text)) = 0 Then
                        Dim res As DialogResult
                        res = MessageBox.Show("Please Specify other name :  ", gblMessageHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Txt_Spacify.Focus()
                        Exit Function
                    End If
                    If Len(Trim(Txt_Finish.Text)) = 0 Then
                        MessageBox.Show(" Please specify particulars in Other to explain the relevcance of the registered entity :  ", gblMessageHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Txt_Finish.Focus()
                        Exit Function
                    End If
                End If
                Return True
            End If
        End If
    End Function
    ''' <summary>
    ''' The GroupBox10 question can be answered only after rub_parmotorY is chosen. Clearing both of
    ''' its radios makes GetData store 2 for lbl_yesw.
    ''' </summary>
    Private Sub rub_parmotorY_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rub_parmotorY.CheckedChanged
        If rub_parmotorY.Checked = True Then
            GroupBox10.Enabled = True
        Else
            GroupBox10.Enabled = False
            rub_yesY.Checked = False
            rub_yesN.Checked = False
        End If
    End Sub
    Private Sub rub_parmotorN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rub_parmotorN.CheckedChanged
        If rub_parmotorN.Checked = True Then
            ' Disables the group and clears its answer, so GetData stores 2 for lbl_yesw.
            GroupBox10.Enabled = False
            GroupBox10.Enabled = False
            rub_yesY.Checked = False
            rub_yesN.Checked = False
        Else
            GroupBox10.Enabled = True
        End If
    End Sub

    Private Sub btn_prefill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_prefill.Click
        If txt_CIN.Text.Trim.Length > 0 Then
            ' The trimmed CIN must be exactly 21 characters long. For example, "  abc  " trims to
            ' 3 characters and shows the valid-CIN message, while blank input shows the
            ' enter-a-CIN message.
            If txt_CIN.Text.Trim.Length = 21 Then
                FillPrefil()
            Else
                txt_CIN.Focus()
                Dim res As DialogResult
                res = MessageBox.Show("Please enter a valid CIN- e.g. U12345AB2010PTC012345  ", gblMessageHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            txt_CIN.Focus()
            Dim res As DialogResult
            res = MessageBox.Show("Please enter a CIN.  ", gblMessageHeading, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub FillPrefil()
        Try
            Dim _obj As CompanyPrefill = New CompanyPrefill()
            Dim data As Cls_ComPrefil = _obj.GetComDetails(txt_CIN.Text.Trim.ToUpper)

            ' Fills the company name only when the lookup returns the same upper-cased CIN that
            ' was entered. A mismatched result leaves Txt_company unchanged.
            If txt_CIN.Text.Trim.ToUpper = data.CIN Then
                Txt_company.Text = FormatString(data.Company_Name.ToString)
            End If
        Catch ex As Exception
            ' Any exception raised by the lookup ends in a message box showing its text.
            If _wait IsNot Nothing Then
                _wait.Close()
            End If
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
