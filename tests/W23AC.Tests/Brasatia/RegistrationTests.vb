' Checks that ClsMain refuses activation in three cases: with no key file beside the application,
' with a stored key file that does not fit this machine, and through the registration dialog when
' a wrong code is typed. That last test then cancels the dialog, which leaves the program in demo
' mode. Key files are found as Application.StartupPath joined with the goldmine file constants.
Imports System.IO
Imports System.Windows.Forms
Imports Brasatia.Web.WebUtil23AC
Imports Xunit

Namespace Brasatia
    Public Class RegistrationTests

        <Fact>
        Public Sub MissingKeyIsRefused()
            Dim tokenFile As String = Application.StartupPath & goldmine.gmTokenFile
            Dim muTokenFile As String = Application.StartupPath & goldmine.gmMUToken
            ' The test expects no key file at the start and deletes none itself, so a file left
            ' behind makes it fail.
            Assert.False(File.Exists(tokenFile))
            Assert.False(File.Exists(muTokenFile))
            Dim reg As New ClsMain
            Assert.False(reg.CheckSettings(reg.GetActKey()))
            Assert.False(reg.CheckSettingsMultiUser(reg.GetActKeyMultiUser()))
            Assert.False(reg.IsActivate2016)
        End Sub

        <Fact>
        Public Sub StoredKeyThatDoesNotFitThisMachineIsRefused()
            ' A key file whose CD key falls in the first single-user range and that carries an
            ' activation key at position 496.
            Dim tokenFile As String = Application.StartupPath & goldmine.gmTokenFile
            ' Filler is cut to exactly 495 characters so the activation text starts at the 496th
            ' character; 14 key characters and 100 zeros follow, 609 characters in all.
            Dim token As String = ("2.17E+37x" & New String("7"c, 600)).Substring(0, 495) & "1234-5678-9012" & New String("0"c, 100)
            File.WriteAllText(tokenFile, token)
            Try
                Dim reg As New ClsMain
                Dim expected As String = reg.GetActKey()
                Assert.NotEqual("", expected)
                Assert.False(reg.CheckSettings(expected))
                Assert.False(reg.IsActivate2016)
            Finally
                ' Deleting in Finally keeps the file from reaching MissingKeyIsRefused, which
                ' asserts that it is absent.
                File.Delete(tokenFile)
            End Try
        End Sub

        <Fact>
        Public Sub RegistrationDialogRefusesWrongCodeAndCancelGoesToDemo()
            Dim reg As New ClsMain
            Dim stayedOpen As Boolean = False
            Dim registeredAfterWrongCode As Boolean = True
            ' The results are read only after ShowRegister returns, so the dialog is driven by a
            ' WinForms timer, which ticks on the message loop running while the dialog is up.
            Dim timer As New Timer With {.Interval = 300}
            AddHandler timer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms
                        If TypeOf f Is frm_Registration Then
                            ' Stopping first keeps later ticks from running the handler again
                            ' while the clicks below are handled.
                            timer.Stop()
                            f.Controls.Find("txt_CDKey1", True)(0).Text = "12"
                            f.Controls.Find("txt_CDKey2", True)(0).Text = "34567"
                            f.Controls.Find("txt_CDKey3", True)(0).Text = "89012"
                            f.Controls.Find("txt_ACT1", True)(0).Text = "Abcd"
                            f.Controls.Find("txt_ACT2", True)(0).Text = "Efgh"
                            f.Controls.Find("txt_ACT3", True)(0).Text = "Ijkl"
                            CType(f.Controls.Find("btn_OK", True)(0), Button).PerformClick()
                            stayedOpen = f.Visible
                            registeredAfterWrongCode = reg.GetIsRegister()
                            CType(f.Controls.Find("Button1", True)(0), Button).PerformClick()
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            reg.ShowRegister()
            timer.Dispose()

            Assert.True(stayedOpen)
            Assert.False(registeredAfterWrongCode)
            Assert.True(reg.ChkIfDemo())
        End Sub

    End Class
End Namespace
