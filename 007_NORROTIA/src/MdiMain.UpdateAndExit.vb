Imports WebWinFormsUI.Docking
Imports System.IO
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Xml
Imports W23ACBLL
Imports System.ComponentModel
Imports Brasatia.Web.WebUtil23AC


Partial Public Class MdiMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the main window's menu items and embedded user control, and runs the update check and
    ''' the exit handling. A background worker first downloads the server's version file into the
    ''' startup folder, then compares its majorVersion and minorVersion with the local version file.
    ''' These steps must run in that order, because the comparison reads the downloaded file from
    ''' disk. When MyVariables.Security is True, the local copy is older and MyVariables.LiveStatus
    ''' is False, the live update dialog is shown. Closing asks for confirmation, may run a
    ''' stop-services program, and then closes or kills every process with the application's name.
    ''' </summary>
    Friend WithEvents __nd41ab920863795a707bd1797 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n7991e5727f4e5f4d6d8e679e As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n6cd1a1a840a03e7e590161f9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n6c166939bbd94a6b63f83d11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nd10c8375d0a88efd1bb0fa1a As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __ncc3b39181a7b3677e834cc35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n5ed9f33e4b004682e03bed14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nbe6554d953b60391e44550af As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nd388221116240aed3ee378a5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n8cbe9b40a9caad8751f0d148 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n7ca19a2994e0f667ba5e504e As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n2ecc640698d4b261e06ed01d As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nee3747da99ef96634d147b4b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nce175b867a1e88f9a5799858 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n39d286a801db89a2f9790778 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n5afca95c7d5190420fa373fe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n56b0b5c83946730ecf5ab1ec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n1d2e36c0b4cdd850e7b387b3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nca48add3f02da5be26aadd79 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n0dcf836e8c7001d0faf4a4b2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __ned84881810218c8698a054fd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nfd43c46a32827174ded67c66 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nb03d131b284ae9559b9c9434 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n86cf384458ee22739ac999ee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n44602a999abbebedf7de0ae1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __ne4c4dc8820db4972223043f6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n9385514d971afeefb74d9e1a As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n4c989e7b0bdd8d9c81d6e18d As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nc42522128b49193de8cd45d8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n53bd9133146631a2a2a89188 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n0b2971bb3cda0c3dbef0deb1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n047da525b8931691a621d885 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n1b660866f12d0bbf96a8dbde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n7306c1520838bd3b312946c6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nf700d2c90e33a34b079f7004 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n47f844a39ac23142445523cb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n218dce40be32f613cff79013 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n49958ca2e72a5dc877c0fa9f As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n453c5964ad7110b8e05e51d3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __na8e774a529ecac8cd402f402 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n83cc0c779806c41457a9e876 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __ncf13d96a83a46484f881f389 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n2e02f7288d8ba05c1d03e7f5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n37bb3b15f28a17babc239305 As uc_MdiMain
    Friend WithEvents __n9b0d9ea2b13953454052944b As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n131cb2a662cfa434ccfd981f As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __nf67213595624d183689a4109 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n21086af928fd00908a011094 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n8d5e7ecfce08e1f05caf21a2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n7a4f21b2c6b9c69afb76b227 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n67399f7b7b578ddfb367d6e7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n97eafe52c20479ce5d2e4479 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents __n27e585329a694b76ebd58676 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Shared by getServerFile, which replaces it with a new WebClient on every download.
    ''' </summary>
    Dim wc As System.Net.WebClient

    ''' <summary>
    ''' Runs on the worker's thread, and both branches download before they compare. An exception
    ''' from CompareLiveVersion's parsing is not caught here, so BackgroundWorker ends the work and
    ''' passes the exception to RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub bgw_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles __n988af319139bfea146ca2abd.DoWork
        ' With Security False the comparison still runs, but its result is discarded and no dialog
        ' is shown.
        If MyVariables.Security = False Then
            getServerFile()
            CompareLiveVersion()
        Else
            getServerFile()
            If CompareLiveVersion() = True Then

                If MyVariables.LiveStatus = False Then
                    Dim frmliveupdates As frm_liveupdate
                    frmliveupdates = Me.Invoke(Function() New frm_liveupdate)
                    Dim dr As DialogResult
                    ' Made and shown on the window's own thread; ShowDialog blocks this worker
                    ' until the live update dialog closes.
                    dr = Me.Invoke(Function() frmliveupdates.ShowDialog(Me))
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Cancel sets e.Cancel so the window stays open. OK lets the window close even if a cleanup
    ''' step fails, since the outer Try swallows every failure before e.Cancel is set to False.
    ''' </summary>
    Private Sub MdiMain_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Select Case MessageBox.Show("Are you sure you want to exit?", MyVariables.ProjectName, MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            Case System.Windows.Forms.DialogResult.OK
                Try
                    ' The stop-services program runs only for remote setups whose
                    ' ReadURL.stopservices flag is False. Shell waits up to 1000 ms for it, so
                    ' closing can pause about a second, and a failure to start it is ignored.
                    If MyVariables.remote = True AndAlso ReadURL.stopservices = False Then
                        Try
                            Dim processId As Integer = Shell(Application.StartupPath + My.Resources.StopServices, AppWinStyle.MaximizedFocus, True, 1000)
                        Catch ex As Exception
                        End Try
                    End If

                    ' Each process named My.Resources.ApplicationName is first asked to close its
                    ' main window. HasExited is checked immediately, without waiting, so any
                    ' process that has not finished closing by then is killed.
                    For Each singleProcess As Process In Process.GetProcessesByName(My.Resources.ApplicationName)
                        Dim processActed As Boolean = singleProcess.CloseMainWindow
                        If Not singleProcess.HasExited Then
                            singleProcess.Kill()
                        End If
                    Next
                Catch ex As Exception
                End Try
                e.Cancel = False
            Case Else
                e.Cancel = True
                Exit Select
        End Select

    End Sub

    ''' <summary>
    ''' Downloads the file at strMaxServerPath plus ConfigMaxFileName to StartupPath plus
    ''' ConfigMaxServerPath, which is the path CompareLiveVersion loads as the server file. Any
    ''' failure, such as no network, is swallowed. The comparison then reads whatever file is
    ''' already at that path, or returns MyVariables.LiveStatus if none exists.
    ''' </summary>
    Private Sub getServerFile()
        Try

            Dim Url, strServerDownloadPath As String
            Url = ""
            strServerDownloadPath = ""

            Url = strMaxServerPath & My.Resources.ConfigMaxFileName

            Try
                ' Creates the folder and marks it hidden only when it is missing. A failure here
                ' is ignored, and the download below is still tried.
                If Not Directory.Exists(Application.StartupPath + My.Resources.ConfigMaxFolderName) Then
                    Dim createdDirectory As DirectoryInfo = Directory.CreateDirectory(Application.StartupPath + My.Resources.ConfigMaxFolderName)
                    File.SetAttributes(Application.StartupPath + My.Resources.ConfigMaxFolderName, FileAttributes.Hidden)
                End If
            Catch ex As Exception

            End Try

            strServerDownloadPath = Application.StartupPath + My.Resources.ConfigMaxServerPath
            ' DownloadFile blocks until the transfer finishes and replaces any file already at the
            ' target path.
            wc = New System.Net.WebClient()
            wc.DownloadFile(Url, strServerDownloadPath)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the local file's version is lower than the server file's. Despite their
    ''' names, nvLocal and nmLocal hold the server file's values, and nvLive and nmLive hold the
    ''' local file's values. If either file cannot be loaded, MyVariables.LiveStatus is returned
    ''' instead of a comparison result.
    ''' </summary>
    Private Overloads Function CompareLiveVersion() As Boolean
        Dim strLocalConfigPath As String = Application.StartupPath + My.Resources.ConfigMaxLocalPath
        Dim strServerConfigElement As String = Application.StartupPath + My.Resources.ConfigMaxServerPath
        Dim xmlDocServerConfig, xmlDocLocalConfig As XmlDocument
        Dim xmlversionnodelist, xmlmodsnodelist As XmlNodeList
        Dim nvLocal, nmLocal As Integer
        Dim nvLive, nmLive As Integer
        xmlDocServerConfig = New XmlDocument
        xmlDocLocalConfig = New XmlDocument

        Try : xmlDocServerConfig.Load(strServerConfigElement)
        Catch ex As Exception : Return MyVariables.LiveStatus
        End Try
        Try : xmlDocLocalConfig.Load(strLocalConfigPath)
        Catch ex As Exception : Return MyVariables.LiveStatus
        End Try

        ' Only the first majorVersion and minorVersion elements of each document are used. A
        ' missing element or non-numeric text throws, and nothing in this function catches it.
        xmlversionnodelist = xmlDocServerConfig.GetElementsByTagName("majorVersion")
        nvLocal = Integer.Parse(xmlversionnodelist.Item(0).InnerText)
        xmlmodsnodelist = xmlDocServerConfig.GetElementsByTagName("minorVersion")
        nmLocal = Integer.Parse(xmlmodsnodelist.Item(0).InnerText)

        xmlversionnodelist = xmlDocLocalConfig.GetElementsByTagName("majorVersion")
        nvLive = Integer.Parse(xmlversionnodelist.Item(0).InnerText)
        xmlmodsnodelist = xmlDocLocalConfig.GetElementsByTagName("minorVersion")
        nmLive = Integer.Parse(xmlmodsnodelist.Item(0).InnerText)

        ' Major versions are compared first, and minor versions only when the majors are equal.
        ' For example, server 3.2 with local 3.1 gives 3 = 3 and 1 < 2, so True. Server 4.0 with
        ' local 3.9 gives 3 < 4, so True. Server 3.1 with local 3.1 gives False.
        If nvLive < nvLocal Or (nvLive = nvLocal And nmLive < nmLocal) = True Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
