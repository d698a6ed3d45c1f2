''' <summary>
''' Collects a footnote and writes it back to the screen that opened the dialog, chosen by the key
''' passed to SendOption. SendOption has to run before the form loads, because Load reads the key to
''' prefill the text only for "R_L" and "B_S". Save sends the text to a grid cell, a cell Tag or a
''' _Detail field on that screen, then closes.
''' </summary>
Public Class frm_Descrpititon
    ''' <summary>
    ''' A key that matches no branch, or no key at all, makes Save close without writing anything.
    ''' </summary>
    Dim origin As String
    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        If origin = "Loan" Then
            frmVerticalLOAN.GridLoanOption.Rows.Item(frmVerticalLOAN.ridx_Detail).Cells(2).Value = txt_FootNote.Text
        ElseIf origin = "Loan_Vertical" Then
            frmVerticalLOAN.GridLoanOption.Rows.Item(frmVerticalLOAN.ridx_Detail).Cells(3).Value = txt_FootNote.Text
        ElseIf origin = "TrialBalance" Then
            frmVerticalTrialBalance.GridView.Rows.Item(frmVerticalTrialBalance.ridx_Detail).Cells(4).Value = txt_FootNote.Text
        ElseIf origin = "R_L" Then
            frmResultOfOperation._Detail = txt_FootNote.Text
        ElseIf origin = "B_S" Then
            frm_Balance_Sheet._Detail = txt_FootNote.Text
        ElseIf origin = "CapitalFund" Then
            ' Capital fund notes go into column 0's Tag, not its Value.
            frmCapitalFund.GridCapital_Fund.Rows.Item(frmCapitalFund.ridx_Detail).Cells(0).Tag = txt_FootNote.Text
        End If
        Me.Close()
    End Sub
    Public Sub SendOption(ByVal elementName As String)
        origin = elementName
    End Sub

    Private Sub frm_Descrpititon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormCaption1.CaptionLabel.Text = "Foot Note"
        If origin = "R_L" Then
            If Not frmResultOfOperation Is Nothing Then
                txt_FootNote.Text = frmResultOfOperation._Detail
            End If
        Else
            '*** For Balance Sheet
            If origin = "B_S" Then
                If Not frm_Balance_Sheet Is Nothing Then
                    txt_FootNote.Text = frm_Balance_Sheet._Detail
                End If
            End If
        End If
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
End Class
