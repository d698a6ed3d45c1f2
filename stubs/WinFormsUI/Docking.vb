' Stand-in for the WeifenLuo.WinFormsUI docking library in the old API the screens are written
' against (namespace WeifenLuo.WinFormsUI: DockPanel, DockContent, DockState, DockAreas,
' DocumentStyles). DockPanelSuite 3.1.1 serves only the later WeifenLuo.WinFormsUI.Docking API and
' cannot show a panel without a theme package that is not served. Here a DockPanel is a panel, and
' DockContent.Show(panel) puts the form into it: docked to the side its ShowHint names, filling the
' rest as a document, or as its own window for Float. Only the members the screens use are here.
Namespace WeifenLuo.WinFormsUI

    Public Enum DockState
        Unknown = 0
        Float = 1
        DockTopAutoHide = 2
        DockLeftAutoHide = 3
        DockBottomAutoHide = 4
        DockRightAutoHide = 5
        Document = 6
        DockTop = 7
        DockLeft = 8
        DockBottom = 9
        DockRight = 10
        Hidden = 11
    End Enum

    <Flags()> _
    Public Enum DockAreas
        Float = 1
        DockLeft = 2
        DockRight = 4
        DockTop = 8
        DockBottom = 16
        Document = 32
    End Enum

    Public Enum DocumentStyles
        DockingMdi = 0
        DockingWindow = 1
        DockingSdi = 2
        SystemMdi = 3
    End Enum

    ''' <summary>The area the dockable forms are shown in.</summary>
    Public Class DockPanel
        Inherits Panel

        Public Property DocumentStyle() As DocumentStyles = DocumentStyles.DockingMdi
        Public Property ActiveAutoHideContent() As DockContent

        ''' <summary>The forms shown in the panel, in the order they were shown.</summary>
        Public ReadOnly Property Contents() As List(Of DockContent) = New List(Of DockContent)

        ''' <summary>Resumes layout of the panel; allWindows also resumes each form shown in it.</summary>
        Public Overloads Sub ResumeLayout(ByVal performLayout As Boolean, ByVal allWindows As Boolean)
            If allWindows Then
                For Each content As DockContent In Contents
                    content.ResumeLayout(performLayout)
                Next
            End If
            ResumeLayout(performLayout)
        End Sub
    End Class

    ''' <summary>A form that can be shown inside a DockPanel.</summary>
    Public Class DockContent
        Inherits Form

        Private m_Panel As DockPanel
        Private m_State As DockState = DockState.Unknown

        Public Property ShowHint() As DockState = DockState.Document
        Public Property DockableAreas() As DockAreas = DockAreas.Document Or DockAreas.Float Or DockAreas.DockLeft Or DockAreas.DockRight Or DockAreas.DockTop Or DockAreas.DockBottom
        Public Property TabText() As String
        Public Property HideOnClose() As Boolean

        Public ReadOnly Property DockPanel() As DockPanel
            Get
                Return m_Panel
            End Get
        End Property

        Public ReadOnly Property DockState() As DockState
            Get
                Return m_State
            End Get
        End Property

        ''' <summary>Shows the form in the panel as ShowHint says.</summary>
        Public Overloads Sub Show(ByVal panel As DockPanel)
            Show(panel, ShowHint)
        End Sub

        Public Overloads Sub Show(ByVal panel As DockPanel, ByVal state As DockState)
            If panel Is Nothing Then Throw New ArgumentNullException("panel")
            m_Panel = panel
            If Not panel.Contents.Contains(Me) Then panel.Contents.Add(Me)
            m_State = state
            If state = DockState.Float OrElse state = DockState.Unknown Then
                ' A floating form is a window of its own over the panel's window, at least the size of
                ' a floating pane, whatever size the form itself was given.
                Me.Owner = TryCast(panel.TopLevelControl, Form)
                Me.Size = New Drawing.Size(Math.Max(Me.Width, 300), Math.Max(Me.Height, 300))
                Me.Show()
                Exit Sub
            End If
            Me.TopLevel = False
            Me.FormBorderStyle = FormBorderStyle.None
            Select Case state
                Case DockState.DockLeft, DockState.DockLeftAutoHide : Me.Dock = DockStyle.Left
                Case DockState.DockRight, DockState.DockRightAutoHide : Me.Dock = DockStyle.Right
                Case DockState.DockTop, DockState.DockTopAutoHide : Me.Dock = DockStyle.Top
                Case DockState.DockBottom, DockState.DockBottomAutoHide : Me.Dock = DockStyle.Bottom
                Case Else : Me.Dock = DockStyle.Fill
            End Select
            If Me.Parent IsNot panel Then panel.Controls.Add(Me)
            ' The panel is docked after its window's other docked controls (a menu strip), so it fills
            ' what they leave instead of lying under them.
            panel.BringToFront()
            ' Documents fill what the side panes leave, so they go to the back of the z-order.
            If Me.Dock = DockStyle.Fill Then Me.SendToBack() Else Me.BringToFront()
            Me.Visible = True
            Me.Activate()
        End Sub

        Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
            MyBase.OnFormClosing(e)
            If e.Cancel Then Exit Sub
            If HideOnClose AndAlso e.CloseReason = CloseReason.UserClosing Then
                e.Cancel = True
                Me.Hide()
            ElseIf m_Panel IsNot Nothing Then
                m_Panel.Contents.Remove(Me)
            End If
        End Sub
    End Class
End Namespace
