''' <summary>
''' Slides a borderless notice up from the bottom-right of the working area, holds it, then slides
''' it back down. Timer1 raises it 2 pixels per tick and hands off to Timer3, whose tick starts
''' Timer2 to lower it 2 pixels per tick until it drops off the bottom edge.
''' </summary>
Public Class Frm_NotifyRegistration
    ''' <summary>
    ''' Replaced in Load by the working-area size and then used as the right and bottom edges.
    ''' </summary>
    Dim intScreenWidthX As Integer = 620 'last working
    Dim intScreenHeightX As Integer = 623 'last working 

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Close()
    End Sub

    Private Sub Frm_NotifyRegistration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        intScreenWidthX = Screen.GetWorkingArea(Me).Width
        intScreenHeightX = Screen.GetWorkingArea(Me).Height
        ' With a 728-high area and a 50-high form this gives Y=708, so only 20 pixels show.
        Me.Location = New Point(intScreenWidthX - Me.Width, intScreenHeightX - 20)
        NotifyIcon1.Text = "Registration Form submits to Brasatia for Approval" 'msg
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim Pointer As Point = Me.Location

        If Pointer.Y > (intScreenHeightX - Me.Height) Then
            Me.Location = New Point((intScreenWidthX - Me.Width), Pointer.Y - 2)
        Else
            Timer1.Stop()
            Timer1.Enabled = False
            Timer3.Start()
            Timer3.Enabled = True
            Exit Sub
        End If


    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Dim Pointer As Point = Me.Location

        If Pointer.Y < intScreenHeightX Then
            Me.Location = New Point((intScreenWidthX - Me.Width), Pointer.Y + 2)
        Else
            Timer2.Stop()
            Timer2.Enabled = False
            ' Stopping Timer3 keeps its next tick from restarting the slide-down.
            Timer3.Stop()
            Timer3.Enabled = False
            Exit Sub
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Timer2.Start()
        Timer2.Enabled = True
    End Sub
End Class
