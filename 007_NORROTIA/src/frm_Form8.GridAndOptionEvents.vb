Option Strict Off
Imports WinHTMLEditorControl

Partial Public Class frm_Form8
    Inherits System.Windows.Forms.Form

    Dim p_frm_wait As frm_wait
    Dim p_Form8_BLL As W23ACBLL.Form8_BLL
    Dim p_BrasatiaException As BrasatiaException.BrasatiaException
    Private p_G_DsaXBRL As DataSet
    Private p_CurrentRowGridDetail As Integer
    Private p_CurrentRowGridDocumet As Integer
    Private p_CurrentRowGridDynamic As Integer

#Region "Checked_CheckedChanged"

    ''' <summary>
    ''' Handles both radio buttons, so it runs once for the button being unchecked and once for the
    ''' one being checked; it tests the controls' state rather than the sender, so both runs lead to
    ''' the same result. Under Option Strict Off the 0 and 1 below convert to False and True.
    ''' </summary>
    Private Sub Checked_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdo_FundCrType_New.CheckedChanged, rdo_FundCrType_Change.CheckedChanged


        If CType(rdo_FundCrType_New, RadioButton).Checked Then
            CType(txb_FundCrType_Val, TextBox).Text = ""
            CType(txb_FundCrType_Val, TextBox).Enabled = 0
            CType(rdo_FundCrDesition_One, RadioButton).Checked = 0
            CType(rdo_FundCrDesition_One, RadioButton).Enabled = 0
            ' Setting SelectedIndex to 0 requires cmb_FundCrObject to hold at least one item. The
            ' combo stays disabled in both branches; the Change branch does not clear
            ' txb_FundCrType_Val.
            CType(cmb_FundCrObject, ComboBox).SelectedIndex = 0
            CType(cmb_FundCrObject, ComboBox).Enabled = 0
        ElseIf CType(rdo_FundCrType_Change, RadioButton).Checked Then
            CType(txb_FundCrType_Val, TextBox).Enabled = 1
            CType(rdo_FundCrDesition_One, RadioButton).Enabled = 1
            CType(cmb_FundCrObject, ComboBox).Enabled = 0
        End If

    End Sub

    ''' <summary>
    ''' The wait form is shown, and DoEvents lets it paint before FunUtil.FormLoade runs. The wait
    ''' form is closed and the message shown only when FormLoade returns True; otherwise it is just
    ''' disposed, which also removes a shown form.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Form8_Load.Click

        Try
            p_frm_wait = New frm_wait
            p_frm_wait.Show()
            Application.DoEvents()

            If (FunUtil.FormLoade("5", Cls_L.GL_DjiForm, Cls_L.GL_DjiForm)) Then

                p_frm_wait.Close()

                MessageBox.Show(Cls_Msg.MSG_th8)
            End If
            Application.DoEvents()
            p_frm_wait.Dispose()

        Catch ex As Exception
            If p_frm_wait IsNot Nothing Then p_frm_wait.Dispose()
            MessageBox.Show(ex.Message, Cls_G.GL_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' ItemData1 is read at the selected index less Cls_l.C_GlOne, so its entries sit that many
    ''' positions behind the Items list; at or below C_GlNull nothing is refilled.
    ''' </summary>
    Private Sub cmb_Name7And4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmb_Name7And4.SelectedIndexChanged

        If CType(cmb_Name7And4, ComboBox).SelectedIndex > Cls_l.C_GlNull Then

            Dim p_StrTmp As String = cmb_Name7And4.ItemData1(cmb_Name7And4.SelectedIndex - Cls_l.C_GlOne)

            If p_StrTmp.Length > Cls_l.C_GlNull Then

                ComboFillGroupCode(p_StrTmp)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds cmb_GroupingCode from the coding-standard rows whose grouping code matches. Items
    ''' and ItemData are filled in step, so the description at position i pairs with the CodeID at
    ''' position i. ItemData1 is cleared but not refilled here. If the dataset or table is absent,
    ''' the combo stays empty.
    ''' </summary>
    Private Sub ComboFillGroupCode(ByVal GroupingCode As String)

        cmb_GroupingCode.Items.Clear()
        cmb_GroupingCode.ItemData.Clear()
        cmb_GroupingCode.ItemData1.Clear()

        If p_G_DsaXBRL IsNot Nothing Then

            If p_G_DsaXBRL.Tables(Cls_L.GL_CodingStandardtb) IsNot Nothing Then

                Dim p_Dr(-1) As DataRow
                Dim p_Drr As DataRow

                ' The trailing "'" closes a quoted literal, so GL_GroupingCode must end with the
                ' column comparison and its opening quote. The rows come back in
                ' DataTable.Select's default order.
                p_Dr = p_G_DsaXBRL.Tables(Cls_L.GL_CodingStandardtb).Select(Cls_L.GL_GroupingCode & GroupingCode & "'")

                Dim p_Int As Integer

                For p_Int = Cls_l.C_GlNull To p_Dr.Length - Cls_l.C_GlOne

                    p_Drr = p_Dr(p_Int)

                    cmb_GroupingCode.Items.Add(CStr(p_Drr.Item(Cls_L.GL_BusinessDesc)))
                    cmb_GroupingCode.ItemData.Add(CStr(p_Drr.Item(Cls_L.GL_CodeID)))

                Next

            End If

        End If

    End Sub

    ''' <summary>
    ''' Committing as soon as the cell turns dirty raises CellValueChanged right away, as with
    ''' check-box and combo cells, instead of waiting until the user leaves the cell.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridView1.CurrentCellDirtyStateChanged

        If (DataGridView1.IsCurrentCellDirty) Then
            Dim p_Bool As Boolean = DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If

    End Sub

    ''' <summary>
    ''' Handling DataError keeps the grid's default error dialog from appearing when a value cannot
    ''' be pushed into a cell.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        e.Cancel = Cls_L.True
    End Sub

    Private Sub DataGridView3_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridView3.CurrentCellDirtyStateChanged
        If (DataGridView3.IsCurrentCellDirty) Then
            DataGridView3.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub DataGridView3_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles DataGridView3.DataError

        e.Cancel = Cls_L.True

    End Sub

    ''' <summary>
    ''' Records the edited row for the detail grid; this is separate from p_CurrentRowGridDynamic,
    ''' so editing does not change which row the delete button targets. Only column 6 on rows above
    ''' index 0 triggers a refill: for example, an edit in column 6 of row 2 passes the trimmed
    ''' column 8 value of row 2 to FillComboGrouping. Header events (index -1) and row 0 are
    ''' skipped.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged

        p_CurrentRowGridDetail = e.RowIndex

        Dim p_Str As String = Cls_L.C_GlEmptStr

        If e.RowIndex > 0 And e.ColumnIndex = 6 Then

            p_Str = FunUtil.STR_Trim(DataGridView1.Rows(e.RowIndex).Cells(8).Value)

            If p_Str.Trim.Length > 0 Then
                FillComboGrouping(p_Str)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Rdo_Name7And5_Detail is a CheckBox despite its prefix. On uncheck, the fields are cleared
    ''' before they are disabled.
    ''' </summary>
    Private Sub Rdo_Name7And5_Detail_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Rdo_Name7And5_Detail.CheckedChanged

        If (CType(Rdo_Name7And5_Detail, CheckBox).Checked) Then
            CType(txb_Name7And5_Detail, TextBox).Enabled = Cls_L.True
            CType(CmbName7And5_Detail, ComboBox).Enabled = Cls_L.True
        Else
            DeleteName7And5_Detail()
            CType(txb_Name7And5_Detail, TextBox).Enabled = Cls_L.False
            CType(CmbName7And5_Detail, ComboBox).Enabled = Cls_L.False
        End If

    End Sub

    ''' <summary>
    ''' Unchecking the Yes and No radios raises their CheckedChanged handlers, whose unchecked
    ''' branches also clear and disable the asset fields. Resetting cmb_Name7And4 to C_GlNull raises
    ''' its SelectedIndexChanged, which does not refill the grouping list at that index.
    ''' </summary>
    Private Sub DeleteName7And5_Detail()

        CType(Rdo_Name7And5_DetailYes, RadioButton).Checked = Cls_L.False
        CType(Rdo_Name7And5_DetailNo, RadioButton).Checked = Cls_L.False
        CType(txb_Name7And5_DetailYes, TextBox).Text = Cls_L.C_GlEmptStr
        CType(TextBox8, TextBox).Text = Cls_L.C_GlEmptStr
        CType(txb_Name7And5_DetailTahAmArzN, TextBox).Text = Cls_L.C_GlEmptStr
        CType(txb_Name7And5_DetailEslAsas, TextBox).Text = Cls_L.C_GlEmptStr
        CType(txb_Name7And5_DetailNewAsset, TextBox).Text = Cls_L.C_GlEmptStr
        CType(txb_Name7And5_DetailDate, TextBox).Text = Cls_L.C_GlEmptStr
        CType(txb_Name7And5_DetailAmosAsset, TextBox).Text = Cls_L.C_GlEmptStr
        CType(TextBox18, TextBox).Text = Cls_L.C_GlEmptStr
        CType(TextBox19, TextBox).Text = Cls_L.C_GlEmptStr
        CType(txb_Name7And5_DetailEslAsas2, TextBox).Text = Cls_L.C_GlEmptStr
        CType(TextBox21, TextBox).Text = Cls_L.C_GlEmptStr
        CType(txb_Name7And5_DetailLastDeprec, TextBox).Text = Cls_L.C_GlEmptStr
        CType(TextBox23, TextBox).Text = Cls_L.C_GlEmptStr
        CType(cmb_GroupingCode, ComboBox).SelectedIndex = Cls_L.C_GlNull
        CType(cmb_Name7And4, ComboBox).SelectedIndex = Cls_L.C_GlNull
        CType(TextBox27, TextBox).Text = Cls_L.C_GlEmptStr
        CType(TextBox28, TextBox).Text = Cls_L.C_GlEmptStr
        CType(TextBox29, TextBox).Text = Cls_L.C_GlEmptStr
        CType(TextBox30, TextBox).Text = Cls_L.C_GlEmptStr
        CType(TextBox31, TextBox).Text = Cls_L.C_GlEmptStr
        CType(TextBox32, TextBox).Text = Cls_L.C_GlEmptStr
        CType(TextBox33, TextBox).Text = Cls_L.C_GlEmptStr
        CType(TextBox34, TextBox).Text = Cls_L.C_GlEmptStr
        CType(TextBox35, TextBox).Text = Cls_L.C_GlEmptStr

    End Sub

    ''' <summary>
    ''' Only the Yes button is wired, so this runs both when Yes becomes checked and when a sibling
    ''' takes the check. Leaving Yes empties DataGridView3 before disabling it.
    ''' rdo_Name7And17_TahAmArzBeRial drives the same grid, and whichever handler runs last sets its
    ''' final state.
    ''' </summary>
    Private Sub rdo_Name7And17_TanAsasBaro_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdo_Name7And17_TanAsasBaroYes.CheckedChanged

        If (CType(rdo_Name7And17_TanAsasBaroYes, RadioButton).Checked) Then
            CType(DataGridView3, Control).Enabled = Cls_L.True
        Else
            CType(DataGridView3, DataGridView).Rows.Clear()
            CType(DataGridView3, Control).Enabled = Cls_L.False
        End If

    End Sub

    ''' <summary>
    ''' Windows Forms unchecks a sibling radio in the same container, raising its handler, before
    ''' raising CheckedChanged on the newly checked one. Moving from No to Yes therefore runs No's
    ''' clearing branch first and this enabling branch last. The Yes branch enables TextBox31
    ''' without clearing it.
    ''' </summary>
    Private Sub Rdo_Name7And5_DetailYes_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Rdo_Name7And5_DetailYes.CheckedChanged

        If (CType(Rdo_Name7And5_DetailYes, RadioButton).Checked) Then
            TextBox2.Text = Cls_L.C_Gl_ZamanFun
            CType(txb_Name7And5_DetailNewAsset, TextBox).Text = Cls_L.C_GlEmptStr
            CType(txb_Name7And5_DetailDate, TextBox).Text = Cls_L.C_GlEmptStr
            CType(txb_Name7And5_DetailAmosAsset, TextBox).Text = Cls_L.C_GlEmptStr
            CType(TextBox30, TextBox).Text = Cls_L.C_GlEmptStr
            CType(TextBox31, TextBox).Enabled = Cls_L.True
            CType(txb_Name7And5_DetailNewAsset, TextBox).Enabled = Cls_L.True
            CType(txb_Name7And5_DetailDate, TextBox).Enabled = Cls_L.True
            CType(txb_Name7And5_DetailAmosAsset, TextBox).Enabled = Cls_L.True
            CType(TextBox30, TextBox).Enabled = Cls_L.True
            CType(txb_Name7And5_DetailNewAsset, TextBox).Text = Cls_L.C_GlEmptStr
            CType(txb_Name7And5_DetailDate, TextBox).Text = Cls_L.C_GlEmptStr
            CType(txb_Name7And5_DetailAmosAsset, TextBox).Text = Cls_L.C_GlEmptStr
            CType(TextBox30, TextBox).Text = Cls_L.C_GlEmptStr
        Else
            ' When leaving Yes, TextBox31 is cleared and all five fields are disabled; a following
            ' No handler re-enables them.
            CType(TextBox31, TextBox).Text = Cls_L.C_GlEmptStr
            CType(TextBox31, TextBox).Enabled = Cls_L.False
            CType(txb_Name7And5_DetailNewAsset, TextBox).Enabled = Cls_L.False
            CType(txb_Name7And5_DetailDate, TextBox).Enabled = Cls_L.False
            CType(txb_Name7And5_DetailAmosAsset, TextBox).Enabled = Cls_L.False
            CType(TextBox30, TextBox).Enabled = Cls_L.False
        End If

    End Sub

    Private Sub Rdo_Name7And5_DetailNo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Rdo_Name7And5_DetailNo.CheckedChanged

        If (CType(Rdo_Name7And5_DetailNo, RadioButton).Checked) Then
            ' Replaces the TextBox2 caption that the Yes branch set from C_Gl_ZamanFun with a
            ' fixed literal joined to two constants.
            TextBox2.Text = "تاریخ تصویب" & Cls_L.C_Gl_BeMoj & Cls_L.C_Gl_Moafeq
            CType(TextBox31, TextBox).Text = Cls_L.C_GlEmptStr
            CType(TextBox31, TextBox).Enabled = Cls_L.True
            CType(txb_Name7And5_DetailNewAsset, TextBox).Enabled = Cls_L.True
            CType(txb_Name7And5_DetailDate, TextBox).Enabled = Cls_L.True
            CType(txb_Name7And5_DetailAmosAsset, TextBox).Enabled = Cls_L.True
            CType(TextBox30, TextBox).Enabled = Cls_L.True

        Else
            CType(txb_Name7And5_DetailNewAsset, TextBox).Text = Cls_L.C_GlEmptStr
            CType(txb_Name7And5_DetailDate, TextBox).Text = Cls_L.C_GlEmptStr
            CType(txb_Name7And5_DetailAmosAsset, TextBox).Text = Cls_L.C_GlEmptStr
            CType(TextBox30, TextBox).Text = Cls_L.C_GlEmptStr
            CType(TextBox31, TextBox).Enabled = Cls_L.False
            CType(txb_Name7And5_DetailNewAsset, TextBox).Enabled = Cls_L.False
            CType(txb_Name7And5_DetailDate, TextBox).Enabled = Cls_L.False
            CType(txb_Name7And5_DetailAmosAsset, TextBox).Enabled = Cls_L.False
            CType(TextBox30, TextBox).Enabled = Cls_L.False
        End If

    End Sub

    Private Sub rdo_Name7And17_TahAmArzBeRial_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdo_Name7And17_TahAmArzBeRial.CheckedChanged

        ' This is the inverse of the TanAsasBaroYes handler: checking this option empties and
        ' disables DataGridView3.
        If (CType(rdo_Name7And17_TahAmArzBeRial, RadioButton).Checked) Then
            CType(DataGridView3, DataGridView).Rows.Clear()
            CType(DataGridView3, Control).Enabled = Cls_L.False
        Else
            CType(DataGridView3, Control).Enabled = Cls_L.True

        End If

    End Sub

    ''' <summary>
    ''' Only a Yes answer proceeds; No and Cancel both do nothing. The row is the one last clicked
    ''' in DataGridView3, and column 10 holds its key. Any exception, such as a header click leaving
    ''' the index at -1 or a DBNull key, ends the handler with an error message.
    ''' </summary>
    Private Sub BtnDelRow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Name7And17_Delete.Click

        If (MessageBox.Show(Cls_Msg.MSG_DelRow, Cls_G.GL_Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information) = DialogResult.Yes) Then

            p_Form8_BLL = New W23ACBLL.Form8_BLL()
            p_BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()

            Try

                Dim p_Int As Integer = CInt(DataGridView3.Rows(p_CurrentRowGridDocumet).Cells(10).Value)

                ' An empty cell converts to 0 through CInt(Nothing), so rows without a key above
                ' C_GlNull are not sent to DeleteRank.
                If (p_Int > Cls_L.C_GlNull) Then

                    If (p_Form8_BLL.DeleteRank(p_Int, Cls_G.GL_DjiForm, p_BrasatiaException)) Then

                        ' The grids are rebuilt only after DeleteRank reports success, so a failed
                        ' delete leaves the display unchanged.
                        DeleteGridDetailNew()
                        GridDetailNew()

                        Dim p_DialogResult As DialogResult = MessageBox.Show(Cls_Msg.MsgDelGoodAccess, Cls_G.GL_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If

                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, Cls_G.GL_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' The menu is placed at the click point, since e.Location is relative to the grid it is shown
    ''' on.
    ''' </summary>
    Private Sub DataGridView3_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles DataGridView3.MouseClick

        If (e.Button = Cls_L.RightMouseButton) Then
            CType(ContextMenuStrip3, ContextMenuStrip).Show(CType(DataGridView3, Control), e.Location)
        End If

    End Sub

    ''' <summary>
    ''' CellMouseClick fires for any mouse button, so a right-click also selects the row that the
    ''' context-menu delete acts on.
    ''' </summary>
    Private Sub DataGridView3_CellMouseClick_1(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseClick
        p_CurrentRowGridDocumet = e.RowIndex
    End Sub

    ''' <summary>
    ''' Mirrors BtnDelRow_Click for DataGridView1: the key comes from column 3 of the last-clicked
    ''' row, is passed to Deletedoc, and on success the detail and document grids are rebuilt.
    ''' </summary>
    Private Sub btn_Name7And21_Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Name7And21_Delete.Click

        If (MessageBox.Show(Cls_Msg.MSG_DelRow, Cls_G.GL_Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information) = DialogResult.Yes) Then

            p_Form8_BLL = New W23ACBLL.Form8_BLL()
            p_BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()

            Try

                Dim p_Int As Integer = CInt(DataGridView1.Rows(p_CurrentRowGridDynamic).Cells(3).Value)

                If (p_Int > Cls_L.C_GlNull) Then

                    If (p_Form8_BLL.Deletedoc(p_Int, Cls_G.GL_DjiForm, p_BrasatiaException)) Then

                        DeleteGridDetailNew()
                        GridDocNew()

                        MessageBox.Show(Cls_Msg.MsgDelGoodAccess, Cls_G.GL_Title, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If

                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, Cls_G.GL_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

    End Sub

    Private Sub DataGridView1_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles DataGridView1.MouseClick
        If (e.Button = Cls_L.RightMouseButton) Then
            CType(ContextMenuStrip1, ContextMenuStrip).Show(CType(DataGridView1, Control), e.Location)
        End If
    End Sub

    ''' <summary>
    ''' Header clicks store -1, which makes the later Rows lookup throw inside the delete handler's
    ''' Try block.
    ''' </summary>
    Private Sub DataGridView1_CellMouseClick_1(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick

        p_CurrentRowGridDynamic = e.RowIndex

    End Sub

    ''' <summary>
    ''' btn_Name7And21_Insert can be used only while RadioButton10 is checked.
    ''' </summary>
    Private Sub RadioButton10_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton10.CheckedChanged
        If (CType(RadioButton10, RadioButton).Checked) Then
            CType(btn_Name7And21_Insert, Control).Enabled = Cls_L.True
        Else
            CType(btn_Name7And21_Insert, Control).Enabled = Cls_L.False
        End If
    End Sub


#End Region

End Class
