Imports W23ACBLL

Partial Public Class frm_GenerateXml
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each business-layer object is created just before its calls and set to Nothing right after,
    ''' so these fields hold Nothing between loads.
    ''' </summary>
    Dim MyXmlData_BLL As XMLdata_BLL
    Dim MyDesignationMaster As DesignationMaster
    Dim MyGeneralInfo_BLL As GeneralInfo_BLL

    ''' <summary>
    ''' These datasets are filled by the background load and then read by every fill and lookup
    ''' method. dsXmldata holds question, auditor and opposition tables, dsDesignation the
    ''' answer-type lookup, and dsAddSignin the stored answers matched against each grid row.
    ''' </summary>
    Dim dsXmldata, dsDesignation, dsGeneralInfo, dsAddSignin As DataSet

    ''' <summary>
    ''' fyear and FormTyp are set only in SendOption and are later passed to GeneralInfo_BLL.GetData
    ''' and written into every saved entry, so SendOption must run before the background load
    ''' reaches GetGeneralInfo; otherwise the query gets 0 and Nothing.
    ''' </summary>
    Dim fyear As Integer
    Dim FormTyp As String

    ''' <summary>
    ''' Entry point used by callers: records the financial year from FinYear and the form type, then
    ''' fills the fixed combo entries.
    ''' </summary>
    Public Sub SendOption(ByVal Frmtype As String)
        UtilityMod.TopMDI(Me)
        fyear = FinYear()
        FormTyp = Frmtype
        ' The XML is made for the year chosen, for the company the launcher checked (CheckfirmDetails).
        AccountingPeriodId = fyear
        ETlist = True
        FillForm()
    End Sub
    ''' <summary>
    ''' Items and ItemData are parallel lists, so entry i of Items pairs with entry i of ItemData
    ''' and both must be cleared and added together.
    ''' </summary>
    Private Sub FillForm()
        cmb_SigneeDesignation.Items.Clear()
        cmb_SigneeDesignation.ItemData.Clear()

        cmb_SigneeDesignation.Items.Add("Prior Year Appropriation Accounts Not Available with  the Company")
        ' Only the first entry carries "-1"; the other two carry an empty string, so a saved value
        ' of "" cannot tell them apart.
        cmb_SigneeDesignation.ItemData.Add("-1")

        cmb_SigneeDesignation.Items.Add("Prior Year Appropriation Accounts Available with  the Company")
        cmb_SigneeDesignation.ItemData.Add("")

        cmb_SigneeDesignation.Items.Add("")
        cmb_SigneeDesignation.ItemData.Add("")
    End Sub

    Private Sub cmd_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Order matters: GetXMLdata loads dsXmldata and dsDesignation, which GetGeneralInfo's fill
    ''' methods and FillDesignation read; the fills also need dsAddSignin, which GetGeneralInfo
    ''' loads before calling them.
    ''' </summary>
    Private Sub GetDataForm()
        GetXMLdata()
        GetGeneralInfo()

        FillDesignation()
    End Sub

    Private Sub GetXMLdata()
        MyXmlData_BLL = New XMLdata_BLL
        dsXmldata = MyXmlData_BLL.GetData(ModuleID)
        MyXmlData_BLL = Nothing

        MyDesignationMaster = New DesignationMaster
        dsDesignation = MyDesignationMaster.GetDesignationData
        MyDesignationMaster = Nothing

        FillCmbDesignation()
    End Sub
    ''' <summary>
    ''' Both general-info queries run before any grid is filled, because DisplayGrid_QueAns and
    ''' DisplayGrid_AuditorReport look up stored answers in dsAddSignin.
    ''' </summary>
    Private Sub GetGeneralInfo()
        MyGeneralInfo_BLL = New GeneralInfo_BLL
        dsGeneralInfo = MyGeneralInfo_BLL.GetData(fyear, ModuleID, FormTyp)
        dsAddSignin = MyGeneralInfo_BLL.GetSigninSRN(fyear, ModuleID)
        MyGeneralInfo_BLL = Nothing

        FillCMB_Question()
        FillGrid_Answer()
        FillGrid_AuditorReport()
        FillGridAuthSignCharDtls()
    End Sub

    ''' <summary>
    ''' Rebuilds the question grid and question combo together, one grid row and one combo entry per
    ''' question row, so grid row index, combo index and table row index stay aligned.
    ''' </summary>
    Private Sub FillCMB_Question()
        cmb_Question.Items.Clear()
        cmb_Question.ItemData.Clear()

        dgv_QstAns.Rows.Clear()
        ' RowNo tracks the index of the row just added with Rows.Add, since Add takes no arguments
        ' here and the row is reached by position.
        Dim RowNo As Integer = 0
        If dsXmldata IsNot Nothing Then
            If dsXmldata.Tables(conXMLDATA) IsNot Nothing Then
                If dsXmldata.Tables(conXMLDATA).Rows.Count > 0 Then
                    For Each dr As DataRow In dsXmldata.Tables(conXMLDATA).Rows
                        dgv_QstAns.Rows.Add()
                        ' Stored answers are applied first, and the remaining cells are then set
                        ' from the question row itself.
                        DisplayGrid_QueAns(dgv_QstAns.Rows(RowNo), cons_QueID, CInt(ReturnField(dr(conquestionId))))
                        dgv_QstAns.Rows(RowNo).Cells(clm_Code).Value = ReturnField(dr(conCode), "String")
                        dgv_QstAns.Rows(RowNo).Cells(clm_Question).Value = ReturnDescription(ReturnField(dr(cond), "String"), ReturnField(dr(conTitle), "String"), ReturnField(dr(conSubTitle), "String"))

                        dgv_QstAns.Rows(RowNo).Cells(clm_AnsType).Value = ReturnDesingDataFromId(CInt(ReturnField(dr(conAnstype))))
                        dgv_QstAns.Rows(RowNo).Cells(cons_ansId).Value = ReturnField(dr(conquestionId))

                        cmb_Question.Items.Add(ReturnDescription(ReturnField(dr(cond), "String"), ReturnField(dr(conTitle), "String"), ReturnField(dr(conSubTitle), "String")))
                        cmb_Question.ItemData.Add(ReturnField(dr(conquestionId)))

                        RowNo = RowNo + 1
                    Next
                End If
            End If
        End If
        ' Selecting index 0 only when items exist avoids an out-of-range selection on an empty
        ' table.
        If cmb_Question.Items.Count > 0 Then
            cmb_Question.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Marks a grid row as answered when dsAddSignin has a row whose question ID equals Id and
    ''' whose module column equals QueAnsId; callers pass cons_QueID or cons_AnsId, so one stored
    ''' table serves both grids.
    ''' </summary>
    Private Sub DisplayGrid_QueAns(ByRef DgvRow As DataGridViewRow, ByVal QueAnsId As Integer, ByVal Id As Integer)
        If dsAddSignin IsNot Nothing Then
            If dsAddSignin.Tables(conGenInfoNew) IsNot Nothing Then
                ' The filter is built by string concatenation, e.g. Id 7 gives "<question
                ' column>=7 AND <module column>=<QueAnsId>"; only the first match is used.
                Dim foundRows() As DataRow = dsAddSignin.Tables(conGenInfoNew).Select(cons_QueID & "=" & CStr(Id) & " AND " & cons_ModuleID & "=" & CStr(QueAnsId))
                If foundRows.Length > 0 Then
                    DgvRow.Cells(clm_Yes).Value = CBool(CInt(1))

                    ' The stored answer text has its HTML stripped before it is shown in the
                    ' percent cell.
                    DgvRow.Cells(clmPercent).Value = WebControlCS.UtilHelper.StripHTML(foundRows(0)(conGenInfoNew))

                    DgvRow.Cells(clmPermanent_ID).Value = ReturnField(foundRows(0)(conquestionId))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same row-by-row build as FillCMB_Question but for the answer grid, with no combo, and
    ''' matches stored answers under cons_AnsId.
    ''' </summary>
    Private Sub FillGrid_Answer()
        dgv_ans.Rows.Clear()
        Dim RowNo As Integer = 0

        If dsXmldata IsNot Nothing Then
            If dsXmldata.Tables(conXMLDATA) IsNot Nothing Then
                If dsXmldata.Tables(conXMLDATA).Rows.Count > 0 Then
                    For Each dr As DataRow In dsXmldata.Tables(conXMLDATA).Rows
                        dgv_ans.Rows.Add()

                        DisplayGrid_QueAns(dgv_ans.Rows(RowNo), cons_AnsId, CInt(ReturnField(dr(conquestionId))))
                        dgv_ans.Rows(RowNo).Cells(clm_Code).Value = ReturnField(dr(conCode), "String")
                        dgv_ans.Rows(RowNo).Cells(clm_Question).Value = ReturnDescription(ReturnField(dr(cond), "String"), ReturnField(dr(conTitle), "String"), ReturnField(dr(conSubTitle), "String"))

                        dgv_ans.Rows(RowNo).Cells(clm_AnsType).Value = ReturnDesingDataFromId(CInt(ReturnField(dr(conAnstype))))
                        dgv_ans.Rows(RowNo).Cells(cons_ansId).Value = ReturnField(dr(conquestionId))

                        RowNo = RowNo + 1
                    Next
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' One grid row per auditor row; the e-mail, and whether partner or member data is shown,
    ''' depend on the row's partner ID.
    ''' </summary>
    Private Sub FillGrid_AuditorReport()

        dgv_Audit.Rows.Clear()
        Dim RowNo As Integer = 0
        If dsXmldata IsNot Nothing Then
            If dsXmldata.Tables(conAuditor_XMLData) IsNot Nothing Then
                If dsXmldata.Tables(conAuditor_XMLData).Rows.Count > 0 Then
                    For Each dr As DataRow In dsXmldata.Tables(conAuditor_XMLData).Rows
                        dgv_Audit.Rows.Add()

                        DisplayGrid_AuditorReport(dgv_Audit.Rows(RowNo), CInt(ReturnField(dr(conquestionId))))
                        dgv_Audit.Rows(RowNo).Cells(clm_Name).Value = ReturnField(dr(conName), "String")
                        dgv_Audit.Rows(RowNo).Cells(clm_Email).Value = ReturnEmail(CInt(ReturnField(dr(conPartnerId))))

                        ' Partner rows fill only the partner-data column and all other rows fill
                        ' only the member-data column, so the other cell stays empty.
                        If ReturnField(dr(conPartnerId)) = cons_Partner Then
                            dgv_Audit.Rows(RowNo).Cells(clm_PartnerData).Value = ReturnField(dr(conPartnerData), "String")
                        Else
                            dgv_Audit.Rows(RowNo).Cells(clm_MemberData).Value = ReturnField(dr(conMemberData), "String")
                        End If
                        ' The question ID is kept in the row so the entry can be related back to
                        ' its source record.
                        dgv_Audit.Rows(RowNo).Cells(clm_ID).Value = ReturnField(dr(conquestionId))
                        RowNo = RowNo + 1
                    Next
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Copies the first stored auditor entry whose question ID equals Id into the row; rows without
    ''' a stored entry keep empty cells.
    ''' </summary>
    Private Sub DisplayGrid_AuditorReport(ByRef DgvRow As DataGridViewRow, ByVal Id As Integer)
        If dsAddSignin IsNot Nothing Then
            If dsAddSignin.Tables(conAuditorData) IsNot Nothing Then
                Dim foundRows() As DataRow = dsAddSignin.Tables(conAuditorData).Select(cons_QueID & " =" & CStr(Id))
                If foundRows.Length > 0 Then
                    DgvRow.Cells(clmChar_ID).Value = ReturnField(foundRows(0)(cons_Data), "String")
                    DgvRow.Cells(clm_Permanent_ID).Value = ReturnField(foundRows(0)(conquestionId))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Joins the non-empty parts, each followed by ": "; for example Cond "A", Title "", Subtitle
    ''' "B" gives "A: B: ", and three empty parts give "".
    ''' </summary>
    Private Function ReturnDescription(ByVal Cond As String, ByVal Title As String, ByVal Subtitle As String) As String
        Dim Str As String = ""
        If Cond <> "" Then
            Str = Cond & ": "
        End If
        If Title <> "" Then
            Str = Str & Title & ": "
        End If
        If Subtitle <> "" Then
            Str = Str & Subtitle & ": "
        End If
        Return Str
    End Function

    ''' <summary>
    ''' Looks up the answer-type text by ID in the designation table; returns "" when the dataset,
    ''' table or matching row is missing.
    ''' </summary>
    Private Function ReturnDesingDataFromId(ByVal QueId As Integer) As String
        Dim foundRows() As DataRow
        Dim stra As String = ""
        If dsDesignation IsNot Nothing Then
            If dsDesignation.Tables(conDesignation) IsNot Nothing Then
                foundRows = dsDesignation.Tables(conDesignation).Select(cons_ID & "=" & QueId)
                If foundRows.Length > 0 Then
                    stra = ReturnField(foundRows(0)(cons_DesignationData), "String")
                End If
            End If
        End If
        Return stra
    End Function
    ''' <summary>
    ''' Returns PEmail when the ID equals cons_Partner and MEmail for any other ID.
    ''' </summary>
    Private Function ReturnEmail(ByVal PartnerID As Integer) As String
        Dim StrEmail As String
        StrEmail = ""
        If PartnerID = cons_Partner Then
            StrEmail = PEmail
        Else
            StrEmail = MEmail
        End If
        Return StrEmail
    End Function
    ''' <summary>
    ''' Reads only the first row of the opposition table; if the table is missing or empty, the text
    ''' boxes and the Next button are left unchanged.
    ''' </summary>
    Private Sub FillDesignation()
        If dsXmldata IsNot Nothing Then
            If dsXmldata.Tables(conOposition) IsNot Nothing Then
                If dsXmldata.Tables(conOposition).Rows.Count > 0 Then
                    txt_OppositionMember.Text = ReturnField(dsXmldata.Tables(conOposition).Rows(0)(conOppositionMember), "String")
                    txt_Chairman.Text = ReturnField(dsXmldata.Tables(conOposition).Rows(0)(conID))
                    ' When the member type is not cons_Yes, the signee fields are cleared and Next
                    ' is disabled, so signee details can only be carried forward for the cons_Yes
                    ' case.
                    If ReturnField(dsXmldata.Tables(conOposition).Rows(0)(cons_MemberType)) = cons_Yes Then
                        btnNext.Enabled = True
                    Else
                        txt_SigneeName.Text = ""
                        txt_VinNo.Text = ""
                        cmb_SigneeDesignation.Text = ""
                        btnNext.Enabled = False
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' DoWork runs on a worker thread, so InvokeRequired normally holds and Invoke runs GetDataForm
    ''' on the UI thread, blocking the worker until all grids are filled; the other branch posts it
    ''' with BeginInvoke and returns at once.
    ''' </summary>
    Private Sub bw_GetData_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw_GetData.DoWork

        If Me.InvokeRequired Then
            Dim Temp As Object
            Temp = Me.Invoke(New Procedure(AddressOf GetDataForm))
        Else
            Dim MyAsynch As IAsyncResult
            MyAsynch = Me.BeginInvoke(New Procedure(AddressOf GetDataForm))
        End If

    End Sub

    Private Sub frm_GenerateXml_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' The data load starts as soon as the form loads, so fyear and FormTyp must already be set
        ' through SendOption.
        bw_GetData.RunWorkerAsync()
    End Sub

    Private Sub dgv_QstAns_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgv_QstAns.DataError
        ' Handling DataError stops the grid's default error dialog, and Cancel = True drops a
        ' value that fails to fit its cell.
        e.Cancel = True
    End Sub

    Private Sub dgv_ans_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgv_ans.DataError
        e.Cancel = True
    End Sub

    Private Sub dgv_Audit_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgv_Audit.DataError
        e.Cancel = True
    End Sub

    Private Sub dgv_QstAns_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv_QstAns.CurrentCellDirtyStateChanged
        'This fires the cell value changed event handler
        If dgv_QstAns.IsCurrentCellDirty Then
            ' Committing at once makes a check box or combo change take effect immediately instead
            ' of only when the cell loses focus.
            dgv_QstAns.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub dgv_ans_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv_ans.CurrentCellDirtyStateChanged
        'This fires the cell value changed event handler
        If dgv_ans.IsCurrentCellDirty Then
            Dim a As Boolean = dgv_ans.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
    Private Sub dgv_Audit_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv_Audit.CurrentCellDirtyStateChanged
        'This fires the cell value changed event handler
        If dgv_Audit.IsCurrentCellDirty Then
            Dim b As Boolean = dgv_Audit.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub btn_AddgeneralInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_AddgeneralInfo.Click
        ' The save runs only when Update_GridValidation returns True.
        If Update_GridValidation = True Then
            AddGeneralInfoData()
        End If
    End Sub

    ''' <summary>
    ''' Writes one general-info entry built from a combo: the combo's Tag gives the record ID, the
    ''' selected ItemData gives the value, and the label's Tag gives the element name, stamped with
    ''' the current year and form type.
    ''' </summary>
    Private Sub SaveComboData(ByVal lbl As System.Windows.Forms.Label, ByVal cmb As WebControl.WebCombo)
        MyGeneralInfo_BLL.Data_GeneralInfo.ID = CInt(ReturnField(cmb.Tag))
        ' If SelectedIndex is -1 or past the end of ItemData, the exception is caught and the
        ' entry is not saved.
        Try
            MyGeneralInfo_BLL.Data_GeneralInfo.Data = cmb.ItemData(cmb.SelectedIndex)
        Catch ex As Exception
            Exit Sub
        End Try
        MyGeneralInfo_BLL.Data_GeneralInfo.Fyear = fyear
        MyGeneralInfo_BLL.Data_GeneralInfo.Elementname = lbl.Tag
        MyGeneralInfo_BLL.Data_GeneralInfo.FlagC1 = FormTyp
        MyGeneralInfo_BLL.AddGeneralInfo()
    End Sub

End Class
