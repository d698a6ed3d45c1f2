Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports W23ACBLL
Imports WebControlCS.UtilHelper
Imports Control = System.Windows.Forms.Control
Imports Point = System.Drawing.Point
Imports System.Windows.Forms

Partial Public Class frm_Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills ListView1 with cash records each time the text in either filter box changes. It gets
    ''' the Form2 cash DataSet from Form2_BLL using _vvs, keeps the rows of table Form2_ListView
    ''' whose CASHNO is in the list held by _CASHNO, and adds one list item for each of those rows.
    ''' Each item shows CashDate and GLIDATE as converted by NumberToDate, followed by the other
    ''' fields as F2DE0CB returns them, in a fixed order that must match the list's columns. The
    ''' unconverted date values are stored in the Tags of the first two cells.
    ''' </summary>
    Private Sub LoadCashList() Handles txtFilter1.TextChanged, txtFilter2.TextChanged
 
        Dim objBLL_TO As New Form2_BLL
        Dim dsData_TO As New DataSet
        ' The full data set is fetched on every call. The business object is released right after
        ' this line because only the returned DataSet is used below.
        dsData_TO = objBLL_TO.GetData_Form2_Cash(_vvs)
        objBLL_TO = Nothing
        ' Cleared first, so each change lists the rows once.
        ListView1.Items.Clear()

        ' Three nested guards apply. A missing data set, a missing Form2_ListView table or a table
        ' with zero rows each end the method without adding anything to ListView1.
        If dsData_TO IsNot Nothing Then
            If dsData_TO.Tables("Form2_ListView") IsNot Nothing Then
                If dsData_TO.Tables("Form2_ListView").Rows.Count > 0 Then
                    Dim dr() As DataRow, i As Integer
                    ' The filter is joined as plain text, so _CASHNO must convert to text that
                    ' DataTable.Select accepts inside an IN list. For example, a _CASHNO of "3,7"
                    ' gives "CASHNO in (3,7)" and selects only rows whose CASHNO is 3 or 7. When
                    ' nothing matches, the array is empty and no item is added.
                    dr = dsData_TO.Tables("Form2_ListView").Select("CASHNO in (" + CType(_CASHNO, String) + ")")
                    Dim objlistviewitem As ListViewItem
                    If dr.Length > 0 Then
                        ' Each pass builds one item completely. If a conversion or a column lookup
                        ' throws, the items already added for earlier rows stay in ListView1 and
                        ' the remaining rows are not added.
                        For i = 0 To dr.Length - 1 Step 1
                            objlistviewitem = New ListViewItem
                            ' Items.Add with a string creates the item and returns it, so the
                            ' item's own text (cell 0) is CashDate after Convert.ToDecimal and
                            ' NumberToDate. If F2DE0CB does not return numeric text,
                            ' Convert.ToDecimal throws FormatException and the load stops at this
                            ' row.
                            objlistviewitem = ListView1.Items.Add(NumberToDate(Convert.ToDecimal(F2DE0CB(dr(i)("CashDate"), "String"))))
                            ' The Tag of cell 0 keeps the CashDate string before NumberToDate, so
                            ' code that reads the item can get the original value back without
                            ' parsing the display text.
                            objlistviewitem.SubItems(0).Tag = F2DE0CB(dr(i)("CashDate"), "String")
                            ' The first added sub-item gets index 1, because index 0 is the item's
                            ' own text. GLIDATE follows the same decimal-then-NumberToDate path as
                            ' CashDate.
                            objlistviewitem.SubItems.Add(NumberToDate(Convert.ToDecimal(F2DE0CB(dr(i)("GLIDATE"), "String"))))
                            ' Index 1 refers to the GLIDATE cell added just above, so this line
                            ' must stay directly after that Add.
                            objlistviewitem.SubItems(1).Tag = F2DE0CB(dr(i)("GLIDATE"), "String")
                            ' From here on, every field is added as the text F2DE0CB returns,
                            ' without NumberToDate, including date-named fields such as EndDate1
                            ' and QHDATE. Each Add takes the next index, so the k-th value added
                            ' fills column k. Inserting or removing a line shifts every later
                            ' column.
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("EndDate1"), "String"))
                            ' Indexing a DataRow by a column name that Form2_ListView does not
                            ' contain throws ArgumentException, so each name in this run must
                            ' exist in the returned table.
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("CUID"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("Site_Name"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("Case_Desc"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("QHDATE"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("QHQDM"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("SBDCTR"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("Receiving_Company"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("LKJD_NAME"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("Area"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("WorkClass"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("UType30"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("HRDC"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("Desc_CS"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("WORKCLASSTEXT"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("TACS_WorkClass"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DescDocumentName"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("ISSUEDESC"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DescNASMethodMeasurment"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DescWithSludge"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DescNASMethod"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DescNASWorkClass"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("AnalyzeMethod"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("AnalyzeMeth"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("SITETYPETEXT"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DescTedadChah"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DescGridBetween"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DescEntehayeShabake"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("GridNearSite"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DescEnteqalTextSite"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("Case_Desc1"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("BCompanyID"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("tedanarbal"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DescNarbalMioneBox"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PURPOSES"), "String"))

                            ' These four fields keep the same append order as the rest, so they
                            ' land in the next four columns after PURPOSES.
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DescKolMhatMohavate"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DescKolMhatMorde"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("KOLMHATAB"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DescHorefHadis"), "String"))


                            ' From here the fields come in groups of six: a leading field, then
                            ' DesHRDC, DESKH, DESKD and DesDER names that share a suffix, then a
                            ' PLTCONT field. The first group is DACSP, DesHRDC1, DESKH1, DESKD1,
                            ' DesDER1 and PLTCONT.
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DACSP"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesHRDC1"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKH1"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKD1"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesDER1"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PLTCONT"), "String"))

                            ' In this group the PLTCONT suffix is one lower than the others
                            ' (suffix 2 with PLTCONT1), so columns have to be matched by position,
                            ' not by suffix.
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DACP"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesHRDC2"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKH2"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKD2"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesDER2"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PLTCONT1"), "String"))

                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DACSFR"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesHRDC3"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKH3"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKD3"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesDER3"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PLTCONT2"), "String"))

                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DACSFR1"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesHRDC4"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKH4"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKD4"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesDER4"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PLTCONT3"), "String"))

                            ' This group breaks the numbering: suffix 16 sits between suffixes 4
                            ' and 5 and is paired with PLTCONT13. The suffixes therefore do not
                            ' give the column order; only the order of these lines does.
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DACSFR1Cus"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesHRDC16"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKH16"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKD16"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesDER16"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PLTCONT13"), "String"))

                            ' The groups resume at suffix 5 with PLTCONT4 and advance one suffix
                            ' per group through suffix 13.
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesKhrouji"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesHRDC5"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKH5"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKD5"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesDER5"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PLTCONT4"), "String"))

                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesBarname"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesHRDC6"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKH6"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKD6"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesDER6"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PLTCONT5"), "String"))

                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("Desconer14"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesHRDC7"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKH7"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKD7"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesDER7"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PLTCONT6"), "String"))

                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("Desp010"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesHRDC8"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKH8"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKD8"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesDER8"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PLTCONT7"), "String"))

                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("Despm"), "String"))
                            ' Some names from here are written in a different case (DESHRDC9,
                            ' DESDER9). DataRow lookup by name ignores case unless the table has
                            ' two columns whose names differ only in case, so these still resolve
                            ' to their columns.
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESHRDC9"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKH9"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKD9"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESDER9"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PLTCONT8"), "String"))

                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesCOMMENTS"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesHRDC10"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKH10"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKD10"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESDER10"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PLTCONT9"), "String"))

                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("Desse"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESHRDC11"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKH11"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKD11"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESDER11"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PLTCONT10"), "String"))

                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESPN"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESHRDC12"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKH12"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKD12"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESDER12"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PLTCONT11"), "String"))

                            ' This is the last group. A field appended after PLTCONT12 would
                            ' become the list's final column and would need a matching column
                            ' header.
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DesKhaki"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESHRDC13"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKH13"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESKD13"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("DESDER13"), "String"))
                            objlistviewitem.SubItems.Add(F2DE0CB(dr(i)("PLTCONT12"), "String"))


                        Next
                    End If
                End If
            End If
        End If
    End Sub


End Class
