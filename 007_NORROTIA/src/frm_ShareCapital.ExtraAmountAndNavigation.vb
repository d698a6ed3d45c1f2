Imports System.Data.SqlClient
Imports WinHTMLEditorControl
Imports W23ACBLL

Partial Public Class frm_ShareCapital
    Inherits System.Windows.Forms.Form

    Private Sub EditorForm_Load_REF(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVillaCount.TextChanged
        ' Val reads only leading digits, so an empty or non-numeric count compares as 0; when
        ' neither count exceeds its limit, txtExtraAmount is also reset to 0.
        If Val(CType(Me.txtVillaCount, TextBox).Text) > Val(VillaNo) Or Val(CType(Me.txtAubCount, TextBox).Text) > Val(AubNo) Then CType(Me.txtExtraAmount, Control).Enabled = False Else CType(Me.txtExtraAmount, Control).Enabled = True : CType(Me.txtExtraAmount, TextBox).Text = 0


    End Sub

    Private Sub EditorForm_Load_REF_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAubCount.TextChanged
        ' When either count is above its limit, txtExtraAmount is disabled. Otherwise it is
        ' enabled and cleared to 0. Example: VillaNo "3" and a villa count of "5" give 5 > 3, so
        ' the field is disabled.
        If Val(CType(Me.txtVillaCount, TextBox).Text) > Val(VillaNo) Or Val(CType(Me.txtAubCount, TextBox).Text) > Val(AubNo) Then CType(Me.txtExtraAmount, Control).Enabled = False : CType(Me.txtExtraAmount, Control).Enabled = False Else CType(Me.txtExtraAmount, Control).Enabled = True : CType(Me.txtExtraAmount, TextBox).Text = 0


    End Sub


    Private Sub btnSpec_Note_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpec_Note.Click
        Me.Close()
        Me.Hide()
        ' A LanguageID of 2 opens the detailed notes form, and any other value opens the
        ' company-details form.
        If LanguageID = 2 Then
            FrmMDIMain.Open_frm_DetlSpecBnkNotes()

        Else

            FrmMDIMain.frm_DetailswrtCompaniesNew()

        End If

    End Sub


    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Closes this form before the financial parameters form is opened through FrmMDIMain.
        Me.Close()
        Me.Hide()
        FrmMDIMain.frm_FinancialParameters_23ACA()
        Exit Sub
    End Sub

    Private Delegate Sub InvokeCallback()

End Class
