Public Class frm_Vedio
    ''' <summary>
    ''' Holds the value passed to SendOption. Load compares it with "daftar" and "login" to pick the
    ''' first clip, so SendOption must be called before the form is shown. It is declared as Object,
    ''' so those comparisons are late-bound.
    ''' </summary>
    Private videoOption As Object
    ''' <summary>
    ''' Only stores the value, and nothing plays here. Playback waits for Load, and a value that
    ''' matches neither "daftar" nor "login" leaves the player empty on opening.
    ''' </summary>
    Sub SendOption(ByVal VideoType As String)
        videoOption = VideoType
    End Sub
    Sub New()
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Every clip handler below follows the same steps: check that the file exists, set URL, stay
    ''' windowed and unstretched, then call play. The button is hidden in the designer, so this runs
    ''' only once it is made visible.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' The path is plain concatenation with a leading backslash, so a StartupPath of C:\App
            ' gives C:\App\Vedio\1.avi. The same string is built again for URL and must be kept
            ' identical.
            If (IO.File.Exists(Application.StartupPath & "\Vedio\1.avi")) Then
                AxWindowsMediaPlayer1.URL = Application.StartupPath & "\Vedio\1.avi"
                ' Forcing windowed mode here means a clip chosen while the player is full screen
                ' starts inside the form.
                AxWindowsMediaPlayer1.fullScreen = False
                AxWindowsMediaPlayer1.stretchToFit = False

                ' The explicit play call starts the clip whatever the player's autoStart setting
                ' is.
                AxWindowsMediaPlayer1.Ctlcontrols.play()
            Else
                ' A missing file only shows a message, and the previous clip's URL stays loaded.
                MessageBox.Show("File Not Found")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Switches to full screen only when the player is windowed. It has no Handles clause, so it
    ''' runs only when attached with AddHandler or called directly.
    ''' </summary>
    Private Sub EnterFullScreen(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If (AxWindowsMediaPlayer1.fullScreen = False) Then
                AxWindowsMediaPlayer1.fullScreen = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' KeyPreview is True in the designer, so the form receives Escape before the focused control
    ''' does.
    ''' </summary>
    Private Sub frm_Vedio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = vbKeyEscape Then
            AxWindowsMediaPlayer1.fullScreen = False
            ' This stops playback rather than pausing it, so the clip has to be started again by a
            ' button or by the player's own controls.
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
        End If
    End Sub
    Private Sub frm_Vedio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form is maximized before the clip is chosen, so the player opens at full window
        ' size.
        Me.WindowState = FormWindowState.Maximized
        ' This is an exact string match. If SendOption was never called, videoOption is Nothing,
        ' matches neither value, and no clip plays.
        If (videoOption = "daftar") Then
            Try
                If (IO.File.Exists(Application.StartupPath & "\Vedio\register.avi")) Then
                    AxWindowsMediaPlayer1.URL = Application.StartupPath & "\Vedio\register.avi"
                    AxWindowsMediaPlayer1.fullScreen = False
                    AxWindowsMediaPlayer1.stretchToFit = False
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                Else
                    MessageBox.Show("File Not Found")
                End If
            Catch ex As Exception

            End Try
        ElseIf (videoOption = "login") Then
            Try
                If (IO.File.Exists(Application.StartupPath & "\Vedio\Login.avi")) Then
                    AxWindowsMediaPlayer1.URL = Application.StartupPath & "\Vedio\Login.avi"
                    AxWindowsMediaPlayer1.fullScreen = False
                    AxWindowsMediaPlayer1.stretchToFit = False
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                Else
                    MessageBox.Show("File Not Found")
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If (IO.File.Exists(Application.StartupPath & "\Vedio\2.avi")) Then
                AxWindowsMediaPlayer1.URL = Application.StartupPath & "\Vedio\2.avi"
                AxWindowsMediaPlayer1.fullScreen = False
                AxWindowsMediaPlayer1.stretchToFit = False
                AxWindowsMediaPlayer1.Ctlcontrols.play()
            Else
                MessageBox.Show("File Not Found")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btn_instant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_instant.Click
        Try
            If (IO.File.Exists(Application.StartupPath & "\Vedio\3.avi")) Then
                AxWindowsMediaPlayer1.URL = Application.StartupPath & "\Vedio\3.avi"
                AxWindowsMediaPlayer1.fullScreen = False
                AxWindowsMediaPlayer1.stretchToFit = False
                AxWindowsMediaPlayer1.Ctlcontrols.play()
            Else
                MessageBox.Show("File Not Found")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' Clearing URL drops the current media before the control is disposed.
        AxWindowsMediaPlayer1.URL = ""
        ' Once the control is disposed, nothing after this point may touch AxWindowsMediaPlayer1,
        ' including Escape handling.
        AxWindowsMediaPlayer1.Dispose()
        Me.Close()
    End Sub
    Private Sub AxWindowsMediaPlayer1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.Enter

    End Sub
    ''' <summary>
    ''' The PDF opens in the system's default viewer, behind the same existence check as the videos.
    ''' </summary>
    Private Sub btn_GeneralPdf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GeneralPdf.Click
        Try
            If (IO.File.Exists(Application.StartupPath & "\Vedio\Mm\General.pdf")) Then
                System.Diagnostics.Process.Start(Application.StartupPath & "\Vedio\Mm\General.pdf")
            Else
                MessageBox.Show("File Not Found")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btn_dir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_dir.Click
        Try
            If (IO.File.Exists(Application.StartupPath & "\Vedio\68.avi")) Then
                AxWindowsMediaPlayer1.URL = Application.StartupPath & "\Vedio\68.avi"
                AxWindowsMediaPlayer1.fullScreen = False
                AxWindowsMediaPlayer1.stretchToFit = False
                AxWindowsMediaPlayer1.Ctlcontrols.play()
            Else
                MessageBox.Show("File Not Found")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            If (IO.File.Exists(Application.StartupPath & "\Vedio\5.avi")) Then
                AxWindowsMediaPlayer1.URL = Application.StartupPath & "\Vedio\5.avi"
                AxWindowsMediaPlayer1.fullScreen = False
                AxWindowsMediaPlayer1.stretchToFit = False
                AxWindowsMediaPlayer1.Ctlcontrols.play()
            Else
                MessageBox.Show("File Not Found")
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' This reads from the HelpFile folder instead of Vedio, so both folders must sit under the
    ''' startup path.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            If (IO.File.Exists(Application.StartupPath & "\HelpFile\ApplicationForm.pdf")) Then
                System.Diagnostics.Process.Start(Application.StartupPath & "\HelpFile\ApplicationForm.pdf")
            Else
                MessageBox.Show("File Not Found")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Repeats the "login" branch of Load step for step. It has no Handles clause, so it runs only
    ''' when attached or called directly.
    ''' </summary>
    Private Sub PlayLoginVideo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If (IO.File.Exists(Application.StartupPath & "\Vedio\Login.avi")) Then
                AxWindowsMediaPlayer1.URL = Application.StartupPath & "\Vedio\Login.avi"
                AxWindowsMediaPlayer1.fullScreen = False
                AxWindowsMediaPlayer1.stretchToFit = False
                AxWindowsMediaPlayer1.Ctlcontrols.play()
            Else
                MessageBox.Show("File Not Found")
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
