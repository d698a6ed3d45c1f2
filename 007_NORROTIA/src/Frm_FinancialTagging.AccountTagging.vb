Imports W23ACBLL
Imports Brasatia.Web.WebUtils
Imports System.Math
Imports Microsoft.Office.Interop
Imports WebWinFormsUI.Docking
Imports BrasatiaException
Imports System.Windows.Forms
Imports W23ACEntity


Partial Public Class frm_FinancialTagging
    Inherits System.Windows.Forms.Form

#Region "Variable"
    Private objFinTag As FinancialTag_BLL
    Private _thisyear As Integer
    Private _prevyear As Integer
    ''' <summary>
    ''' Column index where account names are searched; _accType and _sectorID are likewise used as
    ''' column indexes, for the index cell and the amount cell of a matched row.
    ''' </summary>
    Private _accNameColumn As Integer
    Private _sectorFlagN3 As Integer
    ''' <summary>
    ''' Keyed by the integer passed to the tagging methods; each value is cast to an ArrayList of
    ''' account names that spreadsheet cells are compared against.
    ''' </summary>
    Private _dicEffDate As Hashtable
    Private _accType As Integer
    ''' <summary>
    ''' Starting row of each search; both search methods reset it to 1 before scanning.
    ''' </summary>
    Private _row As Integer
    Private _sectorID As Integer
#End Region

    ''' <summary>
    ''' Zeroes r and p, then scans rows 1 to 16 of the active sheet. The first row whose trimmed
    ''' name cell equals any list entry, ignoring case, goes to TagFromCell through its _sectorID
    ''' column cell, and TagFromCell sets r and p. With no match, r and p stay 0 and nothing is
    ''' saved.
    ''' </summary>
    Private Sub TagByAccountName(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal i As Integer, ByRef r As Double, ByRef p As Double)
        Dim list = CType(_dicEffDate(i), ArrayList)

        r = 0
        p = 0

        _row = 1
        For iRow = _row To _row + 15
            AxSpreadsheet1.ActiveSheet.Cells(iRow, _accNameColumn).Activate()
            For i2 = 0 To list.Count - 1
                ' Only the cell text is trimmed, so a list entry with surrounding spaces never
                ' matches.
                If list(i2).ToString.ToLower = If(CStr(AxSpreadsheet1.ActiveCell.Value), "").Trim.ToLower Then
                    AxSpreadsheet1.ActiveSheet.Cells(iRow, _sectorID).Activate()
                    TagFromCell(e, AxSpreadsheet1.ActiveCell, r, p)
                    Exit Sub
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Works like TagByAccountName, but a name also matches when the cell contains the entry, so
    ''' cell "Total Revenue" matches entry "revenue". The row is used only if getFirstIndex reports
    ''' success through bb and its value equals the number in the row's _accType column.
    ''' </summary>
    Private Sub TagByAccountIndex(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal i As Integer, ByRef r As Double, ByRef p As Double)
        Dim selectindex As String = ""
        Dim list = CType(_dicEffDate(i), ArrayList)

        r = 0
        p = 0
        _row = 1
        For row = _row To _row + 15

            If row = 1 Then
                selectindex = ""
            End If

            AxSpreadsheet1.ActiveSheet.Cells(row, _accNameColumn).Activate()
            For item = 0 To list.Count - 1
                If list(item).ToString.ToLower = If(CStr(AxSpreadsheet1.ActiveCell.Value), "").Trim.ToLower _
               Or If(CStr(AxSpreadsheet1.ActiveCell.Value), "").Trim.ToLower.Contains(list(item).ToString.ToLower) Then
                    AxSpreadsheet1.ActiveSheet.Cells(row, _accType).Activate()
                    Dim bb As Boolean = True
                    Dim selectindex1 As Double = getFirstIndex(CStr(i), bb)
                    If bb Then
                        ' Val reads the leading number of the cell text and gives 0 for
                        ' non-numeric text, so a blank type cell matches only an index of 0.
                        If selectindex1 = Val(CStr(AxSpreadsheet1.ActiveCell.Value)) Then
                            AxSpreadsheet1.ActiveSheet.Cells(row, _sectorID).Activate()
                            TagFromCell(e, AxSpreadsheet1.ActiveCell, r, p)
                            Exit Sub
                        End If

                    End If
                End If
            Next

        Next

    End Sub

    ''' <summary>
    ''' Copies the cell's two amounts into tree columns 3 and 4 and returns them in r and p. It then
    ''' saves one tag for _thisyear under ID 9 and one for _prevyear under ID 10. getmylist must
    ''' return at least four items, which become the account and role names of the two records.
    ''' </summary>
    Private Sub TagFromCell(ByVal e As AdvancedDataGridView.TreeGridNode, ByVal i As Object, ByRef r As Double, ByRef p As Double)

        If i Is Nothing Then Exit Sub

        Dim list = getmylist()
        e.Cells(3).Value = Val(getprevValue(i))
        getprevRowIndex(getCurrentElementName(i))
        e.Cells(4).Value = Val(getmultiplyBy(i))
        getprevRowIndex(getLastElementName(i))
        r = Val(getprevValue(i))
        p = Val(getmultiplyBy(i))

        'add for previous year
        objFinTag.Data_finTag.ID = 9
        ' Data_finTag is reused for both records, so any property not set again keeps its earlier
        ' value; FlagN2 is assigned only before the second save.
        objFinTag.Data_finTag.Amount = Val(getprevValue(i))
        objFinTag.Data_finTag.FYear = _thisyear
        objFinTag.Data_finTag.ParentElementName = getCurrentElementName(i)
        objFinTag.Data_finTag.AccountName = list(0)
        objFinTag.Data_finTag.RoleName = list(1)
        objFinTag.Data_finTag.ElementName = CStr(e.Cells(9).Value)

        objFinTag.AddfinTag()

        'add for before previous year
        objFinTag.Data_finTag.ID = 10
        objFinTag.Data_finTag.Amount = Val(getmultiplyBy(i))
        objFinTag.Data_finTag.FYear = _prevyear
        objFinTag.Data_finTag.ParentElementName = getLastElementName(i)
        objFinTag.Data_finTag.AccountName = list(2)
        objFinTag.Data_finTag.RoleName = list(3)
        objFinTag.Data_finTag.ElementName = e.Cells(11).Value
        objFinTag.Data_finTag.FlagN2 = _sectorFlagN3
        objFinTag.AddfinTag()

    End Sub

    ''' <summary>
    ''' Saves the same ID 9 and ID 10 pair as TagFromCell, but for a bare element name.
    ''' ParentElementName, AccountName and RoleName are not set here, so they keep whatever the
    ''' shared Data_finTag last held.
    ''' </summary>
    Private Sub AddElementTag(ByVal e As String, ByVal i As Double, ByVal p As Double)

        'add data for previous year
        objFinTag.Data_finTag.ID = 9
        objFinTag.Data_finTag.Amount = i
        objFinTag.Data_finTag.FYear = _thisyear
        objFinTag.Data_finTag.ElementName = e
        objFinTag.AddfinTag()

        'add data for before previous year
        objFinTag.Data_finTag.ID = 10
        objFinTag.Data_finTag.Amount = p
        objFinTag.Data_finTag.FYear = _prevyear
        objFinTag.Data_finTag.ElementName = e
        objFinTag.Data_finTag.FlagN2 = _sectorFlagN3
        objFinTag.AddfinTag()

    End Sub

    ''' <summary>
    ''' Opens the help video as a child of the application's MDI form, passing the option string
    ''' before Show.
    ''' </summary>
    Private Sub sectorVedio(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SectorVedio.Click

        Dim frm As New frm_Vedio
        frm.MdiParent = Mdi_Form.info.appform
        frm.SendOption("SectorFormatTagging")
        frm.Show()

    End Sub

    Private Delegate Sub InvokeCallback()

End Class
