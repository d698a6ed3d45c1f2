' Draws the label's text itself in two passes: first a shadow offset by Depth_3D in Label3DColor,
' then the text on top, filled with a two-color linear gradient or in plain ForeColor. Each
' drawing setter stores its field and calls Invalidate, so the next paint picks up the new value.
' LabelBackColor passes straight through to BackColor. OnPaint reads only the fields, so the order
' in which the properties are set does not matter.
Imports System.Drawing.Drawing2D

Namespace WebControl
    ''' <summary>
    ''' The heading label of the screens: the text drawn with a shadow Depth_3D pixels deep in
    ''' Label3DColor, on the side Shadow_Alignment gives, and filled from LabelForeColor1 to
    ''' LabelForeColor2 in GradientMode when Fill3D is set.
    ''' </summary>
    Public Class WebLabel3D
        Inherits Label

        ''' <summary>
        ''' OnPaint tests only for BottomRight (1), which puts the shadow down and right; any other
        ''' value puts it up and left.
        ''' </summary>
        Public Enum ShadowAlign
            TopLeft = 0
            Shadow_TopLeft = 0
            BottomRight = 1
            e_BottomRight = 1
            ShadowBottomRight = 1
        End Enum

        Private m_Depth As Integer = 2
        Private m_Fill As Boolean = True
        Private m_Mode As LinearGradientMode = LinearGradientMode.Horizontal
        Private m_ShadowColor As Color = Color.DimGray
        Private m_Fore1 As Color = Color.White
        Private m_Fore2 As Color = Color.Black
        Private m_Align As ShadowAlign = ShadowAlign.BottomRight

        Public Sub New()
            ' Double buffering hides the two-pass drawing while it happens. ResizeRedraw repaints
            ' the whole label on resize because the text's position depends on Width and Height.
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property Depth_3D() As Integer
            Get
                Return m_Depth
            End Get
            Set(ByVal value As Integer)
                m_Depth = value : Invalidate()
            End Set
        End Property

        Public Property Fill3D() As Boolean
            Get
                Return m_Fill
            End Get
            Set(ByVal value As Boolean)
                m_Fill = value : Invalidate()
            End Set
        End Property

        Public Property GradientMode() As LinearGradientMode
            Get
                Return m_Mode
            End Get
            Set(ByVal value As LinearGradientMode)
                m_Mode = value : Invalidate()
            End Set
        End Property

        Public Property Label3DColor() As Color
            Get
                Return m_ShadowColor
            End Get
            Set(ByVal value As Color)
                m_ShadowColor = value : Invalidate()
            End Set
        End Property

        Public Property LabelBackColor() As Color
            Get
                Return Me.BackColor
            End Get
            Set(ByVal value As Color)
                Me.BackColor = value
            End Set
        End Property

        Public Property LabelForeColor1() As Color
            Get
                Return m_Fore1
            End Get
            Set(ByVal value As Color)
                m_Fore1 = value : Invalidate()
            End Set
        End Property

        Public Property LabelForeColor2() As Color
            Get
                Return m_Fore2
            End Get
            Set(ByVal value As Color)
                m_Fore2 = value : Invalidate()
            End Set
        End Property

        Public Property Shadow_Alignment() As ShadowAlign
            Get
                Return m_Align
            End Get
            Set(ByVal value As ShadowAlign)
                m_Align = value : Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            If Width <= 0 OrElse Height <= 0 Then Exit Sub
            Dim g As Graphics = e.Graphics
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            Dim size As SizeF = g.MeasureString(Text, Font)
            Dim x As Single = 0
            ' Only the three center alignments center the text horizontally; every other alignment
            ' draws from x = 0. For example, Width 200 and text width 80 give x = 60. Vertically
            ' the text is always centered, whatever TextAlign says.
            If TextAlign = ContentAlignment.MiddleCenter OrElse TextAlign = ContentAlignment.TopCenter OrElse TextAlign = ContentAlignment.BottomCenter Then x = (Width - size.Width) / 2
            Dim y As Single = (Height - size.Height) / 2
            ' With Depth_3D = 2, BottomRight draws the shadow at (x+2, y+2) and TopLeft at (x-2,
            ' y-2). A negative depth swaps the sides.
            Dim d As Single = If(m_Align = ShadowAlign.BottomRight, m_Depth, -m_Depth)
            Using shadow As New SolidBrush(m_ShadowColor)
                g.DrawString(Text, Font, shadow, x + d, y + d)
            End Using
            If m_Fill Then
                ' The gradient spans the measured text box. Math.Max keeps the rectangle at least
                ' 1 pixel, because LinearGradientBrush throws on a zero-size rectangle, for
                ' example with empty Text.
                Using brush As New LinearGradientBrush(New RectangleF(x, y, Math.Max(1, size.Width), Math.Max(1, size.Height)), m_Fore1, m_Fore2, m_Mode)
                    g.DrawString(Text, Font, brush, x, y)
                End Using
            Else
                ' Without Fill3D, LabelForeColor1 and LabelForeColor2 are ignored.
                Using brush As New SolidBrush(ForeColor)
                    g.DrawString(Text, Font, brush, x, y)
                End Using
            End If
        End Sub
    End Class
End Namespace
