Option Explicit On

Imports System.Data.SqlClient

Imports W23ACBLL
Imports BrasatiaDesk
Imports System.Globalization
Imports NORROTIA.RegularExpression_RegisterComn

Partial Public Class frm_Form23
    Inherits System.Windows.Forms.Form

#Region "new code"

#End Region
    ''' <summary>
    ''' Passed to the liquidator dialog together with the selected row; it is set to True just
    ''' before every call to Sendoption.
    ''' </summary>
    Dim AddLiquidator_Flag As Boolean
    ''' <summary>
    ''' Mirrors chk_AuditReportNAReservation.Checked and is updated only in that checkbox's handler.
    ''' </summary>
    Dim ChkAuditReportNaR_Flag As Boolean
    Dim chk_MDChkFlag As Boolean
    Dim ChkTotalComIncOthChanges_Flag As Boolean

    ''' <summary>
    ''' Opens the liquidator dialog only when a row of lvw_LiquidatorChar is selected, passing the
    ''' row's first column as a number, its index and this form.
    ''' </summary>
    Private Sub btn_AddLiquidator_Click()
        Dim obj_frm_AddLiquidator As New frm_AddLiquidator
        AddLiquidator_Flag = True
        If lvw_LiquidatorChar.SelectedItems.Count > 0 Then
            ' Val reads only the leading numeric part of the text, so "12A" gives 12 and
            ' non-numeric text gives 0.
            obj_frm_AddLiquidator.Sendoption("Liquidator", Val(lvw_LiquidatorChar.SelectedItems(0).SubItems(0).Text), lvw_LiquidatorChar.SelectedItems(0).Index, AddLiquidator_Flag, Me)
            obj_frm_AddLiquidator.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Refetches the industry rows for the current register on every selection change and shows the
    ''' description of the row whose code matches the selected position.
    ''' </summary>
    Private Sub cmb_IndType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_IndType.SelectedIndexChanged
        ' when Combo value for Indtype changes then ioTypeDesc textbox val change.
        Dim dsIndustryAct As New DataSet
        Dim objXMLStruturMasBLL As XmlStructureMas_BLL
        Dim selIndex As Integer = cmb_IndType.SelectedIndex

        objXMLStruturMasBLL = New XmlStructureMas_BLL
        dsIndustryAct = objXMLStruturMasBLL.GetData_IndusAct_Form23(Form23RegisterId.VarRegId)
        objXMLStruturMasBLL = Nothing
        If dsIndustryAct IsNot Nothing Then
            If dsIndustryAct.Tables(C_IndusTable) IsNot Nothing Then
                Dim drrsel() As DataRow
                ' Adding one maps position to code, so index 2 builds the filter "code = 3"; with
                ' no selection the index is -1 and the filter asks for code 0. If no row matches,
                ' the description text is left as it was.
                drrsel = dsIndustryAct.Tables(C_IndusTable).Select(C_IndusTable_IndustryCode & " = " & selIndex + 1 & "")
                If drrsel.Length > 0 Then
                    txt_IndCodeDesc.Text = Convert.ToString(drrsel(0)(C_IndusTable_IndDesc), CultureInfo.InvariantCulture)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' CheckedChanged fires on both buttons of the pair when either is toggled, so the handler can
    ''' run twice per click and must give the same result each time.
    ''' </summary>
    Private Sub Rbtn_IndselctClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_IndSelcted.CheckedChanged, rbtn_IndNotSelected.CheckedChanged

        IndustryRadionSelect()
    End Sub
    Private Sub IndustryRadionSelect()
        ' industry selected radio
        If rbtn_IndSelcted.Checked Then
            cmb_IndType.Enabled = True
            txt_IndCodeDesc.Enabled = True
        Else
            ' The combo must hold at least one item, or setting index 0 throws; a change of index
            ' also raises SelectedIndexChanged, which writes the first entry's description.
            cmb_IndType.SelectedIndex = 0
            cmb_IndType.Enabled = False

            ' The description is cleared after the index reset so that the text written by the
            ' reset handler does not remain.
            txt_IndCodeDesc.Text = ""
            txt_IndCodeDesc.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Loads industry descriptions into the combo's Items and their CA codes into ItemData in the
    ''' same row order, so the two lists stay parallel by position.
    ''' </summary>
    Private Sub BindIndusTypeData_form23()
        ' here List of Indus Type 
        Dim dsIndustryAct As New DataSet
        Dim drw As DataRow
        Dim objXMLStruturMasBLL As XmlStructureMas_BLL

        objXMLStruturMasBLL = New XmlStructureMas_BLL
        dsIndustryAct = objXMLStruturMasBLL.GetData_IndusAct_Form23(Form23RegisterId.VarRegId)
        objXMLStruturMasBLL = Nothing

        If dsIndustryAct IsNot Nothing Then
            ' Both lists are cleared only when a dataset came back, so a null result keeps the
            ' previous entries.
            cmb_IndType.Items.Clear()
            cmb_IndType.ItemData.Clear()
            If dsIndustryAct.Tables(C_IndusTable) IsNot Nothing Then
                If dsIndustryAct.Tables(C_IndusTable).Rows.Count > 0 Then
                    For Each drw In dsIndustryAct.Tables(C_IndusTable).Rows
                        cmb_IndType.Items.Add(Convert.ToString(drw(C_IndusTable_IndDesc), CultureInfo.InvariantCulture))
                        cmb_IndType.ItemData.Add(Convert.ToString(drw(C_IndusTable_IndustryCodeCA), CultureInfo.InvariantCulture))

                    Next
                End If
            End If
        End If
      
    End Sub
    ''' <summary>
    ''' Checking enables the statement-scope choices and the qualified-opinion box; unchecking also
    ''' clears both radio buttons so no stale choice remains.
    ''' </summary>
    Private Sub AuditReportNAReservation23Checked(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_AuditReportNAReservation.CheckedChanged

        If chk_AuditReportNAReservation.Checked Then
            ChkAuditReportNaR_Flag = True
            RB_CompleteFinancialStatement.Enabled = True
            RB_FewFinancialStatement.Enabled = True
            Chk_QualifiedOpinion.Enabled = True
        Else
            ChkAuditReportNaR_Flag = False
            RB_CompleteFinancialStatement.Checked = False
            RB_CompleteFinancialStatement.Enabled = False
            RB_FewFinancialStatement.Checked = False
            RB_FewFinancialStatement.Enabled = False
            Chk_QualifiedOpinion.Enabled = chk_MD_RE.Checked Or chk_TotalComIncOthChanges.Checked
        End If
        ' Called last so the panel state reflects this checkbox's new value.
        ClickOrUncheck_AuditReportNAR_MD_QO()
    End Sub
    ''' <summary>
    ''' The qualification panel stays enabled while any one of the three audit checkboxes is ticked.
    ''' </summary>
    Private Sub ClickOrUncheck_AuditReportNAR_MD_QO()
        If chk_AuditReportNAReservation.Checked Or chk_MD_RE.Checked Or chk_TotalComIncOthChanges.Checked Then
            pnl_QualificationDetails.Enabled = True
        Else
            pnl_QualificationDetails.Enabled = False
        End If
    End Sub
    Private Sub MD_REChecked(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_MD_RE.CheckedChanged

        If chk_MD_RE.Checked Then
            chk_MDChkFlag = True
            chk_AsatEnded.Enabled = True
            chk_AsatBegin.Enabled = True
            ' Each of the three handlers keeps Chk_QualifiedOpinion enabled while any of the
            ' three audit checkboxes is ticked.
            Chk_QualifiedOpinion.Enabled = True
        Else
            chk_MDChkFlag = False
            chk_AsatEnded.Enabled = False
            chk_AsatEnded.Checked = False
            chk_AsatBegin.Enabled = False
            chk_AsatBegin.Checked = False
            Chk_QualifiedOpinion.Enabled = chk_AuditReportNAReservation.Checked Or chk_TotalComIncOthChanges.Checked
        End If
        ClickOrUncheck_AuditReportNAR_MD_QO()
    End Sub
    ''' <summary>
    ''' Unchecking empties the value and remark fields before disabling them, so they hold no values
    ''' while disabled.
    ''' </summary>
    Private Sub TotalComIncOthChangesChecked(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_TotalComIncOthChanges.CheckedChanged

        If chk_TotalComIncOthChanges.Checked Then
            ChkTotalComIncOthChanges_Flag = True
            txt_TotalComIncOthChangesValue.Enabled = True
            cmb_TotalComIncOthChangesRemark.Enabled = True
            Chk_QualifiedOpinion.Enabled = True
        Else
            ChkTotalComIncOthChanges_Flag = False
            txt_TotalComIncOthChangesValue.Text = ""
            txt_TotalComIncOthChangesValue.Enabled = False
            cmb_TotalComIncOthChangesRemark.Text = ""
            cmb_TotalComIncOthChangesRemark.Enabled = False
            Chk_QualifiedOpinion.Enabled = chk_AuditReportNAReservation.Checked Or chk_MD_RE.Checked
        End If
        ClickOrUncheck_AuditReportNAR_MD_QO()
    End Sub

    Private Sub CmbAllIncChngRemrk_SlctdIndx(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_TotalComIncOthChangesRemark.SelectedIndexChanged
        ' The match is exact and case-sensitive; any other remark empties and disables the
        ' free-text field.
        If cmb_TotalComIncOthChangesRemark.Text = "Others" Then
            txt_TotalComIncOthChanges.Enabled = True
        Else
            txt_TotalComIncOthChanges.Clear()
            txt_TotalComIncOthChanges.Enabled = False
        End If


    End Sub

    Private Sub btn_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Next.Click
        Try
            ask = New frm_wait
            ' DoEvents lets the wait dialog paint before validation runs on the UI thread.
            ask.Show()
            Application.DoEvents()
            If NextValidation("", "", "") Then
                ' The wait dialog is closed explicitly only on success; Dispose below closes it on
                ' the other path.
                ask.Close()
                MessageBox.Show("")
            End If
            Application.DoEvents()
            ask.Dispose()
        Catch ex As Exception
            If ask IsNot Nothing Then ask.Dispose()
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
