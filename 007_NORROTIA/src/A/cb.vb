Imports NORROTIA
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System
Imports mshtml 'Add .Net Reference COM-mshtml
Imports SHDocVw 'Add .Net Reference COM-Microsoft Internet Explorer
Imports System.Web
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports System.Web.Services
Imports itextsharp.text


Namespace Global.A
''' <summary>
''' Holds module-level state shared by the Internet Explorer automation: one browser instance, the
''' current MSHTML document and element references, captcha image paths, a captcha dialog reference
''' and a list of ClsDcaportal_entity records. Only the Public fields can be read or set outside the
''' module, and ShowWindow is declared from user32.
''' </summary>
Module cb

    Public mstrIImgFilePath As String
    Public Captchapath As String
    Private mstrOlddcaId As String
    Private mstrNewdcaId As String
    Private mstrFileName As String
    Private mstrMessage As String
    Private mstrCapt As String = ""

    Private mObjProcess As Process
    Private mintCount As Integer
    Public objCurrent As Object

    Private doc As mshtml.HTMLDocument
    Private mobjtemp As IHTMLInputElement
    Private drpObject As mshtml.HTMLSelectElement
    Private objFinishLink As Object
    Private mobjSub As NORROTIA.frm_Captcha
    Private mstrlinkObject As HTMLAnchorElement
    Private objBtn As HTMLButtonElement

    Dim mobjCollections As IHTMLElementCollection
    Dim mobjimgTag As IHTMLImgElement
    Private objimg As HTMLImg

    Private ocument2 As IHTMLDocument2
    Private doc2 As mshtml.IHTMLDocument

    ''' <summary>
    ''' This New declaration starts one Internet Explorer automation object when the module's fields
    ''' are initialized, and everything in the module shares it.
    ''' </summary>
    Dim iBrowser As New SHDocVw.InternetExplorer
    Dim ShellWin As SHDocVw.ShellWindows

    ''' <summary>
    ''' It is declared without an instance, so it stays Nothing until other code assigns a list.
    ''' </summary>
    Public fileArray As System.Collections.Generic.List(Of ClsDcaportal_entity)

    Private Declare Function ShowWindow Lib "user32" _
          Alias "ShowWindow" _
          (ByVal p0 As Int32, _
           ByVal p1 As Int32) _
           As Int32

End Module
End Namespace
