' Edits the proxy connection settings kept in SystemData\ProxySettings.xml under the application's
' startup folder. On load the form reads four values from that file into its text boxes. On save
' it checks the port and user name, then rewrites the whole file from the current text box
' contents through a temporary file. The save handler and the writer share only the file path and
' the text boxes. Read errors on load are swallowed, so a missing or malformed file leaves the
' boxes as they were.
Imports System.Windows.Forms
Imports System.IO

Imports W23ACEntity
Imports W23ACBLL


Imports System.Text
Imports System.Text.RegularExpressions
Imports FormResizer
Imports System.Xml

Public Class Frm_ProxySettings


    Private Sub Frm_ProxySettings_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose(True)
    End Sub

    Private Sub Frm_ProxySettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Call the SetTheme method to apply the theme on the form.
        ' This is Important, without this, the theme in the form will not work.
        Dim obj As New FormResizer.SetTheem
        obj.ApplyTheme(Me, FormResizer.ThemeType.ManageAllSubForm)

        Dim fCaption As String = "Proxy Settings"
        Me.FormCaption1.CaptionLabel.Text = fCaption

        Try

            Dim xmlDoc As New XmlDocument()

            Dim sselFile As String = Application.StartupPath & "\SystemData\ProxySettings.xml"
            If System.IO.File.Exists(sselFile) Then

                xmlDoc.Load(Application.StartupPath & "\SystemData\ProxySettings.xml")
                ' The boxes map in order to server, password, port and user name. If a node is
                ' missing, SelectSingleNode returns Nothing and InnerText throws. The empty Catch
                ' then stops loading, so the later boxes keep their designer values.
                Me.WebTextBox1.Text = xmlDoc.SelectSingleNode("Proxy/Settings/proxyserver").InnerText
                Me.WebTextBox2.Text = xmlDoc.SelectSingleNode("Proxy/Settings/password").InnerText
                Me.WebTextBox3.Text = xmlDoc.SelectSingleNode("Proxy/Settings/proxyport").InnerText
                Me.WebTextBox4.Text = xmlDoc.SelectSingleNode("Proxy/Settings/proxyusername").InnerText
                xmlDoc = Nothing

            End If

        Catch ex As Exception


        End Try

    End Sub

    Private Function IsValidPort(ByVal sPort As String) As Boolean
        ' The pattern also matches an empty string, so the caller checks for blanks separately.
        ' The caller passes untrimmed text, so "8080" passes but "8080 " and "80a" fail.
        Dim reg As Regex = New Regex("^\d*$")

        If reg.IsMatch(sPort) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' When both port and user name are blank, validation is skipped and the values are saved
        ' as they are. Otherwise both are required: for example, port "8080" with a blank user
        ' name stops at the user name prompt.
        If WebTextBox3.Text.Trim() = "" And WebTextBox4.Text.Trim() = "" Then
        Else
            If WebTextBox3.Text.Trim() <> "" Then
                If Not IsValidPort(WebTextBox3.Text) Then
                    MessageBox.Show("Port Value must be numeric")
                    WebTextBox3.Focus()
                    Return
                End If
            Else
                MessageBox.Show("Port Value must be numeric")
                WebTextBox3.Focus()
                Return

            End If

            If WebTextBox4.Text.Trim() = "" Then
                MessageBox.Show("Please fill in user name for proxy setting")
                WebTextBox4.Focus()
                Return
            End If

        End If


        ' createProxyXml creates the folder itself and picks replace or move on its own, so both
        ' branches end in the same call.
        Dim strProxyPath As String = Application.StartupPath & "\SystemData\ProxySettings.xml"
        If System.IO.File.Exists(strProxyPath) Then
            Try
                'method to create the new Proxy settting xml file on path
                Dim dlg As DialogResult
                ' createProxyXml either returns True or shows its own message and rethrows. A
                ' failure therefore shows two message boxes, that one and this handler's.
                If createProxyXml() Then dlg = MessageBox.Show("Proxy Settings changed successfully")
            Catch ex As Exception
                MessageBox.Show("Error Occured while saving the new settings for proxy")
            End Try
        Else
            Try
                'method to create the new Proxy settting xml file on path
                Dim dlg As DialogResult
                If createProxyXml() Then dlg = MessageBox.Show("Proxy Settings changed successfully")
            Catch ex As Exception

                Dim dlg As DialogResult
                dlg = MessageBox.Show("Error Occured while saving the new settings for proxy")
            End Try
        End If

    End Sub

    Public Function createProxyXml() As Boolean
        Try
            System.IO.Directory.CreateDirectory(Application.StartupPath & "\SystemData")

            Dim builder As New System.Text.StringBuilder
            ' The XML is built by hand with no declaration. Each value is trimmed and escaped, so
            ' a password "a&b" is stored as "a&amp;b" and read back as "a&b" by InnerText on load.
            builder.Append(vbCrLf & "<Proxy>" & vbCrLf & vbTab & "<Settings>")
            builder.Append(vbCrLf & vbTab & vbTab & "<proxyserver>" & System.Security.SecurityElement.Escape(WebTextBox1.Text.Trim()) & "</proxyserver>")
            builder.Append(vbCrLf & vbTab & vbTab & "<password>" & System.Security.SecurityElement.Escape(WebTextBox2.Text.Trim()) & "</password>")
            builder.Append(vbCrLf & vbTab & vbTab & "<proxyport>" & System.Security.SecurityElement.Escape(WebTextBox3.Text.Trim()) & "</proxyport>")
            builder.Append(vbCrLf & vbTab & vbTab & "<proxyusername>" & System.Security.SecurityElement.Escape(WebTextBox4.Text.Trim()) & "</proxyusername>")
            builder.Append(vbCrLf & vbTab & "</Settings>" & vbCrLf & "</Proxy>")

            Dim strPath As String = Application.StartupPath & "\SystemData\ProxySettings.xml"
            ' Writing to a .tmp file first means a failed write leaves the existing settings file
            ' untouched until the finished file is swapped in.
            Dim strTempPath As String = strPath & ".tmp"
            Dim write As New System.IO.StreamWriter(strTempPath)
            write.Write(builder.ToString())
            write.Close()
            write.Dispose()
            If System.IO.File.Exists(strPath) Then
                ' File.Move fails when the destination exists, so an existing file is swapped with
                ' File.Replace instead. Passing Nothing as the backup name keeps no backup copy.
                System.IO.File.Replace(strTempPath, strPath, Nothing)
            Else
                System.IO.File.Move(strTempPath, strPath)
            End If
            Return True

        Catch ex As Exception
            Dim dlg As DialogResult
            dlg = MessageBox.Show("Error creating the proxy setting file")
            ' Rethrowing lets the save handler's Catch run as well.
            Throw
        End Try
    End Function

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

End Class
