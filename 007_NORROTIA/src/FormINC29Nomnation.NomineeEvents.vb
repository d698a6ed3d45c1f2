Imports W23ACBLL.Helper
Imports W23AC.Util.BLL
Imports NORROTIA.Util.BLL
Imports nrtftree
Imports W23AC.Util.Utilities


Partial Public Class FormINC29Nomnation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives a nominee form. The member-type and director-type selections decide which fields are
    ''' shown and how the product combos are filled. A checkbox copies the licence details into the
    ''' nominee section or clears them again. The years-of-experience box controls whether a further
    ''' experience field is shown. The record check needs a reference number and shows a wait form
    ''' while it runs. frm_wait_ holds that wait form so it can be closed on every exit path.
    ''' </summary>
    Private frm_wait_ As frm_wait
#Region " Class member declarations "
    Private Delegate Sub NoArgDelegate()


#End Region


#Region "Event "
    Private Sub cboMemberType1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMemberType1.SelectedIndexChanged
        ' Only these three texts show the director-type box and its label. Any other selection,
        ' including one chosen from the list, hides both.
        If cboMemberType1.Text = "-------" Then
            txtDealingType1.Visible = True
            lbTypeOfDirector1.Visible = True
        ElseIf cboMemberType1.Text = "不適用" Then
            txtDealingType1.Visible = True
            lbTypeOfDirector1.Visible = True
        ElseIf cboMemberType1.Text = "33" Then
            txtDealingType1.Visible = True
            lbTypeOfDirector1.Visible = True
        Else
            txtDealingType1.Visible = False
            lbTypeOfDirector1.Visible = False
        End If

    End Sub
    Private Sub AddNameDirectors()
        Dim itemIndex0, itemIndex1, dataIndex1, dataIndex3, dataIndex4 As Integer
        ' Items and ItemData are added in pairs, so the display text at index i always has its key
        ' at ItemData(i). Adding one without the other would shift every key after it.
        itemIndex0 = cboNAME1.Items.Add("Ms.")
        cboNAME1.ItemData.Add("0")
        itemIndex1 = cboNAME1.Items.Add("xxx")
        dataIndex1 = cboNAME1.ItemData.Add("70000")
        cboNAME1.Items.Add("先生")
        cboNAME1.ItemData.Add("MR")
        cboNAME1.Items.Add("女士")
        dataIndex3 = cboNAME1.ItemData.Add("MS")
        cboNAME1.Items.Add("太太")
        dataIndex4 = cboNAME1.ItemData.Add("MRS")
    End Sub
    Private Sub AddCboNAME2Directors()
        Dim dataIndex0, dataIndex1, itemIndex2, dataIndex2, itemIndex3, dataIndex3, itemIndex4 As Integer
        ' This list offers the "MISS" key, which cboNAME1 lacks, and it has no "70000" entry.
        cboNAME2.Items.Add("Ms.")
        dataIndex0 = cboNAME2.ItemData.Add("0")
        cboNAME2.Items.Add("先生")
        dataIndex1 = cboNAME2.ItemData.Add("MR")
        itemIndex2 = cboNAME2.Items.Add("女士")
        dataIndex2 = cboNAME2.ItemData.Add("MS")
        itemIndex3 = cboNAME2.Items.Add("太太")
        dataIndex3 = cboNAME2.ItemData.Add("MRS")
        itemIndex4 = cboNAME2.Items.Add("小姐")
        cboNAME2.ItemData.Add("MISS")
    End Sub
    ''' <summary>
    ''' Turns a stored key back into its display title. A key not listed, such as "0", gives an
    ''' empty string.
    ''' </summary>
    Private Function convertCboName2(ByVal dataKey As String) As String
        Dim titleNameName As String = ""
        Select Case dataKey
            Case "MR"
                titleNameName = "先生"
            Case "MS"
                titleNameName = "女士"
            Case "MRS"
                titleNameName = "太太"
            Case "MISS"
                titleNameName = "小姐"
        End Select
        Return titleNameName
    End Function
    ''' <summary>
    ''' This is the reverse of AddNameDirectors for every key except "0". "MISS" is not handled here
    ''' and gives an empty string.
    ''' </summary>
    Private Function convertCboName1(ByVal dataKey As String) As String
        Dim titleNameName As String = ""
        Select Case dataKey
            Case "70000"
                titleNameName = "xxx"
            Case "MR"
                titleNameName = "先生"
            Case "MS"
                titleNameName = "女士"
            Case "MRS"
                titleNameName = "太太"
        End Select
        Return titleNameName
    End Function
#End Region

    ''' <summary>
    ''' Maps each violation description to its section reference. Several descriptions share one
    ''' reference: five map to "165(2)" and two to "43KF(4)".
    ''' </summary>
    Private typeViolations As Hashtable
    Private Sub LoadTypeViolations()
        ' Hashtable.Add throws ArgumentException on a repeated key. Every description below must
        ' therefore stay unique, even where two references match.
        typeViolations = New Hashtable
        typeViolations.Clear()
        typeViolations.Add("牌照申請處理手續", "37C3-1(1)")
        typeViolations.Add("暫時牌照", "43(5)")
        typeViolations.Add("遺漏牌照", "43B(1)")
        typeViolations.Add("委任代表人員", "43F(3A)")
        typeViolations.Add("補發遺失、毀壞或污損牌照及商號牌照費用", "43G")
        typeViolations.Add("存戶按金帳戶", "43I(1)(c)")
        typeViolations.Add("未作出披露交易", "43I(2)")
        typeViolations.Add("未經客戶事先同意將其證券或抵押品以抵押方式存放", "43I(5)")
        typeViolations.Add("未經客戶事先同意將其證券或抵押品以抵押方式存放 - 申報表", "43I(6)")
        typeViolations.Add("未經客戶事先同意將其證券或抵押品以抵押方式存放 - 客戶須發出同意書", "43I(7)")
        typeViolations.Add("客戶的現金存放於客戶分開銀行戶口", "43KA(2)")
        typeViolations.Add("獲許可人或註冊人進行的交易遭受終止 - 現金", "43KF(1)(a)")
        typeViolations.Add("開戶表格", "43KF(2)")
        typeViolations.Add("開戶表格 - 同意書", "43KF(3A)")
        typeViolations.Add("獲准許者或註冊人與個人的投資者訂立管理協議 - 諮詢｜證監會適用", "43KF(4)")
        typeViolations.Add("獲准許者或註冊人與個人的投資者訂立管理協議 - 投資決定及交易│自行決定｜證監會適用", "43KF(4)")
        typeViolations.Add("獲准許者或註冊人與個人的投資者訂立管理協議", "43KF(7)")
        typeViolations.Add("披露提供建議及作出邀約所屬於的類別的172不遵守", "43I(1A)")
        typeViolations.Add("不向客戶披露", "43I(1)(b)")
        typeViolations.Add("委任商號的代表人", "43J(1)(b)")
        typeViolations.Add("愆責地委任商號的代表人", "43J(1)(b) (ASC)")
        typeViolations.Add("愆責地撤回、否決或沒有續訂牌照或註冊而唆使操守失當", "47D(1)")
        typeViolations.Add("短倉紀錄", "43KF(8) ;43L(4)")
        typeViolations.Add("短倉紀錄 - 申報責任", "43KF(9)")
        typeViolations.Add("給予客戶紀錄的副本", "43KF(14); 43L(10)")
        typeViolations.Add("對客戶有依賴經紀的指示紀錄", "43KF(15); 43L(11)")
        ' This reference keeps its leading space, so a lookup returns " 43KF(16); 43L(12)"
        ' unchanged.
        typeViolations.Add("保存或備存帳目和紀錄", " 43KF(16); 43L(12)")
        typeViolations.Add("向可能會導致未獲豁除會計師沒有足夠法定所須的", "161(2)")
        typeViolations.Add("沒有向互惠客戶提供指定資料披露表格", "165(1)")
        typeViolations.Add("沒有披露關於佣金、通佣的性質", "165(2)")
        typeViolations.Add("沒有知會委託人有關的佣金或通佣在隨後作出任何實質修改", "165(2)")
        typeViolations.Add("一家財團由一個以上的法團組成的佣金歸屬特定法團", "165(2)")
        typeViolations.Add("未得到委託人的事先同意而向他收取佣金", "165(2)")
        typeViolations.Add("未得到委託人的事先同意將佣金保留", "165(2)")
        typeViolations.Add("一家不知道其身份的佣金收取人士收取佣金", "165(2)")
    End Sub

    Private Sub cbTheSameInfoAsLicence_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTheSameInfoAsLicence.CheckedChanged
        ' When checked, the nominee fields take the licence section's current values, and later
        ' edits to the licence fields are not copied again. When unchecked, the nominee fields are
        ' blanked rather than restored, so any typing done in them is lost.
        If cbTheSameInfoAsLicence.Checked = True Then
            txtJobDuties.Enabled = False
            txtNAME1.Text = txtNAME.Text
            txtPosition.Text = txtTypeOfDirector1.Text
            txtBusinessPhoneNumberLine1.Text = txtBusinessPhoneNumber.Text
            txtBusinessPhoneNumberAreaCode.Text = txtBusinessPhoneAreaCode.Text
            txtHomePhoneNumberLine1.Text = txtHomePhoneNumber.Text
            txtHomePhoneNumberAreaCode.Text = txtHomePhoneAreaCode.Text
            ' If setting this text changes the selection, cboTypeOfDirector3's handler rebuilds or
            ' clears cboInfoOfProduct1. Copying the product text after this line means that
            ' handler cannot wipe it.
            cboTypeOfDirector3.Text = cboTypeOfDirector2.Text
            txtFaxNumberLine1.Text = txtFaxNumber.Text
            cboInfoOfProduct1.Text = cboInfoOfProduct.Text
            txtQualifyDescription.Text = txtQualification.Text
            txtBusinessExperienceindates.Text = txtBusinessExperience.Text
        Else
            txtJobDuties.Enabled = True
            txtNAME1.Text = ""
            txtPosition.Text = ""
            txtBusinessPhoneNumberLine1.Text = ""
            txtBusinessPhoneNumberAreaCode.Text = ""
            txtHomePhoneNumberLine1.Text = ""
            txtHomePhoneNumberAreaCode.Text = ""
            cboTypeOfDirector3.Text = ""
            txtFaxNumberLine1.Text = ""
            cboInfoOfProduct1.Text = ""
            txtQualifyDescription.Text = ""
            txtBusinessExperienceindates.Text = ""

        End If
    End Sub

    Private Sub txtTotalBusinessExperienceYears_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTotalBusinessExperienceYears.TextChanged


        ' Val reads the leading number and gives 0 for empty or non-numeric text. For example,
        ' "3", "" or "abc" show the extra experience box. "5" or "7" hide it and clear its text,
        ' so no hidden value is left behind.
        If Val(txtTotalBusinessExperienceYears.Text) < 5 Then
            lblQmark.Visible = True
            txtBusinessExperienceYears.Visible = True
        Else
            txtBusinessExperienceYears.Text = ""
            lblQmark.Visible = False
            txtBusinessExperienceYears.Visible = False

        End If
    End Sub

    Private Sub btnCheckExistingRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckExistingRecord.Click
        frm_wait_ = New frm_wait
        Try

            ' DoEvents lets the wait form paint before the check runs on the UI thread.
            frm_wait_.Show()
            Application.DoEvents()
            ' An empty or all-space reference number closes the wait form before the message box
            ' is shown, so the box is not hidden behind it. The check then stops.
            If txtCFRefNo.Text.Trim.Length <= 0 Then

                frm_wait_.Close()


                Dim result As MsgBoxResult = MsgBox("請先輸入CE No. 再資料檢查", CInt(dsmsg.OK), MsgBoxStyle.Exclamation)
                ' "Please input CE Ref No. then check the existing record!"
                Exit Sub

            End If

            CheckExistingRecord()

            frm_wait_.Close()
        Catch ex As Exception
            frm_wait_.Close()
        End Try

    End Sub

    Private Sub CheckExistingRecord()

    End Sub

    Private Sub cboTypeOfDirector2_SelectionChangeCommitted_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTypeOfDirector2.SelectedIndexChanged
        ' The guard skips index -1, which occurs when the list is cleared or nothing is chosen.
        ' Without it, indexing ItemData would throw.
        If cboTypeOfDirector2.SelectedIndex > -1 Then
            ' The item's key must convert to Integer, or CInt throws. A result of "yes" fills the
            ' product combo through CreateSubFunCombo1 and switches it to Simple style so its text
            ' can be typed.
            If [Shared].GetDataView(CInt(cboTypeOfDirector2.ItemData(cboTypeOfDirector2.SelectedIndex))) = "yes" Then
                [Shared].CreateSubFunCombo1(cboInfoOfProduct)
                cboInfoOfProduct.DropDownStyle = ComboBoxStyle.Simple

            Else
                ' Any other result empties both parallel lists and the text. The combo then
                ' becomes a DropDownList, which leaves the user nothing to pick.
                cboInfoOfProduct.ItemData.Clear()
                cboInfoOfProduct.Items.Clear()
                cboInfoOfProduct.Text = ""
                cboInfoOfProduct.DropDownStyle = ComboBoxStyle.DropDownList
            End If

        End If
    End Sub

    Private Sub cboTypeOfDirector3_SelectionChangeCommitted_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTypeOfDirector3.SelectedIndexChanged
        If cboTypeOfDirector3.SelectedIndex > -1 Then
            ' This is the same rule as for cboTypeOfDirector2, applied to the nominee section. A
            ' "yes" also opens cboQualificationsAchieved for typed entry.
            If [Shared].GetDataView(CInt(cboTypeOfDirector3.ItemData(cboTypeOfDirector3.SelectedIndex))) = "yes" Then
                [Shared].CreateSubFunCombo1(cboInfoOfProduct1)
                cboInfoOfProduct1.DropDownStyle = ComboBoxStyle.Simple
                cboQualificationsAchieved.DropDownStyle = ComboBoxStyle.Simple

            Else
                cboInfoOfProduct1.ItemData.Clear()
                cboInfoOfProduct1.Items.Clear()
                cboInfoOfProduct1.Text = ""
                ' This combo keeps a second key list, ItemData1. All three lists are cleared
                ' together so their indexes stay aligned.
                cboQualificationsAchieved.ItemData.Clear()
                cboQualificationsAchieved.ItemData1.Clear()
                cboQualificationsAchieved.Items.Clear()
                cboQualificationsAchieved.Text = ""
                cboInfoOfProduct1.DropDownStyle = ComboBoxStyle.DropDownList
                cboQualificationsAchieved.DropDownStyle = ComboBoxStyle.DropDownList

            End If
        End If
    End Sub


End Class
