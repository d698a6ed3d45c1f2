Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC
Imports W23ACBLL
Imports RegistrationCommn
Imports WebControlCS
Imports BrasatiaException

Partial Public Class frm_FinancialTaggingAOC4
    Inherits Form

    ''' <summary>
    ''' Runs when a cell edit ends in the tree grid, and acts only on column 6 or column 7. An
    ''' edit is skipped when the cell still equals mnm (column 6) or mnl (column 7). Otherwise
    ''' the handler rejects a negative entry unless the row's column-10 code is in mnt. It then
    ''' runs mov (column 6) or mow (column 7) on the current node and stops if aasl returns
    ''' False. Next it reads the row's columns 11 and 12 and picks one total routine for the
    ''' parent node by matching code cells 14 to 48. Last it runs moy and the view refresh
    ''' routines chosen by cmb_tagtype and mmv.
    ''' </summary>
    Private Sub moq(sender As Object, e As DataGridViewCellEventArgs) Handles __n4d7b3ef7300acf70c892d832.CellEndEdit

        ' AndAlso short-circuits, so the edited cell's text is read and trimmed only for
        ' column 6. The branch runs only when the trimmed text differs from mnm.
        If e.ColumnIndex = 6 AndAlso Not Convert.ToString(__n4d7b3ef7300acf70c892d832.Item(e.ColumnIndex, e.RowIndex).Value).ToString.Trim = mnm Then
            Dim instantvalcdnEdit, prevvalcdnEdit As Double
            ' Negatives are allowed only for rows whose column-10 code appears in mnt. Every
            ' other row must hold zero or more.
            If Not mnt.Contains(CStr(__n4d7b3ef7300acf70c892d832.Item(10, e.RowIndex).Value).Trim) Then
                ' The cell value is an Object, so this comparison is late-bound against zero.
                If __n4d7b3ef7300acf70c892d832.Item(e.ColumnIndex, e.RowIndex).Value < 0 Then
                    ' For example, if -500 is typed on a row whose code is not in mnt, the
                    ' cell goes back to mnm, the message is shown, and the sub returns.
                    ' Nothing is recalculated and the cursor has not yet changed.
                    __n4d7b3ef7300acf70c892d832.Item(e.ColumnIndex, e.RowIndex).Value = mnm
                    Dim resultDialogcdnEdit As DialogResult = MessageBox.Show(CommonMessages.Only_Numbbers_Allowed, "Validation Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
            ' Both branches set basevalcdnEdit from mnm and comparevalcdnEdit from mnl. Only
            ' mpg, mph and mop receive these two values.
            Dim basevalcdnEdit, comparevalcdnEdit As Double
            basevalcdnEdit = mnm
            comparevalcdnEdit = mnl
            Me.Cursor = Cursors.WaitCursor
            ' A new FinancialTag_BLL is put in the shared field mms before the node routines
            ' run, so each edit starts with a new instance there.
            mms = New FinancialTag_BLL

            ' mov runs on the edited node before the aasl check and before columns 11 and 12
            ' are read. Moving it later would change what those reads see.
            mov(Me.__n4d7b3ef7300acf70c892d832.CurrentNode)
            ' Returning here skips both the total routines and the refresh below.
            If aasl() = False Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Columns 11 and 12 are read into Doubles by implicit conversion. They are read
            ' after mov and aasl, so they reflect the row as it stands at that point.
            prevvalcdnEdit = __n4d7b3ef7300acf70c892d832.Item(11, e.RowIndex).Value
            instantvalcdnEdit = __n4d7b3ef7300acf70c892d832.Item(12, e.RowIndex).Value
            ' The ElseIf chain tests the code cells in order, from cell 14 to cell 48, and
            ' only the first match runs. For example, a node whose cell 17 equals mnj and
            ' whose cell 19 equals mnx goes to moz only. mpa is never called for it.
            If mnu.Contains(CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(14).Value).Trim) Then
                mpg(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit, basevalcdnEdit, comparevalcdnEdit)
                GoTo jmpcancel
            ElseIf mnv.Contains(CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(15).Value).Trim) Then
                GoTo jmpcancel
            ElseIf mnw.Contains(CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(16).Value).Trim) Then
                mph(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit, basevalcdnEdit, comparevalcdnEdit)
                GoTo jmpcancel
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(17).Value).Trim = mnj Then
                moz(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit)
                GoTo jmpcancel
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(18).Value).Trim = mnk Then
                mpc(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit)
                GoTo jmpcancel
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(19).Value).Trim = mnx Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(20).Value).Trim = mny Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(21).Value).Trim = mpaTagCode3 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(22).Value).Trim = mpaTagCode4 Then
                mpa(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit)
                GoTo jmpcancel
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(23).Value).Trim = mnz Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(24).Value).Trim = moa Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(25).Value).Trim = mpdTagCode3 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(26).Value).Trim = mpdTagCode4 Then
                mpd(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit)
                GoTo jmpcancel
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(27).Value).Trim = mpbTagCode1 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(28).Value).Trim = mpbTagCode2 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(29).Value).Trim = mpbTagCode3 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(30).Value).Trim = mpbTagCode4 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(31).Value).Trim = mpbTagCode5 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(32).Value).Trim = mpbTagCode6 Then
                ' mpb and mor get only the parent node. Unlike the other routines, they are
                ' passed neither the previous nor the current amount.
                mpb(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent)
                GoTo jmpcancel
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(33).Value).Trim = mob Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(34).Value).Trim = mpeTagCode2 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(35).Value).Trim = mxj Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(36).Value).Trim = moe Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(37).Value).Trim = mof Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(38).Value).Trim = mpeTagCode6 Then
                mpe(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit)
                GoTo jmpcancel
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(39).Value).Trim = mog Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(40).Value).Trim = mpfTagCode2 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(41).Value).Trim = moi Then
                mpf(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit)
                GoTo jmpcancel
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(42).Value).Trim = moj Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(43).Value).Trim = mok Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(44).Value).Trim = mol Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(45).Value).Trim = morTagCode4 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(46).Value).Trim = mon Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(47).Value).Trim = morTagCode6 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(48).Value).Trim = morTagCode7 Then
                mor(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent)
                GoTo jmpcancel
            End If
            ' mop is the fallback for nodes that match none of the codes above. It receives
            ' the same five values as mpg and mph.
            mop(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit, basevalcdnEdit, comparevalcdnEdit)
jmpcancel:

            ' Every path that gets past aasl reaches this label, so moy always runs before the
            ' view-specific refreshes.
            moy()
            ' When the selected tag type equals ddl_tagtypeall, all five refresh routines run
            ' in this fixed order.
            If cmb_tagtype.Text = ddl_tagtypeall Then
                mpo()
                mpn()
                mpp()
                mpq()
                mpm()
            Else
                ' For any other tag type, only one routine runs: mpl when mmv is 1, and mpk
                ' for every other value.
                If mmv = 1 Then mpl() Else mpk()
            End If
            ' The cursor is reset here on the full path. The early exits above return before this
            ' line.
            Me.Cursor = Cursors.Default
        ElseIf e.ColumnIndex = 7 AndAlso Not Convert.ToString(__n4d7b3ef7300acf70c892d832.Item(e.ColumnIndex, e.RowIndex).Value).ToString.Trim = mnl Then
            Dim instantvalcdnEdit, prevvalcdnEdit As Double
            ' The same mnt exemption decides whether a negative value is allowed in column 7.
            If Not mnt.Contains(CStr(__n4d7b3ef7300acf70c892d832.Item(10, e.RowIndex).Value).Trim) Then
                If __n4d7b3ef7300acf70c892d832.Item(e.ColumnIndex, e.RowIndex).Value < 0 Then
                    ' A rejected column-7 entry is reset to mnl, not mnm.
                    __n4d7b3ef7300acf70c892d832.Item(e.ColumnIndex, e.RowIndex).Value = mnl
                    Dim resultDialogcdnEdit As DialogResult = MessageBox.Show(CommonMessages.Only_Numbbers_Allowed, "Validation Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
            Dim basevalcdnEdit, comparevalcdnEdit As Double
            ' These two values are set exactly as in the column-6 branch, so mpg, mph and mop
            ' receive the same pair whichever column was edited.
            basevalcdnEdit = mnm
            comparevalcdnEdit = mnl
            Me.Cursor = Cursors.WaitCursor
            mms = New FinancialTag_BLL


            ' mow plays the part that mov plays for column 6. It runs before the aasl check
            ' and before the row's amounts are read.
            mow(Me.__n4d7b3ef7300acf70c892d832.CurrentNode)
            If aasl() = False Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            prevvalcdnEdit = __n4d7b3ef7300acf70c892d832.Item(11, e.RowIndex).Value
            instantvalcdnEdit = __n4d7b3ef7300acf70c892d832.Item(12, e.RowIndex).Value
            ' The dispatch is the same as for column 6: the same cells, the same codes and the
            ' same order, so the first match wins here too.
            If mnu.Contains(CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(14).Value).Trim) Then
                mpg(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit, basevalcdnEdit, comparevalcdnEdit)
                GoTo jmpcancel1
            ElseIf mnv.Contains(CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(15).Value).Trim) Then
                GoTo jmpcancel1
            ElseIf mnw.Contains(CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(16).Value).Trim) Then
                mph(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit, basevalcdnEdit, comparevalcdnEdit)
                GoTo jmpcancel1
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(17).Value).Trim = mnj Then
                moz(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit)
                GoTo jmpcancel1
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(18).Value).Trim = mnk Then
                mpc(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit)
                GoTo jmpcancel1
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(19).Value).Trim = mnx Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(20).Value).Trim = mny Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(21).Value).Trim = mpaTagCode3 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(22).Value).Trim = mpaTagCode4 Then
                mpa(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit)
                GoTo jmpcancel1
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(23).Value).Trim = mnz Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(24).Value).Trim = moa Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(25).Value).Trim = mpdTagCode3 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(26).Value).Trim = mpdTagCode4 Then
                mpd(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit)
                GoTo jmpcancel1
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(27).Value).Trim = mpbTagCode1 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(28).Value).Trim = mpbTagCode2 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(29).Value).Trim = mpbTagCode3 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(30).Value).Trim = mpbTagCode4 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(31).Value).Trim = mpbTagCode5 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(32).Value).Trim = mpbTagCode6 Then
                mpb(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent)
                GoTo jmpcancel1
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(33).Value).Trim = mob Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(34).Value).Trim = mpeTagCode2 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(35).Value).Trim = mxj Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(36).Value).Trim = moe Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(37).Value).Trim = mof Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(38).Value).Trim = mpeTagCode6 Then
                mpe(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit)
                GoTo jmpcancel1
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(39).Value).Trim = mog Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(40).Value).Trim = mpfTagCode2 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(41).Value).Trim = moi Then
                mpf(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit)
                GoTo jmpcancel1
            ElseIf CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(42).Value).Trim = moj Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(43).Value).Trim = mok Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(44).Value).Trim = mol Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(45).Value).Trim = morTagCode4 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(46).Value).Trim = mon Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(47).Value).Trim = morTagCode6 Or CStr(__n4d7b3ef7300acf70c892d832.CurrentNode.Cells(48).Value).Trim = morTagCode7 Then
                mor(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent)
                GoTo jmpcancel1
            End If
            mop(__n4d7b3ef7300acf70c892d832.CurrentNode.Parent, prevvalcdnEdit, instantvalcdnEdit, basevalcdnEdit, comparevalcdnEdit)
' A second label is needed because VB label names must be unique within a procedure. It leads to
' the same refresh sequence as jmpcancel.
jmpcancel1:

            moy()
            If cmb_tagtype.Text = ddl_tagtypeall Then
                mpo()
                mpn()
                mpp()
                mpq()
                mpm()
            Else
                ' The choice between mpl and mpk again depends on mmv, as in the column-6
                ' branch.
                If mmv = 1 Then mpl() Else mpk()
            End If
            ' As in the column-6 branch, only the full path gets here and restores the default
            ' cursor.
            Me.Cursor = Cursors.Default
        End If
    End Sub

End Class
