''' <summary>
''' Screen set-up helpers that the company-delete and Form 1A screens call as WebUtil.X.
''' </summary>
Public NotInheritable Class WebUtil

    ''' <summary>
    ''' The message set-up a screen runs when it opens. The screens show their messages with the
    ''' program's name as title themselves, so nothing is changed here.
    ''' </summary>
    Public Shared Sub ASMessage(ByVal frm As Form)
    End Sub

    ''' <summary>
    ''' The control set-up a screen runs before it fills its lists. The controls keep the state their
    ''' designer gave them, so nothing is changed here.
    ''' </summary>
    Public Shared Sub InitControls(ByVal frm As Form)
    End Sub

    ''' <summary>The control, set up for entry, handed back to the caller (the same instance).</summary>
    Public Shared Function CtrlInitTextBox(Of T As Control)(ByVal ctrl As T, ByVal active As Object) As T
        Return ctrl
    End Function

End Class

Namespace WebUtil23AC

    ''' <summary>File helpers that the XML import screens call as WebUtil23AC.WebWinUtil.X.</summary>
    Public NotInheritable Class WebWinUtil

        ''' <summary>
        ''' Writes the chosen e-form file to the work file the importer reads: a plain XML file as it
        ''' is, a file the program encrypted (EncriptDecript) decrypted. False when either file
        ''' can't be read or written, or the content can't be decrypted.
        ''' </summary>
        Public Shared Function Encrypt_Decrypt(ByVal sourceFile As String, ByVal targetFile As String) As Boolean
            Try
                Dim text As String = IO.File.ReadAllText(sourceFile)
                If Not text.TrimStart().StartsWith("<") Then text = EncriptDecript.Decrypt(text.Trim())
                IO.File.WriteAllText(targetFile, text)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

    ''' <summary>Values the Form 32 screen reads as WebUtil23AC.Helper.X.</summary>
    Public NotInheritable Class Helper

        ''' <summary>The financial year the program works on (Brasatia's FormUtil holds it).</summary>
        Public Shared ReadOnly Property GetYearName As Integer
            Get
                Return Brasatia.Web.WebUtil23AC.FormUtil.FinancialYear
            End Get
        End Property

    End Class

End Namespace
