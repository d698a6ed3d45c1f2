Imports WebControl

''' <summary>
''' Edits, for one director, the list of other companies in which that director holds an interest,
''' kept as grid rows and handed back to the list form as entity objects. The caller must call
''' Sendoption first: it stores the ids and the passed entity list, fills the hidden director combo
''' from master data, loads stored rows, and offers a prefill from preload data only when no stored
''' rows were loaded. Get Details adds rows from a lookup by DIN, skipping CINs already in the grid.
''' Save validates the grid, turns rows into Form32_OthrEntities objects placed on the caller's row
''' Tag, and passes the IDs of deleted rows for removal. The grid handlers share CurrentRow and
''' CurrentCol to track the active cell.
''' </summary>
Public Class frm_Form32_IntrstInOthrEntities

    Private frmWait As frm_wait
    Dim Form32_OE_ID As Integer
    Dim rowNum As Integer
    Dim MainFormId As Integer
    Dim Form32_OE_Id_Deleted As Integer
    ''' <summary>
    ''' CurrentRow and CurrentCol are set by CellEnter and CellMouseClick and read by the
    ''' value-change, right-click and delete handlers; a header click leaves -1 in them.
    ''' </summary>
    Dim CurrentRow As Integer = 0
    Dim CurrentCol As Integer = 0
    Dim CmpSRNNo As String = ""
    Dim CmpRegNo As String = ""
    Dim CmpCIN As String = ""
    Dim objForm32_OE As W23ACBLL.Form32_BLL
    Dim dsCombobinding As New DataSet
    Dim HDoc As mshtml.HTMLDocument
    Public IsLoginSuccess As Boolean = False
    Dim Form32_OE As W23ACEntity.Form32_OthrEntities
    Dim SendOEList As ArrayList
    Dim arrList_DataOE As ArrayList
    Dim DirMasID As Integer
    Dim rwindex As Integer = 0
    Dim isdelete As Boolean = False
    Dim FormType As String = ""
    Dim FormYear As Integer = 0
    ''' <summary>
    ''' IDs, taken from hidden column 8, of rows deleted through the context menu; Fill_Save passes
    ''' them to the list form only when at least one exists.
    ''' </summary>
    Dim lst_oe As New ArrayList
    ''' <summary>
    ''' Stays True unless Fill32_OthrEntities loads at least one stored row, so the prefill prompt
    ''' only appears for a director with no saved entries.
    ''' </summary>
    Dim isPrefill As Boolean = True
    ''' <summary>
    ''' Filled by GetPreloadData and read by the parameterless btn_GetDetails_Click; only its
    ''' Form3Details table is used.
    ''' </summary>
    Dim dsPreloadData As DataSet


    ''' <summary>
    ''' Must run before the form is used, since every other method depends on the ids and list it
    ''' stores. Fill32_OthrEntities must run before the isPrefill test, because it is what clears
    ''' the flag.
    ''' </summary>
    Public Sub Sendoption(ByVal Form32_OE_ID As Integer, ByVal rowNum As Integer, ByVal MainFormId As Integer, ByVal DirName As String, ByVal DirDIN As String, ByVal DirMasID As Integer, ByVal arrList_DataOE As ArrayList, ByVal FrmType As String, ByVal FYear As Integer)
        Me.Form32_OE_ID = Form32_OE_ID
        Me.rowNum = rowNum
        Me.MainFormId = MainFormId
        Me.DirMasID = DirMasID
        Me.arrList_DataOE = arrList_DataOE
        Me.FormType = FrmType
        Me.FormYear = FYear

        txt_NameOfDir.Text = DirName
        txt_DIN.Text = DirDIN
        FillCombo()
        Fill32_OthrEntities()
        If isPrefill Then
            GetPreloadData(DirMasID)
            If Not dsPreloadData Is Nothing Then
                If Not dsPreloadData.Tables("Form3Details") Is Nothing Then
                    If dsPreloadData.Tables("Form3Details").Rows.Count > 0 Then
                        ' The prefill is offered only when Form3Details has at least one row;
                        ' answering No leaves the grid empty.
                        If MessageBox.Show("Do you want to Prefill Company Data from IINC-4 Form", Msg_Caption, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                            btn_GetDetails_Click()
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Replaces dsPreloadData on each call; the lookup is keyed by MainFormId, so Sendoption must
    ''' have stored it first.
    ''' </summary>
    Private Sub GetPreloadData(ByVal dirId As Integer)
        Dim objPreloader As New W23ACBLL.FormNoINC_BLL
        dsPreloadData = objPreloader.GetFrom_Adddetails(MainFormId, dirId)
        objPreloader = Nothing
    End Sub

    ''' <summary>
    ''' Writes each result into the grid row that Rows.Add returns for it; it runs only when no
    ''' stored rows were loaded. CIN goes to cell 1, ENTITY to 2,
    ''' DESIGNATION to 3, SHAREHOLDING to 4, CHANGE_WITHIN_ENTITY to 5 and OTHERS to 6, each passed
    ''' through CommonFun.Decrypt.
    ''' </summary>
    Private Sub btn_GetDetails_Click()
        If Not dsPreloadData Is Nothing Then
            If Not dsPreloadData.Tables("Form3Details") Is Nothing Then
                If dsPreloadData.Tables("Form3Details").Rows.Count > 0 Then
                    Dim rowIndex As Integer = 0
                    Dim dtr_Row As DataRow

                    For Each dtr_Row In dsPreloadData.Tables("Form3Details").Rows
                        Dim i As Integer = grd_InterestDetails.Rows.Add()
                        rowIndex = i
                        grd_InterestDetails.Rows(rowIndex).Cells(1).Value = CommonFun.Decrypt(dtr_Row("CIN"), StrConvEncKey)
                        grd_InterestDetails.Rows(rowIndex).Cells(2).Value = CommonFun.Decrypt(dtr_Row("ENTITY"), StrConvEncKey)
                        grd_InterestDetails.Rows(rowIndex).Cells(3).Value = CommonFun.Decrypt(dtr_Row("DESIGNATION"), StrConvEncKey)
                        grd_InterestDetails.Rows(rowIndex).Cells(4).Value = CommonFun.Decrypt(dtr_Row("SHAREHOLDING"), StrConvEncKey)
                        grd_InterestDetails.Rows(rowIndex).Cells(5).Value = CommonFun.Decrypt(dtr_Row("CHANGE_WITHIN_ENTITY"), StrConvEncKey)
                        grd_InterestDetails.Rows(rowIndex).Cells(6).Value = CommonFun.Decrypt(dtr_Row("OTHERS"), StrConvEncKey)
                        rowIndex += 1
                    Next
                End If
            End If
        End If
    End Sub

    Private Sub FillCombo()

        objForm32_OE = New W23ACBLL.Form32_BLL
        ' The status argument is read from FORM32_MAIN.FORM32_STATUS for the row whose FORM32_ID
        ' equals MainFormId.
        dsCombobinding = objForm32_OE.GetMasterdata(MainFormId, CommonFun.GetValueFromTable(sqlDB, "FORM32_MAIN", "FORM32_STATUS", "FORM32_ID", MainFormId))
        objForm32_OE = Nothing

        If Not dsCombobinding Is Nothing Then
            If Not dsCombobinding.Tables("MstData") Is Nothing Then
                If dsCombobinding.Tables("MstData").Rows.Count > 0 Then
                    ' Only the first MstData row supplies the company values; an empty or missing
                    ' table leaves CmpSRNNo and CmpCIN as empty strings.
                    CmpSRNNo = CommonFun.Decrypt(dsCombobinding.Tables("MstData").Rows(0)(enumRetDetail.CORP_ID), StrConvEncKey).Trim
                    CmpCIN = CommonFun.Decrypt(dsCombobinding.Tables("MstData").Rows(0)(enumRetDetail.CORP_CIN), StrConvEncKey).Trim
                End If
            End If
        End If

        ' Items and ItemData are cleared and then appended in step, so index n of ItemData holds
        ' the DIN for the name at index n.
        cmb_NameOfDir.Items.Clear()
        cmb_NameOfDir.ItemData.Clear()
        If Not dsCombobinding Is Nothing Then
            If Not dsCombobinding.Tables("Directors") Is Nothing Then
                For Each dtr_row As DataRow In dsCombobinding.Tables("Directors").Rows
                    cmb_NameOfDir.Items.Add(StrConv(fnMakeMixNamewithDInSrno(CommonFun.Decrypt(dtr_row(enuReadMstData.DirFirstName), StrConvEncKey),
                                                                             CommonFun.Decrypt(dtr_row(enuReadMstData.DirMiddleName), StrConvEncKey), CommonFun.Decrypt(dtr_row(enuReadMstData.DirLastName), StrConvEncKey)),
                                                                             VbStrConv.ProperCase))
                    cmb_NameOfDir.ItemData.Add(CommonFun.Decrypt(dtr_row(enuReadMstData.DirDIN), StrConvEncKey))
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Joins the non-blank parts with single spaces, e.g. ("A", "", "C") gives "A C". The tests
    ''' trim but the appended parts are not trimmed, and a blank last name leaves a trailing space:
    ''' ("A", "B", "") gives "A B ".
    ''' </summary>
    Private Function fnMakeMixNamewithDInSrno(ByVal srFirName As String, ByVal srMidName As String, ByVal srLastName As String) As String
        fnMakeMixNamewithDInSrno = ""
        If srFirName.Trim.Length > 0 Then
            fnMakeMixNamewithDInSrno = srFirName & " "
        End If
        If srMidName.Trim.Length > 0 Then
            fnMakeMixNamewithDInSrno = fnMakeMixNamewithDInSrno & srMidName & " "
        End If
        If srLastName.Trim.Length > 0 Then
            fnMakeMixNamewithDInSrno = fnMakeMixNamewithDInSrno & srLastName
        End If
    End Function

    Private Sub frm_Form32_IntrstInOthrEntities_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Looks up the director's companies by the DIN in txt_DIN and appends one row per result whose
    ''' CIN_FCRN is not already in column 1 of any grid row, filling only the CIN and company name
    ''' cells. The comparison uses the cell value as it stands, with no CommonFun.Decrypt, unlike
    ''' the checks in validation.
    ''' </summary>
    Private Sub btn_GetDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GetDetails.Click


        Try
            frmWait = New frm_wait
            frmWait.Show()
            Application.DoEvents()

            Dim objdp As New CompanyPrefill
            Dim arrdirlist As List(Of Cls_DirectoryPrefil) = objdp.GetDirectorPrefil(txt_DIN.Text)

            Dim rowIndex As Integer = grd_InterestDetails.Rows.Count

            ' Row adding is on only while this method runs and is turned off again after the Try
            ' block, whether or not the lookup threw.
            grd_InterestDetails.AllowUserToAddRows = True
            Dim HasFilled = False
            For Each dirlist As Cls_DirectoryPrefil In arrdirlist
                HasFilled = False
                For Each dgr As DataGridViewRow In grd_InterestDetails.Rows
                    If dgr.Cells(1).Value = dirlist.CIN_FCRN Then
                        HasFilled = True
                    End If
                Next
                If Not HasFilled Then
                    rowIndex = grd_InterestDetails.Rows.Add()
                    grd_InterestDetails.Rows(rowIndex).Cells(1).Value = dirlist.CIN_FCRN
                    grd_InterestDetails.Rows(rowIndex).Cells(2).Value = dirlist.Company_Name
                End If
            Next

            frmWait.Dispose()
            Application.DoEvents()
        Catch ex As Exception
            ' On failure the wait form is still disposed before the message shows, so it does not
            ' stay open behind the error.
            frmWait.Dispose()
            Application.DoEvents()
            MsgBox(ex.Message)
        End Try
        grd_InterestDetails.AllowUserToAddRows = False

    End Sub

    'To change other company through popup
    Private Sub grd_InterestDetails_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd_InterestDetails.CellEnter
        CurrentRow = e.RowIndex
        CurrentCol = e.ColumnIndex
    End Sub

    Private Sub grd_InterestDetails_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grd_InterestDetails.CellMouseClick
        If (e.RowIndex < 0) = False And (e.ColumnIndex < 0) = False Then
            grd_InterestDetails.Rows(e.RowIndex).Selected = True
            grd_InterestDetails.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
        End If
        CurrentRow = e.RowIndex
        CurrentCol = e.ColumnIndex
    End Sub

    ''' <summary>
    ''' Committing on every dirty change makes a check box click raise CellValueChanged at once
    ''' instead of when the cell is left, which the single-check logic in CellValueChanged relies
    ''' on.
    ''' </summary>
    Private Sub grd_InterestDetails_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd_InterestDetails.CurrentCellDirtyStateChanged
        If grd_InterestDetails.IsCurrentCellDirty Then
            Dim sSucceeded As Boolean
            sSucceeded = grd_InterestDetails.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Handling this event keeps the grid from showing its default error dialog for bad cell
    ''' values.
    ''' </summary>
    Private Sub grd_InterestDetails_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grd_InterestDetails.DataError
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' The grid reuses its editing control between cells, so the key handler is removed before
    ''' being added to keep it attached only once. A control that is not a TextBox makes the cast
    ''' throw, and the empty Catch skips it.
    ''' </summary>
    Private Sub grd_InterestDetails_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grd_InterestDetails.EditingControlShowing
        Try
            Dim txt_Amount As TextBox = CType(e.Control, TextBox)
            RemoveHandler txt_Amount.KeyPress, AddressOf Me.numbertext_keypress
            AddHandler txt_Amount.KeyPress, AddressOf Me.numbertext_keypress
        Catch ex As Exception

        End Try


        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
            Dim ComboBoxmaster As DataGridViewComboBoxEditingControl = CType(e.Control, DataGridViewComboBoxEditingControl)
            If Not ComboBoxmaster Is Nothing Then
                ComboBoxmaster.DropDownStyle = ComboBoxStyle.DropDownList
            End If
        End If
    End Sub

    ''' <summary>
    ''' Filters keys only in columns 4 and 5: digits, backspace (ChrW(8)), '.' and '-' pass, so
    ''' typing "12.5" works while a letter is swallowed. Other columns accept every key.
    ''' </summary>
    Private Sub numbertext_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Me.grd_InterestDetails.CurrentCell.ColumnIndex = 4 Or Me.grd_InterestDetails.CurrentCell.ColumnIndex = 5 Then
            If IsNumeric(e.KeyChar.ToString()) Or e.KeyChar = ChrW(8) Or CStr(e.KeyChar) = "." Or CStr(e.KeyChar) = "-" Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Uses the row from the last CellEnter or CellMouseClick rather than the click point, so the
    ''' menu acts on that row; a -1 from a header click shows nothing.
    ''' </summary>
    Private Sub grd_InterestDetails_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd_InterestDetails.MouseClick
        If CurrentRow > -1 Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                grd_InterestDetails.Rows(CurrentRow).Selected = True
                Me.ContextMenuStrip1.Show(Me.grd_InterestDetails, e.Location)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saving happens only when validation returns True; on a failure the form stays open with the
    ''' offending cell coloured red.
    ''' </summary>
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        UpdateScreentoEntity()
        If Validate_form32_OthrEntities() Then
            Save32_OthrEntities()
        End If
    End Sub

    Private Sub UpdateScreentoEntity()
    End Sub


    ''' <summary>
    ''' Checks rows from index 1 up and stops at the first failure, showing a message, colouring
    ''' that cell red and returning False. rows counts rows whose column 0 check box is ticked, so
    ''' its check fires at the second ticked row and marks column 0 of that row.
    ''' </summary>
    Private Function Validate_form32_OthrEntities() As Boolean
        Validate_form32_OthrEntities = False

        Dim rows As Integer = 0
        For i As Integer = 1 To grd_InterestDetails.Rows.Count - 1
            If grd_InterestDetails.Item(0, i).Value = True Then rows = rows + 1
            If rows = 2 Then
                MessageBox.Show("All Row Flag True", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                grd_InterestDetails.Item(0, i).Style.BackColor = Color.Red
                grd_InterestDetails.Focus()
                Exit Function
            End If


            If CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(1).Value, StrConvEncKey).ToString.Trim.Length = 0 Then
                MessageBox.Show("Please enter proper CIN/FCRN", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                grd_InterestDetails.Rows(i).Cells(1).Style.BackColor = Color.Red
                grd_InterestDetails.Focus()
                Exit Function
            End If


            ' The company name may be empty, but a non-empty name must have at least 5 characters
            ' after trimming: "ABCD" fails and "ABCDE" passes.
            If CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(2).Value, StrConvEncKey).ToString.Trim.Length > 0 And CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(2).Value, StrConvEncKey).ToString.Trim.Length < 5 Then
                MessageBox.Show("Name of the Company is less than 5 char", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                grd_InterestDetails.Rows(i).Cells(2).Style.BackColor = Color.Red
                grd_InterestDetails.Focus()
                Exit Function
            End If

            If CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(3).Value, StrConvEncKey).ToString.Trim.Length = 0 Then
                MessageBox.Show("Please enter Designation of the Director in Other Company", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                grd_InterestDetails.Rows(i).Cells(3).Style.BackColor = Color.Red
                grd_InterestDetails.Focus()
                Exit Function
            End If

            If CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(4).Value, StrConvEncKey).ToString.Trim.Length = 0 Then
                MessageBox.Show("Please enter  valid Shareholding in number of shares as a proportion of the total shareholding ", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                grd_InterestDetails.Rows(i).Cells(4).Style.BackColor = Color.Red
                grd_InterestDetails.Focus()
                Exit Function
            End If

            If CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(5).Value, StrConvEncKey).ToString.Trim.Length = 0 Then
                MessageBox.Show("Please enter Interest held (as a %)", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                grd_InterestDetails.Rows(i).Cells(5).Style.BackColor = Color.Red
                grd_InterestDetails.Focus()
                Exit Function
            End If

            If Not CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(5).Value, StrConvEncKey) Is Nothing Then
                If CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(5).Value, StrConvEncKey).ToString.Trim.Length > 0 Then
                    ' The percentage text must be numeric and is converted to a number: "150"
                    ' and "1..2" fail and "100" passes.
                    If Not IsNumeric(CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(5).Value, StrConvEncKey)) OrElse CDbl(CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(5).Value, StrConvEncKey)) > 100 Then
                        MessageBox.Show("Please Enter Valid Change within the Companies (as a percentage)", Msg_Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        grd_InterestDetails.Rows(i).Cells(5).Style.BackColor = Color.Red
                        grd_InterestDetails.Focus()
                        Exit Function
                    End If

                End If
            End If
        Next
        ' The function value is still False here, so reaching this line returns True.
        Return Not Validate_form32_OthrEntities
    End Function

    ''' <summary>
    ''' Fill_Save runs before Close so the grid is still populated when it is read; the caller's
    ''' grid gets focus after the wait form is gone.
    ''' </summary>
    Private Sub Save32_OthrEntities()
        frmWait = New frm_wait
        frmWait.Show()
        Application.DoEvents()

        Fill_Save()
        Me.Close()

        frmWait.Close()
        frmWait.Dispose()
        Application.DoEvents()

        frm_Form32_LstEntt.Details_32_LstEntt.Focus()
    End Sub

    ''' <summary>
    ''' Builds one Form32_OthrEntities per row from index 1 upward and puts the list in the Tag of
    ''' row rowNum on the list form's grid, replacing what was there. Cells 8 and 9 carry the stored
    ''' ID and FlagC2 back, while the ShowInPDF cell in column 7 is not read.
    ''' </summary>
    Private Sub Fill_Save()
        SendOEList = New ArrayList
        For i As Integer = 1 To grd_InterestDetails.Rows.Count - 1
            Form32_OE = New W23ACEntity.Form32_OthrEntities
            Form32_OE.CIN = CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(1).Value, StrConvEncKey)
            Form32_OE.NameOfCmpny = CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(2).Value, StrConvEncKey)
            Form32_OE.Designation = CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(3).Value, StrConvEncKey)
            Form32_OE.Shareholding = CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(4).Value, StrConvEncKey)
            Form32_OE.Amt = CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(5).Value, StrConvEncKey)
            Form32_OE.Others = CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(6).Value, StrConvEncKey)
            ' The column 0 check box becomes the chk_Yes2 or chk_No2 marker, the same pair that
            ' Fill32_OthrEntities maps back to the check box.
            If grd_InterestDetails.Item(0, i).Value = True Then
                Form32_OE.ChkBox2 = "chk_Yes2" 'Code for Repeat data if = Yes
            Else
                Form32_OE.ChkBox2 = "chk_No2" ''Code for Repeat data if = No
            End If

            ' FlagC1 is built from the loop index, so it follows the row's current position in the
            ' grid rather than any stored value.
            Form32_OE.FlagC1 = "c2" & CommonFun.Decrypt(i, StrConvEncKey)
            Form32_OE.ID = CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(8).Value, StrConvEncKey)
            Form32_OE.FlagC2 = CommonFun.Decrypt(grd_InterestDetails.Rows(i).Cells(9).Value, StrConvEncKey)
            Form32_OE.FrmType = FormType
            Form32_OE.FYear = FormYear
            SendOEList.Add(Form32_OE)


        Next
        frm_Form32_LstEntt.Details_32_LstEntt.Rows(rowNum).Tag = SendOEList
        SendOEList = Nothing
        ' The deleted IDs go to OE_delData only after the new list is on the Tag; an empty lst_oe
        ' skips the call.
        If lst_oe.Count > 0 Then
            Dim BooleanVal = frm_Form32_LstEntt.OE_delData(lst_oe)
        End If


    End Sub

    ''' <summary>
    ''' Loads the list passed to Sendoption into the grid, one row per object in list order, mapping
    ''' fields to cells 1 to 6, 8 and 9 after CommonFun.Decrypt. Any loaded object clears isPrefill,
    ''' which suppresses the prefill prompt in Sendoption.
    ''' </summary>
    Private Sub Fill32_OthrEntities()
        If Not Me.arrList_DataOE Is Nothing Then

            Dim rowindex As Integer = 0
            Dim objt As W23ACEntity.Form32_OthrEntities

            For Each objt In Me.arrList_DataOE
                Dim row As New DataGridViewRow()
                rowindex = grd_InterestDetails.Rows.Add(row)
                If rowindex.ToString.Trim.Length > 0 Then
                    isPrefill = False
                    grd_InterestDetails.Rows(rowindex).Cells(1).Value = CommonFun.Decrypt(objt.CIN, StrConvEncKey)
                    grd_InterestDetails.Rows(rowindex).Cells(2).Value = CommonFun.Decrypt(objt.NameOfCmpny, StrConvEncKey)
                    grd_InterestDetails.Rows(rowindex).Cells(3).Value = CommonFun.Decrypt(objt.Designation, StrConvEncKey)
                    grd_InterestDetails.Rows(rowindex).Cells(4).Value = CommonFun.Decrypt(objt.Shareholding, StrConvEncKey)
                    grd_InterestDetails.Rows(rowindex).Cells(5).Value = CommonFun.Decrypt(objt.Amt, StrConvEncKey)
                    grd_InterestDetails.Rows(rowindex).Cells(6).Value = CommonFun.Decrypt(objt.Others, StrConvEncKey)

                    ' A ChkBox2 value that matches neither marker leaves the check box cell unset.
                    If CommonFun.Decrypt(objt.ChkBox2, StrConvEncKey) = "chk_Yes2" Then
                        grd_InterestDetails.Item(0, rowindex).Value = True
                    ElseIf CommonFun.Decrypt(objt.ChkBox2, StrConvEncKey) = "chk_No2" Then
                        grd_InterestDetails.Item(0, rowindex).Value = False
                    End If

                    grd_InterestDetails.Rows(rowindex).Cells(8).Value = CommonFun.Decrypt(objt.ID, StrConvEncKey)
                    grd_InterestDetails.Rows(rowindex).Cells(9).Value = CommonFun.Decrypt(objt.FlagC2, StrConvEncKey)
                End If
                rowindex = rowindex + 1
            Next
        End If

    End Sub

    ''' <summary>
    ''' When the check box in column 0 of CurrentRow becomes True, every other row from index 1 up
    ''' is cleared, so at most one of those rows stays checked. It then removes the red mark left by
    ''' validation: a checked box turns white, and any other cell turns white once it is no longer
    ''' empty.
    ''' </summary>
    Private Sub grd_InterestDetails_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd_InterestDetails.CellValueChanged

        If CurrentCol = 0 AndAlso (CurrentRow < 0) = False Then
            If grd_InterestDetails.Item(0, CurrentRow).Value = True Then
                For intcntr As Integer = 1 To grd_InterestDetails.Rows.Count - 1
                    If intcntr <> CurrentRow Then
                        grd_InterestDetails.Item(0, intcntr).Value = False
                    End If
                Next
            End If
        End If

        If grd_InterestDetails.Rows.Count > 1 And (CurrentRow < 0) = False Then
            If CurrentCol = 0 Then
                If grd_InterestDetails.Item(0, CurrentRow).Value = True Then grd_InterestDetails.Item(0, CurrentRow).Style.BackColor = Color.White

            Else
                ' An empty cell keeps its red mark, so an edit that clears a required value stays
                ' flagged.
                If grd_InterestDetails.Rows(CurrentRow).Cells(CurrentCol).Value = "" Then
                    Exit Sub
                End If
                grd_InterestDetails.Rows(CurrentRow).Cells(CurrentCol).Style.BackColor = Color.White
            End If
        End If

    End Sub

    ''' <summary>
    ''' The row's ID is recorded before the row is removed so Fill_Save can report it as deleted.
    ''' The row leaves the grid at once, but the list form is told only when Save runs Fill_Save.
    ''' </summary>
    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        lst_oe.Add(CommonFun.Decrypt(grd_InterestDetails.Rows(CurrentRow).Cells(8).Value, StrConvEncKey))
        grd_InterestDetails.Rows.RemoveAt(CurrentRow)
    End Sub
End Class
