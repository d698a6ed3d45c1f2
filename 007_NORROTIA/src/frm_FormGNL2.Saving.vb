Partial Public Class frm_FormGNL2
    Inherits System.Windows.Forms.Form

#Region "Declaration & Properties"

    Private oFrm_waitComp As frm_wait
    Private oBLL As W23ACBLL.FormGNL2_BLL
    Private oBrasatiaException As BrasatiaException.BrasatiaException
    Private KeyTypeFrm As String

    Private _IDCreatedFormType As Integer
    Private _DateToCheck1 As Integer ' serial date formato (aaaammgg)
    Private _DateToCheck2 As Integer ' serial date formato (aaaammgg)

#End Region

#Region "Function"
    ''' <summary>
    ''' Returns True when a check fails and False only when every check passes; each failure selects
    ''' the tab holding the offending control, shows a warning and moves focus there. Checks run in
    ''' a fixed order and stop at the first failure: a statement type must be chosen, then the
    ''' code-length rule for rdbP7Grp2, then the registration number and period dates for the first
    ''' two types, then the required header fields, and finally the date-coincidence rules.
    ''' </summary>
    Private Function CheckRadioBtnGrp1Grp2() As Boolean
        ' True only when none of the seventeen statement-type buttons across both groups is
        ' checked; a single checked button anywhere passes this step.
        If rdbB1cprGrp1.Checked = False And rdbP6Grp1.Checked = False And rdbP16Grp1.Checked = False And rdbP1Grp1.Checked = False And rdbP8Grp1.Checked = False And rdbP1Grp2.Checked = False And rdbP6Grp2.Checked = False And _
           rdbP2Grp2.Checked = False And rdbP7Grp2.Checked = False And rdbP4Grp2.Checked = False And rdbP13Grp2.Checked = False And rdbP3Grp2.Checked = False And rdbP5Grp2.Checked = False And _
           rdbP8Grp2.Checked = False And rdbP9Grp2.Checked = False And rdbP10Grp2.Checked = False And rdbP11Grp2.Checked = False Then

            TabControl1.SelectTab(0)
            MessageBox.Show(My.Resources.CheckRadioBtnGrp1, frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            rdbB1cprGrp1.Focus()
            Return True
        End If

        ' With rdbP7Grp2 chosen, a 16-character tax code is rejected with a request for 11, and
        ' otherwise an 11-character VAT code is rejected with a request for 16. Because of the
        ' ElseIf, the second test runs only when the first passes.
        If rdbP7Grp2.Checked Then
            If tbxCodfisc.Text.Trim.Length = 16 Then
                TabControl1.SelectTab(0)
                Dim dr As DialogResult = MessageBox.Show("Indicare un Codice Fiscale di 11 caratteri.", frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                tbxCodfisc.Focus()
                Return True
            ElseIf tbxCodpiva.Text.Trim.Length = 11 Then
                TabControl1.SelectTab(0)
                Dim dr As DialogResult = MessageBox.Show("Indicare un Codice Piva di 16 caratteri.", frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                tbxCodpiva.Focus()
                Return True
            End If
        End If

        ' Only rdbB1cprGrp1 and rdbP6Grp1 require a registration number and both period dates,
        ' here and in that order.
        If rdbB1cprGrp1.Checked = True Or rdbP6Grp1.Checked = True Then
            If tbxNumRi.Text.Trim.Length = 0 Then
                TabControl1.SelectTab(1)
                Dim dr As DialogResult = MessageBox.Show(My.Resources.CheckRadioBtnGrp2a, frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                tbxNumRi.Focus()
                Return True
            End If

            ' A date picker whose Checked is False counts as not filled in, whatever its Value
            ' holds.
            If Not dtpDData_inputDt1.Checked Then
                TabControl1.SelectTab(8)

                Dim dr As DialogResult = MessageBox.Show(My.Resources.CheckRadioBtnGrp3, frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                dtpDData_inputDt1.Focus()
                Return True
            ElseIf Not dtpDData_inputDt2.Checked Then
                TabControl1.SelectTab(8)

                MessageBox.Show(My.Resources.CheckRadioBtnGrp2, frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                dtpDData_inputDt2.Focus()
                Return True

            Else

                If dtpDData_inputDt1.Checked And dtpDData_inputDt2.Checked Then
                    Dim DataCheck As Date
                    DataCheck = dtpDData_inputDt2.Value
                    ' Only the date parts are compared, so an end date on the same day as the
                    ' start passes. An end date one day before the start fails and focuses the end
                    ' picker.
                    If DataCheck.Date < dtpDData_inputDt1.Value.Date Then
                        TabControl1.SelectTab(8)

                        Dim dr As DialogResult = MessageBox.Show(My.Resources.cpc, frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        dtpDData_inputDt2.Focus()
                        Return True
                    End If
                End If
            End If

        End If

        ' These two branches and the two inner ones at the next level do not return themselves.
        ' They fall through to the final Return True, so a blank report name, closing date, short
        ' number, status or signature date still counts as a failure.
        If tbxNomeRap.Text.Trim.Length = 0 Then
            TabControl1.SelectTab(0)
            Dim dr As DialogResult = MessageBox.Show(My.Resources.CheckRadioBtnGrp4, frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            tbxNomeRap.Focus()
        ElseIf Not dtpDataChiusura.Checked Then
            TabControl1.SelectTab(0)
            Dim dr As DialogResult = MessageBox.Show(My.Resources.CheckRadioBtnGrp1b, frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            dtpDataChiusura.Focus()
        Else
            ' rdbP6Grp2 also requires approval and deposit dates, checked in that order.
            If rdbP6Grp2.Checked Then
                If Not dtpDataApprovazione.Checked Then
                    TabControl1.SelectTab(1)
                    Dim dr As DialogResult = MessageBox.Show(My.Resources.CheckRadioBtnGrp7, frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    dtpDataApprovazione.Focus()
                    Return True
                End If
                If Not dtpDataDeposito.Checked Then
                    TabControl1.SelectTab(1)
                    Dim dr As DialogResult = MessageBox.Show(My.Resources.CheckRadioBtnGrp8, frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    dtpDataDeposito.Focus()
                    Return True
                End If
            End If

            ' Rejects a registration number exactly one character long after trimming. An empty
            ' one passes here, since the types that need it were already caught above.
            If tbxNumRi.Text.Trim.Length < 2 And tbxNumRi.Text.Trim.Length > 0 Then
                TabControl1.SelectTab(0)
                Dim dr As DialogResult = MessageBox.Show(My.Resources.CheckRadioBtnGrp5, frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                tbxNumRi.Focus()
            ElseIf cbxStatoRap.Text.Trim = "" Then
                TabControl1.SelectTab(0)
                Dim dr As DialogResult = MessageBox.Show(My.Resources.CheckRadioBtnGrp6, frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cbxStatoRap.Focus()
            ElseIf Not dtpDataFirma.Checked Then
                TabControl1.SelectTab(0)
                Dim dr As DialogResult = MessageBox.Show(My.Resources.CheckRadioBtnFemm, frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dtpDataFirma.Focus()
            Else
                ' For rdbP6Grp2 the closing date must equal the deposit date; for every other type
                ' it must equal the period start date. The dates are compared as the numbers
                ' DateToNumber produces, so any two different days give unequal numbers and fail.
                If rdbP6Grp2.Checked Then
                    If dtpDataChiusura.Checked Then
                        ' _DateToCheck1 and _DateToCheck2 are fields assigned only when their
                        ' picker is checked. An unchecked picker leaves the value from an earlier
                        ' call in place.
                        _DateToCheck1 = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtpDataChiusura.Value))
                    End If
                    If dtpDataDeposito.Checked Then
                        _DateToCheck2 = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtpDataDeposito.Value))
                    End If
                    If dtpDataDeposito.Checked Then
                        If _DateToCheck1 <> _DateToCheck2 Then
                            TabControl1.SelectTab(8)
                            Dim dr As DialogResult = MessageBox.Show("Le date indicate non coincidono.", frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' Unchecking the closing date on a mismatch forces the user to enter
                            ' it again before the next attempt can pass the header checks.
                            dtpDataChiusura.Checked = False
                            dtpDataChiusura.Focus()
                            Return True
                        End If
                    End If
                Else
                    If dtpDataChiusura.Checked Then
                        _DateToCheck1 = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtpDataChiusura.Value))
                    End If
                    If dtpDData_inputDt1.Checked Then
                        _DateToCheck2 = Convert.ToInt32(WebControlCS.UtilHelper.DateToNumber(dtpDData_inputDt1.Value))
                    End If
                    ' AndAlso skips the comparison when no period start date is given, so the
                    ' closing date alone is then accepted.
                    If dtpDData_inputDt1.Checked AndAlso _DateToCheck1 <> _DateToCheck2 Then
                        TabControl1.SelectTab(8)
                        Dim dr As DialogResult = MessageBox.Show("Le date del periodo non coincidono.", frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        dtpDataChiusura.Checked = False
                        dtpDataChiusura.Focus()
                        Return True
                    End If
                End If
                ' The only path that reports success.
                Return False
            End If
        End If
        Return True
    End Function
#End Region

#Region "sub"

    ''' <summary>
    ''' Collects one element per form field into oBLL, then inserts them in a single call and
    ''' reports the outcome. The overloads below depend on oBLL being created first, and it is
    ''' released at the end, so they are usable only inside this method.
    ''' </summary>
    Private Sub Save() Handles __n67586e98fad27da0b9968bc0.Click
        oFrm_waitComp = New frm_wait
        ' DoEvents after Show lets the wait form paint before the blocking work starts.
        oFrm_waitComp.Show()
        Application.DoEvents()
        oBLL = New W23ACBLL.FormGNL2_BLL
        oBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        ' salvataggio dati
        AddElementDatainputLst(Me.lblDproc)
        AddElementDatainputLst(Me.lblRscodfisc, Me.tbxCodfisc)
        AddElementDatainputLst(Me.lblRsrfcann, Me.tbxNumRi)
        AddElementDatainputLst(Me.lblDData_inputDt1, Me.dtpDData_inputDt1)
        AddElementDatainputLst(Me.lblDData_inputDt2, Me.dtpDData_inputDt2)
        AddElementDatainputLst(Me.lblRscodpiva, Me.tbxCodpiva)
        AddElementDatainputLst(Me.lblNomeRap, Me.tbxNomeRap)
        AddElementDatainputLst(Me.lblDataChiusura, Me.dtpDataChiusura)
        AddElementDatainputLst(Me.lblDataApprovazione, Me.dtpDataApprovazione)
        AddElementDatainputLst(Me.lblDataDeposito, Me.dtpDataDeposito)
        AddElementDatainputLst(Me.lblStatoRap, Me.cbxStatoRap)
        AddElementDatainputLst(Me.lblDataFirma, Me.dtpDataFirma)
        ' The seven Comp fields are sent only when KeyTypeFrm is "62D"; other form types never
        ' store them.
        If KeyTypeFrm = "62D" Then
            AddElementDatainputLst(Me.lblDataComp1, Me.dtpDataComp1)
            AddElementDatainputLst(Me.lblDataComp2, Me.dtpDataComp2)
            AddElementDatainputLst(Me.lblRscodfiscComp, Me.tbxRscodfiscComp)
            AddElementDatainputLst(Me.lblDataComp3, Me.dtpDataComp3)
            AddElementDatainputLst(Me.lblRscodpivaComp, Me.tbxRscodpivaComp)
            AddElementDatainputLst(Me.lblDataComp4, Me.dtpDataComp4)
            AddElementDatainputLst(Me.lblDataComp5, Me.dtpDataComp5)
        End If

        ' Custom elements are added after the standard ones and before Insert, so they go out in
        ' the same batch.
        AddElementsCustom()
        ' A positive return is taken as the new record's ID. Zero or less means failure, and the
        ' error text is then read from the same oBrasatiaException object passed in here.
        Dim idForm As Integer = oBLL.Insert(frm_ACmain.ConnectionString, oBrasatiaException)
        If idForm > 0 Then
            ' Stored before SaveCreatedFormType and LoadFormData run, since both follow the
            ' successful insert.
            _IDCreatedFormType = idForm
            SaveCreatedFormType()
            LoadFormData()
            oFrm_waitComp.Close()
            Application.DoEvents()
            Dim dr As DialogResult = MessageBox.Show("Salvataggio effettuato.", frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            oFrm_waitComp.Close()
            Application.DoEvents()
            Dim dr As DialogResult = MessageBox.Show(oBrasatiaException.DatabaseError, frm_ACmain.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        oBLL = Nothing
        ' Disposed on both paths; Close already hid it before any message box appeared.
        oFrm_waitComp.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Each overload fills the shared Data_FormGNL2 slot with ID, value, label Tag as element name
    ''' and form type, then calls AddFormGNL2List to append it. The slot is reused for every
    ''' element, so each call must set all its fields before adding.
    ''' </summary>
    Private Overloads Sub AddElementDatainputLst(ByVal _datept As System.Windows.Forms.Label, ByVal _datePicker As System.Windows.Forms.DateTimePicker)

        oBLL.Data_FormGNL2.ID = FormUtil.AddValue(_datePicker.Tag, sEmpty)
        ' When the picker is unchecked, this method does not assign DataInput, so no date is
        ' written by it.
        If _datePicker.Checked Then
            oBLL.Data_FormGNL2.DataInput = WebControlCS.UtilHelper.DateToNumber(_datePicker.Value)
        End If
        oBLL.Data_FormGNL2.ElementName = _datept.Tag
        oBLL.Data_FormGNL2.FrmType = KeyTypeFrm
        oBLL.AddFormGNL2List()
    End Sub

    ''' <summary>
    ''' Maps the checked statement-type button to a code from 1 to 16 in the order tested, with 17
    ''' when none of them matches. The ID always comes from rdbB1cprGrp1's Tag, whichever button is
    ''' checked.
    ''' </summary>
    Private Overloads Sub AddElementDatainputLst(ByVal _datept As System.Windows.Forms.Label)

        oBLL.Data_FormGNL2.ID = FormUtil.AddValue(rdbB1cprGrp1.Tag, sEmpty)
        ' rdbP7Grp2 has no branch of its own, so with it selected and none of the listed buttons
        ' checked the value is 17. rdbP2Grp2 gives 8 and rdbP4Grp2 gives 9.
        If rdbB1cprGrp1.Checked Then
            oBLL.Data_FormGNL2.DataInput = 1
        ElseIf rdbP6Grp1.Checked Then
            oBLL.Data_FormGNL2.DataInput = 2
        ElseIf rdbP16Grp1.Checked Then
            oBLL.Data_FormGNL2.DataInput = 3
        ElseIf rdbP1Grp1.Checked Then
            oBLL.Data_FormGNL2.DataInput = 4
        ElseIf rdbP8Grp1.Checked Then
            oBLL.Data_FormGNL2.DataInput = 5
        ElseIf rdbP1Grp2.Checked Then
            oBLL.Data_FormGNL2.DataInput = 6
        ElseIf rdbP6Grp2.Checked Then
            oBLL.Data_FormGNL2.DataInput = 7
        ElseIf rdbP2Grp2.Checked Then
            oBLL.Data_FormGNL2.DataInput = 8
        ElseIf rdbP4Grp2.Checked Then
            oBLL.Data_FormGNL2.DataInput = 9
        ElseIf rdbP13Grp2.Checked Then
            oBLL.Data_FormGNL2.DataInput = 10
        ElseIf rdbP3Grp2.Checked Then
            oBLL.Data_FormGNL2.DataInput = 11
        ElseIf rdbP5Grp2.Checked Then
            oBLL.Data_FormGNL2.DataInput = 12
        ElseIf rdbP8Grp2.Checked Then
            oBLL.Data_FormGNL2.DataInput = 13
        ElseIf rdbP9Grp2.Checked Then
            oBLL.Data_FormGNL2.DataInput = 14
        ElseIf rdbP10Grp2.Checked Then
            oBLL.Data_FormGNL2.DataInput = 15
        ElseIf rdbP11Grp2.Checked Then
            oBLL.Data_FormGNL2.DataInput = 16
        Else
            oBLL.Data_FormGNL2.DataInput = 17
        End If

        oBLL.Data_FormGNL2.ElementName = _datept.Tag

        oBLL.Data_FormGNL2.FrmType = KeyTypeFrm
        oBLL.AddFormGNL2List()
    End Sub

    Private Overloads Sub AddElementDatainputLst(ByVal _datept As System.Windows.Forms.Label, ByVal _webCombo As WebControl.WebCombo)

        oBLL.Data_FormGNL2.ID = FormUtil.AddValue(_webCombo.Tag, sEmpty)
        ' Any exception from the ItemData lookup is swallowed, leaving DataInput unassigned here;
        ' the element is still added below and the save goes on.
        Try
            oBLL.Data_FormGNL2.DataInput = _webCombo.ItemData(_webCombo.SelectedIndex)
        Catch ex As Exception
            'non fa niente
        End Try
        oBLL.Data_FormGNL2.ElementName = _datept.Tag

        oBLL.Data_FormGNL2.FrmType = KeyTypeFrm
        oBLL.AddFormGNL2List()
    End Sub


    Private Overloads Sub AddElementDatainputLst(ByVal _datept As System.Windows.Forms.Label, ByVal _tbx As System.Windows.Forms.TextBox)
        oBLL.Data_FormGNL2.ID = FormUtil.AddValue(_tbx.Tag, sEmpty)
        ' The raw text is stored untrimmed, although the validation above measures trimmed
        ' lengths.
        oBLL.Data_FormGNL2.DataInput = _tbx.Text
        oBLL.Data_FormGNL2.ElementName = _datept.Tag
        oBLL.Data_FormGNL2.FrmType = KeyTypeFrm
        oBLL.AddFormGNL2List()
    End Sub


#End Region

End Class
