Option Compare Text

Imports System.IO
Imports DllHardDiskNumber
Imports Globals

Namespace Brasatia.Web.WebUtil23AC
''' <summary>
''' Form that fills TxtRegId with a machine identifier on load and, when OK is pressed, checks the
''' typed CD key and activation code against values derived from that identifier. A match writes the
''' licence files, sets the AppOptions feature flags by CD key range and closes the form; a mismatch
''' shows a balloon warning and leaves the form open.
''' </summary>
Public Class frm_RegistrationMU
    Dim fso As New Scripting.FileSystemObject

    'Parts of the registration ID and the check values derived from them
    Dim scdKey_1 As String
    ''' <summary>
    ''' With scdKey_1, these hold the three padded registration ID segments after encoding;
    ''' CheckClose and ScreenCount write them to Datxt.txt, so a getHScramble method must fill them
    ''' first.
    ''' </summary>
    Dim scdKey_2 As String
    Dim scdKey_3 As String

    ''' <summary>
    ''' Copies of the encoded segments, assigned alongside scdKey_1 to scdKey_3.
    ''' </summary>
    Dim scdKey11 As String
    Dim scdKey22 As String
    Dim scdKey33 As String

    ''' <summary>
    ''' Expected activation code parts; all three must be non-empty and equal TxtAct1 to TxtAct3.
    ''' Under Option Compare Text that equality ignores case.
    ''' </summary>
    Dim strCheck1 As String
    Dim strCheck2 As String
    Dim strCheck3 As String

    ''' <summary>
    ''' Set at the start of every OK click, before any validation, so once OK has been pressed the
    ''' FormClosing handler no longer ends processes.
    ''' </summary>
    Dim bolClose As Boolean = False
    ''' <summary>
    ''' Set through SendOption; only the value 1 makes closing without OK end the FG40WEB processes.
    ''' </summary>
    Dim intOpenType As Integer = 0

    ''' <summary>
    ''' Returns a Long, which the Load handler converts to text when it stores it in
    ''' AppOptions.StatusText and TxtRegId. Load picks this branch by the presence of encrypt.dll,
    ''' but the call goes to HDisk.dll as declared here.
    ''' </summary>
    Public Declare Function GetHardDiskId Lib "HDisk.dll" () As Long

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Form Events"
    ''' <summary>
    ''' Call before the form closes, since FormClosing reads intOpenType.
    ''' </summary>
    Public Sub SendOption(ByVal openType As Integer)
        intOpenType = openType
    End Sub
    ''' <summary>
    ''' Runs for the Close button, the title bar and the Me.Close calls after a match. When opened
    ''' with type 1 and OK was never pressed, every process named FG40WEB is asked to close its main
    ''' window; any that has not exited is killed. All errors are swallowed.
    ''' </summary>
    Private Sub frm_RegistrationMU_Close(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If intOpenType = 1 Then
            If bolClose = False Then
                Try
                    Dim myProcesses() As System.Diagnostics.Process
                    myProcesses = System.Diagnostics.Process.GetProcessesByName("FG40WEB")
                    Dim myProcess As System.Diagnostics.Process
                    For Each myProcess In myProcesses
                        ' HasExited is checked at once, without waiting, so a process still
                        ' handling the close request is killed.
                        Dim test As Boolean = myProcess.CloseMainWindow()
                        If myProcess.HasExited = False Then
                            myProcess.Kill()
                        End If
                    Next
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Validates the input, encodes the three CD key boxes with a scheme chosen by the numeric
    ''' value of TxtCdKey1, and passes them to the matching getHScramble method, which does the
    ''' comparison.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        bolClose = True
        Dim scdKey1 As String
        Dim scdKey2 As String
        Dim scdKey3 As String
        ' CD key boxes only need to be non-empty. TxtAct1 needs at least three characters, and
        ' TxtAct2 and TxtAct3 are not checked here.
        If TxtCdKey1.Text.Length = 0 Or TxtCdKey2.Text.Length = 0 Or TxtCdKey3.Text.Length = 0 Then
            ShellHelper._toolTip.ShowBallonMsg(Me.TxtCdKey1, "User Registered Key.", "Enter User Registered Key.", 3000, ToolTipIcon.Warning)
            Me.TxtCdKey1.Focus()
            Exit Sub
        ElseIf TxtAct1.Text.Length = 0 Or TxtAct1.Text.Length = 1 Or TxtAct1.Text.Length = 2 Then
            ShellHelper._toolTip.ShowBallonMsg(Me.TxtAct1, "User Registered Key.", "Enter User Registered Key.", 3000, ToolTipIcon.Warning)
            Me.TxtAct1.Focus()
            Exit Sub
        End If
        ' Val of a blank or non-numeric box is 0. A value of 0, or one from 2000 up, matches no
        ' branch, so the click silently does nothing.
        If (Val(Me.TxtCdKey1.Text) >= 501) = True And (Val(Me.TxtCdKey1.Text) <= 999) = True Then
            scdKey1 = ShellHelper.fnPass(Me.TxtCdKey1.Text, 7, 373)
            scdKey2 = ShellHelper.fnPass(Me.TxtCdKey2.Text, 53, 341)
            ' The client count becomes a parameter of the third part. Val of an empty box gives 0.
            scdKey3 = ShellHelper.fnPass(Me.TxtCdKey3.Text, CInt(Val(Me.TxtNoOfClients.Text.Trim)), 667)
            Dim o = getHScrambleMultiuser(scdKey1, scdKey2, scdKey3)
        ElseIf (Val(Me.TxtCdKey1.Text) >= 1) = True And Val(Me.TxtCdKey1.Text) < 501 Then
            scdKey1 = ShellHelper.fnPas1(Me.TxtCdKey1.Text, 3, 13)
            scdKey2 = ShellHelper.fnPas1(Me.TxtCdKey2.Text, 7, 31)
            scdKey3 = ShellHelper.fnPas1(Me.TxtCdKey3.Text, 11, 43)
            ' Assigning the Integer 0 sets the text to "0".
            Me.TxtNoOfClients.Text = 0
            Dim o = getHScramble(scdKey1, scdKey2, scdKey3)
        ElseIf (Val(Me.TxtCdKey1.Text) >= 1000) = True And Val(Me.TxtCdKey1.Text) < 2000 Then
            scdKey1 = ShellHelper.fnPas1(Me.TxtCdKey1.Text, 3, 13)
            scdKey2 = ShellHelper.fnPas1(Me.TxtCdKey2.Text, 7, 31)
            ' Parameters come from the client count. For "5" the first is 5*10 = 50 and the second
            ' 100*5 = 500. A count of exactly 100 gives 1, and exactly 1000 gives 5.
            scdKey3 = ShellHelper.fnPas1(Me.TxtCdKey3.Text, IIf(Val(Me.TxtNoOfClients.Text) = 100, 1, Val(Me.TxtNoOfClients.Text) * 10), IIf(Val(Me.TxtNoOfClients.Text) = 1000, 5, 100 * Val(Me.TxtNoOfClients.Text)))
            Dim o = getHScramble(scdKey1, scdKey2, scdKey3)
        End If
    End Sub

    ''' <summary>
    ''' Multi-user check for keys 501 to 999: derives three reference parts from the registration
    ''' ID, combines each with the encoded CD key part, and compares the results with the typed
    ''' activation code.
    ''' </summary>
    Public Function getHScrambleMultiuser(ByVal scdKey1 As String, ByVal scdKey2 As String, ByVal scdKey3 As String)
        Dim scramBaseString As String
        Dim intCount As Integer
        Dim strValue As String
        Dim strValue2 As String
        Dim strValue3 As String

        ' The ID is padded or cut to 16 characters, so the split below always has input.
        scramBaseString = makeString16Charlong(Me.TxtRegId.Text)
        scdKey_1 = Mid(scramBaseString, 1, 5)
        scdKey_2 = Mid(scramBaseString, 6, 5)
        ' Mid(11, 7) reaches past the 16 characters, so this part holds characters 11 to 16, six
        ' in all. For ID "12345", padded to "123451234567890t", the parts are "12345", "12345" and
        ' "67890t".
        scdKey_3 = Mid(scramBaseString, 11, 7)

        scdKey_1 = ShellHelper.fnPass(scdKey_1, 3, 13)
        scdKey_2 = ShellHelper.fnPass(scdKey_2, 7, 31)
        ' The client count is folded into the third reference part, so the activation code is tied
        ' to that count.
        scdKey_3 = ShellHelper.fnPass(scdKey_3, CInt(Val(Me.TxtNoOfClients.Text.Trim)), 43)

        scdKey11 = scdKey_1
        scdKey22 = scdKey_2
        scdKey33 = scdKey_3

        ' Each encoded ID part is paired with the matching encoded CD key part from BtnOk_Click.
        strValue = ShellHelper.fnKeyRegistration(scdKey_1, scdKey1)
        strValue2 = ShellHelper.fnKeyRegistration(scdKey_2, scdKey2)
        strValue3 = ShellHelper.fnKeyRegistration(scdKey_3, scdKey3)

        strCheck1 = strValue
        strCheck2 = strValue2
        strCheck3 = strValue3

        ' If any derived part is empty, nothing is shown and the form stays open.
        If strCheck1 <> "" And strCheck2 <> "" And strCheck3 <> "" Then
            If strCheck1 = Me.TxtAct1.Text And strCheck2 = Me.TxtAct2.Text And strCheck3 = Me.TxtAct3.Text Then
                bolClose = True
                AppOptions.IsOptionOne = True
                ' Writes Datxt.txt from scdKey_1 to scdKey_3, which were set above.
                CheckClose()

                Dim Right3Byte As String = ""
                Try
                    ' Strings.Right returns the whole string when it is shorter than 3 characters.
                    Right3Byte = Strings.Right(Me.TxtRegId.Text.Trim, 3)
                Catch ex As Exception

                End Try

                ' Val turns an empty client box into 0.
                ShellHelper.createxml(Application.StartupPath, Val(Me.TxtNoOfClients.Text), Right3Byte)
                intCount = Val(Me.TxtCdKey1.Text)

                ' IsOptionEight is cleared first and only re-set by the 701–800, 801–900 and
                ' 901–999 ranges. IsOptionNine and IsOptionTen are only ever set to True here, so
                ' other ranges keep their earlier values.
                AppOptions.IsOptionEight = False
                If intCount >= 501 And intCount <= 550 Then
                    AppOptions.IsOptionThree = False
                    AppOptions.IsOptionFour = False
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = False
                    AppOptions.IsOptionSeven = False
                ElseIf intCount >= 551 And intCount <= 600 Then
                    AppOptions.IsOptionThree = False
                    AppOptions.IsOptionFour = False
                    AppOptions.IsOptionFive = False
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = False
                ElseIf intCount >= 601 And intCount <= 700 Then
                    AppOptions.IsOptionThree = False
                    AppOptions.IsOptionFour = False
                    AppOptions.IsOptionFive = False
                    AppOptions.IsOptionSix = False
                    AppOptions.IsOptionSeven = True
                ElseIf intCount >= 701 And intCount <= 800 Then
                    AppOptions.IsOptionThree = False
                    AppOptions.IsOptionFour = False
                    AppOptions.IsOptionFive = False
                    AppOptions.IsOptionSix = False
                    AppOptions.IsOptionSeven = False
                    AppOptions.IsOptionEight = True
                ElseIf intCount >= 801 And intCount <= 900 Then
                    AppOptions.IsOptionThree = False
                    AppOptions.IsOptionFour = False
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = False
                    AppOptions.IsOptionEight = True
                    AppOptions.IsOptionNine = True
                ElseIf intCount >= 901 And intCount <= 999 Then
                    AppOptions.IsOptionThree = False
                    AppOptions.IsOptionFour = False
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = False
                    AppOptions.IsOptionSeven = True
                    AppOptions.IsOptionEight = True
                    AppOptions.IsOptionNine = True
                    AppOptions.IsOptionTen = True
                End If
                ' bolClose is already True, so this close does not end any processes.
                Me.Close()
            Else
                ShellHelper._toolTip.ShowBallonMsg(Me.TxtAct1, "Registers Key.", "Enter Register Key.", 3000, ToolTipIcon.Warning)
                Me.TxtAct1.Focus()
            End If
        End If

    End Function
    ''' <summary>
    ''' Same comparison as getHScrambleMultiuser, but it uses fnPas1 and fnKeyRegistration1 with
    ''' fixed parameters, so the client count does not enter the reference parts. On a match it
    ''' calls ScreenCount instead of CheckClose.
    ''' </summary>
    Private Function getHScramble(ByVal scdKey1 As String, ByVal scdKey2 As String, ByVal scdKey3 As String)
        Dim scramBaseString As String
        Dim intCount As Integer
        Dim strValue As String
        Dim strValue2 As String
        Dim strValue3 As String

        scramBaseString = makeString16Charlong(Me.TxtRegId.Text)
        scdKey_1 = Mid(scramBaseString, 1, 5)
        scdKey_2 = Mid(scramBaseString, 6, 5)
        scdKey_3 = Mid(scramBaseString, 11, 7)

        scdKey_1 = ShellHelper.fnPas1(scdKey_1, 3, 13)
        scdKey_2 = ShellHelper.fnPas1(scdKey_2, 7, 31)
        scdKey_3 = ShellHelper.fnPas1(scdKey_3, 11, 43)

        scdKey11 = scdKey_1
        scdKey22 = scdKey_2
        scdKey33 = scdKey_3

        ' The encoded ID parts pair with CD key parts from BtnOk_Click, encoded with fnPas1
        ' (3,13), (7,31) and a third pair that depends on the branch.
        strValue = ShellHelper.fnKeyRegistration1(scdKey_1, scdKey1)
        strValue2 = ShellHelper.fnKeyRegistration1(scdKey_2, scdKey2)
        strValue3 = ShellHelper.fnKeyRegistration1(scdKey_3, scdKey3)

        strCheck1 = strValue
        strCheck2 = strValue2
        strCheck3 = strValue3

        If strCheck1 <> "" And strCheck2 <> "" And strCheck3 <> "" Then
            If strCheck1 = Me.TxtAct1.Text And strCheck2 = Me.TxtAct2.Text And strCheck3 = Me.TxtAct3.Text Then
                bolClose = True
                AppOptions.IsOptionOne = True

                Dim Right3Byte As String = ""
                Try
                    Right3Byte = Strings.Right(Me.TxtRegId.Text.Trim, 3)
                Catch ex As Exception

                End Try

                ShellHelper.createxml(Application.StartupPath, Val(Me.TxtNoOfClients.Text), Right3Byte)
                ' Runs after createxml. It copies GpsCode.xml out of the startup folder along with
                ' Datxt.txt.
                ScreenCount()
                intCount = Val(Me.TxtCdKey1.Text)

                AppOptions.IsOptionEight = False
                ' Keys 1 to 500 get IsOptionThree. Keys 501–550 and 601–700 also set Eight and
                ' Eleven. Keys 1000 and up match no range.
                If intCount >= 1 And intCount < 501 Then
                    AppOptions.IsOptionThree = True
                    AppOptions.IsOptionFour = False
                    AppOptions.IsOptionFive = False
                    AppOptions.IsOptionSix = False
                    AppOptions.IsOptionSeven = False
                    AppOptions.IsOptionEleven = False
                ElseIf intCount >= 501 And intCount < 551 Then
                    AppOptions.IsOptionThree = False
                    AppOptions.IsOptionFour = False
                    AppOptions.IsOptionFive = True
                    AppOptions.IsOptionSix = False
                    AppOptions.IsOptionSeven = False
                    AppOptions.IsOptionEight = True
                    AppOptions.IsOptionEleven = True
                ElseIf intCount >= 551 And intCount < 601 Then
                    AppOptions.IsOptionThree = False
                    AppOptions.IsOptionFour = False
                    AppOptions.IsOptionFive = False
                    AppOptions.IsOptionSix = True
                    AppOptions.IsOptionSeven = False
                    AppOptions.IsOptionEleven = False
                ElseIf intCount >= 601 And intCount < 701 Then
                    AppOptions.IsOptionThree = False
                    AppOptions.IsOptionFour = False
                    AppOptions.IsOptionFive = False
                    AppOptions.IsOptionSix = False
                    AppOptions.IsOptionSeven = True
                    AppOptions.IsOptionEight = True
                    AppOptions.IsOptionEleven = True
                End If
                ' The IsOptionEleven value set above changes the order of identifier sources the
                ' next time this form loads.
                Me.Close()
            Else
                ShellHelper._toolTip.ShowBallonMsg(Me.TxtAct1, "Registers Key.", "Enter Register Key.", 3000, ToolTipIcon.Warning)
                Me.TxtAct1.Focus()
            End If
        End If

    End Function

    ''' <summary>
    ''' Rewrites Datxt.txt in the startup folder with three comma-separated lines: the CD key parts,
    ''' the encoded ID parts, then the activation code parts.
    ''' </summary>
    Private Sub CheckClose()

        Dim fso1 As New Scripting.FileSystemObject
        Dim strFilename As String = Application.StartupPath & "\Datxt.txt"
        If fso1.FileExists(strFilename) Then
            Try
                ' A failed delete is ignored; CreateTextFile is then asked to overwrite.
                fso1.DeleteFile(strFilename, True)

            Catch ex As Exception

            End Try

        End If

        ' The second True asks the Scripting runtime for a Unicode (UTF-16) file rather than ANSI.
        Dim ts As Scripting.TextStream = fso1.CreateTextFile(strFilename, True, True)
        ts.WriteLine(TxtCdKey1.Text & "," & TxtCdKey2.Text & "," & TxtCdKey3.Text)
        ts.WriteLine(scdKey_1 & "," & scdKey_2 & "," & scdKey_3)
        ts.WriteLine(Me.TxtAct1.Text & "," & Me.TxtAct2.Text & "," & Me.TxtAct3.Text)

        ts.Close()
        ts = Nothing
        fso1 = Nothing

    End Sub
    ''' <summary>
    ''' Writes the same Datxt.txt as CheckClose, then copies the licence files to a sibling folder
    ''' once.
    ''' </summary>
    Private Sub ScreenCount()
        Dim fso1 As New Scripting.FileSystemObject
        Dim strFilename As String = Application.StartupPath & "\Datxt.txt"
        If fso1.FileExists(strFilename) Then
            Try
                fso1.DeleteFile(strFilename, True)
            Catch ex As Exception

            End Try

        End If

        Dim ts As Scripting.TextStream = fso1.CreateTextFile(strFilename, True, True)
        ts.WriteLine(TxtCdKey1.Text & "," & TxtCdKey2.Text & "," & TxtCdKey3.Text)
        ts.WriteLine(scdKey_1 & "," & scdKey_2 & "," & scdKey_3)
        ts.WriteLine(Me.TxtAct1.Text & "," & Me.TxtAct2.Text & "," & Me.TxtAct3.Text)

        ts.Close()
        ts = Nothing
        fso1 = Nothing

        Dim userpath As String = ""
        ' Drops the last folder and the trailing backslash. For a startup path of C:\Prog\Web this
        ' gives C:\Prog, so the folder tested below is C:\ProgWindows8, with no separator.
        userpath = Application.StartupPath.Substring(0, Application.StartupPath.LastIndexOf("\"))

        If Directory.Exists(userpath & "Windows8") Then
            If Directory.Exists(userpath & "Windows8\Web") Then
                ' RegDate.txt marks the copy as done. If the date is written but a copy then
                ' fails, later runs skip the copies too.
                If Not File.Exists(userpath & "Windows8\Web\RegDate.txt") Then
                    Try
                        ' Today's date is written in dd/MMM/yyyy form. Both copies overwrite
                        ' existing files.
                        File.WriteAllText(userpath & "Windows8\Web\RegDate.txt", DateTime.Today.ToString("dd/MMM/yyyy"))
                        File.Copy(Application.StartupPath & "\Datxt.txt", userpath & "Windows8\Web\Datxt.txt", True)
                        File.Copy(Application.StartupPath & "\GpsCode.xml", userpath & "Windows8\Web\GpsCode.xml", True)
                    Catch ex As Exception

                    End Try
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Returns exactly 16 characters. A short ID gets the start of standStr appended, so "12345"
    ''' becomes "123451234567890t"; a longer one is cut to its first 16 characters.
    ''' </summary>
    Public Function makeString16Charlong(ByVal strValue1 As String) As String
        Dim retString As String
        Dim standStr As String

        standStr = "1234567890tralalala"

        If Len(strValue1) < 16 Then
            retString = strValue1 & Strings.Left(standStr, 16 - Len(strValue1))
        Else
            retString = Strings.Left(strValue1, 16)
        End If
        makeString16Charlong = retString
    End Function

#End Region

    ''' <summary>
    ''' Fills TxtRegId and AppOptions.StatusText from the first identifier source whose file exists
    ''' in the startup folder. Only that source is tried; if it throws, the ID stays empty and every
    ''' derived part then comes from the padding alone.
    ''' </summary>
    Private Sub frm_RegistrationMU_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' When IsOptionEleven is set, the order is encrypt.dll, then BIOSSerial.dll, then
        ' WMIC.vbs.
        If AppOptions.IsOptionEleven = True Then
            If File.Exists(System.Windows.Forms.Application.StartupPath & "\encrypt.dll") Then
                Try
                    AppOptions.StatusText = GetHardDiskId()
                    Me.TxtRegId.Text = AppOptions.StatusText
                Catch ex As Exception

                End Try
            ElseIf File.Exists(System.Windows.Forms.Application.StartupPath & "\BIOSSerial.dll") Then
                Try
                    Dim obj As New DllHardDiskNumber.HardDiskNumber
                    ' The hard disk number is trimmed and upper-cased before fnTextToNumber turns
                    ' its letters into digits.
                    AppOptions.StatusText = fnTextToNumber(UCase$(Trim(obj.getHardDiskNumber())))
                    Me.TxtRegId.Text = AppOptions.StatusText
                Catch ex As Exception

                End Try
            ElseIf File.Exists(System.Windows.Forms.Application.StartupPath & "\WMIC.vbs") Then
                Try
                    ' Only the result of getHashType is used as the ID.
                    Dim WMIC As String() = {"Script:WMIC.vbs"}
                    Dim clsBasicAuth = New Express.BasicAuth(WMIC) ' create class object
                    AppOptions.StatusText = clsBasicAuth.getHashType()
                    Me.TxtRegId.Text = AppOptions.StatusText
                Catch ex As Exception

                End Try
            End If
        Else
            ' Under Option Compare Text the edition names below match regardless of case. XP, 2003
            ' and Vista try BIOSSerial.dll first; other editions try encrypt.dll first.
            Dim strWin As String = ShellHelper.fnWindowsEdition()
            If strWin = "Windows XP" Or strWin = "Windows 2003" Or strWin = "Windows Vista" Then
                If File.Exists(System.Windows.Forms.Application.StartupPath & "\BIOSSerial.dll") Then
                    Try
                        Dim obj As New DllHardDiskNumber.HardDiskNumber
                        AppOptions.StatusText = fnTextToNumber(UCase$(Trim(obj.getHardDiskNumber())))
                        ' The source is queried a second time for the text box, so both values
                        ' match only if it returns the same number twice.
                        Me.TxtRegId.Text = fnTextToNumber(UCase$(Trim(obj.getHardDiskNumber())))
                    Catch ex As Exception

                    End Try
                ElseIf File.Exists(System.Windows.Forms.Application.StartupPath & "\encrypt.dll") Then
                    Try
                        AppOptions.StatusText = GetHardDiskId()
                        Me.TxtRegId.Text = GetHardDiskId()
                    Catch ex As Exception

                    End Try
                ElseIf File.Exists(System.Windows.Forms.Application.StartupPath & "\WMIC.vbs") Then
                    Try
                        Dim WMIC As String() = {"Script:WMIC.vbs"}
                        Dim clsBasicAuth = New Express.BasicAuth(WMIC) ' create class object
                        Me.TxtRegId.Text = clsBasicAuth.getHashType()
                        AppOptions.StatusText = clsBasicAuth.getHashType()
                    Catch ex As Exception

                    End Try

                End If
            Else
                If File.Exists(System.Windows.Forms.Application.StartupPath & "\encrypt.dll") Then
                    Try
                        AppOptions.StatusText = GetHardDiskId()
                        Me.TxtRegId.Text = GetHardDiskId()
                    Catch ex As Exception

                    End Try
                ElseIf File.Exists(System.Windows.Forms.Application.StartupPath & "\BIOSSerial.dll") Then
                    Try
                        Dim obj As New DllHardDiskNumber.HardDiskNumber
                        AppOptions.StatusText = fnTextToNumber(UCase$(Trim(obj.getHardDiskNumber())))
                        Me.TxtRegId.Text = fnTextToNumber(UCase$(Trim(obj.getHardDiskNumber())))
                    Catch ex As Exception

                    End Try
                ElseIf File.Exists(System.Windows.Forms.Application.StartupPath & "\WMIC.vbs") Then
                    Try
                        Dim WMIC As String() = {"Script:WMIC.vbs"}
                        Dim clsBasicAuth = New Express.BasicAuth(WMIC) ' create class object
                        Me.TxtRegId.Text = clsBasicAuth.getHashType()
                        AppOptions.StatusText = clsBasicAuth.getHashType()
                    Catch ex As Exception

                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pads the text to 16 characters, then walks positions 1 to 16, replacing every occurrence of
    ''' the character found there with its getNumber value. Two-digit values lengthen the string, so
    ''' later positions shift. For "AB12345678901234", A becomes 10, then B (now at position 3)
    ''' becomes 11, giving "101112345678901234". Letters pushed past position 16 are never
    ''' converted.
    ''' </summary>
    Public Function fnTextToNumber(ByVal strText As String) As String
        Dim i As Integer

        strText = makeString16Charlong(strText)
        ' The upper bound is evaluated once, so the loop always stops at position 16 even as the
        ' string grows.
        For i = 1 To Len(strText)
            strText = Replace(strText, Mid(strText, i, 1), getNumber(Mid(strText, i, 1)))
        Next
        fnTextToNumber = strText

    End Function

    ''' <summary>
    ''' Maps A to Z onto 10 to 35 and digits onto themselves. Under Option Compare Text, lower-case
    ''' letters map the same way.
    ''' </summary>
    Public Function getNumber(ByVal strChr As String) As Integer
        Dim retValue As Integer

        Select Case strChr
            Case "A"
                retValue = 10
            Case "B"
                retValue = 11
            Case "C"
                retValue = 12
            Case "D"
                retValue = 13
            Case "E"
                retValue = 14
            Case "F"
                retValue = 15
            Case "G"
                retValue = 16
            Case "H"
                retValue = 17
            Case "I"
                retValue = 18
            Case "J"
                retValue = 19
            Case "K"
                retValue = 20
            Case "L"
                retValue = 21
            Case "M"
                retValue = 22
            Case "N"
                retValue = 23
            Case "O"
                retValue = 24
            Case "P"
                retValue = 25
            Case "Q"
                retValue = 26
            Case "R"
                retValue = 27
            Case "S"
                retValue = 28
            Case "T"
                retValue = 29
            Case "U"
                retValue = 30
            Case "V"
                retValue = 31
            Case "W"
                retValue = 32
            Case "X"
                retValue = 33
            Case "Y"
                retValue = 34
            Case "Z"
                retValue = 35
            ' Any character that is not a letter or digit gives Val = 0.
            Case Else
                retValue = Val(strChr)
        End Select
        Return retValue
    End Function

    ''' <summary>
    ''' Closing here raises FormClosing with bolClose still False unless OK was pressed earlier.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub TxtCdKey1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCdKey1.TextChanged
        ' Moves on after four characters, the box's MaxLength.
        If TxtCdKey1.Text.Length = 4 Then
            Me.TxtCdKey2.Focus()
        End If
    End Sub

    Private Sub TxtCdKey2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCdKey2.TextChanged

        ' Upper-cases on every change. Focus moves after three characters, although MaxLength
        ' allows four.
        Me.TxtCdKey2.Text = StrConv(Me.TxtCdKey2.Text, Microsoft.VisualBasic.VbStrConv.Uppercase)
        If TxtCdKey2.Text.Length = 3 Then
            Me.TxtCdKey3.Focus()
        End If
    End Sub

    Private Sub TxtCdKey3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCdKey3.TextChanged

    End Sub

    Private Sub TxtAct1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAct1.TextChanged
        ' TxtAct1 advances after three characters; BtnOk_Click rejects anything shorter.
        TxtAct1.Text = StrConv(Me.TxtAct1.Text, Microsoft.VisualBasic.VbStrConv.Uppercase)
        If TxtAct1.Text.Length = 3 Then
            Me.TxtAct2.Focus()
        End If
    End Sub

    Private Sub TxtAct2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAct2.TextChanged
        Me.TxtAct2.Text = StrConv(Me.TxtAct2.Text, Microsoft.VisualBasic.VbStrConv.Uppercase)
        ' Moves to the last box once all four characters are typed.
        If TxtAct2.Text.Length = 4 Then
            Me.TxtAct3.Focus()
        End If
    End Sub

    Private Sub TxtAct3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAct3.TextChanged

    End Sub
End Class
End Namespace
