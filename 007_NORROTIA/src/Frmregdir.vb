Imports W23ACBLL
Imports BrasatiaException

''' <summary>
''' Lets the user pick one of the company's directors and keep a grid of that director's interests
''' in other entities, which can be saved, prefilled or deleted. On load, BindDirList fetches one
''' DataSet whose DirMaster, DirectorStatus and Details tables feed the combo and the portal
''' credentials. Choosing a director sets iPid and loads saved rows through BindforDefaulData and
''' BindData; only when there are none does it prefill through GetOtherEntitiesData and
''' BindOtherEntities. Get Details instead adds rows from CompanyPrefill lookups, keyed by the
''' number in brackets in the combo text. Every grid row keeps its stored record ID in the hidden
''' Column4 value and its address text in the Column4 Tag, which Savedata and the delete menu read
''' back.
''' </summary>
Public Class Frmregdir

    Dim oForm32_BLL As W23ACBLL.FormNoINC_BLL
    ''' <summary>
    ''' Saved interest rows for the selected director, filled by BindforDefaulData and read by
    ''' BindData from its AdditionalDetails table.
    ''' </summary>
    Private oDset_Bin As DataSet
    ''' <summary>
    ''' DirMasterId of the director chosen in the combo; it is 0 when nothing is selected, and
    ''' btn_save_Click only saves when it is above 0.
    ''' </summary>
    Dim iPid As Integer
    ''' <summary>
    ''' Director data for the company, loaded once on form load; BindDirCombo, GETDirDesignation,
    ''' ReadDirDetails and Readwebserviceata all read their tables from it.
    ''' </summary>
    Dim oDset_DriList As DataSet
    ''' <summary>
    ''' Written into FlagN3 of every row that Savedata sends; only SendOption sets it.
    ''' </summary>
    Dim iFlagNo As Integer
    Dim oException As BrasatiaException.BrasatiaException
    Dim oSplash As frm_wait 'WAIT MESSAGE
    Dim iNewFlage As Integer
    Dim ob_DirMaster As DirectorMaster 'CLASS ADDED ON (13-10-2014)
    Dim oDset_DriListGrid As DataSet 'DSET ADDED ON (18-10-2014)
    ''' <summary>
    ''' The delete menu also uses it to pick its row; -1 after a delete attempt means no row is
    ''' held.
    ''' </summary>
    Public ridx_Detail As Integer 'SELECTED ROW INDEX FOR THE DESCRIPTION 
    ''' <summary>
    ''' Both are read from the first Details row by ReadDirDetails, and Readwebserviceata stops with
    ''' a message if either is blank.
    ''' </summary>
    Dim strTIN As String = ""
    Dim strIPNum As String = ""
    ''' <summary>
    ''' DIN_DPIN_PAN of the director looked up in Readwebserviceata and passed on to the portal
    ''' call.
    ''' </summary>
    Dim strCIN As String = ""
    Public IsLoginSuccess As Boolean = False
    Dim ggform20IEHtmldoc As mshtml.HTMLDocument
    ''' <summary>
    ''' Set True on each director change and reset by BindData for every saved row, so it stays True
    ''' only when the director has no saved rows.
    ''' </summary>
    Dim isVISIBLEPREFILL As Boolean = False
    ''' <summary>
    ''' Other-entity rows for the director, read by BindOtherEntities from its ListRegister table.
    ''' </summary>
    Dim oDsetGetdata As DataSet

    Public Sub SendOption(ByVal dirId As Integer)
        ' Savedata later stamps this value on every row it sends.
        iFlagNo = Common.GetFlageConst
    End Sub

    Public Sub SendOption()
        iFlagNo = Common.GetFlageConst

    End Sub

    ''' <summary>
    ''' Fetches the director's saved interest rows for the current company (Common.gstrcin) into
    ''' oDset_Bin; the BLL object is dropped right after, so each later caller creates its own.
    ''' </summary>
    Private Sub BindforDefaulData(ByVal MasterId As Integer)
        oForm32_BLL = New W23ACBLL.FormNoINC_BLL
        oDset_Bin = oForm32_BLL.GetFrom_Adddetails(Common.gstrcin, MasterId)
        oForm32_BLL = Nothing
    End Sub
    ''' <summary>
    ''' Must run before BindDirCombo and ReadDirDetails, because both read oDset_DriList.
    ''' </summary>
    Private Sub BindDirList()
        oForm32_BLL = New W23ACBLL.FormNoINC_BLL
        oDset_DriList = oForm32_BLL.GetFrom_dirlist(Common.gstrcin, GeneralFunctions.GETFlageVal)
        oForm32_BLL = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds the combo from DirMaster and keeps only directors whose status type contains the
    ''' word director, in any case. Each display text goes into Items and its DirMasterId into
    ''' ItemData at the same position, so a combo index maps straight to an ID.
    ''' </summary>
    Private Sub BindDirCombo()
        Me.CmbdirName.ItemData.Clear()
        Me.CmbdirName.Items.Clear()
        Dim strCINNo As String = ""
        If Not oDset_DriList Is Nothing Then
            If Not oDset_DriList.Tables("DirMaster") Is Nothing Then
                For Each OrowDir As DataRow In oDset_DriList.Tables("DirMaster").Rows
                    ' The row's Id is matched against StatusId in DirectorStatus; a blank or
                    ' missing Id becomes 0.
                    strCINNo = Me.GETDirDesignation(CInt(ReadData.gstring(OrowDir.Item("Id"), "0")))
                    If strCINNo.Trim.ToLower.Contains("director") Then
                        ' The display text is the first, middle and last name, plus the
                        ' DIN_DPIN_PAN in brackets when it is present, for example First Last
                        ' (X1); btn_GetDetails_Click later cuts the bracketed part back out.
                        CmbdirName.Items.Add(ReadData.gstring(OrowDir.Item("FirstName")) & " " & ReadData.gstring(OrowDir.Item("MiddleName")) & " " & ReadData.gstring(OrowDir.Item("Lastname")) & IIf(ReadData.gstring(OrowDir.Item("DIN_DPIN_PAN")).ToString.Trim.Length > 0, " " & "(" & ReadData.gstring(OrowDir.Item("DIN_DPIN_PAN")) & ")", ""))
                        Dim iIndexCmbPos As Integer = Me.CmbdirName.ItemData.Add(ReadData.givalue(OrowDir.Item("DirMasterId")))
                    End If

                Next

            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns DirectorType of the first DirectorStatus row whose StatusId equals the argument. It
    ''' returns an empty string when the table or a match is missing, and that keeps the director
    ''' out of the combo.
    ''' </summary>
    Private Function GETDirDesignation(ByVal ItemIndex As Integer) As String
        Dim strCINNo As String = ""
        If Not oDset_DriList Is Nothing Then
            If Not oDset_DriList.Tables("DirectorStatus") Is Nothing Then
                ' The filter is built as StatusId=n, so the comparison is numeric against the
                ' integer passed in.
                Dim OrowCIN As DataRow() = oDset_DriList.Tables("DirectorStatus").Select("StatusId=" & ItemIndex)
                If OrowCIN.Length > 0 Then
                    strCINNo = ReadData.gstring(OrowCIN(0).Item("DirectorType"))
                End If
            End If
        End If
        Return strCINNo
    End Function
    ''' <summary>
    ''' Takes PanNo and Proposdin from the first Details row only; with no rows both stay empty and
    ''' the portal path stops at its check.
    ''' </summary>
    Private Sub ReadDirDetails()
        If Not oDset_DriList Is Nothing Then
            If Not oDset_DriList.Tables("Details") Is Nothing Then
                If oDset_DriList.Tables("Details").Rows.Count > 0 Then
                    strTIN = ReadData.gstring(oDset_DriList.Tables("Details").Rows(0)("PanNo")).Trim
                    strIPNum = ReadData.gstring(oDset_DriList.Tables("Details").Rows(0)("Proposdin")).Trim
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' KeyPreview is set on the form, so Enter pressed while a child control has focus reaches this
    ''' handler first and closes the form.
    ''' </summary>
    Private Sub Frmregdir_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.Close()
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Commits each edit as soon as the cell turns dirty, so the typed value is already in the cell
    ''' before the user leaves it and Savedata reads it.
    ''' </summary>
    Private Sub grd_InterestDetails_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd_InterestDetails.CurrentCellDirtyStateChanged
        If Me.grd_InterestDetails.IsCurrentCellDirty Then

            Me.grd_InterestDetails.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Because DataError has a handler, the grid does not show its default error dialog for bad
    ''' cell values.
    ''' </summary>
    Private Sub grd_InterestDetails_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grd_InterestDetails.DataError
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' Needs oForm32_BLL, oException and oSplash to have been created by btn_save_Click. Each grid
    ''' row is copied into Data_dirothInforMation and passed to AdddirothInforMation, then one
    ''' InsertAdddetails call for the company reports success or fills oException.
    ''' </summary>
    Private Sub Savedata()
        For ocount As Integer = 0 To Me.grd_InterestDetails.Rows.Count - 1
            ' The grid's empty row for a new entry holds nothing to save.
            If Me.grd_InterestDetails.Rows(ocount).IsNewRow Then Continue For
            oForm32_BLL.Data_dirothInforMation.FlagN3 = iFlagNo
            oForm32_BLL.Data_dirothInforMation.MasteId = iPid
            oForm32_BLL.Data_dirothInforMation.CIN = ReadData.gstring(Me.grd_InterestDetails.Rows(ocount).Cells(CIN.Index).Value)
            oForm32_BLL.Data_dirothInforMation.Name = ReadData.gstring(Me.grd_InterestDetails.Rows(ocount).Cells(Me.Column1.Index).Value)
            ' The address is kept in the Tag of the hidden Column4 cell, set by ReadMysqldata or
            ' BindData, and goes out as FlagC2.
            oForm32_BLL.Data_dirothInforMation.FlagC2 = ReadData.gstring(Me.grd_InterestDetails.Rows(ocount).Cells(Column4.Index).Tag)
            oForm32_BLL.Data_dirothInforMation.designation = ReadData.gstring(Me.grd_InterestDetails.Rows(ocount).Cells(Me.Column3.Index).Value)
            ' Amount and Others are sent as Single values in FlagN1 and FlagN2; BindData reads
            ' them back as decimals.
            oForm32_BLL.Data_dirothInforMation.FlagN1 = ReadData.gSingle(Me.grd_InterestDetails.Rows(ocount).Cells(Me.Amount.Index).Value)
            oForm32_BLL.Data_dirothInforMation.FlagN2 = ReadData.gSingle(Me.grd_InterestDetails.Rows(ocount).Cells(Me.Others.Index).Value)
            oForm32_BLL.Data_dirothInforMation.FlagC1 = ReadData.gstring(Me.grd_InterestDetails.Rows(ocount).Cells(Me.Column2.Index).Value)
            ' The hidden ID ties the row to its stored record. BindData puts the stored ID here,
            ' and rows added by the prefill paths leave it blank.
            oForm32_BLL.Data_dirothInforMation.Id = ReadData.givalue(Me.grd_InterestDetails.Rows(ocount).Cells(Column4.Index).Value)
            oForm32_BLL.AdddirothInforMation()


        Next

        If oForm32_BLL.InsertAdddetails(Common.gstrcin, oException) = True Then
            ' Clearing the selection raises SelectedIndexChanged, which sets iPid to 0, so a
            ' second Save without picking a director only shows the prompt.
            Me.CmbdirName.SelectedIndex = -1
            Application.DoEvents()
            oSplash.Close()
            Me.grd_InterestDetails.Rows.Clear()
            MessageBox.Show("The Additional Information has been saved successfully.", Common.GCAPTION, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Application.DoEvents()
            oSplash.Close()
            ' The grid is kept on failure, and the message text comes from oException as filled by
            ' InsertAdddetails.
            MessageBox.Show(oException.DatabaseError, Common.GCAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Refills the grid from the saved AdditionalDetails rows. The grid is cleared first, so the
    ''' running Index always matches the row just added.
    ''' </summary>
    Private Sub BindData()

        Me.grd_InterestDetails.Rows.Clear()
        Dim Index As Integer = 0
        If Not oDset_Bin Is Nothing Then
            If Not oDset_Bin.Tables("AdditionalDetails") Is Nothing Then
                For Each orow As DataRow In oDset_Bin.Tables("AdditionalDetails").Rows
                    ' Any saved row cancels the other-entity prefill that
                    ' CmbdirName_SelectedIndexChanged would otherwise run.
                    isVISIBLEPREFILL = False
                    Dim IndexDetails As Integer = grd_InterestDetails.Rows.Add
                    Me.grd_InterestDetails.Rows(Index).Cells(CIN.Index).Value = ReadData.gstring(orow.Item("CIN"))
                    Me.grd_InterestDetails.Rows(Index).Cells(Column1.Index).Value = ReadData.gstring(orow.Item("Name"))
                    Me.grd_InterestDetails.Rows(Index).Cells(Column4.Index).Tag = ReadData.gstring(orow.Item("FlagC2"))
                    Me.grd_InterestDetails.Rows(Index).Cells(Column2.Index).Value = ReadData.gstring(orow.Item("FlagC1"))
                    Me.grd_InterestDetails.Rows(Index).Cells(Amount.Index).Value = ReadData.gdecimalVal(orow.Item("FlagN1"))
                    Me.grd_InterestDetails.Rows(Index).Cells(Others.Index).Value = ReadData.gdecimalVal(orow.Item("FlagN2"))
                    Me.grd_InterestDetails.Rows(Index).Cells(Column3.Index).Value = ReadData.gstring(orow.Item("designation"))
                    ' The stored ID goes into the hidden column's value and the address into its
                    ' Tag, which is the layout Savedata and the delete menu expect.
                    Me.grd_InterestDetails.Rows(Index).Cells(Column4.Index).Value = ReadData.givalue(orow.Item("ID"))
                    Index = Index + 1
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' The order matters: the director data has to be loaded before the combo and the credential
    ''' fields are read from it.
    ''' </summary>
    Private Sub Frmregdir_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BindDirList()
        BindDirCombo()
        ReadDirDetails()
    End Sub

    ''' <summary>
    ''' Each change reloads the grid for the chosen director; SelectedIndex -1, as set after a save,
    ''' only resets iPid.
    ''' </summary>
    Private Sub CmbdirName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbdirName.SelectedIndexChanged
        If Me.CmbdirName.SelectedIndex >= 0 Then
            isVISIBLEPREFILL = True
            Me.grd_InterestDetails.Rows.Clear()
            ' ItemData holds DirMasterId at the same index as the display text, as BindDirCombo
            ' built it.
            iPid = CInt(Me.CmbdirName.ItemData(Me.CmbdirName.SelectedIndex))
            BindforDefaulData(iPid)
            BindData()
            ' Still True only when BindData found no saved rows, so the other-entity data fills an
            ' empty grid.
            If isVISIBLEPREFILL Then
                GetOtherEntitiesData(iPid)
                BindOtherEntities()
            End If
        Else
            iPid = 0
        End If
    End Sub

    ''' <summary>
    ''' Reads the director's other-entity register for the current company into oDsetGetdata.
    ''' </summary>
    Private Sub GetOtherEntitiesData(ByVal dirId As Integer)
        Dim oForm32 As W23ACBLL.Form32_BLL = New W23ACBLL.Form32_BLL
        oDsetGetdata = oForm32.GetData_Form32MBP_OthrEntities(dirId, Common.gstrcin)
        oForm32 = Nothing
    End Sub

    ''' <summary>
    ''' Writes ListRegister rows into the grid from row 0 down; it runs only after BindData has left
    ''' the grid empty, so the counter and the added row stay in step. The source's Others field
    ''' goes into Designation, and AmountReceivable and OtherAmount go into the two amount columns.
    ''' </summary>
    Private Sub BindOtherEntities()
        Dim index As Integer
        If Not oDsetGetdata Is Nothing Then
            If Not oDsetGetdata.Tables("ListRegister") Is Nothing Then
                If oDsetGetdata.Tables("ListRegister").Rows.Count > 0 Then
                    index = 0
                    For Each OrowGrid As DataRow In oDsetGetdata.Tables("ListRegister").Rows
                        Dim Repno As Integer = Me.grd_InterestDetails.Rows.Add
                        Me.grd_InterestDetails.Rows(index).Cells(CIN.Index).Value = ReadData.gstring(OrowGrid.Item("CIN"))
                        Me.grd_InterestDetails.Rows(index).Cells(Column1.Index).Value = ReadData.gstring(OrowGrid.Item("Name_of_the_company"))
                        Me.grd_InterestDetails.Rows(index).Cells(Column2.Index).Value = ReadData.gstring(OrowGrid.Item("DirectorType"))
                        Me.grd_InterestDetails.Rows(index).Cells(Amount.Index).Value = ReadData.gdecimalVal(OrowGrid.Item("AmountReceivable"))
                        Me.grd_InterestDetails.Rows(index).Cells(Others.Index).Value = ReadData.gdecimalVal(OrowGrid.Item("OtherAmount"))
                        Me.grd_InterestDetails.Rows(index).Cells(Column3.Index).Value = ReadData.gstring(OrowGrid.Item("Others"))
                        index = index + 1
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates the exception holder, the BLL object and the wait window that Savedata depends on,
    ''' and shows the window before saving so it paints while the save runs.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        If iPid > 0 Then
            oException = BrasatiaException.BrasatiaException.getNewObject
            oForm32_BLL = New W23ACBLL.FormNoINC_BLL

            oSplash = New frm_wait
            oSplash.Show()
            Application.DoEvents()
            Savedata()

        Else
            ' With no director chosen, iPid is 0 and only this question is shown.
            MessageBox.Show("Are you sure you want save an empty form?", Common.GCAPTION, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End If
    End Sub

    ''' <summary>
    ''' Only the address button column reacts here: it stores the row in ridx_Detail and shows the
    ''' address text from the hidden cell's Tag in a modal dialog. Any exception is swallowed.
    ''' </summary>
    Private Sub grd_InterestDetails_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd_InterestDetails.CellContentClick
        Try
            ' Header clicks have RowIndex -1 and are ignored.
            If Not e.RowIndex < 0 Then
                Select Case e.ColumnIndex
                    Case Column5.Index

                        ridx_Detail = e.RowIndex
                        Dim fr As New frm_Descrpititon
                        fr.txt_FootNote.Text = ReadData.gstring(Me.grd_InterestDetails.Rows(e.RowIndex).Cells(Column4.Index).Tag)
                        fr.SendOption("address of the director")
                        fr.ShowDialog()
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the row held in ridx_Detail. A row with a stored ID above 0 is first removed from
    ''' the database through Deleteadddetails and leaves the grid only if that succeeds; a row
    ''' without an ID is just removed from the grid.
    ''' </summary>
    Private Sub DeleteRowToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        If MessageBox.Show("Are you sure you need to delete this record?", Common.GCAPTION, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Try
                ' If ridx_Detail is -1 or out of range, Rows throws and the Catch resets the
                ' index.
                Dim iNewIDD As Integer = ReadData.givalue(Me.grd_InterestDetails.Rows(ridx_Detail).Cells(Column4.Index).Value)
                If iNewIDD > 0 Then
                    oForm32_BLL = New W23ACBLL.FormNoINC_BLL
                    If oForm32_BLL.Deleteadddetails(iNewIDD, Common.gstrcin) = True Then
                        Me.grd_InterestDetails.Rows.Remove(Me.grd_InterestDetails.Rows(ridx_Detail))
                        MessageBox.Show("Record has been deleted successfully.", Common.GCAPTION, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Record could not be deleted due to technical reasons.", Common.GCAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Me.grd_InterestDetails.Rows.Remove(Me.grd_InterestDetails.Rows(ridx_Detail))
                End If
            Catch ex As Exception
                ridx_Detail = -1
            End Try
        End If
        ' Reset whatever the outcome, so a later delete needs its row chosen again.
        ridx_Detail = -1
    End Sub

    ''' <summary>
    ''' A right-click on a cell stores that cell's row for the delete menu and then opens the menu.
    ''' </summary>
    Private Sub grd_InterestDetails_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grd_InterestDetails.CellMouseClick
        If Me.grd_InterestDetails.Rows.Count > 0 Then
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ridx_Detail = e.RowIndex
                ContextMenuStrip1.Show(Me.grd_InterestDetails, e.Location)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes the text between the last ( and the last ) of the combo entry and looks up that
    ''' number. For example, Ann (123) has ( at 4 and ) at 8, so Substring(5, 3) gives 123. Text
    ''' without brackets gives a negative length, which throws and is swallowed by the empty Catch.
    ''' </summary>
    Private Sub btn_GetDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GetDetails.Click
        Dim strCin As String

        Try
            oSplash = New frm_wait
            oSplash.Show()
            Application.DoEvents()
            strCin = Me.CmbdirName.Text.Trim.Substring(Me.CmbdirName.Text.Trim.LastIndexOf("(") + 1, Me.CmbdirName.Text.Trim.LastIndexOf(")") - (Me.CmbdirName.Text.Trim.LastIndexOf("(") + 1))
            ReadMysqldata(strCin)
            Application.DoEvents()
        Catch
        End Try
        oSplash.Close()

    End Sub

    ''' <summary>
    ''' Adds one row for each company that GetDirectorPrefil returns for the number: CIN and company
    ''' name first, then the registered address into the hidden cell's Tag, then the designation of
    ''' the signatory whose DIN_DPIN_PAN equals the number. Any failure ends the loop silently and
    ''' keeps the rows added so far.
    ''' </summary>
    Private Sub ReadMysqldata(ByVal strCINNo As String)
        Dim iIndex As Integer = 0
        Dim strMyIPCINNo As String = GeneralFunctions.GetCin
        Dim aryRegdirDetails As New List(Of Cls_DirectoryPrefil)
        Dim objCompany As New CompanyPrefill
        Dim aryDpin_din_PAN As New List(Of Cls_SignatoriesPrefil)
        Dim objOther As New CompanyPrefill

        Try
            aryRegdirDetails = objCompany.GetDirectorPrefil(strCINNo)

            For Each objDirectordetails As Cls_DirectoryPrefil In aryRegdirDetails
                Dim intRowValue As Integer = Me.grd_InterestDetails.Rows.Add
                iIndex = intRowValue
                Me.grd_InterestDetails.Rows(iIndex).Cells(CIN.Index).Value = objDirectordetails.CIN_FCRN
                Me.grd_InterestDetails.Rows(iIndex).Cells(Column1.Index).Value = ReadData.gstring(objDirectordetails.Company_Name)

                Dim objRegsit As Cls_ComPrefil = objCompany.GetComDetails(objDirectordetails.CIN_FCRN.Trim)
                If Not objRegsit Is Nothing Then
                    Try
                        ' The text after the last # is run through Common.GetCommaSplit and joined
                        ' back on. For 12 Main St#Town, # is at 10 and the tail is Town, of length
                        ' 15 - 10 - 1 = 4. With no #, LastHash is -1, Substring(0, -1) throws and
                        ' the Tag stays unset.
                        Dim LastHash As Integer = objRegsit.Registered_Address.LastIndexOf("#")
                        Dim Taluk As String = objRegsit.Registered_Address.Substring(LastHash + 1, (objRegsit.Registered_Address.Length - LastHash - 1))
                        If Taluk.Trim.Length > 0 Then

                            Taluk = Common.GetCommaSplit(Taluk)
                        End If
                        Me.grd_InterestDetails.Rows(iIndex).Cells(Column4.Index).Tag = objRegsit.Registered_Address.Substring(0, LastHash) & "#" & Taluk
                    Catch

                    End Try
                End If

                aryDpin_din_PAN = objOther.GetSignatoryByCINPrefil(objDirectordetails.CIN_FCRN.Trim)
                For Each objDpin_din_PAN As Cls_SignatoriesPrefil In aryDpin_din_PAN
                    ' If several signatories match, the last one's designation is the one kept.
                    If objDpin_din_PAN.DIN_DPIN_PAN = strCINNo Then
                        Me.grd_InterestDetails.Rows(iIndex).Cells(Column3.Index).Value = objDpin_din_PAN.Designation
                    End If
                Next
                iIndex = iIndex + 1
                ' Lets the wait window repaint between companies, since each company makes further
                ' lookups.
                Application.DoEvents()
            Next

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Needs strTIN and strIPNum from ReadDirDetails. It looks up the DIN_DPIN_PAN for the given
    ''' DirMasterId, logs in through DCAPORTAL and, when entities come back, replaces the grid with
    ''' them.
    ''' </summary>
    Private Sub Readwebserviceata(ByVal strCinno As Integer)
        Dim intresult As Integer

        If Me.strTIN.Trim.Length = 0 Or Me.strIPNum.Trim.Length = 0 Then
            MessageBox.Show("Please fill the Financial Year and Director's name/Enter the relevant individual Details in Basic Data entry form, to get the exact details from DCA portal. Then click Get Details button.", Common.GCAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        oSplash = New frm_wait
        oSplash.Show()
        Application.DoEvents()
        If Not oDset_DriList Is Nothing Then
            If Not oDset_DriList.Tables("DirMaster") Is Nothing Then
                Dim OrowArr() As DataRow = oDset_DriList.Tables("DirMaster").Select("DirMasterId=" & strCinno)
                If OrowArr.Length > 0 Then
                    strCIN = ReadData.gstring(OrowArr(0).Item("DIN_DPIN_PAN"))
                End If
            End If
        End If
        ' The director's number goes out as type DIN; strCIN keeps its earlier value if no
        ' DirMaster row matches.
        DCAPORTAL.SetDCADetails(Me.strTIN, Me.strIPNum, "DIN", strCIN)
        ggform20IEHtmldoc = DCAPORTAL.Callintellisign(Me.IsLoginSuccess)
        ' IsLoginSuccess is passed to Callintellisign and tested afterwards; on failure only a
        ' message is shown, but the entity list is still checked below.
        If IsLoginSuccess Then
            DCAPORTAL.DCAPortalData(ggform20IEHtmldoc)
        Else
            MessageBox.Show("Web Service DCA Temporarily not available. ", "Webservice Error", MessageBoxButtons.OK)
        End If
        If DCAPORTAL.Cls_DcaPortalentityAry IsNot Nothing Then
            If DCAPORTAL.Cls_DcaPortalentityAry.Count > 0 Then
                ' The grid is cleared first, so each entity's position in the list, found with
                ' IndexOf, is also its grid row.
                Me.grd_InterestDetails.Rows.Clear()
                For Each objCls_DcaPortalentity As ClsDcaportal_entity In DCAPORTAL.Cls_DcaPortalentityAry
                    Dim intRowValue As Integer = Me.grd_InterestDetails.Rows.Add
                    Me.grd_InterestDetails.Rows(DCAPORTAL.Cls_DcaPortalentityAry.IndexOf(objCls_DcaPortalentity)).Cells(CIN.Index).Value = objCls_DcaPortalentity.Cin
                    Me.grd_InterestDetails.Rows(DCAPORTAL.Cls_DcaPortalentityAry.IndexOf(objCls_DcaPortalentity)).Cells(Column2.Index).Value = objCls_DcaPortalentity.NameOfCompany
                    Me.grd_InterestDetails.Rows(DCAPORTAL.Cls_DcaPortalentityAry.IndexOf(objCls_DcaPortalentity)).Cells(Column3.Index).Value = objCls_DcaPortalentity.DesignationOfDirector
                Next
            End If
        End If
        Try
            ' ReleaseComObject lowers the runtime wrapper's reference count on the shared
            ' document; a failure here is ignored.
            intresult = System.Runtime.InteropServices.Marshal.ReleaseComObject(DCAPORTAL.htmldoc)
        Catch ex As Exception

        End Try
        DCAPORTAL.htmldoc.close()
        DCAPORTAL.htmldoc = Nothing
        oSplash.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Attached to the edit box by EditingControlShowing, not through Handles. In the Amount and
    ''' Others columns it lets through only digits, backspace, the dot and the minus sign.
    ''' </summary>
    Private Sub grd_InterestDetails_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If (Me.grd_InterestDetails.CurrentCell.ColumnIndex = Amount.Index) Or (Me.grd_InterestDetails.CurrentCell.ColumnIndex = Others.Index) Then
            If (IsNumeric(e.KeyChar.ToString)) Or (e.KeyChar = ControlChars.Back) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' The grid reuses its editing control, so the handler is removed before it is added, which
    ''' keeps exactly one attachment. A control that is not a TextBox fails the conversion and is
    ''' skipped by the Catch.
    ''' </summary>
    Private Sub grd_InterestDetails_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grd_InterestDetails.EditingControlShowing
        Try
            Dim objtext As TextBox = e.Control
            RemoveHandler objtext.KeyPress, AddressOf grd_InterestDetails_KeyPress
            AddHandler objtext.KeyPress, AddressOf grd_InterestDetails_KeyPress
        Catch ex As Exception

        End Try
    End Sub
End Class
