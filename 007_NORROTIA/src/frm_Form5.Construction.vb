Imports Microsoft.VisualBasic
Imports System
Imports System.Diagnostics
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports WebUtilCS
Imports WebWinForm
Imports W23ACEntity
Imports W23ACEntity.W23ACVO
Imports W23ACEntity.W23ACDTO
Imports RegistrationEntity.RegistrationVO
Imports W23ACBLL.W23ACBLL
Imports RegistrationBll
Imports W23ACBLL.FileHelper
Imports BrasaTiaException.BrasaTiaException
Imports RegistrationCommn.RegistrationCommon
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Enum
Imports System.ComponentModel


Partial Public Class frm_Form5
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Keeps three DataSets and a string as form state, runs InitializeComponent when the form is constructed,
    ''' and on disposal releases the bvo container before the base Form cleans up.
    ''' </summary>
    Dim bvo As System.ComponentModel.IContainer
    Dim clj As New DataSet
    Dim clk As String = ""
    Dim clm As New DataSet
    Dim clq As New DataSet

    Public Sub New()
        ' Calling InitializeComponent is the constructor's only explicit step.
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Owned components are released only when disposing is True and bvo has been
            ' assigned; otherwise they are left alone.
            If disposing AndAlso bvo IsNot Nothing Then
                bvo.Dispose()
            End If
        Finally
            ' This sits in Finally so the base Form's cleanup still runs if disposing bvo
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
