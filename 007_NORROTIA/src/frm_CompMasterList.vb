Imports System.Windows.Forms
Imports System.Drawing
Imports W23ACBLL

''' <summary>
''' Shows the companies a user can open and, when one is picked, makes it the current company.
''' Sendoption must run first: it reads the password setting, loads the company and group tables
''' into inftocmbset, fills the list, marks the current company and fills the year combo. Picking a
''' row, by double-click or the Down key, loads the chosen financial year and may ask for a
''' password. It then copies the company into the shared DV values, writes W23ac.ini, refreshes
''' company lists and rebuilds the main window title. The group button switches the list between a
''' flat view and a grouped view, both built from the same DataSet.
''' </summary>
Public Class frm_CompMasterList
   Dim objex As BrasatiaException.BrasatiaException
   Dim objpwsetting As LoginPWSetting_BLL
   Dim myfrmwait As frm_wait

   ''' <summary>
   ''' Id of the picked row, read from list column 3; zero or less means the row is not opened.
   ''' </summary>
   Dim selectedcompanyid As Integer
   ''' <summary>
   ''' DataSet holding the CompanyMain and GroupMaster tables, shared by both list builders and by
   ''' selectcompany.
   ''' </summary>
   Dim inftocmbset As DataSet
   Dim isfullwidthview As Boolean = True

   Dim dtslippingslist As DataSet
   Dim objComp As CompanyMaster = New CompanyMaster

   Dim lvsortcolindex As Integer
   ''' <summary>
   ''' False shows the flat list and true the grouped list; the group button flips it.
   ''' </summary>
   Dim isincludeall As Boolean

   ''' <summary>
   ''' Password-setting count from the settings layer; only the value 1 makes a pick go through the
   ''' username and password dialog.
   ''' </summary>
   Dim intchksn As Integer

   ''' <summary>
   ''' The order matters: the list must be filled before selectrowcolor marks the current company,
   ''' because the list builders reset every row to striped colours.
   ''' </summary>
   Public Sub Sendoption()
      intpwsetting()
      cmbset()
      listviewset()
      selectrowcolor()
      fyearset(cmb_fyear)
   End Sub

   Private Sub intpwsetting()

      objpwsetting = New LoginPWSetting_BLL
      ' The settings object is kept only for this call and released straight after.
      intchksn = objpwsetting.IntCount_PWSetting()

      objpwsetting = Nothing
   End Sub

   ''' <summary>
   ''' Reloads from the data layer on every call, so switching views always shows current data.
   ''' </summary>
   Private Sub cmbset()
      objComp = New CompanyMaster
      inftocmbset = New DataSet
      inftocmbset = objComp.GetDataCompanyLogin
      objComp = Nothing

   End Sub

   Private Sub listviewset()
      lst_CompMastList.Items.Clear()
      ' Widens the CompanyName column well past the control width, so long names are not cut off
      ' and a horizontal scrollbar appears.
      lst_CompMastList.Columns(1).Width = 1200
      If Not (inftocmbset Is Nothing) Then
         If Not (inftocmbset.Tables("CompanyMain") Is Nothing) Then
            Dim ivar As Integer

            For ivar = 0 To inftocmbset.Tables("CompanyMain").Rows.Count - 1

               ' The row number is ivar + 1, so the first company shows 1; the sub-items fill
               ' CompanyName, UniqueName and Id, in that order, as columns 1 to 3.
               With lst_CompMastList.Items.Add(ivar + 1)


                  .SubItems.Add(ToStringAZP(inftocmbset.Tables("CompanyMain").Rows(ivar)("CompanyName")))
                  .SubItems.Add(ToStringAZP(inftocmbset.Tables("CompanyMain").Rows(ivar)("UniqueName")))
                  .SubItems.Add(ToStringAZP(inftocmbset.Tables("CompanyMain").Rows(ivar)("Id")))
               End With
            Next ivar

         End If
      End If
      SetLVRowColors(lst_CompMastList)

      SetLoginFirmName()

   End Sub

   ''' <summary>
   ''' Stripes rows by index: odd indexes get light blue (233, 246, 255) and even ones white, so
   ''' rows 0, 1, 2 come out white, blue, white.
   ''' </summary>
   Public Sub SetLVRowColors(ByRef lst As ListView)

      For Each item As ListViewItem In lst.Items
         If item.Index Mod 2 = 1 Then
            item.BackColor = Color.FromArgb(255, 233, 246, 255)
         Else
            item.BackColor = Color.FromArgb(255, 255, 255, 255)
         End If
      Next item

   End Sub

   'close
   Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
      Me.Close()
   End Sub

   ''' <summary>
   ''' Case-insensitive substring match on the CompanyName column. Every row is first reset to its
   ''' stripe colour, so highlights from earlier text are cleared. An empty box highlights no row
   ''' and marks the current company in slate grey again. Any exception is swallowed.
   ''' </summary>
   Private Sub txt_search_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_search.TextChanged
      Try
         Dim lvw As ListViewItem
         For Each lvw In lst_CompMastList.Items
            If lvw.Index Mod 2 = 1 Then
               lvw.BackColor = Color.FromArgb(255, 233, 246, 255)
            Else
               lvw.BackColor = Color.FromArgb(255, 255, 255, 255)
            End If

            If txt_search.Text.Length > 0 AndAlso lvw.SubItems(1).Text.ToLower.Contains(txt_search.Text.ToLower) Then
               lvw.BackColor = Color.Bisque
            End If
         Next lvw
         If txt_search.Text.Length = 0 Then selectrowcolor()
      Catch ex As Exception

      End Try
   End Sub
   ''' <summary>
   ''' Despite its name, this runs on Load. It localizes the form and then sets the group button
   ''' text, so the first click shows the grouped view.
   ''' </summary>
   Private Sub btn_close_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
      LocalizationAz(Me)
      Me.btnGroupCompany.Text = "Include All"
   End Sub

   Private Sub frm_CompMasterList_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
      If e.KeyCode = Keys.Escape Then

         Me.Close()

      End If
   End Sub

   ''' <summary>
   ''' The sorter already on the list is reused, if there is one. Clicking a column other than the
   ''' one in lvsortcolindex first resets Sorting to None, so that click sorts ascending; clicking
   ''' the same column again flips between ascending and descending.
   ''' </summary>
   Private Sub lst_CompMastList_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lst_CompMastList.ColumnClick
      Dim myListViewItemSorter As ListViewColumnSorter

      If lst_CompMastList.ListViewItemSorter Is Nothing Then

         myListViewItemSorter = New ListViewColumnSorter

      Else

         myListViewItemSorter = lst_CompMastList.ListViewItemSorter

      End If

      If e.Column <> lvsortcolindex Then
         lst_CompMastList.Sorting = System.Windows.Forms.SortOrder.None
      End If


      If lst_CompMastList.Sorting = SortOrder.Ascending Then
         lst_CompMastList.Sorting = SortOrder.Descending
      Else
         lst_CompMastList.Sorting = SortOrder.Ascending
      End If

      WebLVUtil.SetIcons(lst_CompMastList, lvsortcolindex, e.Column)

      myListViewItemSorter.SetColumnClicked(e.Column)

      ' Assigning the sorter makes the ListView re-sort with the column just set.
      lst_CompMastList.ListViewItemSorter = myListViewItemSorter

   End Sub

   Private Sub lst_CompMastList_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lst_CompMastList.KeyDown
      If e.KeyCode = Keys.Down Then
         goto_editinfoclick()
      End If
   End Sub

   Private Sub lst_CompMastList_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lst_CompMastList.MouseDoubleClick
      goto_editinfoclick()
   End Sub


   ''' <summary>
   ''' The year is loaded from the combo's selected item before the company is chosen. With no year
   ''' selected, a message is shown and the method returns. The Id comes
   ''' through Val, so an empty or non-numeric cell gives 0 and is skipped. The grouped view's
   ''' Others header carries 0 and is skipped the same way. Any exception is swallowed.
   ''' </summary>
   Private Sub goto_editinfoclick()
      Try
      If cmb_fyear.SelectedIndex >= 0 Then

         Call DV.CompanyInfoLoad(cmb_fyear.Items.Item(cmb_fyear.SelectedIndex).getfyeardt(0, 0))

      Else
         MessageBox.Show("Şirkət seçilib. Zəhmət olmasa seçim edin.", DV.applicationtitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
         Exit Sub
      End If

         If lst_CompMastList.SelectedItems.Count > 0 Then
            selectedcompanyid = Val(lst_CompMastList.SelectedItems(0).SubItems(3).Text)
            If selectedcompanyid > 0 Then

               ' With the password setting on, the company is switched only when the dialog
               ' reports a successful login; otherwise the form stays open.
               If intchksn = 1 Then
                  Dim frmg As New frm_GetUNamePW
                  frmg.SendOption(selectedcompanyid)
                  frmg.ShowDialog()
                  If frmg.IsLogsuceeess = True Then
                  selectcompany(selectedcompanyid)
                  SaveIniFile()
                  list_reflect()
                  userloginuserset()
                  Me.Close()
                  End If
                  frmg = Nothing
               Else
                  ' Order matters: selectcompany sets DV.SLNO and DV.CMPNm, which SaveIniFile
                  ' writes and the title builder reads.
                  selectcompany(selectedcompanyid)
                  SaveIniFile()
                  list_reflect()
                  userloginuserset()
                  Me.Close()
               End If

            End If
         End If
      Catch ex As Exception

      End Try
   End Sub

   ''' <summary>
   ''' Builds the main window title from the financial-year dates, formatted dd-MMM-yy, the company
   ''' and the currency value. The user name appears only when getcurrenttransyear is false and
   ''' curruser is not blank. Title errors are swallowed, but RefreshMainStatus sits outside the Try
   ''' and always runs.
   ''' </summary>
   Private Sub userloginuserset()
      Try

         If DV.getcurrenttransyear = False Then

            If DV.curruser.Trim.Length > 0 Then

               MdiMain.Text = DV.applicationtitle & " - " & "[ " & CDate(DV.fyearfrom).ToString("dd-MMM-yy") & " To" & " " & CDate(DV.fyearto).ToString("dd-MMM-yy") & " ]" & " - " & "[ " & DV.curruser & " ]" & " - " & DV.CMPNm & " ❤ " & DV.SLNO & " ( " & DV.getcurrtcurrency & " )" & " - " & (DV.getcurrtcurrency + 1)

            Else
               MdiMain.Text = DV.applicationtitle & " - " & "[ " & CDate(DV.fyearfrom).ToString("dd-MMM-yy") & " To" & " " & CDate(DV.fyearto).ToString("dd-MMM-yy") & " ]" & " - " & DV.CMPNm & " ❤ " & " ( " & DV.getcurrtcurrency & " )" & " - " & (DV.getcurrtcurrency + 1)

            End If

         Else

            MdiMain.Text = DV.applicationtitle & " - " & "[ " & CDate(DV.fyearfrom).ToString("dd-MMM-yy") & " To" & " " & CDate(DV.fyearto).ToString("dd-MMM-yy") & " ]" & " - " & DV.CMPNm & " ❤ " & " ( " & DV.getcurrtcurrency & " )" & " - " & (DV.getcurrtcurrency + 1)

         End If
      Catch ex As Exception

      End Try
      RefreshMainStatus()


   End Sub


    ''' <summary>
    ''' Writes INI-style text with a [Config] header, then companyid and lastvisitedcompanyname
    ''' lines taken from DV, then a blank line. Any existing file in the startup folder is replaced.
    ''' </summary>
    Private Sub SaveIniFile()

      Dim str As New System.Text.StringBuilder

      Dim p As System.Text.StringBuilder = str.Append("[Config]" & vbCrLf)

      Dim q2 As System.Text.StringBuilder = str.Append("companyid = " & DV.SLNO & vbCrLf)
      Dim q3 As System.Text.StringBuilder = str.Append("lastvisitedcompanyname = " & NullToString(DV.CMPNm) & vbCrLf)
      Dim q4 As System.Text.StringBuilder = str.Append(vbCrLf)

      If System.IO.File.Exists(Application.StartupPath & "\W23ac.ini") Then
         System.IO.File.Delete(Application.StartupPath & "\W23ac.ini")
      End If

      System.IO.File.WriteAllText(Application.StartupPath & "\W23ac.ini", str.ToString)
      str = Nothing

   End Sub
   ''' <summary>
   ''' The row is looked up by CompanyId. If no row matches, the DV values keep the previous
   ''' company, and the caller's steps still run with them.
   ''' </summary>
   Private Sub selectcompany(ByVal pintslno As Integer)

      Dim foundrow() As DataRow = inftocmbset.Tables("CompanyMain").Select("CompanyId=" & pintslno)


      If foundrow.Length > 0 Then
         DV.SLNO = pintslno

         DV.CMPNm = CStr(NullToString(foundrow(0).Item("UniqueName"), ""))
         DV.COMPNM = CStr(NullToString(foundrow(0).Item("CompanyName"), ""))

      End If

   End Sub

   ''' <summary>
   ''' Opens the password settings dialog. When it saves, intchksn is re-read so the next pick
   ''' follows the new setting.
   ''' </summary>
   Private Sub btn_LoginPwSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
      Dim mfrm As New frm_LoginPWSetting
      mfrm.SendOption(0)
      mfrm.ShowDialog()
      If mfrm.IsSavedata Then
         intpwsetting()
      End If
      mfrm = Nothing
   End Sub

   ''' <summary>
   ''' Each switch reloads data, rebuilds the list and re-marks the current company. The button text
   ''' then names the view the next click will show.
   ''' </summary>
   Private Sub btn_spreadsheetmodel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupCompany.Click
      If isincludeall = False Then
         isincludeall = True


         cmbset()
         listviewsetdata()
         selectrowcolor()
         btnGroupCompany.Text = "Company Group Setup"
      Else
         isincludeall = False


         cmbset()
         listviewset()
         selectrowcolor()
         btnGroupCompany.Text = "Include All"
      End If

   End Sub


   ''' <summary>
   ''' Names are trimmed before the comparison, so the grouped view's eight-space indent does not
   ''' stop the current company from matching.
   ''' </summary>
   Private Sub selectrowcolor()
      Dim lvw As ListViewItem
      For Each lvw In lst_CompMastList.Items

         If lvw.SubItems(1).Text.Trim.ToLower = DV.COMPNM.Trim.ToLower Then
            lvw.BackColor = Color.LightSlateGray
         End If
      Next lvw
   End Sub

   ''' <summary>
   ''' Each group gets a bold header row numbered from 1, with Id column 0, followed by its
   ''' companies. Company rows are indented by eight spaces and numbered again from 1 within each
   ''' group. Nothing is added when GroupMaster has no rows.
   ''' </summary>
   Private Sub listviewsetdata()
      lst_CompMastList.Items.Clear()
      lst_CompMastList.Columns(1).Width = 1200
      If inftocmbset IsNot Nothing Then
         If inftocmbset.Tables("GroupMaster") IsNot Nothing Then
            If inftocmbset.Tables("GroupMaster").Rows.Count > 0 Then
               Dim yvar As Integer
               Dim lsti As ListViewItem
               For yvar = 0 To inftocmbset.Tables("GroupMaster").Rows.Count - 1
                  Dim dtj As DataRow
                  lsti = lst_CompMastList.Items.Add(CStr(yvar + 1))
                  lsti.Font = new Font(lst_CompMastList.Font,FontStyle.Bold)
                  lsti.SubItems.Add(inftocmbset.Tables("GroupMaster").Rows(yvar).Item("GroupName"))
                  lsti.SubItems.Add("")
                  lsti.SubItems.Add(0)
                  If Not (inftocmbset Is Nothing) Then
                     If inftocmbset.Tables("CompanyMain") IsNot Nothing Then
                        If inftocmbset.Tables("CompanyMain").Rows.Count > 0 Then

                           ' Companies are linked to the current group through its Id in a
                           ' DataTable.Select filter on GroupId.
                           Dim dts As DataRow() = inftocmbset.Tables("CompanyMain").Select("GroupId=" & inftocmbset.Tables("GroupMaster").Rows(yvar).Item("Id"))
                           If dts.Count > 0 Then
                              Dim jvar As Integer = 0
                              For Each dtj In dts
                                 Dim lstsi As ListViewItem
                                 lstsi = lst_CompMastList.Items.Add("        " & (jvar + 1))
                                 lstsi.SubItems.Add("        " & ToStringAZP(dtj.Item("CompanyName")))
                                 lstsi.SubItems.Add("        " & ToStringAZP(dtj.Item("UniqueName")))
                                 lstsi.SubItems.Add(ToStringAZP(dtj.Item("Id")))

                                 jvar = jvar + 1
                              Next
                           End If

                        End If
                     End If
                  End If
               Next

               ' After the loop yvar equals the group count, so with 3 groups the Others header is
               ' numbered 4.
               lsti = lst_CompMastList.Items.Add(CStr(yvar + 1))
               lsti.Font = new Font(lst_CompMastList.Font,FontStyle.Bold)
               lsti.SubItems.Add(UCase("< Others >"))
               lsti.SubItems.Add(" ")
               ' An Id of 0 lets the picker's > 0 check skip this header row.
               lsti.SubItems.Add(0)
               If Not (inftocmbset Is Nothing) Then
                  If inftocmbset.Tables("CompanyMain") IsNot Nothing Then
                     If inftocmbset.Tables("CompanyMain").Rows.Count > 0 Then

                        ' Companies with no group are listed under Others.
                        Dim dts As DataRow() = inftocmbset.Tables("CompanyMain").Select("GroupId IS NULL")
                        If dts.Count > 0 Then
                           Dim jvar As Integer = 0
                           For Each dtj As DataRow In dts
                              Dim lstsi As ListViewItem
                              lstsi = lst_CompMastList.Items.Add("        " & (jvar + 1))
                              lstsi.SubItems.Add("        " & ToStringAZP(dtj.Item("CompanyName")))
                              lstsi.SubItems.Add("        " & ToStringAZP(dtj.Item("UniqueName")))
                              lstsi.SubItems.Add(ToStringAZP(dtj.Item("Id")))

                              jvar = jvar + 1
                           Next
                        End If

                     End If
                  End If
               End If

            End If
         End If

      End If

      SetLVRowColors(lst_CompMastList)

      SetLoginFirmName()

   End Sub

   ''' <summary>
   ''' Reads the companyid and lastvisitedcompanyname elements from W23ac.ini with an XmlDocument.
   ''' XmlResolver is set to Nothing so no external resources are fetched. Any load or parse error
   ''' is swallowed, and nothing is done if the file is absent.
   ''' </summary>
   Private Sub SetLoginFirmName()
      If IO.File.Exists(Windows.Forms.Application.StartupPath & "\W23ac.ini") Then
         Try
            Dim xdoc As New Xml.XmlDocument
            xdoc.XmlResolver = Nothing
            xdoc.Load(Windows.Forms.Application.StartupPath & "\W23ac.ini")
            Dim xdoccoll As Xml.XmlNodeList = xdoc.GetElementsByTagName("Config")
            Dim comyid As Integer = xdoc.GetElementsByTagName("companyid")(0).InnerText.Trim
            Dim comname As String = xdoc.GetElementsByTagName("lastvisitedcompanyname")(0).InnerText.Trim
            xdoccoll = Nothing
         Catch ex As Exception

         End Try

      End If
   End Sub
End Class
