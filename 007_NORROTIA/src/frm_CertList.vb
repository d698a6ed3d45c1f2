#Region "Developer's Code Recap"
'Purpose : Display want the user to see in the form
#End Region

#Region "Namespace"
Imports WebUtilCs
Imports W23ACEntity
Imports W23ACBLL
Imports System.Security.Cryptography.X509Certificates
Imports System.IO
Imports BrasatiaException
Imports System.Xml
Imports WebUtil23AC
#End Region
Partial Public Class frm_CertList

#Region "Objects"
    ''' <summary>
    ''' Filled with the director list for the current company ID; the director lookups and the Link
    ''' With DIN menu read its directronbrdM_TBL table.
    ''' </summary>
    Dim ds_records As DataSet
    ''' <summary>
    ''' Company rows from GetDataCompanyDetails. They fill the UnLink Director submenu, which leaves
    ''' out the current company.
    ''' </summary>
    Dim ds_compdetl As DataSet
    ''' <summary>
    ''' Holds the "pfxinfo" table that builds each list row and the "certificate" table that holds
    ''' the base64, compressed PFX bytes. LoadData and RefreshStatus replace it on every reload.
    ''' </summary>
    Dim ds_ListOfAllRecord As DataSet
    ''' <summary>
    ''' A new object is taken from getNewObject before each Token_BLL write. After a failed link,
    ''' its DatabaseError text is shown to the user.
    ''' </summary>
    Dim wex As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Message of the last error shown by AutoCertificateuninstall, so the same error is not shown
    ''' again on every tick.
    ''' </summary>
    Dim lastautoerror As String = ""
#End Region

