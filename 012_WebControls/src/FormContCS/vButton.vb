' Provides owner-drawn side-panel controls: vButton paints its own rounded, vertically graded
' face, vSplitButton opens a menu below itself on click, and vBubbleBar stacks its child controls
' in a row or column. The button face and the bar background use the same two blue tones, so
' buttons on a bar blend in. Hover is tracked in a field that the mouse enter and leave handlers
' set before asking for a repaint.
Imports System.Drawing.Drawing2D

Namespace FormContCS
    ''' <summary>Color theme of the vButton family.</summary>
    Public Enum CONTROLS_THEME
        [Default] = 0
    End Enum

    ''' <summary>Side of a vBubbleBar on which its items stand.</summary>
    Public Enum BubbleBarPosition
        Left = 0
        Right = 1
        Top = 2
        Bottom = 3
    End Enum

    ''' <summary>
    ''' Flat, rounded button of the main window's side panel. RoundedCornersMask says which corners
    ''' are rounded (bit 1 top-left, 2 top-right, 4 bottom-right, 8 bottom-left); with
    ''' AllowAnimations the face lightens under the mouse.
    ''' </summary>
    Public Class vButton
        Inherits Button

        ''' <summary>
        ''' Set by mouse enter, cleared by mouse leave and read only while painting.
        ''' </summary>
        Private m_Hot As Boolean

        Public Property AllowAnimations() As Boolean = True
        Public Property bTheme() As CONTROLS_THEME = CONTROLS_THEME.Default
        ''' <summary>
        ''' 15 sets all four corner bits, so by default every corner is rounded; 0 gives a plain
        ''' rectangle.
        ''' </summary>
        Public Property RoundedCornersMask() As Byte = 15
        Public Property StyleKey() As String = ""

        Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
            ' Invalidate is needed because the hot look is only applied during painting.
            m_Hot = True : Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            m_Hot = False : Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal pevent As PaintEventArgs)
            Dim g As Graphics = pevent.Graphics
            ' Width and height lose one pixel so the outline stays inside the control; a control
            ' one pixel wide or high leaves nothing to draw.
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' Clearing to the parent's colour makes the cut-off corners blend with what is behind
            ' the button.
            g.Clear(If(Parent IsNot Nothing, Parent.BackColor, SystemColors.Control))
            Dim top As Color = If(m_Hot AndAlso AllowAnimations, Color.White, Color.FromArgb(240, 244, 250))
            Using path As GraphicsPath = RoundedPath(r, RoundedCornersMask)
                Using brush As New LinearGradientBrush(r, top, Color.FromArgb(200, 214, 234), LinearGradientMode.Vertical)
                    g.FillPath(brush, path)
                End Using
                g.DrawPath(SystemPens.ControlDark, path)
            End Using
            Dim textRect As Rectangle = r
            If Image IsNot Nothing Then
                g.DrawImage(Image, (Width - Image.Width) \ 2, 4, Image.Width, Image.Height)
                ' The text band starts below the image. Example: height 60 and a 32-pixel image
                ' give a band from y 36, 24 high; Math.Max keeps it at least 1 high.
                textRect = New Rectangle(0, Image.Height + 4, Width, Math.Max(1, Height - Image.Height - 4))
            End If
            TextRenderer.DrawText(g, Text, Font, textRect, If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

        Friend Shared Function RoundedPath(ByVal r As Rectangle, ByVal mask As Byte) As GraphicsPath
            Dim p As New GraphicsPath
            ' The corner diameter is capped at 10 and at the shorter side. Example: a 30 by 6
            ' rectangle gives 6, so its arcs still fit.
            Dim d As Integer = Math.Min(10, Math.Min(r.Width, r.Height))
            ' An unrounded corner gets a zero-length line at its point, so the path still runs
            ' through that corner as it goes clockwise from top-left.
            If (mask And 1) <> 0 Then p.AddArc(r.X, r.Y, d, d, 180, 90) Else p.AddLine(r.X, r.Y, r.X, r.Y)
            If (mask And 2) <> 0 Then p.AddArc(r.Right - d, r.Y, d, d, 270, 90) Else p.AddLine(r.Right, r.Y, r.Right, r.Y)
            If (mask And 4) <> 0 Then p.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90) Else p.AddLine(r.Right, r.Bottom, r.Right, r.Bottom)
            If (mask And 8) <> 0 Then p.AddArc(r.X, r.Bottom - d, d, d, 90, 90) Else p.AddLine(r.X, r.Bottom, r.X, r.Bottom)
            p.CloseFigure()
            Return p
        End Function
    End Class

    ''' <summary>
    ''' A vButton that opens its ContextMenuStrip under itself when clicked. With
    ''' AutoSyncDropDownMenu the menu takes the button's font.
    ''' </summary>
    Public Class vSplitButton
        Inherits vButton

        Public Property AutoSyncDropDownMenu() As Boolean

        ''' <summary>The menu shown under the button when it is clicked.</summary>
        Public Property DropDownMenu() As ContextMenuStrip
            Get
                ' Backed by ContextMenuStrip, so the same menu also opens on right-click.
                Return Me.ContextMenuStrip
            End Get
            Set(ByVal value As ContextMenuStrip)
                Me.ContextMenuStrip = value
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            ' Click handlers run before the menu opens at the button's bottom-left corner.
            MyBase.OnClick(e)
            If Me.ContextMenuStrip IsNot Nothing Then
                If AutoSyncDropDownMenu Then Me.ContextMenuStrip.Font = Me.Font
                Me.ContextMenuStrip.Show(Me, New Point(0, Me.Height))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' A strip that lays the controls put in it out in a row (Top/Bottom) or a column (Left/Right),
    ''' each ItemsSize pixels across, with an optional border and background fill.
    ''' </summary>
    Public Class vBubbleBar
        Inherits Panel

        Private m_Position As BubbleBarPosition = BubbleBarPosition.Left
        Private m_ItemsSize As Integer = 30

        Public Property AllowAnimations() As Boolean = True
        Public Property AutoAdjustBounds() As Boolean
        Public Property BackgroundFillEnabled() As Boolean = True
        Public Property DisplayBorder() As Boolean = True
        Public Property bTheme() As CONTROLS_THEME = CONTROLS_THEME.Default

        Public Property ItemsPosition() As BubbleBarPosition
            Get
                Return m_Position
            End Get
            Set(ByVal value As BubbleBarPosition)
                m_Position = value : PerformLayout()
            End Set
        End Property

        Public Property ItemsSize() As Integer
            Get
                Return m_ItemsSize
            End Get
            Set(ByVal value As Integer)
                m_ItemsSize = value : PerformLayout()
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim offset As Integer = 0
            Dim vertical As Boolean = (m_Position = BubbleBarPosition.Left OrElse m_Position = BubbleBarPosition.Right)
            ' Visible children are placed in Controls order, each filling the bar's depth.
            ' Example: Left with ItemsSize 30 and three visible items puts them at y 0, 30 and 60.
            For Each c As Control In Me.Controls
                If Not c.Visible Then Continue For
                If vertical Then
                    c.SetBounds(0, offset, Me.ClientSize.Width, m_ItemsSize)
                Else
                    c.SetBounds(offset, 0, m_ItemsSize, Me.ClientSize.Height)
                End If
                offset += m_ItemsSize
            Next
            If AutoAdjustBounds AndAlso offset > 0 Then
                ' In that example the bar becomes 90 high; a bar with no visible items keeps its
                ' size.
                If vertical Then Me.Height = offset Else Me.Width = offset
            End If
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            ' The size check avoids making a gradient brush from an empty rectangle, which throws.
            If BackgroundFillEnabled AndAlso Width > 0 AndAlso Height > 0 Then
                Using brush As New LinearGradientBrush(ClientRectangle, Color.FromArgb(240, 244, 250), Color.FromArgb(200, 214, 234), LinearGradientMode.Vertical)
                    e.Graphics.FillRectangle(brush, ClientRectangle)
                End Using
            End If
            ' Drawn one pixel in from the right and bottom so the border stays visible.
            If DisplayBorder Then e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
        End Sub
    End Class
End Namespace
