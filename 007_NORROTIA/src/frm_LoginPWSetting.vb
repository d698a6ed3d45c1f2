Imports W23ACEntity

Public Class frm_LoginPWSetting
    Private frm_Wait_Obj As frm_wait
    Private BrasatiaException_Obj As BrasatiaException.BrasatiaException
    Private LoginPWSetting_BLL_Obj As W23ACBLL.LoginPWSetting_BLL
    ''' <summary>
    ''' The open mode passed to SendOption. A value of 1 makes a successful save close the form; any
    ''' other value keeps the form open and reloads the stored setting.
    ''' </summary>
    Private _OpenType As Integer
    ''' <summary>
    ''' The row id written on save. It starts at 0 (a new row) and is replaced when SetLoginPWSetting
    ''' finds a stored row.
    ''' </summary>
    Private ID As Integer = 0
    ''' <summary>
    ''' This is set to True only after Insert succeeds, so the caller can read it once the dialog
    ''' closes. SendOption resets it to False.
    ''' </summary>
    Public IsSavedata As Boolean

#Region "New Code"

    ''' <summary>
    ''' Call this before showing the form. It clears the saved flag, records the open mode, and
    ''' loads the stored setting into the radio buttons.
    ''' </summary>
    Public Sub SendOption(ByVal OpenType As Short)
        IsSavedata = False
        _OpenType = OpenType
        SetLoginPWSetting()
    End Sub

    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Dim _Result As DialogResult
        ' Neither button starts checked, and a stored value other than 1 or 0 leaves both clear.
        ' This guard keeps an empty choice from being saved.
        If rb_PWSettingYes.Checked = True Or rb_PWSettingNo.Checked = True Then
            btn_Save_ClickSave()
        Else
            _Result = MessageBox.Show("Please Fill the Data First", MessageBox1, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub btn_Save_ClickSave()
        Dim _Result As DialogResult

        frm_Wait_Obj = New frm_wait
        frm_Wait_Obj.Show()
        ' Lets the wait form paint before the blocking save runs on the UI thread.
        Application.DoEvents()

        BrasatiaException_Obj = BrasatiaException.BrasatiaException.getNewObject
        LoginPWSetting_BLL_Obj = New W23ACBLL.LoginPWSetting_BLL


        With LoginPWSetting_BLL_Obj.Data_LoginPWSetting
            .Id = ID

            If rb_PWSettingYes.Checked = True Then
                .PWSetting = 1
            ElseIf rb_PWSettingNo.Checked = True Then
                .PWSetting = 0
            End If
        End With
        LoginPWSetting_BLL_Obj.LoginPWSettingFill()

        If LoginPWSetting_BLL_Obj.Insert(BrasatiaException_Obj) Then
            IsSavedata = True
            If _OpenType = 1 Then
                frm_Wait_Obj.Close()
                _Result = MessageBox.Show("Data submitted successfully", MessageBox1, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                ' Re-reads the stored row so the buttons and ID match what was just saved.
                SetLoginPWSetting()
                frm_Wait_Obj.Close()
                Application.DoEvents()
            End If
        Else
            frm_Wait_Obj.Close()
            Application.DoEvents()
            ' On failure the form stays open with the user's choice intact, so they can retry.
            _Result = MessageBox.Show(BrasatiaException_Obj.DatabaseError, MessageBox1, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        LoginPWSetting_BLL_Obj = Nothing
        frm_Wait_Obj.Dispose()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Only the first row of the LoginPWSetting table is used. A missing dataset, table or row
    ''' leaves the buttons and ID as they were.
    ''' </summary>
    Private Sub SetLoginPWSetting()
        LoginPWSetting_BLL_Obj = New W23ACBLL.LoginPWSetting_BLL
        Dim ds As DataSet

        ds = LoginPWSetting_BLL_Obj.LoginPWSetting_GetData()
        LoginPWSetting_BLL_Obj = Nothing

        If ds IsNot Nothing Then
            If ds.Tables("LoginPWSetting") IsNot Nothing Then
                If ds.Tables("LoginPWSetting").Rows.Count > 0 Then
                    ID = EncryptionBase.Decrypt(ds.Tables("LoginPWSetting").Rows(0)("Id"), "ENCRYPTION_KEY_PLACEHOLDER")
                    ' The stored value is decrypted before the comparison. A result of 1 checks
                    ' Apply, 0 checks Don't Use, and anything else checks neither.
                    If EncryptionBase.Decrypt(ds.Tables("LoginPWSetting").Rows(0)("PWSetting"), "ENCRYPTION_KEY_PLACEHOLDER") = 1 Then
                        rb_PWSettingYes.Checked = True
                    ElseIf EncryptionBase.Decrypt(ds.Tables("LoginPWSetting").Rows(0)("PWSetting"), "ENCRYPTION_KEY_PLACEHOLDER") = 0 Then
                        rb_PWSettingNo.Checked = True
                    End If
                End If
            End If
        End If
        ds = Nothing
    End Sub

#End Region
   
    Private Sub FrmDesignGSTSetOff_KeyDown(ByVal sender As System.Object, _
                                            ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown
        ' This works because KeyPreview is on, so the form sees Escape before the focused control
        ' does.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub


#Region "Declaration"

    Private Delegate Sub _pDelegate()

#End Region
End Class