#Region "Properties"

    ''' <summary>
    ''' When True, the form works as a certificate picker for PDF signing: it is not maximized, the
    ''' Close button reads "Select", double-click install is off, and closing exports the first
    ''' checked certificate.
    ''' </summary>
    Private _isopenwithpdfsign As Boolean = False
    Public Property IsOpenWithPDFSign() As Boolean
        Get
            Return Me._isopenwithpdfsign
        End Get
        Set(ByVal Value As Boolean)
            Me._isopenwithpdfsign = Value
        End Set
    End Property

    ''' <summary>
    ''' Output for the caller in PDF-sign mode. FormClosing sets it to the exported
    ''' TempFiles\PFX_&lt;ticks&gt;.pfx path. It stays empty if nothing was checked.
    ''' </summary>
    Private _pfxfilepath As String = ""
    Public Property Pfxfilepath() As String
        Get
            Return Me._pfxfilepath
        End Get
        Set(ByVal Value As String)
            Me._pfxfilepath = Value
        End Set
    End Property

    ''' <summary>
    ''' Output paired with Pfxfilepath. FormClosing always sets it to an empty string, because the
    ''' export runs with blank password boxes.
    ''' </summary>
    Private _pxfpassword As String = ""
    Public Property pxfpassword() As String
        Get
            Return Me._pxfpassword
        End Get
        Set(ByVal Value As String)
            Me._pxfpassword = Value
        End Set
    End Property

    ''' <summary>
    ''' Input for PDF-sign mode. LoadData copies it into the global company ID before loading
    ''' directors. The default -1 is copied as it is if the caller never sets it.
    ''' </summary>
    Private _pfxcompid As Integer = -1
    Public Property pfxcompid() As Integer
        Get
            Return Me._pfxcompid
        End Get
        Set(ByVal Value As Integer)
            Me._pfxcompid = Value
        End Set
    End Property

#End Region

#Region "Background Process for Display Updation Area"
    ''' <summary>
    ''' Sizes the form to 810 x 546 and builds the Link With DIN submenu. Menu items are appended
    ''' and never cleared, so a second call adds a second set of the same items.
    ''' </summary>
    Public Sub SendOption()
        Dim obj_form As New FormResizer.FormResizer
        obj_form.ResizeForm(Me, 810, 546)
        LoadLinkMenu()
    End Sub
#End Region

#Region "Form Closing Events"
    ''' <summary>
    ''' In PDF-sign mode, closing the form is how a choice is returned. The first checked row is
    ''' exported to a new file and its path is stored in Pfxfilepath for the caller.
    ''' </summary>
    Private Sub frm_CertList_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.IsOpenWithPDFSign Then
            If Me.list_pfx.CheckedItems.Count > 0 Then
                ' Makes sure TempFiles exists before the export writes into it.
                If Not System.IO.Directory.Exists(Application.StartupPath & "\TempFiles") Then
                    Dim obj_dic As IO.DirectoryInfo = System.IO.Directory.CreateDirectory(Application.StartupPath & "\TempFiles")
                End If
                Dim _pfxstring As String = Application.StartupPath & "\TempFiles\PFX_"
                ' The current tick count keeps each export name unique, for example
                ' PFX_123456789.pfx, so an earlier export file is not overwritten.
                Dim Filename As String = System.DateTime.Now.Ticks.ToString & ".pfx"
                _pfxstring = _pfxstring & Filename
                Dim obj_frm As New Frm_exportfile
                obj_frm.Callby = 1
                ' Subitem 4 of the first checked row holds the decrypted CERTDEPT value. Val turns
                ' it into the number that identifies the record inside ds_ListOfAllRecord.
                obj_frm.sendoption(Val(Me.list_pfx.CheckedItems(0).SubItems(4).Text), ds_ListOfAllRecord)
                obj_frm.txt_path.Text = _pfxstring
                ' Both password boxes are blanked, so the file is exported with an empty password,
                ' which matches the pxfpassword set below.
                obj_frm.txt_password.Text = ""
                obj_frm.txt_con_pass.Text = ""
                ' The export handler is called directly, without showing the dialog, so the file
                ' is written before the form finishes closing.
                obj_frm.btn_Export_Click(sender, e)
                Me.Pfxfilepath = _pfxstring
                Me.pxfpassword = ""
            End If
        End If

    End Sub
#End Region

#Region "Form Load and Key Events"
    ''' <summary>
    ''' KeyPreview is on, so Escape closes the form from any control. In PDF-sign mode this also
    ''' runs the export in FormClosing.
    ''' </summary>
    Private Sub frm_CertList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_CertList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Normal mode opens maximized. PDF-sign mode keeps a fixed, non-maximizable window and
        ' relabels Close as "Select", since closing returns the checked certificate.
        If Not Me.IsOpenWithPDFSign Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.MaximizeBox = False
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Me.btn_close.Text = "Select"
            Me.btn_close.Image = My.Resources._Select
        End If
        ' Lets the form paint before the data load starts.
        Application.DoEvents()
        ' Starts the 10 ms status timer, which then refreshes the list and removes timed-out
        ' certificates for as long as the form is open.
        Me.Timer1.Enabled = True
        Me.LoadData()
        Application.DoEvents()
    End Sub
#End Region

#Region "Form Function"
    ''' <summary>
    ''' Loads the directors of the given company into ds_records, where GetDirectorFromID and
    ''' GetDirectorADDRFromID look them up.
    ''' </summary>
    Private Sub LoadComboCertInType(ByVal compid As Integer)
        Dim obj_dir As New DirectorMaster
        Me.ds_records = obj_dir.GetDirectorList(compid)
        obj_dir = Nothing
    End Sub
    ''' <summary>
    ''' Loads all companies into ds_compdetl for the UnLink Director submenu.
    ''' </summary>
    Private Sub LoadCombo()
        Dim objCom As New W23ACBLL.CompanyMaster
        Me.ds_compdetl = objCom.GetDataCompanyDetails
        objCom = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list from the BLL. Each "pfxinfo" row becomes one item with 12 columns:
    ''' CinID, company name, install and expiry dates, CERTDEPT, DESCR, Certificate Name,
    ''' Description, FIRMID, CERTID, validity hours and entity ID. Encrypted fields are decrypted
    ''' and tick values are turned into short dates.
    ''' </summary>
    Public Sub LoadData()
        If Me.IsOpenWithPDFSign = True Then
            ' In PDF-sign mode the caller's company replaces the global company, so the director
            ' lookups below and later menu actions use that company.
            dummyvariable.glbcompanyID = Me.pfxcompid
        End If

        Dim objcertific As New Token_BLL
        Me.ds_ListOfAllRecord = objcertific.GetPFXInfo
        Dim ds_certificatetime As New DataSet
        ' Per-certificate timing records. IS_uninstall reads them here to decide which rows start
        ' checked.
        ds_certificatetime = objcertific.GetCertificateTime

        Dim lstitem As ListViewItem
        Call LoadComboCertInType(dummyvariable.glbcompanyID)

        ' The list is cleared first, so calling LoadData again after an install, removal or link
        ' replaces the rows instead of duplicating them.
        Me.list_pfx.Items.Clear()
        If Not Me.ds_ListOfAllRecord Is Nothing Then
            If Not Me.ds_ListOfAllRecord.Tables("pfxinfo") Is Nothing Then
                For Each objdr As DataRow In Me.ds_ListOfAllRecord.Tables("pfxinfo").Rows
                    lstitem = Me.list_pfx.Items.Add(EncriptDecript.Decrypt(objdr.Item("CinID").ToString.Trim))
                    lstitem.SubItems.Add(EncriptDecript.Decrypt(objdr.Item("Company Name").ToString.Trim))
                    lstitem.SubItems.Add(Et_datetocurrent.get_date_from_ticks(CLng(objdr.Item("INSLDATE"))).ToShortDateString)
                    lstitem.SubItems.Add(Et_datetocurrent.get_date_from_ticks(CLng(objdr.Item("EXPDATE"))).ToShortDateString)
                    lstitem.SubItems.Add(EncriptDecript.Decrypt(objdr.Item("CERTDEPT").ToString.Trim))
                    lstitem.SubItems.Add(EncriptDecript.Decrypt(objdr.Item("DESCR").ToString.Trim))
                    lstitem.SubItems.Add(objdr.Item("Certificate Name"))
                    lstitem.SubItems.Add(objdr.Item("Description"))
                    lstitem.SubItems.Add(objdr.Item("FIRMID"))
                    lstitem.SubItems.Add(objdr.Item("CERTID"))
                    ' Rows whose timing record has a positive status, or exactly -50, start
                    ' checked. Checked rows are the set that AutoCertificateuninstall examines on
                    ' every timer tick.
                    If Me.IS_uninstall(ds_certificatetime, CInt(objdr.Item("Certificate Name"))) Then
                        lstitem.Checked = True
                    End If
                    ' The short-date string is converted back to a Date by the call. An expiry
                    ' earlier than today paints the row red.
                    If IS_ExpiryDateReach(Et_datetocurrent.get_date_from_ticks(CLng(objdr.Item("EXPDATE"))).ToShortDateString) Then
                        lstitem.BackColor = Color.Red
                    End If
                    ' These two columns are added after the check and colour steps, yet they still
                    ' land at subitems 10 and 11. DeleteToolStripMenuItem reads subitem 11.
                    lstitem.SubItems.Add(tbl_df_vrfy_ClCs(objdr.Item("VALIDITYHOURS"), "String"))
                    lstitem.SubItems.Add(tbl_df_vrfy_ClCs(objdr.Item("CERTENTITYID"), "String"))
                Next
            End If
        End If
        ' The timing DataSet is only needed while the rows are built, so it is released here.
        ds_certificatetime.Dispose()
    End Sub

    'This Function use to get Director name by passing director id
    Private Function GetDirectorFromID(ByVal DirIID As Integer) As String
        ' Empty string is the result when there is no director table or no matching row.
        Dim tmpval As String = ""
        If Not Me.ds_records Is Nothing Then
            If Not Me.ds_records.Tables(directronbrdM_TBL) Is Nothing Then
                ' Filters on the DIRPAN column with the numeric ID. Only the first match is used.
                Dim objrow As DataRow() = Me.ds_records.Tables(directronbrdM_TBL).Select(directronbrdM_DIRPAN & " = " & DirIID)
                If objrow.Length > 0 Then
                    tmpval = tbl_df_vrfy_ClCs(objrow(0).Item("Director Name"), "String").ToString.Trim
                End If
            End If
        End If
        Return tmpval
    End Function

    Private Function GetDirectorADDRFromID(ByVal DirIID As Integer) As String
        ' Builds "first middle last" from the director row. An empty middle name leaves two
        ' spaces, for example "Anil" + " " + "" + " " + "Rao" gives "Anil  Rao". Returns an empty
        ' string when nothing matches.
        Dim tmpval As String = ""
        If Not Me.ds_records Is Nothing Then
            If Not Me.ds_records.Tables(directronbrdM_TBL) Is Nothing Then
                Dim objrow As DataRow() = Me.ds_records.Tables(directronbrdM_TBL).Select(directronbrdM_DIRPAN & " = " & DirIID)
                If objrow.Length > 0 Then
                    Dim strdrop(4) As String
                    strdrop(0) = tbl_df_vrfy_ClCs(objrow(0).Item(directronbrdM_DIRFNAME), "String").ToString.Trim : strdrop(1) = " " : strdrop(2) = tbl_df_vrfy_ClCs(objrow(0).Item(directronbrdM_DIRMNAME), "String").ToString.Trim : strdrop(3) = " " : strdrop(4) = tbl_df_vrfy_ClCs(objrow(0).Item(directronbrdM_DIRLNAME), "String").ToString.Trim
                    tmpval = String.Concat(strdrop)
                End If
            End If
        End If
        Return tmpval
    End Function

    'This Funtion used to check current date with given date
    Private Function IS_ExpiryDateReach(ByVal expiryFromDate As Date) As Boolean
        ' The test is strictly earlier than today, with no time of day. An expiry date of today is
        ' not flagged; yesterday's is.
        Dim resultvalue As Boolean = False
        If expiryFromDate < Date.Now.Date Then
            resultvalue = True
        End If
        Return resultvalue
    End Function

    'This function use to check whether the certificate is currently installed or not...
    Private Function IS_uninstall(ByVal dsFrom As DataSet, ByVal dirid As Integer) As Boolean
        ' Looks up the timing row whose Retrivalct_C1 equals the given ID and reads Retrivalct_C3.
        ' For example, 5 gives True, 0 gives False, and -50 gives True through the override below.
        Dim resultvalue As Boolean
        Dim rightValue As Integer = 0
        Try
            If dsFrom.Tables(retrival_time_table_name).Rows.Count > 0 Then
                ' An ID of 0 or less skips the lookup, so the result stays False.
                If dirid > 0 Then
                    ' When no row matches, Select returns an empty array and (0) throws. The Catch
                    ' then returns False, and rightValue stays 0.
                    rightValue = dsFrom.Tables(retrival_time_table_name).Select(Retrivalct_C1 & " = " & dirid)(0).Item(Retrivalct_C3)
                    If rightValue > 0 Then
                        resultvalue = True
                    Else
                        resultvalue = False
                    End If
                End If
            End If
        Catch ex As Exception
            resultvalue = False
        End Try
        ' Applied after the Try, so -50 gives True even though it failed the greater-than-zero
        ' test above.
        If rightValue = -50 Then
            resultvalue = True
        End If
        Return resultvalue
    End Function
