Option Strict Off

Imports System.Windows.Forms

Imports System.Math
Imports System.Globalization.CultureInfo
Imports System.Object

Imports System.Data.SqlClient

Imports W23ACBLL.Helper
Imports W23ACBLL.FileHelper
Imports W23ACBLL


Imports bllDb = W23ACBLL.Database
Imports System.Web.UI.WebControls

Imports Brasatia.Web
Imports Brasatia.Web.WebUtil
Imports Brasatia.Web.Ajax
Imports AdvancedDataGridView

Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

    Private iCurrentYrCode As Integer
    Private iPreviousYrCode As Integer
    Private _StatementType As Integer

    ''' <summary>
    ''' Each click runs two blocks in turn, and each block rebuilds one total line from its child
    ''' lines. Every entry is queued on the same dtoFintag, and a single Insert at the end writes
    ''' them all, so any exit before the Insert stores nothing.
    ''' </summary>
    Private Sub tagCompanyValues2(ByVal e As TreeGridNode, ByVal i As Double, ByVal o As Double)
        ' dtoFintag collects every entry that AddfinTag queues across both blocks; nothing is
        ' written to the database until Insert runs at the end of the handler.
        Dim dtoFintag As New W23ACBLL.FinancialTag_BLL
        Dim error1 As BrasatiaException.BrasatiaException
        ' cEquiveV and cEquiveK are passed to setCEquive for each block; a value above FVT.NONE
        ' afterwards queues one extra entry with that ID.
        Dim cEquiveV As Integer = 0
        Dim cEquiveK As Integer = FVT.NONE
        Dim surString As String

        surString = "5002504-01"

        ' For this literal code the guard always passes; the same check in the second block
        ' catches an empty code returned by findCode.
        If surString.Trim.Length > FVT.NONE Then
            ' setCEquive runs before the node lookup, but the IDs it leaves are used only when the
            ' total line is found in the grid.
            setCEquive(surString, cEquiveV, cEquiveK)

            Dim tgn As TreeGridNode
            ' If the total line is not in the grid, the whole block is skipped: no cells change
            ' and no entries are queued for it.
            tgn = Me.FindNodeNew(surString)
            If tgn IsNot Nothing Then
                ' value1 sums the prior-year column and value2 sums the current-year column; both
                ' start at DECIMAL_NONE, so a block whose child lines are all absent writes that
                ' value back.
                Dim value1 As Double = DECIMAL_NONE
                Dim value2 As Double = DECIMAL_NONE
                Dim k0 As TreeGridNode

                ' Each child code is built by cutting FVT.THREE characters off the end of the
                ' total's code and appending a fixed suffix, so the children found depend on the
                ' format of the total's code. The first child assigns rather than adds, which
                ' matches adding to the starting DECIMAL_NONE only if that value is zero.
                k0 = Me.FindNodeNew(surString.Substring(0, surString.Length - FVT.THREE) & "-02")
                If k0 IsNot Nothing Then
                    ' NullToValue turns an empty cell into "0", so a blank child line counts as
                    ' zero instead of failing the conversion in cellValue.
                    value1 = cellValue(CStr(NullToValue(k0.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 = cellValue(CStr(NullToValue(k0.Cells(colIndex.currentYearValue).Value, "0")))
                End If
                Dim tmp As TreeGridNode
                tmp = Me.FindNodeNew(surString.Substring(0, surString.Length - FVT.THREE) & "-03")
                ' Every child line is optional and a missing one adds nothing. For example, if the
                ' first child holds 100 and 120, the second is absent and the third holds 50 and
                ' 30, the total becomes 150 and 150, provided cellValue returns the plain number.
                If tmp IsNot Nothing Then
                    value1 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.currentYearValue).Value, "0")))
                End If

                tmp = FindNodeNew(surString.Substring(0, surString.Length - FVT.THREE) & "-04")
                If tmp IsNot Nothing Then
                    value1 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.currentYearValue).Value, "0")))
                End If

                tmp = FindNodeNew(surString.Substring(0, surString.Length - FVT.THREE) & "-05")
                If tmp IsNot Nothing Then
                    value1 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.currentYearValue).Value, "0")))
                End If

                ' The sums pass through cellValue before they go back into the total's cells. The
                ' amounts queued below are read back from these cells, so they carry what
                ' cellValue produced rather than the raw Double.
                tgn.Cells(colIndex.prevYearValue).Value = cellValue(CStr(value1))
                tgn.Cells(colIndex.currentYearValue).Value = cellValue(CStr(value2))

                'Update
                dtoFintag.Data_finTag.ID = FVT.NONE
                ' Two entries are queued for each total, both with ID FVT.NONE. The first takes
                ' its amount from the prior-year column with FYear iCurrentYrCode. The second
                ' takes its amount from the current-year column with FYear iPreviousYrCode, and it
                ' also sets FlagN2 from _StatementType.
                dtoFintag.Data_finTag.Amount = CDbl(NullToValue(tgn.Cells(colIndex.prevYearValue).Value, "0"))
                dtoFintag.Data_finTag.FYear = iCurrentYrCode
                dtoFintag.Data_finTag.ParentElementName = vbNullString
                dtoFintag.Data_finTag.AccountName = vbNullString
                dtoFintag.Data_finTag.RoleName = vbNullString
                ' ElementName comes from the total line's costCode cell, which ties the stored
                ' entry to that grid line; NullToString covers an empty cell.
                dtoFintag.Data_finTag.ElementName = NullToString(tgn.Cells(colIndex.costCode).Value)
                dtoFintag.AddfinTag()

                dtoFintag.Data_finTag.ID = FVT.NONE
                dtoFintag.Data_finTag.Amount = CDbl(NullToValue(tgn.Cells(colIndex.currentYearValue).Value, "0"))
                dtoFintag.Data_finTag.FYear = iPreviousYrCode
                dtoFintag.Data_finTag.ParentElementName = vbNullString
                dtoFintag.Data_finTag.AccountName = vbNullString
                dtoFintag.Data_finTag.RoleName = vbNullString
                dtoFintag.Data_finTag.ElementName = NullToString(tgn.Cells(colIndex.costCode).Value)
                dtoFintag.Data_finTag.FlagN2 = _StatementType
                dtoFintag.AddfinTag()

                ' For these extra entries only ID and FlagN1 are assigned here; they are queued
                ' only when setCEquive left a positive ID.
                If cEquiveV > FVT.NONE Then
                    dtoFintag.Data_finTag.ID = cEquiveV
                    dtoFintag.Data_finTag.FlagN1 = DECIMAL_ONE
                    dtoFintag.AddfinTag()
                End If

                If cEquiveK > FVT.NONE Then
                    dtoFintag.Data_finTag.ID = cEquiveK
                    dtoFintag.Data_finTag.FlagN1 = DECIMAL_ONE
                    dtoFintag.AddfinTag()
                End If

            End If
        End If

        ' In this block the total code and every child code go through findCode. The length check
        ' stops the block when findCode gives an empty code for the total.
        surString = findCode("5005002-01")

        If surString.Trim.Length > FVT.NONE Then
            setCEquive(surString, cEquiveV, cEquiveK)
            Dim tgn As TreeGridNode
            tgn = Me.FindNodeNew(surString)
            If tgn IsNot Nothing Then
                Dim value1 As Double = DECIMAL_NONE
                Dim value2 As Double = DECIMAL_NONE
                Dim k0 As TreeGridNode

                ' The total is the sum of the child lines coded 5005004-01, 5005005-01, 5005007-01
                ' and 5005008-01, each first resolved through findCode; a code that resolves to no
                ' node is skipped.
                k0 = FindNodeNew(findCode("5005004-01"))
                If k0 IsNot Nothing Then
                    value1 = cellValue(CStr(NullToValue(k0.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 = cellValue(CStr(NullToValue(k0.Cells(colIndex.currentYearValue).Value, "0")))
                End If

                Dim tmp As TreeGridNode
                tmp = FindNodeNew(findCode("5005005-01"))
                If tmp IsNot Nothing Then
                    value1 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.currentYearValue).Value, "0")))
                End If

                tmp = FindNodeNew(findCode("5005007-01"))
                If tmp IsNot Nothing Then
                    value1 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.currentYearValue).Value, "0")))
                End If

                tmp = FindNodeNew(findCode("5005008-01"))
                If tmp IsNot Nothing Then
                    value1 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.currentYearValue).Value, "0")))
                End If

                ' The sums are written back into the total line's cells and then read again for
                ' the two queued entries, as in the first block.
                tgn.Cells(colIndex.prevYearValue).Value = cellValue(CStr(value1))
                tgn.Cells(colIndex.currentYearValue).Value = cellValue(CStr(value2))

                'Update
                dtoFintag.Data_finTag.ID = FVT.NONE
                dtoFintag.Data_finTag.Amount = CDbl(NullToValue(tgn.Cells(colIndex.prevYearValue).Value, "0"))
                dtoFintag.Data_finTag.FYear = iCurrentYrCode
                dtoFintag.Data_finTag.ParentElementName = vbNullString
                dtoFintag.Data_finTag.AccountName = vbNullString
                dtoFintag.Data_finTag.RoleName = vbNullString
                dtoFintag.Data_finTag.ElementName = NullToString(tgn.Cells(colIndex.costCode).Value)
                dtoFintag.AddfinTag()

                dtoFintag.Data_finTag.ID = FVT.NONE
                dtoFintag.Data_finTag.Amount = CDbl(NullToValue(tgn.Cells(colIndex.currentYearValue).Value, "0"))
                dtoFintag.Data_finTag.FYear = iPreviousYrCode
                dtoFintag.Data_finTag.ParentElementName = vbNullString
                dtoFintag.Data_finTag.AccountName = vbNullString
                dtoFintag.Data_finTag.RoleName = vbNullString
                dtoFintag.Data_finTag.ElementName = NullToString(tgn.Cells(colIndex.costCode).Value)
                dtoFintag.Data_finTag.FlagN2 = _StatementType
                dtoFintag.AddfinTag()

                If cEquiveV > FVT.NONE Then
                    dtoFintag.Data_finTag.ID = cEquiveV
                    dtoFintag.Data_finTag.FlagN1 = DECIMAL_ONE
                    dtoFintag.AddfinTag()
                End If

                If cEquiveK > FVT.NONE Then
                    dtoFintag.Data_finTag.ID = cEquiveK
                    dtoFintag.Data_finTag.FlagN1 = DECIMAL_ONE
                    dtoFintag.AddfinTag()
                End If
            End If
        End If

        'Insert
        error1 = BrasatiaException.BrasatiaException.getNewObject

        ' Insert writes every queued entry to gDbName, and error1 receives the failure details. On
        ' success showData reloads the grid. On failure the database error is shown and the
        ' handler returns, while the totals already written into the grid cells stay on screen
        ' without being stored.
        If dtoFintag.Insert(error1, gDbName) Then
            Call showData()
        Else
            MessageBox.Show(error1.DatabaseError, gAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' These references are released only on the success path, because the failure branch exits
        ' first.
        dtoFintag = Nothing
        error1 = Nothing



    End Sub

    ''' <summary>
    ''' This handler follows the same queue-then-insert pattern, but every code is a fixed literal
    ''' and none goes through findCode. The second block depends on the total that the first block
    ''' has just written.
    ''' </summary>
    Private Sub saveValues2(ByVal e As TreeGridNode)

        Dim dtoFintag As New W23ACBLL.FinancialTag_BLL
        Dim error1 As BrasatiaException.BrasatiaException
        Dim cEquiveV As Integer = 0
        Dim cEquiveK As Integer = FVT.NONE
        Dim surString As String


        ' The check always passes for a literal and is kept only to mirror the block structure.
        surString = "5002504-01"

        If surString.Trim.Length > FVT.NONE Then
            setCEquive(surString, cEquiveV, cEquiveK)

            Dim tgn As TreeGridNode
            tgn = Me.FindNodeNew(surString)
            If tgn IsNot Nothing Then
                Dim value1 As Double = DECIMAL_NONE
                Dim value2 As Double = DECIMAL_NONE
                Dim k0 As TreeGridNode

                k0 = Me.FindNodeNew("5002504-02")
                If k0 IsNot Nothing Then
                    value1 = cellValue(CStr(NullToValue(k0.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 = cellValue(CStr(NullToValue(k0.Cells(colIndex.currentYearValue).Value, "0")))
                End If
                Dim tmp As TreeGridNode
                tmp = Me.FindNodeNew("5002504-03")
                If tmp IsNot Nothing Then
                    value1 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.currentYearValue).Value, "0")))
                End If

                tmp = Me.FindNodeNew("5002504-04")
                If tmp IsNot Nothing Then
                    value1 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.currentYearValue).Value, "0")))
                End If

                tmp = FindNodeNew("5002504-05")
                If tmp IsNot Nothing Then
                    value1 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.currentYearValue).Value, "0")))
                End If

                tmp = FindNodeNew("5002504-06")
                If tmp IsNot Nothing Then
                    value1 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.currentYearValue).Value, "0")))
                End If

                tmp = FindNodeNew("5002504-07")
                If tmp IsNot Nothing Then
                    value1 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.currentYearValue).Value, "0")))
                End If

                ' These cells are what the second block reads for 5002504-01, so they must be
                ' updated before that block runs.
                tgn.Cells(colIndex.prevYearValue).Value = cellValue(CStr(value1))
                tgn.Cells(colIndex.currentYearValue).Value = cellValue(CStr(value2))

                'Update
                dtoFintag.Data_finTag.ID = FVT.NONE
                dtoFintag.Data_finTag.Amount = CDbl(NullToValue(tgn.Cells(colIndex.prevYearValue).Value, "0"))
                dtoFintag.Data_finTag.FYear = iCurrentYrCode
                dtoFintag.Data_finTag.ParentElementName = vbNullString
                dtoFintag.Data_finTag.AccountName = vbNullString
                dtoFintag.Data_finTag.RoleName = vbNullString
                dtoFintag.Data_finTag.ElementName = NullToString(tgn.Cells(colIndex.costCode).Value)
                dtoFintag.AddfinTag()

                dtoFintag.Data_finTag.ID = FVT.NONE
                dtoFintag.Data_finTag.Amount = CDbl(NullToValue(tgn.Cells(colIndex.currentYearValue).Value, "0"))
                dtoFintag.Data_finTag.FYear = iPreviousYrCode
                dtoFintag.Data_finTag.ParentElementName = vbNullString
                dtoFintag.Data_finTag.AccountName = vbNullString
                dtoFintag.Data_finTag.RoleName = vbNullString
                dtoFintag.Data_finTag.ElementName = NullToString(tgn.Cells(colIndex.costCode).Value)
                dtoFintag.Data_finTag.FlagN2 = _StatementType
                dtoFintag.AddfinTag()

                If cEquiveV > FVT.NONE Then
                    dtoFintag.Data_finTag.ID = cEquiveV
                    dtoFintag.Data_finTag.FlagN1 = DECIMAL_ONE
                    dtoFintag.AddfinTag()
                End If

                If cEquiveK > FVT.NONE Then
                    dtoFintag.Data_finTag.ID = cEquiveK
                    dtoFintag.Data_finTag.FlagN1 = DECIMAL_ONE
                    dtoFintag.AddfinTag()
                End If

            End If
        End If

        ' This total combines 5005004-02 with the total 5002504-01 computed in the first block, so
        ' the two blocks cannot be swapped without summing a stale value.
        surString = "5005002-02"

        If surString.Trim.Length > FVT.NONE Then
            setCEquive(surString, cEquiveV, cEquiveK)
            Dim tgn As TreeGridNode

            tgn = Me.FindNodeNew(surString)
            If tgn IsNot Nothing Then
                Dim value1 As Double = DECIMAL_NONE
                Dim value2 As Double = DECIMAL_NONE
                Dim k0 As TreeGridNode

                k0 = Me.FindNodeNew("5005004-02")
                If k0 IsNot Nothing Then
                    value1 = cellValue(CStr(NullToValue(k0.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 = cellValue(CStr(NullToValue(k0.Cells(colIndex.currentYearValue).Value, "0")))
                End If

                Dim tmp As TreeGridNode
                ' This child is the total line rewritten in the first block. For example, if that
                ' block set it to 300 and 250 and 5005004-02 holds 100 and 80, this total becomes
                ' 400 and 330.
                tmp = Me.FindNodeNew("5002504-01")
                If tmp IsNot Nothing Then
                    value1 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.prevYearValue).Value, "0")))
                    value2 += cellValue(CStr(NullToValue(tmp.Cells(colIndex.currentYearValue).Value, "0")))
                End If

                ' The combined sums replace the cell values, which are then read back for the
                ' queued amounts as in the other blocks.
                tgn.Cells(colIndex.prevYearValue).Value = cellValue(CStr(value1))
                tgn.Cells(colIndex.currentYearValue).Value = cellValue(CStr(value2))

                'Update
                dtoFintag.Data_finTag.ID = FVT.NONE
                dtoFintag.Data_finTag.Amount = CDbl(NullToValue(tgn.Cells(colIndex.prevYearValue).Value, "0"))
                dtoFintag.Data_finTag.FYear = iCurrentYrCode
                dtoFintag.Data_finTag.ParentElementName = vbNullString
                dtoFintag.Data_finTag.AccountName = vbNullString
                dtoFintag.Data_finTag.RoleName = vbNullString
                dtoFintag.Data_finTag.ElementName = NullToString(tgn.Cells(colIndex.costCode).Value)
                dtoFintag.AddfinTag()

                dtoFintag.Data_finTag.ID = FVT.NONE
                dtoFintag.Data_finTag.Amount = CDbl(NullToValue(tgn.Cells(colIndex.currentYearValue).Value, "0"))
                dtoFintag.Data_finTag.FYear = iPreviousYrCode
                dtoFintag.Data_finTag.ParentElementName = vbNullString
                dtoFintag.Data_finTag.AccountName = vbNullString
                dtoFintag.Data_finTag.RoleName = vbNullString
                dtoFintag.Data_finTag.ElementName = NullToString(tgn.Cells(colIndex.costCode).Value)
                dtoFintag.Data_finTag.FlagN2 = _StatementType
                dtoFintag.AddfinTag()

                If cEquiveV > FVT.NONE Then
                    dtoFintag.Data_finTag.ID = cEquiveV
                    dtoFintag.Data_finTag.FlagN1 = DECIMAL_ONE
                    dtoFintag.AddfinTag()
                End If

                If cEquiveK > FVT.NONE Then
                    dtoFintag.Data_finTag.ID = cEquiveK
                    dtoFintag.Data_finTag.FlagN1 = DECIMAL_ONE
                    dtoFintag.AddfinTag()
                End If
            End If
        End If

        'Insert
        error1 = BrasatiaException.BrasatiaException.getNewObject

        ' One Insert stores the entries from both blocks together, so a failure stores neither
        ' total, while the grid keeps showing both recalculated values.
        If dtoFintag.Insert(error1, gDbName) Then
            Call showData()
        Else
            MessageBox.Show(error1.DatabaseError, gAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        dtoFintag = Nothing
        error1 = Nothing

    End Sub

End Class
