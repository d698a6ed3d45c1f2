Imports System.Drawing
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports W23ACEntity.W23AC
''' <summary>
''' Shows a borderless, topmost wait window that Escape closes, since KeyPreview lets the form see
''' keys first. A caller wanting a status message calls SendOption before the form loads, which sets
''' [Type] to 2 so Load leaves the window rectangular instead of clipping it to an ellipse.
''' </summary>
Public Class frm_wait

    ''' <summary>
    ''' 1 keeps the default text with an elliptical window, and SendOption changes it to 2.
    ''' </summary>
    Dim [Type] As Integer = 1

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub SendOption(ByVal Statulable As String)

        Label1.Font = New Font("Verdana", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Label1.Text = Statulable
        [Type] = 2
        Label1.Location = New Point(40, 30)

    End Sub

    ' Mono drops a Close (WM_CLOSE) while another form shown with ShowDialog is active, as the company
    ' master and the login are: the wait window then closes as it does on Windows.
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = &H10 AndAlso Not Modal Then Dispose() : Return
        MyBase.WndProc(m)
    End Sub

    Private Sub Frm_wait_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()

        End If

    End Sub

    Private Sub Frm_wait_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim objTheme As New FormResizer.SetTheem
        objTheme.ApplyTheme(Me, Theme)
        objTheme = Nothing
        ' The ellipse uses the size at load, so the 226 by 85 form becomes the oval inscribed in
        ' that box.
        If [Type] = 1 Then
            Dim myPath As System.Drawing.Drawing2D.GraphicsPath = New System.Drawing.Drawing2D.GraphicsPath
            myPath.AddEllipse(0, 0, Me.Width, Me.Height)
            Me.Region = New System.Drawing.Region(myPath)
            myPath.Dispose()
        End If

    End Sub

End Class
