' frm_Form18's checks pass the message-box buttons and icon as whole numbers, which
' fits two of the framework's Show overloads equally; this class takes them as the message box's
' buttons and icon and hands every call on to System.Windows.Forms.MessageBox.
Partial Public Class frm_Form18
    Private NotInheritable Class MessageBox
        Public Shared Function Show(ByVal text As String) As DialogResult
            Return System.Windows.Forms.MessageBox.Show(text)
        End Function
        Public Shared Function Show(ByVal text As String, ByVal caption As String) As DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption)
        End Function
        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons) As DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons)
        End Function
        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class
End Class
