Option Compare Text

Namespace Globals
''' <summary>
''' Every field here is shared program-wide, and each initializer runs once, before the module is
''' first used, so later changes to stored values are not picked up.
''' </summary>
Module AppOptions


    ''' <summary>
    ''' Starts as an empty string, while the three text fields below start as Nothing until
    ''' assigned.
    ''' </summary>
    Public StatusText As String = ""
    Public IsOptionOne As Boolean = CBool(ConstantReader.bx(11040))
    Public LastValueText As String
    Public DefaultValueText As String
    Public FallbackText As String
    Public IsOptionTwo As Boolean = CBool(ConstantReader.bx(11044))
    Public IsOptionThree As Boolean = CBool(ConstantReader.bx(11048))
    Public IsOptionFour As Boolean = CBool(ConstantReader.bx(11052))
    Public IsOptionFive As Boolean = CBool(ConstantReader.bx(11056))

    Public IsOptionSix As Boolean = CBool(ConstantReader.bx(11060))
    Public IsOptionSeven As Boolean = CBool(ConstantReader.bx(11064))
    Public IsOptionEight As Boolean = CBool(ConstantReader.bx(11068))
    Public IsOptionNine As Boolean = CBool(ConstantReader.bx(11072))
    Public IsOptionTen As Boolean = CBool(ConstantReader.bx(11076))
    ''' <summary>
    ''' CInt rounds fractional values and throws if the value cannot convert or is outside Integer
    ''' range.
    ''' </summary>
    Public OptionLimit As Integer = CInt(ConstantReader.bx(11080))
    Public IsOptionEleven As Boolean = CBool(ConstantReader.bx(11084))
End Module


Partial Module ShellHelper
    Private _text1 As String
    Private _text2 As String
    Private _text3 As String
    Private _text4 As String
    Private _text5 As String
    Private _text6 As String
    ''' <summary>
    ''' There is no COM here: the Scripting stand-in's class is made directly instead of from its
    ''' (hidden) class ID.
    ''' </summary>
    Private _fileSystem As Scripting.FileSystemObject = New Scripting.FileSystemObject()
    Private _text7 As String
    Private _text8 As String
    Private _text9 As String
    Public SourcePath As String
    Private _process As Process
    ''' <summary>
    ''' In the result, the high-order bit of the 16-bit state marks a pressed key and the low bit
    ''' marks toggle state.
    ''' </summary>
    Public Declare Function GetKeyState Lib "user32" (ByVal keyCode As Integer) As Integer
    ''' <summary>
    ''' One tooltip instance is shared by every caller of this module.
    ''' </summary>
    Public _toolTip As Brasatia.Web.WebUtil23AC.webtooltip = New Brasatia.Web.WebUtil23AC.webtooltip()
End Module
End Namespace
