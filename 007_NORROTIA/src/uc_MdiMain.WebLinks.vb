Imports W23ACEntity
Imports W23ACBLL
Imports WebUtilCs

Imports System.Windows.Forms


Imports BrasatiaException
Imports NORROTIA.A
Imports NORROTIA.E
Imports NORROTIA.C
Imports NORROTIA.M
Imports NORROTIA.F

Partial Public Class uc_MdiMain
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Four click handlers each pass one target string to Process.Start, so the operating system
    ''' opens it with its registered program; they share no state and can run in any order.
    ''' </summary>
    Private Sub viewuseretup(ByVal e As System.Object, ByVal i As System.EventArgs) Handles BTN_INV_VIWER.Click
        Try
            ' The shared Process.Start overload creates and starts the process in one call, the
            ' same as the two-step form in the other handlers.
            Process.Start(W2_ETRADE_INVESTER)
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Private Sub ConvertToIE(ByVal e As System.Object, ByVal i As System.EventArgs) Handles BTN_XBRL_UP.Click
        Try
            Dim P As New Process()
            ' With no other StartInfo settings, .NET Framework defaults UseShellExecute to true,
            ' so a web address or document opens through its registered handler.
            P.StartInfo.FileName = W2_XBRLNET
            ' Start returns False when the shell hands the target to an already running process
            ' instead of starting a new one.
            Dim r As Boolean = P.Start()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub highlight(ByVal e As System.Object, ByVal i As System.EventArgs) Handles highlights.Click
        Try
            Dim P As New Process()
            P.StartInfo.FileName = W2_DANED_XBRL
            P.Start()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub copyrights(ByVal e As System.Object, ByVal i As System.EventArgs) Handles copyright.Click
        Try
            Dim P As New Process()
            P.StartInfo.FileName = w2_XBRLSPECS
            P.Start()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

End Class
