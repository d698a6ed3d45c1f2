Option Compare Text

Imports System
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Namespace Brasatia.Web.WebUtil23AC
Public Class webtooltip
    Implements IDisposable

    ''' <summary>
    ''' Each call builds its own ToolTip, so title, icon and timing from one call never carry over
    ''' to the next.
    ''' </summary>
    Public Sub ShowBallonMsg(ByRef control As Control, _
                             ByVal _TipTitle As String, _
                             ByVal _Message As String, _
                             Optional ByVal _Duration As Integer = 2000, _
                             Optional ByVal _TipIcon As ToolTipIcon = ToolTipIcon.Info)

        If last_tooltip IsNot Nothing Then last_tooltip.Dispose()
        Dim my_tooltip As New System.Windows.Forms.ToolTip
        last_tooltip = my_tooltip

        With my_tooltip
            .IsBalloon = True
            .ToolTipTitle = _TipTitle
            .ToolTipIcon = _TipIcon
            ' The duration in milliseconds sets both AutoPopDelay and the Show timeout, so the
            ' default 2000 hides the balloon after two seconds.
            .AutoPopDelay = _Duration
            .InitialDelay = 500
            .UseAnimation = True
            .UseFading = True
            ' The balloon is placed 100 pixels right of and 100 pixels below the control's
            ' top-left corner.
            .Show(_Message, control, 100, 100, _Duration)
        End With

    End Sub

    Private disposed As Boolean = False 'To detect redundant calls
    Private last_tooltip As System.Windows.Forms.ToolTip

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
                If last_tooltip IsNot Nothing Then last_tooltip.Dispose()
                last_tooltip = Nothing
            End If
        End If
        Me.disposed = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' True marks a call from user code; SuppressFinalize then keeps the garbage collector from
        ' finalizing this object.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
End Namespace
