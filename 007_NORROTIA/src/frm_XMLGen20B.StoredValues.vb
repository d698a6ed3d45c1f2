Imports System.ComponentModel
Imports W23AC.BLL
Imports webcontrolcs

Partial Public Class frm_XMLGen20B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid 22A is the one whose pending edits are committed at once by two handlers below; both it
    ''' and 22B cancel their data errors.
    ''' </summary>
    Friend WithEvents dgrid22A As DataGridView
    Friend WithEvents dgrid22B As DataGridView
    Friend WithEvents dgrid20A As DataGridView
    ''' <summary>
    ''' Its DoWork event is routed to the same commit routine that the grid events use, so that
    ''' routine also runs whenever the worker starts.
    ''' </summary>
    Friend WithEvents bgwLoad As BackgroundWorker
    Friend WithEvents chkSector As CheckBox
    Friend WithEvents btnLoadEntity As Button
    Friend WithEvents cCmbSector As WebControl.WebCombo
    Friend WithEvents txtPartnershipName As TextBox

    ''' <summary>
    ''' Holds the sector table that fills the sector combo and resolves sector references, plus the
    ''' table p_getSugCheshbon searches by DARGA_ID.
    ''' </summary>
    Dim p_ds As DataSet
    ''' <summary>
    ''' Supplies the entity row read by the partnership loader and the account rows that
    ''' account-type field references point at.
    ''' </summary>
    Private p_dsEntity As DataSet
    ''' <summary>
    ''' Holds the group link rows used for grid 22A and the stored field values that every
    ''' p_SetField routine looks up by a label's Tag.
    ''' </summary>
    Dim p_ds31 As DataSet
    ''' <summary>
    ''' Filled only by p_getPartnershipDetails, from the first entity row.
    ''' </summary>
    Dim p_EntityDatakey As String

#Region "grid20A"
    ''' <summary>
    ''' Looks up the link row matching this group id and code and copies its flags, ids and texts
    ''' into the grid row's cells; if the dataset, the table or a match is missing, the row is left
    ''' untouched.
    ''' </summary>
    Private Sub p_SetRashagaLink(ByRef p_dRow As DataGridViewRow, ByVal p_ColCode As String, ByVal p_ColPderstId As Integer)
        Dim dr As DataRow()

        If Not p_ds31 Is Nothing Then
            If Not p_ds31.Tables(clsEn931.TBL) Is Nothing Then
                With p_ds31.Tables(clsEn931.TBL)
                    ' Called with 5 and A1, the filter compares the group column to 5 and the code
                    ' column to the quoted text 'A1'; only the first match is used, so duplicate
                    ' rows for the same pair are ignored.
                    dr = .Select(clsEn931.GROUP_ID & "=" & p_ColPderstId & " and " & clsEn931.PATUR_KOD & "= '" & p_ColCode & "'")
                    If dr.Length > 0 Then
                        p_dRow.Cells(Grid22A.SICUM_MASKAMA_GROUP).Value = True
                        p_dRow.Cells(Grid22A.BTN_SICUM_MASKAMA_GROUP).Value = UtilHelper.p_aa_Dr(dr(0)(clsEn931.PER_ID))

                        p_dRow.Cells(Grid22A.IR_MAFIK_LEHAKSA_ACTIVITY_GROUP).Value = UtilHelper.NZ(dr(0)(clsEn931.IR_MAFIK_LEHAKSA_ACTIVITY), "")
                        'siuum ekonomi
                        p_dRow.Cells(Grid22A.ECONOMIC_QUANTITY).Value = UtilHelper.NZ(dr(0)(clsEn931.ECONOMIC_QUANTITY), "")
                        ' The value is compared with the number 1, so a stored 1 sets the yes
                        ' status and the approval id; any other value sets the no status and
                        ' leaves the approval button cell as it was.
                        If UtilHelper.NZ(dr(0)(clsEn931.SUG_ISHUR), "0") = 1 Then
                            p_dRow.Cells(Grid22A.ISHUR_STATUS).Value = Grid22A.ISHUR_STATUS_YES
                            p_dRow.Cells(Grid22A.BTN_ISHUR).Value = UtilHelper.p_aa_Dr(dr(0)(clsEn931.ISHUR_ID))
                        Else
                            p_dRow.Cells(Grid22A.ISHUR_STATUS).Value = Grid22A.ISHUR_STATUS_NO
                        End If
                        ' Both link routines write ROW_KOD, so when both find a match the routine
                        ' that runs last decides which key the grid row keeps.
                        p_dRow.Cells(Grid22A.ROW_KOD).Value = UtilHelper.NZ(dr(0)(clsEn931.KOD), "0")
                    End If
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like p_SetRashagaLink on the same table and filter, but fills the LO_MAFIK columns and
    ''' copies the approval id with no yes/no status check.
    ''' </summary>
    Private Sub p_SetLoMafikLink(ByRef p_dRow As DataGridViewRow, ByVal p_ColCode As String, ByVal p_ColPderstId As Integer)
        Dim dr As DataRow()

        If Not p_ds31 Is Nothing Then
            If Not p_ds31.Tables(clsEn931.TBL) Is Nothing Then
                With p_ds31.Tables(clsEn931.TBL)
                    dr = .Select(clsEn931.GROUP_ID & "=" & p_ColPderstId & " and " & clsEn931.PATUR_KOD & "= '" & p_ColCode & "'")
                    If dr.Length > 0 Then
                        p_dRow.Cells(Grid22A.LO_MAFIK_LECHASA_ACTIVITY_GROUP).Value = True
                        p_dRow.Cells(Grid22A.BTN_LO_MAFIK_LECHASA_ACTIVITY_GROUP).Value = UtilHelper.p_aa_Dr(dr(0)(clsEn931.PER_ID))
                        p_dRow.Cells(Grid22A.LO_MAFIK_ISHUR).Value = UtilHelper.p_aa_Dr(dr(0)(clsEn931.ISHUR_ID))
                        p_dRow.Cells(Grid22A.ROW_KOD).Value = UtilHelper.NZ(dr(0)(clsEn931.KOD), "0")
                    End If
                End With
            End If
        End If
    End Sub
