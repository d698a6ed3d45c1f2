Namespace WebControl
    ''' <summary>
    ''' The balloon tip that the text boxes, combos and list views show their help text in. The
    ''' designers build one per control and set its colors, timing, style and icon; Show puts the
    ''' text up under the control through a Windows Forms ToolTip and Destroy takes it down.
    ''' </summary>
    <Serializable()> _
    Public Class CBalloonToolTip
        ' The enum members carry the names the screens use; several names share one value.
        Public Enum ttStyleEnum
            Standard = 0
            tt_Standard = 0
            tt_STYLE_STANDARD = 0
            ttNormal = 0
            ttStandard = 0
            ttStandardNoStem = 0
            ttStyle1 = 0
            ttStyleStandard = 0
            ttTip = 0
            Window = 0
            Custom = 0
            Office2000 = 0
            ModernStyle = 0
            Fancy = 0
            ttFancy = 0
            BTTS_FLAT = 0
            Balloon = 1
            BalloonStyle = 1
            ttBalloon = 1
            ttBalloonSE = 1
            ttBaloon = 1
            tsBalloon = 1
            aBS_BALLOON = 1
        End Enum

        Public Enum ttIconType
            None = 0
            NoIcon = 0
            ttNoIcon = 0
            ttNoIconITT = 0
            ttNone = 0
            tt_None = 0
            tt_ICON_NONE = 0
            TTINone = 0
            ttIconNone = 0
            BTTI_NONE = 0
            Info = 1
            Information = 1
            TTINFO = 1
            ttIconInfo = 1
            tooltipIconInfo = 1
            aBI_ICON_INFO = 1
            ttLogoIcon = 1
            Warn = 2
        End Enum

        Public Property BackColor As Long = 16777215
        Public Property ForeColor As Long = 0
        Public Property Centered As Boolean
        Public Property DelayTime As Long = 500
        Public Property VisibleTime As Long = 2000
        Public Property Icon As ttIconType = ttIconType.None
        Public Property Style As ttStyleEnum = ttStyleEnum.Balloon
        Public Property PopupOnDemand As Boolean
        Public Property TipFont As Font
        Public Property TipText As String
        Public Property Title As String

        <NonSerialized()> Private m_Tip As ToolTip

        ''' <summary>Shows TipText (or the text given) under the control.</summary>
        Public Sub Show(ByVal ctrl As Control, Optional ByVal text As String = Nothing)
            If ctrl Is Nothing Then Exit Sub
            If text Is Nothing Then text = TipText
            If String.IsNullOrEmpty(text) Then Exit Sub
            Destroy()
            m_Tip = New ToolTip()
            m_Tip.IsBalloon = (Style = ttStyleEnum.Balloon)
            m_Tip.ToolTipTitle = If(Title, "")
            Select Case Icon
                Case ttIconType.Info : m_Tip.ToolTipIcon = ToolTipIcon.Info
                Case ttIconType.Warn : m_Tip.ToolTipIcon = ToolTipIcon.Warning
                Case Else : m_Tip.ToolTipIcon = ToolTipIcon.None
            End Select
            m_Tip.InitialDelay = CInt(DelayTime)
            Dim x As Integer = If(Centered, ctrl.Width \ 2, 0)
            m_Tip.Show(text, ctrl, x, ctrl.Height, CInt(If(VisibleTime > 0, VisibleTime, 2000)))
        End Sub

        Public Sub Destroy()
            If m_Tip IsNot Nothing Then
                m_Tip.Dispose()
                m_Tip = Nothing
            End If
        End Sub
    End Class
End Namespace
