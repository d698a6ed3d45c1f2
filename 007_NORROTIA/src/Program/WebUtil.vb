''' <summary>
''' Screen set-up helpers that the company-delete and e-form screens call as WebUtil.X.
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

    ''' <summary>
    ''' Places the fields of a screen whose designer gives them no place (Form 1A, 2, 5, 17): each row
    ''' of controls in turn, on a scrolling page over the screen. Each control takes the name of the
    ''' field that holds it; a label or button without a text shows that name, and in a row that
    ''' does not start with its label each box gets a label with its name.
    ''' </summary>
    Public Shared Sub PlaceRows(ByVal frm As Form, ByVal rows As Control()())
        For Each fi As Reflection.FieldInfo In frm.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            Dim ctl As Control = TryCast(fi.GetValue(frm), Control)
            If ctl IsNot Nothing AndAlso ctl.Name = "" Then ctl.Name = fi.Name.TrimStart("_"c)
        Next
        Dim page As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
        For Each row As Control() In rows
            Dim line As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Margin = New Padding(2)}
            Dim labelled As Boolean = TypeOf row(0) Is Label
            For Each c As Control In row
                If c.Text = "" AndAlso (TypeOf c Is Label OrElse TypeOf c Is ButtonBase) Then c.Text = c.Name
                If TypeOf c Is Label Then
                    c.Width = 160
                ElseIf TypeOf c Is ButtonBase Then
                    c.AutoSize = True
                Else
                    If Not labelled Then line.Controls.Add(New Label With {.Text = c.Name, .Width = 160})
                    c.Width = 150
                End If
                line.Controls.Add(c)
            Next
            page.Controls.Add(line)
        Next
        frm.Controls.Add(page)
        page.BringToFront()
        frm.Size = New Size(1150, 750)
    End Sub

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
