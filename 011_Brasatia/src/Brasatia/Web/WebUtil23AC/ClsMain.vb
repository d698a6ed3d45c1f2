Option Compare Text

Imports System.Runtime.InteropServices
Imports Brasatia.Web.WebUtil23AC.goldmine
Imports System.IO
Imports System.IO.IsolatedStorage
Imports System.Text
Imports System.Windows
Imports Express
Imports Scripting
Imports Globals

Namespace Brasatia.Web.WebUtil23AC
''' <summary>
''' Derives a per-machine registration id when an instance is built, then checks license token files
''' against activation keys and switches on shared AppOptions flags for yearly versions and user
''' counts. The constructors pick the id source by which helper DLL sits in the application folder,
''' in an order set by the installed CRM version or by the combo argument; a failure leaves the id
''' unset. GetActKey and GetActKeyMultiUser read a token, store the CD key and
''' ShellHelper.SourcePath, and build the expected key from the id through CheckNumcombine,
''' combinekeyMultiuser or getHScrambleMultiuser. CheckSettings and CheckSettingsMultiUser compare a
''' caller's key with a slice of the token and unlock flags from SourcePath, so they depend on a
''' GetActKey call having set it. State lives in AppOptions and ShellHelper, so calls on one
''' instance change what every other instance reports.
''' </summary>
Public Class ClsMain
    ''' <summary>
    ''' Set once by a constructor and stays Nothing if the chosen source throws or no helper DLL
    ''' exists. Every key builder runs it through SpecialEncrypt, and its last 20 characters key the
    ''' registration date entries.
    ''' </summary>
    Private RegistrationID As String
    ''' <summary>
    ''' Slice of a token file taken by CheckSettings or CheckSettingsMultiUser; it keeps its value
    ''' between calls on the same instance.
    ''' </summary>
    Private ActivationKey As String
    ''' <summary>
    ''' First 291 characters of a token, set by GetActKey or GetActKeyMultiUser only when the token
    ''' is long enough; otherwise it keeps what an earlier call stored.
    ''' </summary>
    Private CDKey As String
    Private Shared Reserved1 As Integer
    Private Shared Reserved2 As Integer

    ''' <summary>
    ''' P/Invoke binds the library on the first call, so a missing or broken DLL throws at that
    ''' call, which the constructors catch. Assigning the Long result to RegistrationID turns it
    ''' into decimal text.
    ''' </summary>
    Public Declare Function GetHardDiskId Lib "hdisk.dll" () As Long
    ''' <summary>
    ''' Auto charset binds the Unicode entry point on NT-based Windows; cchBuffer must not exceed
    ''' the StringBuilder's capacity or the API could write past it.
    ''' </summary>
    Private Declare Auto Function GetShortPathNameApi Lib "kernel32.dll" Alias "GetShortPathName" (ByVal lpszLongPath As String, ByVal lpszShortPath As StringBuilder, ByVal cchBuffer As Integer) As Integer
    Private Declare Auto Function GetLongPathNameApi Lib "kernel32.dll" Alias "GetLongPathName" (ByVal lpszShortPath As String, ByVal lpszLongPath As StringBuilder, ByVal cchBuffer As Integer) As Integer
    ''' <summary>
    ''' ANSI entry point; with a null operation the shell runs the file's default verb, as a
    ''' double-click in Explorer would.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Private Declare Function FindExecutable Lib "shell32.dll" Alias "FindExecutableA" (ByVal lpFile As String, ByVal lpDirectory As String, ByVal lpResult As String) As Integer

    ''' <summary>
    ''' The value serves both as StringBuilder capacity and as the buffer length passed to the path
    ''' APIs, which keeps the two in step.
    ''' </summary>
    Public Enum DirectoryPathLength
        WindowsXP = 256
    End Enum

    ''' <summary>
    ''' For the three listed CRM versions the gmDllFile helper is tried first, then the API DLL,
    ''' then the authorization library; other versions try the API DLL first. Only the first file
    ''' found is used: if its call throws, later sources are not tried and RegistrationID stays
    ''' Nothing.
    ''' </summary>
    Sub New()
        Select Case ShellHelper.getGMVersion()
            Case goldmine.f20053_k, goldmine.f2006_k, goldmine.f2007_k
                If File.Exists(Application.StartupPath + goldmine.gmDllFile) Then
                    Try
                        Dim oDllHdisk As New DllHardDiskNumber.HardDiskNumber
                        ' The trimmed, upper-cased disk number goes through ShortEnCrypt, so this
                        ' source yields different id text than GetHardDiskId does.
                        RegistrationID = ShortEnCrypt(UCase(Trim(oDllHdisk.getHardDiskNumber)))
                    Catch ex As Exception

                    End Try
                ElseIf File.Exists(Application.StartupPath + gmApiDllFile) Then
                    Try
                        RegistrationID = GetHardDiskId()
                    Catch ex As Exception

                    End Try
                ElseIf File.Exists(Application.StartupPath + goldmine.gmAuthDllFile) Then

                    Try
                        ' The thumbprint array holds one entry from the goldmine constants;
                        ' BasicAuth supplies the id through getHashType.
                        Dim authorizationThumpprint() As String = {goldmine.gmAuthPrintItem1}
                        Dim ClsAuth1 As New Express.BasicAuth(authorizationThumpprint)
                        RegistrationID = ClsAuth1.getHashType
                    Catch ex As Exception

                    End Try
                End If

            Case Else
                If File.Exists(Application.StartupPath + gmApiDllFile) Then
                    Try
                        RegistrationID = GetHardDiskId()
                    Catch ex As Exception

                    End Try
                ElseIf File.Exists(Application.StartupPath + goldmine.gmDllFile) Then
                    Try
                        Dim oDllHdisk As New DllHardDiskNumber.HardDiskNumber
                        RegistrationID = ShortEnCrypt(UCase(Trim(oDllHdisk.getHardDiskNumber)))
                    Catch ex As Exception

                    End Try
                ElseIf File.Exists(Application.StartupPath + goldmine.gmAuthDllFile) Then

                    Try
                        Dim authorizationThumpprint() As String = {goldmine.gmAuthPrintItem1}
                        Dim ClsAuth1 As New Express.BasicAuth(authorizationThumpprint)
                        RegistrationID = ClsAuth1.getHashType
                    Catch ex As Exception

                    End Try
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Writes the shared combo flag before anything else, so IsCombo and the token offsets in
    ''' CheckSettings follow this argument for every instance. Combo mode always prefers the API
    ''' DLL; otherwise the source order matches the parameterless constructor.
    ''' </summary>
    Sub New(ByVal IsComboGoldmine As Boolean)
        AppOptions.IsOptionEleven = IsComboGoldmine

        If IsComboGoldmine Then
            If File.Exists(Application.StartupPath + gmApiDllFile) Then
                Try
                    RegistrationID = GetHardDiskId()
                Catch ex As Exception

                End Try
            ElseIf File.Exists(Application.StartupPath + goldmine.gmDllFile) Then

                Try
                    Dim oDllHdisk As New DllHardDiskNumber.HardDiskNumber
                    RegistrationID = ShortEnCrypt(UCase(Trim(oDllHdisk.getHardDiskNumber)))
                Catch ex As Exception

                End Try
            ElseIf File.Exists(Application.StartupPath + goldmine.gmAuthDllFile) Then
                Try
                    Dim authorizationThumpprint() As String = {goldmine.gmAuthPrintItem1}
                    Dim ClsAuth1 As New Express.BasicAuth(authorizationThumpprint)
                    RegistrationID = ClsAuth1.getHashType
                Catch ex As Exception

                End Try
            End If
        Else
            Select Case ShellHelper.getGMVersion()
                Case goldmine.f20053_k, goldmine.f2006_k, goldmine.f2007_k
                    If File.Exists(Application.StartupPath + goldmine.gmDllFile) Then
                        Try
                            Dim oDllHdisk As New DllHardDiskNumber.HardDiskNumber
                            RegistrationID = ShortEnCrypt(UCase(Trim(oDllHdisk.getHardDiskNumber)))
                        Catch ex As Exception

                        End Try
                    ElseIf File.Exists(Application.StartupPath + goldmine.gmApiDllFile) Then
                        Try
                            RegistrationID = GetHardDiskId()
                        Catch ex As Exception

                        End Try
                    ElseIf File.Exists(Application.StartupPath + goldmine.gmAuthDllFile) Then

                        Try
                            Dim authorizationThumpprint() As String = {goldmine.gmAuthPrintItem1}
                            Dim ClsAuth1 As New Express.BasicAuth(authorizationThumpprint)
                            RegistrationID = ClsAuth1.getHashType
                        Catch ex As Exception

                        End Try
                    End If
                Case Else
                    If File.Exists(Application.StartupPath + goldmine.gmApiDllFile) Then
                        Try
                            RegistrationID = GetHardDiskId()
                        Catch ex As Exception

                        End Try
                    ElseIf File.Exists(Application.StartupPath + goldmine.gmDllFile) Then
                        Try
                            Dim oDllHdisk As New DllHardDiskNumber.HardDiskNumber
                            RegistrationID = ShortEnCrypt(UCase(Trim(oDllHdisk.getHardDiskNumber)))
                        Catch ex As Exception

                        End Try
                    ElseIf File.Exists(Application.StartupPath + goldmine.gmAuthDllFile) Then

                        Try
                            Dim authorizationThumpprint() As String = {goldmine.gmAuthPrintItem1}
                            Dim ClsAuth1 As New Express.BasicAuth(authorizationThumpprint)
                            RegistrationID = ClsAuth1.getHashType
                        Catch ex As Exception

                        End Try
                    End If
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Reflects AppOptions.OptionLimit, which only GetActKeyMultiUser, GetUserInfo or SaveUserInfo
    ''' assign here; read before them it returns whatever the shared value already holds.
    ''' </summary>
    Public ReadOnly Property NoofUsers() As Integer
        Get
            Return AppOptions.OptionLimit
        End Get
    End Property

    Public ReadOnly Property Get_RegID() As String
        Get
            Return RegistrationID
        End Get
    End Property

    ''' <summary>
    ''' Nothing until GetActKey or GetActKeyMultiUser reads a token long enough to fill CDKey.
    ''' </summary>
    Public ReadOnly Property Get_CDID() As String
        Get
            Return CDKey
        End Get
    End Property

    ''' <summary>
    ''' Applies SpecialEncrypt, then visits every 16th position from the first and replaces every
    ''' occurrence of that character anywhere in the string with SingleEnCrypt's number. The For
    ''' bound is fixed at the starting length, while letters turning into multi-digit numbers
    ''' lengthen the string, so later steps land on shifted characters. Example: "K9" gets one step
    ''' at position 1, where "K" maps to 1, giving "19".
    ''' </summary>
    Private Function ShortEnCrypt(ByVal str As String) As String
        Dim i As Integer
        Dim str1 As String
        str = SpecialEncrypt(str)
        For i = 1 To Len(str) Step 16
            str = Replace(str, Mid(str, i, Val("1")), SingleEnCrypt(Mid(str, i, Val("1"))))
        Next
        str1 = str
        Return str1
    End Function

    ''' <summary>
    ''' Letters run in three cycles of ten, so A, K and U all give 1 and J and T both give 58.
    ''' Option Compare Text makes Select Case ignore case, so "a" also gives 1. A digit returns its
    ''' own value through Val and any other character returns 0.
    ''' </summary>
    Private Function SingleEnCrypt(ByVal str As String) As Integer
        Select Case str
            Case "A" : Return Val("1")
            Case "B" : Return Val("10")
            Case "C" : Return Val("16")
            Case "D" : Return Val("22")
            Case "E" : Return Val("28")
            Case "F" : Return Val("34")
            Case "G" : Return Val("40")
            Case "H" : Return Val("46")
            Case "I" : Return Val("52")
            Case "J" : Return Val("58")
            Case "K" : Return Val("1")
            Case "L" : Return Val("10")
            Case "M" : Return Val("16")
            Case "N" : Return Val("22")
            Case "O" : Return Val("28")
            Case "P" : Return Val("34")
            Case "Q" : Return Val("40")
            Case "R" : Return Val("46")
            Case "S" : Return Val("52")
            Case "T" : Return Val("58")
            Case "U" : Return Val("1")
            Case "V" : Return Val("10")
            Case "W" : Return Val("16")
            Case "X" : Return Val("22")
            Case "Y" : Return Val("28")
            Case "Z" : Return Val("34")
            Case Else : Return Val(str)
        End Select
    End Function

    ''' <summary>
    ''' Shared helper usable without an instance; the count the API returns in ret is not examined,
    ''' so the result is whatever text the buffer holds after the call.
    ''' </summary>
    Public Shared Function GetShortPathName(ByVal strPath As String, Optional ByVal enumDirectoryPathLength As DirectoryPathLength = DirectoryPathLength.WindowsXP) As String

        ' Get the short path remembering the maximum allowed directory path length
        Dim sb As StringBuilder = New StringBuilder(enumDirectoryPathLength)
        Dim ret As Integer = GetShortPathNameApi(strPath, sb, enumDirectoryPathLength)
        Return sb.ToString()

    End Function

    ''' <summary>
    ''' Same pattern as GetShortPathName, but expands 8.3 names back to their full form.
    ''' </summary>
    Public Shared Function GetLongPathName(ByVal strPath As String, Optional ByVal enumDirectoryPathLength As DirectoryPathLength = DirectoryPathLength.WindowsXP) As String

        ' Get the long path remembering the maximum allowed directory path length
        Dim sb As StringBuilder = New StringBuilder(enumDirectoryPathLength)
        Dim ret As Integer = GetLongPathNameApi(strPath, sb, enumDirectoryPathLength)
        Return sb.ToString()

    End Function

    ''' <summary>
    ''' Spaces become underscores before shortening, so the file opened is the underscored path, not
    ''' the one the caller passed.
    ''' </summary>
    Private Sub ShellVu(ByVal strFile As String, ByRef o As Form)
        Dim Result As Integer

        ' An example of converting File paths to valid short paths so as to 
        ' not break the Win32 Shell Method with long paths containing spaces
        ' OK lets do it the hard way and get the short path using Win32 

        ' Replace " " with "_" to slightly simulate a project path name scenario
        strFile = strFile.Replace(" ", "_")

        ' Get SHORT file path (well perhaps not so short!)
        strFile = GetShortPathName(strFile, DirectoryPathLength.WindowsXP)

        ' SW_SHOWNORMAL shows the target in a normal window using its registered default action.
        Result = ShellExecute(vbNull, vbNullString, strFile, vbNullString, vbNullString, WinConst.SW_SHOWNORMAL)

    End Sub

    ''' <summary>
    ''' Reports the shared IsOptionTwo flag; nothing in this class writes it.
    ''' </summary>
    Public Function ChkIfDemo() As Boolean
        Return AppOptions.IsOptionTwo
    End Function

    ''' <summary>
    ''' Option 1 tells the form it was opened outside the menu; ShowDialog blocks until the user
    ''' closes it.
    ''' </summary>
    Public Sub ShowRegister()
        Dim frm As New frm_Registration

        frm.SendOption(1) 'call non menu option from form
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens the multi-user form without passing an option first, unlike ShowRegisterMultiUserMnu.
    ''' </summary>
    Public Sub ShowRegisterMultiUser()
        Dim frm As New frm_RegistrationMU
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reports the shared IsOptionOne flag; nothing in this class writes it.
    ''' </summary>
    Public Function GetIsRegister() As Boolean
        Return AppOptions.IsOptionOne
    End Function

    ''' <summary>
    ''' The year flags read AppOptions; CheckSettings and CheckSettingsMultiUser only ever set them
    ''' true after a key match and nothing here clears them, so once on they stay on for the
    ''' process.
    ''' </summary>
    Public ReadOnly Property IsActivate2011() As Boolean
        Get
            Return AppOptions.IsOptionThree
        End Get
    End Property

    Public ReadOnly Property IsActivate2012() As Boolean
        Get
            Return AppOptions.IsOptionFour
        End Get
    End Property

    ''' <summary>
    ''' Backed by the shared IsOptionEleven flag, which the Boolean constructor and
    ''' combinekeyMultiuser also write.
    ''' </summary>
    Public Property IsCombo() As Boolean
        Get
            Return AppOptions.IsOptionEleven
        End Get
        Set(ByVal value As Boolean)
            AppOptions.IsOptionEleven = value
        End Set
    End Property

    ''' <summary>
    ''' Option 2 tells the same form it was opened from the menu.
    ''' </summary>
    Public Sub ShowRegisterMnu()
        Dim frm As New frm_Registration

        frm.SendOption(2) 'call menu option from form
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Option 3 goes to the single-user form; what it selects is decided inside the form.
    ''' </summary>
    Public Sub ShowRegisterYear()
        Dim frm As New frm_Registration

        frm.SendOption(3) 'call menu option from form
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Multi-user form, opened with option 4 so it knows the call came from the menu.
    ''' </summary>
    Public Sub ShowRegisterMultiUserMnu()
        Dim frm As New frm_RegistrationMU

        frm.SendOption(4) 'call menu option from form
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Set alongside the earlier year flags by the range branches of both key checks.
    ''' </summary>
    Public ReadOnly Property IsActivate2013() As Boolean
        Get
            Return AppOptions.IsOptionFive
        End Get
    End Property

    Public ReadOnly Property IsActivate2014() As Boolean
        Get
            Return AppOptions.IsOptionSix
        End Get
    End Property

    Public ReadOnly Property IsActivate2015() As Boolean
        Get
            Return AppOptions.IsOptionSeven
        End Get
    End Property

    ''' <summary>
    ''' Set on every successful key match in either check, before any range test.
    ''' </summary>
    Public ReadOnly Property IsActivate2016() As Boolean
        Get
            Return AppOptions.IsOptionEight
        End Get
    End Property

    ''' <summary>
    ''' Always true after a multi-user key match, since CheckSettingsMultiUser sets IsOptionNine
    ''' before its range tests.
    ''' </summary>
    Public ReadOnly Property IsActivate2017() As Boolean
        Get
            Return AppOptions.IsOptionNine
        End Get
    End Property

    ''' <summary>
    ''' Always true after a multi-user key match, for the same reason as IsActivate2017.
    ''' </summary>
    Public ReadOnly Property IsActivate2018() As Boolean
        Get
            Return AppOptions.IsOptionTen
        End Get
    End Property

    Public ReadOnly Property IsActivate2019() As Boolean
        Get
            Dim _bool As Object
            Return _bool
        End Get
    End Property

    ''' <summary>
    ''' Returns ShellHelper.SourcePath, the first 34 characters of the CD key as stored by GetActKey
    ''' or GetActKeyMultiUser, not the CDKey field itself.
    ''' </summary>
    Public ReadOnly Property Get_CDKey() As String
        Get
            Return ShellHelper.SourcePath
        End Get
    End Property


    ''' <summary>
    ''' For the three listed versions, when both helper DLLs exist, copies the API DLL over
    ''' gmHDiskDllFile, has clsUtil load and free it, and deletes the API DLL only after that.
    ''' Because deletion comes last, a failed copy or load leaves the API DLL in place, and
    ''' exceptions are swallowed. After a successful run the constructors no longer find the API DLL
    ''' and use the next source.
    ''' </summary>
    Public Function RenameDLL()

        Select Case ShellHelper.getGMVersion()
            Case goldmine.f20053_k, goldmine.f2006_k, goldmine.f2007_k
                If File.Exists(Application.StartupPath + goldmine.gmDllFile) Then
                    Try
                        If File.Exists(Application.StartupPath + gmApiDllFile) Then
                            File.Copy(Application.StartupPath + goldmine.gmApiDllFile, Application.StartupPath + goldmine.gmHDiskDllFile, True) ' Copies a file and overrites if file exixts  
                            clsUtil.LoadHDisk()
                            clsUtil.FreeHDisk()
                            File.Delete(Application.StartupPath + gmApiDllFile)
                        End If
                    Catch objErr As Exception

                    End Try
                End If

        End Select
    End Function

    ''' <summary>
    ''' Reads the single-user token and compares a slice of it with GActKey. Run it after GetActKey,
    ''' because the range checks below read the ShellHelper.SourcePath that GetActKey stores.
    ''' </summary>
    Public Function CheckSettings(ByVal GActKey As String) As Boolean
        Dim cdkeytxt As String

        cdkeytxt = GetToken(Application.StartupPath & goldmine.gmTokenFile)

        Try
            If IsCombo Then
                ' Mid takes up to 291 characters from position 286 in combo mode or 496 otherwise;
                ' for a 300-character token the combo slice is positions 286 to 300, which is 15
                ' characters.
                ActivationKey = Mid(cdkeytxt, Val("286"), Val("291"))
            Else
                ActivationKey = Mid(cdkeytxt, Val("496"), Val("291"))
            End If
        Catch ex As Exception

        End Try

        ' VB compares a String with Nothing as if it were empty text, so a slice that came back
        ' empty is rejected here just like an unset one.
        If ActivationKey = Nothing Then
            Return False
        ElseIf ActivationKey <> GActKey Then
            Return False
        End If

        ' Set on every match before the range checks, so this year is enabled whatever SourcePath
        ' holds.
        AppOptions.IsOptionEight = True


        ' SourcePath is compared as a number against each range. Branches are tried top to bottom
        ' and only the first match assigns flags, so a value inside several overlapping ranges
        ' gets only the first branch's set. No branch clears a flag.
        If ShellHelper.SourcePath >= 21599999999999999999999999999999999999.0 And ShellHelper.SourcePath <= 33599999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
        ElseIf ShellHelper.SourcePath >= 21199999999999999999999999999999999999.0 And ShellHelper.SourcePath <= 23199999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
        ElseIf ShellHelper.SourcePath >= 21399999999999999999999999999999999999.0 And ShellHelper.SourcePath <= 23399999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
        ElseIf ShellHelper.SourcePath >= 21499999999999999999999999999999999999.0 And ShellHelper.SourcePath <= 23499999999999999999999999999999999999.0 Or ShellHelper.SourcePath >= 24199999999999999999999999999999999999.0 And ShellHelper.SourcePath < 26199999999999999999999999999999999999.0 Or ShellHelper.SourcePath >= 24299999999999999999999999999999999999.0 And ShellHelper.SourcePath < 26299999999999999999999999999999999999.0 Or ShellHelper.SourcePath >= 28199999999999999999999999999999999999.0 And ShellHelper.SourcePath < 28299999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
        ElseIf ShellHelper.SourcePath >= 21199999999999999999999999999999999999.0 And ShellHelper.SourcePath <= 23199999999999999999999999999999999999.0 Or ShellHelper.SourcePath >= 21399999999999999999999999999999999999.0 And ShellHelper.SourcePath < 23399999999999999999999999999999999999.0 Or ShellHelper.SourcePath >= 24199999999999999999999999999999999999.0 And ShellHelper.SourcePath < 26199999999999999999999999999999999999.0 Or ShellHelper.SourcePath >= 24299999999999999999999999999999999999.0 And ShellHelper.SourcePath < 26299999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
            AppOptions.IsOptionEight = True
        ElseIf ShellHelper.SourcePath >= 21199999999999999999999999999999999999.0 And ShellHelper.SourcePath <= 23199999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
            AppOptions.IsOptionEight = True
            AppOptions.IsOptionNine = True
        ElseIf ShellHelper.SourcePath >= 21199999999999999999999999999999999999.0 And ShellHelper.SourcePath <= 23199999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
            AppOptions.IsOptionEight = True
            AppOptions.IsOptionNine = True
            AppOptions.IsOptionTen = True
        End If

        ' Same DLL swap as RenameDLL, done only after a key has matched.
        Select Case ShellHelper.getGMVersion()
            Case goldmine.f20053_k, goldmine.f2006_k, goldmine.f2007_k
                If File.Exists(Application.StartupPath + goldmine.gmDllFile) Then
                    Try
                        If File.Exists(Application.StartupPath + gmApiDllFile) Then
                            File.Copy(Application.StartupPath + goldmine.gmApiDllFile, Application.StartupPath + goldmine.gmHDiskDllFile, True) ' Copies a file and overrites if file exixts  
                            clsUtil.LoadHDisk()
                            clsUtil.FreeHDisk()
                            File.Delete(Application.StartupPath + gmApiDllFile)
                        End If
                    Catch objErr As Exception

                    End Try
                End If

        End Select

        ' Reaching this line means the key matched; the range checks never change the result.
        Return True

    End Function

    ''' <summary>
    ''' Multi-user counterpart of CheckSettings: reads the multi-user token with the same offsets
    ''' and compares it the same case-insensitive way.
    ''' </summary>
    Public Function CheckSettingsMultiUser(ByVal GActKey As String) As Boolean
        Dim cdkeytxt As String

        cdkeytxt = GetToken(Application.StartupPath & goldmine.gmMUToken)

        If IsCombo Then
            ActivationKey = Mid(cdkeytxt, Val("286"), Val("291"))
        Else
            ActivationKey = Mid(cdkeytxt, Val("496"), Val("291"))
        End If

        ' An empty or unset slice fails here, as in CheckSettings.
        If ActivationKey = Nothing Then
            Return False
        ElseIf ActivationKey <> GActKey Then
            Return False
        End If

        ' On a match these three years are enabled unconditionally, before any range is tested.
        AppOptions.IsOptionEight = True
        AppOptions.IsOptionNine = True
        AppOptions.IsOptionTen = True

        ' As in the single-user check, only the first matching range assigns flags, and branches
        ' only add flags, never remove them.
        If ShellHelper.SourcePath >= 21599999999999999999999999999999999999.0 And ShellHelper.SourcePath <= 22599999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
        ElseIf ShellHelper.SourcePath >= 21699999999999999999999999999999999999.0 And ShellHelper.SourcePath <= 22799999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
        ElseIf ShellHelper.SourcePath >= 21899999999999999999999999999999999999.0 And ShellHelper.SourcePath < 22899999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
        ElseIf ShellHelper.SourcePath >= 23599999999999999999999999999999999999.0 And ShellHelper.SourcePath <= 24599999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
            AppOptions.IsOptionEight = True
        ElseIf ShellHelper.SourcePath >= 21599999999999999999999999999999999999.0 And ShellHelper.SourcePath <= 22599999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
            AppOptions.IsOptionEight = True
            AppOptions.IsOptionNine = True
        ElseIf ShellHelper.SourcePath >= 21699999999999999999999999999999999999.0 And ShellHelper.SourcePath <= 22799999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
            AppOptions.IsOptionEight = True
            AppOptions.IsOptionNine = True
            AppOptions.IsOptionTen = True
        ElseIf ShellHelper.SourcePath >= 21699999999999999999999999999999999999.0 And ShellHelper.SourcePath < 2.28E+37 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
        ElseIf ShellHelper.SourcePath >= 23599999999999999999999999999999999999.0 And ShellHelper.SourcePath < 24599999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
            AppOptions.IsOptionEight = True
        ElseIf ShellHelper.SourcePath >= 23599999999999999999999999999999999999.0 And ShellHelper.SourcePath < 24599999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
        ElseIf ShellHelper.SourcePath >= 23599999999999999999999999999999999999.0 And ShellHelper.SourcePath < 24599999999999999999999999999999999999.0 Then
            AppOptions.IsOptionThree = True
            AppOptions.IsOptionFour = True
            AppOptions.IsOptionFive = True
            AppOptions.IsOptionSix = True
            AppOptions.IsOptionSeven = True
            AppOptions.IsOptionEight = True
        End If


        ' True here only because the key matched; the ranges add flags but never change the
        ' result.
        Return True

    End Function

    ''' <summary>
    ''' Reads the single-user token, stores CDKey and SourcePath, and builds the expected activation
    ''' key from the registration id using the layout picked by the key's numeric prefix. The first
    ''' two ranges use CheckNumcombine and the next two combinekeyMultiuser, which also turns combo
    ''' mode on; outside every range no key is built.
    ''' </summary>
    Public Function GetActKey() As String
        Dim cdkey1, cdkey2, cdkey3 As String

        Dim cdkeytxt As String = GetToken(Application.StartupPath + goldmine.gmTokenFile)

        ' Tokens of 271 trimmed characters or fewer leave CDKey as it was, so a bad read keeps the
        ' key from an earlier call.
        If cdkeytxt.Trim.Length > 271 Then
            Try
                CDKey = Mid(cdkeytxt, Val("1"), Val("291"))
            Catch ex As Exception
                CDKey = ""
            End Try

        End If

        Try
            ' SourcePath is shared, so this also changes what Get_CDKey and the range checks in
            ' CheckSettings see.
            ShellHelper.SourcePath = Mid(CDKey, Val("1"), Val("34"))
        Catch ex As Exception
            ShellHelper.SourcePath = ""
        End Try

        ' Val reads leading digits from the first 34 characters and stops at the first non-numeric
        ' character; each range then pairs three fixed slices of CDKey with its own constants for
        ' ShellHelper.CombineKey.
        If Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) >= Val("21599999999999999999999999999999999999") And Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) <= Val("21999999999999999999999999999999999999") Then
            cdkey1 = ShellHelper.CombineKey(Mid(CDKey, Val("1"), Val("34")), Val("368"), Val("373"))
            cdkey2 = ShellHelper.CombineKey(Mid(CDKey, Val("46"), Val("34")), Val("382"), Val("387"))
            cdkey3 = ShellHelper.CombineKey(Mid(CDKey, Val("394"), Val("34")), Val("399"), Val("404"))
            Return CheckNumcombine(cdkey1, cdkey2, cdkey3)
        ElseIf Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) >= Val("22099999999999999999999999999999999999") And Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) <= Val("22199999999999999999999999999999999999") Then
            cdkey1 = ShellHelper.CombineKey(Mid(CDKey, Val("1"), Val("34")), Val("435"), Val("440"))
            cdkey2 = ShellHelper.CombineKey(Mid(CDKey, Val("46"), Val("34")), Val("449"), Val("454"))
            cdkey3 = ShellHelper.CombineKey(Mid(CDKey, Val("394"), Val("34")), Val("382"), Val("461"))
            Return CheckNumcombine(cdkey1, cdkey2, cdkey3)
        ElseIf Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) >= Val("21499999999999999999999999999999999999") And Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) < Val("23499999999999999999999999999999999999") Or Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) >= Val("29199999999999999999999999999999999999") And Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) < Val("29999999999999999999999999999999999999") Then
            cdkey1 = ShellHelper.CombineKey(Mid(CDKey, Val("1"), Val("34")), Val("518"), Val("523"))
            cdkey2 = ShellHelper.CombineKey(Mid(CDKey, Val("46"), Val("34")), Val("532"), Val("537"))
            cdkey3 = ShellHelper.CombineKey(Mid(CDKey, Val("394"), Val("34")), Val("546"), Val("551"))
            Return combinekeyMultiuser(cdkey1, cdkey2, cdkey3)
        ElseIf Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) >= Val("21199999999999999999999999999999999999") And Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) < Val("23199999999999999999999999999999999999") Then
            cdkey1 = ShellHelper.CombineKey(Mid(CDKey, Val("1"), Val("34")), Val("586"), Val("591"))
            cdkey2 = ShellHelper.CombineKey(Mid(CDKey, Val("46"), Val("34")), Val("600"), Val("605"))
            cdkey3 = ShellHelper.CombineKey(Mid(CDKey, Val("394"), Val("34")), Val("614"), Val("619"))
            Return combinekeyMultiuser(cdkey1, cdkey2, cdkey3)
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Multi-user counterpart of GetActKey; it also refreshes AppOptions.OptionLimit from the
    ''' license directory, because the user count feeds the key.
    ''' </summary>
    Public Function GetActKeyMultiUser() As String
        Dim cdkey1, cdkey2, cdkey3, Licpath As String

        Licpath = ""
        Licpath = Application.StartupPath

        Dim cdkeytxt As String = GetToken(Application.StartupPath + goldmine.gmMUToken)

        ' Needs more than 327 trimmed characters, against 271 in the single-user read; a shorter
        ' token keeps the previous CDKey.
        If cdkeytxt.Trim.Length > 327 Then
            Try
                CDKey = Mid(cdkeytxt, Val("1"), Val("291"))
            Catch ex As Exception
                CDKey = ""
            End Try

        End If

        Try
            ShellHelper.SourcePath = Mid(CDKey, Val("1"), Val("34"))
        Catch ex As Exception
            ShellHelper.SourcePath = ""
        End Try


        ' Must run before the branches, since getHScrambleMultiuser and the third branch both read
        ' this count.
        AppOptions.OptionLimit = ShellHelper.getNoOfUsersbyDirectory(Licpath, RegistrationID)

        ' The first range builds the key with getHScrambleMultiuser; the others use
        ' combinekeyMultiuser, which also switches combo mode on.
        If Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) >= Val("22899999999999999999999999999999999999") And Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) <= Val("22999999999999999999999999999999999999") Then
            cdkey1 = ShellHelper.CombineUserKey(Mid(CDKey, Val("1"), Val("34")), Val("382"), Val("654"))
            cdkey2 = ShellHelper.CombineUserKey(Mid(CDKey, Val("46"), Val("34")), Val("663"), Val("670"))
            cdkey3 = ShellHelper.CombineUserKey(Mid(CDKey, Val("394"), Val("34")), AppOptions.OptionLimit, Val("677"))
            Return getHScrambleMultiuser(cdkey1, cdkey2, cdkey3)

        ElseIf Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) >= Val("29999999999999999999999999999999999999") And Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) < Val("21499999999999999999999999999999999999") Then
            cdkey1 = ShellHelper.CombineUserKey(Mid(CDKey, Val("1"), Val("34")), Val("10"), Val("682"))
            cdkey2 = ShellHelper.CombineUserKey(Mid(CDKey, Val("46"), Val("34")), Val("28"), Val("691"))
            cdkey3 = ShellHelper.CombineUserKey(Mid(CDKey, Val("394"), Val("34")), Val("1"), Val("700"))

            Return combinekeyMultiuser(cdkey1, cdkey2, cdkey3)

        ElseIf Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) >= Val("23199999999999999999999999999999999999") And Val(Microsoft.VisualBasic.Left(CDKey, Val("34"))) < Val("29199999999999999999999999999999999999") Then
            cdkey1 = ShellHelper.CombineUserKey(Mid(CDKey, Val("1"), Val("34")), Val("10"), Val("682"))
            cdkey2 = ShellHelper.CombineUserKey(Mid(CDKey, Val("46"), Val("34")), Val("28"), Val("691"))
            ' Worked example: a limit of 1 passes 5 and 1 to CombineUserKey, a limit of 3 passes 3
            ' and 15. IIf evaluates both arms before choosing, and CInt turns its Object result
            ' back into an Integer.
            cdkey3 = ShellHelper.CombineUserKey(Mid(CDKey, Val("394"), Val("34")), CInt(IIf(AppOptions.OptionLimit = 1, 5, AppOptions.OptionLimit * 1)), CInt(IIf(AppOptions.OptionLimit = 1, 1, 5 * AppOptions.OptionLimit)))
            Return combinekeyMultiuser(cdkey1, cdkey2, cdkey3)
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Reads every line of the file and joins them with no separator, so token offsets count across
    ''' what were line breaks. A missing file raises no error and returns without any text read.
    ''' </summary>
    Public Function GetToken(ByVal FilePath As String) As String
        Dim FSO As New FileSystemObject
        Dim Txt1 As TextStream
        Dim sr As StreamReader
        Dim sdata As String

        sdata = ""

        If System.IO.File.Exists(FilePath) Then
            Txt1 = FSO.OpenTextFile(FilePath, IOMode.ForReading, True, Tristate.TristateFalse)
            sr = New StreamReader(FilePath)
            Do While sr.Peek <> -1
                sdata &= sr.ReadLine
            Loop
            ' Closing here releases the file handle so later calls can read the same token again.
            sr.Close()
            sr.Dispose()
            sr = Nothing
        End If

        FSO = Nothing

        Return sdata

    End Function

    ''' <summary>
    ''' Returns the first 291 characters of the single-user token and hands back three 34-character
    ''' slices through the ByRef parameters, starting at positions 1, 46 and 394. If an exception
    ''' occurs, the keys keep the caller's values.
    ''' </summary>
    Public Function GetCDKeyStr(ByRef key1 As String, ByRef key2 As String, ByRef key3 As String) As String
        Dim cdkeytxt, _CDKeystr As String

        _CDKeystr = ""

        cdkeytxt = GetToken(Application.StartupPath & goldmine.gmTokenFile)

        Try
            _CDKeystr = Mid(cdkeytxt, Val("1"), Val("291"))

            key1 = Mid(_CDKeystr, Val("1"), Val("34"))
            key2 = Mid(_CDKeystr, Val("46"), Val("34"))
            key3 = Mid(_CDKeystr, Val("394"), Val("34"))
        Catch ex As Exception

        End Try


        Return _CDKeystr

    End Function

    ''' <summary>
    ''' Same slicing as GetCDKeyStr, but over the multi-user token file.
    ''' </summary>
    Public Function GetCDKeyStrMultiUser(ByRef key1 As String, ByRef key2 As String, ByRef key3 As String) As String
        Dim cdkeytxt, _CDKeystr As String

        _CDKeystr = ""

        cdkeytxt = GetToken(Application.StartupPath + goldmine.gmMUToken)

        Try
            _CDKeystr = Mid(cdkeytxt, Val("1"), Val("291"))
            key1 = Mid(_CDKeystr, Val("1"), Val("34"))
            key2 = Mid(_CDKeystr, Val("46"), Val("34"))
            key3 = Mid(_CDKeystr, Val("394"), Val("34"))
        Catch ex As Exception

        End Try


        Return _CDKeystr

    End Function

    ''' <summary>
    ''' Takes three 6-character windows of the processed id at 78, 84 and 90, runs each through
    ''' CombineUserKey (the third with the current user count), prefixes each with its CD key part,
    ''' and joins the results with hyphens as "part1-part2-part3". AppOptions.OptionLimit must be
    ''' set first, as GetActKeyMultiUser does.
    ''' </summary>
    Public Function getHScrambleMultiuser(ByVal scdKey1 As String, ByVal scdKey2 As String, ByVal scdKey3 As String)
        Dim EnRegId, Rs2 As String
        Dim rRs1, rRs2, SecondPart As String
        Dim SecondPart1, SecondPart2 As String

        EnRegId = SpecialEncrypt(RegistrationID)

        rRs1 = Mid(EnRegId, 78, 6)
        rRs2 = Mid(EnRegId, 84, 6)
        SecondPart = Mid(EnRegId, 90, 6)

        rRs1 = ShellHelper.CombineUserKey(rRs1, 654, 689)
        rRs2 = ShellHelper.CombineUserKey(rRs2, 663, 689)
        SecondPart = ShellHelper.CombineUserKey(SecondPart, AppOptions.OptionLimit, 689)

        SecondPart1 = ShellHelper.CombineUserPrefix(rRs1, scdKey1)
        SecondPart2 = ShellHelper.CombineUserPrefix(rRs2, scdKey2)
        SecondPart = ShellHelper.CombineUserPrefix(SecondPart, scdKey3)

        Rs2 = SecondPart1 & "-" & SecondPart2 & "-" & SecondPart
        Return Rs2

    End Function

    ''' <summary>
    ''' Single-user key builder: three 34-character windows of the processed id, starting at 1, 34
    ''' and 404, go through CombineKey with fixed constants, then CombinePrefix joins each with its
    ''' CD key part, and the three parts are hyphen-joined.
    ''' </summary>
    Private Function CheckNumcombine(ByVal cdkey1 As String, ByVal cdkey2 As String, ByVal cdkey3 As String) As String
        Dim EnRegId As String
        Dim Rs1, Rs2, Rs3, Rs4, SecondPart As String
        Dim SecondPart1, SecondPart2 As String

        EnRegId = SpecialEncrypt(RegistrationID)


        Rs1 = Mid(EnRegId, Val("1"), Val("34"))
        Rs2 = Mid(EnRegId, Val("34"), Val("34"))
        Rs3 = Mid(EnRegId, Val("404"), Val("34"))

        Rs1 = ShellHelper.CombineKey(Rs1, Val("16"), Val("785"))
        Rs2 = ShellHelper.CombineKey(Rs2, Val("40"), Val("16"))
        Rs3 = ShellHelper.CombineKey(Rs3, Val("52"), Val("792"))

        SecondPart1 = ShellHelper.CombinePrefix(Rs1, cdkey1)
        SecondPart2 = ShellHelper.CombinePrefix(Rs2, cdkey2)
        SecondPart = ShellHelper.CombinePrefix(Rs3, cdkey3)

        Rs4 = SecondPart1 & "-" & SecondPart2 & "-" & SecondPart

        Return Rs4
    End Function

    ''' <summary>
    ''' Same shape as CheckNumcombine, but with 28-character windows, one pair of constants for all
    ''' three parts, and CombineComboPrefix for the join.
    ''' </summary>
    Private Function combinekeyMultiuser(ByVal cdkey1 As String, ByVal cdkey2 As String, ByVal cdkey3 As String) As String
        Dim EnRegId As String
        Dim Rs1, Rs2, Rs3, Rs4, SecondPart As String
        Dim SecondPart1, SecondPart2 As String


        EnRegId = SpecialEncrypt(RegistrationID)

        Rs1 = Mid(EnRegId, Val("1"), Val("28"))
        Rs2 = Mid(EnRegId, Val("34"), Val("28"))
        Rs3 = Mid(EnRegId, Val("404"), Val("28"))

        Rs1 = ShellHelper.CombineKey(Rs1, Val("40"), Val("58"))
        Rs2 = ShellHelper.CombineKey(Rs2, Val("40"), Val("58"))
        Rs3 = ShellHelper.CombineKey(Rs3, Val("40"), Val("58"))

        SecondPart1 = ShellHelper.CombineComboPrefix(Rs1, cdkey1)
        SecondPart2 = ShellHelper.CombineComboPrefix(Rs2, cdkey2)
        SecondPart = ShellHelper.CombineComboPrefix(Rs3, cdkey3)


        ' Side effect: switches the shared combo flag on, so later CheckSettings calls take the
        ' token slice from position 286 instead of 496.
        IsCombo = True
        Rs4 = SecondPart1 & "-" & SecondPart2 & "-" & SecondPart

        Return Rs4
    End Function

    ''' <summary>
    ''' Same three-part shape over 4-character windows at 500, 508 and 516. The trimmed length of
    ''' the first CD key part picks the combining: 548 uses CombinePrefix, 552 the two-argument
    ''' CombineUserKey. Any other length skips both branches, leaving the first two parts unassigned
    ''' while the third keeps its CombineKey value.
    ''' </summary>
    Public Function getHScrambleCombo(ByVal scdKey1 As String, ByVal scdKey2 As String, ByVal scdKey3 As String) As String
        Dim EnRegId, Rs2 As String
        Dim rRs1, rRs2, SecondPart As String
        Dim SecondPart1, SecondPart2 As String

        EnRegId = SpecialEncrypt(RegistrationID)

        rRs1 = Mid(EnRegId, 500, 4)
        rRs2 = Mid(EnRegId, 508, 4)
        SecondPart = Mid(EnRegId, 516, 4)

        rRs1 = ShellHelper.CombineKey(rRs1, 524, 528)
        rRs2 = ShellHelper.CombineKey(rRs2, 532, 536)
        SecondPart = ShellHelper.CombineKey(SecondPart, 540, 544)

        If scdKey1.Trim.Length = 548 Then
            SecondPart1 = ShellHelper.CombinePrefix(rRs1, scdKey1)
            SecondPart2 = ShellHelper.CombinePrefix(rRs2, scdKey2)
            SecondPart = ShellHelper.CombinePrefix(SecondPart, scdKey3)
        ElseIf scdKey1.Trim.Length = 552 Then
            SecondPart1 = ShellHelper.CombineUserKey(rRs1, scdKey1)
            SecondPart2 = ShellHelper.CombineUserKey(rRs2, scdKey2)
            SecondPart = ShellHelper.CombineUserKey(SecondPart, scdKey3)
        End If



        Rs2 = SecondPart1 & "-" & SecondPart2 & "-" & SecondPart
        Return Rs2


    End Function

    ''' <summary>
    ''' An id of 28 characters or more is cut to at most 830 characters, so a 40-character id passes
    ''' through unchanged.
    ''' </summary>
    Private Function SpecialEncrypt(ByVal str As String) As String
        Dim str1 As String = ""
        If Len(str) < 28 Then
            SpecialEncrypt = str & Microsoft.VisualBasic.Left(str1, CInt(Val("830") - Len(str)))
        Else
            SpecialEncrypt = Microsoft.VisualBasic.Left(str, CInt(Val("830")))
        End If
    End Function

    ''' <summary>
    ''' Refreshes the shared user count from the license directory and passes xmlstr by reference so
    ''' the helper can fill it; returns the same count NoofUsers will then report.
    ''' </summary>
    Public Function GetUserInfo(ByRef xmlstr As String) As Integer
        Dim path As String = ""
        path = Application.StartupPath
        AppOptions.OptionLimit = ShellHelper.getNoOfUsersbyDirectory(path, RegistrationID, xmlstr)
        Return AppOptions.OptionLimit
    End Function

    ''' <summary>
    ''' Refreshes the count first so the saved license list uses the current limit; returns the
    ''' helper's success flag.
    ''' </summary>
    Public Function SaveUserInfo(ByVal Userlist As String) As Boolean
        Dim flg As Boolean = False
        Dim path As String = ""
        path = Application.StartupPath
        AppOptions.OptionLimit = ShellHelper.getNoOfUsersbyDirectory(path, RegistrationID)
        flg = ShellHelper.SaveUserLicenseinXML(path, AppOptions.OptionLimit, Userlist, RegistrationID)
        Return flg
    End Function

    ''' <summary>
    ''' Reads this machine's stored registration date as a number, keyed by the last 20 characters
    ''' of RegistrationID; an id shorter than that is used whole. A missing file or any error gives
    ''' 0. FilePath is joined to the file name by plain concatenation, with no separator added.
    ''' </summary>
    Public Function GetRgdDate(ByVal FilePath As String) As Long
        Dim Strvalue As Long
        Try
            Strvalue = 0
            Dim description As String = ""
            Try
                description = Microsoft.VisualBasic.Right(RegistrationID, 20)
            Catch ex As Exception

            End Try
            Dim SourceFile As String = FilePath + goldmine.gmRgdDateFile
            If File.Exists(SourceFile) Then
                ' Val reads the leading number of the returned text; text that does not start with
                ' a digit gives 0.
                Strvalue = Val(ShellHelper.GetRegisteredDatefromxml(SourceFile, description))
            End If
        Catch ex As Exception
            Strvalue = 0
        End Try
        Return Strvalue
    End Function

    ''' <summary>
    ''' Writes rgdate to a temporary file, has ShellHelper store it in the date file under the same
    ''' 20-character key GetRgdDate reads, then removes the temporary file. Every error is
    ''' swallowed.
    ''' </summary>
    Public Function SaveRgdDate(ByVal FilePath As String, ByVal rgdate As String) As Boolean
        Try
            Dim SourceFile As String = FilePath + goldmine.gmRgdDateFile
            Dim DestinationFile As String = FilePath + goldmine.gmtkini_k

            ' Because of ElseIf, when both files exist only the date file is deleted; the
            ' StreamWriter below overwrites the temporary file anyway.
            If File.Exists(SourceFile) Then
                File.Delete(SourceFile)
            ElseIf File.Exists(DestinationFile) Then
                File.Delete(DestinationFile)
            End If

            ' Written and closed before the helper call, because the temporary file is passed to
            ' it and deleted right after.
            Dim objWrite As New System.IO.StreamWriter(DestinationFile)
            objWrite.Write(rgdate)
            objWrite.Close()
            objWrite.Dispose()

            Dim description As String = ""
            Try
                ' Must match the key GetRgdDate builds, or the saved date cannot be found again.
                description = Microsoft.VisualBasic.Right(RegistrationID, 20)
            Catch ex As Exception

            End Try
            ShellHelper.SaveRegisteredDateinxml(DestinationFile, SourceFile, description)
            ' Removes the temporary copy so only the date file remains.
            If File.Exists(DestinationFile) Then
                File.Delete(DestinationFile)
            End If
        Catch ex As Exception

        End Try
    End Function


End Class
End Namespace
