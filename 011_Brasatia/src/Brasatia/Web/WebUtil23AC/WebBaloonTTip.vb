Option Compare Text

Namespace Brasatia.Web.WebUtil23AC
''' <summary>
''' Balloon tooltip that WebTextBox and the designer files configure (style, icon, title, text,
''' font, timings) and that WebTextBox.ShowTip shows under its control. It is drawn by a Windows
''' Forms ToolTip. BackColor and ForeColor hold OLE colour numbers, as the designers assign them.
''' </summary>
Public Class WebBaloonTTip

    Public Enum StyleEnum
        [Default] = 0
        Balloon = 1
        Balloon1 = 2
        BalloonStyle = 3
    End Enum

    Public Enum IconTypeEnum
        None = 0
        Info = 1
        TTipInfoIcon = 2
    End Enum

    Private m_Tip As ToolTip
    Private m_Owner As Control

    Public Property Style As StyleEnum = StyleEnum.Balloon1
    Public Property Icon As IconTypeEnum = IconTypeEnum.None
    Public Property Title As String
    Public Property TipText As String
    Public Property TipFont As Font
    Public Property PopupOnDemand As Boolean = True
    Public Property Centered As Boolean
    Public Property BackColor As Integer
    Public Property ForeColor As Integer
    Public Property DelayTime As Long = 500
    Public Property VisibleTime As Long = 2000

    ''' <summary>
    ''' Makes the tooltip for the control whose window handle is given; an earlier one is dropped.
    ''' </summary>
    Public Sub CreateToolTip(ByVal hWndParent As Integer)
        Destroy()
        m_Owner = Control.FromHandle(New IntPtr(hWndParent))
        m_Tip = New ToolTip()
        m_Tip.IsBalloon = (Style <> StyleEnum.Default)
        m_Tip.ToolTipTitle = If(Title, "")
        m_Tip.ToolTipIcon = If(Icon = IconTypeEnum.None, ToolTipIcon.None, ToolTipIcon.Info)
        m_Tip.InitialDelay = CInt(DelayTime)
    End Sub

    ''' <summary>
    ''' Shows TipText at x, y inside the control for VisibleTime milliseconds (0 keeps it up until
    ''' Destroy).
    ''' </summary>
    Public Sub Show(ByVal x As Integer, ByVal y As Integer, ByVal hWndParent As Integer)
        If m_Tip Is Nothing Then CreateToolTip(hWndParent)
        If m_Owner Is Nothing Then Exit Sub
        If VisibleTime > 0 Then
            m_Tip.Show(If(TipText, ""), m_Owner, x, y, CInt(VisibleTime))
        Else
            m_Tip.Show(If(TipText, ""), m_Owner, x, y)
        End If
    End Sub

    ''' <summary>
    ''' Hides and frees the tooltip; harmless when none is shown.
    ''' </summary>
    Public Sub Destroy()
        If m_Tip IsNot Nothing Then
            If m_Owner IsNot Nothing Then m_Tip.Hide(m_Owner)
            m_Tip.Dispose()
            m_Tip = Nothing
        End If
        m_Owner = Nothing
    End Sub

End Class
End Namespace
