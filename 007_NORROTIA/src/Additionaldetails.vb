Imports WebControlCS
''' <summary>
''' Collects directors' pay and changes in designation, plus which key managerial staff attended the
''' annual meeting, for the year held in selYear. Sendoption must run before the form loads, because
''' Load starts BackgroundWorker1 and LoadData reads selYear. LoadData fills two shared DataSets:
''' datass holds the director list and dataskmp holds the saved rows for the year. It then fills the
''' combo columns, whose Tag hashtables map display text to ids, and binds both grids. Saving maps
''' each row's display text back to a director id, hands every row to one FormMGtAdditional_BLL,
''' calls Insert once and then reloads.
''' </summary>
Public Class Additionaldetails

   ''' <summary>
   ''' Created only for the duration of one call and set back to Nothing right after, in both Bind
   ''' and BindPrevious.
   ''' </summary>
   Dim ObjDoc As W23ACBLL.DirectorMaster
   ''' <summary>
   ''' Director list for the project, with the tables "DirectorMast" and "DirectorDesignation";
   ''' every name and designation lookup on this form reads it.
   ''' </summary>
   Dim datass As DataSet
   ''' <summary>
   ''' Reused for fetching, saving and deleting; SaveData and the delete handler create a fresh one,
   ''' so rows queued by an earlier save never carry over.
   ''' </summary>
   Dim objformaddition As W23ACBLL.FormMGtAdditional_BLL
   Dim frmwait As frm_wait
   Dim objWebError As BrasatiaException.BrasatiaException
   ''' <summary>
   ''' Current-year saved data; BindgadditionalDetails reads its "MGT4_directors_AdditionalDetails"
   ''' table and BindgadditionalDetailsprevious reads its "MGT4_Directors_KmpDetails" table.
   ''' </summary>
   Dim dataskmp As DataSet
   Dim lstrevitalizedprevious As ArrayList
   ''' <summary>
   ''' Row of gdv_additionaldetails last clicked, set by CellMouseClick; -1 means no usable row and
   ''' blocks both the context menu and deletion.
   ''' </summary>
   Dim CurrentRowIndex As Integer = 0
   Dim selYear As Integer
   ''' <summary>
   ''' Data for the year before selYear, filled only when the previous-year button is pressed.
   ''' </summary>
   Dim dsprevius As DataSet
   Dim DtTable As DataTable
   Dim DtTable2 As DataTable

   ''' <summary>
   ''' Sets the filing year used by every load and save. The previous-year button starts hidden in
   ''' the designer and is shown only when the year is 2014 or later.
   ''' </summary>
   Public Sub Sendoption()
      selYear = clsXBRL.findSelectedYear
      lstrevitalizedprevious = New ArrayList
      If selYear >= 2014 Then
         btn_privious.Visible = True
      End If
   End Sub
   Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
      Me.Close()
   End Sub
   Private Sub Additionaldetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
      ' 27 is the Escape key code; the form sees it while a grid has focus because KeyPreview is
      ' set in the designer.
      If e.KeyCode = Keys.Escape Then
         Me.Close()
      End If
   End Sub
   'Current year
   Private Sub Bind()
      objformaddition = New W23ACBLL.FormMGtAdditional_BLL
      ' Returns the saved rows for selYear only, so switching the year needs another call to
      ' Sendoption and then a reload.
      dataskmp = objformaddition.GetFrom_Additional(clsXBRL.projectInfo, selYear)
      objformaddition = Nothing

      ObjDoc = New W23ACBLL.DirectorMaster
      datass = ObjDoc.GetDirectorList(clsXBRL.projectInfo)
      ObjDoc = Nothing
   End Sub

   'Previous year
   Private Sub BindPrevious()
      objformaddition = New W23ACBLL.FormMGtAdditional_BLL
      ' Same query one year back, for example selYear 2015 reads the 2014 data; the result goes to
      ' dsprevius so the current-year dataskmp stays intact.
      dsprevius = objformaddition.GetFrom_Additional(clsXBRL.projectInfo, selYear - 1)
      objformaddition = Nothing

      ObjDoc = New W23ACBLL.DirectorMaster
      ' Reloads the director list as well, but no grid or combo is rebuilt from it here.
      datass = ObjDoc.GetDirectorList(clsXBRL.projectInfo)
      ObjDoc = Nothing
   End Sub
   ''' <summary>
   ''' Builds the director combo in column 0 of the pay grid. The first item is the "[Name]"
   ''' placeholder. Each director then adds its full name followed by " (" plus Name or
   ''' DIN plus ")". The same text is the key in the Tag hashtable, with DesignationID as the
   ''' value, and CellValueChanged uses that hashtable to find the designation. Clearing first keeps
   ''' a reload after a save from doubling the items.
   ''' </summary>
   Private Sub FillComboDetailsEnter()
      Dim ColCMB1 As DataGridViewComboBoxColumn = gdv_additionaldetails.Columns(0)
      Dim ht As New Hashtable
      Dim strCompName As String

      ColCMB1.Items.Clear()

      ColCMB1.Items.Add("[Name]")

      If Not datass Is Nothing Then
         If Not datass.Tables("DirectorMast") Is Nothing Then
            For Each dtRow As DataRow In datass.Tables("DirectorMast").Rows
               ' A non-blank F_Name wins over DirectorName; both are trimmed first, so a value of
               ' spaces counts as blank.
               strCompName = IIf(toStr(dtRow("Name")).Trim.Length > 0, toStr(dtRow("Name")).Trim, toStr(dtRow("DIN")).Trim)

               ' Adds brackets only for a non-empty value, so a director without either name shows
               ' no empty "()".
               If strCompName.Length > 0 Then
                  strCompName = " (" & strCompName & ")"
               End If

               ' This text must match getDIRNAME and getDIRID exactly, because saved rows are
               ' shown and saved again by comparing these strings.
               ColCMB1.Items.Add(GetFullName(CheckNull(dtRow("FName"), "String"), CheckNull(dtRow("MName"), "String"), CheckNull(dtRow("LName"), "String")) & strCompName)

               ' Two directors with identical text both appear in the list, but the hashtable
               ' keeps the AvgCount of the first one only.
               If Not ht.Contains(GetFullName(CheckNull(dtRow("FName"), "String"), CheckNull(dtRow("MName"), "String"), CheckNull(dtRow("LName"), "String")) & strCompName) Then
                  ht.Add(GetFullName(CheckNull(dtRow("FName"), "String"), CheckNull(dtRow("MName"), "String"), CheckNull(dtRow("LName"), "String")) & strCompName, CheckNull(dtRow("DesignationID"), "Long"))
               End If
            Next
         End If
      End If

      ColCMB1.Tag = ht

   End Sub
   ''' <summary>
   ''' Builds the designation combo in column 8. Rows of "DirectorDesignation" are split by RowNo,
   ''' and both parts are sorted by DirectorMasterId. Every row of the non-zero part adds its
   ''' Designation text as an item, and the Tag hashtable maps each distinct text to the first
   ''' DirectorMasterId seen with it. Duplicate designations therefore appear more than once in the
   ''' list but resolve to one id.
   ''' </summary>
   Private Sub FillCombodetails()
      Dim ColCMB8 As DataGridViewComboBoxColumn = gdv_additionaldetails.Columns(8)
      Dim ht As New Hashtable

      ColCMB8.Items.Clear()

      If Not datass Is Nothing Then
         If Not datass.Tables("DirectorDesignation") Is Nothing Then

            If datass.Tables("DirectorDesignation").Rows.Count > 0 Then

               Dim dr As DataRow

               DtTable = New DataTable

               ' ToTable produces detached copies (empty when no row matches), so renaming
               ' designations and adding rows below never alters datass itself.
               DtTable = New DataView(datass.Tables("DirectorDesignation"), "RowNo = '0'", "DirectorMasterId", DataViewRowState.CurrentRows).ToTable
               DtTable2 = New DataView(datass.Tables("DirectorDesignation"), "RowNo <> '0'", "DirectorMasterId", DataViewRowState.CurrentRows).ToTable

               For Each DtRow As DataRow In DtTable.Rows
                  ' Only RowNo 0 rows with an AvgCount above zero are carried over into DtTable2,
                  ' and the new row copies the three name columns, the designation and the id.
                  If DtRow("AvgCount") > 0 Then
                     dr = DtTable2.NewRow

                     ' Both sides are lowercased, so "MANAGING DIRECTOR" and "managing director"
                     ' are both rewritten to one spelling, and "Whole-time director" loses its
                     ' hyphen.
                     If toStr(DtRow("designation")).ToLower = "Managing Director".Trim.ToLower Then
                        DtRow("designation") = "Managing Director"
                     ElseIf toStr(DtRow("designation")).ToLower = "Whole-time director".Trim.ToLower Then
                        DtRow("designation") = "Whole time director"
                     End If

                     dr("First_Name") = DtRow("First_Name")
                     dr("Mid_Name") = DtRow("Mid_Name")
                     dr("Last_Name") = DtRow("Last_Name")
                     dr("Designation") = DtRow("Designation")
                     dr("DirectorMasterId") = DtRow("DirectorMasterId")

                     DtTable2.Rows.Add(dr)

                  End If
               Next

               Dim strCompNamed As String

               For Each DtRow2 As DataRow In DtTable2.Rows

                  strCompNamed = toStr(DtRow2("Designation"))

                  ColCMB8.Items.Add(strCompNamed)

                  If Not ht.Contains(strCompNamed) Then
                     ht.Add(strCompNamed, CheckNull(DtRow2("DirectorMasterId"), "Long"))
                  End If
               Next

            End If

         End If
      End If

      ColCMB8.Tag = ht

   End Sub

   ''' <summary>
   ''' Despite its name, returns a designation, not a name. It selects "DirectorDesignation" rows
   ''' whose AvgCount equals the argument and uses the first match. For example, an argument of 3
   ''' matching a row with "WHOLE-TIME DIRECTOR" returns "Whole time director", and any other text
   ''' is returned as stored.
   ''' </summary>
   Private Function getDirectornameByID(ByVal ddlDirId As Integer) As String
      Dim myDirDtlRow() As DataRow
      Dim namedir As String
      Dim rowDirname As Object
      myDirDtlRow = datass.Tables("DirectorDesignation").Select("AvgCount=" & CStr(ddlDirId))
      If myDirDtlRow.Length > 0 Then
         rowDirname = CheckNull(myDirDtlRow(0)("Designation"), "String")
         If toStr(rowDirname).Trim.ToLower = "Managing Director".Trim.ToLower Then
            namedir = "Managing Director"
         ElseIf toStr(rowDirname).Trim.ToLower = "Whole-time director".Trim.ToLower Then
            namedir = "Whole time director"
         Else
            namedir = toStr(rowDirname)
         End If
      End If
      Return namedir
   End Function

   ''' <summary>
   ''' Creates one KMP row per director: column 0 tick box, column 1 full name, column 2 F_Name or
   ''' DirectorName, column 3 designation, columns 4 and 5 for the attendance answer and the extra
   ''' value, and hidden column 6 for the saved Id. Columns 4 and 5 start read-only and only become
   ''' editable when the row is ticked.
   ''' </summary>
   Private Sub BindkmpDetails()
      grdKmpdetails.Rows.Clear()
      ' Counted by hand; this grid disallows user-added rows, so the counter always equals the
      ' index that Rows.Add has just created.
      Dim rowIndex As Integer = 0
      If Not datass Is Nothing Then
         If Not datass.Tables("DirectorMast") Is Nothing Then

            For Each dr As DataRow In datass.Tables("DirectorMast").Rows
               grdKmpdetails.Rows.Add()

               grdKmpdetails.Rows(rowIndex).Cells(4).ReadOnly = True
               grdKmpdetails.Rows(rowIndex).Cells(5).ReadOnly = True
               grdKmpdetails.Rows(rowIndex).Cells(0).Value = False

               grdKmpdetails.Rows(rowIndex).Cells(1).Value = GetFullName(CheckNull(dr("FName"), "String"), CheckNull(dr("MName"), "String"), CheckNull(dr("LName"), "String"))
               grdKmpdetails.Rows(rowIndex).Cells(2).Value = IIf(toStr(dr("Name")).Trim.Length > 0, toStr(dr("Name")).Trim, toStr(dr("DIN")).Trim)

               ' The director's AvgCount is the key into "DirectorDesignation" that
               ' getDirectornameByID uses.
               grdKmpdetails.Rows(rowIndex).Cells(3).Value = getDirectornameByID(CInt(Val(CheckNull(dr("DesignationID"), "Long"))))
               grdKmpdetails.Rows(rowIndex).Cells(4).Value = ""
               grdKmpdetails.Rows(rowIndex).Cells(5).Value = ""

               ' The row's DirectorMasterId is kept as a string in Tag; both KMP binders match
               ' saved rows through it with Val.
               grdKmpdetails.Rows(rowIndex).Tag = CheckNull(dr("ID"), "String")
               rowIndex = rowIndex + 1
            Next

         End If

      End If

   End Sub

   'Save data for additional details
   Private Sub SaveAdditionalDetails()
      ' Columns of the pay grid by index: 0 director, 1 gross salary, 2 commission, 3 stock
      ' option, 4 other, 5 computed total, 6 nature of change, 7 date of cessation, 8 designation,
      ' 9 date of appointment, 10 hidden Id.
      Dim Countr As Integer = 0
      For Countr = 0 To gdv_additionaldetails.Rows.Count - 1
         If gdv_additionaldetails.Rows(Countr).IsNewRow Then Continue For
         objformaddition.DataAdd.FlagN3 = selYear
         ' The combo text is turned back into a director Id by matching the full name plus its
         ' bracketed suffix.
         objformaddition.DataAdd.directorId = getDIRID(CheckNull(gdv_additionaldetails.Rows(Countr).Cells(0).Value, "String"))
         objformaddition.DataAdd.grossSalery = CheckNull(gdv_additionaldetails.Rows(Countr).Cells(1).Value, "Double")
         objformaddition.DataAdd.commission = CheckNull(gdv_additionaldetails.Rows(Countr).Cells(2).Value, "Double")
         objformaddition.DataAdd.stockopt = CheckNull(gdv_additionaldetails.Rows(Countr).Cells(3).Value, "Double")
         objformaddition.DataAdd.other = CheckNull(gdv_additionaldetails.Rows(Countr).Cells(4).Value, "Double")
         objformaddition.DataAdd.totAmt = CheckNull(gdv_additionaldetails.Rows(Countr).Cells(5).Value, "Double")
         objformaddition.DataAdd.naturechange = CheckNull(gdv_additionaldetails.Rows(Countr).Cells(6).Value, "String")
         If toStr(gdv_additionaldetails.Rows(Countr).Cells(7).Value).Trim.Length > 0 Then
            ' Dates go to the database as numbers through UtilHelper.DateToNumber;
            ' BindgadditionalDetails turns them back with NumberToDate.
            objformaddition.DataAdd.dateofcess = Convert.ToInt64(UtilHelper.DateToNumber(gdv_additionaldetails.Rows(Countr).Cells(7).Value))
         End If
         objformaddition.DataAdd.desiduring = CheckNull(gdv_additionaldetails.Rows(Countr).Cells(8).Value, "String")
         If toStr(gdv_additionaldetails.Rows(Countr).Cells(9).Value).Trim.Length > 0 Then
            objformaddition.DataAdd.dateappointment = Convert.ToInt64(UtilHelper.DateToNumber(gdv_additionaldetails.Rows(Countr).Cells(9).Value))
         End If
         ' 0 for a row typed in this session; rows bound from the database carry their stored Id.
         objformaddition.DataAdd.Id = CheckNull(gdv_additionaldetails.Rows(Countr).Cells(10).Value, "Long")
         ' Each call hands the current DataAdd values to the business object; nothing reports
         ' success until SaveData calls Insert.
         objformaddition.AddDataFormAddtional()
      Next
   End Sub

   'Save data for kmp
   Private Sub SaveKmpDetails()
      ' Ticked rows are saved with the year, director, attendance answer, FlagC1 and Id. An
      ' unticked row that already has a stored Id (above 0) is sent with DeleteRow = 1 so it is
      ' removed. An unticked row that was never saved is skipped.
      Dim lintcount As Integer = 0
      For lintcount = 0 To grdKmpdetails.Rows.Count - 1
         If CBool(grdKmpdetails.Rows(lintcount).Cells(0).Value) Then
            objformaddition.DataKmp.Fyear = selYear
            ' Column 1 holds the bare full name without the bracketed suffix, which is why this
            ' uses getDirectorDIRId rather than getDIRID.
            objformaddition.DataKmp.DirId = getDirectorDIRId(CheckNull(grdKmpdetails.Rows(lintcount).Cells(1).Value, "String"))
            objformaddition.DataKmp.WethAttendAGM = CheckNull(grdKmpdetails.Rows(lintcount).Cells(4).Value, "String")
            objformaddition.DataKmp.FlagC1 = CheckNull(grdKmpdetails.Rows(lintcount).Cells(5).Value, "String")
            objformaddition.DataKmp.Id = CheckNull(grdKmpdetails.Rows(lintcount).Cells(6).Value, "Long")
            objformaddition.AddDataFormKMP()
         ElseIf CheckNull(grdKmpdetails.Rows(lintcount).Cells(6).Value, "Long") > 0 Then
            objformaddition.DataKmp.Id = CheckNull(grdKmpdetails.Rows(lintcount).Cells(6).Value, "Long")
            objformaddition.DataKmp.DeleteRow = 1
            objformaddition.AddDataFormKMP()
         End If
      Next
   End Sub

   'Bind additional details
   Private Sub BindgadditionalDetails()
      ' Cleared first because LoadData runs again after each successful save.
      Me.gdv_additionaldetails.Rows.Clear()
      Dim rowIndex As Integer
      Dim dateCess As Date
      Dim dateAppoint As Date
      If Not dataskmp.Tables("MGT4_directors_AdditionalDetails") Is Nothing Then
         If dataskmp.Tables("MGT4_directors_AdditionalDetails").Rows.Count > 0 Then
            rowIndex = 0
            For Each DrRow As DataRow In dataskmp.Tables("MGT4_directors_AdditionalDetails").Rows
               Dim rowIndexInserted As Integer = Me.gdv_additionaldetails.Rows.Add()
               ' Rebuilds the same display text that FillComboDetailsEnter put in the combo, so
               ' the stored director shows as a valid list item.
               Me.gdv_additionaldetails.Rows(rowIndex).Cells(0).Value = getDIRNAME(CInt(DrRow("directorId")))
               Me.gdv_additionaldetails.Rows(rowIndex).Cells(1).Value = CheckNull(DrRow("grossSalery"), "Double")
               Me.gdv_additionaldetails.Rows(rowIndex).Cells(2).Value = CheckNull(DrRow("commission"), "Double")
               Me.gdv_additionaldetails.Rows(rowIndex).Cells(3).Value = CheckNull(DrRow("stockopt"), "Double")
               Me.gdv_additionaldetails.Rows(rowIndex).Cells(4).Value = CheckNull(DrRow("other"), "Double")
               Me.gdv_additionaldetails.Rows(rowIndex).Cells(5).Value = CheckNull(DrRow("totAmt"), "Double")
               Me.gdv_additionaldetails.Rows(rowIndex).Cells(6).Value = CheckNull(DrRow("naturechange"), "String")
               ' A stored date of 0 or less means none, and the cessation cell is shown blank.
               If CheckNull(DrRow("dateofcess"), "Double") > 0 Then
                  dateCess = UtilHelper.NumberToDate(DrRow("dateofcess"))
                  Me.gdv_additionaldetails.Rows(rowIndex).Cells(7).Value = CheckNull(dateCess, "String")
               Else
                  Me.gdv_additionaldetails.Rows(rowIndex).Cells(7).Value = ""
               End If
               Me.gdv_additionaldetails.Rows(rowIndex).Cells(8).Value = CheckNull(DrRow("desiduring"), "String")
               If CheckNull(DrRow("dateappointment"), "Double") > 0 Then
                  dateAppoint = UtilHelper.NumberToDate(DrRow("dateappointment"))
                  Me.gdv_additionaldetails.Rows(rowIndex).Cells(9).Value = CheckNull(dateAppoint, "String")
               End If
               ' Keeping the stored Id lets the delete menu remove the database record and not
               ' only the grid row.
               Me.gdv_additionaldetails.Rows(rowIndex).Cells(10).Value = CheckNull(DrRow("Id"), "Long")
               rowIndex = rowIndex + 1
            Next
         End If
      End If
   End Sub

   'Bind KMP details previous year
   Private Sub BindgadditionalDetailsprevious1()
      ' Overlays previous-year KMP answers onto the rows already built. A director with a saved
      ' row is ticked and gets that row's values, using the first match if several exist.
      ' Directors without one are left as they are, so existing ticks are never cleared.
      For Each grrow As DataGridViewRow In grdKmpdetails.Rows
         If dsprevius IsNot Nothing Then
            If dsprevius.Tables("MGT4_Directors_KmpDetails") IsNot Nothing Then
               ' Tag holds the DirectorMasterId as text; for example, a Tag of "12" builds the
               ' filter "DirMasterId=12".
               Dim dr() As DataRow = dsprevius.Tables("MGT4_Directors_KmpDetails").Select("DirMasterId=" & Val(grrow.Tag))
               If dr.Length > 0 Then
                  ' Setting the tick first raises CellValueChanged, which unlocks columns 4 and 5
                  ' before they are filled.
                  grrow.Cells(0).Value = True
                  grrow.Cells(4).Value = CheckNull(dr(0)("WethAttendAGM"), "String")
                  grrow.Cells(5).Value = CheckNull(dr(0)("FlagC1"), "String")
                  ' The row keeps its current-year Id.
                  grrow.Cells(6).Value = CheckNull(grrow.Cells(6).Value, "String")
               End If
            End If
         End If
      Next
   End Sub

   'Bind KMP details
   Private Sub BindgadditionalDetailsprevious()
      ' Same matching as the previous-year version, but against the current year's saved KMP rows
      ' in dataskmp; LoadData calls it after BindkmpDetails has built one row per director.
      For Each grrow As DataGridViewRow In grdKmpdetails.Rows
         If dataskmp IsNot Nothing Then
            If dataskmp.Tables("MGT4_Directors_KmpDetails") IsNot Nothing Then
               Dim dr() As DataRow = dataskmp.Tables("MGT4_Directors_KmpDetails").Select("DirMasterId=" & Val(grrow.Tag))
               If dr.Length > 0 Then
                  grrow.Cells(0).Value = True
                  grrow.Cells(4).Value = CheckNull(dr(0)("WethAttendAGM"), "String")
                  grrow.Cells(5).Value = CheckNull(dr(0)("FlagC1"), "String")
                  grrow.Cells(6).Value = CheckNull(dr(0)("Id"), "String")
               End If
            End If
         End If
      Next
   End Sub

   ''' <summary>
   ''' Returns "Select" when no director has the Id or datass is empty; if several rows share the
   ''' Id, the last one wins because the loop keeps overwriting strName.
   ''' </summary>
   Private Function getDIRNAME(ByVal directorId As Integer) As String
      Dim strName As String = "Select"
      If Not datass Is Nothing Then
         If Not datass.Tables("DirectorMast") Is Nothing Then
            Dim strCompName As String
            For Each dtRow As DataRow In datass.Tables("DirectorMast").Select("Id=" & CStr(directorId))
               strCompName = IIf(toStr(dtRow("Name")).Trim.Length > 0, toStr(dtRow("Name")).Trim, toStr(dtRow("DIN")).Trim)
               If strCompName.Length > 0 Then
                  strCompName = " (" & strCompName & ")"
               End If
               strName = GetFullName(CheckNull(dtRow("FName"), "String"), CheckNull(dtRow("MName"), "String"), CheckNull(dtRow("LName"), "String")) & strCompName
            Next
         End If
      End If
      Return strName
   End Function

   ''' <summary>
   ''' Matches the full name alone, without the bracketed suffix; with two directors of the same
   ''' full name, the Id of the last one in the table is returned, and 0 means no match.
   ''' </summary>
   Private Function getDirectorDIRId(ByVal strName As String) As Long
      Dim lngId As Long = 0
      If Not datass Is Nothing Then
         If Not datass.Tables("DirectorMast") Is Nothing Then
            For Each dtRow As DataRow In datass.Tables("DirectorMast").Rows
               If GetFullName(CheckNull(dtRow("FName"), "String"), CheckNull(dtRow("MName"), "String"), CheckNull(dtRow("LName"), "String")) = strName Then
                  lngId = CheckNull(dtRow("Id"), "Long")
               End If
            Next
         End If
      End If
      Return lngId
   End Function

   ''' <summary>
   ''' Inverse of getDIRNAME: returns the Id of the director whose display text equals strName, or 0
   ''' for "[Name]", "Select" or text typed by hand. ValidateData relies on that 0.
   ''' </summary>
   Private Function getDIRID(ByVal strName As String) As Long
      Dim lngId As Long = 0
      Dim strCompName As String
      If Not datass Is Nothing Then
         If Not datass.Tables("DirectorMast") Is Nothing Then
            For Each dtRow As DataRow In datass.Tables("DirectorMast").Rows
               strCompName = IIf(toStr(dtRow("Name")).Trim.Length > 0, toStr(dtRow("Name")).Trim, toStr(dtRow("DIN")).Trim)
               If strCompName.Length > 0 Then
                  strCompName = " (" & strCompName & ")"
               End If
               If GetFullName(CheckNull(dtRow("FName"), "String"), CheckNull(dtRow("MName"), "String"), CheckNull(dtRow("LName"), "String")) & strCompName = strName Then
                  lngId = CheckNull(dtRow("Id"), "Long")
               End If
            Next
         End If
      End If
      Return lngId
   End Function

   Private Sub Additionaldetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Me.WindowState = FormWindowState.Maximized
      ' The worker's DoWork runs off the UI thread and immediately marshals LoadData back with
      ' Invoke, so loading starts only after Load has returned and the form has been shown.
      BackgroundWorker1.RunWorkerAsync()
   End Sub

   Private Sub LoadData()
      ' Bind must run first because every later step reads datass and dataskmp. The combos are
      ' filled before the rows, so bound values already exist as combo items.
      Bind()
      FillComboDetailsEnter()
      FillCombodetails()
      BindkmpDetails()
      BindgadditionalDetails()
      BindgadditionalDetailsprevious()
   End Sub

   Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
      If ValidateData() Then
         SaveData()
      End If
   End Sub

   Private Sub SaveData()
      frmwait = New frm_wait
      frmwait.Show()
      ' Repaints the form so it is drawn behind the wait form before the long-running save starts.
      Me.Refresh()
      objWebError = BrasatiaException.BrasatiaException.getNewObject
      objformaddition = New W23ACBLL.FormMGtAdditional_BLL
      SaveAdditionalDetails()
      SaveKmpDetails()
      ' One call commits everything queued by the two Save methods. On success, LoadData rebuilds
      ' both grids from the database; on failure, the grids keep the user's edits and
      ' objWebError.DatabaseError is shown.
      If objformaddition.Insert(objWebError, clsXBRL.projectInfo) Then
         LoadData()
         frmwait.Close()
         Application.DoEvents()
         Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("Record saved successfully.", clsXBRL.MESSAGEBOX_CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Information)
      Else
         frmwait.Close()
         Application.DoEvents()
         MessageBox.Show(objWebError.DatabaseError, clsXBRL.MESSAGEBOX_CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If
      frmwait.Dispose()
      frmwait = Nothing
   End Sub

   Private Sub gdv_additionaldetails_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gdv_additionaldetails.CurrentCellDirtyStateChanged
      ' Committing at once makes CellValueChanged fire as soon as a combo choice is made, not only
      ' when the cell is left, so the total and the designation update immediately.
      If gdv_additionaldetails.IsCurrentCellDirty Then
         Dim value As Boolean = gdv_additionaldetails.CommitEdit(DataGridViewDataErrorContexts.Commit)
      End If
   End Sub
   Private Sub gdv_additionaldetails_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles gdv_additionaldetails.DataError
      ' Handling DataError suppresses the grid's default error dialog, which would otherwise
      ' appear for typed combo text that is not among the items.
      e.Cancel = False
   End Sub
   Private Sub DeleteRowToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
      ' A click on a header sets CurrentRowIndex to -1, so no delete happens.
      If Not CurrentRowIndex < 0 Then
         If MessageBox.Show("Are you sure you want to delete this row?", clsXBRL.MESSAGEBOX_CAPTION, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
               ' A row with a stored Id is deleted in the database first and removed from the grid
               ' only on success; a row never saved is simply removed.
               Dim id As Integer = CheckNull(gdv_additionaldetails.Rows(CurrentRowIndex).Cells(10).Value, "Double")
               If id > 0 Then
                  frmwait = New frm_wait
                  frmwait.Show()
                  Me.Refresh()
                  objWebError = BrasatiaException.BrasatiaException.getNewObject
                  objformaddition = New W23ACBLL.FormMGtAdditional_BLL
                  If objformaddition.DeleteFrom_Additional(id, clsXBRL.projectInfo, objWebError) Then
                     gdv_additionaldetails.Rows.RemoveAt(CurrentRowIndex)
                     Application.DoEvents()
                     Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("Record deleted successfully.", clsXBRL.MESSAGEBOX_CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Information)
                  Else
                     frmwait.Close()
                     Application.DoEvents()
                     MessageBox.Show(objWebError.DatabaseError, clsXBRL.MESSAGEBOX_CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
                  End If

                  frmwait.Dispose()
                  frmwait = Nothing
                  Exit Try
               Else
                  gdv_additionaldetails.Rows.RemoveAt(CurrentRowIndex)
               End If
            Catch ex As Exception
               CurrentRowIndex = -1
               If frmwait IsNot Nothing Then
                  frmwait.Close()
                  frmwait.Dispose()
                  frmwait = Nothing
               End If
               MessageBox.Show(ex.Message, clsXBRL.MESSAGEBOX_CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

         End If

         ' Reset after every attempt, so a second delete needs a fresh click on a row.
         CurrentRowIndex = -1
      End If
   End Sub
   Private Sub gdv_additionaldetails_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles gdv_additionaldetails.CellMouseClick
      ' RowIndex is -1 for header clicks; the context menu and delete both treat that as no row.
      CurrentRowIndex = e.RowIndex
   End Sub
   Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
      Try
         ' DoWork runs on a worker thread, so this branch is the one normally taken, and LoadData
         ' runs on the UI thread while the worker waits. Any exception from LoadData ends up in
         ' the Catch, which reports it.
         If Me.InvokeRequired Then
            Dim obj As Object = Me.Invoke(New AsyncMethodCaller(AddressOf LoadData))
         Else
            Dim ar As IAsyncResult = Me.BeginInvoke(New AsyncMethodCaller(AddressOf LoadData))
         End If
      Catch ex As Exception
         MessageBox.Show(ex.Message, clsXBRL.MESSAGEBOX_CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub

   Private Sub gdv_additionaldetails_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdv_additionaldetails.MouseClick
      If Not CurrentRowIndex < 0 Then
         ' Rows.Count - 1 is the blank row for new entries, so no delete menu is offered on it.
         If CurrentRowIndex < gdv_additionaldetails.Rows.Count - 1 Then
            If e.Button = Windows.Forms.MouseButtons.Right Then
               ContextMenuStrip1.Show(gdv_additionaldetails, e.Location)
            End If
         End If
      End If
   End Sub
   Private Sub gdv_additionaldetails_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles gdv_additionaldetails.EditingControlShowing
      Try
         ' The cast throws for combo editors and the Catch ignores it, so only text-box editors
         ' get the key filter. Removing the handler first keeps a reused editing control from
         ' having the handler attached twice.
         Dim tb As TextBox = CType(e.Control, TextBox)
         RemoveHandler tb.KeyPress, AddressOf gdv_additionaldetails_KeyPress
         AddHandler tb.KeyPress, AddressOf gdv_additionaldetails_KeyPress
      Catch ex As Exception
      End Try
      If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
         Dim cb As DataGridViewComboBoxEditingControl = CType(e.Control, DataGridViewComboBoxEditingControl)
         If Not cb Is Nothing Then
            ' DropDown lets the user type text into the combo instead of only picking a listed
            ' item.
            cb.DropDownStyle = ComboBoxStyle.DropDown
         End If
      End If
   End Sub
   Private Sub gdv_additionaldetails_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
      ' Applies to columns 1 to 4 and 8. IsNumeric passes single digits, Chr(8) is backspace, and
      ' '.' and '-' are allowed anywhere in the text.
      If gdv_additionaldetails.CurrentCell.ColumnIndex = 1 Or gdv_additionaldetails.CurrentCell.ColumnIndex = 8 Or gdv_additionaldetails.CurrentCell.ColumnIndex = 2 Or gdv_additionaldetails.CurrentCell.ColumnIndex = 3 Or gdv_additionaldetails.CurrentCell.ColumnIndex = 4 Then
         If IsNumeric(e.KeyChar.ToString) Or e.KeyChar = Chr(8) Or CType(e.KeyChar, String) = "." Or CType(e.KeyChar, String) = "-" Then
            e.Handled = False
         Else
            e.Handled = True
         End If
      End If
   End Sub
   Private Sub gdv_additionaldetails_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gdv_additionaldetails.CellValueChanged
      If e.RowIndex >= 0 Then
         If e.ColumnIndex = 0 Then
            Dim htEnum As Hashtable = CType(gdv_additionaldetails.Columns(0).Tag, Hashtable)
            If Not htEnum Is Nothing Then
               If Not datass Is Nothing Then
                  If datass.Tables.Count > 0 Then
                     If Not datass.Tables("DirectorDesignation") Is Nothing Then
                        ' Looks up the chosen director's AvgCount in the column 0 Tag hashtable
                        ' and fetches the designation that getDirectornameByID returns for it.
                        Me.gdv_additionaldetails.Rows(e.RowIndex).Cells(8).Value = getDirectornameByID(CInt(Val(htEnum(Me.gdv_additionaldetails.Rows(e.RowIndex).Cells(0).Value))))
                     End If
                  End If
               End If
            End If
         ElseIf e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 4 Then
            ' Keeps the read-only total in column 5 as the sum of columns 1 to 4; for example,
            ' 100000, 5000, 0 and 2500 give 107500. A blank cell counts through CheckNull as
            ' "Double".
            Me.gdv_additionaldetails.Rows(e.RowIndex).Cells(5).Value = CheckNull(gdv_additionaldetails.Rows(e.RowIndex).Cells(1).Value, "Double") + CheckNull(gdv_additionaldetails.Rows(e.RowIndex).Cells(2).Value, "Double") + CheckNull(gdv_additionaldetails.Rows(e.RowIndex).Cells(3).Value, "Double") + CheckNull(gdv_additionaldetails.Rows(e.RowIndex).Cells(4).Value, "Double")
         End If

      End If
   End Sub

   Private Function ValidateData() As Boolean
      Dim blnValid As Boolean = False
      Dim i As Integer
      ' Stops at Rows.Count - 2 to skip the blank row for new entries. Only the first problem
      ' found is reported, and False is returned at once.
      For i = 0 To gdv_additionaldetails.Rows.Count - 2
         ' A director must resolve to a non-zero Id, so leaving "[Name]" selected or typing a name
         ' not in the list fails here.
         If getDIRID(toStr(gdv_additionaldetails.Rows(i).Cells(0).Value)) = 0 Then
            gdv_additionaldetails.Rows(i).Selected = True
            Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("Please select director name.", clsXBRL.MESSAGEBOX_CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Information)
            gdv_additionaldetails.Focus()
            Return blnValid
         End If
         ' Date checks sit inside Try blocks whose exceptions are ignored, so a check that throws
         ' lets the row pass.
         Try
            If toStr(gdv_additionaldetails.Rows(i).Cells(7).Value).Trim.Length > 0 Then
               If Not IsValidDate(CheckNull(gdv_additionaldetails.Rows(i).Cells(7).Value, "String")) Then
                  Dim blnFocus As Boolean = gdv_additionaldetails.Focus()
                  Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("Please enter valid date in row " & (i + 1), clsXBRL.MESSAGEBOX_CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Information)
                  Return blnValid
               End If
            End If
         Catch ex As Exception
         End Try
         Try
            If toStr(gdv_additionaldetails.Rows(i).Cells(9).Value).Trim.Length > 0 Then
               If Not IsValidDate(CheckNull(gdv_additionaldetails.Rows(i).Cells(9).Value, "String")) Then
                  Dim blnFocus As Boolean = gdv_additionaldetails.Focus()
                  Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("Please enter valid date in row " & (i + 1), clsXBRL.MESSAGEBOX_CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Information)
                  Return blnValid
               End If
            End If
         Catch ex As Exception
         End Try
      Next
      Dim k As Integer
      For k = 0 To grdKmpdetails.Rows.Count - 1
         ' A ticked KMP row must have an attendance answer; the extra value in column 5 may stay
         ' blank.
         If grdKmpdetails.Rows(k).Cells(0).Value = True Then
            If toStr(grdKmpdetails.Rows(k).Cells(4).Value).Trim.Length = 0 Then
               Dim blnFocus As Boolean = grdKmpdetails.Focus()
               MessageBox.Show("Please select whether AGM was attended in KMP row " & (k + 1), clsXBRL.MESSAGEBOX_CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Information)
               Return blnValid
            End If
         End If
      Next
      blnValid = True
      Return blnValid
   End Function

   Private Sub grdKmpdetails_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdKmpdetails.CurrentCellDirtyStateChanged
      If grdKmpdetails.IsCurrentCellDirty Then
         Dim value As Boolean = grdKmpdetails.CommitEdit(DataGridViewDataErrorContexts.Commit)
      End If
   End Sub
   Private Sub grdKmpdetails_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grdKmpdetails.DataError
      e.Cancel = False
   End Sub

   Private Sub grdKmpdetails_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdKmpdetails.CellValueChanged
      If e.RowIndex >= 0 AndAlso e.ColumnIndex = 0 Then
         ' Unticking clears and locks both answer cells, so a row marked for deletion in
         ' SaveKmpDetails carries no leftover values.
         If CBool(grdKmpdetails.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
            grdKmpdetails.Rows(e.RowIndex).Cells(4).ReadOnly = False
            grdKmpdetails.Rows(e.RowIndex).Cells(5).ReadOnly = False
         Else
            grdKmpdetails.Rows(e.RowIndex).Cells(4).Value = ""
            grdKmpdetails.Rows(e.RowIndex).Cells(5).Value = ""
            grdKmpdetails.Rows(e.RowIndex).Cells(4).ReadOnly = True
            grdKmpdetails.Rows(e.RowIndex).Cells(5).ReadOnly = True
         End If
      End If
   End Sub

   Private Sub grdKmpdetails_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grdKmpdetails.EditingControlShowing
      Try
         Dim tb As TextBox = CType(e.Control, TextBox)
         RemoveHandler tb.KeyPress, AddressOf grdKmpdetails_KeyPress
         AddHandler tb.KeyPress, AddressOf grdKmpdetails_KeyPress
      Catch ex As Exception
      End Try
      If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
         Dim cb As DataGridViewComboBoxEditingControl = CType(e.Control, DataGridViewComboBoxEditingControl)
         If Not cb Is Nothing Then
            cb.DropDownStyle = ComboBoxStyle.DropDown
         End If
      End If
   End Sub
   Private Sub grdKmpdetails_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
      ' Only column 5 of the KMP grid takes typed text; column 4 is a combo and never gets this
      ' handler.
      If grdKmpdetails.CurrentCell.ColumnIndex = 5 Then
         If IsNumeric(e.KeyChar.ToString) Or e.KeyChar = Chr(8) Or CType(e.KeyChar, String) = "." Or CType(e.KeyChar, String) = "-" Then
            e.Handled = False
         Else
            e.Handled = True
         End If
      End If
   End Sub
   Private Sub btn_privious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_privious.Click
      frmwait = New frm_wait
      frmwait.Show()
      Application.DoEvents()
      ' Only the KMP grid is filled from the previous year; the pay grid stays as it is, and
      ' nothing is stored until Save is pressed.
      BindPrevious()
      BindgadditionalDetailsprevious1()
      frmwait.Close()
      Application.DoEvents()
      frmwait.Dispose()
      Application.DoEvents()
   End Sub

   Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
      Me.Close()
      Me.Hide()
      ' Any unsaved edits are dropped when the form closes, because nothing here saves before
      ' moving on.
      objMainForm.OpenDebenturesTransfer()
   End Sub

   Private Sub btn_previousFrm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_previousFrm.Click
      Me.Close()
      Me.Hide()
      objMainForm.Openturnoverdetail()
   End Sub

   ''' <summary>
   ''' Matches LoadData's signature so the worker can hand it to Invoke or BeginInvoke.
   ''' </summary>
   Private Delegate Sub AsyncMethodCaller()
End Class
