Imports WebControlCS
Imports WebControl
Imports W23ACBLL
Imports BrasatiaException
Imports System.IO
Imports iTextSharp.text.pdf


''' <summary>
''' Edits one change-of-personnel filing and turns it into a filled PDF. Sendoption stores the form
''' type, the subsidiary ID and the record ID, and must be called before the form is shown, because
''' loading reads those fields. On load, a background worker marshals FormLoadEvents back to the UI
''' thread. That method reads one master dataset, builds the person list and the two signer combos
''' from it, then overlays any saved record. Saving validates the controls, queues element, header
''' and per-person rows on a business-layer object, inserts them in one call and reloads. PDF
''' generation validates and writes XML, then stamps it into the template's XFA form.
''' </summary>
Public Class frm_FormGNL3

    ''' <summary>
    ''' Wait dialog shared by loading, saving and template upload; each of them creates a new one
    ''' and disposes it when done.
    ''' </summary>
    Private frm As frm_wait
    ''' <summary>
    ''' Business-layer object created fresh for each load or save and set to Nothing afterwards. The
    ''' insert helpers write into its Data_* members, so it must exist before they run.
    ''' </summary>
    Private bll As W23ACBLL.FormGNL3_BLL
    Dim we As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Form type passed in by Sendoption; it is written into every saved row and used as a filter
    ''' when reading data back.
    ''' </summary>
    Private ar_strFormType As String
    ''' <summary>
    ''' ID of the record being edited. Sendoption defaults it to -1 for a new record, and
    ''' Save_FormGNL3 replaces it with the ID returned by the insert. Reloads and PDF generation
    ''' both key on it.
    ''' </summary>
    Private ar_intFS_ID As Integer
    Private ds As DataSet
    Private dsMaster As New DataSet
    ''' <summary>
    ''' Subsidiary ID taken in Sendoption; it is passed to master-data loading, the header row
    ''' (FlagN1) and the XML generator.
    ''' </summary>
    Private ar_lngMast_Subs_ID As Integer
    Private des As DesignationMaster
    Private dsdesignationmastr As DataSet
    Private grp_bll As XMLData66_BLL
    ''' <summary>
    ''' Flag for the selected row that is passed to the details dialog; it is set in ItemChecked
    ''' just before each dialog opens.
    ''' </summary>
    Private blnPrsntAddrsSame As Boolean
    ''' <summary>
    ''' Return value of the last insert; a value above the threshold means success and becomes the
    ''' new record ID.
    ''' </summary>
    Private intLstLastInsertedID As Integer
    Private dsKMP As New DataSet
    Private AL_ADD_ID As ArrayList
    ''' <summary>
    ''' Row IDs collected by InsertData_FormGNL3_KMP for list items that are unticked but still
    ''' carry a saved ID; they are handed to bll.Insert.
    ''' </summary>
    Private intCmbSelectedItem As Integer
    ''' <summary>
    ''' Gate for lvw_KMPCharged_ItemChecked: the handler does work only while this flag is true.
    ''' FormLoadEvents, Get_Data_FormGNL3 and the handler itself reassign it, so whether a check
    ''' change opens the details dialog depends on those assignments.
    ''' </summary>
    Private apdtLst As Boolean = A.j.re(140008) <> 0
    ''' <summary>
    ''' Master dataset read once at load. It feeds the person list, both combos, and the ID-to-name
    ''' lookups GetDigiSignBy and GetCertBy.
    ''' </summary>
    Private dsMasterdata As New DataSet
    ''' <summary>
    ''' Single tooltip reused by lvw_KMPCharged_MouseClick and disposed with the form.
    ''' </summary>
    Private kmpToolTip As New ToolTip()


    ''' <summary>
    ''' Entry point for callers. It records the form type, the subsidiary ID and the optional record
    ''' ID (-1 means a new record), then resets the inputs. These fields must be set before Load
    ''' runs, because FormLoadEvents reads them.
    ''' </summary>
    Sub Sendoption(ByVal FrmType As String, Optional ByVal FormGNL3_ID As Integer = -1)
        A.ea.vxw(Me)

        ar_strFormType = FrmType
        ar_lngMast_Subs_ID = A.dy.vxg()
        ar_intFS_ID = FormGNL3_ID

        ' Runs before the master data exists, so the combos are still empty when their
        ' SelectedIndex is set here.
        Me.ResetControls()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through the background worker's Invoke. The order of steps matters:
    ''' master data comes first because every loader reads dsMasterdata. The list and the combos
    ''' must be populated before Get_Data_FormGNL3, because restoring a saved record indexes list
    ''' items by position and looks up combo names.
    ''' </summary>
    Private Sub FormLoadEvents()

        ' Reassigned before the list is built and again after the saved record is applied; this
        ' determines whether programmatic check changes during loading reach the ItemChecked
        ' handler.
        apdtLst = A.j.re(139112) <> 0
        frm = New frm_wait
        frm.Show()
        ' Lets the wait dialog paint before the synchronous data calls block the UI thread.
        Application.DoEvents()

        LoadMaster()
        LoadCmb_CertifiedBy()
        LoadCmb_DigiSignBy()
        LoadKMPList()

        Call Get_Data_FormGNL3(ar_intFS_ID)

        frm.Hide()
        frm.Dispose()
        Application.DoEvents()
        apdtLst = A.j.re(139116) <> 0

    End Sub

    ''' <summary>
    ''' Fetches the master dataset for the current subsidiary and keeps it in dsMasterdata for the
    ''' other loaders.
    ''' </summary>
    Private Sub LoadMaster()
        bll = New W23ACBLL.FormGNL3_BLL()
        dsMasterdata = bll.GetMasterdata(A.dy.vvs, ar_lngMast_Subs_ID)
        bll = Nothing
    End Sub
    ''' <summary>
    ''' Rebuilds the person list with one item per master row. The item text combines three name
    ''' fields. Subitems are appended in the designer's column order: DIN, PAN and DOB, then blank
    ''' placeholders for the consent, parent-name, address, contact, consent-date, provision and ID
    ''' columns, and finally the master ID. The blank columns are later filled by the details dialog
    ''' or by Fill_FormGNL3_KMP.
    ''' </summary>
    Private Sub LoadKMPList()

        Me.lvw_KMPCharged.Items.Clear()


        If (Not dsMasterdata Is Nothing) Then
            If (Not dsMasterdata.Tables(A.k.sj(244031)) Is Nothing) Then
                Dim dr As DataRow
                Dim lvwItms As ListViewItem
                For Each dr In dsMasterdata.Tables(A.k.sj(244031)).Rows
                    lvwItms = Me.lvw_KMPCharged.Items.Add(A.ea.vxz(A.ea.vxv(dr(A.k.sj(244054)), A.k.sj(244065)), A.ea.vxv(dr(A.k.sj(244068)), A.k.sj(244065)), A.ea.vxv(dr(A.k.sj(244079)), A.k.sj(244065))))
                    lvwItms.SubItems.Add(A.ea.vxv(dr(A.k.sj(2473)), A.k.sj(244065)))
                    lvwItms.SubItems.Add(A.ea.vxv(dr(A.k.sj(2423)), A.k.sj(244065)))
                    ' Dates are stored as numbers. DOB is converted with UtilHelper.NumberToDate
                    ' only when the stored value passes the threshold test; otherwise the column
                    ' is left blank.
                    lvwItms.SubItems.Add(IIf(A.ea.vxv(dr(A.k.sj(283355)), A.k.sj(244543)) > A.j.re(139152), A.ea.vxv(UtilHelper.NumberToDate(dr(A.k.sj(283355))), A.k.sj(244065)), ""))  ''DOB
                    lvwItms.SubItems.Add("")  ''ConsentWithdrawAccept
                    lvwItms.SubItems.Add("")  ''FHName
                    lvwItms.SubItems.Add("")  ''FHNameText
                    lvwItms.SubItems.Add("")  ''PrsntAddrsSame 
                    lvwItms.SubItems.Add("")  ''LineI
                    lvwItms.SubItems.Add("")  ''LineII
                    lvwItms.SubItems.Add("")  ''City 
                    lvwItms.SubItems.Add("")  ''PinCode
                    lvwItms.SubItems.Add("")  ''State
                    lvwItms.SubItems.Add("")  ''Country 
                    lvwItms.SubItems.Add("")  ''Phone 
                    lvwItms.SubItems.Add("")  ''Fax 
                    lvwItms.SubItems.Add("")  ''DateOfConsent
                    lvwItms.SubItems.Add("")  ''Provision
                    lvwItms.SubItems.Add("")  ''ID
                    ' Last column holds the master row's ID. ItemChecked and the KeyDown handler
                    ' read it to tell the details dialog which person the row is.
                    lvwItms.SubItems.Add(A.ea.vxv(dr(A.k.sj(214225)), A.k.sj(220912)))
                Next
            End If
        End If

        A.ea.vxv(lvw_KMPCharged)

    End Sub


    ''' <summary>
    ''' Fills the digital-signer combo from the same master table as the person list. Items and
    ''' ItemData are kept as parallel lists, so index i in ItemData is the ID for the name at index
    ''' i. The save path relies on this pairing through SelectedIndex.
    ''' </summary>
    Private Sub LoadCmb_DigiSignBy()
        Me.cmb_DigiSignBy.Items.Clear()
        Me.cmb_DigiSignBy.ItemData.Clear()

        If (Not dsMasterdata Is Nothing) Then
            If (Not dsMasterdata.Tables(A.k.sj(244031)) Is Nothing) Then
                Dim dr As DataRow
                For Each dr In dsMasterdata.Tables(A.k.sj(244031)).Rows
                    ' The combined name is passed through StrConv before display, so combo text
                    ' can differ in letter case from the list item text.
                    Me.cmb_DigiSignBy.Items.Add(StrConv(A.ea.vxz(A.ea.vxv(dr(A.k.sj(244054)), A.k.sj(244065)), A.ea.vxv(dr(A.k.sj(244068)), A.k.sj(244065)), A.ea.vxv(dr(A.k.sj(244079)), A.k.sj(244065))), A.j.re(139204), A.j.re(139208)))
                    Me.cmb_DigiSignBy.ItemData.Add(A.ea.vxv(dr(A.k.sj(220813)), A.k.sj(220912)))
                Next
            End If
        End If

        ' The starting selection depends on whether the item count equals the tested value, so an
        ' empty combo and a populated one start from different indexes.
        If (Me.cmb_DigiSignBy.Items.Count = A.j.re(139212)) Then
            Me.cmb_DigiSignBy.SelectedIndex = A.j.re(139216)
        Else
            Me.cmb_DigiSignBy.SelectedIndex = A.j.re(139220)
        End If

    End Sub

    ''' <summary>
    ''' Resolves a stored signer ID back to a display name. It selects master rows whose ID matches
    ''' and builds the name from the first match in the same way the combo does, but without
    ''' StrConv. It returns an empty string when dsMasterdata, the table or a matching row is
    ''' missing.
    ''' </summary>
    Private Function GetDigiSignBy(ByVal ID As Integer) As String
        Dim strDigiSignBy As String = ""
        If (Not dsMasterdata Is Nothing) Then
            If (Not dsMasterdata.Tables(A.k.sj(244031)) Is Nothing) Then
                Dim row_array() As DataRow
                row_array = dsMasterdata.Tables(A.k.sj(244031)).Select(A.k.sj(245231) & CStr(ID))

                If (row_array.Length > A.j.re(139224)) Then
                    strDigiSignBy = A.ea.vxz(A.ea.vxv(row_array(A.j.re(139228))(A.k.sj(244054)), A.k.sj(244065)), A.ea.vxv(row_array(A.j.re(139232))(A.k.sj(244068)), A.k.sj(244065)), A.ea.vxv(row_array(A.j.re(139236))(A.k.sj(244079)), A.k.sj(244065)))
                End If
            End If
        End If
        Return strDigiSignBy
    End Function

    ''' <summary>
    ''' Looks up the ID column of the first dsdesignationmastr row matching the trimmed name, which
    ''' is placed between a fixed prefix and suffix in the filter. It returns the initial value when
    ''' the dataset, the table or a match is missing.
    ''' </summary>
    Private Function GetKMPChrgdID(ByVal strCertBy As String) As Integer

        Dim GetSubsOfferLetterID As Integer = A.j.re(139240)

        If (Not dsdesignationmastr Is Nothing) Then
            If (Not dsdesignationmastr.Tables(A.k.sj(244124)) Is Nothing) Then
                Dim row_array As DataRow()
                row_array = dsdesignationmastr.Tables(A.k.sj(244124)).Select(A.k.sj(284465) & strCertBy.Trim & A.k.sj(3113))
                If (row_array.Length > A.j.re(139244)) Then
                    GetSubsOfferLetterID = A.ea.vxv(row_array(A.j.re(139248))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
        Return GetSubsOfferLetterID
    End Function


    ''' <summary>
    ''' Fills the certifier combo from a second master table. The display column goes into Items and
    ''' the row ID goes into the parallel ItemData list, stored as raw column objects.
    ''' </summary>
    Private Sub LoadCmb_CertifiedBy()

        Me.cmb_CertifiedBy.Items.Clear()
        Me.cmb_CertifiedBy.ItemData.Clear()

        If (Not dsMasterdata Is Nothing) Then
            If (Not dsMasterdata.Tables(A.k.sj(267321)) Is Nothing) Then
                Dim dr As DataRow
                For Each dr In dsMasterdata.Tables(A.k.sj(267321)).Rows
                    Me.cmb_CertifiedBy.Items.Add(dr(A.k.sj(267356)))
                    Me.cmb_CertifiedBy.ItemData.Add(dr(A.k.sj(220813)))
                Next
            End If
        End If

        If (Me.cmb_CertifiedBy.Items.Count = A.j.re(139252)) Then
            Me.cmb_CertifiedBy.SelectedIndex = A.j.re(139256)
        Else
            Me.cmb_CertifiedBy.SelectedIndex = A.j.re(139260)
        End If

    End Sub

    ''' <summary>
    ''' Counterpart of GetDigiSignBy for the certifier table. It returns the display column of the
    ''' first row whose ID matches, or an empty string when there is no match.
    ''' </summary>
    Private Function GetCertBy(ByVal int_ID As Integer) As String
        Dim strCertBy As String = ""
        If (Not dsMasterdata Is Nothing) Then
            If (Not dsMasterdata.Tables(A.k.sj(267321)) Is Nothing) Then
                Dim row_array() As DataRow
                row_array = dsMasterdata.Tables(A.k.sj(267321)).Select(A.k.sj(245231) & CStr(int_ID))

                If (row_array.Length > A.j.re(139264)) Then
                    strCertBy = A.ea.aazp(row_array(A.j.re(139268))(A.k.sj(267356)))
                End If
            End If
        End If
        Return strCertBy
    End Function
    ''' <summary>
    ''' KeyPreview is on in the designer, so this handler sees keys before the focused control does.
    ''' The tested key closes the form from anywhere in it.
    ''' </summary>
    Private Sub frm_FormGNL3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = A.j.re(139272)) Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Sets the window state, then starts the worker; the actual loading is marshalled back to this
    ''' thread by bkw_loaddata_DoWork.
    ''' </summary>
    Private Sub frm_FormGNL3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = A.j.re(139276)
        bkw_loaddata.RunWorkerAsync()
    End Sub


    Private Sub btn_Close_Click(sender As System.Object, e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Persists only after Save() reports that every validation check passed.
    ''' </summary>
    Private Sub btn_save_Click(sender As System.Object, e As System.EventArgs) Handles btn_save.Click
        If (Save()) Then
            Save_FormGNL3()
        End If
    End Sub

    ''' <summary>
    ''' Validates the form and returns True only when every check passes. With nothing ticked, it
    ''' warns and focuses the first item if the list has one. Otherwise the checks run in order:
    ''' ticked rows lacking details, board resolution date, resolution number, signing date, signer,
    ''' certifier. The first check that fails shows its message, focuses the related control and
    ''' stops the save.
    ''' </summary>
    Private Function Save() As Boolean
        Dim blnPrsntAddrsSame As Boolean
        Dim blnSave As Boolean = A.j.re(139280) <> 0
        If (Me.lvw_KMPCharged.CheckedItems.Count() = A.j.re(139284)) Then
            MessageBox.Show(A.k.sj(398803), A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If (Me.lvw_KMPCharged.Items.Count > A.j.re(139296)) Then
                Me.lvw_KMPCharged.Items(A.j.re(139296)).Focused = A.j.re(139300) <> 0
            End If
        Else

            blnPrsntAddrsSame = A.j.re(139304) <> 0
            ' Every ticked row whose tested subitem has no Tag is painted red and marks the check
            ' as failed. The red color stays until the row is clicked, when
            ' lvw_KMPCharged_MouseClick resets it.
            For Each lvwItm As ListViewItem In Me.lvw_KMPCharged.CheckedItems
                If (lvwItm.SubItems(A.j.re(139308)).Tag Is Nothing) Then
                    lvwItm.BackColor = Drawing.Color.Red
                    blnPrsntAddrsSame = A.j.re(139312) <> 0
                End If
            Next

            If (blnPrsntAddrsSame) Then
                ' The Yes/No answer is not used; a failure here still blocks the save.
                MessageBox.Show(A.k.sj(398906), A.dy.vvc, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                Dim hj As Boolean
                hj = Me.lvw_KMPCharged.Focus()

            ElseIf (Not Me.dtp_DateOfBoardReso.Checked) Then
                MessageBox.Show(A.k.sj(399070), A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim hj As Boolean
                hj = Me.dtp_DateOfBoardReso.Focus()

            ElseIf (Me.txt_ResoNo.Text.Trim.Length = A.j.re(139332)) Then
                MessageBox.Show(A.k.sj(270708), A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim hj As Boolean
                hj = Me.txt_ResoNo.Focus()

            ElseIf (Not Me.dtp_Dated.Checked) Then
                MessageBox.Show(A.k.sj(399157), A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim hj As Boolean
                hj = Me.dtp_Dated.Focus()

            ElseIf (Me.cmb_DigiSignBy.Text.Trim.Length = A.j.re(139352)) Then
                MessageBox.Show(A.k.sj(255781), A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim hj As Boolean
                hj = Me.cmb_DigiSignBy.Focus()

            ElseIf (Me.cmb_CertifiedBy.Text.Trim.Length = A.j.re(139364)) Then
                MessageBox.Show(A.k.sj(270892), A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim hj As Boolean
                hj = Me.cmb_CertifiedBy.Focus()
            Else
                blnSave = A.j.re(139376) <> 0
                Return blnSave
            End If
        End If
        Return blnSave
    End Function

    ''' <summary>
    ''' Saves in one round trip. The two InsertData_* calls only queue rows on bll, and bll.Insert
    ''' then writes everything, together with the IDs of unticked saved rows. A result above the
    ''' threshold is treated as the new record ID; otherwise the database error text collected in we
    ''' is shown.
    ''' </summary>
    Private Sub Save_FormGNL3()
        frm = New frm_wait
        frm.Show()
        Application.DoEvents()

        bll = New W23ACBLL.FormGNL3_BLL()
        we = BrasatiaException.BrasatiaException.getNewObject()
        Call InsertData_FormGNL3()
        Call InsertData_FormGNL3_KMP()

        intLstLastInsertedID = bll.Insert(A.dy.vvs, we, AL_ADD_ID)

        If (intLstLastInsertedID > A.j.re(139380)) Then
            ' Must be set before the reload, because Get_Data_FormGNL3 and Fill_FormGNL3_KMP
            ' filter on ar_intFS_ID rather than on the value passed to them.
            ar_intFS_ID = intLstLastInsertedID
            Call ResetControls()

            Call Get_Data_FormGNL3(intLstLastInsertedID)

            frm.Close()
            Application.DoEvents()

            MessageBox.Show(A.k.sj(244417), A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frm.Close()
            Application.DoEvents()

            ' The message text comes from the exception object passed to Insert, which holds the
            ' database error for this failed insert.
            MessageBox.Show(we.DatabaseError, A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
        bll = Nothing

        frm.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Queues one element row per input, each named by its label's Tag, and then one header row
    ''' that combines the board resolution date, the resolution number and the signing date. The Tag
    ''' of each input control carries the ID of the saved row, set by the fill methods, so a
    ''' reloaded record writes back to the same rows.
    ''' </summary>
    Private Sub InsertData_FormGNL3()

        Me.insert_FormGNL3_SingleDate(Me.lbl_DateOfBoardReso, Me.dtp_DateOfBoardReso)
        Me.insert_FormGNL3_SingleCheque(Me.lbl_ResoNo, Me.txt_ResoNo)
        insert_FormGNL3_SingleDate(Me.lbl_Dated, Me.dtp_Dated)
        Me.insert_FormGNL3_SingleDate(Me.lbl_Consent, Me.chk_Consent)
        insert_FormGNL3_SingleCheque(Me.lbl_DigiSignBy, Me.cmb_DigiSignBy)
        Me.insert_FormGNL3_SingleCheque(Me.lbl_CertifiedBy, Me.cmb_CertifiedBy)

        Me.insert_FormGNL3_SingleCheque(Me.dtp_DateOfBoardReso, Me.txt_ResoNo, Me.dtp_Dated)

    End Sub


    ''' <summary>
    ''' Date element: the ID comes from the picker's Tag. The value is the date converted by
    ''' UtilHelper.DateToNumber, and it is written only when the picker's box is ticked; otherwise
    ''' this call leaves DataInput unassigned.
    ''' </summary>
    Private Sub insert_FormGNL3_SingleDate(ByVal lbl As Label, ByVal dtp As System.Windows.Forms.DateTimePicker)
        bll.Data_FormGNL3.ID = A.ea.vxv(dtp.Tag, A.k.sj(220912))
        If (dtp.Checked) Then
            bll.Data_FormGNL3.DataInput = UtilHelper.DateToNumber(dtp.Value)
        End If
        bll.Data_FormGNL3.ElementName = lbl.Tag
        bll.Data_FormGNL3.FrmType = ar_strFormType
        bll.AddFormGNL3List()

    End Sub
    ''' <summary>
    ''' Checkbox element, using the same overload name as the date version. It stores one of two
    ''' fixed values depending on Checked. fill_FormGNL3_SingleDate(CheckBox) maps those same two
    ''' values back to the checkbox state.
    ''' </summary>
    Private Sub insert_FormGNL3_SingleDate(ByVal lbl As Label, ByVal chk As CheckBox)
        bll.Data_FormGNL3.ID = A.ea.vxv(chk.Tag, A.k.sj(220912))
        If (chk.Checked) Then
            bll.Data_FormGNL3.DataInput = A.j.re(139400)
        Else
            bll.Data_FormGNL3.DataInput = A.j.re(139404)
        End If


        bll.Data_FormGNL3.ElementName = lbl.Tag
        bll.Data_FormGNL3.FrmType = ar_strFormType
        bll.AddFormGNL3List()

    End Sub

    ''' <summary>
    ''' Combo element: it stores the ID from ItemData at the selected index, not the displayed text.
    ''' If reading ItemData fails, for example with no selection, the exception is swallowed and
    ''' DataInput is not assigned by this call.
    ''' </summary>
    Private Sub insert_FormGNL3_SingleCheque(ByVal lbl As Label, ByVal cmb As WebControl.WebCombo)
        bll.Data_FormGNL3.ID = A.ea.vxv(cmb.Tag, A.k.sj(220912))
        Try
            bll.Data_FormGNL3.DataInput = cmb.ItemData(cmb.SelectedIndex)
        Catch ex As Exception

        End Try

        bll.Data_FormGNL3.ElementName = lbl.Tag
        bll.Data_FormGNL3.FrmType = ar_strFormType
        bll.AddFormGNL3List()

    End Sub
    ''' <summary>
    ''' Text element: stores the text as typed, untrimmed; the fill side trims it on reload.
    ''' </summary>
    Private Sub insert_FormGNL3_SingleCheque(ByVal lbl As Label, ByVal txt As TextBox)
        bll.Data_FormGNL3.ID = A.ea.vxv(txt.Tag, A.k.sj(220912))
        bll.Data_FormGNL3.DataInput = txt.Text

        bll.Data_FormGNL3.ElementName = lbl.Tag
        bll.Data_FormGNL3.FrmType = ar_strFormType
        bll.AddFormGNL3List()

    End Sub

    ''' <summary>
    ''' Builds the single header row. Its ID is the current record ID, so it is -1 for a new record.
    ''' Unticked dates are stored as empty strings rather than left unassigned, and FlagN1 ties the
    ''' row to the subsidiary.
    ''' </summary>
    Private Sub insert_FormGNL3_SingleCheque(ByVal dtp1 As DateTimePicker, ByVal txt As TextBox, ByVal dtp2 As DateTimePicker)
        bll.Data_FormGNL3_2.ID = ar_intFS_ID
        If (dtp1.Checked) Then
            bll.Data_FormGNL3_2.DataInput1 = UtilHelper.DateToNumber(dtp1.Value)
        Else
            bll.Data_FormGNL3_2.DataInput1 = ""
        End If

        bll.Data_FormGNL3_2.DataInput2 = txt.Text
        If (dtp2.Checked) Then
            bll.Data_FormGNL3_2.DataInput3 = UtilHelper.DateToNumber(dtp2.Value)
        Else
            bll.Data_FormGNL3_2.DataInput3 = ""
        End If

        bll.Data_FormGNL3_2.FrmType = ar_strFormType
        bll.Data_FormGNL3_2.FlagN1 = ar_lngMast_Subs_ID

        bll.AddFormGNL3_2_List()
    End Sub

    ''' <summary>
    ''' Walks every list item by position. Each ticked item queues one detail row built from its
    ''' subitems. An unticked item whose ID subitem is above zero adds that ID to AL_ADD_ID.
    ''' AL_ADD_ID is recreated on every call, so it reflects only the current state of the list.
    ''' </summary>
    Private Sub InsertData_FormGNL3_KMP()

        AL_ADD_ID = New ArrayList()

        For cnt As Integer = A.j.re(139408) To Me.lvw_KMPCharged.Items.Count() - A.j.re(139412)
            If (Me.lvw_KMPCharged.Items(cnt).Checked) Then

                bll.Data_FormGNL3_KMP.FlagN3 = A.j.aaos(139416)

                ' The ID subitem is blank for rows never saved and holds the stored row ID once
                ' Fill_FormGNL3_KMP has restored it.
                bll.Data_FormGNL3_KMP.ID = A.ea.vxv(Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139424)).Text, A.k.sj(220912))
                bll.Data_FormGNL3_KMP.Consent_AcceptanceWithdrawl = Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139428)).Text
                bll.Data_FormGNL3_KMP.FNameOrHName = Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139432)).Text
                bll.Data_FormGNL3_KMP.FNameOrHNameText = Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139436)).Text
                bll.Data_FormGNL3_KMP.PrsntAddrsSame = Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139440)).Text
                bll.Data_FormGNL3_KMP.PrsntAddrs_LineI = Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139444)).Text
                bll.Data_FormGNL3_KMP.PrsntAddrs_LineII = Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139448)).Text
                bll.Data_FormGNL3_KMP.PrsntAddrs_City = Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139452)).Text
                bll.Data_FormGNL3_KMP.PrsntAddrs_PinCode = Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139456)).Text
                ' State and country are read from the subitems' Tag values, not from their
                ' displayed text.
                bll.Data_FormGNL3_KMP.PrsntAddrs_State = A.ea.aazp(Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139460)).Tag)
                bll.Data_FormGNL3_KMP.PrsntAddrs_Country = A.ea.aazp(Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139464)).Tag)
                bll.Data_FormGNL3_KMP.PrsntAddrs_Phn = Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139468)).Text
                bll.Data_FormGNL3_KMP.PrsntAddrs_Fax = Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139472)).Text
                bll.Data_FormGNL3_KMP.DateOfConsent = Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139476)).Text

                bll.Data_FormGNL3_KMP.Provision = Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139480)).Text
                ' A fixed prefix followed by the item's list position, so the item at index 2 gets
                ' the prefix plus 2. This ties each saved row to a position in the list.
                bll.Data_FormGNL3_KMP.FlagC1 = A.k.sj(286667) & cnt
                bll.Data_FormGNL3_KMP.FlagN2 = Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139484)).Text

                bll.AddFormGNL3_KMP_List()


            ElseIf (A.ea.vxv(Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139488)).Text, A.k.sj(220912)) > A.j.re(139492)) Then

                AL_ADD_ID.Add(A.ea.vxv(Me.lvw_KMPCharged.Items(cnt).SubItems(A.j.re(139500)).Text, A.k.sj(220912)))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Restores blank inputs. Both pickers are set to today with their check state taken from
    ''' constants, the resolution number is cleared, the consent box is reset, and both combos get
    ''' fixed selection indexes.
    ''' </summary>
    Private Sub ResetControls()
        Me.dtp_DateOfBoardReso.Value = DateTime.Now
        Me.dtp_DateOfBoardReso.Checked = A.j.re(139508) <> 0

        Me.txt_ResoNo.Text = ""
        Me.dtp_Dated.Value = DateTime.Now
        Me.dtp_Dated.Checked = A.j.re(139512) <> 0

        Me.chk_Consent.Checked = A.j.re(139516) <> 0

        Me.cmb_DigiSignBy.SelectedIndex = A.j.re(139520)
        Me.cmb_CertifiedBy.SelectedIndex = A.j.re(139524)

    End Sub

    ''' <summary>
    ''' Reads the saved record for the current form type and record ID into ds, then lets
    ''' FillControls apply it and discard it.
    ''' </summary>
    Private Sub Get_Data_FormGNL3(ByVal intFS_ID As Integer)

        bll = New W23ACBLL.FormGNL3_BLL()
        ' Filters on the field ar_intFS_ID, not on intFS_ID, so callers must update the field
        ' first.
        ds = bll.GetData_FormGNL3(A.dy.vvs, ar_strFormType, ar_intFS_ID)
        bll = Nothing
        FillControls()
        ' Sets apdtLst only after all programmatic check changes made by the fill.
        apdtLst = A.j.re(139528) <> 0

    End Sub

    ''' <summary>
    ''' Applies a saved record only when its element table has rows. Person details are restored
    ''' only in that case, so a new record leaves the list exactly as LoadKMPList built it. ds is
    ''' cleared afterwards, so the fill helpers can only run inside this call.
    ''' </summary>
    Private Sub FillControls()
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(A.k.sj(399224)) Is Nothing) Then
                If (ds.Tables(A.k.sj(399224)).Rows.Count > A.j.re(139532)) Then
                    FillElements()
                    Fill_FormGNL3_KMP()
                End If
            End If
        End If
        ds = Nothing
    End Sub

    ''' <summary>
    ''' Restores each input from the element row whose name matches the input's label Tag; these are
    ''' the same Tags used when saving.
    ''' </summary>
    Private Sub FillElements()

        If (Not ds Is Nothing) Then
            If (Not ds.Tables(A.k.sj(399224)) Is Nothing) Then
                If (ds.Tables(A.k.sj(399224)).Rows.Count > A.j.re(139536)) Then

                    Me.fill_FormGNL3_SingleDate(Me.lbl_DateOfBoardReso, Me.dtp_DateOfBoardReso)
                    Me.fill_FormGNL3_SingleCheque(Me.lbl_ResoNo, Me.txt_ResoNo)
                    Me.fill_FormGNL3_SingleDate(Me.lbl_Dated, Me.dtp_Dated)
                    Me.fill_FormGNL3_SingleDate(Me.lbl_Consent, Me.chk_Consent)
                    Me.fill_FormGNL3_SingleDigi(Me.lbl_DigiSignBy, Me.cmb_DigiSignBy)
                    Me.fill_FormGNL3_SingleCheque(Me.lbl_CertifiedBy, Me.cmb_CertifiedBy)


                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Finds the element row for the label's Tag. If the stored value equals the sentinel, the
    ''' picker's check state is set without changing the date; otherwise the stored number is
    ''' converted back with UtilHelper.NumberToDate. In both cases the row ID goes into the picker's
    ''' Tag so the next save reuses that row.
    ''' </summary>
    Private Sub fill_FormGNL3_SingleDate(ByVal lbl As Label, ByVal dtp As DateTimePicker)

        If (Not ds Is Nothing) Then
            If (Not ds.Tables(A.k.sj(399224)) Is Nothing) Then

                Dim row_array As DataRow()
                row_array = ds.Tables(A.k.sj(399224)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))

                If (row_array.Length > A.j.re(139540)) Then
                    If (A.ea.vxv(row_array(A.j.re(139544))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(139548)) Then
                        dtp.Checked = A.j.re(139556) <> 0
                        dtp.Tag = A.ea.vxv(row_array(A.j.re(139560))(A.k.sj(220813)), A.k.sj(220912))
                    Else
                        dtp.Checked = A.j.re(139564) <> 0
                        dtp.Value = UtilHelper.NumberToDate(row_array(A.j.re(139576))(A.k.sj(245156)))
                        dtp.Tag = A.ea.vxv(row_array(A.j.re(139600))(A.k.sj(220813)), A.k.sj(220912))
                    End If

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Maps the two stored values written by the save overload back to Checked. Any other value
    ''' leaves the box unchanged, but its Tag still receives the row ID.
    ''' </summary>
    Private Sub fill_FormGNL3_SingleDate(ByVal lbl As Label, ByVal chk As CheckBox)
        If (Not ds Is Nothing) Then
            If (Not ds.Tables(A.k.sj(399224)) Is Nothing) Then

                Dim row_array As DataRow()
                row_array = ds.Tables(A.k.sj(399224)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))

                If (row_array.Length > A.j.re(139604)) Then
                    If (A.ea.vxv(row_array(A.j.re(139608))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(139612)) Then
                        chk.Checked = A.j.re(139620) <> 0
                    ElseIf (A.ea.vxv(row_array(A.j.re(139624))(A.k.sj(245156)), A.k.sj(220912)) = A.j.re(139628)) Then
                        chk.Checked = A.j.re(139636) <> 0
                    End If

                    chk.Tag = A.ea.vxv(row_array(A.j.re(139640))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The element stores a signer ID. GetDigiSignBy turns it back into a name, which is assigned
    ''' as the combo's Text. Saving reads ItemData at SelectedIndex, so the restored text has to
    ''' line up with a combo item for the ID to round-trip.
    ''' </summary>
    Private Sub fill_FormGNL3_SingleDigi(ByVal lbl As Label, ByVal cmb As WebControl.WebCombo)

        If (Not ds Is Nothing) Then
            If (Not ds.Tables(A.k.sj(399224)) Is Nothing) Then

                Dim row_array As DataRow()
                row_array = ds.Tables(A.k.sj(399224)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))

                If (row_array.Length > A.j.re(139644)) Then
                    cmb.Text = Me.GetDigiSignBy(A.ea.vxv(row_array(A.j.re(139648))(A.k.sj(245156)), A.k.sj(220912)))
                    cmb.Tag = A.ea.vxv(row_array(A.j.re(139652))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Certifier counterpart of the digital-signer fill: the stored ID is resolved through
    ''' GetCertBy and shown as the combo's Text, and the row ID goes into the combo's Tag.
    ''' </summary>
    Private Sub fill_FormGNL3_SingleCheque(ByVal lbl As Label, ByVal cmb As WebControl.WebCombo)

        If (Not ds Is Nothing) Then
            If (Not ds.Tables(A.k.sj(399224)) Is Nothing) Then

                Dim row_array As DataRow()
                row_array = ds.Tables(A.k.sj(399224)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))

                If (row_array.Length > A.j.re(139656)) Then
                    cmb.Text = Me.GetCertBy(A.ea.vxv(row_array(A.j.re(139660))(A.k.sj(245156)), A.k.sj(220912)))
                    cmb.Tag = A.ea.vxv(row_array(A.j.re(139664))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Restores the resolution number trimmed, along with the row ID used on the next save.
    ''' </summary>
    Private Sub fill_FormGNL3_SingleCheque(ByVal lbl As Label, ByVal txt As TextBox)

        If (Not ds Is Nothing) Then
            If (Not ds.Tables(A.k.sj(399224)) Is Nothing) Then

                Dim row_array As DataRow()
                row_array = ds.Tables(A.k.sj(399224)).Select(A.k.sj(245125) & lbl.Tag & A.k.sj(3113))

                If (row_array.Length > A.j.re(139668)) Then
                    txt.Text = A.ea.aazp(row_array(A.j.re(139672))(A.k.sj(245156))).Trim
                    txt.Tag = A.ea.vxv(row_array(A.j.re(139676))(A.k.sj(220813)), A.k.sj(220912))
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Loads the stored person rows and keeps those belonging to the current record ID. For each
    ''' row, a list index is parsed from a substring of one column and used directly to address a
    ''' ListView item. Details therefore land by list position, which only matches while the master
    ''' list is built in the same order as when the record was saved; an index beyond the list would
    ''' throw.
    ''' </summary>
    Private Sub Fill_FormGNL3_KMP()
        bll = New W23ACBLL.FormGNL3_BLL()
        dsKMP = New DataSet

        dsKMP = bll.GetData_FormGNL3_KMP(A.dy.vvs)

        bll = Nothing
        If (Not dsKMP Is Nothing) Then
            If (Not dsKMP.Tables(A.k.sj(399241)) Is Nothing) Then
                If (dsKMP.Tables(A.k.sj(399241)).Rows.Count() > A.j.re(139680)) Then
                    Dim row_array As DataRow()

                    row_array = dsKMP.Tables(A.k.sj(399241)).Select(A.k.sj(272164) & CStr(ar_intFS_ID))

                    If (row_array.Length > A.j.re(139684)) Then

                        Dim cnt As Integer
                        Dim DtlID As Integer
                        For cnt = A.j.re(139688) To row_array.Length() - A.j.re(139692)

                            ' Extracts the list position from a fixed slice of the stored column;
                            ' this position was written into the row at save time.
                            DtlID = A.ea.vxv(row_array(cnt)(A.k.sj(244634)).ToString.Substring(A.j.re(139696), A.j.re(139700)), A.k.sj(220912))


                            If (DtlID.ToString.Trim.Length() > A.j.re(139704)) Then

                                ' Setting Checked raises ItemChecked; apdtLst decides whether that
                                ' opens the details dialog during this reload.
                                If (row_array(cnt)(A.k.sj(287205)) = A.j.re(139708)) Then
                                    Me.lvw_KMPCharged.Items(DtlID).Checked = A.j.re(139716) <> 0
                                Else
                                    Me.lvw_KMPCharged.Items(DtlID).Checked = A.j.re(139720) <> 0
                                End If

                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139724)).Text = A.ea.vxv(row_array(cnt)(A.k.sj(399280)), A.k.sj(244065))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139728)).Text = A.ea.vxv(row_array(cnt)(A.k.sj(399335)), A.k.sj(244065))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139732)).Text = A.ea.vxv(row_array(cnt)(A.k.sj(399360)), A.k.sj(244065))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139736)).Text = A.ea.vxv(row_array(cnt)(A.k.sj(399393)), A.k.sj(244065))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139740)).Text = A.ea.vxv(row_array(cnt)(A.k.sj(399422)), A.k.sj(244065))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139744)).Text = A.ea.vxv(row_array(cnt)(A.k.sj(399455)), A.k.sj(244065))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139748)).Text = A.ea.vxv(row_array(cnt)(A.k.sj(399490)), A.k.sj(244065))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139752)).Text = A.ea.vxv(row_array(cnt)(A.k.sj(399521)), A.k.sj(244065))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139756)).Text = A.dv.vpb(A.ea.vxv(row_array(cnt)(A.k.sj(399558)), A.k.sj(220912)))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139756)).Tag = A.ea.vxv(row_array(cnt)(A.k.sj(399558)), A.k.sj(220912))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139760)).Text = A.dv.vpg(A.ea.vxv(row_array(cnt)(A.k.sj(399591)), A.k.sj(220912)))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139760)).Tag = A.ea.vxv(row_array(cnt)(A.k.sj(399591)), A.k.sj(220912))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139764)).Text = A.ea.vxv(row_array(cnt)(A.k.sj(399628)), A.k.sj(244065))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139768)).Text = A.ea.vxv(row_array(cnt)(A.k.sj(399657)), A.k.sj(244065))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139772)).Text = A.ea.vxv(row_array(cnt)(A.k.sj(399686)), A.k.sj(244065))
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139776)).Text = A.ea.vxv(row_array(cnt)(A.k.sj(399713)), A.k.sj(244065))
                                ' Puts the stored row ID into the ID column.
                                ' InsertData_FormGNL3_KMP then either resends it with the row or,
                                ' if the row is unticked, lists it in AL_ADD_ID.
                                Me.lvw_KMPCharged.Items(DtlID).SubItems(A.j.re(139780)).Text = A.ea.vxv(row_array(cnt)(A.k.sj(214225)), A.k.sj(244065))

                            End If
                        Next

                    End If
                End If

            End If


        End If


    End Sub

    ''' <summary>
    ''' Works only for a saved record, since the XML generator reads from the database by record ID.
    ''' It validates first, writes the XML to a timestamped file under the startup folder, and asks
    ''' where to save the PDF. It then stamps the XML into the template, opens the result and
    ''' deletes the temporary file. On a validation failure it closes this form and shows the error
    ''' summary form instead.
    ''' </summary>
    Private Sub btn_GeneratePDF_Click(sender As System.Object, e As System.EventArgs) Handles btn_GeneratePDF.Click

        If (ar_intFS_ID > A.j.re(139788)) Then

            Dim strFilePath = Application.StartupPath & A.k.sj(399732)
            Dim tempFolder As String = Application.StartupPath & A.k.sj(246116) & DateTime.Now.ToString(A.k.sj(246135)) & A.k.sj(246166)
            Dim fs As frm_wait

            Application.DoEvents()
            fs = New frm_wait
            fs.Show()
            Application.DoEvents()

            Dim obj As New cls_GenerateXML_FormGNL3(ar_lngMast_Subs_ID, ar_intFS_ID)
            If (obj.Validate()) Then
                obj.GenerateXml(tempFolder)
                fs.Close()
                Application.DoEvents()

                ' When this flag is set, the demo form is shown in place of the save dialog, and
                ' no PDF is produced.
                If (Not A.dy.vvi) Then
                    Dim objSad As New SaveFileDialog()
                    objSad.Title = A.k.sj(399781)
                    objSad.Filter = A.k.sj(246214)
                    objSad.FileName = A.k.sj(399820) & A.dy.vwx & A.k.sj(246280)

                    If (objSad.ShowDialog() = DialogResult.OK) Then
                        Try


                            ProcessXMLFileUsingiTextSharp(strFilePath, objSad.FileName, tempFolder)

                            Diagnostics.Process.Start(objSad.FileName)
                            ' Runs only after the PDF has been written and opened; an exception on
                            ' either step skips the delete and shows the message.
                            File.Delete(tempFolder)

                        Catch ex As System.Exception
                            MessageBox.Show(ex.Message)
                        End Try
                    End If
                Else
                    Dim obj1 As New frm_demoform
                    obj1.ShowDialog()
                    obj1 = Nothing
                End If

            Else
                fs.Close()
                Application.DoEvents()

                Me.Close()

                Dim frm As frm_Validationsumlist
                frm = New frm_Validationsumlist
                frm.Sendoption(A.k.sj(399224), obj.ErrorSummary)
                frm.Show()
                Return
            End If
            fs = Nothing
        Else
            MessageBox.Show(A.k.sj(272514), A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    ''' <summary>
    ''' XmlFilePath is actually the PDF template, and XMLFileData is the path of the generated XML.
    ''' The stamper writes a copy of the template to PDFFilePath with the template's XFA data
    ''' replaced by that file. Closing the stamper before the reader lets the output be written
    ''' while the reader is still open.
    ''' </summary>
    Private Sub ProcessXMLFileUsingiTextSharp(ByVal XmlFilePath As String, ByVal PDFFilePath As String, ByVal XMLFileData As String)

        Dim pdfr As New iTextSharp.text.pdf.PdfReader(XmlFilePath)
        ' The third and fourth arguments are the PDF version character and the append-mode flag of
        ' this PdfStamper constructor.
        Dim pdfs As PdfStamper = New PdfStamper(pdfr, New FileStream(PDFFilePath, FileMode.Create), ChrW(A.j.re(139804)), A.j.re(139812) <> 0)
        Dim acrof As AcroFields = pdfs.AcroFields
        Dim xfaform As iTextSharp.text.pdf.XfaForm = acrof.Xfa

        xfaform.FillXfaForm(XMLFileData)

        ' Flattening is set from a constant; when true, the form fields are flattened into static
        ' content so the output can no longer be edited.
        pdfs.FormFlattening = A.j.re(139816) <> 0

        pdfs.Close()
        pdfr.Close()

    End Sub

    ''' <summary>
    ''' Lets the user reopen the details dialog from the keyboard for a row that is already ticked,
    ''' passing its saved ID, list position, a flag derived from another column, the record ID and
    ''' the master ID. Val yields 0 for blank columns.
    ''' </summary>
    Private Sub lvw_KMPCharged_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lvw_KMPCharged.KeyDown
        If (e.KeyCode = A.j.re(139820)) Then
            If (Me.lvw_KMPCharged.SelectedItems.Count() > A.j.re(139824)) Then
                If (Me.lvw_KMPCharged.SelectedItems(A.j.re(139828)).Checked) Then


                    Dim frm As New frm_FormGNL3_KMPDetails


                    frm.Sendoption(CInt(Val(Me.lvw_KMPCharged.SelectedItems(A.j.re(139832)).SubItems(A.j.re(139836)).Text)), Me.lvw_KMPCharged.SelectedItems(A.j.re(139840)).Index, IIf(Val(Me.lvw_KMPCharged.SelectedItems(A.j.re(139844)).SubItems(A.j.re(139848)).Text) > A.j.aaos(139852), A.j.re(139860) <> 0, A.j.re(139864) <> 0), Me.ar_intFS_ID, CInt(Val(Me.lvw_KMPCharged.SelectedItems(A.j.re(139868)).SubItems(A.j.re(139872)).Text)))
                    frm.ShowDialog()
                    frm = Nothing
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the red marker applied by Save(): a red row gets one of two colors chosen by the
    ''' remainder of its index. A tooltip then shows one of two hints depending on whether the
    ''' clicked row is ticked.
    ''' </summary>
    Private Sub lvw_KMPCharged_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lvw_KMPCharged.MouseClick

        If (Me.lvw_KMPCharged.SelectedItems.Count() > A.j.re(139876)) Then
            If (Me.lvw_KMPCharged.SelectedItems(A.j.re(139880)).BackColor = Drawing.Color.Red) Then
                If (Me.lvw_KMPCharged.SelectedItems(A.j.re(139884)).Index Mod A.j.re(139888) = A.j.re(139892)) Then
                    Me.lvw_KMPCharged.SelectedItems(A.j.re(139896)).BackColor = Drawing.Color.FromArgb(A.j.re(139900), A.j.re(139904), A.j.re(139908), A.j.re(139912))
                Else
                    Me.lvw_KMPCharged.SelectedItems(A.j.re(139916)).BackColor = Drawing.Color.FromArgb(A.j.re(139920), A.j.re(139924), A.j.re(139928), A.j.re(139932))
                End If
            End If

            If (Me.lvw_KMPCharged.SelectedItems(A.j.re(139936)).Checked) Then
                Dim toolTip = kmpToolTip
                toolTip.Show(A.k.sj(399841), Me.lvw_KMPCharged, A.j.re(139940))
            Else
                Dim toolTip = kmpToolTip
                toolTip.Show(A.k.sj(399908), Me.lvw_KMPCharged, A.j.re(139944))
            End If

        End If
    End Sub

    Private Sub frm_FormGNL3_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        kmpToolTip.Dispose()
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, where InvokeRequired is true, so Invoke runs FormLoadEvents
    ''' synchronously on the UI thread and the worker waits until it finishes. The BeginInvoke
    ''' branch covers the case where DoWork already runs on the UI thread.
    ''' </summary>
    Private Sub bkw_loaddata_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork
        If (Not Me.bkw_loaddata.CancellationPending) Then
            If (Me.InvokeRequired) Then
                Dim obj As Object
                obj = Me.Invoke(New LVWProcess(AddressOf FormLoadEvents))
            Else
                Dim obj As IAsyncResult
                obj = Me.BeginInvoke(New LVWProcess(AddressOf FormLoadEvents))
            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens the details dialog when a row is ticked, provided the checked count is within the
    ''' limit. Otherwise it warns and unticks the row. apdtLst is reassigned on entry, so the nested
    ''' ItemChecked raised by that untick sees the new value, and it is reassigned again on exit.
    ''' </summary>
    Private Sub lvw_KMPCharged_ItemChecked(sender As Object, e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvw_KMPCharged.ItemChecked
        If (apdtLst) Then
            apdtLst = A.j.re(139948) <> 0

            If (e.Item.Checked) Then
                If (Me.lvw_KMPCharged.CheckedItems.Count() <= A.j.re(139952)) Then

                    Dim frm As New frm_FormGNL3_KMPDetails

                    ' A row whose ID column tests equal to the constant is handled as unsaved: the
                    ' dialog gets a fixed ID argument instead of the parsed one, and the flag
                    ' value differs between the two branches.
                    If (A.ea.vxv(e.Item.SubItems(A.j.re(139956)).Text, A.k.sj(220912)) = A.j.re(139960)) Then
                        blnPrsntAddrsSame = A.j.re(139968) <> 0
                        frm.Sendoption(A.j.re(139972), e.Item.Index, blnPrsntAddrsSame, ar_intFS_ID, CInt(A.ea.vxv(e.Item.SubItems(A.j.re(139976)).Text, A.k.sj(244543))))
                        frm.ShowDialog()
                    Else
                        blnPrsntAddrsSame = A.j.re(139980) <> 0
                        frm.Sendoption(CInt(A.ea.vxv(e.Item.SubItems(A.j.re(139984)).Text, A.k.sj(244543))), e.Item.Index, blnPrsntAddrsSame, ar_intFS_ID, CInt(A.ea.vxv(e.Item.SubItems(A.j.re(139988)).Text, A.k.sj(244543))))
                        frm.ShowDialog()
                    End If
                Else

                    MessageBox.Show(A.k.sj(400038), A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    e.Item.Checked = A.j.re(140000) <> 0
                End If
            End If
            apdtLst = A.j.re(140004) <> 0
        End If
    End Sub

    ''' <summary>
    ''' Shows the wait dialog and runs the upload call with fixed arguments. On success it closes
    ''' the dialog and reports it. Any exception disposes the wait dialog and shows its message.
    ''' </summary>
    Private Sub btn_UplTemp_Click(sender As System.Object, e As System.EventArgs) Handles btn_UplTemp.Click
        Try
            frm = New frm_wait
            frm.Show()
            Application.DoEvents()
            If (A.dv.vpd(A.k.sj(400147), A.k.sj(400309), A.k.sj(400309))) Then
                frm.Close()
                MessageBox.Show(A.k.sj(256091))
            End If
            Application.DoEvents()
            frm.Dispose()
        Catch ex As Exception
            If (Not frm Is Nothing) Then frm.Dispose()
            MessageBox.Show(ex.Message, A.dy.vvc, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    ''' <summary>
    ''' Parameterless delegate used to pass FormLoadEvents to Invoke and BeginInvoke.
    ''' </summary>
    Private Delegate Sub LVWProcess()

End Class
