Option Compare Text

Namespace Brasatia.Web.WebUtil23AC
''' <summary>
''' Names ClsMain joins to the program folder (each starts with a backslash): the id helper
''' libraries (the same files frm_Registration probes), the single-user and multi-user key files
''' (the files frm_Registration and frm_RegistrationMU write), the registration date file with its
''' temporary copy, and the CRM versions for which the disk-number library is tried first.
''' </summary>
Public NotInheritable Class goldmine
    Public Const f20053_k As String = "2005.3"
    Public Const f2006_k As String = "2006"
    Public Const f2007_k As String = "2007"

    Public Const gmDllFile As String = "\Disk.dll"
    Public Const gmApiDllFile As String = "\HDiskApi.dll"
    Public Const gmHDiskDllFile As String = "\HDisk.dll"
    Public Const gmAuthDllFile As String = "\hdserial.dll"
    ''' <summary>Drive letter handed to the hdserial.dll checker, as frm_Registration does.</summary>
    Public Const gmAuthPrintItem1 As String = "C"

    Public Const gmTokenFile As String = "\regkey.dat"
    Public Const gmMUToken As String = "\Datxt.txt"
    Public Const gmRgdDateFile As String = "\RgdDate.xml"
    Public Const gmtkini_k As String = "\RgdDate.tmp"
End Class

''' <summary>
''' Window show state for ShellExecute.
''' </summary>
Public NotInheritable Class WinConst
    Public Const SW_SHOWNORMAL As Integer = 1
End Class
End Namespace
