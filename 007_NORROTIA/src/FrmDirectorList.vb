Imports Brasatia.Web.WebUtil23AC
Imports BrasatiaException
Imports W23ACEntity
Imports W23ACBLL
Imports WebControlCS


''' <summary>
''' Shared state: FillDesignation loads dsDesId and dsCIN__DirList, the fetch reads both to build
''' rows, and the save reads each row's Tag and designation cell back; SendOption must therefore run
''' before Get Signatories or Save.
''' </summary>
Public Class FrmDirectorList
#Region " Declarations "
    Dim objfrm_wait As frm_wait
    Dim MyException As BrasatiaException.BrasatiaException
    Dim objDesgMas As DesignationMaster
    ''' <summary>
    ''' Created fresh in FillDesignation and InsertDirector; the save collects every director into
    ''' one instance and commits them with a single Insert call.
    ''' </summary>
    Dim DrMaster As DirectorMaster
    ''' <summary>
    ''' Designation table, used to fill the combo column, to check fetched designations and to map a
    ''' code to its numeric id.
    ''' </summary>
    Dim dsDesId As DataSet
    Dim strDIN As String
    ''' <summary>
    ''' Directors already on file for strCorNo; the fetch matches each signatory against its
    ''' DirectorList table.
    ''' </summary>
    Dim dsCIN__DirList As DataSet
    Dim objList_DirectorInfo As List(Of Cls_SignatoriesPrefil)
#End Region

    ''' <summary>
    ''' Entry point called with the company's registration number; it also loads the designation
    ''' list and the on-file directors that the fetch relies on.
    ''' </summary>
    Public Sub SendOption(ByVal CompCin As String)
        txt_CIN.Text = CompCin
        Me.Refresh()
        ' Index 4 is the Designation combo column, the fifth column added to the grid.
        FillDesignation(gdv_DirList.Columns.Item(4))
    End Sub

    Private Sub txt_CIN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Verify.Click
        If txt_CIN.Text.Trim.Length > 0 Then

            gdv_DirList.Rows.Clear()

            objfrm_wait = New frm_wait
            objfrm_wait.Show()
            Application.DoEvents()

            Try
                Dim MyBird As Cls_SignatoriesPrefil
                Dim drCount As Integer
                Dim dr() As DataRow

                objList_DirectorInfo = New List(Of Cls_SignatoriesPrefil)
                Dim MyCompanyPrefill As CompanyPrefill
                MyCompanyPrefill = New CompanyPrefill
                objList_DirectorInfo = MyCompanyPrefill.GetSignatoryByCINPrefil(txt_CIN.Text.Trim)
                drCount = 0
                gdv_DirList.Rows.Clear()
                ' A failure on any signatory jumps to the empty Catch, so rows added before it
                ' stay in the grid and the rest are skipped.
                For Each MyBird In objList_DirectorInfo

                    ' rowID and drCount stay equal because the grid was cleared and exactly one
                    ' row is added per signatory.
                    Dim rowID As Integer = gdv_DirList.Rows.Add
                    ' The key is DIN_DPIN_PAN, falling back to Pan_No when that is blank; the same
                    ' key goes into column 1, where GetDesigCode later finds the row.
                    If CStr(MyBird.DIN_DPIN_PAN).Trim = "" Then
                        dr = dsCIN__DirList.Tables("DirectorList").Select("DIN_DPIN_PAN='" & MyBird.Pan_No & "'")
                    Else
                        dr = dsCIN__DirList.Tables("DirectorList").Select("DIN_DPIN_PAN='" & MyBird.DIN_DPIN_PAN & "'")
                    End If
                    ' A signatory already on file is ticked, locked and shaded pink; a new one is
                    ' left unticked and shaded green.
                    If dr.Length > 0 Then
                        gdv_DirList.Rows(drCount).Cells(0).Value = True
                        gdv_DirList.Rows(drCount).Cells(6).Value = "DIN already registered″"
                        gdv_DirList.Rows(drCount).Cells(0).ReadOnly = True
                        gdv_DirList.Rows(drCount).DefaultCellStyle.BackColor = Color.LightPink
                    Else
                        gdv_DirList.Rows(drCount).Cells(0).Value = False
                        gdv_DirList.Rows(drCount).Cells(6).Value = "New Signatory perform insert operation"
                        gdv_DirList.Rows(drCount).DefaultCellStyle.BackColor = Color.Green
                    End If
                    ' The Tag keeps the full prefill object, so the save reads fields such as the
                    ' address parts, father's name and birth date that are not shown in the grid.
                    gdv_DirList.Rows(drCount).Tag = (MyBird)

                    If CStr(MyBird.DIN_DPIN_PAN).Trim = "" Then
                        gdv_DirList.Rows(drCount).Cells(1).Value = CStr(MyBird.Pan_No).Trim()
                    Else
                        gdv_DirList.Rows(drCount).Cells(1).Value = CStr(MyBird.DIN_DPIN_PAN).Trim()
                    End If


                    gdv_DirList.Rows(drCount).Cells(2).Value = CStr(MyBird.First_Name & " " & MyBird.Middle_Name & " " & MyBird.Last_Name).Trim()
                    gdv_DirList.Rows(drCount).Cells(3).Value = CStr(MyBird.Present_Residential_Address).Trim
                    ' When the designation table is missing, the cell stays empty; such rows pass
                    ' IsSelected and save with designation id 0.
                    If Not dsDesId Is Nothing Then
                        If Not dsDesId.Tables("DesignatationAuthorisedSignatures") Is Nothing Then
                            Dim drDesid() As DataRow = dsDesId.Tables("DesignatationAuthorisedSignatures").Select("Designation_Code ='" & CStr(MyBird.Designation).Trim & "'")

                            If drDesid.Length > 0 Then
                                ' The fetched code is shown only if it is one of the combo's
                                ' items; otherwise the placeholder forces the user to choose
                                ' before saving.
                                gdv_DirList.Rows(drCount).Cells(4).Value = CStr(MyBird.Designation).Trim
                            Else
                                gdv_DirList.Rows(drCount).Cells(4).Value = "Signatory Contact Designation"
                            End If
                        End If
                    End If

                    gdv_DirList.Rows(drCount).Cells(5).Value = MyBird.Date_of_Appointment
                    gdv_DirList.Rows(drCount).Cells(6).Value = MyBird.Whether_DSC_Registered
                    gdv_DirList.Rows(drCount).Cells(7).Value = MyBird.Expiry_Date_of_DSC
                    drCount += 1

                Next
            Catch ex As Exception
            End Try

            objfrm_wait.Close()
            System.Windows.Forms.Application.DoEvents()

        Else
            MessageBox.Show("Attached DIN/PAN cannot be empty.", strMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The combo always starts with the placeholder text, followed by each trimmed
    ''' Designation_Code, so fetched codes and the placeholder are both valid cell values.
    ''' </summary>
    Private Sub FillDesignation(ByRef dgvCmbDes As DataGridViewComboBoxColumn)
        objDesgMas = New DesignationMaster
        dsDesId = objDesgMas.GetDesigList()
        objDesgMas = Nothing

        dgvCmbDes.Items.Clear()
        dgvCmbDes.Items.Add("Signatory Contact Designation")
        If dsDesId IsNot Nothing Then
            If dsDesId.Tables("DesignatationAuthorisedSignatures") IsNot Nothing Then

                For Each dr As DataRow In dsDesId.Tables("DesignatationAuthorisedSignatures").Rows
                    dgvCmbDes.Items.Add(CStr(dr("Designation_Code")).Trim)
                Next
            End If
        End If
        
        MyException = BrasatiaException.BrasatiaException.getNewObject
        DrMaster = New DirectorMaster
        ' Loaded here, not in the fetch, so the on-file list reflects strCorNo at the time
        ' SendOption runs.
        dsCIN__DirList = DrMaster.GetDirectorList(strCorNo)
        DrMaster = Nothing

    End Sub

    ''' <summary>
    ''' Maps a designation code to its numeric id by stripping the text ID from DesignationId, so
    ''' ID12 becomes 12. Returns 0 when the code or the table is missing.
    ''' </summary>
    Private Function GetDesignation(ByVal strDcode As String) As Integer
        Dim DesID As Integer = 0
        Dim MyDrBird() As DataRow

        If dsDesId IsNot Nothing Then
            If dsDesId.Tables("DesignatationAuthorisedSignatures") IsNot Nothing Then
                MyDrBird = dsDesId.Tables("DesignatationAuthorisedSignatures").Select("Designation_Code='" & strDcode.Trim & "'")
                If MyDrBird.Length > 0 Then
                    DesID = CInt(CStr(MyDrBird(0).Item("DesignationId")).Replace("ID", ""))
                End If
            End If
        End If
        Return DesID

    End Function

    Private Sub FrmDirectorList_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' The designer starts the form minimized; it is restored here once loading is done.
        Me.WindowState = FormWindowState.Normal

    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Close.Click
        Close()
    End Sub

    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Save.Click
        If IsSelected() Then

            ' The wait form stays open through InsertDirector, which closes and disposes it on
            ' every path.
            objfrm_wait = New frm_wait
            objfrm_wait.Show()
            System.Windows.Forms.Application.DoEvents()
            InsertDirector()
        End If
    End Sub

    Private Sub InsertDirector()

        Dim CheckMSG As Boolean = False
        Dim FlgDataInsert As Boolean = False
        MyException = BrasatiaException.BrasatiaException.getNewObject
        DrMaster = New DirectorMaster

        ' Every row whose Select cell holds True is staged with AddDirectorList and
        ' AddDirectorAddress; nothing reaches the database until Insert runs after the loop.
        For Each RowBird As DataGridViewRow In gdv_DirList.Rows
            If RowBird.Cells(0).Value = True Then
                Dim MyBird As Cls_SignatoriesPrefil = CType(RowBird.Tag, Cls_SignatoriesPrefil)

                If MyBird IsNot Nothing Then
                    FlgDataInsert = True

                    DrMaster.Data_DirectMaster.DIN = CStr(MyBird.DIN_DPIN_PAN)

                    If CStr(MyBird.DIN_DPIN_PAN).Trim.Length > 0 Then
                        ' The designation comes from the grid, not the prefill object: the key
                        ' finds the row in column 1, and its combo text is mapped to an id, so the
                        ' user's choice is what gets saved.
                        DrMaster.Data_DirectMaster.DesignationID = GetDesignation(GetDesigCode(CStr(MyBird.DIN_DPIN_PAN)))
                    Else
                        DrMaster.Data_DirectMaster.DesignationID = GetDesignation(GetDesigCode(CStr(MyBird.Pan_No)))
                    End If
                    Try
                        ' Appointment dates in 2008 or earlier leave Flag_N1 unset, and a
                        ' conversion error is swallowed with the same result.
                        If MyBird.Date_of_Appointment.Year > 2008 Then
                            DrMaster.Data_DirectMaster.Flag_N1 = Convert.ToInt32(UtilHelper.DateToNumber(MyBird.Date_of_Appointment.Date))
                        End If
                    Catch ex As Exception
                    End Try
                    DrMaster.Data_DirectMaster.FName = CStr(MyBird.First_Name)
                    DrMaster.Data_DirectMaster.MName = CStr(MyBird.Middle_Name)
                    DrMaster.Data_DirectMaster.LName = CStr(MyBird.Last_Name)
                    ' The father's first, middle and last names are joined with single spaces, so
                    ' a missing middle name leaves a double space.
                    DrMaster.Data_DirectMaster.Flag_C3 = CStr(MyBird.Fa_First_Name) & " " & CStr(MyBird.Fa_Middle_Name) & " " & CStr(MyBird.Fa_Last_Name)
                    DrMaster.Data_AddressD.City = CStr(MyBird.CIty)
                    DrMaster.Data_AddressD.Line1 = CStr(MyBird.AddLine1)
                    DrMaster.Data_AddressD.Line2 = CStr(MyBird.AddLine2)
                    DrMaster.Data_AddressD.StateId = CInt(GetStateCode(CStr(MyBird.State)))
                    DrMaster.Data_AddressD.District = CStr(GetDistrictCode(CStr(MyBird.District)))
                    DrMaster.Data_AddressD.CountryID = CInt(GetCountryCode(CStr(MyBird.Country)))
                    ' The comparison is exact and case-sensitive; any other country text leaves
                    ' FlagC1 unset.
                    If CStr(MyBird.Country) = "INDIA" Then
                        DrMaster.Data_AddressD.FlagC1 = "INDIAN"
                    End If

                    DrMaster.Data_DirectMaster.PAN = CStr(MyBird.Pan_No)
                    DrMaster.Data_AddressD.Pin = CStr(MyBird.PinCode)

                    Try
                        ' The same year threshold as the appointment date applies, so birth dates
                        ' in 2008 or earlier leave DOB unset.
                        If MyBird.Date_of_Birth.Year > 2008 Then
                            DrMaster.Data_DirectMaster.DOB = Convert.ToInt64(UtilHelper.DateToNumber(MyBird.Date_of_Birth.Date))
                        End If
                    Catch ex As Exception

                    End Try

                    DrMaster.AddDirectorList()
                    DrMaster.AddDirectorAddress()
                End If
            End If
        Next
        If FlgDataInsert Then
            ' All staged rows are committed in one call; on failure the error text is read from
            ' MyException, which the call fills.
            If DrMaster.Insert(strCorNo, MyException) Then
                objfrm_wait.Close()
                ' If the master form is open, its director list is reloaded so the new rows show
                ' there.
                If Not FrmOBOmaster Is Nothing Then
                    FrmOBOmaster.GetDirecotList()
                End If

                If CheckMSG = True Then
                    MessageBox.Show("Director record(s) saved successfully.", strMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Record Inserted Successfully.", strMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                objfrm_wait.Close()
                MessageBox.Show(MyException.DatabaseError, strMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Director record(s) saved successfully.", strMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        objfrm_wait.Dispose()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Function IsDIN_V_PANAlreadyExist(ByVal DIN_PAN As String) As Boolean

    End Function

    ''' <summary>
    ''' Linear search over column 1 for the trimmed key; the first match wins, and no match returns
    ''' an empty string, which GetDesignation turns into 0.
    ''' </summary>
    Private Function GetDesigCode(ByVal strDIN As String) As String
        Dim DGCode = ""
        For RCount As Integer = 0 To gdv_DirList.Rows.Count - 1
            If CStr(gdv_DirList.Rows(RCount).Cells(1).Value) = strDIN.Trim Then
                DGCode = CStr(gdv_DirList.Rows(RCount).Cells(4).Value)
                Exit For
            End If
        Next

        Return DGCode
    End Function

    Private Function IsSelected() As Boolean
        IsSelected = False
        ' Every row is checked, ticked or not; the first one still showing the placeholder is
        ' selected and blocks the save.
        For RCount As Integer = 0 To gdv_DirList.Rows.Count - 1
            If gdv_DirList.Rows(RCount).Cells(4).Value = "Signatory Contact Designation" Then
                Dim result As DialogResult = MessageBox.Show("Designation required against each selection row." & vbCrLf & "Press OK to Set focus.", strMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                gdv_DirList.Rows(RCount).Selected = True
                Exit Function
            End If
        Next
        IsSelected = True
    End Function

    ''' <summary>
    ''' Handling this event stops the grid's default error dialog, so cell values the combo cannot
    ''' show, for example, are ignored without a prompt.
    ''' </summary>
    Private Sub dataGridView1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles gdv_DirList.DataError
        e.Cancel = False
    End Sub
End Class
