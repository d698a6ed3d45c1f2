Imports BrasatiaException
Imports W23ACBLL
Imports W23ACEntity
Imports WebControlCS


Partial Public Class Frm_Transdetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Error holder passed to Transfershare_BLL.Insert; each save handler replaces it with a new
    ''' object from getNewObject before building the record.
    ''' </summary>
    Dim r_ex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Read only by FillGridDetails, which looks for the ConstSET.TblAllot table in it; while it is
    ''' Nothing, loading does nothing.
    ''' </summary>
    Private dt As DataSet
    ''' <summary>
    ''' Both save handlers create a new instance, so no field values carry over from an earlier
    ''' save.
    ''' </summary>
    Dim r As Transfershare_BLL
    ''' <summary>
    ''' Serves two roles: btnSave_Click writes it as the record Id, and FillGridDetails uses it as
    ''' the key in its row filter.
    ''' </summary>
    Dim Tansferid As Integer
    ''' <summary>
    ''' Tansferid whose row FillGridDetails has already loaded into the form.
    ''' </summary>
    Private filledTansferid As Integer?
    Dim memid As Integer
    Dim allotmentId As Decimal
    ''' <summary>
    ''' Set on load to the loaded certificate number plus one; for example, a stored CertNo of 12
    ''' gives 13.
    ''' </summary>
    Dim TransferN As Integer
    ''' <summary>
    ''' Copies every input into r.Data_Tansfer, then calls AddTransofShare, AddparentShareTrans and
    ''' Insert in that order. A success message appears only when Insert returns True.
    ''' </summary>
    Private Sub btnSave_Click() Handles btnSave.Click
        r_ex = BrasatiaException.BrasatiaException.getNewObject
        r = New Transfershare_BLL
        r.Data_Tansfer.Id = Tansferid
        r.Data_Tansfer.LadgerfolioId = memid
        r.Data_Tansfer.allotmentId = allotmentId
        ' Both ids come from the same cmbAppNo entry: ItemData1 of the selected index goes to
        ' ApplicationMasterId, and ItemData goes to MemberId.
        r.Data_Tansfer.ApplicationMasterId = cmbAppNo.ItemData1(cmbAppNo.SelectedIndex)
        ' TranscateId is set only when SelectedIndex is above 0, so the first item or no selection
        ' leaves it unassigned.
        If cmbDistnoTrans.SelectedIndex > 0 Then
            r.Data_Tansfer.TranscateId = cmbDistnoTrans.ItemData(cmbDistnoTrans.SelectedIndex)
        End If
        r.Data_Tansfer.MemberId = cmbAppNo.ItemData(cmbAppNo.SelectedIndex)
        r.Data_Tansfer.dateofTans = Convert.ToInt64(UtilHelper.DateToNumber(dtptransDate.Value))
        ' The typed mode name is turned into a stored code by getcode; a name it does not match is
        ' stored as an empty string.
        r.Data_Tansfer.modeTrans = getcode(CStr(NullToValue(txttransMode.Text, ConstSET.NullDefault)))
        ' The distinctive number is parsed from the combo's displayed Text, not from its item
        ' data.
        If cmbDistmentoTransform.SelectedIndex >= BaseCls.GlobalValue Then
            r.Data_Tansfer.disnoTransfrm = CInt(cmbDistmentoTransform.Text)
        End If

        ' Empty or null boxes fall back to a ConstSET default before conversion. Which default
        ' applies (NullDefault, NullDefault1 or NullDefault2) differs by field, so keep the same
        ' constant when editing a field.
        r.Data_Tansfer.TrasNoshre = CInt(NullToValue(txtNOsharetransfrm.Text, ConstSET.NullDefault))
        r.Data_Tansfer.FlagN1 = CDbl(NullToValue(txtfacevalueFr.Text, ConstSET.NullDefault))
        r.Data_Tansfer.FlagN2 = CDbl(NullToValue(txtfacevalueTo.Text, ConstSET.NullDefault))
        ' These dates are stored as numbers, then converted to strings because FlagC2 and FlagC1
        ' hold text.
        r.Data_Tansfer.FlagC2 = CStr(UtilHelper.DateTimeToNumber(DtpDeclentFRom.Value))
        r.Data_Tansfer.FlagC1 = CStr(UtilHelper.DateTimeToNumber(dtpdistclFrom.Value))
        r.Data_Tansfer.disnoTransTo = CInt(NullToValue(txtDiffentnofrm.Text, ConstSET.NullDefault))
        r.Data_Tansfer.TransShareheld = CInt(NullToValue(txtshareHeldbyFrm.Text, ConstSET.NullDefault1))
        r.Data_Tansfer.Transofshrheld = CDbl(NullToValue(txttfrvalueheldTrm.Text, ConstSET.NullDefault1))
        ' Member type is encoded from the radio buttons: rbtn_s gives GlobalValue, rbtn_j gives
        ' GlobalValue + 1, and neither gives GlobalValue + 2. FillGridDetails reads back only the
        ' first two.
        If rbtn_s.Checked Then
            r.Data_Tansfer.Memtype = CStr(BaseCls.GlobalValue)
        ElseIf rbtn_j.Checked Then
            r.Data_Tansfer.Memtype = CStr(BaseCls.GlobalValue + 1)

        Else
            r.Data_Tansfer.Memtype = CStr(BaseCls.GlobalValue + 2)
        End If
        If cmbtransfreecate.SelectedIndex >= BaseCls.GlobalValue Then
            r.Data_Tansfer.TansfreeCate = CInt(cmbtransfreecate.ItemData(cmbtransfreecate.SelectedIndex))
        End If
        ' One transferee entry supplies two ids: ItemData becomes TansfreeMemName and ItemData1
        ' becomes ApplicationMasterIdTo. Both are widened with CLng.
        If cmbtransfreename.SelectedIndex >= BaseCls.GlobalValue Then
            r.Data_Tansfer.TansfreeMemName = CLng(cmbtransfreename.ItemData(cmbtransfreename.SelectedIndex))
            r.Data_Tansfer.ApplicationMasterIdTo = CLng(cmbtransfreename.ItemData1(cmbtransfreename.SelectedIndex))
        End If

        r.Data_Tansfer.TansfreeMode = CStr(NullToValue(txttransfrmde.Text, ConstSET.NullDefault))
        r.Data_Tansfer.TansfreeDate = Convert.ToInt64(UtilHelper.DateTimeToNumber(dtptransfmdate.Value))
        r.Data_Tansfer.TansfreeNoshreprchage = CInt(NullToValue(txttransfrprchanageNo.Text, ConstSET.NullDefault2))
        r.Data_Tansfer.TansfreecerticateNo = CInt(NullToValue(txttransfrcertifiateNo.Text, ConstSET.NullDefault2))
        r.Data_Tansfer.TansfreeNoshParchage = CInt(NullToValue(txtNoShareholderChage.Text, ConstSET.NullDefault1))
        ' Formatting with ConstSET.datestring and parsing back with CDate means only the parts
        ' that format keeps reach DateTimeToNumber.
        Dim strdate As String = dtpdatechange.Value.ToString(ConstSET.datestring)
        Dim dmani As Decimal = UtilHelper.DateTimeToNumber(CDate(strdate))
        r.Data_Tansfer.Tansfreedatechange = Convert.ToInt64(dmani)
        r.Data_Tansfer.TansfreeModeshreHeld = CInt(NullToValue(txtmodeshareHelheldbyTranto.Text, ConstSET.NullDefault2))
        ' The two Add calls run only after every Data_Tansfer field has been filled. Insert then
        ' receives r_ex and the logged-in user.
        r.AddTransofShare()
        r.AddparentShareTrans()
        If r.Insert(r_ex, LangMsg.LoginUser) Then
            Dim dai As DialogResult = MessageBox.Show(ConstSET.suresave, LangMsg.CompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
    ''' <summary>
    ''' Builds the same record as btnSave_Click, but Data_Tansfer.Id is not assigned here. The
    ''' TranscateId threshold is BaseCls.GlobalValue rather than 0, and the date fields all go
    ''' through UtilHelper.DateToNumber.
    ''' </summary>
    Private Sub btnSaveContinue_Click() Handles btnSaveContinue.Click

        'SAVE CONTINOUSE
        r_ex = BrasatiaException.BrasatiaException.getNewObject
        r = New Transfershare_BLL
        If cmbDistnoTrans.SelectedIndex > BaseCls.GlobalValue Then
            r.Data_Tansfer.TranscateId = cmbDistnoTrans.ItemData(cmbDistnoTrans.SelectedIndex)
        End If
        r.Data_Tansfer.LadgerfolioId = memid
        r.Data_Tansfer.allotmentId = allotmentId
        ' ItemData1 and ItemData of the one selected cmbAppNo entry feed ApplicationMasterId and
        ' MemberId respectively.
        r.Data_Tansfer.ApplicationMasterId = cmbAppNo.ItemData1(cmbAppNo.SelectedIndex)
        r.Data_Tansfer.MemberId = cmbAppNo.ItemData(cmbAppNo.SelectedIndex)
        r.Data_Tansfer.dateofTans = Convert.ToInt64(UtilHelper.DateToNumber(dtptransDate.Value))
        r.Data_Tansfer.modeTrans = getcode(CStr(NullToValue(txttransMode.Text, ConstSET.NullDefault)))
        If cmbDistmentoTransform.SelectedIndex >= BaseCls.GlobalValue Then
            r.Data_Tansfer.disnoTransfrm = CInt(cmbDistmentoTransform.Text)
        End If
        r.Data_Tansfer.TrasNoshre = CInt(NullToValue(txtNOsharetransfrm.Text, ConstSET.NullDefault))
        r.Data_Tansfer.FlagN1 = CDbl(NullToValue(txtfacevalueFr.Text, ConstSET.NullDefault))
        r.Data_Tansfer.FlagN2 = CDbl(NullToValue(txtfacevalueTo.Text, ConstSET.NullDefault))
        r.Data_Tansfer.FlagC2 = CStr(UtilHelper.DateToNumber(DtpDeclentFRom.Value))
        r.Data_Tansfer.FlagC1 = CStr(UtilHelper.DateToNumber(dtpdistclFrom.Value))
        r.Data_Tansfer.disnoTransTo = CInt(NullToValue(txtDiffentnofrm.Text, ConstSET.NullDefault))
        r.Data_Tansfer.TransShareheld = CInt(NullToValue(txtshareHeldbyFrm.Text, ConstSET.NullDefault1))
        r.Data_Tansfer.Transofshrheld = CDbl(NullToValue(txttfrvalueheldTrm.Text, ConstSET.NullDefault1))
        ' Uses the same radio-button encoding as btnSave_Click, so saved values stay comparable
        ' with what FillGridDetails checks.
        If rbtn_s.Checked Then
            r.Data_Tansfer.Memtype = CStr(BaseCls.GlobalValue)
        ElseIf rbtn_j.Checked Then
            r.Data_Tansfer.Memtype = CStr(BaseCls.GlobalValue + 1)

        Else
            r.Data_Tansfer.Memtype = CStr(BaseCls.GlobalValue + 2)
        End If
        If cmbtransfreecate.SelectedIndex >= BaseCls.GlobalValue Then
            r.Data_Tansfer.TansfreeCate = CInt(cmbtransfreecate.ItemData(cmbtransfreecate.SelectedIndex))
        End If
        If cmbtransfreename.SelectedIndex >= BaseCls.GlobalValue Then
            r.Data_Tansfer.TansfreeMemName = CLng(cmbtransfreename.ItemData(cmbtransfreename.SelectedIndex))
            r.Data_Tansfer.ApplicationMasterIdTo = CLng(cmbtransfreename.ItemData1(cmbtransfreename.SelectedIndex))
        End If

        r.Data_Tansfer.TansfreeMode = CStr(NullToValue(txttransfrmde.Text, ConstSET.NullDefault))
        r.Data_Tansfer.TansfreeDate = Convert.ToInt64(UtilHelper.DateToNumber(dtptransfmdate.Value))
        r.Data_Tansfer.TansfreeNoshreprchage = CInt(NullToValue(txttransfrprchanageNo.Text, ConstSET.NullDefault2))
        r.Data_Tansfer.TansfreecerticateNo = CInt(NullToValue(txttransfrcertifiateNo.Text, ConstSET.NullDefault2))
        r.Data_Tansfer.TansfreeNoshParchage = CInt(NullToValue(txtNoShareholderChage.Text, ConstSET.NullDefault1))
        ' Round-trips the date through ConstSET.datestring before numbering it, in one expression.
        r.Data_Tansfer.Tansfreedatechange = Convert.ToInt64(UtilHelper.DateToNumber(CDate(dtpdatechange.Value.ToString(ConstSET.datestring))))
        r.Data_Tansfer.TansfreeModeshreHeld = CInt(NullToValue(txtmodeshareHelheldbyTranto.Text, ConstSET.NullDefault2))
        r.AddTransofShare()
        r.AddparentShareTrans()
        ' When Insert returns False, no message is shown and the form stays as it was.
        If r.Insert(r_ex, LangMsg.LoginUser) Then
            MessageBox.Show(ConstSET.suresave, LangMsg.CompanyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        'End save continusous click
    End Sub
#Region "Serching allotment data to Share Transfer"
    ''' <summary>
    ''' Runs on every text change of txtshareHeldbyFrm. It fills the form from the first allotment
    ''' row whose filter matches Tansferid. Once a row for the current Tansferid is loaded, later
    ''' text changes, including the assignment below, leave the form as it is.
    ''' </summary>
    Private Sub FillGridDetails() Handles txtshareHeldbyFrm.TextChanged
        If dt IsNot Nothing Then
            If dt.Tables(ConstSET.TblAllot) IsNot Nothing Then
                ' The filter is the ConstSET.IncId text followed directly by Tansferid. Only the
                ' row at position BaseCls.GlobalValue is read, once at least one row matches.
                Dim transBooclose() As DataRow = dt.Tables(ConstSET.TblAllot).Select(ConstSET.IncId & Tansferid)
                If transBooclose.Length > 0 Then
                    If filledTansferid.HasValue AndAlso filledTansferid.Value = Tansferid Then Exit Sub
                    filledTansferid = Tansferid
                    ' Null columns fall back to ConstSET.NullDefault before conversion, so a
                    ' partly filled row still loads.
                    cmbDistnoTrans.Text = getAllotid(CInt(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.Allotid), ConstSET.NullDefault)))
                    cmbAppNo.Text = getappid(CInt(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.Appid), ConstSET.NullDefault)))
                    ' Stored numeric dates are turned back into DateTime values with
                    ' UtilHelper.GetDateTime.
                    dtptransDate.Value = UtilHelper.GetDateTime(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.DtofTransfrm), ConstSET.NullDefault))
                    txttransMode.Text = getmode(CStr(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.TransMode), ConstSET.NullDefault)))
                    ' The DistnoTo column fills cmbDistmentoTransform, which saving writes to
                    ' disnoTransfrm. DistNoFrm fills txtDiffentnofrm, which saving writes to
                    ' disnoTransTo.
                    cmbDistmentoTransform.Text = CStr(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.DistnoTo), ConstSET.NullDefault))
                    txtDiffentnofrm.Text = CStr(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.DistNoFrm), ConstSET.NullDefault))
                    txtshareHeldbyFrm.Text = CStr(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.Noofsharehled), ConstSET.NullDefault))
                    txttfrvalueheldTrm.Text = CStr(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.Valueheld), ConstSET.NullDefault))
                    ' A member type equal to GlobalValue checks rbtn_s and GlobalValue + 1 checks
                    ' rbtn_j. Any other value leaves the radio buttons as they were.
                    If NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.MemberType), ConstSET.NullDefault) = BaseCls.GlobalValue Then
                        rbtn_s.Checked = True
                    ElseIf NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.MemberType), ConstSET.NullDefault) = BaseCls.GlobalValue + 1 Then
                        rbtn_j.Checked = True
                    End If
                    ' The category and member-name combos reuse getAllotid and getappid, the same
                    ' helpers as the distinctive-number and application combos.
                    cmbtransfreecate.Text = getAllotid(CInt(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.TramsofrCate), ConstSET.NullDefault)))
                    cmbtransfreename.Text = getappid(CInt(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.TransfrMem), ConstSET.NullDefault)))
                    txttransfrmde.Text = getmode(CStr(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.Modeoftransfr), ConstSET.NullDefault)))
                    dtptransfmdate.Value = UtilHelper.GetDateTime(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.Datetransfrm), ConstSET.NullDefault))
                    txttransfrprchanageNo.Text = CStr(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.Noofshre), ConstSET.NullDefault))
                    txttransfrcertifiateNo.Text = CStr(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.CertNo), ConstSET.NullDefault))
                    ' The addition is applied to the value after the null fallback, so a null
                    ' CertNo gives ConstSET.NullDefault plus one.
                    TransferN = CInt(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.CertNo), ConstSET.NullDefault) + 1)
                    txtNoShareholderChage.Text = CStr(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.CetyNo), ConstSET.NullDefault))
                    dtpdatechange.Value = UtilHelper.GetDateTime(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.ChangedDate), ConstSET.NullDefault))
                    ' The trimmed value is compared numerically with [CONST].NULLVAL, and a match
                    ' leaves the box blank instead of showing it.
                    If CDbl(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.TransType), ConstSET.NullDefault).ToString().Trim()) = [CONST].NULLVAL Then
                        txtmodeshareHelheldbyTranto.Text = ""
                    Else : txtmodeshareHelheldbyTranto.Text = CStr(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.TransType), ConstSET.NullDefault))
                    End If
                    txtNOsharetransfrm.Text = CStr(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.Nooftrasnshareheld), ConstSET.NullDefault))
                    ' Distinclfrm and DisNoclTo fill the face-value boxes that saving writes to
                    ' FlagN1 and FlagN2.
                    txtfacevalueFr.Text = CStr(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.Distinclfrm), ConstSET.NullDefault))
                    txtfacevalueTo.Text = CStr(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.DisNoclTo), ConstSET.NullDefault))
                    ' reasonF fills DtpDeclentFRom, saved as FlagC2, and reasonT fills
                    ' dtpdistclFrom, saved as FlagC1.
                    DtpDeclentFRom.Value = UtilHelper.GetDateTime(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.reasonF), ConstSET.NullDefault))
                    dtpdistclFrom.Value = UtilHelper.GetDateTime(NullToValue(transBooclose(BaseCls.GlobalValue).Item(ConstSET.reasonT), ConstSET.NullDefault))
                End If
            End If
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Maps a stored mode code to its display name and recognises three codes; any other code gives
    ''' an empty string.
    ''' </summary>
    Private Function getmode(ByVal code As String) As String
        Dim modename As String = ""
        Select Case code
            Case ConstSET.ModeCode1
                modename = ConstSET.ModeName1
            Case ConstSET.ModeCode2
                modename = ConstSET.ModeName2
            Case ConstSET.ModeCode3
                modename = ConstSET.ModeName3
        End Select
        Return modename
    End Function
    ''' <summary>
    ''' Reverses getmode for ModeName1, ModeName2 and ModeName3; any other name gives an empty string. For
    ''' example, getmode(ModeCode2) gives ModeName2, which getcode turns back into ModeCode2.
    ''' </summary>
    Private Function getcode(ByVal modename As String) As String
        Dim code As String = ""
        Select Case modename
            Case ConstSET.ModeName1
                code = ConstSET.ModeCode1
            Case ConstSET.ModeName3
                code = ConstSET.ModeCode3
            Case ConstSET.ModeName2
                code = ConstSET.ModeCode2
        End Select
        Return code
    End Function
End Class