#End Region

#Region "40B Combo"
    '='================================== 40B Combo ============================================================
    Private Sub p_Load_40B_Combo() Handles chkSector.CheckedChanged
        ' Items and ItemData are parallel lists, so both are cleared together and filled in the
        ' same loop; the text at index i and the KOD at index i then describe the same sector row.
        cCmbSector.Items.Clear()
        cCmbSector.ItemData.Clear()

        Dim dr As DataRow

        ' The combo is rebuilt on every check change, whether the box is being checked or cleared;
        ' with no dataset or table it is left empty.
        If Not p_ds Is Nothing Then
            If Not p_ds.Tables(clsEnDarga.TBL) Is Nothing Then
                For Each dr In p_ds.Tables(clsEnDarga.TBL).Rows
                    cCmbSector.Items.Add(dr(clsEnDarga.DES_PIRUT))
                    cCmbSector.ItemData.Add(dr(clsEnDarga.KOD))
                Next
            End If
        End If


    End Sub

#End Region

    ''' <summary>
    ''' Commits a dirty current cell in dgrid22A whatever the sender is, so a key press in 20A or a
    ''' dirty change in 22B also pushes 22A's pending edit.
    ''' </summary>
    Private Sub p_UpdateDataTables(sender As Object, e As EventArgs) Handles dgrid22A.EditingControlShowing, dgrid22A.CellValueChanged, _
            dgrid20A.KeyDown, dgrid22B.CurrentCellDirtyStateChanged, bgwLoad.DoWork
        If dgrid22A.InvokeRequired Then
            dgrid22A.Invoke(New Action(Sub() p_UpdateDataTables(sender, e)))
            Return
        End If
        If dgrid22A.IsCurrentCellDirty Then
            ' Committing right away sends checkbox and combo edits to the cell value without
            ' waiting for focus to leave the cell, which raises CellValueChanged.
            Dim IsCommitSucceeded As Boolean = dgrid22A.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub dgrid22A_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles dgrid22A.CurrentCellDirtyStateChanged

        ' Without this commit a checkbox change would stay pending until the user moves to another
        ' cell.
        If dgrid22A.IsCurrentCellDirty Then
            Dim Is_CommitSucceeded As Boolean = dgrid22A.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If

    End Sub

    Private Sub p_DatatableError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgrid22B.DataError
        ' Handling the event stops the grid from showing its default error dialog when a value
        ' cannot be formatted or parsed.
        e.Cancel = True
    End Sub

