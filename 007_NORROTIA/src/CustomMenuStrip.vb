' Gives a menu strip thirteen colour properties that code can set, and draws the strip with them.
' The constructor installs a professional renderer built on a private colour table. That table
' holds the strip and answers each of the renderer's colour questions by reading the matching
' property when drawing. Colours the table does not override come from the base professional
' colour table. Text colour takes no part in this path: MenuStripForeColor is the control's own
' ForeColor.
Namespace Global.System.Windows.Forms

    ''' <summary>
    ''' A menu strip whose colours are set as properties; they are drawn through a professional
    ''' renderer whose colour table reads them.
    ''' </summary>
    Public Class CustomMenuStrip
        Inherits MenuStrip

        ''' <summary>
        ''' Each gradient starts with the same colour at every stop, so until a caller sets them the
        ''' image margin, pressed items and strip background paint flat in SystemColors.Control,
        ''' while selection and item borders start at SystemColors.Highlight.
        ''' </summary>
        Public Property ImageMarginGradientBegin As Color = SystemColors.Control
        Public Property ImageMarginGradientMiddle As Color = SystemColors.Control
        Public Property ImageMarginGradientEnd As Color = SystemColors.Control
        Public Property MenuBorder As Color = SystemColors.ControlDark
        Public Property MenuItemBorder As Color = SystemColors.Highlight
        Public Property MenuItemPressedGradientBegin As Color = SystemColors.Control
        Public Property MenuItemPressedGradientMiddle As Color = SystemColors.Control
        Public Property MenuItemPressedGradientEnd As Color = SystemColors.Control
        Public Property MenuItemSelected As Color = SystemColors.Highlight
        Public Property MenuItemSelectedGradientBegin As Color = SystemColors.Highlight
        Public Property MenuItemSelectedGradientEnd As Color = SystemColors.Highlight
        Public Property MenuStripGradientBegin As Color = SystemColors.Control
        Public Property MenuStripGradientEnd As Color = SystemColors.Control

        ''' <summary>
        ''' Forwards to ForeColor, so reading or writing it is the same as using ForeColor, and the
        ''' colour table never reads it.
        ''' </summary>
        Public Property MenuStripForeColor As Color
            Get
                Return Me.ForeColor
            End Get
            Set(ByVal value As Color)
                Me.ForeColor = value
            End Set
        End Property

        ''' <summary>
        ''' The table reads the properties each time the renderer asks, so a colour changed later
        ''' shows at the next repaint without rebuilding the renderer. Setting one does not repaint
        ''' by itself, and assigning another Renderer afterwards drops all of these colours.
        ''' </summary>
        Public Sub New()
            Me.Renderer = New ToolStripProfessionalRenderer(New StripColors(Me))
        End Sub

        Private Class StripColors
            Inherits ProfessionalColorTable

            ''' <summary>
            ''' The owner passed to the constructor. The table keeps no colours of its own, and each
            ''' strip builds its own table, so one strip's settings never reach another.
            ''' </summary>
            Private ReadOnly strip As CustomMenuStrip

            Public Sub New(ByVal owner As CustomMenuStrip)
                strip = owner
            End Sub

            Public Overrides ReadOnly Property ImageMarginGradientBegin As Color
                Get
                    Return strip.ImageMarginGradientBegin
                End Get
            End Property
            Public Overrides ReadOnly Property ImageMarginGradientMiddle As Color
                Get
                    Return strip.ImageMarginGradientMiddle
                End Get
            End Property
            Public Overrides ReadOnly Property ImageMarginGradientEnd As Color
                Get
                    Return strip.ImageMarginGradientEnd
                End Get
            End Property
            Public Overrides ReadOnly Property MenuBorder As Color
                Get
                    Return strip.MenuBorder
                End Get
            End Property
            Public Overrides ReadOnly Property MenuItemBorder As Color
                Get
                    Return strip.MenuItemBorder
                End Get
            End Property
            Public Overrides ReadOnly Property MenuItemPressedGradientBegin As Color
                Get
                    Return strip.MenuItemPressedGradientBegin
                End Get
            End Property
            Public Overrides ReadOnly Property MenuItemPressedGradientMiddle As Color
                Get
                    Return strip.MenuItemPressedGradientMiddle
                End Get
            End Property
            Public Overrides ReadOnly Property MenuItemPressedGradientEnd As Color
                Get
                    Return strip.MenuItemPressedGradientEnd
                End Get
            End Property
            ''' <summary>
            ''' The professional renderer fills a highlighted item on a drop-down with this single
            ''' colour, while items on the strip itself use the selected gradient pair below.
            ''' </summary>
            Public Overrides ReadOnly Property MenuItemSelected As Color
                Get
                    Return strip.MenuItemSelected
                End Get
            End Property
            Public Overrides ReadOnly Property MenuItemSelectedGradientBegin As Color
                Get
                    Return strip.MenuItemSelectedGradientBegin
                End Get
            End Property
            Public Overrides ReadOnly Property MenuItemSelectedGradientEnd As Color
                Get
                    Return strip.MenuItemSelectedGradientEnd
                End Get
            End Property
            Public Overrides ReadOnly Property MenuStripGradientBegin As Color
                Get
                    Return strip.MenuStripGradientBegin
                End Get
            End Property
            Public Overrides ReadOnly Property MenuStripGradientEnd As Color
                Get
                    Return strip.MenuStripGradientEnd
                End Get
            End Property
        End Class

    End Class

End Namespace
