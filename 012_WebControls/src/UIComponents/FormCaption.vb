' Provides a custom title bar and a component that shows a form borderless and clipped to a
' rounded outline. FormCaption docks to the top and finds its form through FindForm on each click
' or mouse move, so it works on whatever form holds it. Dragging the label moves the form by the
' pointer's offset from where it was pressed. FormRegionExtenderProvider listens to its Form's
' Resize event and rebuilds the region from GradientPanel.Outline each time, so the outline keeps
' up with the form's size.
Namespace UIComponents
    ''' <summary>
    ''' The title bar the borderless screens carry: the caption text (caption / CaptionLabel), the
    ''' minimize, maximize and close buttons as ControlBox, MinimizeBox and MaximizeBox allow, and
    ''' dragging it moves the form.
    ''' </summary>
    Public Class FormCaption
        Inherits UserControl

        Private ReadOnly m_Label As New Label
        Private ReadOnly m_Close As New Button
        Private ReadOnly m_Max As New Button
        Private ReadOnly m_Min As New Button
        Private m_DragStart As Point
        Private m_Dragging As Boolean

        Public Sub New()
            Me.Dock = DockStyle.Top
            Me.Height = 32
            m_Label.AutoSize = False
            m_Label.Dock = DockStyle.Fill
            m_Label.TextAlign = ContentAlignment.MiddleLeft
            m_Label.Font = New Font(Me.Font, FontStyle.Bold)
            m_Label.BackColor = Color.Transparent
            ' Each button is 28 pixels wide and docked right. TabStop is off so the buttons never
            ' take keyboard focus from the form's fields.
            For Each b As Button In New Button() {m_Min, m_Max, m_Close}
                b.Dock = DockStyle.Right
                b.Width = 28
                b.FlatStyle = FlatStyle.Flat
                b.FlatAppearance.BorderSize = 0
                b.TabStop = False
            Next
            m_Close.Text = "X"
            m_Max.Text = "[]"
            m_Min.Text = "_"
            ' The Fill label is added first, so it is docked last and takes whatever width the
            ' right-docked buttons leave. Close, added last, sits at the far right.
            Me.Controls.Add(m_Label)
            Me.Controls.Add(m_Min)
            Me.Controls.Add(m_Max)
            Me.Controls.Add(m_Close)
            ' The form is looked up at click time, so a caption not yet placed on a form ignores
            ' the click.
            AddHandler m_Close.Click, Sub() If Me.FindForm() IsNot Nothing Then Me.FindForm().Close()
            AddHandler m_Min.Click, Sub() If Me.FindForm() IsNot Nothing Then Me.FindForm().WindowState = FormWindowState.Minimized
            AddHandler m_Max.Click, AddressOf ToggleMaximize
            ' Only the label handles dragging; pressing on a button does not start a drag.
            AddHandler m_Label.MouseDown, AddressOf Caption_MouseDown
            AddHandler m_Label.MouseMove, AddressOf Caption_MouseMove
            AddHandler m_Label.MouseUp, Sub() m_Dragging = False
        End Sub

        ''' <summary>The label that holds the caption text.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property caption() As Label
            Get
                Return m_Label
            End Get
        End Property

        ''' <summary>
        ''' A second name for the same label that caption returns.
        ''' </summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property CaptionLabel() As Label
            Get
                Return m_Label
            End Get
        End Property

        ''' <summary>
        ''' Text is read from and written to the label, so the caption shows whatever the designer
        ''' or code sets here.
        ''' </summary>
        <Browsable(True)> _
        Public Overrides Property Text() As String
            Get
                Return m_Label.Text
            End Get
            Set(ByVal value As String)
                m_Label.Text = value
            End Set
        End Property

        Public Property ControlBox() As Boolean
            Get
                ' Unlike Form.ControlBox, this hides only the close button; MinimizeBox and
                ' MaximizeBox keep their own settings.
                Return m_Close.Visible
            End Get
            Set(ByVal value As Boolean)
                m_Close.Visible = value
            End Set
        End Property

        Public Property MaximizeBox() As Boolean
            Get
                Return m_Max.Visible
            End Get
            Set(ByVal value As Boolean)
                m_Max.Visible = value
            End Set
        End Property

        Public Property MinimizeBox() As Boolean
            Get
                Return m_Min.Visible
            End Get
            Set(ByVal value As Boolean)
                m_Min.Visible = value
            End Set
        End Property

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            ' Copies the form's title once, at load, only when no caption text was set; later
            ' changes to the form's Text are not followed.
            If String.IsNullOrEmpty(m_Label.Text) AndAlso Me.FindForm() IsNot Nothing Then m_Label.Text = Me.FindForm().Text
        End Sub

        Private Sub ToggleMaximize(ByVal sender As Object, ByVal e As EventArgs)
            Dim f As Form = Me.FindForm()
            If f Is Nothing Then Exit Sub
            ' Switches between maximized and normal; a minimized form goes to maximized.
            f.WindowState = If(f.WindowState = FormWindowState.Maximized, FormWindowState.Normal, FormWindowState.Maximized)
        End Sub

        Private Sub Caption_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then
                m_Dragging = True
                ' Records the press point in label coordinates. MouseMove keeps this point under
                ' the pointer.
                m_DragStart = e.Location
            End If
        End Sub

        Private Sub Caption_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
            Dim f As Form = Me.FindForm()
            If Not m_Dragging OrElse f Is Nothing OrElse f.WindowState <> FormWindowState.Normal Then Exit Sub
            ' Moves the form by the pointer's distance from the press point: pressing at (10,5)
            ' and moving to (14,8) shifts the form 4 right and 3 down. Because the label moves
            ' with the form, the next offset is measured from the same start. Moves are ignored
            ' unless the form is in the normal state.
            f.Location = New Point(f.Left + e.X - m_DragStart.X, f.Top + e.Y - m_DragStart.Y)
        End Sub
    End Class

    ''' <summary>
    ''' Component that, with ShowFormAsRegion set, shows its Form without the system frame and
    ''' clips it to a rounded outline, so the FormCaption inside stands for the title bar.
    ''' </summary>
    Public Class FormRegionExtenderProvider
        Inherits Component

        Private m_Form As Form
        Private m_ShowAsRegion As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Form() As Form
            Get
                Return m_Form
            End Get
            Set(ByVal value As Form)
                ' Unhooks from the previous form so a form that was replaced no longer gets its
                ' region reset on resize.
                If m_Form IsNot Nothing Then RemoveHandler m_Form.Resize, AddressOf Form_Resize
                m_Form = value
                If m_Form IsNot Nothing Then AddHandler m_Form.Resize, AddressOf Form_Resize
                ' Applies at once, so assigning a form with ShowFormAsRegion already on reshapes
                ' it immediately.
                Apply()
            End Set
        End Property

        Public Property ShowFormAsRegion() As Boolean
            Get
                Return m_ShowAsRegion
            End Get
            Set(ByVal value As Boolean)
                m_ShowAsRegion = value
                Apply()
            End Set
        End Property

        Private Sub Form_Resize(ByVal sender As Object, ByVal e As EventArgs)
            Apply()
        End Sub

        Private Sub Apply()
            If m_Form Is Nothing Then Exit Sub
            If m_ShowAsRegion Then
                ' Removes the system frame before clipping, so the rounded outline follows the
                ' form's own edges.
                m_Form.FormBorderStyle = FormBorderStyle.None
                ' A form with zero width or height keeps its previous region.
                If m_Form.Width > 0 AndAlso m_Form.Height > 0 Then
                    ' A new Region is built from a fresh path on each apply, with all four corners
                    ' rounded at GradientPanel's 8-pixel radius.
                    m_Form.Region = New Region(GradientPanel.Outline(New Rectangle(0, 0, m_Form.Width, m_Form.Height), CornerType.All))
                End If
            Else
                ' Removing the region shows the full rectangle again; the border style set above
                ' is left as None.
                m_Form.Region = Nothing
            End If
        End Sub
    End Class
End Namespace
