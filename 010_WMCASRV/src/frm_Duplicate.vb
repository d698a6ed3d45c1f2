''' <summary>
''' Shows a borderless warning whose status text is chosen at load from a stored message type;
''' confirming ends the whole application.
''' </summary>
Public Class frm_Duplicate

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim intMsgType As Integer

    ''' <summary>
    ''' Call this before Show, because Load reads this value; any type other than 1 or 2 leaves the
    ''' status text blank.
    ''' </summary>
    Public Sub SendOption(ByVal MsgType As Integer)
        intMsgType = MsgType
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        End
    End Sub

    Private Sub frm_Duplicate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If intMsgType = 1 Then
            StatusLabel.Text = "   تم  قعل هدا الخط مسبقا"
        ElseIf intMsgType = 2 Then
            StatusLabel.Text = "    فشل   التفعيل على الارقام المرتبطه تابعة لنفس الجهاز"
        End If
    End Sub

End Class
