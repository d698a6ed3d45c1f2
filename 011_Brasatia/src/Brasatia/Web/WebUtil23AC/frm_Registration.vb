Option Compare Text

Imports Globals

Namespace Brasatia.Web.WebUtil23AC
''' <summary>
''' Checks a CD key and activation code against an identifier read from the machine and, on a match,
''' writes regkey.dat and turns on AppOptions feature flags. On load the identifier is read into
''' RegIdBox and AppOptions.StatusText. The OK handler cuts a four-character slice from each padded
''' CD key part, choosing the slice by the numeric range of the first part, and hands the slices to
''' getHScramble or getHScrambleXBRL. Those routines scramble the identifier, compare the result
''' with the three activation boxes, save the file and set the tier flags. The hClose and hOpenType
''' fields decide whether closing the form also ends running env_config processes.
''' </summary>
Public Class frm_Registration

    ''' <summary>
    ''' Native export used when HDisk.dll is present; the Long it returns is assigned straight to
    ''' string targets.
    ''' </summary>
    Public Declare Function GetHardDiskId Lib "HDisk.dll" () As Long

    Dim fs As New Scripting.FileSystemObject
    ''' <summary>
    ''' These three hold the first-stage scrambled identifier parts; the getHScramble routines set
    ''' them before AC_makefile writes them on the file's second line, so that order of calls is
    ''' required.
    ''' </summary>
    Dim hDirPath As String
    Dim hRoleConfigEnd As String
    Dim hRoleConfigAbout As String
    Dim hRoleConfigReg As String
    Dim hRoleConfigTlboMast As String
    Dim hRoleConfigTproMast As String
    ''' <summary>
    ''' These three hold the expected activation parts that are compared with Act1Box, Act2Box and
    ''' Act3Box.
    ''' </summary>
    Dim hRoleConfigTchiMast As String
    Dim hRoleConfigTadmMast As String
    Dim hRoleConfigTroleMast As String
    ''' <summary>
    ''' When this is False at closing time and hOpenType is 1 or 2, env_config processes are shut
    ''' down. OK sets it True, and only a successful match or Cancel resets it to False.
    ''' </summary>
    Dim hClose As Boolean = False
    ''' <summary>
    ''' Stays 0 unless SendOption is called; any value other than 1 or 2 disables the process
    ''' cleanup on close.
    ''' </summary>
    Dim hOpenType As Integer = 0

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Call before showing the form: 1 or 2 makes CheckOldButton visible and arms the env_config
    ''' cleanup in the closing handler.
    ''' </summary>
    Public Sub SendOption(ByVal openType As Integer)
        hOpenType = openType
        If (hOpenType = 1) Or (hOpenType = 2) Then
            CheckOldButton.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on every close path, including the Me.Close after a successful match, because that path
    ''' resets hClose to False first.
    ''' </summary>
    Private Sub frm_Regsit_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If (hOpenType = 1) Or (hOpenType = 2) Then
            If hClose = False Then
                Dim prockillM As Process
                Dim prockillA As Process()

                Try
                    prockillA = Process.GetProcessesByName("env_config")
                    For Each prockillM In prockillA
                        prockillM.CloseMainWindow()
                        ' CloseMainWindow only posts a close request, so a process still running
                        ' when HasExited is read is killed. An exception leaves the loop, and any
                        ' remaining processes are not handled.
                        If prockillM.HasExited = False Then
                            prockillM.Kill()
                        End If
                    Next prockillM
                Catch ex As Exception
                    Exit Sub
                End Try
            End If
        End If
    End Sub

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' Set before validation, so a rejected or unmatched attempt leaves hClose True and a later
        ' close skips the env_config cleanup.
        hClose = True
        Dim data1 As String
        Dim data2 As String
        Dim data3 As String
        ' Any empty CD key part stops here, with the warning balloon placed on CdKey1Box.
        If (Me.CdKey1Box.Text.Length = 0) Or (Me.CdKey2Box.Text.Length = 0) Or (Me.CdKey3Box.Text.Length = 0) Then
            ShellHelper._toolTip.ShowBallonMsg(Me.CdKey1Box, "경고", "CDKEY 입력이 잘못되었습니다.", 15000, ToolTipIcon.Warning)
            Me.CdKey1Box.Focus()
            Return
        ElseIf (Me.Act1Box.Text.Length = 0) Or (Me.Act1Box.Text.Length = 10) Or (Me.Act1Box.Text.Length = 20) Then
            ShellHelper._toolTip.ShowBallonMsg(Me.Act1Box, "등록판매점 등록정보", "등록되지 않았거나, 등록키가 손상되었습니다." & vbCrLf & " ", 15000, ToolTipIcon.Warning)
            Me.Act1Box.Focus()
            Return
        Else
            ' Val of the first part picks the slice offset and routine: 1–16 gives offset 3 and
            ' getHScramble, 17–32 gives offset 4 and getHScramble, 33–48 and 65–72 give offset 0
            ' and getHScrambleXBRL, and 49–64 gives offset 1 and getHScrambleXBRL. Any other
            ' value, including non-numeric text (Val 0), does nothing. Example: "12" pads to
            ' "1200000000000000", so Substring(3, 4) is "0000"; "Abcde" gives "de00".
            If (Val(CdKey1Box.Text) >= 1) And (Val(CdKey1Box.Text) < 17) Then
                data1 = makeString16Charlong(Me.CdKey1Box.Text).Substring(3, 4)
                data2 = makeString16Charlong(Me.CdKey2Box.Text).Substring(3, 4)
                data3 = makeString16Charlong(Me.CdKey3Box.Text).Substring(3, 4)
                ' The returned value is not used; the called routine itself shows messages, writes
                ' the file and closes the form.
                Dim RegID As Object = getHScramble(data1, data2, data3)
            ElseIf (Val(CdKey1Box.Text) >= 17) And (Val(CdKey1Box.Text) < 33) Then
                data1 = makeString16Charlong(Me.CdKey1Box.Text).Substring(4, 4)
                data2 = makeString16Charlong(Me.CdKey2Box.Text).Substring(4, 4)
                data3 = makeString16Charlong(Me.CdKey3Box.Text).Substring(4, 4)
                Dim RegID As Object = getHScramble(data1, data2, data3)
            ElseIf (Val(CdKey1Box.Text) >= 33) And (Val(CdKey1Box.Text) < 49) Then
                data1 = makeString16Charlong(Me.CdKey1Box.Text).Substring(0, 4)
                data2 = makeString16Charlong(Me.CdKey2Box.Text).Substring(0, 4)
                data3 = makeString16Charlong(Me.CdKey3Box.Text).Substring(0, 4)
                Dim RegID As Object = getHScrambleXBRL(data1, data2, data3)
            ElseIf (Val(CdKey1Box.Text) >= 49) And (Val(CdKey1Box.Text) < 65) Then
                data1 = makeString16Charlong(Me.CdKey1Box.Text).Substring(1, 4)
                data2 = makeString16Charlong(Me.CdKey2Box.Text).Substring(1, 4)
                data3 = makeString16Charlong(Me.CdKey3Box.Text).Substring(1, 4)
                Dim RegID As Object = getHScrambleXBRL(data1, data2, data3)
            ElseIf (Val(CdKey1Box.Text) >= 65) And (Val(CdKey1Box.Text) < 73) Then
                data1 = makeString16Charlong(Me.CdKey1Box.Text).Substring(0, 4)
                data2 = makeString16Charlong(Me.CdKey2Box.Text).Substring(0, 4)
                data3 = makeString16Charlong(Me.CdKey3Box.Text).Substring(0, 4)
                Dim RegID As Object = getHScrambleXBRL(data1, data2, data3)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pads RegIdBox to 16 characters and takes the first 12 as three parts. Each part is scrambled
    ''' once with fixed arguments and then again keyed by the matching CD slice. The three results
    ''' must all equal the activation boxes. No value is ever assigned to the result.
    ''' </summary>
    Public Function getHScramble(ByVal scdKey1 As String, ByVal scdKey2 As String, ByVal scdKey3 As String)
        '하드디스크 byte 바이트 할당
        Dim ValHD As String = Me.makeString16Charlong(Me.RegIdBox.Text)

        ' Mid$ is 1-based, so the parts are characters 1–4, 5–8 and 9–12, and the last four are
        ' ignored. Example: RegIdBox "12345" pads to "1234500000000000", giving "1234", "5000" and
        ' "0000".
        hDirPath = Mid$(ValHD, 1, 4)
        hRoleConfigEnd = Mid$(ValHD, 5, 4)
        hRoleConfigAbout = Mid$(ValHD, 9, 4)

        hDirPath = ShellHelper.fnScramble(hDirPath, 7531, 4)
        hRoleConfigEnd = ShellHelper.fnScramble(hRoleConfigEnd, 7351, 4)
        hRoleConfigAbout = ShellHelper.fnScramble(hRoleConfigAbout, 3571, 4)

        hRoleConfigReg = hDirPath
        hRoleConfigTproMast = hRoleConfigEnd
        hRoleConfigTlboMast = hRoleConfigAbout

        Dim hWork_RegId1 As String
        Dim hWork_RoleConfigEnd As String
        Dim hWork_RoleConfigAbout As String

        ' The second stage keys each first-stage part with its CD slice, so the same CD key gives
        ' different activation codes on machines whose identifiers differ.
        hWork_RegId1 = ShellHelper.fnScramble(hDirPath, scdKey1)
        hWork_RoleConfigEnd = ShellHelper.fnScramble(hRoleConfigEnd, scdKey2)
        hWork_RoleConfigAbout = ShellHelper.fnScramble(hRoleConfigAbout, scdKey3)

        hRoleConfigTchiMast = hWork_RegId1
        hRoleConfigTadmMast = hWork_RoleConfigEnd
        hRoleConfigTroleMast = hWork_RoleConfigAbout

        ' If any expected part is empty, the method ends with no message and the form stays open.
        If (hRoleConfigTchiMast <> "") And (hRoleConfigTadmMast <> "") And (hRoleConfigTroleMast <> "") Then
            ' Under Option Compare Text these comparisons ignore case, so the ProperCase rewriting
            ' in the TextChanged handlers does not affect the match.
            If (hRoleConfigTchiMast = Me.Act1Box.Text) And (hRoleConfigTadmMast = Me.Act2Box.Text) And (hRoleConfigTroleMast = Me.Act3Box.Text) Then
                ' Resetting this lets the Me.Close below run the env_config cleanup when the form
                ' was opened with type 1 or 2.
                hClose = False
                AppOptions.IsOptionOne = False
                ' The file is written before the flags are set, and it uses the field values
                ' assigned above.
                Call AC_makefile()
                Dim gtMaxJob As Integer = Val(CdKey1Box.Text)
                ' IsOptionEight is cleared before the tiers are chosen. The other flags are only
                ' ever set True here, so any earlier True values remain.
                AppOptions.IsOptionEight = False
                ' The tiers build on each other by first part: below 17 sets Three to Five; below
                ' 33, 49 and 53 add Six and Seven; below 57 adds Eight; below 61 adds Nine; below
                ' 125 adds Ten. From the OK handler only the first two branches are reached. For
                ' example, "20" sets Three to Seven.
                If (gtMaxJob < 17) Then
                    AppOptions.IsOptionThree = True
                    AppOptions.IsOptionFour = True
                    AppOptions.IsOptionFive = True
                ElseIf (gtMaxJob < 33) Then
                    AppOptions.IsOptionThree = True
                    AppOptions.IsOptionFour = True
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = True
                ElseIf (gtMaxJob < 49) Then
                    AppOptions.IsOptionThree = True
                    AppOptions.IsOptionFour = True
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = True
                ElseIf (gtMaxJob < 53) Then
                    AppOptions.IsOptionThree = True
                    AppOptions.IsOptionFour = True
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = True
                ElseIf (gtMaxJob < 57) Then
                    AppOptions.IsOptionThree = True
                    AppOptions.IsOptionFour = True
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = True
                    AppOptions.IsOptionEight = True
                ElseIf (gtMaxJob < 61) Then
                    AppOptions.IsOptionThree = True
                    AppOptions.IsOptionFour = True
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = True
                    AppOptions.IsOptionEight = True
                    AppOptions.IsOptionNine = True
                ElseIf (gtMaxJob < 125) Then
                    AppOptions.IsOptionThree = True
                    AppOptions.IsOptionFour = True
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = True
                    AppOptions.IsOptionEight = True
                    AppOptions.IsOptionNine = True
                    AppOptions.IsOptionTen = True
                End If
                ' Closing raises FormClosing, where hClose is now False.
                Me.Close()
            Else
                ' On a mismatch the form stays open with focus on the first activation box, and
                ' hClose stays True.
                ShellHelper._toolTip.ShowBallonMsg(Me.Act1Box, "개인정보 등록정보", "설치확인 코드가 잘못되었습니다." & vbCrLf & "인터넷 등록정보에 있는 등록번호를 정입력 해주세요.", 15000, ToolTipIcon.Warning)
                Me.Act1Box.Focus()
            End If
        End If
    End Function

    ''' <summary>
    ''' Uses the same identifier split and first stage as getHScramble. The second stage uses
    ''' fnScrambleXBRL, the file is written by AC_makefileXBRL, and a different tier table applies.
    ''' </summary>
    Public Function getHScrambleXBRL(ByVal scdKey1 As String, ByVal scdKey2 As String, ByVal scdKey3 As String)
        '하드디스크 byte 바이트 할당
        Dim ValHD As String = Me.makeString16Charlong(Me.RegIdBox.Text)

        hDirPath = Mid$(ValHD, 1, 4)
        hRoleConfigEnd = Mid$(ValHD, 5, 4)
        hRoleConfigAbout = Mid$(ValHD, 9, 4)

        hDirPath = ShellHelper.fnScramble(hDirPath, 7531, 4)
        hRoleConfigEnd = ShellHelper.fnScramble(hRoleConfigEnd, 7351, 4)
        hRoleConfigAbout = ShellHelper.fnScramble(hRoleConfigAbout, 3571, 4)

        hRoleConfigReg = hDirPath
        hRoleConfigTproMast = hRoleConfigEnd
        hRoleConfigTlboMast = hRoleConfigAbout

        Dim hWork_RegId1 As String
        Dim hWork_RoleConfigEnd As String
        Dim hWork_RoleConfigAbout As String

        hWork_RegId1 = ShellHelper.fnScrambleXBRL(hDirPath, scdKey1)
        hWork_RoleConfigEnd = ShellHelper.fnScrambleXBRL(hRoleConfigEnd, scdKey2)
        hWork_RoleConfigAbout = ShellHelper.fnScrambleXBRL(hRoleConfigAbout, scdKey3)

        hRoleConfigTchiMast = hWork_RegId1
        hRoleConfigTadmMast = hWork_RoleConfigEnd
        hRoleConfigTroleMast = hWork_RoleConfigAbout

        If (hRoleConfigTchiMast <> "") And (hRoleConfigTadmMast <> "") And (hRoleConfigTroleMast <> "") Then
            If (hRoleConfigTchiMast = Me.Act1Box.Text) And (hRoleConfigTadmMast = Me.Act2Box.Text) And (hRoleConfigTroleMast = Me.Act3Box.Text) Then
                hClose = False
                AppOptions.IsOptionOne = False
                Call AC_makefileXBRL()
                Dim gtMaxJob As Integer = Val(CdKey1Box.Text)
                AppOptions.IsOptionEight = False
                ' These tiers work on first parts below 32: below 12, 20 and 28 set Three to Seven
                ' plus Eleven, and below 16, 24 and 32 also set Eight. When called from
                ' btn_OK_Click the first part is 33–72, so no branch matches and only IsOptionOne
                ' and IsOptionEight are cleared.
                If (gtMaxJob < 12) Then
                    AppOptions.IsOptionThree = True
                    AppOptions.IsOptionFour = True
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = True
                    AppOptions.IsOptionEleven = True
                ElseIf (gtMaxJob < 16) Then
                    AppOptions.IsOptionThree = True
                    AppOptions.IsOptionFour = True
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = True
                    AppOptions.IsOptionEight = True
                    AppOptions.IsOptionEleven = True
                ElseIf (gtMaxJob < 20) Then
                    AppOptions.IsOptionThree = True
                    AppOptions.IsOptionFour = True
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = True
                    AppOptions.IsOptionEleven = True
                ElseIf (gtMaxJob < 24) Then
                    AppOptions.IsOptionThree = True
                    AppOptions.IsOptionFour = True
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = True
                    AppOptions.IsOptionEight = True
                    AppOptions.IsOptionEleven = True
                ElseIf (gtMaxJob < 28) Then
                    AppOptions.IsOptionThree = True
                    AppOptions.IsOptionFour = True
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = True
                    AppOptions.IsOptionEleven = True
                ElseIf (gtMaxJob < 32) Then
                    AppOptions.IsOptionThree = True
                    AppOptions.IsOptionFour = True
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = True
                    AppOptions.IsOptionEight = True
                    AppOptions.IsOptionEleven = True
                End If
                Me.Close()
            Else
                ShellHelper._toolTip.ShowBallonMsg(Me.Act1Box, "개인정보 등록정보", "설치확인 코드가 잘못되었습니다." & vbCrLf & "인터넷 등록정보에 있는 등록번호를 정입력 해주세요.", 15000, ToolTipIcon.Warning)
                Me.Act1Box.Focus()
            End If
        End If
    End Function

    ''' <summary>
    ''' Replaces regkey.dat beside the executable with three lines, each joined by "-": the CD key
    ''' parts, the first-stage identifier parts, and the activation parts.
    ''' </summary>
    Private Sub AC_makefile()
        Dim ts As Scripting.TextStream
        Dim fso As Scripting.FileSystemObject
        Dim strPath As String
        fso = New Scripting.FileSystemObject
        strPath = Application.StartupPath & "\regkey.dat"
        If fso.FileExists(strPath) Then
            Try
                ' A failed delete is ignored, because the overwrite flag on CreateTextFile below
                ' also replaces an existing file.
                fso.DeleteFile(strPath, True)
            Catch ex As Exception
            End Try
        End If
        ' Overwrite True, unicode False, so the file is written as ANSI text; a failure here
        ' propagates to the caller.
        ts = fso.CreateTextFile(strPath, True, False)
        ts.WriteLine(Me.CdKey1Box.Text & "-" & Me.CdKey2Box.Text & "-" & Me.CdKey3Box.Text)
        ts.WriteLine(hDirPath & "-" & hRoleConfigEnd & "-" & hRoleConfigAbout)
        ts.WriteLine(Me.Act1Box.Text & "-" & Me.Act2Box.Text & "-" & Me.Act3Box.Text)
        ts.Close()
        ts = Nothing
        fso = Nothing
    End Sub

    ''' <summary>
    ''' Writes the same regkey.dat as AC_makefile. Then, if the startup folder's parent holds
    ''' Config\License without setup.txt, it writes today's date as yyyyMMdd there and copies
    ''' regkey.dat alongside. An existing setup.txt means later registrations skip both steps.
    ''' </summary>
    Private Sub AC_makefileXBRL()
        Dim ts As Scripting.TextStream
        Dim fso As Scripting.FileSystemObject
        Dim strPath As String
        Dim strParent As String
        fso = New Scripting.FileSystemObject
        strPath = Application.StartupPath & "\regkey.dat"
        If fso.FileExists(strPath) Then
            Try
                fso.DeleteFile(strPath, True)
            Catch ex As Exception
            End Try
        End If
        ts = fso.CreateTextFile(strPath, True, False)
        ts.WriteLine(Me.CdKey1Box.Text & "-" & Me.CdKey2Box.Text & "-" & Me.CdKey3Box.Text)
        ts.WriteLine(hDirPath & "-" & hRoleConfigEnd & "-" & hRoleConfigAbout)
        ts.WriteLine(Me.Act1Box.Text & "-" & Me.Act2Box.Text & "-" & Me.Act3Box.Text)
        ts.Close()
        ts = Nothing
        fso = Nothing
        strParent = ""
        ' Cuts the startup path at its last backslash to get the parent folder.
        strParent = Application.StartupPath.Substring(0, Application.StartupPath.LastIndexOf("\"))
        If System.IO.Directory.Exists(strParent & "\Config") Then
            If System.IO.Directory.Exists(strParent & "\Config\License") Then
                If Not System.IO.File.Exists(strParent & "\Config\License\setup.txt") Then
                    Try
                        System.IO.File.WriteAllText(strParent & "\Config\License\setup.txt", DateTime.Today.ToString("yyyyMMdd"))
                        ' Errors from either write are swallowed, so setup.txt may exist without
                        ' the copied regkey.dat.
                        System.IO.File.Copy(Application.StartupPath & "\regkey.dat", strParent & "\Config\License\regkey.dat", True)
                    Catch ex As Exception
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Right-pads with '0' to 16 characters or truncates to 16. Examples: "AB12" becomes
    ''' "AB12000000000000", and an empty string becomes sixteen zeros.
    ''' </summary>
    Public Function makeString16Charlong(ByVal strValue1 As String) As String
        Dim strPad As String = "0000000000000000"
        If Len(strValue1) < 16 Then
            makeString16Charlong = strValue1 & Strings.Left(strPad, 16 - Len(strValue1))
        Else
            makeString16Charlong = Strings.Left(strValue1, 16)
        End If
    End Function

    ''' <summary>
    ''' The DLL probe order depends on the OS. Windows 7, 8 and 10 try Disk.dll, then HDisk.dll,
    ''' then hdserial.dll; other systems try HDisk.dll first. The first file found is used, and if
    ''' its call throws, Load exits with RegIdBox left empty, which later pads to all zeros.
    ''' </summary>
    Private Sub frm_Regsit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim gClt As String
        gClt = ShellHelper.fnOsType()
        If (gClt = "Windows 7") Or (gClt = "Windows 8") Or (gClt = "Windows 10") Then
            If System.IO.File.Exists(Application.StartupPath & "\Disk.dll") Then
                Try
                    Dim oDiskkey As New DllHardDiskNumber.HardDiskNumber
                    ' Only the Disk.dll result goes through fnTextToNumber. The DLL is queried
                    ' twice, once for each target.
                    AppOptions.StatusText = fnTextToNumber(UCase(Trim(oDiskkey.getHardDiskNumber)))
                    Me.RegIdBox.Text = fnTextToNumber(UCase(Trim(oDiskkey.getHardDiskNumber)))

                Catch ex As Exception
                    Exit Sub
                End Try
            ElseIf System.IO.File.Exists(Application.StartupPath & "\HDisk.dll") Then
                Try
                    AppOptions.StatusText = GetHardDiskId
                    Me.RegIdBox.Text = GetHardDiskId
                Catch ex As Exception
                    Exit Sub
                End Try
            ElseIf System.IO.File.Exists(Application.StartupPath & "\hdserial.dll") Then

                Try
                    ' The single drive letter "C" is passed to the checker.
                    Dim aKey(0) As String : aKey(0) = "C"
                    Dim objLicChk = New Express.BasicAuth(aKey)
                    Me.RegIdBox.Text = objLicChk.getHashType()
                    AppOptions.StatusText = objLicChk.getHashType()
                Catch ex As Exception
                    Exit Sub
                End Try
            End If
        Else
            If System.IO.File.Exists(Application.StartupPath & "\HDisk.dll") Then
                Try
                    AppOptions.StatusText = GetHardDiskId
                    Me.RegIdBox.Text = GetHardDiskId
                Catch ex As Exception
                    Exit Sub
                End Try
            ElseIf System.IO.File.Exists(Application.StartupPath & "\Disk.dll") Then
                Try
                    Dim oDiskkey As New DllHardDiskNumber.HardDiskNumber
                    AppOptions.StatusText = fnTextToNumber(UCase(Trim(oDiskkey.getHardDiskNumber)))
                    Me.RegIdBox.Text = fnTextToNumber(UCase(Trim(oDiskkey.getHardDiskNumber)))

                Catch ex As Exception
                    Exit Sub
                End Try
            ElseIf System.IO.File.Exists(Application.StartupPath & "\hdserial.dll") Then

                Try
                    Dim aKey(0) As String : aKey(0) = "C"
                    Dim objLicChk = New Express.BasicAuth(aKey)
                    Me.RegIdBox.Text = objLicChk.getHashType()
                    AppOptions.StatusText = objLicChk.getHashType()
                Catch ex As Exception
                    Exit Sub
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pads to 16 characters. Then, for each position from 6 on, it replaces every occurrence of
    ''' that character across the whole string, including positions 1–5, with getNumber's result as
    ''' text. A two-digit result lengthens the string. The loop bound is fixed at the start, so
    ''' characters pushed past position 16 are not visited.
    ''' </summary>
    Public Function fnTextToNumber(ByVal strText As String) As String
        strText = makeString16Charlong(strText)
        For i As Integer = 6 To Len(strText)
            strText = Replace(strText, Mid(strText, i, 1), getNumber(Mid(strText, i, 1)))
        Next

        Return strText
    End Function

    ''' <summary>
    ''' Characters not matched by the listed cases go through Val: a digit returns its own value and
    ''' a letter returns 0.
    ''' </summary>
    Public Function getNumber(ByVal strChr As String) As Integer
        Select Case strChr
            Case ""
                getNumber = 0
            Case ""
                getNumber = 1
            Case ""
                getNumber = 2
            Case ""
                getNumber = 3
            Case ""
                getNumber = 4
            Case ""
                getNumber = 5
            Case ""
                getNumber = 6
            Case ""
                getNumber = 7
            Case ""
                getNumber = 8
            Case ""
                getNumber = 9
            Case ""
                getNumber = 65
            Case ""
                getNumber = 66
            Case ""
                getNumber = 67
            Case ""
                getNumber = 68
            Case ""
                getNumber = 69
            Case ""
                getNumber = 70
            Case ""
                getNumber = 71
            Case ""
                getNumber = 72
            Case ""
                getNumber = 73
            Case ""
                getNumber = 74
            Case ""
                getNumber = 75
            Case ""
                getNumber = 76
            Case ""
                getNumber = 77
            Case ""
                getNumber = 78
            Case ""
                getNumber = 79
            Case ""
                getNumber = 80
            Case Else
                getNumber = Val(strChr)
        End Select
    End Function

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Close raises FormClosing with whatever hClose holds; Dispose then releases the form.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub txt_CDKey1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CdKey1Box.TextChanged
        ' Moves to the next box once four characters are typed, matching MaxLength 4.
        If Me.CdKey1Box.Text.Length = 4 Then
            Me.CdKey2Box.Focus()
        End If
    End Sub

    Private Sub txt_CDKey2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CdKey2Box.TextChanged
        ' The proper-cased text is what AC_makefile saves, and it also feeds makeString16Charlong
        ' for the slice. It advances at five characters, matching MaxLength 5.
        Me.CdKey2Box.Text = StrConv(Me.CdKey2Box.Text, VbStrConv.ProperCase)
        If Me.CdKey2Box.Text.Length = 5 Then
            Me.CdKey3Box.Focus()
        End If
    End Sub

    Private Sub txt_ACT1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Act1Box.TextChanged
        ' Same rewrite and advance as CdKey2Box, at four characters for the activation parts.
        Me.Act1Box.Text = StrConv(Me.Act1Box.Text, VbStrConv.ProperCase)
        If Me.Act1Box.Text.Length = 4 Then
            Me.Act2Box.Focus()
        End If
    End Sub

    Private Sub txt_ACT2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Act2Box.TextChanged
        Me.Act2Box.Text = StrConv(Me.Act2Box.Text, VbStrConv.ProperCase)
        If Me.Act2Box.Text.Length = 4 Then
            Me.Act3Box.Focus()
        End If
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Cancel marks IsOptionTwo and clears hClose, so closing with open type 1 or 2 shuts down
        ' env_config processes.
        AppOptions.IsOptionTwo = True
        hClose = False
        Me.Close()
    End Sub

    Private Sub btn_checkold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckOldButton.Click

    End Sub
End Class
End Namespace