#Region "20A"
    '=======20A=====================
    Private Sub dgrid22A_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgrid22A.DataError
        ' Grid 22A gets the same treatment, so bad values in either grid raise no dialog.
        e.Cancel = True
    End Sub

#End Region


    ''' <summary>
    ''' Joins the non-empty parts in order, each followed by ParamSeparator; with 123, an empty
    ''' branch and 4 the result is 123, separator, 4, separator, and three empty parts give an empty
    ''' string.
    ''' </summary>
    Private Function p_getTeurCheshbon(ByVal p_Cheshbon As String, ByVal p_Snif As String, ByVal p_Sug As String) As String
        Dim l_CheshbonFormetData As String
        l_CheshbonFormetData = ""
        If p_Cheshbon <> "" Then
            l_CheshbonFormetData = p_Cheshbon & ParamSeparator
        End If

        If p_Snif <> "" Then
            l_CheshbonFormetData = l_CheshbonFormetData & p_Snif & ParamSeparator
        End If
        If p_Sug <> "" Then
            l_CheshbonFormetData = l_CheshbonFormetData & p_Sug & ParamSeparator
        End If
        Return l_CheshbonFormetData
    End Function

    ''' <summary>
    ''' Returns the SNIF_DESCRIPTION of the first row whose DARGA_ID equals the given id, or an
    ''' empty string when the dataset, the table or a match is missing.
    ''' </summary>
    Private Function p_getSugCheshbon(ByVal PAnafID As Integer) As String
        Dim dr As DataRow()
        Dim l_TeurAnaf As String = ""
        If Not p_ds Is Nothing Then
            If Not p_ds.Tables(clsEn_Shnaton_P.TBL) Is Nothing Then
                dr = p_ds.Tables(clsEn_Shnaton_P.TBL).Select(clsEn_Shnaton_P.DARGA_ID & "=" & PAnafID)
                If dr.Length > 0 Then
                    l_TeurAnaf = UtilHelper.NZ(dr(0)(clsEn_Shnaton_P.SNIF_DESCRIPTION), "")
                End If
            End If
        End If
        Return l_TeurAnaf
    End Function

#Region "Field values"

    ''' <summary>
    ''' Each p_SetField routine finds the stored value row whose FIELD_ID equals the label's Tag and
    ''' writes that row's KOD into the control's Tag; nothing changes when no row matches.
    ''' </summary>
    Private Sub p_SetFieldDate(ByVal p_Label As Label, ByVal p_Date As DateTimePicker)
        Dim dr As DataRow()
        If Not p_ds31 Is Nothing Then
            If Not p_ds31.Tables(clsEnFieldValue.TBL) Is Nothing Then
                dr = p_ds31.Tables(clsEnFieldValue.TBL).Select(clsEnFieldValue.FIELD_ID & "='" & p_Label.Tag & "'")
                If dr.Length > 0 Then
                    ' A value equal to ParamSeparator marks an empty date: the picker is unchecked
                    ' and keeps whatever date it showed before.
                    If dr(0)(clsEnFieldValue.VALUE) = ParamSeparator Then
                        p_Date.Checked = False
                        p_Date.Tag = dr(0)(clsEnFieldValue.KOD)
                    Else
                        p_Date.Value = UtilHelper.p_aa_Dr(dr(0)(clsEnFieldValue.VALUE))
                        p_Date.Tag = dr(0)(clsEnFieldValue.KOD)
                        p_Date.Checked = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub p_SetFieldText(ByVal p_Label As Label, ByVal p_Text As TextBox)
        Dim dr As DataRow()
        If Not p_ds31 Is Nothing Then
            If Not p_ds31.Tables(clsEnFieldValue.TBL) Is Nothing Then
                dr = p_ds31.Tables(clsEnFieldValue.TBL).Select(clsEnFieldValue.FIELD_ID & "='" & p_Label.Tag & "'")
                If dr.Length > 0 Then
                    ' The value is converted to text and trimmed, so padded stored values show
                    ' without surrounding spaces.
                    p_Text.Text = Convert.ToString(dr(0)(clsEnFieldValue.VALUE)).Trim()
                    p_Text.Tag = dr(0)(clsEnFieldValue.KOD)
                End If
            End If
        End If
    End Sub

    Private Sub p_SetFieldRadio(ByVal p_Label As Label, ByVal p_RadioYes As RadioButton, ByVal p_RadioNo As RadioButton)
        Dim dr As DataRow()
        If Not p_ds31 Is Nothing Then
            If Not p_ds31.Tables(clsEnFieldValue.TBL) Is Nothing Then
                dr = p_ds31.Tables(clsEnFieldValue.TBL).Select(clsEnFieldValue.FIELD_ID & "='" & p_Label.Tag & "'")
                If dr.Length > 0 Then
                    ' Only the two known text values select a button; any other value leaves both
                    ' buttons as they were, yet the KOD is still kept on the yes button's Tag.
                    If UtilHelper.NZ(dr(0)(clsEnFieldValue.VALUE), "") = clsEnFieldValue.VAL_YES Then
                        p_RadioYes.Checked = True
                    ElseIf UtilHelper.NZ(dr(0)(clsEnFieldValue.VALUE), "") = clsEnFieldValue.VAL_NO Then
                        p_RadioNo.Checked = True
                    End If
                    p_RadioYes.Tag = dr(0)(clsEnFieldValue.KOD)
                End If
            End If
        End If
    End Sub

    Private Sub p_SetFieldRadioNum(ByVal p_Label As Label, ByVal p_RadioYes As RadioButton, ByVal p_RadioNo As RadioButton)
        Dim dr As DataRow()
        If Not p_ds31 Is Nothing Then
            If Not p_ds31.Tables(clsEnFieldValue.TBL) Is Nothing Then
                dr = p_ds31.Tables(clsEnFieldValue.TBL).Select(clsEnFieldValue.FIELD_ID & "='" & p_Label.Tag & "'")
                If dr.Length > 0 Then
                    ' Same as p_SetFieldRadio but with numeric codes: 1 selects yes, 2 selects no,
                    ' anything else selects neither.
                    If UtilHelper.NZ(dr(0)(clsEnFieldValue.VALUE), "0") = 1 Then
                        p_RadioYes.Checked = True
                    ElseIf UtilHelper.NZ(dr(0)(clsEnFieldValue.VALUE), "0") = 2 Then
                        p_RadioNo.Checked = True
                    End If
                    p_RadioYes.Tag = dr(0)(clsEnFieldValue.KOD)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The field's REF_KOD points at an account row by KOD; for example REF_KOD 7 finds the account
    ''' with KOD 7 and shows its number, branch and type joined by p_getTeurCheshbon.
    ''' </summary>
    Private Sub p_SetFieldCheshbon(ByVal p_Label As Label, ByRef p_Combo As WebControl.WebCombo)
        Dim dr As DataRow()
        Dim drCheshbon As DataRow()
        If Not p_ds31 Is Nothing Then
            If Not p_ds31.Tables(clsEnFieldValue.TBL) Is Nothing Then
                dr = p_ds31.Tables(clsEnFieldValue.TBL).Select(clsEnFieldValue.FIELD_ID & "='" & p_Label.Tag & "'")
                If dr.Length > 0 Then
                    If Not p_dsEntity.Tables(clsEnCheshbon.TBL) Is Nothing Then
                        If p_dsEntity.Tables(clsEnCheshbon.TBL).Rows.Count > 0 Then
                            drCheshbon = p_dsEntity.Tables(clsEnCheshbon.TBL).Select(clsEnCheshbon.KOD & "=" & UtilHelper.NZ(dr(0)(clsEnFieldValue.REF_KOD), "0"))
                            If drCheshbon.Length > 0 Then
                                p_Combo.Text = p_getTeurCheshbon(UtilHelper.NZ(drCheshbon(0)(clsEnCheshbon.CHESHBON), ""), UtilHelper.NZ(drCheshbon(0)(clsEnCheshbon.SNIF), ""), UtilHelper.NZ(drCheshbon(0)(clsEnCheshbon.SUG), ""))
                            End If
                        End If
                    End If
                    ' The Tag is set even when no account row matches, so the field's KOD is kept
                    ' while the combo text stays unchanged.
                    p_Combo.Tag = dr(0)(clsEnFieldValue.KOD)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resolves REF_KOD against the sector table and shows that sector's DES_PIRUT, the same text
    ''' the sector combo lists.
    ''' </summary>
    Private Sub p_SetFieldSector(ByVal p_Label As Label, ByRef p_Combo As WebControl.WebCombo)
        Dim dr As DataRow()
        Dim drSector As DataRow()
        If Not p_ds31 Is Nothing Then
            If Not p_ds31.Tables(clsEnFieldValue.TBL) Is Nothing Then
                dr = p_ds31.Tables(clsEnFieldValue.TBL).Select(clsEnFieldValue.FIELD_ID & "='" & p_Label.Tag & "'")
                If dr.Length > 0 Then
                    If Not p_ds.Tables(clsEnDarga.TBL) Is Nothing Then
                        If p_ds.Tables(clsEnDarga.TBL).Rows.Count > 0 Then
                            drSector = p_ds.Tables(clsEnDarga.TBL).Select(clsEnDarga.KOD & "=" & UtilHelper.NZ(dr(0)(clsEnFieldValue.REF_KOD), "0"))
                            If drSector.Length > 0 Then
                                p_Combo.Text = UtilHelper.NZ(drSector(0)(clsEnDarga.DES_PIRUT), "")
                            End If
                        End If
                    End If
                    p_Combo.Tag = dr(0)(clsEnFieldValue.KOD)
                End If
            End If
        End If
    End Sub

#End Region

#Region "FormDetails"
    '=============================================================================
    '======================= Partnership Details =================================
    '=============================================================================

    Private Sub p_getPartnershipDetails() Handles btnLoadEntity.Click

        ' Only the first entity row is read; its name fills the text box and its DATAKEY is kept
        ' in p_EntityDatakey.
        If Not p_dsEntity Is Nothing Then
            If Not p_dsEntity.Tables(clsEnEntityK.TBL) Is Nothing Then
                If p_dsEntity.Tables(clsEnEntityK.TBL).Rows.Count > 0 Then
                    txtPartnershipName.Text = UtilHelper.NZ(p_dsEntity.Tables(clsEnEntityK.TBL).Rows(0)(clsEnEntityK.ENTITY_NAME), "")
                    p_EntityDatakey = UtilHelper.NZ(p_dsEntity.Tables(clsEnEntityK.TBL).Rows(0)(clsEnEntityK.DATAKEY), "")

                End If
            End If
        End If

    End Sub


#End Region

End Class
