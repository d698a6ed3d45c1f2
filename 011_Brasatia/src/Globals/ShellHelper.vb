Option Compare Text

Imports System.IO
Imports System.Xml

Namespace Globals
''' <summary>
''' The ShellHelper members the registration code calls that no file holds.
''' Key derivation (CombineKey, CombinePrefix, CombineUserKey, CombineUserPrefix, CombineComboPrefix,
''' fnScramble, fnScrambleXBRL, fnPass, fnPas1, fnKeyRegistration, fnKeyRegistration1) and the
''' licensed user count (getNoOfUsersbyDirectory, SaveUserLicenseinXML, createxml) are the maker's
''' licence logic, which is not here: they stand in as a check that always refuses. Each derived
''' part is a fresh random value, so no typed or stored key can ever match, and no user licence is
''' held. The registration date store, the OS names and the CRM version are written out.
''' </summary>
Partial Module ShellHelper

    ' ---- licence logic: stands in as a refusal ----

    Private Function NoKey() As String
        Return Guid.NewGuid().ToString("N")
    End Function

    Public Function CombineKey(ByVal Text As String, ByVal Seed1 As Integer, ByVal Seed2 As Integer) As String
        Return NoKey()
    End Function

    Public Function CombinePrefix(ByVal Part As String, ByVal CdKey As String) As String
        Return NoKey()
    End Function

    Public Function CombineUserKey(ByVal Text As String, ByVal Seed1 As Integer, ByVal Seed2 As Integer) As String
        Return NoKey()
    End Function

    Public Function CombineUserKey(ByVal Part As String, ByVal CdKey As String) As String
        Return NoKey()
    End Function

    Public Function CombineUserPrefix(ByVal Part As String, ByVal CdKey As String) As String
        Return NoKey()
    End Function

    Public Function CombineComboPrefix(ByVal Part As String, ByVal CdKey As String) As String
        Return NoKey()
    End Function

    Public Function fnScramble(ByVal Text As String, ByVal Seed1 As Integer, ByVal Seed2 As Integer) As String
        Return NoKey()
    End Function

    Public Function fnScramble(ByVal Part As String, ByVal CdKey As String) As String
        Return NoKey()
    End Function

    Public Function fnScrambleXBRL(ByVal Part As String, ByVal CdKey As String) As String
        Return NoKey()
    End Function

    Public Function fnPass(ByVal Text As String, ByVal Seed1 As Integer, ByVal Seed2 As Integer) As String
        Return NoKey()
    End Function

    Public Function fnPas1(ByVal Text As String, ByVal Seed1 As Integer, ByVal Seed2 As Integer) As String
        Return NoKey()
    End Function

    Public Function fnKeyRegistration(ByVal Part As String, ByVal CdKey As String) As String
        Return NoKey()
    End Function

    Public Function fnKeyRegistration1(ByVal Part As String, ByVal CdKey As String) As String
        Return NoKey()
    End Function

    ''' <summary>No user licence is held: the count is 0 and xmlstr is left as it is.</summary>
    Public Function getNoOfUsersbyDirectory(ByVal LicPath As String, ByVal RegistrationID As String, Optional ByRef xmlstr As String = "") As Integer
        Return 0
    End Function

    Public Function SaveUserLicenseinXML(ByVal LicPath As String, ByVal NoOfUsers As Integer, ByVal UserList As String, ByVal RegistrationID As String) As Boolean
        Return False
    End Function

    Public Sub createxml(ByVal LicPath As String, ByVal NoOfUsers As Integer, ByVal RegIdTail As String)
    End Sub

    ' ---- written out ----

    ''' <summary>
    ''' Version of the GoldMine CRM installed beside the program. GoldMine is not installed on this
    ''' machine, so there is none ("").
    ''' </summary>
    Public Function getGMVersion() As String
        Return ""
    End Function

    ''' <summary>"Windows 7", "Windows 8", "Windows 10", else the system's own version text.</summary>
    Public Function fnOsType() As String
        Dim os As OperatingSystem = Environment.OSVersion
        If os.Platform = PlatformID.Win32NT Then
            Select Case True
                Case os.Version.Major = 6 AndAlso os.Version.Minor = 1 : Return "Windows 7"
                Case os.Version.Major = 6 AndAlso os.Version.Minor >= 2 : Return "Windows 8"
                Case os.Version.Major >= 10 : Return "Windows 10"
            End Select
        End If
        Return os.VersionString
    End Function

    ''' <summary>"Windows XP", "Windows 2003", "Windows Vista", else what fnOsType reports.</summary>
    Public Function fnWindowsEdition() As String
        Dim os As OperatingSystem = Environment.OSVersion
        If os.Platform = PlatformID.Win32NT Then
            Select Case True
                Case os.Version.Major = 5 AndAlso os.Version.Minor = 1 : Return "Windows XP"
                Case os.Version.Major = 5 AndAlso os.Version.Minor = 2 : Return "Windows 2003"
                Case os.Version.Major = 6 AndAlso os.Version.Minor = 0 : Return "Windows Vista"
            End Select
        End If
        Return fnOsType()
    End Function

    ''' <summary>
    ''' Reads the date stored under Description in the registration date file ("" when there is
    ''' none).
    ''' </summary>
    Public Function GetRegisteredDatefromxml(ByVal XmlFile As String, ByVal Description As String) As String
        Dim doc As New XmlDocument
        doc.Load(XmlFile)
        For Each node As XmlElement In doc.DocumentElement.SelectNodes("Registration")
            If node.GetAttribute("Id") = Description Then Return node.InnerText
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Stores the text of DateFile under Description in XmlFile, replacing an earlier entry for
    ''' the same Description and keeping the others.
    ''' </summary>
    Public Sub SaveRegisteredDateinxml(ByVal DateFile As String, ByVal XmlFile As String, ByVal Description As String)
        Dim doc As New XmlDocument
        If File.Exists(XmlFile) Then
            doc.Load(XmlFile)
        Else
            doc.AppendChild(doc.CreateElement("RegisteredDates"))
        End If
        Dim entry As XmlElement = Nothing
        For Each node As XmlElement In doc.DocumentElement.SelectNodes("Registration")
            If node.GetAttribute("Id") = Description Then entry = node
        Next
        If entry Is Nothing Then
            entry = doc.CreateElement("Registration")
            entry.SetAttribute("Id", Description)
            doc.DocumentElement.AppendChild(entry)
        End If
        entry.InnerText = File.ReadAllText(DateFile).Trim()
        doc.Save(XmlFile)
    End Sub

End Module
End Namespace
