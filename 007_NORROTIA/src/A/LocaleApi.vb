Imports NORROTIA
Namespace Global.A
''' <summary>
''' Declares Win32 entry points for posting a window message, enumerating date formats, reading the
''' system default locale ID and writing one locale setting, plus module fields that hold a locale
''' ID, an item type and a call result. PostMessage and SetLocaleInfo each come in an Integer form
''' and a Long form, and the compiler picks one from the argument types a caller passes.
''' </summary>
Friend Module LocaleApi
	Public Declare Function PostMessage Lib "user32" Alias "PostMessageA" (ByVal p0 As Integer, _
										   ByVal p1 As Integer, ByVal p2 As Integer, _
										   ByVal p3 As Integer) As Integer

	Public Declare Function EnumDateFormats Lib "KERNEL32" Alias "EnumDateFormatsA" (ByVal p0 As Integer,
												  ByVal p1 As Integer, _
												  ByVal p2 As Integer) As Integer
	Public Declare Function GetSystemDefaultLCID Lib "kernel32" () As Integer
	Public Declare Function SetLocaleInfo Lib "kernel32" Alias "SetLocaleInfoA" (ByVal Locale As Integer, ByVal LCType As Integer, ByVal lpLCData As String) As Integer

	Public localeId As Integer, localeType As Integer, apiResult As Long
	Private savedValue As Integer
	Public Declare Function PostMessage Lib "user32" Alias "PostMessageA" _
		(ByVal p0 As Long, ByVal p1 As Long, ByVal p2 As Long, _
		ByVal p3 As Long) As Long
	' Change the regional information in the Control Panel.
	Public Declare Function SetLocaleInfo Lib "kernel32" _
		Alias "SetLocaleInfoA" _
		(ByVal p0 As Long, ByVal p1 As Long, _
		ByVal p2 As String) As Boolean
	''' <summary>
	''' This needs its own name because overloads cannot differ by return type alone.
	''' </summary>
	Public Declare Function GetSystemDefaultLCIDLong Lib "kernel32" Alias "GetSystemDefaultLCID" () As Long
End Module
End Namespace
