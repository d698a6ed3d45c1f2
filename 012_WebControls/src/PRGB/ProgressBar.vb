' Draws a bordered bar whose filled width matches Value's place between MinValue and MaxValue,
' with all painting done by the control. Setting either bound pulls the other along if they cross,
' then sends Value back through its setter, which clamps it and repaints.
Namespace PRGB
    ''' <summary>The splash screens' progress bar: Value between MinValue and MaxValue, drawn as a filled bar in ForeColor.</summary>
    Public Class ProgressBar
        Inherits Control

        Private m_Min As Integer = 0
        Private m_Max As Integer = 100
        Private m_Value As Integer = 0

        Public Sub New()
            ' Double-buffered user painting with ResizeRedraw, so each Value change or resize
            ' repaints the whole bar without flicker.
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
            Me.ForeColor = Color.SteelBlue
        End Sub

        Public Property MinValue() As Integer
            Get
                Return m_Min
            End Get
            Set(ByVal value As Integer)
                m_Min = value
                ' Raising MinValue above MaxValue drags MaxValue up with it: MinValue 150 with
                ' MaxValue 100 makes both 150, and Value is clamped to 150.
                If m_Max < m_Min Then m_Max = m_Min
                Me.Value = m_Value
            End Set
        End Property

        Public Property MaxValue() As Integer
            Get
                Return m_Max
            End Get
            Set(ByVal value As Integer)
                m_Max = value
                If m_Min > m_Max Then m_Min = m_Max
                Me.Value = m_Value
            End Set
        End Property

        ''' <summary>The progress, kept between MinValue and MaxValue.</summary>
        Public Property Value() As Integer
            Get
                Return m_Value
            End Get
            Set(ByVal value As Integer)
                ' Out-of-range values are clamped, not rejected: with the range 0 to 100, setting
                ' 130 stores 100 and setting -5 stores 0.
                m_Value = Math.Max(m_Min, Math.Min(m_Max, value))
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.Clear(Me.BackColor)
            If m_Max > m_Min Then
                ' The fill scales the inner width (Width - 2): with Width 102, range 0 to 100 and
                ' Value 25, w = 100 * 25 / 100 = 25. When Min equals Max nothing is filled and the
                ' division is never reached.
                Dim w As Integer = CInt((Width - 2) * CDbl(m_Value - m_Min) / (m_Max - m_Min))
                Using brush As New SolidBrush(Me.ForeColor)
                    e.Graphics.FillRectangle(brush, 1, 1, w, Height - 2)
                End Using
            End If
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
        End Sub
    End Class
End Namespace
