Imports WebControlCS

Partial Public Class frm_Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms raises TextChanged on every edit of either box, including each keystroke, so
    ''' this runs once per change, clears the list and adds one list row for each matching record. The
    ''' nested checks below stop quietly, leaving the list empty, when there is no DataSet, no
    ''' such table, or too few rows.
    ''' </summary>
    Private Sub FillNonCashList() Handles txtCompanyID.TextChanged, txtTaxYearS.TextChanged
        lsvNonCash.Items.Clear()
        ' The business-layer object is created for this single call and dropped right after it, so
        ' nothing from it is kept between calls. Only the returned DataSet is kept, in the
        ' class-level dtMain.
        Form2_BLLMgr = New W23ACBLL.Form2_BLL()
        dtMain = New DataSet()
        ' The DataSet returned here replaces the empty one created just above, so dtMain holds
        ' whatever this call returns, including Nothing, which the next check guards against.
        dtMain = Form2_BLLMgr.GetData_Form2_NonCash(A.dy.vvs)
        Form2_BLLMgr = Nothing
        If dtMain IsNot Nothing Then
            If dtMain.Tables(A.k.sj(596405)) IsNot Nothing Then
                If dtMain.Tables(A.k.sj(596405)).Rows.Count > A.j.re(353772) Then
                    ' DataTable.Select takes a filter expression, and this one is built by
                    ' appending CompID to fixed text. The rows kept are those matching CompID at
                    ' the moment the handler runs, returned as an array that is empty when none
                    ' match.
                    Dim row() As DataRow = dtMain.Tables(A.k.sj(596405)).[Select](A.k.sj(272164) & CompID)
                    If row.Length > A.j.re(353776) Then
                        ' Each selected DataRow becomes one list row, added in the order Select
                        ' returned them.
                        For i As Integer = A.j.re(353780) To row.Length - A.j.re(353784) Step A.j.re(354420)
                            Dim li As New ListViewItem()
                            ' Items.Add creates the row with its first column text. That text
                            ' comes from taking the field's value, converting it with
                            ' Convert.ToDecimal and formatting it with NumberToDate.
                            ' Convert.ToDecimal throws on text that is not numeric, so a bad value
                            ' stops the whole fill at this row.
                            li = lsvNonCash.Items.Add(UtilHelper.NumberToDate(Convert.ToDecimal(A.ea.vxv(row(i)(A.k.sj(594398)), A.k.sj(244543)))))
                            ' The unformatted value goes in the first column's Tag, so code that
                            ' reads the row later can get the number behind the shown date without
                            ' parsing the date text back.
                            li.SubItems(A.j.re(353788)).Tag = A.ea.vxv(row(i)(A.k.sj(594398)), A.k.sj(244543))
                            ' The second column follows the same pattern: the numeric value is
                            ' converted and shown as a date.
                            Dim lisub2 As ListViewItem.ListViewSubItem = li.SubItems.Add(UtilHelper.NumberToDate(Convert.ToDecimal(A.ea.vxv(row(i)(A.k.sj(594415)), A.k.sj(244543)))))


                            ' As with the first column, the unformatted value is kept in a Tag
                            ' beside the displayed date.
                            li.SubItems(A.j.re(353792)).Tag = A.ea.vxv(row(i)(A.k.sj(594415)), A.k.sj(244543))
                            ' From here on every field is added as plain text, with no date
                            ' conversion. The order of these Add calls decides which ListView
                            ' column each value falls under, so adding, removing or moving one
                            ' call shifts every later column.
                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594428)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594445)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594458)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594475)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594488)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594505)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594518)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594535)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596432)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596455)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596472)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596519)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596560)), A.k.sj(244065)))


                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596583)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596600)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596647)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596688)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596711)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594702)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594749)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594790)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594813)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594830)), A.k.sj(244065)))


                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594877)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594918)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594941)), A.k.sj(244065)))


                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(594958)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(595005)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(595046)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(595069)), A.k.sj(244065)))


                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(595086)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(595133)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(595174)), A.k.sj(244065)))


                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(595197)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(595214)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(595261)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(595302)), A.k.sj(244065)))


                            ' Column order continues to follow the Add calls. In Details view, a
                            ' subitem beyond the number of defined column headers is stored but
                            ' not shown.
                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596728)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596761)), A.k.sj(244065)))


                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596796)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596823)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596852)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596879)), A.k.sj(244065)))


                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596908)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596939)), A.k.sj(244065)))
                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596972)), A.k.sj(244065)))

                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(596993)), A.k.sj(244065)))
                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(597016)), A.k.sj(244065)))
                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(597047)), A.k.sj(244065)))
                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(597080)), A.k.sj(244065)))
                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(597115)), A.k.sj(244065)))
                            ' This is the last column of the row. Its field is read with the same
                            ' second argument as the other amount columns.
                            li.SubItems.Add(A.ea.vxv(row(i)(A.k.sj(214225)), A.k.sj(244065)))
                        Next
                    End If

                End If
            End If
        End If
    End Sub

End Class
