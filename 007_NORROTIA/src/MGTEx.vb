Public Class MGTEx
    ''' <summary>
    ''' Mode string, set only by SendOption and read by the save handler to choose which caller
    ''' receives the choice, so SendOption must run before the user saves.
    ''' </summary>
    Dim tipx As String

    Public Sub SendOption(ByVal str As String)
        tipx = str
        ' Any value other than "CEE" or "OPEX" leaves the label and list untouched, and saving
        ' then does nothing.
        If tipx = "CEE" Then
            lbl.Text = "CEE_text"
            ' Calls the parameterless overload, which only fills the period list and does not
            ' save.
            btn_Save_Click()
        ElseIf tipx = "OPEX" Then
            lbl.Text = "User_Profile_6"
            btn()
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Close()
    End Sub

    Private Sub btn_Save_Click()
        ' Both lists are cleared so repeated SendOption calls don't pile up entries; ItemData gets
        ' 1 to 4, one per item at the same index.
        cmb.ItemData.Clear()
        cmb.Items.Clear()
        cmb.Items.Add("2-month period")
        Dim I As Integer = cmb.ItemData.Add(1)
        I = cmb.Items.Add("3-month period")
        I = cmb.ItemData.Add(2)
        cmb.Items.Add("6-month period")
        I = cmb.ItemData.Add(3)
        cmb.Items.Add("9-month period")
        cmb.ItemData.Add(4)
    End Sub

    Private Sub btn()
        cmb.ItemData.Clear()
        cmb.Items.Clear()
        Dim I As Integer = cmb.Items.Add("MGTEx_8")
        I = cmb.ItemData.Add(1)
        I = cmb.Items.Add("OPEX")
        cmb.ItemData.Add(2)
        cmb.Items.Add("MGTEx_10")
        cmb.ItemData.Add(3)
        cmb.Items.Add("MGTEx_5")
        I = cmb.ItemData.Add(4)
    End Sub

    ''' <summary>
    ''' Writes the selected text into the caller's active cell, then reads it back through
    ''' ReplaceNC.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Dim marketP As String = ""
        If tipx = "CEE" Then
            If Not vuc Is Nothing Then
                vuc.cmb.ActiveCell.Value = cmb.Text
                marketP = ReplaceNC(vuc.cmb.ActiveCell.Value)
                ' Closes only when the read-back value is longer than one character; otherwise the
                ' dialog stays open.
                If marketP.Length > 1 Then
                    Me.Close()
                End If
            End If
        ElseIf tipx = "OPEX" Then
            If Not vub Is Nothing Then
                vub.cmb.ActiveCell.Value = cmb.Text
                marketP = ReplaceNC(vub.cmb.ActiveCell.Value)
                If marketP.Length > 1 Then
                    Me.Close()
                End If
            End If
        End If
    End Sub

End Class
