Imports System.Windows.Forms
Imports W23ACBLL
Imports Microsoft.Office.Interop
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports NORROTIA.MGT5AFinalAudit


Imports BrasatiaException
Imports System.Collections

Partial Public Class Frm_genrateMGT7
    Inherits System.Windows.Forms.Form

    Private waitForm As frm_wait

    ''' <summary>
    ''' Upper bound of the prefill scan. Rows 14 through this value are read, so a value below 14
    ''' makes the loop run zero times.
    ''' </summary>
    Private nLastRow As Integer
    ''' <summary>
    ''' Positive member IDs read from column C of the selected rows. The list is rebuilt on every
    ''' delete click and passed to SubmitDelete.
    ''' </summary>
    Private memberIds As ArrayList
    ''' <summary>
    ''' Sheet row numbers of every selected row, whether or not it has an ID, kept in ascending
    ''' order for DeleteRows.
    ''' </summary>
    Private selectedRows As ArrayList

    Private prefillWaitForm As frm_wait


    ''' <summary>
    ''' Each data row's column B is checked, and where it holds a valid 21-character value after
    ''' trimming, the company name returned by CompanyPrefill is written into column A of the same
    ''' row. A separate wait form is kept in prefillWaitForm so it does not replace the one held in
    ''' waitForm.
    ''' </summary>
    Private Sub CmdPrefill_Click(sender As Object, e As EventArgs) Handles CmdPrefill.Click

        prefillWaitForm = New frm_wait
        prefillWaitForm.Show()
        Application.DoEvents()

        ' Data rows begin at 14, matching the delete check that rejects rows up to 13.
        For nRowNo As Integer = 14 To nLastRow
            If Convert.ToString(AxOWC11_SharePhy.ActiveSheet.Range("B" & nRowNo).Value).Trim.Length > 12 Then
                If CStr(AxOWC11_SharePhy.ActiveSheet.Range("B" & nRowNo).Value).Trim.Length = 21 Then
                    ' Only a trimmed length of exactly 21 passes the nested checks, so shorter or
                    ' longer values are never looked up.
                    If isValidCin(CStr(AxOWC11_SharePhy.ActiveSheet.Range("B" & nRowNo).Value).Trim) Then
                        Dim objPrefill As New CompanyPrefill
                        Dim comDetails As Cls_ComPrefil = objPrefill.GetComDetails(CStr(AxOWC11_SharePhy.ActiveSheet.Range("B" & nRowNo).Value).Trim.ToUpper)
                        ' The name is written only when the returned record's CIN equals the
                        ' cell's upper-cased value. If the lookup returns a different record,
                        ' column A keeps its old content.
                        If CStr(AxOWC11_SharePhy.ActiveSheet.Range("B" & nRowNo).Value).Trim.ToUpper = comDetails.CIN Then
                            AxOWC11_SharePhy.ActiveSheet.Range("A" & nRowNo).Value = comDetails.Company_Name.ToString()
                        End If
                    End If
                End If
            End If
        Next

        ' The form is refreshed after closing and again after disposing, so the area the wait form
        ' covered is repainted.
        prefillWaitForm.Close()
        Me.Refresh()
        prefillWaitForm.Dispose()
        Me.Refresh()
    End Sub

    Private Sub ButPhysicalSave_Click(sender As Object, e As EventArgs) Handles ButPhysicalSave.Click, __ncde0a477c1bd5d1169068fae.Click

        ' Sheet protection is switched off before exporting and is not switched back on
        ' afterwards.
        If AxOWC11_Phy.ActiveSheet.Protection.Enabled = True Then
            AxOWC11_Phy.ActiveSheet.Protection.Enabled = False
        End If
        AxOWC11_Phy.Export()

    End Sub

    Private Sub ButUsbJSave_Click(sender As Object, e As EventArgs) Handles ButUsbJSave.Click, __nbc5959f43bc6e47175374b67.Click
        If AxOWC11_Trustee.ActiveSheet.Protection.Enabled = True Then
            AxOWC11_Trustee.ActiveSheet.Protection.Enabled = False
        End If
        AxOWC11_Trustee.Export()
    End Sub

    Private Sub ButSaveIncentiveScheme_Click(sender As Object, e As EventArgs) Handles ButSaveIncentiveScheme.Click, __n167fa3bd837a7c1db48f1fdd.Click
        If AxOWC11_Incentive.ActiveSheet.Protection.Enabled = True Then
            AxOWC11_Incentive.ActiveSheet.Protection.Enabled = False
        End If
        AxOWC11_Incentive.Export()
    End Sub


    Private Sub DgvMember_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
        Try

            Dim txt As TextBox
            ' The cast throws for editing controls that are not TextBoxes. The empty Catch absorbs
            ' this, so the combo-box branch below is still reached. The handler is removed before
            ' it is added so repeated edits do not attach it twice.
            txt = CType(e.Control, TextBox)
            RemoveHandler txt.KeyPress, AddressOf DgvMember_KeyPress
            AddHandler txt.KeyPress, AddressOf DgvMember_KeyPress
        Catch ex As Exception
        End Try


        ' DropDownList restricts combo cells to items already in the list, so free text cannot be
        ' typed.
        If TypeOf (e.Control) Is DataGridViewComboBoxEditingControl Then
            Dim Combo As DataGridViewComboBoxEditingControl
            Combo = CType(e.Control, DataGridViewComboBoxEditingControl)
            If Not Combo Is Nothing Then
                Combo.DropDownStyle = ComboBoxStyle.DropDownList
            End If

        End If
    End Sub
    Private Sub DgvMember_KeyPress(ByVal sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

    End Sub


    Private Sub DgvTrustee_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DgvTrustee.EditingControlShowing
        Try

            Dim txt As TextBox
            txt = CType(e.Control, TextBox)
            RemoveHandler txt.KeyPress, AddressOf DgvTrustee_KeyPress
            AddHandler txt.KeyPress, AddressOf DgvTrustee_KeyPress
        Catch ex As Exception
        End Try


        ' DropDownList restricts trustee combo cells to the listed items.
        If TypeOf (e.Control) Is DataGridViewComboBoxEditingControl Then
            Dim Combo As DataGridViewComboBoxEditingControl
            Combo = CType(e.Control, DataGridViewComboBoxEditingControl)
            If Not Combo Is Nothing Then
                Combo.DropDownStyle = ComboBoxStyle.DropDownList
            End If

        End If
    End Sub


    Private Sub DgvTrustee_KeyPress(ByVal sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' Only keystrokes in column index 1 of the trustee grid are examined.
        If DgvTrustee.CurrentCell.ColumnIndex = 1 Then
            If IsNumeric(e.KeyChar.ToString) Or e.KeyChar = Chr(Keys.Back) Or e.KeyChar = "." Or e.KeyChar = "," Then
                e.Handled = False
            Else
                e.Handled = True
                Return
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gathers the selected rows, asks for confirmation, and hands the collected IDs to
    ''' SubmitDelete.
    ''' </summary>
    Private Sub CmdDeleteMember_Click(sender As Object, e As EventArgs) Handles CmdDeleteMember.Click, __n91f2c23bfd965fd6fbf8c7b3.Click

        memberIds = New ArrayList
        selectedRows = New ArrayList

        Dim aRange = AxOWC11_SharePhy.Application.Selection
        Dim nFirstRow As Integer
        ' The rows handled are nrows rows starting at the selection's first row. For example, first
        ' row 15 with 3 rows selected covers rows 15 to 17.
        nFirstRow = AxOWC11_SharePhy.Selection.Row
        Dim nrows As Integer = AxOWC11_SharePhy.Selection.Rows.Count

        ' Selections starting at row 13 or above are refused, which keeps the rows above the data
        ' untouched.
        If nFirstRow > 13 Then
            Dim confirmResult = MessageBox.Show("Do you want to Delete Member ? If Upload then these information will be deleted from portal also.", SR.Messages.MsgTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            If confirmResult = Windows.Forms.DialogResult.OK Then
                Dim nhder As Integer
                For nRowNo As Integer = nFirstRow To (nrows + nFirstRow - 1)
                    nhder = cvtd(AxOWC11_SharePhy.ActiveSheet.Range("C" & nRowNo).Value, "0")
                    ' Rows whose column C converts to zero or less add no ID, so they are removed
                    ' only from the sheet and never sent to the portal.
                    If nhder > 0 Then memberIds.Add(nhder)
                    Dim nIndex = selectedRows.Add(nRowNo)
                Next
                SubmitDelete(memberIds)
            End If
        Else
            Dim infoResult = MessageBox.Show("Please select Atleast one record to delete Member.", SR.Messages.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' When there are IDs, the portal delete runs first with AxHsegment.Text, and the sheet rows
    ''' are removed only if it returns True. When there are no IDs but rows were selected, the rows
    ''' are removed locally without any portal call.
    ''' </summary>
    Private Sub SubmitDelete(aaid As ArrayList)

        If aaid.Count > 0 Then
            objGeneralInfo = New GeneralInfo_BLL
            waitForm = New frm_wait
            waitForm.Show()
            Application.DoEvents()
            objException = BrasatiaException.BrasatiaException.getNewObject

            ' If DeleteMembersub returns False, no rows are removed and no message is shown.
            Try
                If objGeneralInfo.DeleteMembersub(aaid, AxHsegment.Text, objException) Then
                    DeleteRows()
                    waitForm.Close()
                    Application.DoEvents()
                    Dim msgResult = MessageBox.Show("Record deleted successfully.", SR.Messages.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            Finally
                waitForm.Dispose()
            End Try
        Else
            If selectedRows.Count > 0 Then
                DeleteRows()
                Dim msgResult = MessageBox.Show("Record deleted successfully.", SR.Messages.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim msgResult = MessageBox.Show("Please select Atleast one record to delete Member.", SR.Messages.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks selectedRows from its last entry to its first. Because the entries are ascending, the
    ''' highest row is deleted first and the lower row numbers still to be deleted do not shift. For
    ''' example, rows 15, 16 and 17 are deleted in the order 17, 16, 15.
    ''' </summary>
    Private Sub DeleteRows()
        Dim deleteResult
        For nRowNo = selectedRows.Count To 1 Step -1
            deleteResult = AxOWC11_SharePhy.ActiveSheet.Rows(selectedRows.Item(nRowNo - 1)).Delete()
        Next
    End Sub

    Private Sub ButSharePhysical_Click(sender As Object, e As EventArgs) Handles ButSharePhysical.Click, __n6cd1a1a840a03e7e590161f9.Click
        If AxOWC11_SharePhy.ActiveSheet.Protection.Enabled = True Then
            AxOWC11_SharePhy.ActiveSheet.Protection.Enabled = False
        End If
        AxOWC11_SharePhy.Export()
    End Sub

    ''' <summary>
    ''' Column 1 of rows 16, 32, 36 and 62 shows a fixed help balloon.
    ''' </summary>
    Private Sub AxOWC11_SharePhy_ClickEvent(sender As Object, e As EventArgs) Handles AxOWC11_SharePhy.ClickEvent, __n5ea6d85d0fbe5fe428c0ac09.ClickEvent
        If AxOWC11_SharePhy.ActiveCell.Row = 16 And AxOWC11_SharePhy.ActiveCell.Column = 1 Then
            PopupBalloon("Fill total number of shares which members hold in physical less - A to H", AxOWC11_SharePhy, ToolTipIcon.Info, , 18, 1)
        End If

        If AxOWC11_SharePhy.ActiveCell.Row = 32 And AxOWC11_SharePhy.ActiveCell.Column = 1 Then
            PopupBalloon("Fill total number of shares which members hold in De-mat with CDSL", AxOWC11_SharePhy, ToolTipIcon.Info, , 196, 1)
        End If

        If AxOWC11_SharePhy.ActiveCell.Row = 36 And AxOWC11_SharePhy.ActiveCell.Column = 1 Then
            PopupBalloon("Fill total number of shares which members hold in De-mat with NSDL", AxOWC11_SharePhy, ToolTipIcon.Info, , 218, 1)
        End If

        If AxOWC11_SharePhy.ActiveCell.Row = 62 And AxOWC11_SharePhy.ActiveCell.Column = 1 Then
            PopupBalloon("Fill total number of shares which members hold in De-mat with NSDL", AxOWC11_SharePhy, ToolTipIcon.Info, , 641, 1)
        End If

        ' Any column-1 cell below row 12 with non-blank text in column A also opens a modal MGTEx
        ' dialog. On rows 16, 32, 36 and 62, the balloon and the dialog can therefore both appear.
        If Convert.ToString(AxOWC11_SharePhy.ActiveSheet.Range("A" & AxOWC11_SharePhy.ActiveCell.Row).Value).Trim.Length > 0 Then
            If AxOWC11_SharePhy.ActiveCell.Row > 12 And AxOWC11_SharePhy.ActiveCell.Column = 1 Then
                Dim frm_Balloon As New MGTEx
                frm_Balloon.SendOption("Z2AG")
                Dim dlgResult = frm_Balloon.ShowDialog
                frm_Balloon = Nothing
            End If
        End If
    End Sub

    Private Sub CmdSubmitMember_Click(sender As Object, e As EventArgs) Handles CmdSubmitMember.Click, __ncc3b39181a7b3677e834cc35.Click

        ' DoEvents lets the wait form paint before SubmitMemberData blocks the UI thread.
        waitForm = New frm_wait
        waitForm.Show()
        Application.DoEvents()


        SubmitMemberData()

        waitForm.Close()
        Application.DoEvents()
        waitForm.Dispose()
        Application.DoEvents()
    End Sub


    Private Sub ButUsbInformation_Click(sender As Object, e As EventArgs) Handles ButUsbInformation.Click, __nbe6554d953b60391e44550af.Click
        Me.Close()
        Me.Hide()
        frm_cubesheetphy_new.OpenDebenturesTransfer()
    End Sub

    ''' <summary>
    ''' Submits the report data for PublicVariables.CIN and PublicVariables.ReportPeriod under the
    ''' current segment text.
    ''' </summary>
    Private Sub CmdSubmitForm_Click(sender As Object, e As EventArgs) Handles CmdSubmitFinancial.Click, __n8cbe9b40a9caad8751f0d148.Click


        Try
            waitForm = New frm_wait
            waitForm.Show()
            Application.DoEvents()

            ' The success message appears only when SubmitProformaInformation returns True.
            If ReportPath_BLL.SubmitProformaInformation(PublicVariables.CIN, PublicVariables.ReportPeriod, AxHsegment.Text) Then
                waitForm.Close()
                MessageBox.Show("Data saved successfully.")
            End If

            Application.DoEvents()
            waitForm.Dispose()

        Catch ex As Exception
            If waitForm IsNot Nothing Then waitForm.Dispose()
            MessageBox.Show(ex.Message, SR.Messages.MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Delegate Sub ActionDelegate()
End Class
