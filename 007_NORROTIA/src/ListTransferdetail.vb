Imports W23ACBLL
Imports BrasatiaException
Imports WebControlCS
''' <summary>
''' Lists share transfers for the current entity. A search dropdown lets staff pick a receiving
''' holder, which fills the main grid, and from there they open a transfer to edit or start a new
''' one. On load the dropdown's data is fetched and shown at once, while the grid's transfer rows,
''' holder names and share categories arrive through the background worker. Name and category
''' lookups read those cached datasets by serial number. Picking from the dropdown calls
''' DisplayList, which needs the worker's data to be present. Edit and New both open
''' Frm_Transdetails under MainFrm and close this form.
''' </summary>
Public Class ListTransferdetail
    Dim FolioBll As New ShareLedgerFolio_BLL

    Private MasterCapdt As DataSet
    ''' <summary>
    ''' Filled by Gettransfer at load and used only for the search dropdown; the grid is built from
    ''' transdt, a separate dataset.
    ''' </summary>
    Private Tansferdt As DataSet
    Dim ResultBrasatiaException As BrasatiaException.BrasatiaException
    Private Applictmaster As DataSet

    Private Applictbll As ApplicantMas_BLL
    Private transbll As Transfershare_BLL
    ''' <summary>
    ''' Filled on the worker path by shareTransferMaster; DisplayList builds the grid from it and
    ''' adds no rows while it is Nothing.
    ''' </summary>
    Private transdt As DataSet
    Private capbll As AuthCapital_BLL
    Private capdt As DataSet
    ''' <summary>
    ''' Shown while this form hands off to the transfer entry window, and disposed in every branch
    ''' of editTransfer and newTransfer.
    ''' </summary>
    Private waitfrm As frm_wait

    ''' <summary>
    ''' Parameterless delegate so GetAllList can be passed to Invoke or BeginInvoke.
    ''' </summary>
    Private Delegate Sub shareMasterDelegate()

    ''' <summary>
    ''' Gettransfer must run before GetTransferName, which reads Tansferdt without checking it for
    ''' Nothing. The other datasets come later through the worker, so any holder name looked up here
    ''' comes from Applictmaster as it stands at that moment.
    ''' </summary>
    Private Sub ListTransferdetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Gettransfer()
        Call GetTransferName()
        bkw_loaddata.RunWorkerAsync()
    End Sub
    Sub sendoption()

    End Sub

    Private Sub shareTransferMaster()
        transbll = New Transfershare_BLL
        transdt = transbll.Getformdata(Common.W23ACEntitycode)
        transbll = Nothing
    End Sub
    Private Sub applicantMaster()
        ResultBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        Applictbll = New ApplicantMas_BLL
        Applictmaster = Applictbll.GetDatalist(Common.W23ACEntitycode, ResultBrasatiaException)
        Applictbll = Nothing
        ResultBrasatiaException = Nothing
    End Sub
    Private Sub Gettransfer()
        ResultBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        transbll = New Transfershare_BLL
        Tansferdt = transbll.GetformdataTassfer(Common.W23ACEntitycode)
        transbll = Nothing
        ResultBrasatiaException = Nothing
    End Sub
    ''' <summary>
    ''' Each dropdown row holds a transferor's name as its text and his applicant id as its second column;
    ''' DisplayList reads both back when an entry is picked.
    ''' </summary>
    Sub GetTransferName()
        Dim Lst As ListViewItem
        lst_director.Items.Clear()
        If Tansferdt.Tables("Applicantmasterid") IsNot Nothing Then
            For iCount As Integer = 0 To Tansferdt.Tables("Applicantmasterid").Rows.Count - 1 Step 1
                Lst = lst_director.Items.Add(CheckNull(Tansferdt.Tables("Applicantmasterid").Rows(iCount).Item("Applicantname"), "0"))
                Lst.SubItems.Add(CheckNull(Tansferdt.Tables("Applicantmasterid").Rows(iCount).Item("Applicantmasterid"), ""))
            Next
        End If
        ArrangeListView(lst_director)
    End Sub
    ''' <summary>
    ''' The nested checks cover a missing dataset, a missing table and an empty table. When any
    ''' check fails or no Id matches, the function falls off its end and returns Nothing, not an
    ''' empty string.
    ''' </summary>
    Private Function getTransferuserName(ByVal userid As Integer) As String
        If Not Applictmaster Is Nothing Then
            If Not Applictmaster.Tables("ApplicantMaster") Is Nothing Then
                If Applictmaster.Tables("ApplicantMaster").Rows.Count() > 0 Then
                    ' The filter is built by concatenation, so userid 7 gives "Id=7".
                    Dim ss() As Data.DataRow = Applictmaster.Tables("ApplicantMaster").Select("Id=" & userid)
                    If ss.Length > 0 Then
                        Return CheckNull(ss(0)!FirstApplicantName, "")
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Loads transdt, Applictmaster and capdt in that order; DisplayList, getTransferuserName and
    ''' getCapitalName all read these.
    ''' </summary>
    Private Sub GetAllList()
        Call shareTransferMaster()
        Call applicantMaster()
        Call getshareCapital()
    End Sub
    Private Sub bkw_loaddata_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork
        If Not bkw_loaddata.CancellationPending Then
            ' DoWork runs on the worker thread, so InvokeRequired is normally true here. Invoke
            ' then runs GetAllList on the UI thread and blocks the worker until it finishes.
            If Me.InvokeRequired Then
                Me.Invoke(New shareMasterDelegate(AddressOf GetAllList))
            Else
                Me.BeginInvoke(New shareMasterDelegate(AddressOf GetAllList))
            End If
        End If
    End Sub
    Private Sub txt_search_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_search.KeyDown
        ' And binds tighter than Or, so this reads as (41 to 94) or Backspace (8); keys such as
        ' "A" (65) or "5" (53) show the dropdown.
        If e.KeyValue < 95 And e.KeyValue > 40 Or e.KeyValue = 8 Then
            lst_director.Visible = True
        ElseIf e.KeyCode = Keys.Up Then
            If lst_director.SelectedItems.Count > 0 Then
                Call DisplayList(lst_director.SelectedItems(0))
            Else
                If lst_director.Visible = False Then
                    Dim Focused As Boolean = Me.txt_search.Focus()
                Else
                    lst_director.Visible = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the grid, then reads and adds every transfer (tblApplicantTransaction) of the picked
    ''' entry's applicant id, and copies the entry's text into the search box.
    ''' </summary>
    Private Sub DisplayList(ByVal ListS As ListViewItem)
        Dim Lst As ListViewItem
        Me.listShareApplicationMaster.Items.Clear()
        If Not transdt Is Nothing Then
            If Not transdt.Tables("Applicantmasterid") Is Nothing Then
                Dim Datar As DataRow()
                transdt = New Transfershare_BLL().GetformdataTrnsferReport(CInt(ListS.SubItems(1).Text), Common.W23ACEntitycode)
                Datar = transdt.Tables("Applicantmasterid").Select("Applicantmasterid=" & ListS.SubItems(1).Text)
                txt_search.Text = ListS.SubItems(0).Text
                If Datar.Length > 0 Then
                    For Each Dara As DataRow In Datar
                        ' The value added first lands in the zero-width Id column, and
                        ' editTransfer parses it as the transfer id; a sixth value, Member,
                        ' is added below with no visible header.
                        Lst = Me.listShareApplicationMaster.Items.Add(CheckNull(Dara.Item("code"), "0"))
                        Lst.SubItems.Add(getCapitalName(CheckNull(Dara.Item("TranscateId"), 0)))
                        Lst.SubItems.Add(getTransferuserName(CheckNull(Dara.Item("ApplicationMasterIdTo"), "0")))
                        ' Only the From value gets thousands separators; the To value is shown as
                        ' stored.
                        Lst.SubItems.Add(UtilHelper.WL_Numberwithcomma(CheckNull(Dara.Item("disnoTransfrm"), "")))
                        Lst.SubItems.Add(CheckNull(Dara.Item("disnoTransTo"), ""))
                        Lst.SubItems.Add(CheckNull(Dara.Item("Member"), ""))
                        Lst.SubItems.Add(CheckNull(Dara.Item("Applicantmasterid"), "0"))
                    Next
                End If
            End If
            ' The dropdown is hidden only when transdt exists, so it stays open if the worker has
            ' not yet loaded the data.
            Me.lst_director.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Any key, not only Enter, acts as a pick while the dropdown has focus and an entry is
    ''' selected.
    ''' </summary>
    Private Sub lst_director_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lst_director.KeyDown
        If Me.lst_director.SelectedItems.Count > 0 Then
            Call DisplayList(lst_director.SelectedItems(0))
            Me.lst_director.Visible = False
        Else
            If lst_director.Visible = False Then
                Dim Focused As Boolean = Me.txt_search.Focus()
            Else
                Me.lst_director.Visible = False
            End If
        End If
    End Sub

    Private Sub lst_director_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_director.DoubleClick
        If Me.lst_director.SelectedItems.Count > 0 Then
            Call DisplayList(lst_director.SelectedItems(0))
            Me.lst_director.Visible = False
        Else
            If lst_director.Visible = False Then
                Dim Focused As Boolean = Me.txt_search.Focus()
            Else
                Me.lst_director.Visible = False
            End If
        End If
    End Sub
    Private Sub getshareCapital()
        ResultBrasatiaException = BrasatiaException.BrasatiaException.getNewObject
        capdt = New DataSet
        capbll = New AuthCapital_BLL
        capdt = capbll.GetDataList(Common.W23ACEntitycode, ResultBrasatiaException)
        capbll = Nothing
        ResultBrasatiaException = Nothing
    End Sub
    ''' <summary>
    ''' Maps a share category id to its name in the capital master table, giving an empty string
    ''' when capdt, the table or the row is missing.
    ''' </summary>
    Private Function getCapitalName(ByVal Capsno As Integer) As String
        Dim Capita As DataRow()
        Dim Capitaname As String = ""
        If Not capdt Is Nothing Then
            If Not capdt.Tables("WEBTB_Issued_Capital_Master") Is Nothing Then
                Capita = capdt.Tables("WEBTB_Issued_Capital_Master").Select("Id = " & Capsno)
                If Capita.Length > 0 Then
                    Capitaname = CheckNull(Capita(0)("txt_captial_master"), "")
                End If
            End If
        End If
        Return Capitaname
    End Function

    ''' <summary>
    ''' The form is hidden first, and DoEvents lets the wait form paint before Frm_Transdetails is
    ''' built.
    ''' </summary>
    Private Sub editTransfer()
        Dim RegistrationView As Frm_Transdetails
        waitfrm = New frm_wait
        Me.Hide()
        waitfrm.Show()
        System.Windows.Forms.Application.DoEvents()
        If listShareApplicationMaster.SelectedItems.Count > 0 Then

            RegistrationView = New Frm_Transdetails
            RegistrationView.Sendoption(CType(listShareApplicationMaster.SelectedItems(0).SubItems(0).Text, Integer), CType(listShareApplicationMaster.SelectedItems(0).SubItems(6).Text, Integer))
            RegistrationView.MdiParent = MainFrm
            ' Close on a modeless form disposes it, so this list is not reused; a fresh instance
            ' is needed to return to it.
            Me.Close()
            RegistrationView.Show()
            waitfrm.Dispose()
            System.Windows.Forms.Application.DoEvents()
        Else
            ' With no selection the wait form is dropped and this list is shown again so a row can
            ' be picked.
            MessageBox.Show("Please select a transfer to update.", Common.MBC_Headder, MessageBoxButtons.OK, MessageBoxIcon.Information)
            waitfrm.Dispose()
            System.Windows.Forms.Application.DoEvents()
            Me.Show()
        End If
    End Sub
    Private Sub listShareApplicationMaster_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listShareApplicationMaster.MouseDoubleClick
        Call editTransfer()
    End Sub
    Private Sub newTransfer()
        Dim RegistrationView As Frm_Transdetails
        waitfrm = New frm_wait
        Me.Hide()
        waitfrm.Show()
        System.Windows.Forms.Application.DoEvents()
        RegistrationView = New Frm_Transdetails
        ' Passes 0 for both arguments, where editTransfer passes values read from the selected
        ' row.
        RegistrationView.Sendoption(0, 0)
        RegistrationView.MdiParent = MainFrm
        Me.Close()
        RegistrationView.Show()
        waitfrm.Close()
        waitfrm.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Despite its name this handles the grid's KeyDown. 13 is Keys.Enter, so Enter on a row opens
    ''' it the same way as a double-click or Update.
    ''' </summary>
    Private Sub btn_update_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listShareApplicationMaster.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call editTransfer()
        End If
    End Sub
    Private Sub btn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_New.Click
        Call newTransfer()
    End Sub
    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        Call editTransfer()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
