Imports AxDSOFramer
Imports WebControl.BM_ODS_Functions

Partial Public Class frm_GenerateXmlNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds components released in Dispose; when it is Nothing, only the base form cleanup runs.
    ''' </summary>
    Dim muh As System.ComponentModel.IContainer
#Region "Declaretion"
    Private ngk As Integer
    Private ngs As Boolean
#End Region
#Region "New"
    Public Sub New()
        ngk = A.j.re(443560)
        ' Any nonzero value turns the switch on: 0 gives False, while 1 or -1 give True.
        ngs = A.j.re(443564) <> 0
        ' Both fields already hold their read values when InitializeComponent runs.
        InitializeComponent()
        PlaceItems()
    End Sub
#End Region
#Region "Dispose"
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If muh IsNot Nothing Then
                    muh.Dispose()
                End If
            End If
        Finally
            ' Runs in Finally, so the base form is disposed even if releasing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try

    End Sub

#End Region
End Class
