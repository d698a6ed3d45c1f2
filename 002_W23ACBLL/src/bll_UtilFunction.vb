Imports System.Diagnostics
Imports System.Windows.Forms
Imports W23ACEntity

''' <summary>
''' Serves as the base for the business-logic classes, holding the retry, exit and error dialogs
''' they show after a failed remote call and the routine that shuts the program down. Each dialog
''' returns the user's answer as a DialogResult, which the derived classes store and test to decide
''' whether to retry, stop or exit.
''' </summary>
Public Class bll_UtilFunction : Implements IDisposable

#Region "Sub Routines"

    ''' <summary>
    ''' Asks each process named W23AC to close its main window and kills it if it has not exited;
    ''' nothing waits between the two steps, so a process that is still closing gets killed.
    ''' </summary>
    Public Sub ExitApplication()
        My.Resources.ResourceManager.ReleaseAllResources()
        Dim OtherProcess As Process
        Dim CutRateProcess As Process() = Process.GetProcessesByName("W23AC")

        For Each OtherProcess In CutRateProcess
            OtherProcess.CloseMainWindow()
            If Not OtherProcess.HasExited Then
                OtherProcess.Kill()
            End If
        Next
        Application.Exit()

        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

#End Region


    Public Glb_ProductName As String = "INICS 3 PIT"

    Dim _SrvConnMessage As String = "Network Connection failed."
    Dim _SrvConnTitle As String = " Retry Form Setup "
    ''' <summary>
    ''' With these buttons the dialog can only return Abort, Retry or Ignore.
    ''' </summary>
    Dim _SrvConnButton As MessageBoxButtons = MessageBoxButtons.AbortRetryIgnore
    Dim _SrvConnIcon As MessageBoxIcon = MessageBoxIcon.Information

    Public Function ShowMessageSrvConn() As DialogResult
        ShowMessageSrvConn = MessageBox.Show(_SrvConnMessage, _SrvConnTitle, _SrvConnButton, _SrvConnIcon)
    End Function


    Public Function ShowMessageSrvConn(ByVal mMessage As String) As DialogResult
        ShowMessageSrvConn = MessageBox.Show(mMessage, _SrvConnTitle, _SrvConnButton, _SrvConnIcon)
    End Function

    Dim _ExitMessage As String = "Still Question to exit."
    Dim _ExitTitle As String = " Exit Form Setup "
    Dim _ExitButton As MessageBoxButtons = MessageBoxButtons.YesNo
    Dim _ExitIcon As MessageBoxIcon = MessageBoxIcon.Question

    Public Function ShowMessageExit() As DialogResult
        ShowMessageExit = MessageBox.Show(_ExitMessage, _ExitTitle, _ExitButton, _ExitIcon)
    End Function

    Public Function ShowMessageError(ByVal ex As Exception, ByVal ErrorCaption As String) As DialogResult
        ' Offers Retry and Cancel, so callers loop again only on Retry.
        Return MessageBox.Show(ex.Message, ErrorCaption, MessageBoxButtons.RetryCancel, MessageBoxIcon.Error)
    End Function

    Public Function ShowMessageError(ByVal ex As Exception) As DialogResult
        Return ShowMessageError(ex, "")
    End Function
#Region " IDisposable Support "
    Private _alreadyDisposed As Boolean = False

    ''' <summary>
    ''' Collects garbage only when called from Dispose; after the first call the flag stops any
    ''' further work.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If _alreadyDisposed = False Then
            If disposing Then
                GC.Collect()
            End If
        End If
        _alreadyDisposed = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
