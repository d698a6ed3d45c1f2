Imports WeifenLuo.WinFormsUI.Docking
Imports W23ACBLL.clsAllBLL
Imports W23ACEntity.clsAllEntity
Imports Brasatia.Web.WebUtil23AC
Imports BrasatiaException.clsBrasatiaException
Imports System.Security.AccessControl
Imports RegistrationCommn.clsCommon
Imports System.Security.Cryptography

Partial Public Class MdiMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private ozh As System.ComponentModel.IContainer

    ''' <summary>
    ''' Startup values are read through lookup calls as field initializers, which run before the
    ''' constructor body calls InitializeComponent; two shared crypto providers are created once for all instances,
    ''' and Dispose frees the component container before the base form cleans up.
    ''' </summary>
    Dim pgs As String = A.k.sj(729644)
    Dim phb As Double = A.j.aaos(490728)
    ''' <summary>
    ''' Any nonzero result becomes True.
    ''' </summary>
    Dim phc As Boolean = A.j.re(490736) <> 0

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Private Shared tripleDesProvider As New TripleDESCryptoServiceProvider
    Private Shared md5Provider As New MD5CryptoServiceProvider

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso ozh IsNot Nothing Then
                ozh.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed if ozh.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
