Partial Public Class Frm_Transdetails
    Inherits Form

    ''' <summary>
    ''' Holds the reps_data table that fill_row, fill_rowany and sum_min query for member rows of a
    ''' given row number.
    ''' </summary>
    Private ltaxo As DataSet
    ''' <summary>
    ''' Fallback data set for fill_colval; its reps_data table is read only when ltempdata's
    ''' xbrl_tag table has no row for the chosen entry.
    ''' </summary>
    Private lminvalue As DataSet
    ''' <summary>
    ''' Lookup data set for check_sts, get_linecodenumind, check_val and check_dval; each reads a
    ''' different table inside it and returns the first match.
    ''' </summary>
    Private lreflink As DataSet
    ''' <summary>
    ''' Its xbrl_tag table is checked first by fill_row and fill_colval, ahead of ltaxo and
    ''' lminvalue.
    ''' </summary>
    Private ltempdata As DataSet
    ''' <summary>
    ''' Chooses the branch in im_updha: any value above zero runs im_upd_first, while zero or a
    ''' negative value runs im_upd_second.
    ''' </summary>
    Private lrowcnt As Integer
    ''' <summary>
    ''' Set only by fill_colval, which resets it to 0 on every call and reads it from the fallback
    ''' row's denominator column.
    ''' </summary>
    Private lmaxinvalue As Integer
    ''' <summary>
    ''' Set alongside lmaxinvalue from the same first fallback row, taking the numerator column; it
    ''' stays 0 when the tag table matched instead.
    ''' </summary>
    Private ldecimalplace As Decimal

    ''' <summary>
    ''' Rebuilds cb_dispval from ptid (row id) and crno (member id). Items and ItemData1 are cleared
    ''' and filled together, so index i of one always pairs with index i of the other, which
    ''' cb_dispvalanyrow depends on. Any exception leaves whatever entries were already added.
    ''' </summary>
    Private Sub fill_row(ByVal ptid As Integer, ByVal crno As Integer)
        Try
            cb_dispval.ItemData1.Clear()
            cb_dispval.Items.Clear()
            If Not ltempdata Is Nothing Then
                If Not ltempdata.Tables(Mykeys.xbrl_tag) Is Nothing Then
                    If ltempdata.Tables(Mykeys.xbrl_tag).Rows.Count > 0 Then
                        Dim ltdr As DataRow
                        Dim ltagsadded As Boolean = False
                        ' Each filter is a string built by concatenation, so with ptid 5 and crno
                        ' 12 it becomes Mykeys.ptid followed by "512"; the numbers are joined with
                        ' no separator of their own.
                        For Each ltdr In ltempdata.Tables(Mykeys.xbrl_tag).Select(Mykeys.ptid & crno)
                            If Not ltaxo Is Nothing Then
                                If Not ltaxo.Tables(Mykeys.reps_data) Is Nothing Then
                                    If ltaxo.Tables(Mykeys.reps_data).Rows.Count > 0 Then
                                        ' A new list is made for each outer tag row, so duplicate
                                        ' member ids are dropped only among the rows found for
                                        ' that one tag row.
                                        Dim rowar As New ArrayList
                                        ' Narrows reps_data to rows matching this row number, this
                                        ' member and the outer tag row's template id.
                                        Dim rwsr() As DataRow = ltaxo.Tables(Mykeys.reps_data).Select(Mykeys.min_rn & ptid & _
                                                                                                      Mykeys.and_memberid & crno & _
                                                                                                      Mykeys.and_reportid & ltdr(Mykeys.tempid))
                                        Dim rwcnt As Integer
                                        For rwcnt = 0 To rwsr.Length - 1
                                            ' The converted member id is both the dedupe key and
                                            ' the shown text; its xbrl_tagid goes into ItemData1
                                            ' at the same position.
                                            If Not rowar.Contains(Mykeys.nb.vxv(rwsr(rwcnt)(Mykeys.memberid1), Mykeys.str1)) Then
                                                rowar.Add(Mykeys.nb.vxv(rwsr(rwcnt)(Mykeys.memberid1), Mykeys.str1))

                                                cb_dispval.Items.Add(Mykeys.nb.vxv(rwsr(rwcnt)(Mykeys.memberid1), Mykeys.str1))
                                                cb_dispval.ItemData1.Add(Mykeys.nb.vxv(rwsr(rwcnt)(Mykeys.xbrl_tagid), Mykeys.str2))

                                            End If
                                        Next
                                        ' Although this block sits inside the outer loop, the tag
                                        ' rows for ptid are appended only once, by the first
                                        ' matching outer tag row that reaches it.
                                        If Not ltempdata Is Nothing Then
                                            If Not ltempdata.Tables(Mykeys.xbrl_tag) Is Nothing Then
                                                Dim ltrwsr() As DataRow = ltempdata.Tables(Mykeys.xbrl_tag).Select(Mykeys.min_tid & ptid)
                                                If ltrwsr.Length > 0 AndAlso Not ltagsadded Then
                                                    ltagsadded = True
                                                    Dim ltmdr As DataRow
                                                    For Each ltmdr In ltrwsr
                                                        cb_dispval.Items.Add(Mykeys.nb.vxv(ltmdr(Mykeys.lineitem1), Mykeys.str1))
                                                        cb_dispval.ItemData1.Add(Mykeys.nb.vxv(ltmdr(Mykeys.memberid2), Mykeys.str2))
                                                    Next
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If

                        Next
                    Else
                        ' Reached when the xbrl_tag table exists but is empty; the same list is
                        ' built without the template id term, so the result does not depend on any
                        ' tag row.
                        If Not ltaxo Is Nothing Then
                            If Not ltaxo.Tables(Mykeys.reps_data) Is Nothing Then
                                If ltaxo.Tables(Mykeys.reps_data).Rows.Count > 0 Then
                                    Dim rowar As New ArrayList

                                    Dim rwsr() As DataRow = ltaxo.Tables(Mykeys.reps_data).Select(Mykeys.min_rn & ptid & _
                                                                                                  Mykeys.and_memberid & crno)
                                    Dim rwcnt As Integer
                                    For rwcnt = 0 To rwsr.Length - 1
                                        If Not rowar.Contains(Mykeys.nb.vxv(rwsr(rwcnt)(Mykeys.memberid1), Mykeys.str1)) Then
                                            rowar.Add(Mykeys.nb.vxv(rwsr(rwcnt)(Mykeys.memberid1), Mykeys.str1))

                                            cb_dispval.Items.Add(Mykeys.nb.vxv(rwsr(rwcnt)(Mykeys.memberid1), Mykeys.str1))
                                            cb_dispval.ItemData1.Add(Mykeys.nb.vxv(rwsr(rwcnt)(Mykeys.xbrl_tagid), Mykeys.str2))

                                        End If
                                    Next

                                    If Not ltempdata Is Nothing Then
                                        If Not ltempdata.Tables(Mykeys.xbrl_tag) Is Nothing Then
                                            Dim ltrwsr() As DataRow = ltempdata.Tables(Mykeys.xbrl_tag).Select(Mykeys.min_tid & ptid)
                                            If ltrwsr.Length > 0 Then
                                                Dim ltmdr As DataRow
                                                For Each ltmdr In ltrwsr
                                                    cb_dispval.Items.Add(Mykeys.nb.vxv(ltmdr(Mykeys.lineitem1), Mykeys.str1))
                                                    cb_dispval.ItemData1.Add(Mykeys.nb.vxv(ltmdr(Mykeys.memberid2), Mykeys.str2))
                                                Next
                                            End If
                                        End If
                                    End If

                                End If
                            End If
                        End If
                    End If


                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Fills cb_dispval with every reps_data row for ptid. It does no dedupe and adds no tag rows,
    ''' so repeated member ids each get their own entry.
    ''' </summary>
    Private Sub fill_rowany(ByVal ptid As Integer)
        Try
            cb_dispval.Items.Clear()
            cb_dispval.ItemData1.Clear()
            If Not ltaxo Is Nothing Then
                If Not ltaxo.Tables(Mykeys.reps_data) Is Nothing Then
                    If ltaxo.Tables(Mykeys.reps_data).Rows.Count > 0 Then
                        Dim ltdr() As DataRow = ltaxo.Tables(Mykeys.reps_data).Select(Mykeys.min_rn & ptid)
                        Dim rwcnt As Integer
                        For rwcnt = 0 To ltdr.Length - 1
                            cb_dispval.Items.Add(Mykeys.nb.vxv(ltdr(rwcnt)(Mykeys.memberid1), Mykeys.str1))
                            cb_dispval.ItemData1.Add(Mykeys.nb.vxv(ltdr(rwcnt)(Mykeys.xbrl_tagid), Mykeys.str2))
                        Next
                    End If


                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows start date, period end and amount for one cb_dispval entry. rno is the shown member
    ''' text and ptid its ItemData1 value. Tag rows win. Only when none match does it fall back to
    ''' lminvalue.
    ''' </summary>
    Private Sub fill_colval(ByVal rno As String, ByVal ptid As Integer)
        ' Reset before the lookup so that an exception or an empty result never leaves the
        ' previous entry's limits in place.
        lmaxinvalue = 0
        ldecimalplace = 0
        Try
            If Not ltempdata Is Nothing Then
                If Not ltempdata.Tables(Mykeys.xbrl_tag) Is Nothing Then
                    Dim ltdr() As DataRow = ltempdata.Tables(Mykeys.xbrl_tag).Select(Mykeys.min_tid & ptid & Mykeys.and_tempid & rno)


                    If ltdr.Length > 0 Then

                        ' The three boxes get "0" first. The loop then overwrites them, so with
                        ' several matches the last row's values remain on screen.
                        rd_startdate.Text = 0
                        rd_periodend.Text = 0
                        rd_amount.Text = 0
                        Dim lltdr As DataRow
                        For Each lltdr In ltdr

                            rd_startdate.Text = Mykeys.nb.vxv(lltdr(Mykeys.startdate), Mykeys.str1)
                            rd_periodend.Text = Mykeys.nb.vxv(lltdr(Mykeys.enddate), Mykeys.str3).ToString

                            rd_amount.Text = Mykeys.nb.vxv(lltdr(Mykeys.xbrl_values), Mykeys.str2).ToString


                        Next

                    Else

                        If Not lminvalue Is Nothing Then
                            If Not lminvalue.Tables(Mykeys.reps_data) Is Nothing Then
                                If lminvalue.Tables(Mykeys.reps_data).Rows.Count > 0 Then

                                    rd_startdate.Text = 0
                                    rd_periodend.Text = 0
                                    rd_amount.Text = 0

                                    ' Rows are sorted by the actual_rounding column, so the limits
                                    ' read below come from the first row in that order.
                                    Dim ltrwsr() As DataRow = lminvalue.Tables(Mykeys.reps_data).Select(Mykeys.memberid_eq & rno & _
                                                                                                     Mykeys.and_min_rn & ptid, Mykeys.actual_rounding)
                                    ' Converted implicitly to Integer; a non-numeric value raises
                                    ' an exception, which the empty Catch absorbs and the boxes
                                    ' keep "0".
                                    lmaxinvalue = Mykeys.nb.vxv(ltrwsr(0)(Mykeys.denominator), Mykeys.str1)

                                    ldecimalplace = Mykeys.nb.vxv(ltrwsr(0)(Mykeys.numerator), Mykeys.str1)

                                    Dim lmincnt As Integer
                                    For lmincnt = 0 To ltrwsr.Length - 1
                                        ' In this branch the same three boxes show xbrl_amount1,
                                        ' source_amount and xbrl_amount rather than date columns.
                                        rd_startdate.Text = Mykeys.nb.vxv(ltrwsr(lmincnt)(Mykeys.xbrl_amount1), Mykeys.str1)

                                        rd_periodend.Text = Mykeys.nb.vxv(ltrwsr(lmincnt)(Mykeys.source_amount), Mykeys.str3).ToString
                                        rd_amount.Text = Mykeys.nb.vxv(ltrwsr(lmincnt)(Mykeys.xbrl_amount), Mykeys.str2).ToString


                                    Next


                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns the statuscode of the first xbrl_templates row for rno. If no data set, table or
    ''' matching row exists, nothing is assigned and the function returns Nothing.
    ''' </summary>
    Private Function check_sts(ByVal rno As Integer) As String
        If Not lreflink Is Nothing Then
            If Not lreflink.Tables(Mykeys.xbrl_templates) Is Nothing Then
                If lreflink.Tables(Mykeys.xbrl_templates).Rows.Count > 0 Then
                    Dim ltrwsr() As DataRow = lreflink.Tables(Mykeys.xbrl_templates).Select(Mykeys.min_rn & rno)
                    If ltrwsr.Length > 0 Then
                        check_sts = Mykeys.nb.vxv(ltrwsr(0)(Mykeys.statuscode), Mykeys.str1)
                    End If
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns the xbrl_operator of the first xbrl_relationship row matched by the tidass filter,
    ''' or Nothing when there is no match.
    ''' </summary>
    Private Function check_val(ByVal rno As Integer) As String
        If Not lreflink Is Nothing Then
            If Not lreflink.Tables(Mykeys.xbrl_relationship) Is Nothing Then
                If lreflink.Tables(Mykeys.xbrl_relationship).Rows.Count > 0 Then
                    Dim ltrwsr() As DataRow = lreflink.Tables(Mykeys.xbrl_relationship).Select(Mykeys.tidass & rno)
                    If ltrwsr.Length > 0 Then
                        check_val = Mykeys.nb.vxv(ltrwsr(0)(Mykeys.xbrl_operator), Mykeys.str1)
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Same pattern as check_val but reads memberid1 from lreflink's reps_data table.
    ''' </summary>
    Private Function check_dval(ByVal rno As Integer) As String
        If Not lreflink Is Nothing Then
            If Not lreflink.Tables(Mykeys.reps_data) Is Nothing Then
                If lreflink.Tables(Mykeys.reps_data).Rows.Count > 0 Then
                    Dim ltrwsr() As DataRow = lreflink.Tables(Mykeys.reps_data).Select(Mykeys.tidass & rno)
                    If ltrwsr.Length > 0 Then
                        check_dval = Mykeys.nb.vxv(ltrwsr(0)(Mykeys.memberid1), Mykeys.str1)
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Handles both form Load and the background worker's DoWork. Unless cancellation was
    ''' requested, it runs cb_dispitem_SelectedIndexChanged on the UI thread through a crpt_str
    ''' delegate. Invoke blocks the worker until that finishes, while BeginInvoke from the UI thread
    ''' queues it to run after the current handler returns.
    ''' </summary>
    Private Sub t_2(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load, bgwRefresh.DoWork
        If bgwRefresh.CancellationPending = False Then
            If Me.InvokeRequired Then
                Me.Invoke(New crpt_str(AddressOf cb_dispitem_SelectedIndexChanged), sender, e)
            Else

                ' This thread is safe to update the UI.
                Dim uii As IAsyncResult = Me.BeginInvoke(New crpt_str(AddressOf cb_dispitem_SelectedIndexChanged), sender, e)

            End If
        End If
    End Sub
    Private Sub cb_dispitem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_dispitem.SelectedIndexChanged
        ' Both -1 and index 0 are passed over, so the first list entry never calls display_trans.
        If cb_dispitem.SelectedIndex > 0 Then

            display_trans(cb_dispitem.ItemData(cb_dispitem.SelectedIndex))

        End If
    End Sub


    Private Sub cb_dispitemrow(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_disprow.SelectedIndexChanged
        If cb_disprow.SelectedIndex >= 0 Then
            rd_status.Text = ""
            ' Takes the member id from cb_dispitem's current selection, so cb_dispitem must have
            ' an item selected before a row is picked here.
            fill_row(cb_disprow.ItemData1(cb_disprow.SelectedIndex), cb_dispitem.ItemData(cb_dispitem.SelectedIndex))
            ' The status is looked up after fill_row has rebuilt cb_dispval, and it was blanked
            ' first so a missing status does not keep the previous row's text.
            rd_status.Text = get_desc(check_sts(cb_disprow.ItemData1(cb_disprow.SelectedIndex)))
        End If

    End Sub


    Private Sub cb_dispvalanyrow(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_dispval.SelectedIndexChanged
        If cb_dispval.SelectedIndex >= 0 Then

            ' SelectedItem becomes fill_colval's string rno and the paired ItemData1 value its
            ' ptid, relying on the two lists being filled in step.
            fill_colval(cb_dispval.SelectedItem, cb_dispval.ItemData1(cb_dispval.SelectedIndex))
        End If

    End Sub

    Private Sub cb_dispgroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_dispgroup.SelectedIndexChanged
        If cb_dispgroup.SelectedIndex >= 0 Then
            ' Passes the selected group's ItemData value on to refreshlist.
            refreshlist(cb_dispgroup.ItemData(cb_dispgroup.SelectedIndex))
        End If
    End Sub

    Private Sub displayrefno_anyrow(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_disprefno.SelectedIndexChanged
        If cb_disprefno.SelectedIndex >= 0 Then
            ' Runs the same xbrl_templates query that check_sts repeats on the next line.
            get_linecodenumind(cb_disprefno.ItemData1(cb_disprefno.SelectedIndex))
            ' Setting rd_enddate.Text fires rd_enddate_TextChanged, which copies the converted
            ' text into rv_enddate.
            rd_enddate.Text = get_desc(check_sts(cb_disprefno.ItemData1(cb_disprefno.SelectedIndex)))
        End If

    End Sub
    ''' <summary>
    ''' Identical in query and result to check_sts: the statuscode of the first xbrl_templates row
    ''' for prowno, or Nothing.
    ''' </summary>
    Private Function get_linecodenumind(ByVal prowno As Integer) As String
        If Not lreflink Is Nothing Then
            If Not lreflink.Tables(Mykeys.xbrl_templates) Is Nothing Then
                If lreflink.Tables(Mykeys.xbrl_templates).Rows.Count > 0 Then
                    Dim ltrwsr() As DataRow = lreflink.Tables(Mykeys.xbrl_templates).Select(Mykeys.min_rn & prowno)
                    If ltrwsr.Length > 0 Then
                        get_linecodenumind = Mykeys.nb.vxv(ltrwsr(0)(Mykeys.statuscode), Mykeys.str1)
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Adds source_amount over all reps_data rows for crno. Each value is turned into a string and
    ''' then back into Double by implicit conversion. Because the running total is stored in
    ''' sum_min, an exception midway returns the sum of the rows added before it.
    ''' </summary>
    Private Function sum_min(ByVal crno As Integer) As Double
        sum_min = 0
        Try
            If Not ltaxo Is Nothing Then
                If Not ltaxo.Tables(Mykeys.reps_data) Is Nothing Then
                    If ltaxo.Tables(Mykeys.reps_data).Rows.Count > 0 Then
                        ' The actual_rounding sort does not change which rows are added, only
                        ' their order.
                        Dim rwdr() As DataRow = ltaxo.Tables(Mykeys.reps_data).Select(Mykeys.min_rn & crno, Mykeys.actual_rounding)
                        Dim lrowdr As DataRow
                        For Each lrowdr In rwdr
                            sum_min = sum_min + Mykeys.nb.vxv(lrowdr(Mykeys.source_amount), Mykeys.str3).ToString
                        Next

                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Val reads the leading numeric part of the text, so "12.5abc" shows 12.5 and "abc" shows 0.
    ''' </summary>
    Private Sub rd_value_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd_value.TextChanged
        rv_value.Text = ""
        rv_value.Text = Val(rd_value.Text)
    End Sub

    Private Sub rd_enddate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd_enddate.TextChanged
        rv_enddate.Text = ""
        ' Blank or whitespace-only text leaves rv_enddate empty instead of converting it.
        If rd_enddate.Text.Trim.Length > 0 Then
            rv_enddate.Text = Mykeys.nb.vxv(rd_enddate.Text, Mykeys.str1)
        End If

    End Sub

    ''' <summary>
    ''' Runs on value changes. While cb_nullds is checked, cb_nullde takes the same value and is
    ''' unchecked, so only one of the pair stays checked.
    ''' </summary>
    Private Sub cb_nullds_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_nullds.ValueChanged
        If cb_nullds.Checked = True Then
            cb_nullde.Value = cb_nullds.Value
            cb_nullde.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Only lrowcnt decides the path; nothing on the form is read here.
    ''' </summary>
    Private Sub im_updha(ByVal sender As Object, ByVal e As System.EventArgs) Handles im_upd.Click
        If lrowcnt > 0 Then
            im_upd_first()
        Else
            im_upd_second()
        End If
    End Sub

End Class
