' Provides a Windows form that lets the stored user change the login password, the admin password,
' or both. On load, SelectUserTab reads the user record through Token_BLL.GetUser and decrypts the
' user ID and both current passwords into the form. Each checkbox enables its own group box
' through Determination. Saving first checks that the record loaded, then runs
' UpDatePasswordValidate. It then re-encrypts a full Login_Entity and sends it to UpdateUser, and
' on a zero result clears the form and reloads the record.
Imports WebControl.WebTextBoxValidation
Imports System.windows.forms
Imports RegistrationCommn.CommonFuncReg

Imports WebUtilCs.CommonFunctions
Public Class Frm_Changepassword

    ''' <summary>
    ''' Decrypted current passwords used both to check the "old" entries and to resend unchanged
    ''' values; Nothing after a failed load, which blocks saving.
    ''' </summary>
    Private strPass As String
    Private strAdminPassword As String

    ''' <summary>
    ''' A fresh instance is obtained on each save click and handed to UpdateUser.
    ''' </summary>
    Dim tokenException As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Both groups and the save button start enabled whatever the checkboxes show; Determination
    ''' only aligns them once a checkbox changes.
    ''' </summary>
    Private Sub Frm_AddUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Application.DoEvents()
        SelectUserTab()
        Grb_login.Enabled = True
        Grb_admin.Enabled = True
        Btn_save.Enabled = True
    End Sub

    Private Sub SelectUserTab()
        Dim objBLL As W23ACBLL.Token_BLL
        Dim dTable As DataSet
        Dim row As DataRow
        Try
            objBLL = New W23ACBLL.Token_BLL
            dTable = New DataSet
            dTable = objBLL.GetUser()
            If Not dTable Is Nothing Then
                ' Every row overwrites the same controls and fields, so with several rows the last
                ' one wins; a missing table throws and lands in the Catch.
                For Each row In dTable.Tables(0).Rows
                    txt_UserName.Text = EncriptDecript.Decrypt(row("UserID").ToString)
                    Me.strPass = EncriptDecript.Decrypt(row("Pwd").ToString)
                    Me.strAdminPassword = EncriptDecript.Decrypt(row("Admin_Pwd").ToString)
                Next
            End If
        Catch ex As Exception
            ' Clearing both fields is the signal btn_save_Click checks to refuse an update built
            ' from incomplete data.
            Me.strPass = Nothing
            Me.strAdminPassword = Nothing
            MessageBox.Show(ex.Message, Program.glbmsg, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Disabling a group also empties its three boxes, so text typed before unchecking is not
    ''' validated or saved; save stays enabled while at least one box is checked.
    ''' </summary>
    Private Sub Determination()

        If Chk_login.Checked = True Then
            Grb_login.Enabled = True
        Else
            Grb_login.Enabled = False
            txt_oldLogin_pass.Text = ""
            txt_newLogin_pass.Text = ""
            txt_confLogin_pass.Text = ""
        End If

        If chk_admin.Checked = True Then
            Grb_admin.Enabled = True
        Else
            Grb_admin.Enabled = False
            txt_oldAdmin_pass.Text = ""
            txt_newAdmin_pass.Text = ""
            txt_confAdmin_pass.Text = ""
        End If

        If (chk_admin.Checked = True) Or (Chk_login.Checked = True) Then
            Btn_save.Enabled = True
        Else
            Btn_save.Enabled = False
        End If

    End Sub

    Private Sub Chk_login_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_login.CheckedChanged
        Determination()
    End Sub
    Private Sub chk_admin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_admin.CheckedChanged
        Determination()
    End Sub

    ''' <summary>
    ''' Unchecking the boxes raises CheckedChanged when their state changes, so Determination then
    ''' disables both groups and the save button.
    ''' </summary>
    Sub ClearControl()
        txt_newAdmin_pass.Text = ""
        txt_confAdmin_pass.Text = ""
        txt_confLogin_pass.Text = ""
        txt_newLogin_pass.Text = ""
        txt_oldLogin_pass.Text = ""
        txt_oldAdmin_pass.Text = ""
        chk_admin.Checked = False
        Chk_login.Checked = False
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Returns True when validation fails, after showing a message, and stops at the first failure.
    ''' Example: login checked, old matches, new "abc", confirm "abd" fails the third login check
    ''' and returns True.
    ''' </summary>
    Private Function UpDatePasswordValidate() As Boolean
        Dim msgRes As DialogResult

        If Chk_login.Checked = True Then
            ' Trimmed input is compared with the decrypted stored value, so surrounding spaces
            ' typed by the user are ignored.
            If Not Me.txt_oldLogin_pass.Text.Trim = Me.strPass Then
                msgRes = MessageBox.Show("Please enter correct LoginPassword in Old Login Password", Program.glbmsg, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return True
            End If
            If txt_newLogin_pass.Text.Trim = "" Then
                msgRes = MessageBox.Show("Please enter LoginPassword in New Login Password", Program.glbmsg, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return True
            End If

            If Not txt_newLogin_pass.Text.Trim = txt_confLogin_pass.Text.Trim Then
                msgRes = MessageBox.Show("Login password and confirm login password should be same.", Program.glbmsg, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return True
            End If
        End If

        If chk_admin.Checked = True Then

            ' The admin branch checks that the confirmation box is filled, then that new and
            ' confirm match after trimming.
            If Not txt_oldAdmin_pass.Text.Trim = Me.strAdminPassword Then
                msgRes = MessageBox.Show("Please enter correct AdminPassword in Old Admin Password", Program.glbmsg, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return True
            End If

            If txt_confAdmin_pass.Text.Trim = "" Then
                msgRes = MessageBox.Show("Please enter conform admin password  in confirm Admon Password", Program.glbmsg, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return True
            End If

            If Not txt_newAdmin_pass.Text.Trim = txt_confAdmin_pass.Text.Trim Then
                MessageBox.Show("Admin password and confirm admin password should be same.", Program.glbmsg, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return True
            End If
        End If
        Return False
    End Function

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_save.Click
        Dim Pwd As Object
        Dim admin_Pwd As Object
        Dim objEnity As W23ACEntity.Login_Entity
        Dim objToken_BLL As W23ACBLL.Token_BLL
        Dim msg As DialogResult

        tokenException = BrasatiaException.BrasatiaException.getNewObject

        ' Guards against SelectUserTab having failed, since the unchanged password would otherwise
        ' be encrypted from Nothing.
        If Me.strPass Is Nothing OrElse Me.strAdminPassword Is Nothing Then
            msg = MessageBox.Show("User details could not be loaded. Password cannot be changed.", Program.glbmsg, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If UpDatePasswordValidate() = True Then
            Exit Sub
        End If

        objEnity = New W23ACEntity.Login_Entity
        ' The user ID comes from the text box filled by SelectUserTab, re-encrypted for storage.
        objEnity.UserID = EncriptDecript.Encrypt(txt_UserName.Text)

        If Chk_login.Checked = True Then
            objEnity.Pwd = EncriptDecript.Encrypt(txt_newLogin_pass.Text.Trim)
        Else
            ' An unchanged password is re-encrypted from the stored copy so the entity always
            ' carries both values.
            objEnity.Pwd = EncriptDecript.Encrypt(Me.strPass)
        End If

        If chk_admin.Checked = True Then
            ' Validation has made the confirmation equal to the new admin password after trimming,
            ' so either box gives the same value.
            objEnity.Admin_Pwd = EncriptDecript.Encrypt(txt_confAdmin_pass.Text.Trim)
        Else
            objEnity.Admin_Pwd = EncriptDecript.Encrypt(Me.strAdminPassword)
        End If

        objToken_BLL = New W23ACBLL.Token_BLL
        Dim updateflag As Integer = 0

        updateflag = objToken_BLL.UpdateUser(objEnity, tokenException)

        ' Only zero is treated as success; any other result leaves the form as it is with no
        ' message.
        If updateflag = 0 Then
            admin_Pwd = objEnity.Admin_Pwd
            Pwd = objEnity.Pwd
            msg = MessageBox.Show("Password changed sucessfully.", Program.glbmsg, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ClearControl()
            ' Reloading refreshes strPass and strAdminPassword so a following change checks
            ' against the new passwords.
            SelectUserTab()
        End If
    End Sub

    Private Sub Frm_Changepassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Resets entries and checkboxes without reloading the stored passwords.
    ''' </summary>
    Private Sub WebButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebButton1.Click
        ClearControl()
    End Sub

End Class
