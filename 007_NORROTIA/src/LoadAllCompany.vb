Imports W23ACBLL
Imports BrasatiaException
Public Class LoadAllCompany
    ''' <summary>
    ''' Each business-object field below is created just before it is used, and most are set back to
    ''' Nothing right after.
    ''' </summary>
    Dim m_CompanyMG As CompanyMaster
    Dim m_DirectorM As DirectorMaster
    ''' <summary>
    ''' Gathers every director chosen in one import run through AddDirectorList and
    ''' AddDirectorAddress, then writes them all with a single Insert call in InsertNData.
    ''' </summary>
    Dim m_DirectorM_I As DirectorMaster
    Dim m_Designationmg As DesignationMaster
    Dim m_compDs As DataSet
    ''' <summary>
    ''' Directors already in the current company, loaded once at form load and used by CheckDirector
    ''' to hide people who are already there.
    ''' </summary>
    Dim m_Dls As DataSet
    ''' <summary>
    ''' Designation list shared by the grid's combo column, the join in GetDirecotList and the
    ''' name-to-ID lookup in fncDesigTypeId.
    ''' </summary>
    Dim m_DesigDs As DataSet
    ''' <summary>
    ''' Receives the error text when Insert fails, and InsertNData shows that text in a message box.
    ''' </summary>
    Dim m_wtbo As BrasatiaException.BrasatiaException
    Dim m_importError As String

    Dim returnwait As frm_wait

    ''' <summary>
    ''' Order matters: GetComboDesig must fill m_DesigDs before GridDirectorComboList reads it, or
    ''' the Designation combo holds only the blank entry. The grid stays empty until the load button
    ''' is pressed.
    ''' </summary>
    Private Sub LoadAllCompany_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fill_listview()
        GetDirerctorDetail()
        GetComboDesig()

        GridDirectorComboList()

    End Sub

    ''' <summary>
    ''' Lists every company except the current one. The company ID is kept in sub-item 1, which
    ''' GetDirecotList reads back with Val to fetch each checked company's directors.
    ''' </summary>
    Private Sub fill_listview()
        Dim lvl As ListViewItem
        Dim Rows As DataRow
        lvl = New ListViewItem
        lst_details.Items.Clear()
        m_CompanyMG = New CompanyMaster
        m_compDs = m_CompanyMG.GetDataCompanyLogin
        m_CompanyMG = Nothing

        If m_compDs IsNot Nothing Then
            If m_compDs.Tables("CompanyMaster") IsNot Nothing Then
                For Each Rows In m_compDs.Tables(0).Rows

                    ' A company is left out only when its trimmed name equals CurrentCompanyName
                    ' exactly, so a name that differs in case or inner spacing still appears.
                    If Convert2String(Rows("CompanyName")).ToString().Trim() <> CurrentCompanyName Then
                        lvl = lst_details.Items.Add(CStrFC(Rows("CompanyName")))
                        lvl.SubItems.Add(Rows("ID"))
                    End If
                Next
                FormatListView(lst_details)
            End If
        End If
    End Sub

    Private Sub GetComboDesig()
        m_Designationmg = New DesignationMaster
        m_DesigDs = m_Designationmg.GetDesigList()
        m_Designationmg = Nothing
    End Sub

    ''' <summary>
    ''' Takes a grid row index, not an ID. It reads that row's Designation cell and returns the
    ''' matching DesignationMaster ID, or 0 when the cell is blank or matches nothing.
    ''' </summary>
    Private Function fncDesigTypeId(ByVal _id As Integer) As Integer
        Dim _Ds As DataRow()
        Dim _returnId As Integer = 0

        If m_DesigDs IsNot Nothing Then
            If m_DesigDs.Tables("DesignationMaster") IsNot Nothing Then
                ' Doubling single quotes keeps the DataTable filter valid; a cell reading
                ' Director's Rep becomes the filter Designation='Director''s Rep'.
                _Ds = m_DesigDs.Tables("DesignationMaster").Select("Designation='" & CStrFC(gdv_dirDetails.Rows(_id).Cells(3).Value).Replace("'", "''") & "'")

                If _Ds.Length > 0 Then
                    _returnId = Convert2String(_Ds(0)("ID"), "0")
                End If

            End If
        End If
        Return _returnId
    End Function

    ''' <summary>
    ''' Fills the grid with the directors of every checked company. It expects the grid to be empty,
    ''' because the Rows counter, not the index returned by Rows.Add, picks the row that is written;
    ''' btnLoadList_Click clears the grid before calling.
    ''' </summary>
    Public Sub GetDirecotList()
        Dim Rows As Integer = 0
        Dim CountS As Integer = 0
        Dim _tds As DataSet
        For i As Integer = CountS To lst_details.CheckedItems.Count - 1
            m_DirectorM = New DirectorMaster
            _tds = m_DirectorM.GetDirectorList(Val(lst_details.CheckedItems(i).SubItems(1).Text))
            ' Inner join on DesignationID as text, with "0" for nulls, so a director whose
            ' designation ID has no DesignationMaster row is never listed. The result is
            ' late-bound, so member names such as _part.DIN are resolved only at run time.
            Dim questions As Object = From _fd In _tds.Tables("DirectorMaster") _
                                        Join _dd In m_DesigDs.Tables("DesignationMaster") On Convert2String(_fd("DesignationID"), "0") Equals Convert2String(_dd("ID"), "0") _
                                        Select FName = Convert2String(_fd("FName")).ToString(), MName = Convert2String(_fd("MName")).ToString(), LName = Convert2String(_fd("LName")).ToString(), DIN = Convert2String(_fd("DIN")).ToString(), PAN = Convert2String(_fd("PAN")).ToString(), Designation = Convert2String(_dd("Designation")).ToString(), ID = Convert2String(_fd("ID")).ToString()

            For Each _part As Object In questions
                ' Skips directors who are already in the current company or already in the grid
                ' from an earlier checked company, so the first checked company in list order
                ' supplies the row.
                If Not CheckDirector(_part.DIN, _part.PAN) Then
                    ' Column 2 shows the DIN when there is one, otherwise the PAN, and a director
                    ' with neither is not shown. Column 4 holds the source director ID and column
                    ' 5 the source company ID; the import later reads both hidden columns.
                    If (CStrFC(_part.DIN).Trim.Length > 0) Then
                        Dim Rowindex As Integer
                        Rowindex = gdv_dirDetails.Rows.Add
                        gdv_dirDetails.Rows(Rows).Cells(1).Value = Convert2String(GetFullName(_part.FName, _part.MName, _part.LName))
                        gdv_dirDetails.Rows(Rows).Cells(2).Value = Convert2String(_part.DIN)

                        gdv_dirDetails.Rows(Rows).Cells(3).Value = Convert2String(_part.Designation)
                        gdv_dirDetails.Rows(Rows).Cells(4).Value = Convert2String(_part.ID, "0")
                        gdv_dirDetails.Rows(Rows).Cells(5).Value = Val(lst_details.CheckedItems(i).SubItems(1).Text)

                        Rows = Rows + 1
                    ElseIf (CStrFC(_part.PAN).Trim.Length > 0) Then
                        Dim Rowindex As Integer
                        Rowindex = gdv_dirDetails.Rows.Add
                        gdv_dirDetails.Rows(Rows).Cells(1).Value = Convert2String(GetFullName(_part.FName, _part.MName, _part.LName))
                        gdv_dirDetails.Rows(Rows).Cells(2).Value = Convert2String(_part.PAN)

                        gdv_dirDetails.Rows(Rows).Cells(3).Value = Convert2String(_part.Designation)
                        gdv_dirDetails.Rows(Rows).Cells(4).Value = Convert2String(_part.ID, "0")
                        gdv_dirDetails.Rows(Rows).Cells(5).Value = Val(lst_details.CheckedItems(i).SubItems(1).Text)

                        Rows = Rows + 1
                    End If
                End If
            Next
        Next

        m_DirectorM = Nothing

    End Sub

    ''' <summary>
    ''' Fills column 3's combo with a blank first entry and then every designation. Designations
    ''' written by GetDirecotList come from the same table, so they match an item in this list.
    ''' </summary>
    Private Sub GridDirectorComboList()
        Dim col As DataGridViewComboBoxColumn = CType(gdv_dirDetails.Columns(3), DataGridViewComboBoxColumn)
        Dim intImagePos As Integer = col.Items.Add("")
        If m_DesigDs IsNot Nothing Then
            If m_DesigDs.Tables("DesignationMaster") IsNot Nothing Then
                Dim rws As DataRow
                For Each rws In m_DesigDs.Tables("DesignationMaster").Rows
                    col.Items.Add(Convert2String(rws("Designation")))
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Must run before any call to CheckDirector, because the duplicate check reads m_Dls.
    ''' </summary>
    Private Sub GetDirerctorDetail()
        m_DirectorM = New DirectorMaster
        m_Dls = m_DirectorM.GetDirectorList(CurrentCompanyID)
        m_DirectorM = Nothing
    End Sub

    ''' <summary>
    ''' Despite the parameter names, callers pass a DIN and a PAN. Returns True when the current
    ''' company already has a director with that DIN or PAN, or when a grid row's column 2 (DIN or
    ''' PAN) already equals either value.
    ''' </summary>
    Private Function CheckDirector(ByVal fname As String, ByVal lname As String) As Boolean
        Dim blnReturn As Boolean = False
        If m_Dls IsNot Nothing Then
            If m_Dls.Tables("DirectorMaster") IsNot Nothing Then

                Dim Rws As DataRow
                For Each Rws In m_Dls.Tables("DirectorMaster").Rows
                    If ((CStrFC(fname).Trim.Length > 0 AndAlso Convert2String(Rws("DIN")) = fname) Or (CStrFC(lname).Trim.Length > 0 AndAlso Convert2String(Rws("PAN")) = lname)) Then
                        blnReturn = True
                        Exit For
                    End If
                Next Rws
            End If
        End If
        If Not blnReturn Then
            Dim _gridRow As System.Windows.Forms.DataGridViewRow
            For Each _gridRow In gdv_dirDetails.Rows
                If (Convert2String(_gridRow.Cells(2).Value).ToString().Trim() = fname Or Convert2String(_gridRow.Cells(2).Value).ToString().Trim() = lname) Then
                    blnReturn = True
                    Exit For
                End If
            Next _gridRow

        End If
        Return blnReturn
    End Function

    ''' <summary>
    ''' Wired to Button2. Each press rebuilds the director list from scratch for the companies
    ''' checked at that moment.
    ''' </summary>
    Private Sub btnLoadList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        gdv_dirDetails.Rows.Clear()
        If lst_details.CheckedItems.Count > 0 Then
            GetDirecotList()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The designer sets KeyPreview, so Escape closes the form even while the list or grid has
    ''' focus.
    ''' </summary>
    Private Sub LoadAllCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Only ticks or clears the company check boxes; the director grid changes on the next load.
    ''' </summary>
    Private Sub CheckAllItem(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_all.CheckedChanged
        Dim itmList As ListViewItem
        If chk_all.Checked = True Then

            For Each itmList In lst_details.Items
                itmList.Checked = True
            Next
        Else
            For Each itmList In lst_details.Items
                itmList.Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Cancelling suppresses the grid's default error dialog, for example when a combo cell value
    ''' is not one of its items.
    ''' </summary>
    Private Sub gdv_dirDetails_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles gdv_dirDetails.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Commits a check-box click right away, so Cells(0).Value already holds the new tick state
    ''' when Import reads it, even if the cell still has focus.
    ''' </summary>
    Private Sub gdv_dirDetails_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdv_dirDetails.CurrentCellDirtyStateChanged
        If gdv_dirDetails.IsCurrentCellDirty Then
            gdv_dirDetails.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub btn_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Import.Click
        InsertNData()
    End Sub

    ''' <summary>
    ''' Shows the wait form and pumps messages so it paints before the long work starts. It then
    ''' queues checked directors company by company into m_DirectorM_I and saves them to
    ''' CurrentCompanyID with one Insert call.
    ''' </summary>
    Private Sub InsertNData()
        returnwait = New frm_wait()
        returnwait.Show()
        Application.DoEvents()
        m_DirectorM = New DirectorMaster
        ' Gives each source company ID once, taken from ticked rows that have a company ID. For
        ' example, ticked rows from companies 7, 7 and 9 give {7, 9}, so each company's details
        ' are fetched in one call.
        Dim AllCode As Object = (From _row As System.Windows.Forms.DataGridViewRow In gdv_dirDetails.Rows _
        Where _row.Cells(0).Value = True AndAlso Not _row.Cells(5).Value Is Nothing _
        Select _row.Cells(5).Value Distinct).ToArray()

        m_DirectorM_I = New DirectorMaster
        m_wtbo = BrasatiaException.BrasatiaException.getNewObject()
        m_importError = Nothing
        For Each item As Object In AllCode

            ' IDs that are 0 or less are skipped, which covers a failed Val of the company code.
            If Convert.ToInt32(item) > 0 Then
                AddDirectorsDetails(Convert.ToInt32(item))
            End If
        Next

        ' Both outcomes close and dispose the wait form before the message box, so the dialog is
        ' not hidden behind it.
        If m_importError Is Nothing AndAlso m_DirectorM_I.Insert(CurrentCompanyID, m_wtbo) Then
            returnwait.Close()
            Application.DoEvents()
            returnwait.Dispose()
            Application.DoEvents()
            MessageBox.Show("Import successfully completed.", MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            returnwait.Close()
            Application.DoEvents()
            returnwait.Dispose()
            Application.DoEvents()
            Dim dialoresult As DialogResult
            dialoresult = MessageBox.Show(If(m_importError IsNot Nothing, m_importError, m_wtbo.Message), MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Queues the ticked directors of one source company. It fetches their full records with one
    ''' Getdetaildir call and calls AddDirectorList and AddDirectorAddress on m_DirectorM_I for each
    ''' returned row.
    ''' </summary>
    Sub AddDirectorsDetails(ByVal intID As Integer)
        Dim directorDs As DataSet = Nothing
        Dim OrderQty As String = String.Empty
        ' Maps each source director ID (grid column 4, stored as text) to its grid row index, so
        ' the designation picked in the grid can be found again per returned director.
        Dim CodeRows As New Hashtable()
        Try
            Dim orderCode As List(Of System.Windows.Forms.DataGridViewRow)
            orderCode = (From _rws As System.Windows.Forms.DataGridViewRow In gdv_dirDetails.Rows _
                                Where CType(_rws.Cells(0).Value, Boolean) = True And CType(_rws.Cells(5).Value, Integer) = intID _
                                Select _rws).ToList()

            If Not orderCode Is Nothing Then
                For Each _rws As System.Windows.Forms.DataGridViewRow In orderCode
                    ' Builds a comma list of director IDs; for IDs 12 and 15 it becomes "12,15,",
                    ' and the Substring call below drops the last comma to give "12,15".
                    OrderQty = OrderQty & _rws.Cells(4).Value.ToString().Trim() & ","
                    If (Not CodeRows.Contains(_rws.Index)) Then
                        CodeRows.Add(_rws.Cells(4).Value, _rws.Index)
                    End If

                Next
            End If

            If OrderQty.Length > 0 Then
                m_DirectorM = New DirectorMaster
                directorDs = m_DirectorM.Getdetaildir(OrderQty.Substring(0, OrderQty.Length - 1), intID)
                m_DirectorM = Nothing

            End If
        Catch ex As Exception
            m_importError = ex.Message
        End Try
        If Not directorDs Is Nothing Then
            If Not directorDs.Tables("Director") Is Nothing Then
                For Each _Rws As DataRow In directorDs.Tables("Director").Rows
                    m_DirectorM_I.Data_DirectMaster.FName = CStrFC(_Rws("FName")).Trim()

                    m_DirectorM_I.Data_DirectMaster.MName = CStrFC(_Rws("MName")).Trim()
                    m_DirectorM_I.Data_DirectMaster.LName = CStrFC(_Rws("LName")).Trim()
                    m_DirectorM_I.Data_DirectMaster.DIN = CStrFC(_Rws("DIN")).Trim()
                    m_DirectorM_I.Data_DirectMaster.Flag_C3 = CStrFC(_Rws("Flag_C3")).Trim()
                    m_DirectorM_I.Data_DirectMaster.DOB = CStrFC(_Rws("DOB")).Trim()
                    m_DirectorM_I.Data_DirectMaster.Flag_C4 = CStrFC(_Rws("Flag_C4")).Trim()
                    m_DirectorM_I.Data_DirectMaster.PAN = CStrFC(_Rws("PAN")).Trim
                    m_DirectorM_I.Data_DirectMaster.PassPortNo = CStrFC(_Rws("PassPortNo")).Trim()
                    m_DirectorM_I.Data_DirectMaster.OcupationArea = CStrFC(_Rws("OcupationArea")).Trim()
                    m_DirectorM_I.Data_DirectMaster.DLNO = CStrFC(_Rws("DLNO")).Trim()
                    ' Keys in CodeRows are the text IDs written into column 4, so the lookup also
                    ' uses the text form of ID. The designation currently chosen in the grid, not
                    ' the source company's, decides DesignationID.
                    If CodeRows.Contains(Convert2String(_Rws("ID"), "0")) Then
                        m_DirectorM_I.Data_DirectMaster.DesignationID = fncDesigTypeId(CodeRows.Item(Convert2String(_Rws("ID"), "0")))
                    End If
                    m_DirectorM_I.Data_DirectMaster.Flag_N1 = CStrFC(_Rws("Flag_N1")).Trim()
                    m_DirectorM_I.Data_DirectMaster.Gender = CStrFC(_Rws("Gender")).Trim()
                    m_DirectorM_I.Data_DirectMaster.Flag_C1 = CStrFC(_Rws("Flag_C1")).Trim()
                    m_DirectorM_I.Data_DirectMaster.Flag_C2 = CStrFC(_Rws("Flag_C2")).Trim()
                    m_DirectorM_I.Data_DirectMaster.Flag_C3 = CStrFC(_Rws("Flag_C3")).Trim()
                    m_DirectorM_I.Data_DirectMaster.Flag_C4 = CStrFC(_Rws("Flag_C4")).Trim()
                    m_DirectorM_I.Data_DirectMaster.Flag_C5 = CStrFC(_Rws("Flag_C5")).Trim()
                    m_DirectorM_I.Data_DirectMaster.Flag_C6 = CStrFC(_Rws("Flag_C6")).Trim()
                    m_DirectorM_I.Data_DirectMaster.Flag_C7 = CStrFC(_Rws("Flag_C7")).Trim()
                    m_DirectorM_I.Data_DirectMaster.Flag_C8 = CStrFC(_Rws("Flag_C8")).Trim()
                    ' Queues the director before its address is filled in. AddDirectorAddress
                    ' below runs once per director row.
                    m_DirectorM_I.AddDirectorList()

                    If Not directorDs.Tables("Address") Is Nothing Then
                        Dim srcrow() As DataRow
                        ' Joins the director to its address through AddressID, using "0" when it
                        ' is null, and takes only the first matching Address row.
                        srcrow = directorDs.Tables("Address").Select("AddressID=" & Convert2String(_Rws("AddressID"), "0"))
                        If srcrow.Length > 0 Then
                            m_DirectorM_I.Data_AddressD.StateDetail = CStrFC(srcrow(0)("StateDetail")).Trim()
                            m_DirectorM_I.Data_AddressD.FlagC1 = CStrFC(srcrow(0)("FlagC1")).Trim()
                            m_DirectorM_I.Data_AddressD.City = CStrFC(srcrow(0)("City")).Trim()
                            m_DirectorM_I.Data_AddressD.Line1 = CStrFC(srcrow(0)("Line1")).Trim()
                            m_DirectorM_I.Data_AddressD.Line2 = CStrFC(srcrow(0)("Line2")).Trim()
                            m_DirectorM_I.Data_AddressD.CountryID = CStrFC(srcrow(0)("CountryID")).Trim()
                            m_DirectorM_I.Data_AddressD.email = CStrFC(srcrow(0)("email")).Trim()
                            m_DirectorM_I.Data_AddressD.Pin = CStrFC(srcrow(0)("Pin")).Trim()
                            m_DirectorM_I.Data_AddressD.Phone = CStrFC(srcrow(0)("Phone")).Trim()
                            m_DirectorM_I.Data_AddressD.PhoneCode = CStrFC(srcrow(0)("PhoneCode")).Trim()
                            m_DirectorM_I.Data_AddressD.Mobile = CStrFC(srcrow(0)("Mobile")).Trim()
                            m_DirectorM_I.Data_AddressD.FlagC2 = CStrFC(srcrow(0)("FlagC2")).Trim()
                            m_DirectorM_I.Data_AddressD.Fax = CStrFC(srcrow(0)("Fax")).Trim()
                            m_DirectorM_I.Data_AddressD.StateId = CStrFC(srcrow(0)("StateId")).Trim()
                            m_DirectorM_I.Data_AddressD.CountryID = CStrFC(srcrow(0)("CountryID")).Trim()
                            m_DirectorM_I.Data_AddressD.District = CStrFC(srcrow(0)("District")).Trim()
                        End If
                    End If

                    m_DirectorM_I.AddDirectorAddress()
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ticks or clears every director row at once by writing True or False straight into column 0,
    ''' which Import reads as the selection.
    ''' </summary>
    Private Sub CheckAllDirectorCheck(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_dir.CheckedChanged
        If chk_dir.Checked = True Then
            For Each _gridRow As DataGridViewRow In gdv_dirDetails.Rows
                _gridRow.Cells(0).Value = True
            Next
        Else
            For Each _gridRow As DataGridViewRow In gdv_dirDetails.Rows
                _gridRow.Cells(0).Value = False
            Next
        End If

    End Sub


End Class
