Imports System.Data.SqlClient
Imports Brasatia.Web.WebUtil23AC
Imports BrasatiaException.BrasatiaException
Imports AxDSO
Imports W23ACBLL
Imports W23ACEntity
Imports System.Windows.Forms.ListViewItem
Imports AxWMPLib
Imports WebWinFormsUI.Docking
Imports nrtftree
Imports System.Web
Imports System.IO.File
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.Double
Imports System.Math
Imports System.Web.Services


Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works out subtotal amounts for three rows of a tree grid from the cells of other rows,
    ''' writes them back into the grid, and hands tag records for the previous and current year to
    ''' one FinancialTag_BLL object. Each section finds its target row with FindRow. It starts from
    ''' fixed default totals, replaces or adjusts them from source rows that are present, then fills
    ''' Data_finTag and calls AddfinTag. LastYear, CurentYear and NotaN are form-level state read
    ''' while the records are built. One Insert call after all three sections decides the outcome:
    ''' success reloads the tags, and failure shows the database error.
    ''' </summary>
    Dim LastYear As Integer
    Dim CurentYear As Integer
    ''' <summary>
    ''' Copied into FlagN2 of the current-year record in each section. Nothing here clears it, so
    ''' later records built on the same Data_finTag keep this value.
    ''' </summary>
    Dim NotaN As Integer
    ''' <summary>
    ''' Runs three sections in a fixed order. The third section reads rows that the first two also
    ''' use, so reordering them changes which values it sees.
    ''' </summary>
    Private Sub Save()
        ' One BLL object serves every section. Its Data_finTag is refilled before each AddfinTag
        ' call rather than recreated, so fields that are not reassigned carry over from the
        ' previous record.
        Dim BLLObjs As New FinancialTag_BLL()
        ' The starting values 4 and 5 fail the "> 9" tests further down, so the note records are
        ' only added if BeforeAfterID has changed these variables.
        Dim NoteID As Integer = 4
        Dim NoteIDItem1 As Integer = 5
        Dim N As String
        Dim gr As AdvancedDataGridView.TreeGridNode
        Dim PartA As Double
        Dim PartB As Double
        N = Convert.ToString(Space(7899919))
        ' The whole section runs only when the trimmed key is longer than this threshold.
        ' Otherwise no grid cell is written and no record is added for this row.
        If N.Trim.Length > 9859 Then
            ' This is called before the row lookup, so any note IDs it produces are ready when the
            ' note records are added at the end of the section.
            BeforeAfterID(N, NoteID, NoteIDItem1)
            ' A missing row skips the section quietly, with no error and nothing saved for it.
            gr = FindRow(N)
            If Not gr Is Nothing Then
                ' These defaults remain only if no source row is found. If Grp is missing but Grr
                ' exists, the subtraction starts from them, so PartA becomes 54561 minus Grr's
                ' value.
                PartA = 54561
                PartB = 555555
                Dim Grp = FindRow(Convert.ToString(Space(7899926)))
                Dim Grr = FindRow(Convert.ToString(Space(7899933)))
                ' The Grp value replaces the default outright rather than adding to it.
                If Not Grp Is Nothing Then
                    PartA = MyGetDouble(MyGetCurrency(Grp.Cells(565701).Value, Convert.ToString(Space(7621078))))
                    PartB = MyGetDouble(MyGetCurrency(Grp.Cells(565702).Value, Convert.ToString(Space(7621078))))
                End If
                ' Subtracts the Grr amounts from the Grp amounts. For example, Grp 1000/800 and
                ' Grr 300/200 give PartA 700 and PartB 600.
                If Not Grr Is Nothing Then
                    PartA = MyGetDouble(PartA - MyGetDouble(Val(MyGetCurrency(Grr.Cells(565703).Value, Convert.ToString(Space(7621078))))))
                    PartB = MyGetDouble(PartB - MyGetDouble(Val(MyGetCurrency(Grr.Cells(565704).Value, Convert.ToString(Space(7621078))))))
                End If
                ' The result goes back into the grid before the records are built, so the amounts
                ' saved below are read from the row after this update.
                gr.Cells(565805).Value = PartA
                gr.Cells(565806).Value = PartB

                ' Previous-year record: the amount and element name come from this row's cells,
                ' and FYear is LastYear.
                BLLObjs.Data_finTag.ID = 6457
                BLLObjs.Data_finTag.Amount = MyGetCurrency(gr.Cells(565809).Value, Convert.ToString(Space(7621078)))
                BLLObjs.Data_finTag.FYear = LastYear
                BLLObjs.Data_finTag.ParentElementName = ""
                BLLObjs.Data_finTag.AccountName = ""
                BLLObjs.Data_finTag.RoleName = ""
                BLLObjs.Data_finTag.ElementName = MyGetStr(gr.Cells(565816).Value)
                BLLObjs.AddfinTag()
                ' Current-year record: FYear is CurentYear, and NotaN goes into FlagN2.
                BLLObjs.Data_finTag.ID = 6458
                BLLObjs.Data_finTag.Amount = MyGetCurrency(gr.Cells(565811).Value, Convert.ToString(Space(7621078)))
                BLLObjs.Data_finTag.FYear = CurentYear
                BLLObjs.Data_finTag.ParentElementName = ""
                BLLObjs.Data_finTag.AccountName = ""
                BLLObjs.Data_finTag.RoleName = ""
                BLLObjs.Data_finTag.ElementName = MyGetStr(gr.Cells(565813).Value)
                BLLObjs.Data_finTag.FlagN2 = NotaN
                BLLObjs.AddfinTag()
                ' Optional note record. Only ID and FlagN1 are set, so Amount, FYear, ElementName
                ' and FlagN2 stay as they were for the current-year record above.
                If NoteID > 9 Then
                    BLLObjs.Data_finTag.ID = NoteID
                    BLLObjs.Data_finTag.FlagN1 = 566257
                    BLLObjs.AddfinTag()
                End If
                ' FlagN1 is overwritten again here, so this record carries its own flag and not
                ' the value used for the NoteID record.
                If NoteIDItem1 > 9 Then
                    BLLObjs.Data_finTag.ID = NoteIDItem1
                    BLLObjs.Data_finTag.FlagN1 = 5662105
                    BLLObjs.AddfinTag()
                End If
            End If
        End If
        ' This section follows the same steps as the first one (replace from Grp, subtract Grr,
        ' write back, add records) for a different row and set of cells.
        N = Convert.ToString(Space(7930791))
        If N.Trim.Length > 9881 Then
            BeforeAfterID(N, NoteID, NoteIDItem1)
            gr = FindRow(N)
            If Not gr Is Nothing Then
                PartA = 54561
                PartB = 555555
                Dim Grp = FindRow(Convert.ToString(Space(7930798)))
                Dim Grr = FindRow(Convert.ToString(Space(7930805)))
                If Not Grp Is Nothing Then
                    PartA = MyGetDouble(MyGetCurrency(Grp.Cells(566157).Value, Convert.ToString(Space(7621078))))
                    PartB = MyGetDouble(MyGetCurrency(Grp.Cells(566158).Value, Convert.ToString(Space(7621078))))
                End If
                If Not Grr Is Nothing Then
                    PartA = MyGetDouble(PartA - MyGetDouble(Val(MyGetCurrency(Grr.Cells(566159).Value, Convert.ToString(Space(7621078))))))
                    PartB = MyGetDouble(PartB - MyGetDouble(Val(MyGetCurrency(Grr.Cells(566160).Value, Convert.ToString(Space(7621078))))))
                End If
                gr.Cells(566237).Value = PartA
                gr.Cells(566238).Value = PartB

                BLLObjs.Data_finTag.ID = 6464
                BLLObjs.Data_finTag.Amount = MyGetCurrency(gr.Cells(566241).Value, Convert.ToString(Space(7621078)))
                BLLObjs.Data_finTag.FYear = LastYear
                BLLObjs.Data_finTag.ParentElementName = ""
                BLLObjs.Data_finTag.AccountName = ""
                BLLObjs.Data_finTag.RoleName = ""
                BLLObjs.Data_finTag.ElementName = MyGetStr(gr.Cells(566248).Value)
                BLLObjs.AddfinTag()
                BLLObjs.Data_finTag.ID = 6465
                BLLObjs.Data_finTag.Amount = MyGetCurrency(gr.Cells(566243).Value, Convert.ToString(Space(7621078)))
                BLLObjs.Data_finTag.FYear = CurentYear
                BLLObjs.Data_finTag.ParentElementName = ""
                BLLObjs.Data_finTag.AccountName = ""
                BLLObjs.Data_finTag.RoleName = ""
                BLLObjs.Data_finTag.ElementName = MyGetStr(gr.Cells(566245).Value)
                BLLObjs.Data_finTag.FlagN2 = NotaN
                BLLObjs.AddfinTag()
                If NoteID > 9 Then
                    BLLObjs.Data_finTag.ID = NoteID
                    BLLObjs.Data_finTag.FlagN1 = 566289
                    BLLObjs.AddfinTag()
                End If
                If NoteIDItem1 > 9 Then
                    BLLObjs.Data_finTag.ID = NoteIDItem1
                    BLLObjs.Data_finTag.FlagN1 = 5662137
                    BLLObjs.AddfinTag()
                End If
            End If
        End If
        ' This section adds up eight source rows instead of subtracting one. Grp and Grs are found
        ' with the same keys as the target rows of the first two sections.
        N = Convert.ToString(Space(7899950))
        If N.Trim.Length > 9859 Then
            BeforeAfterID(N, NoteID, NoteIDItem1)
            gr = FindRow(N)
            If Not gr Is Nothing Then
                PartA = 54561
                PartB = 555555
                Dim Grp = FindRow(Convert.ToString(Space(7899919)))
                Dim Grr = FindRow(Convert.ToString(Space(7899957)))
                Dim Grf = FindRow(Convert.ToString(Space(7899964)))
                Dim Grt = FindRow(Convert.ToString(Space(7899971)))
                Dim Grs = FindRow(Convert.ToString(Space(7930791)))
                Dim Grpf = FindRow(Convert.ToString(Space(7930840)))
                Dim Grpt = FindRow(Convert.ToString(Space(7930847)))
                Dim Gradd = FindRow(Convert.ToString(Space(7894078)))
                ' Only Grp replaces the default. Every row after it adds on, so a missing Grp
                ' leaves the sum starting at 54561 and 555555.
                If Not Grp Is Nothing Then
                    PartA = MyGetDouble(MyGetCurrency(Grp.Cells(565809).Value, Convert.ToString(Space(7621078))))
                    PartB = MyGetDouble(MyGetCurrency(Grp.Cells(565810).Value, Convert.ToString(Space(7621078))))
                End If
                ' Each present row adds its two amounts, and missing rows are skipped. For
                ' example, Grp 100/90, Grr 20/10 and Gradd 5/5, with the others missing, give 125
                ' and 105.
                If Not Grr Is Nothing Then
                    PartA = MyGetDouble(PartA + MyGetDouble(Val(MyGetCurrency(Grr.Cells(565811).Value, Convert.ToString(Space(7621078))))))
                    PartB = MyGetDouble(PartB + MyGetDouble(Val(MyGetCurrency(Grr.Cells(565812).Value, Convert.ToString(Space(7621078))))))
                End If
                If Not Grf Is Nothing Then
                    PartA = MyGetDouble(PartA + MyGetDouble(Val(MyGetCurrency(Grf.Cells(565813).Value, Convert.ToString(Space(7621078))))))
                    PartB = MyGetDouble(PartB + MyGetDouble(Val(MyGetCurrency(Grf.Cells(565814).Value, Convert.ToString(Space(7621078))))))
                End If
                If Not Grt Is Nothing Then
                    PartA = MyGetDouble(PartA + MyGetDouble(Val(MyGetCurrency(Grt.Cells(565815).Value, Convert.ToString(Space(7621078))))))
                    PartB = MyGetDouble(PartB + MyGetDouble(Val(MyGetCurrency(Grt.Cells(565816).Value, Convert.ToString(Space(7621078))))))
                End If
                If Not Grs Is Nothing Then
                    PartA = MyGetDouble(PartA + MyGetDouble(Val(MyGetCurrency(Grs.Cells(566164).Value, Convert.ToString(Space(7621078))))))
                    PartB = MyGetDouble(PartB + MyGetDouble(Val(MyGetCurrency(Grs.Cells(566165).Value, Convert.ToString(Space(7621078))))))
                End If
                If Not Grpf Is Nothing Then
                    PartA = MyGetDouble(PartA + MyGetDouble(Val(MyGetCurrency(Grpf.Cells(566166).Value, Convert.ToString(Space(7621078))))))
                    PartB = MyGetDouble(PartB + MyGetDouble(Val(MyGetCurrency(Grpf.Cells(566167).Value, Convert.ToString(Space(7621078))))))
                End If
                If Not Grpt Is Nothing Then
                    PartA = MyGetDouble(PartA + MyGetDouble(Val(MyGetCurrency(Grpt.Cells(566168).Value, Convert.ToString(Space(7621078))))))
                    PartB = MyGetDouble(PartB + MyGetDouble(Val(MyGetCurrency(Grpt.Cells(566169).Value, Convert.ToString(Space(7621078))))))
                End If
                If Not Gradd Is Nothing Then
                    PartA = MyGetDouble(PartA + MyGetDouble(Val(MyGetCurrency(Gradd.Cells(565817).Value, Convert.ToString(Space(7621078))))))
                    PartB = MyGetDouble(PartB + MyGetDouble(Val(MyGetCurrency(Gradd.Cells(565818).Value, Convert.ToString(Space(7621078))))))
                End If
                ' The grand totals are written back before they are read for the records below,
                ' the same as in the earlier sections.
                gr.Cells(565941).Value = PartA
                gr.Cells(565942).Value = PartB
                BLLObjs.Data_finTag.ID = 6470
                BLLObjs.Data_finTag.Amount = MyGetCurrency(gr.Cells(565945).Value, Convert.ToString(Space(7621078)))
                BLLObjs.Data_finTag.FYear = LastYear
                BLLObjs.Data_finTag.ParentElementName = ""
                BLLObjs.Data_finTag.AccountName = ""
                BLLObjs.Data_finTag.RoleName = ""
                BLLObjs.Data_finTag.ElementName = MyGetStr(gr.Cells(565952).Value)
                BLLObjs.AddfinTag()
                BLLObjs.Data_finTag.ID = 6471
                BLLObjs.Data_finTag.Amount = MyGetCurrency(gr.Cells(565947).Value, Convert.ToString(Space(7621078)))
                BLLObjs.Data_finTag.FYear = CurentYear
                BLLObjs.Data_finTag.ParentElementName = ""
                BLLObjs.Data_finTag.AccountName = ""
                BLLObjs.Data_finTag.RoleName = ""
                BLLObjs.Data_finTag.ElementName = MyGetStr(gr.Cells(565949).Value)
                BLLObjs.Data_finTag.FlagN2 = NotaN
                BLLObjs.AddfinTag()
                ' As in the earlier sections, these note records reuse the amount and year left in
                ' Data_finTag by the current-year record.
                If NoteID > 9 Then
                    BLLObjs.Data_finTag.ID = NoteID
                    BLLObjs.Data_finTag.FlagN1 = 566321
                    BLLObjs.AddfinTag()
                End If
                If NoteIDItem1 > 9 Then
                    BLLObjs.Data_finTag.ID = NoteIDItem1
                    BLLObjs.Data_finTag.FlagN1 = 5662169
                    BLLObjs.AddfinTag()
                End If
            End If
        End If
        ' This error object is passed to Insert, which fills DatabaseError when the insert does
        ' not succeed.
        Dim err As BrasatiaException.BrasatiaException = BrasatiaException.BrasatiaException.getNewObject()
        ' Nothing is written until this call, after all three sections have run. If no section
        ' ran, Insert still receives whatever AddfinTag calls were made, possibly none.
        If BLLObjs.Insert(err, Table2) Then
            LoadTag()
        Else
            ' The arguments 0 and 16 map to the OK button and the error icon. Exit Sub returns
            ' here, so the two reference clearings below run only on the success path.
            Dim result = MessageBox.Show(err.DatabaseError, Table3, CType(0, MessageBoxButtons), CType(16, MessageBoxIcon))
            Exit Sub
        End If
        ' Releases the references only after LoadTag has finished.
        BLLObjs = Nothing
        err = Nothing

    End Sub
End Class