#End Region

#Region "Button Event to Close the form"
    Private Sub btn_dsc_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
#End Region

#Region "Event to install the selected DSC Key's"
    ''' <summary>
    ''' Installs every checked certificate into the LocalMachine Personal store, except rows whose
    ''' timing window is still open. Each install is recorded through insertCerttime with a removal
    ''' time, and the list is then reloaded.
    ''' </summary>
    Private Sub btn_installsign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Me.Cursor = Cursors.WaitCursor

        ' Stays -12 unless a positive uninstall time is configured. In that case it becomes the
        ' tick value of now plus that many minutes.
        Dim uninstclockvalue As Integer = -12
        ' Used as a first-pass flag: 4300 means the admin and clock check has not run yet. It is
        ' set to 0 on the first eligible row, so the check runs once per click.
        Dim tmpdelete As Integer = 4300
        Dim obj_token As New Token_BLL
        Dim ds_certificatetime As DataSet
        ds_certificatetime = obj_token.GetCertificateTime()
        Try
            ' GetUninstallTime is read as a number of minutes. A value of 0 blocks installing, as
            ' shown below.
            dummyvariable.glbuninst = obj_token.GetUninstallTime
            If Me.list_pfx.CheckedItems.Count > 0 Then

                For Each lstitem As ListViewItem In Me.list_pfx.CheckedItems

                    ' Subitem 8 holds FIRMID. CheckTimeEvent returns True while the stored removal
                    ' time is still in the future, so such rows are skipped instead of installed
                    ' again.
                    If Me.CheckTimeEvent(ds_certificatetime, lstitem.SubItems(8).Text) = False Then
                        If tmpdelete = 4300 Then
                            tmpdelete = 0
                            If dummyvariable.glbuninst = 0 Then
                                Me.Cursor = Cursors.Default
                                MessageBox.Show("ADMIN Rights Required For Installing The Token", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit For
                            Else
                                ' For example, a value of 120 gives now + 2 hours, converted by
                                ' get_date_in_ticks into the value stored with the install record.
                                Dim curdate_plus_installhrs As DateTime = DateTime.Now.AddMinutes(dummyvariable.glbuninst)
                                Dim curdateintick As Long = Et_datetocurrent.get_date_in_ticks(curdate_plus_installhrs)
                                If dummyvariable.glbuninst > 0 Then
                                    uninstclockvalue = curdateintick
                                End If
                            End If

                        End If
                        ' Writing to the LocalMachine store generally needs administrator rights,
                        ' and Open(ReadWrite) throws without them. The exception is reported by
                        ' the Catch below.
                        Dim storecert As New X509Store(StoreName.My, StoreLocation.LocalMachine)
                        storecert.Open(OpenFlags.ReadWrite)
                        Dim cert As New X509Certificate2
                        Try
                        ' Finds the certificate row whose DIRNAME equals the numeric value of the
                        ' row's subitem 1. The PFX bytes and file name are then taken from the
                        ' first match.
                        Dim dr() As DataRow = Me.ds_ListOfAllRecord.Tables("certificate").Select("DIRNAME = " & Val(lstitem.SubItems(1).Text))
                        ' The stored PFX is base64 text of compressed bytes: decoded first, then
                        ' decompressed.
                        Dim objbyte() As Byte = DataSetCodec.DecompressByte(Convert.FromBase64String(dr(0)("PFXFILE")))
                        Dim teS As String = EncriptDecript.Decrypt(dr(0)("PFXTEXTFILENAME"))
                        Dim str As String = Application.StartupPath & "\TempFiles"
                        If Not System.IO.Directory.Exists(str) Then
                            Dim objcerdic As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(str)
                        End If
                        ' The file name comes from the decrypted PFXTEXTFILENAME, so the PFX is
                        ' written into TempFiles under that name and imported from disk.
                        str = str & "\" & teS
                        System.IO.File.WriteAllBytes(str, objbyte)
                        ' Subitem 5 holds DESCR, decrypted again here and used as the PFX
                        ' password. PersistKeySet keeps the private key after the certificate
                        ' object is released, so the installed certificate can still sign.
                        cert.Import(str, EncriptDecript.Decrypt(lstitem.SubItems(5).Text), X509KeyStorageFlags.PersistKeySet)
                        storecert.Add(cert)
                        Finally
                            storecert.Close()
                        End Try
                        cert = Nothing
                        storecert = Nothing
                        Me.wex = BrasatiaException.BrasatiaException.getNewObject()
                        ' Records the install against CERTID (subitem 9) with the removal clock
                        ' value. Later CheckTimeEvent calls read this record.
                        obj_token.insertCerttime(lstitem.SubItems(9).Text, uninstclockvalue, Me.wex)
                    End If

                Next
                Dim result As DialogResult = MessageBox.Show("Certificate Succesfully Installed", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Please Select the Certificate to install", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' Reloads so the check marks and colours match the new timing records. glbuninst is
            ' then reset to 0.
            Me.LoadData()
            dummyvariable.glbuninst = 0
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Dim rs As DialogResult = MessageBox.Show("Error -> " & ex.Message & ".", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        GC.Collect()
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "Event to uninstall the selected DSC Key's"
    ''' <summary>
    ''' Removes each checked certificate from the LocalMachine store and keeps CertInstall.xml in
    ''' step: the matching rows are dropped, the file is rewritten while rows remain, and it is
    ''' deleted once it is empty.
    ''' </summary>
    Private Sub btn_uninstupd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_uninstall.Click
        Me.Cursor = Cursors.WaitCursor

        Dim ds_installed As New DataSet
        Dim xmlread As XmlReader = Nothing
        Try
            If System.IO.File.Exists(Application.StartupPath & "\TempFiles\CertInstall.xml") Then
                ' The reader keeps the file open until it is closed. That is why xmlread.Close()
                ' comes before every Delete of the same file below.
                xmlread = XmlReader.Create(Application.StartupPath & "\TempFiles\CertInstall.xml", New XmlReaderSettings)
                Dim readmode As XmlReadMode = ds_installed.ReadXml(xmlread)
            End If
            For Each lstitem As ListViewItem In Me.list_pfx.CheckedItems
                Dim storecert As New X509Store(StoreName.My, StoreLocation.LocalMachine)
                storecert.Open(OpenFlags.ReadWrite)
                Dim cert As New X509Certificate2
                Try
                Dim dr() As DataRow = Me.ds_ListOfAllRecord.Tables("certificate").Select("certificateno = " & lstitem.SubItems(1).Text)
                Dim objbyte() As Byte = DataSetCodec.DecompressByte(Convert.FromBase64String(dr(0)("PFXFILE")))
                Dim teS As String = EncriptDecript.Decrypt(dr(0)("PFXTEXTFILENAME"))
                Dim str As String = Application.StartupPath & "\TempFiles"
                If Not System.IO.Directory.Exists(str) Then
                    Dim objcerdic As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(str)
                End If
                str = str & "\" & teS
                System.IO.File.WriteAllBytes(str, objbyte)
                ' The certificate is rebuilt from the stored PFX so that Remove can match it
                ' against the copy in the store.
                cert.Import(str, EncriptDecript.Decrypt(lstitem.SubItems(5).Text), X509KeyStorageFlags.PersistKeySet)
                storecert.Remove(cert)
                Finally
                    storecert.Close()
                End Try
                cert = Nothing
                storecert = Nothing
                If ds_installed.Tables.Count > 0 Then
                    Dim drxml() As DataRow = ds_installed.Tables(0).Select("DIRNAME = " & lstitem.SubItems(1).Text)
                    If drxml.Length > 0 Then
                        Dim objrow As DataRow = drxml(0)
                        ds_installed.Tables(0).Rows.Remove(objrow)
                    End If
                End If
            Next
            ' The old file is deleted and the remaining rows are written fresh, so only the
            ' certificates still installed are kept.
            If ds_installed.Tables.Count > 0 AndAlso ds_installed.Tables(0).Rows.Count > 0 Then
                If System.IO.File.Exists(Application.StartupPath & "\TempFiles\CertInstall.xml") Then
                    xmlread.Close()
                    System.IO.File.Delete(Application.StartupPath & "\TempFiles\CertInstall.xml")
                    ds_installed.WriteXml(Application.StartupPath & "\TempFiles\CertInstall.xml")
                Else
                    ds_installed.WriteXml(Application.StartupPath & "\TempFiles\CertInstall.xml")
                End If
            Else
                If Not xmlread Is Nothing Then
                    xmlread.Close()
                    System.IO.File.Delete(Application.StartupPath & "\TempFiles\CertInstall.xml")
                End If
            End If
            Me.LoadData()
            MessageBox.Show("Certificate Succesfully Uninstalled", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Dim rs As DialogResult = MessageBox.Show("Error -> " & ex.Message & ".", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Not xmlread Is Nothing Then
                xmlread.Close()
            End If
        End Try
        ds_installed.Dispose()
        Me.Cursor = Cursors.Default

    End Sub
#End Region

#Region "Event for save the decrypted file for send mail case"
    ''' <summary>
    ''' Hands the first selected row's CERTID (subitem 9) and the full record set to frm_AdminPwd
    ''' for export, then shows that form modally.
    ''' </summary>
    Private Sub SaveFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFileToolStripMenuItem.Click
        If Me.list_pfx.SelectedItems.Count > 0 Then
            dummyvariable.glbfrmadmpwd = New frm_AdminPwd
            dummyvariable.glbfrmadmpwd.SendExport(Me.list_pfx.SelectedItems(0).SubItems(9).Text, Me.ds_ListOfAllRecord, "File Send to Template")
            Dim rs As DialogResult = dummyvariable.glbfrmadmpwd.ShowDialog
        Else
            MessageBox.Show("Please Select a Row to perform this action", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region

#Region "Event for Select combobox item by cliking item area"
    Private Sub comb_directorNam_ExpandButtonClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.txt_searchfile.SearchColumnIndex = 0
    End Sub
#End Region

#Region "Event Meant to install the selected Dsc key"
    ''' <summary>
    ''' Double-click installs the selected rows at once. It is off in PDF-sign mode, where the list
    ''' is only used to pick a certificate.
    ''' </summary>
    Private Sub list_pfxft_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles list_pfx.DoubleClick
        If Me.IsOpenWithPDFSign = False Then
            Me.UninstallForDoubleClick()
        End If
    End Sub
    ''' <summary>
    ''' Same install steps as the Install button, but over SelectedItems rather than CheckedItems,
    ''' and with no CheckTimeEvent skip, so a row whose window is still open is installed again.
    ''' </summary>
    Private Sub UninstallForDoubleClick()
        Me.Cursor = Cursors.WaitCursor
        Dim uninstclockvalue As Integer = -12
        Dim tmpdelete As Integer = 4300

        Dim obj_token As New Token_BLL
        Dim ds_certificatetime As DataSet
        ds_certificatetime = obj_token.GetCertificateTime()
        Try
            dummyvariable.glbuninst = obj_token.GetUninstallTime
            ' On the first row only, the configured minutes are read. A value of 0 stops the loop
            ' before anything is installed.
            For Each lstitem As ListViewItem In Me.list_pfx.SelectedItems
                If tmpdelete = 4300 Then

                    tmpdelete = 0
                    If dummyvariable.glbuninst = 0 Then
                        Me.Cursor = Cursors.Default
                        MessageBox.Show("ADMIN Rights Required For Installing The Token", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit For
                    Else
                        Dim curdate_plus_installhrs As DateTime = DateTime.Now.AddMinutes(dummyvariable.glbuninst)
                        Dim curdateintick As Long = Et_datetocurrent.get_date_in_ticks(curdate_plus_installhrs)
                        If dummyvariable.glbuninst > 0 Then
                            uninstclockvalue = curdateintick
                        End If
                    End If

                End If

                Dim storecert As New X509Store(StoreName.My, StoreLocation.LocalMachine)
                storecert.Open(OpenFlags.ReadWrite)
                Dim cert As New X509Certificate2
                Try
                Dim dr() As DataRow = Me.ds_ListOfAllRecord.Tables("certificate").Select("DIRNAME = " & Val(lstitem.SubItems(1).Text))
                Dim objbyte() As Byte = DataSetCodec.DecompressByte(Convert.FromBase64String(dr(0)("PFXFILE")))
                Dim teS As String = EncriptDecript.Decrypt(dr(0)("PFXTEXTFILENAME"))
                Dim str As String = Application.StartupPath & "\TempFiles"
                If Not System.IO.Directory.Exists(str) Then
                    Dim objcerdic As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(str)
                End If
                str = str & "\" & teS
                System.IO.File.WriteAllBytes(str, objbyte)
                cert.Import(str, EncriptDecript.Decrypt(lstitem.SubItems(5).Text), X509KeyStorageFlags.PersistKeySet)
                storecert.Add(cert)
                Finally
                    storecert.Close()
                End Try
                cert = Nothing
                storecert = Nothing
                Me.wex = BrasatiaException.BrasatiaException.getNewObject()
                ' Records the install time against CERTID. The return value is kept but never
                ' checked.
                Dim str23 As Integer = obj_token.insertCerttime(lstitem.SubItems(9).Text, uninstclockvalue, Me.wex)
            Next
            MessageBox.Show("Certificate Succesfully Installed", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.LoadData()
            dummyvariable.glbuninst = 0
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Dim rs As DialogResult = MessageBox.Show("Error -> " & ex.Message & ".", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        GC.Collect()
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "event to uninstall the certificate"
    ''' <summary>
    ''' After a Yes confirmation, passes values from the first selected row (subitems 3 and 11) to
    ''' frm_AdminPwd with "Delete", shows it modally, and then reloads the list whatever that form
    ''' returned.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim rs As DialogResult = MessageBox.Show("Do you want to uninstall the Certificate?", dummyvariable.glbmessageheader, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If rs = Windows.Forms.DialogResult.Yes Then
                Dim compid As Integer = Val(Me.list_pfx.SelectedItems(0).SubItems(3).Text)
                Dim dirid As String = Me.list_pfx.SelectedItems(0).SubItems(11).Text
                dummyvariable.glbfrmadmpwd = New frm_AdminPwd
                dummyvariable.glbfrmadmpwd.SendOption(compid, dirid, "Delete")
                dummyvariable.glbfrmadmpwd.ShowDialog
                Me.LoadData()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show("Error -> " & ex.Message & ".", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "Events for Pop up Window to Select items click"
    Private Sub list_pfx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles list_pfx.MouseClick
        ' The context menu is attached only when a row is selected at right-click. Once attached
        ' it stays on the list for later clicks.
        If e.Button = MouseButtons.Right Then
            If Me.list_pfx.SelectedItems.Count > 0 Then
                Me.list_pfx.ContextMenuStrip = Me.ContextMenuStrip1
            End If
        End If
    End Sub
#End Region

#Region "Timer Event for refresh all the status like certificate status, time outed certificate"
    ''' <summary>
    ''' Runs every 10 ms. The timer is switched off while the work runs and back on afterwards, so
    ''' message boxes shown during the work cannot start a second overlapping tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'This Code stopped the time and refresh all the Status(i.e. Certificate Status, Expiry Time Certificate)
        Me.Timer1.Enabled = False

        'This function use to update the status
        Me.RefreshStatus()
        ' Runs after RefreshStatus, so it works on the freshly reloaded ds_ListOfAllRecord.
        Me.AutoCertificateuninstall()
        Me.Timer1.Enabled = True
    End Sub
#End Region

#Region "Function to refresh the list with new certificates"
    ''' <summary>
    ''' Linear scan that compares the ID with Val of subitem 6 (Certificate Name) on every row. True
    ''' on the first match.
    ''' </summary>
    Private Function IsCertificateInList(ByVal certid As Integer) As Boolean
        Dim resultvalue As Boolean = False
        Try
            For Each lstitem As ListViewItem In Me.list_pfx.Items
                If certid = Val(lstitem.SubItems(6).Text) Then
                    resultvalue = True
                    Return resultvalue
                End If
            Next
        Catch ex As Exception
            resultvalue = False
        End Try
        Return resultvalue
    End Function

    ''' <summary>
    ''' Adds only records not yet in the list. Unlike LoadData it sets no check mark or red colour.
    ''' A bad row is skipped quietly, so the rest still load.
    ''' </summary>
    Private Sub RefreshStatus()
        Dim lstitem As ListViewItem
        Dim objcertific As New Token_BLL
        ' Replaces the shared record set on every tick, so the install and removal handlers always
        ' read the latest "certificate" table.
        Me.ds_ListOfAllRecord = objcertific.GetPFXInfo
        ' As in LoadData: no "pfxinfo" table, no rows to add.
        If Me.ds_ListOfAllRecord Is Nothing OrElse Me.ds_ListOfAllRecord.Tables("pfxinfo") Is Nothing Then Exit Sub
        For Each objdr As DataRow In Me.ds_ListOfAllRecord.Tables("pfxinfo").Rows
            Try
                If Not Me.IsCertificateInList(CInt(objdr.Item("Certificate Name"))) Then
                    lstitem = Me.list_pfx.Items.Add(EncriptDecript.Decrypt(objdr.Item("CinID").ToString.Trim))
                    lstitem.SubItems.Add(EncriptDecript.Decrypt(objdr.Item("Company Name").ToString.Trim))
                    lstitem.SubItems.Add(Et_datetocurrent.get_date_from_ticks(CLng(objdr.Item("INSLDATE"))).ToShortDateString)
                    lstitem.SubItems.Add(Et_datetocurrent.get_date_from_ticks(CLng(objdr.Item("EXPDATE"))).ToShortDateString)
                    lstitem.SubItems.Add(EncriptDecript.Decrypt(objdr.Item("CERTDEPT").ToString.Trim))
                    lstitem.SubItems.Add(EncriptDecript.Decrypt(objdr.Item("DESCR").ToString.Trim))
                    lstitem.SubItems.Add(objdr.Item("Certificate Name"))
                    lstitem.SubItems.Add(objdr.Item("Description"))
                    lstitem.SubItems.Add(objdr.Item("FIRMID"))
                    lstitem.SubItems.Add(objdr.Item("CERTID"))
                    lstitem.SubItems.Add(tbl_df_vrfy_ClCs(objdr.Item("VALIDITYHOURS"), "String"))
                    lstitem.SubItems.Add(tbl_df_vrfy_ClCs(objdr.Item("CERTENTITYID"), "String"))
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub
#End Region

#Region "Function to Check Event's at their time"
    ''' <summary>
    ''' Returns True only when the timing row for the ID has a status above not_retrieved_ever and
    ''' its stored Retrivalct_C4 time is still later than now. For example, a time one hour ahead
    ''' gives True, and a time one minute ago gives False.
    ''' </summary>
    Private Function CheckTimeEvent(ByVal dsFrom As DataSet, ByVal firmid As Integer) As Boolean
        Dim resultvalue As Boolean = False
        Dim remarks As Integer = 0
        Try
            If dsFrom.Tables(retrival_time_table_name).Rows.Count > 0 Then
                If firmid > 0 Then
                    ' The first row whose Retrivalct_C1 equals the ID is used. With no match the
                    ' index throws, the Catch returns False, and remarks stays 0.
                    remarks = dsFrom.Tables(retrival_time_table_name).Select(Retrivalct_C1 & " = " & firmid)(0).Item(Retrivalct_C3)

                    If remarks > retrieval_status.not_retrieved_ever Then

                        Dim minutesdiff As Long
                        minutesdiff = dsFrom.Tables(retrival_time_table_name).Select(Retrivalct_C1 & " = " & firmid)(0).Item(Retrivalct_C4)

                        Dim othersides As DateTime
                        othersides = Et_datetocurrent.get_date_from_ticks(minutesdiff)
                        ' Equal counts as reached, so the window closes exactly at the stored
                        ' time.
                        If DateTime.Now >= othersides Then
                            resultvalue = False
                        Else
                            resultvalue = True
                        End If

                    Else
                        resultvalue = False
                    End If
                End If
            End If
        Catch ex As Exception
            resultvalue = False
        End Try
        ' Checked after the Try, so a status of not_retrieved_ever always returns False, even when
        ' the Catch ran.
        If remarks = retrieval_status.not_retrieved_ever Then
            resultvalue = False
        End If
        Return resultvalue
    End Function
#End Region

#Region "Function to uninstall the time outed certificates"
    ''' <summary>
    ''' On each timer tick, removes from the store every checked certificate for which
    ''' CheckTimeEvent returns True, and deletes its timing record. The list is reloaded only if at
    ''' least one was removed.
    ''' </summary>
    Private Sub AutoCertificateuninstall()
        System.GC.Collect()
        Dim obj_token As New Token_BLL
        Dim ds_certificatetime As New DataSet
        ds_certificatetime = obj_token.GetCertificateTime

        Try
            ' Set to 1 when any certificate is removed, so the reload below runs once rather than
            ' once per certificate.
            Dim x As Integer = 0

            For Each lstitem As ListViewItem In Me.list_pfx.CheckedItems

                If Me.CheckTimeEvent(ds_certificatetime, Val(lstitem.SubItems(8).Text)) = True Then
                    x = 1

                    Dim storecert As New X509Store(StoreName.My, StoreLocation.LocalMachine)
                    storecert.Open(OpenFlags.ReadWrite)
                    Dim cert As New X509Certificate2
                    Try
                    Dim dr() As DataRow = Me.ds_ListOfAllRecord.Tables("certificate").Select("certificateno = " & lstitem.SubItems(1).Text)
                    Dim objbyte() As Byte = DataSetCodec.DecompressByte(Convert.FromBase64String(dr(0)("PFXFILE")))
                    Dim teS As String = EncriptDecript.Decrypt(dr(0)("PFXTEXTFILENAME"))
                    Dim str As String = Application.StartupPath & "\TempFiles"
                    If Not System.IO.Directory.Exists(str) Then
                        Dim objcerdic As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(str)
                    End If
                    str = str & "\" & teS
                    System.IO.File.WriteAllBytes(str, objbyte)
                    cert.Import(str, EncriptDecript.Decrypt(lstitem.SubItems(5).Text), X509KeyStorageFlags.PersistKeySet)
                    storecert.Remove(cert)
                    Finally
                        storecert.Close()
                    End Try
                    cert = Nothing
                    storecert = Nothing
                    Me.wex = BrasatiaException.BrasatiaException.getNewObject()
                    ' Deleting the timing record by CERTID means the next LoadData no longer marks
                    ' this row.
                    obj_token.DeleteCerttime(lstitem.SubItems(9).Text, Me.wex)

                End If
            Next

            If x > 0 Then
                Me.LoadData()
                x = 0
            End If
            Me.lastautoerror = ""

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Because this runs on a timer, a repeating error is shown once, until a tick
            ' completes without error.
            If ex.Message <> Me.lastautoerror Then
                Me.lastautoerror = ex.Message
                MessageBox.Show("Error -> " & ex.Message & ".", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
        ds_certificatetime.Dispose()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Show the Frm_OpenDialog class"
    ''' <summary>
    ''' Opens frm_OpenDialog modally and keeps the instance in a global variable.
    ''' </summary>
    Private Sub btn_exportto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        dummyvariable.glbopendialog = New frm_OpenDialog
        Dim rs As DialogResult = dummyvariable.glbopendialog.ShowDialog
    End Sub
#End Region

#Region "Search"
    ''' <summary>
    ''' Builds the Link With DIN submenu. There is one entry per director of the current company,
    ''' with Name "&lt;id&gt;_Link" and the director ID in Tag. Last comes an "UnLink Director"
    ''' entry holding one child per other company, with Name "&lt;id&gt;_Move" and the company ID in
    ''' Tag.
    ''' </summary>
    Private Sub LoadLinkMenu()
        Me.LoadCombo()
        Dim mstitem As ToolStripMenuItem
        Dim tltip As ToolStripMenuItem
        Dim obj_dirctr As New DirectorMaster
        Me.ds_records = obj_dirctr.GetDirectorList(dummyvariable.glbcompanyID)
        obj_dirctr = Nothing
        ' Assumes GetDirectorList returned a DataSet. Only its table is tested for Nothing.
        If Not Me.ds_records.Tables(directronbrdM_TBL) Is Nothing Then
            For cc As Integer = 0 To Me.ds_records.Tables(directronbrdM_TBL).Rows.Count - 1
                mstitem = New ToolStripMenuItem
                mstitem.Name = CStr(tbl_df_vrfy_ClCs(Me.ds_records.Tables(directronbrdM_TBL).Rows(cc).Item(directronbrdM_DIRPAN), "Integer") & "_Link")
                mstitem.Tag = tbl_df_vrfy_ClCs(Me.ds_records.Tables(directronbrdM_TBL).Rows(cc).Item(directronbrdM_DIRPAN), "Integer")
                mstitem.Size = New System.Drawing.Size(91, 22)
                Dim strdrop(4) As String
                strdrop(0) = tbl_df_vrfy_ClCs(Me.ds_records.Tables(directronbrdM_TBL).Rows(cc).Item(directronbrdM_DIRFNAME), "String").ToString.Trim : strdrop(1) = " " : strdrop(2) = tbl_df_vrfy_ClCs(Me.ds_records.Tables(directronbrdM_TBL).Rows(cc).Item(directronbrdM_DIRMNAME), "String").ToString.Trim : strdrop(3) = " " : strdrop(4) = tbl_df_vrfy_ClCs(Me.ds_records.Tables(directronbrdM_TBL).Rows(cc).Item(directronbrdM_DIRLNAME), "String").ToString.Trim
                mstitem.Text = String.Concat(strdrop)
                AddHandler mstitem.Click, AddressOf Me.mstitem_Click
                Dim indx As Integer = Me.LinkWithDINToolStripMenuItem.DropDownItems.Add(mstitem)
            Next
        End If
        tltip = New ToolStripMenuItem : tltip.Name = "UnLinkDir" : tltip.Tag = -1 : tltip.Size = New System.Drawing.Size(91, 22) : tltip.Text = "UnLink Director"
        If Not Me.ds_compdetl Is Nothing Then
            If Not Me.ds_compdetl.Tables(compony_Master_TBl) Is Nothing Then
                For cc As Integer = 0 To Me.ds_compdetl.Tables(compony_Master_TBl).Rows.Count - 1
                    ' The current company is left out, so the entries only list other companies to
                    ' move to.
                    If tbl_df_vrfy_ClCs(Me.ds_compdetl.Tables(compony_Master_TBl).Rows(cc).Item(compony_Master_dcompany_comp_in), "Integer") <> dummyvariable.glbcompanyID Then
                        mstitem = New ToolStripMenuItem
                        mstitem.Name = CStr(tbl_df_vrfy_ClCs(Me.ds_compdetl.Tables(compony_Master_TBl).Rows(cc).Item(compony_Master_dcompany_comp_in), "Integer") & "_Move")
                        mstitem.Tag = tbl_df_vrfy_ClCs(Me.ds_compdetl.Tables(compony_Master_TBl).Rows(cc).Item(compony_Master_dcompany_comp_in), "Integer")
                        mstitem.Size = New System.Drawing.Size(91, 22)
                        mstitem.Text = tbl_df_vrfy_ClCs(Me.ds_compdetl.Tables(compony_Master_TBl).Rows(cc).Item(compony_Master_dcompany_comp_name), "String").ToString.Trim
                        AddHandler mstitem.Click, AddressOf Me.mstitem_Click1
                        tltip.DropDownItems.Add(mstitem)
                    End If
                Next
            End If
        End If
        Me.LinkWithDINToolStripMenuItem.DropDownItems.Add(tltip)

    End Sub
    ''' <summary>
    ''' Links the selected certificate (CERTID, subitem 9) to the clicked director. It passes the
    ''' director's name and full name from ds_records. A result above 0 reloads the list; otherwise
    ''' the database error text is shown.
    ''' </summary>
    Private Sub mstitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tmstitm As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' Tag holds the director ID set in LoadLinkMenu. It is read back as an Integer.
        Dim lk_dr_cd As Integer = tmstitm.Tag
        Dim objtoken As New Token_BLL
        Me.wex = BrasatiaException.BrasatiaException.getNewObject()
        If Me.list_pfx.SelectedItems.Count = 0 Then
            MessageBox.Show("Please Select a Row to perform this action", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim cer_id As Integer = Val(Me.list_pfx.SelectedItems(0).SubItems(9).Text)
        If objtoken.UpdateLinkDINDetails(cer_id, lk_dr_cd, dummyvariable.glbcompanyID, Me.GetDirectorFromID(lk_dr_cd), Me.GetDirectorADDRFromID(lk_dr_cd), Me.wex) > 0 Then
            Me.LoadData()
            Dim rs As DialogResult = MessageBox.Show("Director Link Succesfully.", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim rs As DialogResult = MessageBox.Show("Error -> " & Me.wex.DatabaseError & ".", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Opens frm_DircList with the chosen company ID (from Tag) and the selected row's CERTID, so a
    ''' director of that other company can be chosen there.
    ''' </summary>
    Private Sub mstitem_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tmstitm As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim lk_dr_cd As Integer = tmstitm.Tag
        If Me.list_pfx.SelectedItems.Count = 0 Then
            MessageBox.Show("Please Select a Row to perform this action", dummyvariable.glbmessageheader, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim obj_DIRLst As New frm_DircList
        Dim cer_id As Integer = Val(Me.list_pfx.SelectedItems(0).SubItems(9).Text)
        obj_DIRLst.SendOption(lk_dr_cd, cer_id)
        Dim rs As DialogResult = obj_DIRLst.ShowDialog
    End Sub
#End Region

#Region "Search"
    ''' <summary>
    ''' Bound to Click, not ItemChecked. In PDF-sign mode every click clears all check marks, so
    ''' earlier picks do not pile up. FormClosing exports only the first checked row.
    ''' </summary>
    Private Sub list_pfx_ItemChecked(ByVal sender As Object, ByVal e As System.EventArgs) Handles list_pfx.Click
        If Me.IsOpenWithPDFSign = True Then
            For cr_x As Integer = 0 To Me.list_pfx.Items.Count - 1
                If Me.list_pfx.Items(cr_x).Checked Then
                    Me.list_pfx.Items(cr_x).Checked = False
                End If
            Next
        End If
    End Sub
#End Region
End Class
