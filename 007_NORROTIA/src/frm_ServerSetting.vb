Imports System.Threading
Imports Brasatia.Web.WebUtil23AC
Imports WebUtilCs
Imports Microsoft.Win32

Public Class frm_ServerSetting
    ''' <summary>
    ''' Computed at construction: the stored value wins, else the default is False when GetRegistry
    ''' returns regSuccess and True otherwise; GetRegistry runs every time, since the default is
    ''' evaluated before GetSetting looks up the stored value.
    ''' </summary>
    Private m_IsLoadSeting As Boolean = CBool(GetSetting(GlobalSettingAuthority, SettingName, SettingLoadFromRegistryName, IIf(GetRegistry() = regSuccess, False, True)))
    Public ReadOnly Property LoadSetting() As Boolean
        Get
            Return m_IsLoadSeting
        End Get
    End Property
    Private frmWait As frm_wait
    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        ' Saves the trimmed combo text, so a name typed by hand, not only one picked from the
        ' list, is stored.
        SaveSetting(XBRLSettingAuthority, GeneralFeature, ServerName, cmb_servername.Text.Trim())
        Close()
    End Sub


    Private Sub FrmLoginADOConnect_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        BackgroundWorker1.CancelAsync()
    End Sub

    Private Sub Me_load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormCaption1.CaptionLabel.Text = "Server Name"
        '##======= Multi Thread Server Setting
        BackgroundWorker1.RunWorkerAsync()
        Me.Refresh()
        Application.DoEvents()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' DoWork runs on a pool thread, so Invoke is the usual path; it blocks the worker until
        ' SetParamSetting ends, meaning the network scan runs on the UI thread.
        If Me.InvokeRequired Then
            Dim d As New LoadServerSetting(AddressOf SetParamSetting)
            Me.Invoke(d)
        Else
            Dim b As IAsyncResult = BeginInvoke(New LoadServerSetting(AddressOf SetParamSetting))
        End If
    End Sub

    Private Delegate Sub LoadServerSetting()
    Private Sub SetParamSetting()
        Try
            frmWait = New frm_wait
            frmWait.Show()
            ' Pumping messages lets the wait form paint before the scan holds the UI thread.
            Application.DoEvents()
            Application.DoEvents()


            System.Threading.Thread.Sleep(50)
            Application.DoEvents()
            Dim ListAllComputer As New WebUtilCs.GetSystemList
            Dim dtList As ArrayList
            dtList = ListAllComputer.ListOfCompOfAllDomain()

            ' An empty first scan gets exactly one retry after a 100 ms pause.
            If dtList.Count = 0 Then
                System.Threading.Thread.Sleep(100)
                Application.DoEvents()
                dtList = ListAllComputer.ListOfCompOfAllDomain()
            End If

            ' Entries are added in the order returned, with no duplicate check.
            For idx As Integer = 0 To dtList.Count - 1
                Dim idxAdd As Integer
                idxAdd = cmb_servername.Items.Add(dtList(idx))
            Next

            frmWait.Close()
            Application.DoEvents()

            frmWait.Dispose()
        Catch ex As Exception
            If frmWait IsNot Nothing AndAlso Not frmWait.IsDisposed Then
                frmWait.Close()
                frmWait.Dispose()
            End If
            MessageBox.Show(Me, ex.Message, "Server Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
