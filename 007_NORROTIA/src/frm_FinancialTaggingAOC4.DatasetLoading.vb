Imports System.Data.SqlClient
Imports BrasatiaException.ExceptionHandler

Partial Public Class frm_FinancialTaggingAOC4
    Inherits System.Windows.Forms.Form

#Region " Variable "
    ''' <summary>
    ''' Presentation items returned by GetdataPresentationAOC4; LoadDataTreegridview reads its
    ''' tb_Presentation table and needs this loaded first.
    ''' </summary>
    Dim dsPL As DataSet
    Dim obj_BLL_Presentation As W23ACBLL.Presentation_BLL
    Dim obj_BLL_FinancialTag As W23ACBLL.FinancialTag_BLL
    Dim obj_BLL_Footnotes As W23ACBLL.FootNotes_BLL
    ''' <summary>
    ''' Note key passed to both the footnote and the financial-tag GetData calls.
    ''' </summary>
    Dim _NoteId As Integer
    ''' <summary>
    ''' Dataset ID that LoadValueJournalColumn shows in the current-amount column and the footnote
    ''' methods show in the previous-amount column.
    ''' </summary>
    Dim _TypeNote As Integer
    Dim dsFinancialTagging As DataSet
    Dim dsFootnotes As DataSet
    ''' <summary>
    ''' Recreated empty on every tree load, so changed cells from an earlier load do not carry over.
    ''' </summary>
    Dim htChangedCellList As Hashtable
    ''' <summary>
    ''' Dataset ID that selects the presentation items, and the other of the two IDs whose amounts
    ''' fill the current and previous columns.
    ''' </summary>
    Dim _DatasetID As Integer
    ''' <summary>
    ''' True only when the tag table has no rows at all for _TypeNote or _DatasetID.
    ''' </summary>
    Dim _isAnchor As Boolean
    ''' <summary>
    ''' True when neither _TypeNote nor _DatasetID has a tag row whose LabelValue is '-'.
    ''' </summary>
    Dim _ischangeRow As Boolean
    ''' <summary>
    ''' Recreated empty on every tree load, like htChangedCellList.
    ''' </summary>
    Dim _listChangedRow As ArrayList
#End Region

#Region " Load Data "
    Private Sub LoadTypeTagging() Handles tvList.Leave
        ' Both lists are cleared first, so leaving the tree repeatedly rebuilds the two entries
        ' instead of appending duplicates.
        cmb_tagtype.Items.Clear()
        cmb_tagtype.ItemData.Clear()
        Dim i As Integer = -1
        i = cmb_tagtype.Items.Add(CaptionLanguage(500454))
        i = cmb_tagtype.Items.Add(CaptionLanguage(501461))

        ' ItemData is filled in the same order as Items, so index 0 and index 1 in one list pair
        ' with the same index in the other.
        i = cmb_tagtype.ItemData.Add(CaptionLanguage(501492))
        i = cmb_tagtype.ItemData.Add(CaptionLanguage(501503))
    End Sub

    Private Sub LoadDatasetPrensetation() Handles btnLoadPresentation.Click
        ' The business object lives only for this one call; each click replaces dsPL with a fresh
        ' read for the current dataset and company.
        obj_BLL_Presentation = New W23ACBLL.Presentation_BLL
        dsPL = obj_BLL_Presentation.GetdataPresentationAOC4(_DatasetID, Global_Renamed.gc_CompanyID)
        obj_BLL_Presentation = Nothing
    End Sub
    Private Sub LoadDatasetFootnotes() Handles btnLoadFootnotes.Click
        obj_BLL_Footnotes = New W23ACBLL.FootNotes_BLL
        dsFootnotes = obj_BLL_Footnotes.GetData(_NoteId, Global_Renamed.gc_CompanyID)
        obj_BLL_Footnotes = Nothing
    End Sub
    ''' <summary>
    ''' Reloads the tags for _NoteId, then sets _isAnchor and _ischangeRow from what the reloaded
    ''' tag table holds for the two dataset IDs.
    ''' </summary>
    Private Sub LoadDataset() Handles btnLoadTagging.Click
        obj_BLL_FinancialTag = New W23ACBLL.FinancialTag_BLL
        dsFinancialTagging = obj_BLL_FinancialTag.GetData(_NoteId, Global_Renamed.gc_CompanyID)
        obj_BLL_FinancialTag = Nothing

        ' The filters compare DatasetID with the integer unquoted, so they match a numeric column;
        ' an empty result is an empty array, not Nothing.
        Dim rows1 As DataRow() = dsFinancialTagging.Tables(tb_FinancialTag).Select(cls_Nt_FinancialTag.DatasetID & "=" & _TypeNote)
        Dim rows2 As DataRow() = dsFinancialTagging.Tables(tb_FinancialTag).Select(cls_Nt_FinancialTag.DatasetID & "=" & _DatasetID)

        Dim rows11 As DataRow() = dsFinancialTagging.Tables(tb_FinancialTag).Select(cls_Nt_FinancialTag.DatasetID & "=" & _TypeNote & " AND " & cls_Nt_FinancialTag.LabelValue & "='-'")
        Dim rows22 As DataRow() = dsFinancialTagging.Tables(tb_FinancialTag).Select(cls_Nt_FinancialTag.DatasetID & "=" & _DatasetID & " AND " & cls_Nt_FinancialTag.LabelValue & "='-'")

        ' For example, if the table has tag rows only for _DatasetID, rows2 is non-empty and
        ' _isAnchor becomes False.
        If rows1.Length = 0 And rows2.Length = 0 And rows11.Length = 0 And rows22.Length = 0 Then
            _isAnchor = True
        Else
            _isAnchor = False
        End If

        Dim rows111 As DataRow() = dsFinancialTagging.Tables(tb_FinancialTag).Select(cls_Nt_FinancialTag.DatasetID & "=" & _TypeNote & " AND " & cls_Nt_FinancialTag.LabelValue & "='-'")
        Dim rows222 As DataRow() = dsFinancialTagging.Tables(tb_FinancialTag).Select(cls_Nt_FinancialTag.DatasetID & "=" & _DatasetID & " AND " & cls_Nt_FinancialTag.LabelValue & "='-'")
        ' This flag depends only on the '-' rows, so it can be True while _isAnchor is False when
        ' tags exist but none carry '-'.
        If rows111.Length = 0 And rows222.Length = 0 Then
            _ischangeRow = True
        Else
            _ischangeRow = False
        End If

    End Sub


#Region "load value for Journal Column"
    ''' <summary>
    ''' Fills one node's current and previous amount cells from the tag table; any missing table or
    ''' row leaves the cell as an empty string.
    ''' </summary>
    Private Sub LoadValueJournalColumn(ByRef RowItem As AdvancedDataGridView.TreeGridNode, ByVal Acode As String)
        If IsNothing(dsFinancialTagging) = False Then
            If IsNothing(dsFinancialTagging.Tables(tb_FinancialTag)) = False Then
                Try
                    ' The account code goes through ToAscci and Trim and is placed unquoted, so
                    ' the filter compares it as a number.
                    Dim dr As DataRow() = dsFinancialTagging.Tables(tb_FinancialTag).Select(cls_Nt_FinancialTag.Account_Code & "= " & Trim(clsString.ToAscci(Acode)) & " and " & cls_Nt_FinancialTag.DatasetID & " =" & Trim(_TypeNote))

                    If dr.Length > 0 Then
                        ' Compute evaluates the LabelAmount expression over the same rows the
                        ' Select just matched; the result goes through ToAscci with gc_f2 before
                        ' CDbl turns it into the Double shown.
                        Dim Amount As Double = CDbl(clsString.ToAscci(dsFinancialTagging.Tables(tb_FinancialTag).Compute(cls_Nt_FinancialTag.LabelAmount, cls_Nt_FinancialTag.Account_Code & "=" & Trim(clsString.ToAscci(Acode)) & " and " & cls_Nt_FinancialTag.DatasetID & " =" & Trim(_TypeNote)), gc_f2))
                        RowItem.Cells(gc_ColumnCurrentAmount).Value = Amount
                    Else
                        RowItem.Cells(gc_ColumnCurrentAmount).Value = ""
                    End If

                    ' Same lookup as above, but keyed on _DatasetID, and the result goes into the
                    ' previous-amount column.
                    Dim drprev As DataRow() = dsFinancialTagging.Tables(tb_FinancialTag).Select(cls_Nt_FinancialTag.Account_Code & "= " & Trim(clsString.ToAscci(Acode)) & " and " & cls_Nt_FinancialTag.DatasetID & " =" & Trim(_DatasetID))
                    If drprev.Length > 0 Then
                        Dim amt_prev As Double = CDbl(clsString.ToAscci(dsFinancialTagging.Tables(tb_FinancialTag).Compute(cls_Nt_FinancialTag.LabelAmount, cls_Nt_FinancialTag.Account_Code & "=" & Trim(clsString.ToAscci(Acode)) & " and " & cls_Nt_FinancialTag.DatasetID & " =" & Trim(_DatasetID)), gc_f2))
                        RowItem.Cells(gc_ColumnPreviousAmount).Value = amt_prev
                    Else
                        RowItem.Cells(gc_ColumnPreviousAmount).Value = ""
                    End If
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show(ex.Message)

                End Try

            Else
                RowItem.Cells(gc_ColumnCurrentAmount).Value = ""
                RowItem.Cells(gc_ColumnPreviousAmount).Value = ""
            End If

        Else
            RowItem.Cells(gc_ColumnCurrentAmount).Value = ""
            RowItem.Cells(gc_ColumnPreviousAmount).Value = ""
        End If

    End Sub

#End Region

#End Region

#Region "Load dataset Footnotes AHERE"
    ''' <summary>
    ''' Load Dataset Footnotes AHERE
    ''' </summary>
    Private Sub LoadamountValueAHERENoteAnchor(ByRef RowItem As AdvancedDataGridView.TreeGridNode, ByVal Acode As String)
        ' Highlights and records the footnote amounts for one node: _DatasetID rows feed the
        ' current column and _TypeNote rows the previous one. Nothing changes when no row matches.
        If IsNothing(dsFootnotes) = False Then
            If IsNothing(dsFootnotes.Tables(tb_AheadOfBalanceSheet_NoteAnchor)) = False Then
                Try
                    ' The code is trimmed and quoted, so this filter compares AHERE_Code as text;
                    ' ReportID stays unquoted.
                    Dim dr As DataRow() = dsFootnotes.Tables(tb_AheadOfBalanceSheet_NoteAnchor).Select("AHERE_Code" & "= " & "'" & gf_TrimStr(Acode) & "'" & " and ReportID= " & _DatasetID)

                    If dr.Length > 0 Then
                        SetModifiedFont(RowItem, gc_ColumnCurrentAmount)
                        ' Tag holds the ArrayList created in LoadDataTreegridview; indexed writes
                        ' replace existing entries and need those indexes to exist, otherwise they
                        ' throw into the Catch below.
                        RowItem.Tag(gc_ColumnCode) = cls_Nt_AheadOfBalanceSheet_NoteAnchor.AHERE_Code
                        ' Only the first matching row's Amount is kept, even when more than one
                        ' row matches.
                        RowItem.Tag(gc_ColumnValue) = gf_TrimStr(dr(0)(cls_Nt_AheadOfBalanceSheet_NoteAnchor.Amount))


                    End If

                    Dim drprev As DataRow() = dsFootnotes.Tables(tb_AheadOfBalanceSheet_NoteAnchor).Select("AHERE_Code" & "= " & "'" & gf_TrimStr(Acode) & "'" & " and ReportID =" & _TypeNote)

                    If drprev.Length > 0 Then
                        SetModifiedFont(RowItem, gc_ColumnPreviousAmount)

                        RowItem.Tag(gc_ColumnCodePrevious) = cls_Nt_AheadOfBalanceSheet_NoteAnchor.AHERE_Code
                        RowItem.Tag(gc_ColumnValuePrevious) = gf_TrimStr(drprev(0)(cls_Nt_AheadOfBalanceSheet_NoteAnchor.Amount))
                    End If
                Catch ex As Exception

                End Try

            End If


        End If

    End Sub
