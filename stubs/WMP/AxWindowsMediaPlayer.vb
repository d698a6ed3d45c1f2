' Stand-in for the Windows Media Player ActiveX control (AxWMPLib.AxWindowsMediaPlayer) and its
' Ctlcontrols (WMPLib.IWMPControls). There is no media player here: the control keeps the URL and
' the play state the callers set and shows them as text (the file, and whether it is there).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPlaying = 3
        wmppsReady = 10
    End Enum

    Public Class IWMPControls
        Private ReadOnly _owner As AxWMPLib.AxWindowsMediaPlayer
        Friend Sub New(owner As AxWMPLib.AxWindowsMediaPlayer)
            _owner = owner
        End Sub
        Public Sub play()
            _owner.SetState(WMPPlayState.wmppsPlaying)
        End Sub
        Public Sub [stop]()
            _owner.SetState(WMPPlayState.wmppsStopped)
        End Sub
    End Class

End Namespace

Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _label As New Label() With {.Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter}
        Private _url As String = ""

        Public Sub New()
            Controls.Add(_label)
            Ctlcontrols = New WMPLib.IWMPControls(Me)
        End Sub

        ''' <summary>The designer's saved ActiveX state; the stand-in keeps none.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OcxState As AxHost.State

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property Ctlcontrols As WMPLib.IWMPControls

        Public Property fullScreen As Boolean
        Public Property stretchToFit As Boolean
        Friend ReadOnly Property playState As WMPLib.WMPPlayState

        Public Property URL As String
            Get
                Return _url
            End Get
            Set(value As String)
                _url = If(value, "")
                SetState(WMPLib.WMPPlayState.wmppsReady)
            End Set
        End Property

        Friend Sub SetState(state As WMPLib.WMPPlayState)
            _playState = state
            If _url = "" Then
                _label.Text = ""
            ElseIf Not IO.File.Exists(_url) AndAlso Not _url.Contains("://") Then
                _label.Text = "Media file not found: " & _url
            Else
                _label.Text = IO.Path.GetFileName(_url) & " (" & state.ToString().Substring(6) & "; no media player here)"
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
