Option Compare Text

Imports W23ACBLL
Imports BrasatiaException
Imports W23ACEntity
Imports WebControlCS

Public Class frm_CreateUser

    Dim ex As BrasatiaException.BrasatiaException

    ''' <summary>
    ''' Checks run in order and stop at the first failure, moving focus to the offending field; the
    ''' e-mail is optional and is only validated when it isn't blank.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click
        Dim strQuery As String = ""
        'validate name
        If txt_UserName.Text.Trim = "" Then
            Dim result = MessageBox.Show("لا يمكن أن يكون إسم المستخدم فارغ ، برجاء إدخال إسم المستخدم ", My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Dim rt As Boolean = txt_UserName.Focus
            Return
        End If
        If txt_Password.Text.Trim = "" Then
            Dim result = MessageBox.Show("لا يمكن أن يكون رقم المستخدم فارغ ، برجاء إدخال رقم المستخدم ", My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txt_Password.Focus()
            Return
        End If
        If txt_admin_pass.Text.Trim = "" Then
            MessageBox.Show("برجاء إدخال كلمة مرور آدمن ", My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Dim rt As Boolean = txt_admin_pass.Focus
            Return
        End If
        If txt_Email.Text.Trim <> "" Then
            If Not UtilHelper.IsEmail(txt_Email.Text.Trim) Then
                Dim result = MessageBox.Show("البريد الالكترونى غير سليم ، برجاء كتابة بريد الكترونى صحيح", My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim rt As Boolean = txt_Email.Focus
                Return
            End If
        End If
        ' These equality tests are ordinal, so case counts, and the trimming ignores
        ' outer spaces. The trimmed text is what gets encrypted below. Either mismatch shows the
        ' same message and focuses the first password box.
        If String.Equals(txt_Password.Text.Trim, txt_conf_pass.Text.Trim, StringComparison.Ordinal) = False Or String.Equals(txt_admin_pass.Text.Trim, txt_admin_Conf_pass.Text.Trim, StringComparison.Ordinal) = False Then
            MessageBox.Show("برجاء إعادة كتابة كلمة المرور صحيحة", My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Dim rt As Boolean = txt_Password.Focus
            Return
        End If
        Try
            ' A fresh exception holder is handed to InsertUser for each save, and its
            ' DatabaseError is read only when the result is neither 0 nor 6.
            ex = BrasatiaException.BrasatiaException.getNewObject
            Dim login_ent = New W23ACEntity.Login_Entity
            login_ent.UserID = EncriptDecript.Encrypt(txt_UserName.Text)
            login_ent.Pwd = EncriptDecript.Encrypt(txt_Password.Text.Trim)
            login_ent.Admin_Pwd = EncriptDecript.Encrypt(txt_admin_pass.Text.Trim)
            ' A blank e-mail is replaced by the literal placeholder before encryption, so the
            ' stored value is never an empty string.
            login_ent.email = EncriptDecript.Encrypt(CStr(IIf(txt_Email.Text.Trim.Length = 0, "&nbsp", txt_Email.Text)))
            Dim token_bll = New W23ACBLL.Token_BLL
            Dim retval As Integer = 0
            ' The result codes (StorePFX.InsertUser): 0 means the user was added, 6 means the user
            ' already exists, and any other value is reported as a database error.
            retval = token_bll.InsertUser(login_ent, ex)
            If retval = 0 Then
                Dim result = MessageBox.Show("تم إضافة المستخدم بنجاح", My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf retval = 6 Then
                Dim result = MessageBox.Show("مستخدم موجود بالفعل", My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                Dim result = MessageBox.Show("problem in inserting user" & ex.DatabaseError, My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            token_bll = Nothing
        Catch ex As Exception
            ' Inside this Catch, ex is the caught exception, which hides the form field. Only the
            ' name, password and e-mail boxes are reset here.
            txt_UserName.Text = ""
            txt_UserName.ReadOnly = False
            txt_Password.Text = ""
            txt_Email.Text = ""
            Btn_Save.Text = "حفظ"
            MessageBox.Show("لا يمكن تنفيذ العملية هذه", My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' This runs after every save that passed validation, whether it succeeded, found a
        ' duplicate or failed, so the form is always emptied.
        ClearControl(Me)
    End Sub
    ''' <summary>
    ''' Recurses depth-first through every nested container and empties each control that is a
    ''' TextBox. The save button caption is reset once per visited child, including on containers
    ''' with no children.
    ''' </summary>
    Public Sub ClearControl(ByVal root As Control)
        For Each ctl As Control In root.Controls
            ClearControl(ctl)
            If TypeOf ctl Is TextBox Then
                Select Case 1
                    Case 1
                        DirectCast(ctl, TextBox).Text = String.Empty
                End Select
            End If
            Btn_Save.Text = "حفظ"
        Next
    End Sub

    Private Sub frm_CreateUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        FormCaption1.caption.Text = "مستخدم جديد"
    End Sub

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Because KeyPreview is set on the form, Escape closes it even while a text box has focus.
    ''' </summary>
    Private Sub frm_CreateUser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

End Class