#End Region


#Region "Load dataset Footnotes2"
    ''' <summary>
    ''' Handles one column per call, chosen by col. A match highlights the cell and stores its
    ''' amount; no match stores an empty value and calls LoadAheadOfBalanceSheetNote. A col other
    ''' than the two amount columns does nothing.
    ''' </summary>
    Private Sub LoadamountValueNoteAnchor(ByRef RowItem As AdvancedDataGridView.TreeGridNode, ByVal Acode As String, ByVal col As Integer)
        If IsNothing(dsFootnotes) = False Then
            If IsNothing(dsFootnotes.Tables(tb_AheadOfBalanceSheet_NoteAnchor)) = False Then
                Dim dr As DataRow()
                Dim drprev As DataRow()
                Try
                    Select Case col
                        Case gc_ColumnCurrentAmount
                            dr = dsFootnotes.Tables(tb_AheadOfBalanceSheet_NoteAnchor).Select(cls_Nt_AheadOfBalanceSheet_NoteAnchor.AHERE_Code & "= " & "'" & gf_TrimStr(Acode) & "'" & " and ReportID=" & _DatasetID)

                            If dr.Length > 0 Then
                                SetModifiedFont(RowItem, gc_ColumnCurrentAmount)
                                RowItem.Tag(gc_ColumnCode) = cls_Nt_AheadOfBalanceSheet_NoteAnchor.AHERE_Code
                                RowItem.Tag(gc_ColumnValue) = gf_TrimStr(dr(0)(cls_Nt_AheadOfBalanceSheet_NoteAnchor.Amount))

                            Else
                                RowItem.Tag(gc_ColumnCode) = cls_Nt_AheadOfBalanceSheet_NoteAnchor.AHERE_Code
                                RowItem.Tag(gc_ColumnValue) = ""
                                ' On no match the blank code and value are written before the
                                ' call, so the Tag slots are always set for this column.
                                LoadAheadOfBalanceSheetNote(RowItem, Acode)
                            End If
                        Case gc_ColumnPreviousAmount
                            drprev = dsFootnotes.Tables(tb_AheadOfBalanceSheet_NoteAnchor).Select(cls_Nt_AheadOfBalanceSheet_NoteAnchor.AHERE_Code & "= " & "'" & gf_TrimStr(Acode) & "'" & " and ReportID=" & _TypeNote)
                            If drprev.Length > 0 Then
                                SetModifiedFont(RowItem, gc_ColumnPreviousAmount)

                                RowItem.Tag(gc_ColumnCodePrevious) = cls_Nt_AheadOfBalanceSheet_NoteAnchor.AHERE_Code
                                RowItem.Tag(gc_ColumnValuePrevious) = gf_TrimStr(drprev(0)(cls_Nt_AheadOfBalanceSheet_NoteAnchor.Amount))
                            Else
                                RowItem.Tag(gc_ColumnCodePrevious) = cls_Nt_AheadOfBalanceSheet_NoteAnchor.AHERE_Code
                                RowItem.Tag(gc_ColumnValuePrevious) = ""
                                LoadAheadOfBalanceSheetNote(RowItem, Acode)
                            End If
                    End Select
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show(ex.Message)

                End Try


            Else
                ' With the footnote table missing, both columns are reset to empty, whatever col
                ' is, before LoadAheadOfBalanceSheetNote runs.
                RowItem.Tag(gc_ColumnCode) = cls_Nt_AheadOfBalanceSheet_NoteAnchor.AHERE_Code
                RowItem.Tag(gc_ColumnValue) = ""
                RowItem.Tag(gc_ColumnCodePrevious) = cls_Nt_AheadOfBalanceSheet_NoteAnchor.AHERE_Code
                RowItem.Tag(gc_ColumnValuePrevious) = ""

                LoadAheadOfBalanceSheetNote(RowItem, Acode)
            End If

        Else
            RowItem.Tag(gc_ColumnCode) = cls_Nt_AheadOfBalanceSheet_NoteAnchor.AHERE_Code
            RowItem.Tag(gc_ColumnValue) = ""
            RowItem.Tag(gc_ColumnCodePrevious) = cls_Nt_AheadOfBalanceSheet_NoteAnchor.AHERE_Code
            RowItem.Tag(gc_ColumnValuePrevious) = ""

            LoadAheadOfBalanceSheetNote(RowItem, Acode)
        End If

    End Sub
#End Region


    ''' <summary>
    ''' Marks a cell as holding a tagged value with blue bold text; SetDefaultFontNodeItem turns it
    ''' back to black regular text.
    ''' </summary>
    Public Sub SetModifiedFont(ByVal node As AdvancedDataGridView.TreeGridNode, ByVal i As Integer)
        node.Cells(i).Style.ForeColor = Color.Blue
        node.Cells(i).Style.Font = New System.Drawing.Font(gc_Myriad_Web, 8, FontStyle.Bold)
    End Sub


    ''' <summary>
    ''' Rebuilds the tree from scratch and needs dsPL to be loaded already. Tag amounts are read
    ''' from dsFinancialTagging when it exists, and blank cells are used otherwise.
    ''' </summary>
    Private Sub LoadDataTreegridview() Handles btnLoadTree.Click

        _listChangedRow = New ArrayList
        'clear toan bo node trong treegridview
        tvList.Nodes.Clear()
        htChangedCellList = New Hashtable
        Dim chilren_node As AdvancedDataGridView.TreeGridNode

        Dim dataRow As DataRow
        Dim dr As DataRow()

        ' The first presentation row of this dataset supplies MaxDatasetID, and that value picks
        ' which items become the tree's top-level nodes.
        dr = dsPL.Tables(tb_Presentation).Select(cls_Nt_PrsItems.DatasetID & "=" & _DatasetID)

        Dim maxDatasetID As Integer = 0

        If dr.Length > 0 Then
            maxDatasetID = CInt(dr(0)(cls_Nt_PrsItems.MaxDatasetID))
        End If

        ' For example, if that first row's MaxDatasetID is 5, the nodes are built from rows whose
        ' PreitemID is 5; with no rows for the dataset it stays 0, and rows with PreitemID 0 are
        ' used.
        dr = dsPL.Tables(tb_Presentation).Select(cls_Nt_PrsItems.PreitemID & "=" & Trim(maxDatasetID))

        For Each dataRow In dr
            chilren_node = tvList.Nodes.Add(dataRow(cls_Nt_Account.Description))
            chilren_node.Cells(gc_ColumnDescription).Value = dataRow(cls_Nt_Account.Description)
            chilren_node.Cells(gc_ColumnItemID).Value = dataRow(cls_Nt_PrsItems.PreitemID)
            ' Three entries are added, all seeded with PreitemID, so later indexed writes into Tag
            ' have slots to replace.
            chilren_node.Tag = New ArrayList
            chilren_node.Tag.Add(dataRow(cls_Nt_PrsItems.PreitemID))
            chilren_node.Tag.Add(dataRow(cls_Nt_PrsItems.PreitemID))
            chilren_node.Tag.Add(dataRow(cls_Nt_PrsItems.PreitemID))

            chilren_node.DefaultCellStyle.ForeColor = Color.DimGray
            ' Item, tag and note cells get the same light blue background, which sets them apart
            ' from the amount columns.
            chilren_node.Cells(gc_ColumnItemID).Style.BackColor = Color.FromArgb(231, 239, 255)
            chilren_node.Cells(gc_ColumnTag).Style.BackColor = Color.FromArgb(231, 239, 255)
            chilren_node.Cells(gc_ColumnNote).Style.BackColor = Color.FromArgb(231, 239, 255)
            chilren_node.ImageIndex = gc_ImageIndexItem

            'Set value for Cell from ChildrenNode
            LoadValueJournalColumn(chilren_node, CStr(dataRow(cls_Nt_PrsItems.PreitemID)))
            'load amount value for column 6, 7
            LoadValueChildenNode(chilren_node)
        Next
        If tvList.Nodes.Count > 0 Then
            ' Only the first top-level node is expanded; the others stay collapsed.
            Dim bool As Boolean = tvList.Nodes(0).Expand()
        End If
    End Sub

    ''' <summary>
    ''' Restores regular black text on cell i, reversing SetModifiedFont.
    ''' </summary>
    Private Sub SetDefaultFontNodeItem(node As AdvancedDataGridView.TreeGridNode, ByVal i As Integer)
        node.Cells(i).Style.ForeColor = Color.Black
        node.Cells(i).Style.Font = New System.Drawing.Font(gc_Myriad_Web, 8, FontStyle.Regular)
    End Sub

End Class
