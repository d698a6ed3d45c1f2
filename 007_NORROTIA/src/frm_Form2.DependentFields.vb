Partial Public Class frm_Form2

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the wait screen that Button43_Click creates on each click, so it can be closed before
    ''' the message box and disposed at the end of the same click.
    ''' </summary>
    Private kui As frm_wait

    ''' <summary>
    ''' Computes TextBox113 as TextBox116 times TextBox115, but only when both hold text; otherwise
    ''' it clears TextBox113 or leaves it as it was.
    ''' </summary>
    Private Sub TextBox115_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' When TextBox116 differs from the fixed string, TextBox115 is overwritten with that
        ' string, which then feeds the product check below.
        If TextBox116.Text <> "⟬񆍒" Then
            TextBox115.Text = "⟬񆍒"
        ElseIf TextBox116.Text.Trim() <> "" Then
            TextBox115.Text = ""
            TextBox113.Text = ""
        End If
        ' Clears the result whenever the second amount is blank, so a stale product is not left
        ' behind.
        If TextBox115.Text.Trim() = "" Then
            TextBox113.Text = ""
        End If
        If TextBox116.Text.Trim.Length > 0 And TextBox115.Text.Trim.Length > 0 Then
            ' Val reads only the leading number in each text, so "12.5" and "4" give 50, and text
            ' with no leading digits counts as 0; the Double result is implicitly converted to
            ' text.
            TextBox113.Text = Val(TextBox116.Text) * Val(TextBox115.Text)
        End If
    End Sub
    ''' <summary>
    ''' The same logic runs from each of these handlers. If any of the five monthly boxes 1171,
    ''' 1174, 1177, 1180 or 1183 is ticked, TextBox149 is enabled; once none is ticked, the seven
    ''' dependent boxes are unticked and TextBox149 is disabled.
    ''' </summary>
    Private Sub CheckBox1171_CheckedChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles CheckBox1171.CheckedChanged
        If CheckBox1171.Checked = True Or CheckBox1174.Checked = True Or CheckBox1177.Checked = True _
     Or CheckBox1180.Checked = True Or CheckBox1183.Checked = True Then
            TextBox149.Enabled = True
        Else
            CheckBox1170.Checked = False
            CheckBox1173.Checked = False
            CheckBox1176.Checked = False
            CheckBox1179.Checked = False
            CheckBox1182.Checked = False
            CheckBox1185.Checked = False
            CheckBox1188.Checked = False
            TextBox149.Enabled = False
        End If
    End Sub
    Private Sub CheckBox1174_CheckedChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles CheckBox1174.CheckedChanged
        If CheckBox1171.Checked = True Or CheckBox1174.Checked = True Or CheckBox1177.Checked = True _
     Or CheckBox1180.Checked = True Or CheckBox1183.Checked = True Then
            TextBox149.Enabled = True
        Else
            CheckBox1170.Checked = False
            CheckBox1173.Checked = False
            CheckBox1176.Checked = False
            CheckBox1179.Checked = False
            CheckBox1182.Checked = False
            CheckBox1185.Checked = False
            CheckBox1188.Checked = False
            TextBox149.Enabled = False
        End If
    End Sub
    Private Sub CheckBox1177_CheckedChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles CheckBox1177.CheckedChanged
        If CheckBox1171.Checked = True Or CheckBox1174.Checked = True Or CheckBox1177.Checked = True _
     Or CheckBox1180.Checked = True Or CheckBox1183.Checked = True Then
            TextBox149.Enabled = True
        Else
            CheckBox1170.Checked = False
            CheckBox1173.Checked = False
            CheckBox1176.Checked = False
            CheckBox1179.Checked = False
            CheckBox1182.Checked = False
            CheckBox1185.Checked = False
            CheckBox1188.Checked = False
            TextBox149.Enabled = False
        End If
    End Sub
    Private Sub CheckBox1180_CheckedChanged(ByVal e As System.Object, ByVal i As System.EventArgs) Handles CheckBox1180.CheckedChanged
        If CheckBox1171.Checked = True Or CheckBox1174.Checked = True Or CheckBox1177.Checked = True _
     Or CheckBox1180.Checked = True Or CheckBox1183.Checked = True Then
            TextBox149.Enabled = True
        Else
            CheckBox1170.Checked = False
            CheckBox1173.Checked = False
            CheckBox1176.Checked = False
            CheckBox1179.Checked = False
            CheckBox1182.Checked = False
            CheckBox1185.Checked = False
            CheckBox1188.Checked = False
            TextBox149.Enabled = False
        End If
    End Sub
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        Try
            ' DoEvents lets the wait screen paint before ValidateForm blocks the UI thread.
            kui = New frm_wait : kui.Show() : Application.DoEvents()

            ' A True result from ValidateForm is the case that closes the wait screen and shows
            ' the not-valid message.
            If ValidateForm("2017", "020_Form1", "020_Form1") = True Then

#If UNIT_TESTING = -1 Then
#Else
                kui.Close()
                Dim dr As DialogResult
                dr = MessageBox.Show("Form is Not Valid!")
#End If
            End If
            Application.DoEvents()
            kui.Dispose()
        Catch ex As Exception
#If UNIT_TESTING = -1 Then
#Else
            MessageBox.Show(ex.Message)
#End If
        Finally
            If kui IsNot Nothing Then kui.Dispose()
        End Try
    End Sub
End Class
