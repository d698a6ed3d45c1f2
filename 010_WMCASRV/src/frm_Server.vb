Public Class frm_Server
    ''' <summary>
    ''' Licensed client count and the saved client list as an XML fragment of SystemName elements.
    ''' Both are filled by SendOption, which must run before the form loads, because Load parses
    ''' mUserList and the ItemCheck limit reads mNoOfusers.
    ''' </summary>
    Dim mNoOfusers As Integer
    Dim mUserList As String = ""
    Dim mLoadsetting As Boolean = False

    Public ReadOnly Property LoadSetting() As Boolean
        Get
            Return mLoadsetting
        End Get
    End Property
    ''' <summary>
    ''' Asks the web service for the licensed user count, which is the return value, and for the
    ''' saved client list, which fills mUserList.
    ''' </summary>
    Public Sub SendOption()
        Dim objtest As Brasatia.Web.WebUtil23AC.ClsMain
        mUserList = ""
        objtest = New Brasatia.Web.WebUtil23AC.ClsMain(App.Buffers.AppState.IsInitialized)
        mNoOfusers = objtest.GetUserInfo(mUserList)
        objtest = Nothing
    End Sub
    Private Sub frm_Server_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim blnExist As Boolean


        Dim xmldoc As New Xml.XmlDocument
        Dim xmlnodelist As Xml.XmlNodeList
        Dim i, j As Integer
        Dim lvwitem As ListViewItem
        ' Only SystemName elements are read, so any other markup in the list is ignored.
        xmldoc.LoadXml("<SystemList>" & mUserList & "</SystemList>")
        xmlnodelist = xmldoc.GetElementsByTagName("SystemName")

        SystemListView.Items.Clear()
        For i = 0 To xmlnodelist.Count - 1
            ' Blank names are skipped. Names are shown in upper case, unchecked, so the list
            ' starts with the saved clients only.
            If xmlnodelist(i).InnerText.ToUpper.Trim().Length > 0 Then
                lvwitem = SystemListView.Items.Add(xmlnodelist(i).InnerText.ToUpper)
                lvwitem.Checked = False

            End If
        Next i


    End Sub
    Private Sub frm_Server_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Delegate Sub WorkerCallback()
   
    Private Sub getsystemlist()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim objsystem As WebUtilCs.GetSystemList = New WebUtilCs.GetSystemList

            ' If the first network scan returns nothing, it is retried once after a 500 ms pause.
            ' DoEvents keeps the window responsive during the pause.
            Dim listcol As ArrayList = objsystem.ListOfCompOfAllDomain()
            If listcol.Count = 0 Then
                System.Threading.Thread.Sleep(500)
                Application.DoEvents()
                listcol = objsystem.ListOfCompOfAllDomain()
            End If
            ' Clearing the list drops any names added by hand. Saved names are merged back in
            ' below.
            SystemListView.Items.Clear()
            Dim i, j As Integer

            For i = 0 To listcol.Count - 1
                SystemListView.Items.Add(listcol(i))
            Next i

            Me.Cursor = Cursors.Default
            objsystem = Nothing

            Dim xmldoc As New Xml.XmlDocument
            Dim blnExist As Boolean
            Dim xmlnodelist As Xml.XmlNodeList
            Dim lvwitem As ListViewItem
            xmldoc.LoadXml("<SystemList>" & mUserList & "</SystemList>")
            xmlnodelist = xmldoc.GetElementsByTagName("SystemName")


            ' Each saved name that is found among the scanned computers (compared ignoring case)
            ' is ticked. Saved names not found on the network are appended unticked, so they stay
            ' visible without counting toward the limit.
            For i = 0 To xmlnodelist.Count - 1
                blnExist = False
                For j = 0 To Me.SystemListView.Items.Count - 1
                    If xmlnodelist(i).InnerText.ToUpper = Me.SystemListView.Items.Item(j).Text.ToUpper Then
                        Me.SystemListView.Items(j).Checked = True
                        blnExist = True
                        Exit For
                    End If
                Next
                If blnExist = False Then
                    If xmlnodelist(i).InnerText.ToUpper.Trim().Length > 0 Then
                        lvwitem = Me.SystemListView.Items.Add(xmlnodelist(i).InnerText.ToUpper)
                        ' After the inner loop runs to the end, j equals the old item count, which
                        ' is the index of the item just added. For example, with 4 items j is 4
                        ' and the new item sits at Items(4).
                        Me.SystemListView.Items(j).Checked = False

                    End If
                End If
            Next i
        Catch ex As Exception

        End Try

    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        Dim i As Integer
        ' An empty or all-space name is ignored.
        If CStr(SystemNameTextBox.Text.Trim()) = "" Then Exit Sub

        For i = 0 To SystemListView.Items.Count - 1
            ' If the name already exists (compared ignoring case), the box is simply cleared and
            ' nothing is added.
            If SystemListView.Items(i).Text.ToUpper = SystemNameTextBox.Text.ToUpper.Trim Then
                SystemNameTextBox.Text = ""

                Exit Sub
            End If
        Next i
        Dim lvwitem As ListViewItem
        lvwitem = SystemListView.Items.Add(SystemNameTextBox.Text.Trim.ToUpper)
        ' As in getsystemlist, i ends at the old count, which is the index of the new item.
        SystemListView.Items(i).Checked = False
        SystemNameTextBox.Text = ""

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub btn_ApplySetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ApplySetting.Click
        Dim objtest As Brasatia.Web.WebUtil23AC.ClsMain = New Brasatia.Web.WebUtil23AC.ClsMain(App.Buffers.AppState.IsInitialized)
        Dim setting As String = ""
        Dim i As Integer
        For i = 0 To SystemListView.Items.Count - 1
            If SystemListView.Items(i).Checked Then
                ' Only ticked rows are written, so the saved list becomes exactly the ticked
                ' machines.
                setting = setting & "<SystemName>" & SystemListView.Items(i).Text & "</SystemName>"
            End If
        Next
        If objtest.SaveUserInfo(setting) Then
            Dim objreg As New W23ACDALC.ApplicationRegistration_DALC
            Dim userlist As String = ""
            Dim noofuser As Integer
            ' After a successful save the list is read back from the service, and that result (not
            ' the local ticks) is copied into the registration store together with the service's
            ' NoofUsers count.
            noofuser = objtest.GetUserInfo(userlist)
            objreg.SetNoofUser(objtest.NoofUsers)
            objreg.SetUserList(userlist)
            objreg = Nothing
            MessageBox.Show("The setting has been changed.", App.Buffers.AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        objtest = Nothing

    End Sub

    Private Sub btn_getsystem_Click_1(sender As Object, e As EventArgs)

    End Sub

   
    Private Sub lvwsystem_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles SystemListView.ItemChecked
       
    End Sub

    Private Sub lvwsystem_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles SystemListView.ItemCheck
        ' ItemCheck fires before the change, so CheckedItems does not yet include this item. With
        ' a limit of 3, checking a third box gives 2+1 = 3 and is allowed; a fourth gives 3+1 > 3
        ' and is vetoed. Unticking is never blocked.
        If SystemListView.CheckedItems.Count + 1 > mNoOfusers Then
            If e.NewValue = CheckState.Checked Then
                Dim result As DialogResult = MessageBox.Show("Only " & CStr(mNoOfusers) & " computers are allowed." & vbNewLine & "You need to add additional licensing for more computers.", App.Buffers.AppState.DefaultLanguage, MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.NewValue = CheckState.Unchecked
               
            End If
        End If


    End Sub

    Private Sub btn_getsystem_Click_2(sender As Object, e As EventArgs) Handles GetSystemButton.Click
        ' DoEvents lets the button click repaint before the scan starts and lets queued events run
        ' after it.
        Application.DoEvents()
        getsystemlist()
        Application.DoEvents()
    End Sub
End Class
