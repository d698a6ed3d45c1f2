Namespace Global.App.Buffers

    ''' <summary>
    ''' Shared values of the server program: the version parts shown on the splash and About
    ''' forms, the registration state read by the splash, and the forms opened from the tray menu.
    ''' </summary>
    Public NotInheritable Class AppState
        Private Sub New()
        End Sub

        ''' <summary>Version parts: shown as "TimeoutSeconds.01.MaxRetries".</summary>
        Public Shared TimeoutSeconds As Integer
        Public Shared MaxRetries As Integer
        ''' <summary>Caption of the message boxes.</summary>
        Public Shared DefaultLanguage As String = "Communication Server"
        ''' <summary>The combo flag handed to ClsMain.</summary>
        Public Shared IsInitialized As Boolean
        ''' <summary>Number of licensed users.</summary>
        Public Shared BufferSize As Integer
        ''' <summary>Registration years 2012, 2013 and 2018.</summary>
        Public Shared EnableLogging As Boolean
        Public Shared EnableCache As Boolean
        Public Shared EnableTracing As Boolean
        ''' <summary>The CD key.</summary>
        Public Shared ConfigPath As String = ""
        ''' <summary>Server date (yyyyMMdd) given by the licence service.</summary>
        Public Shared LastStamp As Long
        ''' <summary>Activation date (yyyyMMdd).</summary>
        Public Shared FirstStamp As Long
        ''' <summary>Button style and theme of the forms.</summary>
        Public Shared RetryLimit As Object = Nothing
        Public Shared CurrentTheme As FormResizer.ThemeType
        Public Shared AdminPasswordForm As WMCASRV.frm_AdminPwd
        Public Shared DatabaseBackupForm As WMCASRV.frm_DBBackup
    End Class

End Namespace
