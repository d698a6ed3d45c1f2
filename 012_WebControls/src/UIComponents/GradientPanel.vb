' Defines a panel that paints its background as a linear gradient filled inside an outline that
' can have rounded corners, along with the enums and the color pair used to set it up.
' GradientColor holds the two colors and invalidates its owning control when either changes, so
' editing them in the designer's expandable property repaints right away. Outline builds the shape
' from a CornerType and is shared with FormRegionExtenderProvider, which uses it as a form region.
' CornerType names with the same value are interchangeable, since the code only compares the
' values 0 to 4.
Imports System.Drawing.Drawing2D

Namespace UIComponents
    ''' <summary>Corner shape of a GradientPanel: names of one kind share a value (0 square, 1 all rounded, 2 top rounded, 3 bottom rounded, 4 one corner rounded).</summary>
    Public Enum CornerType
        ''' <summary>
        ''' Members share values, so any name matches its whole group: CornerType.TopLeft equals
        ''' RoundedTop and rounds both top corners, not only the top left.
        ''' </summary>
        None = 0
        [Default] = 0
        Square = 0
        Rectangle = 0
        Rectangular = 0
        Rect = 0
        Box = 0
        Sharp = 0
        SharpCorner = 0
        Straight = 0
        Standard = 0
        StandardRectangle = 0
        RectangleType = 0
        ALL_RECTANGLE = 0
        NoCorners = 0
        Flat = 0
        Linear = 0
        Normal = 0
        Angular = 0
        Bevel = 0
        Diagonal = 0
        TopLeftBottomRightAndDownDiagonal = 0
        TOP_RIGHT_BOTTOM_LEFT = 0
        Custom = 0
        All = 1
        AllCorners = 1
        AllRound = 1
        Round = 1
        RoundAll = 1
        RoundCorner = 1
        Rounded = 1
        RoundRectangle = 1
        SmallRounded = 1
        Medium = 1
        Curved = 1
        ContinuousCurve = 1
        Oval = 1
        Uniform = 1
        Both = 1
        RoundedTop = 2
        TopLeft = 2
        TopRight = 2
        RoundedCorners_UpperRight = 2
        RoundedBottom = 3
        at_Bottom_Rounding = 3
        BottomRight = 4
        RightBottom = 4
        DiagonalBottomRight = 4
        OneCorner = 4
    End Enum

    ''' <summary>Border of a GradientPanel; the values are those of System.Windows.Forms.BorderStyle.</summary>
    Public Enum BorderStyles
        None = 0
        FixedSingle = 1
        Fixed3D = 2
        ''' <summary>
        ''' RoundedLines has the same value as FixedSingle, 1.
        ''' </summary>
        RoundedLines = 1
    End Enum

    ''' <summary>The two colors of a GradientPanel's fill.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))> _
    Public Class GradientColor
        ''' <summary>
        ''' With a Nothing owner the colors still change but nothing is repainted.
        ''' </summary>
        Private ReadOnly m_Owner As Control
        Private m_Start As Color = Color.Silver
        Private m_End As Color = Color.White

        Public Sub New(ByVal owner As Control)
            m_Owner = owner
        End Sub

        Public Property Start() As Color
            Get
                Return m_Start
            End Get
            Set(ByVal value As Color)
                m_Start = value
                If m_Owner IsNot Nothing Then m_Owner.Invalidate()
            End Set
        End Property

        Public Property [End]() As Color
            Get
                Return m_End
            End Get
            Set(ByVal value As Color)
                m_End = value
                If m_Owner IsNot Nothing Then m_Owner.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The panel behind most screens: filled from Gradient.Start to Gradient.End in GradientMode,
    ''' its corners shaped by CornerType and its border drawn in BorderColor.
    ''' </summary>
    Public Class GradientPanel
        Inherits Panel

        Private ReadOnly m_Gradient As GradientColor
        Private m_Mode As LinearGradientMode = LinearGradientMode.Vertical
        Private m_Corner As CornerType = CornerType.None
        Private m_BorderColor As Color = SystemColors.ControlDark
        ''' <summary>
        ''' Each rounded corner is a quarter arc of a circle 16 pixels across (twice this radius).
        ''' </summary>
        Private Const Radius As Integer = 8

        Public Sub New()
            ' The panel passes itself as owner, so changing either gradient color repaints this
            ' panel.
            m_Gradient = New GradientColor(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        ''' <summary>
        ''' Content serialization makes the designer write Gradient.Start and Gradient.End into the
        ''' form code, since the property itself is read-only.
        ''' </summary>
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
        Public ReadOnly Property Gradient() As GradientColor
            Get
                Return m_Gradient
            End Get
        End Property

        Public Property GradientMode() As LinearGradientMode
            Get
                Return m_Mode
            End Get
            Set(ByVal value As LinearGradientMode)
                m_Mode = value : Invalidate()
            End Set
        End Property

        Public Property CornerType() As CornerType
            Get
                Return m_Corner
            End Get
            Set(ByVal value As CornerType)
                m_Corner = value : Invalidate()
            End Set
        End Property

        Public Property BorderColor() As Color
            Get
                Return m_BorderColor
            End Get
            Set(ByVal value As Color)
                m_BorderColor = value : Invalidate()
            End Set
        End Property

        ''' <summary>The outline of the panel with the corners CornerType rounds.</summary>
        Friend Shared Function Outline(ByVal r As Rectangle, ByVal corner As CornerType) As GraphicsPath
            Dim p As New GraphicsPath
            Dim d As Integer = Radius * 2
            ' The two top corners always match: tr copies tl.
            Dim tl As Boolean = corner = CornerType.All OrElse corner = CornerType.RoundedTop
            Dim tr As Boolean = tl
            ' OneCorner rounds only the bottom right corner.
            Dim br As Boolean = corner = CornerType.All OrElse corner = CornerType.RoundedBottom OrElse corner = CornerType.OneCorner
            Dim bl As Boolean = corner = CornerType.All OrElse corner = CornerType.RoundedBottom
            ' A rectangle not larger than 16 pixels in either direction, for example 16x40, gets
            ' all square corners, because the arcs would not fit.
            If r.Width <= d OrElse r.Height <= d Then tl = False : tr = False : br = False : bl = False
            ' A square corner is added as a zero-length line at the corner point, so the figure
            ' still passes through it. The pieces run clockwise from top left and CloseFigure
            ' joins the last back to the first.
            If tl Then p.AddArc(r.X, r.Y, d, d, 180, 90) Else p.AddLine(r.X, r.Y, r.X, r.Y)
            If tr Then p.AddArc(r.Right - d, r.Y, d, d, 270, 90) Else p.AddLine(r.Right, r.Y, r.Right, r.Y)
            If br Then p.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90) Else p.AddLine(r.Right, r.Bottom, r.Right, r.Bottom)
            If bl Then p.AddArc(r.X, r.Bottom - d, d, d, 90, 90) Else p.AddLine(r.X, r.Bottom, r.X, r.Bottom)
            p.CloseFigure()
            Return p
        End Function

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            ' One pixel smaller in each direction so the border pen's right and bottom edges fall
            ' inside the client area.
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            Using path As GraphicsPath = Outline(r, m_Corner)
                ' The brush covers the full client area while the path is one pixel smaller, so
                ' the gradient runs across the whole panel.
                Using brush As New LinearGradientBrush(New Rectangle(0, 0, Width, Height), m_Gradient.Start, m_Gradient.End, m_Mode)
                    e.Graphics.FillPath(brush, path)
                End Using
                ' Uses the BorderStyle inherited from Panel: no border is drawn unless it is set
                ' to something other than None.
                If BorderStyle <> Windows.Forms.BorderStyle.None Then
                    Using pen As New Pen(m_BorderColor)
                        e.Graphics.DrawPath(pen, path)
                    End Using
                End If
            End Using
        End Sub
    End Class
End Namespace
