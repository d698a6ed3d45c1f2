' Shows a stored time value in a text box and saves an edited value through Token_BLL. On load,
' Txt_Setting fills the box from GetTime's first table, and the OK button validates the entry and
' passes it to insertUnistime. A zero return counts as success and closes the form; any other
' return shows the DatabaseError text of the exception object passed into that call. Load errors
' are reported in a message box rather than thrown.
Imports W23ACBLL
Imports W23ACEntity
Imports BrasatiaException

Public Class Frm_UnisTime

    Dim certi As New Certificate
    Dim token_bll As New Token_BLL
    ''' <summary>
    ''' A new object is taken before each save so that the error text shown comes from that call.
    ''' </summary>
    Dim excep As BrasatiaException.BrasatiaException
    Private Sub Btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ok.Click
        ' The check uses the untrimmed text, so whitespace-only input passes here, becomes 0
        ' through Val and then gets the range message.
        If (Me.txt_time.Text <> "") Then
            ' Val reads the leading number, so "1500ms" gives 1500 and "abc" gives 0. The value
            ' must be strictly greater than 1000, which means 1000 itself is rejected.
            If (Val(Me.txt_time.Text.Trim) > 1000) Then
                excep = BrasatiaException.BrasatiaException.getNewObject
                If (token_bll.insertUnistime(Val(Me.txt_time.Text.Trim), excep) = 0) Then
                    System.Windows.Forms.MessageBox.Show("Time updated Sucessfully.", "UNISIGN", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    Me.Close()
                Else
                    System.Windows.Forms.MessageBox.Show(excep.DatabaseError, "UNISIGN", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                End If
            Else
                System.Windows.Forms.MessageBox.Show("Time in microseconds should be greater than 1000 microseconds(1 sec).", "UNISIGN", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            End If
        Else
            System.Windows.Forms.MessageBox.Show("Please enter time in microseconds.", "UNISIGN", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End If
        
    End Sub
    Private Sub Txt_Setting()
        Try
            Dim dsToken As DataSet
            dsToken = token_bll.GetTime()

            ' With no rows the text box keeps whatever it held, and a result with no tables throws
            ' and is reported by the Catch.
            If dsToken.Tables(0).Rows.Count > 0 Then
                Select Case True

                    Case Else
                        ' Only the first row's Time_Days column is read.
                        Me.txt_time.Text = dsToken.Tables(0).Rows(0).Item("Time_Days")

                End Select
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "UNISIGN", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Frm_UnisSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Txt_Setting()
    End Sub

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub
End Class
