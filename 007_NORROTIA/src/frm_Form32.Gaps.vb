' Members that the pieces of frm_Form32 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Form32
    Private ALL_DOC_ As Object
    Private Sub Centered()
    End Sub
    ' The form's checks before a save.
    Private Function CheckInput() As Boolean
        ' The answer is whatever validatedata returns; this wrapper adds no checks of its own, so
        ' changing what a save requires means changing validatedata.
        Return validatedata()
    End Function
    ''' <summary>
    ''' Read by init_Datagridview as a dataset through late binding; while it is Nothing, the
    ''' directors grid gets its columns but no rows.
    ''' </summary>
    Private Dataset_Cbo As Object
    Private Sub DisplayData(ByVal p1 As Object)
    End Sub
    ''' <summary>
    ''' Each message is a shared field left unset, so every one of them reads as Nothing until
    ''' something assigns it.
    ''' </summary>
    Friend NotInheritable Class EMSG
        Public Shared Exe0028 As Object
        Public Shared Exe0029 As Object
        Public Shared Exe0046 As Object
        Public Shared Exe0030 As Object
        Public Shared Exe0050 As Object
        Public Shared Exe0052 As Object
        Public Shared Exe0053 As Object
        Public Shared Exe0057 As Object
        Public Shared Exe0058 As Object
        Public Shared Exe0059 As Object
        Public Shared Information10 As Object
        Public Shared Exe0002 As Object
    End Class
    ' Message texts by id are values the code hides: a plain stand-in that returns "".
    Private Function ErrorMsg(ByVal p1 As Object) As Object
        Return ""
    End Function
    Private FRS_Date As Object
    Private Sub Form32_AddDirsList()
    End Sub
    Private GetCol_G05_Name As Object
    Private IS_RADIO_CHECKED_G05 As Object
    Private IS_RADIO_CHECKED_G05_AMEND As Object
    Private Sub Load_DataMaster(ByVal p1 As Object)
    End Sub
    Private Sub Load_RadioHTML()
    End Sub
    Private MIN_Com As Integer = 0
    Private PRETEST_ As Object
    Private PRTOPTION_GW05 As Object
    Private PRTOPTION_GW05_AMEND As Object
    ''' <summary>
    ''' As an unassigned enum field it starts as DialogResult.None, the enum's zero value.
    ''' </summary>
    Private REc_Successfully_Saved As System.Windows.Forms.DialogResult
    Private Sub SetGridText()
    End Sub
    ''' <summary>Null or DBNull as empty text.</summary>
    Private Function StrNameToString(ByVal p1 As Object) As Object
        ' Unlike cmn, the text is not trimmed, and the result is always a String even though the
        ' return type is Object.
        If p1 Is Nothing OrElse IsDBNull(p1) Then Return ""
        Return CStr(p1)
    End Function
    ''' <summary>
    ''' These table-name fields start as "" instead of Nothing, so string work on them before
    ''' assignment sees empty text.
    ''' </summary>
    Private T_Form32 As String = ""
    Private T_Form32_Dir As String = ""
    Private T_Form32_OthrEntities As String = ""
    Private TableComboUser As String = ""
    Private WW_UserName As Object
    Private c_FYear As Object
    Private c_Flag_C1 As Object
    Private c_Flag_C2 As Object
    Private c_Flag_C3 As Object
    Private c_Flag_C4 As Object
    Private c_Flag_C5 As Object
    Private c_Flag_C6 As Object
    Private c_Flag_C7 As Object
    Private c_Flag_N1 As Object
    Private c_Flag_N10 As Object
    Private c_Flag_N11 As Object
    Private c_Flag_N12 As Object
    Private c_Flag_N13 As Object
    Private c_Flag_N14 As Object
    Private c_Flag_N15 As Object
    Private c_Flag_N16 As Object
    Private c_Flag_N17 As Object
    Private c_Flag_N18 As Object
    Private c_Flag_N19 As Object
    Private c_Flag_N2 As Object
    Private c_Flag_N20 As Object
    Private c_Flag_N21 As Object
    Private c_Flag_N22 As Object
    Private c_Flag_N23 As Object
    Private c_Flag_N24 As Object
    Private c_Flag_N25 As Object
    Private c_Flag_N26 As Object
    Private c_Flag_N3 As Object
    Private c_Flag_N4 As Object
    Private c_Flag_N5 As Object
    Private c_Flag_N6 As Object
    Private c_Flag_N7 As Object
    Private c_Flag_N9 As Object
    Private c_Form32_DirDtls_ID As Object
    Private c_Form32_ID As Object
    Private c_FrmType As Object
    ''' <summary>A grid cell as text; an empty cell gives "".</summary>
    Private Function cmn(ByVal value As Object) As String
        ' Surrounding spaces are trimmed, so a cell holding "  " gives ""; any other value goes
        ' through CStr, so 12 gives "12".
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Trim
    End Function
    Private colFile As Object
    Private colHdr_Dirsdetails_ADCDCIC As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_AltDirDIN As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_AlternateDir As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_AppointDin As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_AuthorisedCapitalHidden As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_CIOM As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_Category As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Typed as DataGridViewColumn rather than a text column because init_Datagridview puts a
    ''' CalendarColumn in it; the same holds for the appointment-date column.
    ''' </summary>
    Private colHdr_Dirsdetails_CessationDate As DataGridViewColumn
    Private colHdr_Dirsdetails_Chairman As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The tick box is added first, so its Index is 0 in both grids.
    ''' </summary>
    Private colHdr_Dirsdetails_Check As DataGridViewCheckBoxColumn
    Private colHdr_Dirsdetails_DIN As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_DOA As DataGridViewColumn
    Private colHdr_Dirsdetails_Designation As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_EmailId As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_ID As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_ManagingWholeTimeDir As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_Name As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_NewCategory As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_NomineeDir As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_NonExecDir As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_PAN As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_RateRemuneration As DataGridViewTextBoxColumn
    Private colHdr_Dirsdetails_ReasonForCessation As DataGridViewTextBoxColumn
    Private Sub enableall()
    End Sub
    Private gCompID As Object
    ''' <summary>
    ''' The two directors grids get the same columns, so one column's Index serves both (the fields end
    ''' on the added-directors grid's); the dates are calendar cells, as the checks read them. The
    ''' company's directors from the master data (init_COMBO) are the rows to tick.
    ''' </summary>
    Private Sub init_Datagridview()
        ' Every column object is made again for each grid, because a DataGridViewColumn can belong
        ' to only one DataGridView; reusing the first grid's objects on the second would throw.
        For Each grid As DataGridView In New DataGridView() {dgv_Dirsdetails, dgv_AddDirsdetails}
            colHdr_Dirsdetails_Check = New DataGridViewCheckBoxColumn With {.HeaderText = "Select", .Width = 50}
            ' The ID column stays hidden but keeps position 1, so every column after it keeps its
            ' Index.
            colHdr_Dirsdetails_ID = TextColumn("ID") : colHdr_Dirsdetails_ID.Visible = False
            colHdr_Dirsdetails_Name = TextColumn("Name") : colHdr_Dirsdetails_DIN = TextColumn("DIN")
            colHdr_Dirsdetails_PAN = TextColumn("PAN") : colHdr_Dirsdetails_ADCDCIC = TextColumn("Appointment / Cessation / Change")
            ' Date cells use the calendar column from GenericDataGridView, so the checks can read
            ' them as dates and not as free text.
            colHdr_Dirsdetails_DOA = New GenericDataGridView.GenericDataGridView.CalendarColumn With {.HeaderText = "Date of Appointment"}
            colHdr_Dirsdetails_Designation = TextColumn("Designation") : colHdr_Dirsdetails_Category = TextColumn("Category")
            colHdr_Dirsdetails_NewCategory = TextColumn("New Category") : colHdr_Dirsdetails_Chairman = TextColumn("Chairman")
            colHdr_Dirsdetails_ManagingWholeTimeDir = TextColumn("Managing / Whole-time Director")
            colHdr_Dirsdetails_NonExecDir = TextColumn("Non-executive Director") : colHdr_Dirsdetails_AlternateDir = TextColumn("Alternate Director")
            colHdr_Dirsdetails_AltDirDIN = TextColumn("Alternate Director DIN") : colHdr_Dirsdetails_NomineeDir = TextColumn("Nominee Director")
            colHdr_Dirsdetails_EmailId = TextColumn("Email Id") : colHdr_Dirsdetails_CIOM = TextColumn("Cessation As Director / MD")
            colHdr_Dirsdetails_CessationDate = New GenericDataGridView.GenericDataGridView.CalendarColumn With {.HeaderText = "Cessation Date"}
            colHdr_Dirsdetails_ReasonForCessation = TextColumn("Reason For Cessation") : colHdr_Dirsdetails_RateRemuneration = TextColumn("Rate of Remuneration")
            colHdr_Dirsdetails_AppointDin = TextColumn("Appointed DIN")
            ' Authorised capital is the last column, at Index 22, and stays hidden while still
            ' holding a value.
            colHdr_Dirsdetails_AuthorisedCapitalHidden = TextColumn("Authorised Capital") : colHdr_Dirsdetails_AuthorisedCapitalHidden.Visible = False
            ' The order in this array fixes each column's Index: Check 0, ID 1, Name 2, DIN 3, and
            ' so on up to 22. Inserting a column here shifts every later Index that the
            ' row-filling code and the checks read.
            grid.Columns.AddRange(New DataGridViewColumn() {colHdr_Dirsdetails_Check, colHdr_Dirsdetails_ID, colHdr_Dirsdetails_Name, colHdr_Dirsdetails_DIN,
                colHdr_Dirsdetails_PAN, colHdr_Dirsdetails_ADCDCIC, colHdr_Dirsdetails_DOA, colHdr_Dirsdetails_Designation, colHdr_Dirsdetails_Category,
                colHdr_Dirsdetails_NewCategory, colHdr_Dirsdetails_Chairman, colHdr_Dirsdetails_ManagingWholeTimeDir, colHdr_Dirsdetails_NonExecDir,
                colHdr_Dirsdetails_AlternateDir, colHdr_Dirsdetails_AltDirDIN, colHdr_Dirsdetails_NomineeDir, colHdr_Dirsdetails_EmailId, colHdr_Dirsdetails_CIOM,
                colHdr_Dirsdetails_CessationDate, colHdr_Dirsdetails_ReasonForCessation, colHdr_Dirsdetails_RateRemuneration, colHdr_Dirsdetails_AppointDin,
                colHdr_Dirsdetails_AuthorisedCapitalHidden})
        Next
        ' Dataset_Cbo is an Object, so .Tables is late-bound; DataTableCollection returns Nothing
        ' for a missing name, so a dataset without DirectorMas also ends at the next line.
        Dim directors As DataTable = If(Dataset_Cbo Is Nothing, Nothing, Dataset_Cbo.Tables("DirectorMas"))
        ' With no master table both grids keep their 23 columns and no rows, so the user has
        ' nothing to tick.
        If directors Is Nothing Then Exit Sub
        For Each dr As DataRow In directors.Rows
            ' Rows.Add() returns the new row's position. Only the existing-directors grid gets
            ' rows here; the added-directors grid starts empty.
            Dim i As Integer = dgv_Dirsdetails.Rows.Add()
            ' The Index comes from the column object last added, which belongs to the other grid,
            ' and it is valid here only because both grids share one order; for Name it is 2 in
            ' each. The source columns must exist in DirectorMas, or the DataRow indexer throws.
            dgv_Dirsdetails.Rows(i).Cells(colHdr_Dirsdetails_Name.Index).Value = cmn(dr("_NameOfDir_Main"))
            dgv_Dirsdetails.Rows(i).Cells(colHdr_Dirsdetails_DIN.Index).Value = cmn(dr("_DINOfDir_Main"))
            ' Designation lands at Index 7. The other cells stay Nothing, including the tick box,
            ' so every director starts unticked.
            dgv_Dirsdetails.Rows(i).Cells(colHdr_Dirsdetails_Designation.Index).Value = cmn(dr("Designation"))
        Next
    End Sub
    ''' <summary>
    ''' Shared, and each call gives a new column, which the per-grid loop relies on.
    ''' </summary>
    Private Shared Function TextColumn(ByVal header As String) As DataGridViewTextBoxColumn
        Return New DataGridViewTextBoxColumn With {.HeaderText = header}
    End Function
    Private Sub init_text()
    End Sub
    Private pintYear_Name As Object
    Private pint_Form32_ID As Object
    Private plst_DelData As Object
    Private result As System.Windows.Forms.DialogResult
    Private s_F12_DATE_FORMAT As Object
    Private s_F12_NAME10 As Object
    Private s_F12_NAME11 As Object
    Private s_F12_NAME3 As Object
    Private s_F12_NAME4 As Object
    Private s_F12_NAME5 As Object
    Private s_F12_NAME6 As Object
    Private s_F12_NAME7 As Object
    Private s_F12_NAME8 As Object
    Private s_F12_NAME9 As Object
    Private s_F12_STATUS As Object
    Private s_MODULE12 As Object
    Private s_NULL_DEC As Object
    Private s_NULL_NUM As Object
    Private s_NULL_STR As Object
    Private s_ZERO As Object
    Private strError_Name As Object
    Private sw23a As Object
End Class
Partial Class frm_Form32
    ''' <summary>
    ''' Any method wrapped in this delegate must take no parameters and return nothing.
    ''' </summary>
    Private Delegate Sub LoadDataDelegate()
End Class
