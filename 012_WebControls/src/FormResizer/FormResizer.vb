Namespace FormResizer
    ''' <summary>Color scheme the screens apply through SetTheem.</summary>
    Public Enum ThemeType
        Office = 0
        ManageAllSubForm = 1
    End Enum

    ''' <summary>
    ''' Fits a screen to a size: ResizeForm scales the form and every control in it, either by the
    ''' two factors given (when both are at most 10) or from its present size to the width and
    ''' height given. With SetGridAlternet(True) the grids on the form get alternate-row shading.
    ''' </summary>
    Public Class FormResizer
        Private m_Alternate As Boolean

        Public Sub SetGridAlternet(ByVal enable As Boolean)
            m_Alternate = enable
        End Sub

        Public Sub ResizeForm(ByVal frm As Form, ByVal width As Double, ByVal height As Double)
            If frm Is Nothing Then Exit Sub
            Dim fx As Double, fy As Double
            If width <= 10 AndAlso height <= 10 Then
                fx = width : fy = height
            Else
                If frm.Width <= 0 OrElse frm.Height <= 0 Then Exit Sub
                fx = width / frm.Width : fy = height / frm.Height
            End If
            If fx > 0 AndAlso fy > 0 AndAlso (fx <> 1 OrElse fy <> 1) Then
                frm.Scale(New SizeF(CSng(fx), CSng(fy)))
            End If
            If m_Alternate Then ShadeGrids(frm)
        End Sub

        Private Shared Sub ShadeGrids(ByVal parent As Control)
            For Each c As Control In parent.Controls
                Dim g As DataGridView = TryCast(c, DataGridView)
                If g IsNot Nothing Then g.AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
                ShadeGrids(c)
            Next
        End Sub
    End Class

    ''' <summary>Paints a form (and, for ManageAllSubForm, its panels and group boxes) in a theme's colors.</summary>
    Public Class SetTheem
        Public Sub ApplyTheme(ByVal frm As Control, ByVal theme As ThemeType)
            If frm Is Nothing Then Exit Sub
            Dim back As Color = If(theme = ThemeType.Office, Color.FromArgb(227, 239, 255), SystemColors.Control)
            frm.BackColor = back
            If theme = ThemeType.ManageAllSubForm Then Paint(frm, back)
        End Sub

        Private Shared Sub Paint(ByVal parent As Control, ByVal back As Color)
            For Each c As Control In parent.Controls
                If TypeOf c Is Panel OrElse TypeOf c Is GroupBox OrElse TypeOf c Is TabPage Then
                    If Not TypeOf c Is UIComponents.GradientPanel Then c.BackColor = back
                End If
                Paint(c, back)
            Next
        End Sub
    End Class

    ''' <summary>Gives every button of a form the flat style of the screens.</summary>
    Public Class SetButton
        Public Sub SetButtonStyle(ByVal frm As Control, ByVal style As Object)
            If frm Is Nothing Then Exit Sub
            For Each c As Control In frm.Controls
                Dim b As Button = TryCast(c, Button)
                If b IsNot Nothing AndAlso Not TypeOf b Is FormContCS.vButton Then
                    b.FlatStyle = FlatStyle.Flat
                    b.FlatAppearance.BorderColor = SystemColors.ControlDark
                End If
                SetButtonStyle(c, style)
            Next
        End Sub
    End Class
End Namespace
