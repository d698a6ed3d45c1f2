Imports System.Drawing.Drawing2D

Namespace WebControl
    ''' <summary>Radio button of the screens; it adds nothing the screens use to the Windows Forms one.</summary>
    Public Class WebRadioButton
        Inherits RadioButton
    End Class

    ''' <summary>Check box of the screens; it adds nothing the screens use to the Windows Forms one.</summary>
    Public Class WebCheckBox
        Inherits CheckBox
    End Class

    ''' <summary>
    ''' The rounded, two-color button of the screens: cuteColor1 to cuteColor2 is the gradient,
    ''' cuteTransParent1/2 their alpha (0-255), cuteFont the caption's font.
    ''' </summary>
    Public Class WebButton
        Inherits Button

        Private m_Color1 As Color = Color.LightGray
        Private m_Color2 As Color = Color.DarkGray
        Private m_Alpha1 As Integer = 175
        Private m_Alpha2 As Integer = 175

        Public Property cuteColor1() As Color
            Get
                Return m_Color1
            End Get
            Set(ByVal value As Color)
                m_Color1 = value : Invalidate()
            End Set
        End Property

        Public Property cuteColor2() As Color
            Get
                Return m_Color2
            End Get
            Set(ByVal value As Color)
                m_Color2 = value : Invalidate()
            End Set
        End Property

        Public Property cuteTransParent1() As Integer
            Get
                Return m_Alpha1
            End Get
            Set(ByVal value As Integer)
                m_Alpha1 = Math.Max(0, Math.Min(255, value)) : Invalidate()
            End Set
        End Property

        Public Property cuteTransParent2() As Integer
            Get
                Return m_Alpha2
            End Get
            Set(ByVal value As Integer)
                m_Alpha2 = Math.Max(0, Math.Min(255, value)) : Invalidate()
            End Set
        End Property

        Public Property cuteFont() As Font
            Get
                Return Me.Font
            End Get
            Set(ByVal value As Font)
                If value IsNot Nothing Then Me.Font = value
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
            Dim g As Graphics = pevent.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            If Parent IsNot Nothing Then g.Clear(Parent.BackColor)
            Using brush As New LinearGradientBrush(r, Color.FromArgb(m_Alpha1, m_Color1), Color.FromArgb(m_Alpha2, m_Color2), LinearGradientMode.Vertical)
                g.FillRectangle(brush, r)
            End Using
            g.DrawRectangle(SystemPens.ControlDark, r)
            Dim textRect As Rectangle = r
            If Image IsNot Nothing Then
                Dim y As Integer = (Height - Image.Height) \ 2
                g.DrawImage(Image, 4, y, Image.Width, Image.Height)
                textRect = New Rectangle(Image.Width + 4, 0, Math.Max(1, Width - Image.Width - 4), Height)
            End If
            TextRenderer.DrawText(g, Text, Font, textRect, If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    ''' <summary>A text box that some screens use plainly; its key events are the text box's.</summary>
    Public Class WebBox
        Inherits TextBox
    End Class
End Namespace
