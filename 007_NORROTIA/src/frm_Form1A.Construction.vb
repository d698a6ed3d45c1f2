Imports System.Math
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text


Partial Public Class frm_Form1A
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private xq As System.ComponentModel.IContainer

    ''' <summary>
    ''' The six data sets are created with each form instance, before the constructor body runs, so
    ''' they already exist when InitializeComponent is called.
    ''' </summary>
    Dim ahu As New DataSet
    Dim aic As New DataSet
    Dim aid As New DataSet
    Dim aig As New DataSet
    Dim aih As New DataSet
    Dim aik As New DataSet

    Public Sub New()
        ' The constructor's only step is InitializeComponent.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing xq throws.
        Try
            ' xq is disposed only on explicit disposal, never during finalization.
            If disposing Then
                If Not (xq Is Nothing) Then
                    xq.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
