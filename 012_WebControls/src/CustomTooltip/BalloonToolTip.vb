Namespace CustomTooltip
    ''' <summary>
    ''' The balloon help of the login screen: a component the designer sets a title, an icon and
    ''' colors on, and gives each control its text through SetBalloonText. The texts show in a
    ''' Windows Forms balloon ToolTip when the pointer rests on the control.
    ''' </summary>
    Public Class BalloonToolTip
        Inherits Component

        Public Enum BalloonIcons
            None = 0
            Info = 1
            Warning = 2
            [Error] = 3
        End Enum

        Private ReadOnly m_Tip As New ToolTip With {.IsBalloon = True}

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public Property Title As String
            Get
                Return m_Tip.ToolTipTitle
            End Get
            Set(ByVal value As String)
                m_Tip.ToolTipTitle = If(value, "")
            End Set
        End Property

        Public Property Icon As BalloonIcons
            Get
                Return CType(m_Tip.ToolTipIcon, BalloonIcons)
            End Get
            Set(ByVal value As BalloonIcons)
                m_Tip.ToolTipIcon = CType(value, ToolTipIcon)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return m_Tip.BackColor
            End Get
            Set(ByVal value As Color)
                m_Tip.BackColor = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return m_Tip.ForeColor
            End Get
            Set(ByVal value As Color)
                m_Tip.ForeColor = value
            End Set
        End Property

        ''' <summary>The text shown for the control; Nothing or "" shows none.</summary>
        Public Sub SetBalloonText(ByVal control As Control, ByVal text As String)
            m_Tip.SetToolTip(control, text)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then m_Tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
