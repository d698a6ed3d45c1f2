Imports WebControlCS.UtilHelper
Partial Public Class frm_Form2_SecuritiesAllottedForOtherThanCash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the inputs on this window into one row of frm_Form2_Main.listViewJVD, either
    ''' appending a new row or overwriting the row at ChangeIndex, and can also return every input
    ''' to its starting state. Both paths use the same column order: from date, to date,
    ''' particulars, the four check boxes, txtValue01 to txtValue44, then the two yes/no choices.
    ''' New rows also get a trailing AddEditIndex column. isUpdate picks the path, so it and
    ''' ChangeIndex must be set before the add/edit routine runs. Ticked boxes and Yes choices are
    ''' stored as r034, unticked boxes and No choices as r035.
    ''' </summary>
    Private isUpdate As Boolean
    ''' <summary>
    ''' Written as text into the last column of a newly added row; the update path never writes that
    ''' column, so a row keeps the value it was added with.
    ''' </summary>
    Private AddEditIndex As Integer
    ''' <summary>
    ''' Zero-based index of the listViewJVD row that the update path overwrites; it must name an
    ''' existing row with at least 53 subitems, otherwise the indexed writes throw an
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private ChangeIndex As Integer

    ''' <summary>
    ''' Builds or rewrites one list row straight from the controls, with no validation or number
    ''' parsing, so whatever text is in a box is stored as it stands. Typing into a box does not run it.
    ''' </summary>
    Private Sub addEditsecuritiesallotted()
        ' The empty item created here is replaced by the one Items.Add returns, so every later
        ' SubItems.Add lands on the row that is actually in the list.
        Dim secalt As New ListViewItem()
        If isUpdate = False Then
            ' Items.Add turns the date into its display text, and that text becomes SubItems(0),
            ' which is why the from date's Tag is set on SubItems(0).
            secalt = frm_Form2_Main.listViewJVD.Items.Add(dtpFromDate.Value.Date)
            ' Tag keeps DateToNumber's result beside the displayed text; the from date is written
            ' whether or not its picker is checked.
            secalt.SubItems(0).Tag = DateToNumber(dtpFromDate.Value)
            ' An unchecked to-date picker still adds an empty column so every later column keeps
            ' its position, and that subitem's Tag stays unset.
            If dtpToDate.Checked Then
                secalt.SubItems.Add(dtpToDate.Value.Date)
                secalt.SubItems(1).Tag = DateToNumber(dtpToDate.Value)
            Else
                secalt.SubItems.Add("")
            End If
            secalt.SubItems.Add(txtParticulars.Text)
            ' Each check box always adds exactly one column, columns 3 to 6, whether it is ticked
            ' or not.
            If chkOption1.Checked Then
                secalt.SubItems.Add(r034)
            Else
                secalt.SubItems.Add(r035)
            End If
            If chkOption2.Checked Then
                secalt.SubItems.Add(r034)
            Else
                secalt.SubItems.Add(r035)
            End If
            If chkOption3.Checked Then
                secalt.SubItems.Add(r034)
            Else
                secalt.SubItems.Add(r035)
            End If
            If chkOption4.Checked Then
                secalt.SubItems.Add(r034)
            Else
                secalt.SubItems.Add(r035)
            End If
            ' txtValueNN lands in column NN + 6 because seven columns come before it; for example
            ' txtValue01 goes to column 7 and txtValue44 to column 50, matching the fixed indexes
            ' on the update path.
            secalt.SubItems.Add(txtValue01.Text)
            secalt.SubItems.Add(txtValue02.Text)
            secalt.SubItems.Add(txtValue03.Text)
            secalt.SubItems.Add(txtValue04.Text)
            secalt.SubItems.Add(txtValue05.Text)
            secalt.SubItems.Add(txtValue06.Text)
            secalt.SubItems.Add(txtValue07.Text)
            secalt.SubItems.Add(txtValue08.Text)
            secalt.SubItems.Add(txtValue09.Text)
            secalt.SubItems.Add(txtValue10.Text)
            secalt.SubItems.Add(txtValue11.Text)
            secalt.SubItems.Add(txtValue12.Text)
            secalt.SubItems.Add(txtValue13.Text)
            secalt.SubItems.Add(txtValue14.Text)
            secalt.SubItems.Add(txtValue15.Text)
            secalt.SubItems.Add(txtValue16.Text)
            secalt.SubItems.Add(txtValue17.Text)
            secalt.SubItems.Add(txtValue18.Text)
            secalt.SubItems.Add(txtValue19.Text)
            secalt.SubItems.Add(txtValue20.Text)
            secalt.SubItems.Add(txtValue21.Text)
            secalt.SubItems.Add(txtValue22.Text)
            secalt.SubItems.Add(txtValue23.Text)
            secalt.SubItems.Add(txtValue24.Text)
            secalt.SubItems.Add(txtValue25.Text)
            secalt.SubItems.Add(txtValue26.Text)
            secalt.SubItems.Add(txtValue27.Text)
            secalt.SubItems.Add(txtValue28.Text)
            secalt.SubItems.Add(txtValue29.Text)
            secalt.SubItems.Add(txtValue30.Text)
            secalt.SubItems.Add(txtValue31.Text)
            secalt.SubItems.Add(txtValue32.Text)
            secalt.SubItems.Add(txtValue33.Text)
            secalt.SubItems.Add(txtValue34.Text)
            secalt.SubItems.Add(txtValue35.Text)
            secalt.SubItems.Add(txtValue36.Text)
            secalt.SubItems.Add(txtValue37.Text)
            secalt.SubItems.Add(txtValue38.Text)
            secalt.SubItems.Add(txtValue39.Text)
            secalt.SubItems.Add(txtValue40.Text)
            secalt.SubItems.Add(txtValue41.Text)
            secalt.SubItems.Add(txtValue42.Text)
            secalt.SubItems.Add(txtValue43.Text)
            secalt.SubItems.Add(txtValue44.Text)
            ' Unlike the check boxes, a radio pair adds a column only when one of its buttons is
            ' checked; with neither checked no column is added, and every value after it,
            ' including AddEditIndex, sits one column earlier.
            If rdoFirstYes.Checked Then
                secalt.SubItems.Add(r034)
            ElseIf rdoFirstNo.Checked Then
                secalt.SubItems.Add(r035)
            End If
            If rdoSecondYes.Checked Then
                secalt.SubItems.Add(r034)
            ElseIf rdoSecondNo.Checked Then
                secalt.SubItems.Add(r035)
            End If
            ' When both radio pairs were answered, this is column 53, one past the last column the
            ' update path writes.
            secalt.SubItems.Add(CStr(AddEditIndex))
        Else
            ' The update path assigns by fixed index instead of appending, so the row's column
            ' count is never changed here.
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(0).Text = dtpFromDate.Value.Date
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(0).Tag = DateToNumber(dtpFromDate.Value)
            ' When the picker is unchecked, only the Text is emptied; a Tag set by an earlier
            ' checked date stays on the subitem.
            If dtpToDate.Checked Then
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(1).Text = dtpToDate.Value.Date
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(1).Tag = DateToNumber(dtpToDate.Value)
            Else
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(1).Text = ""
            End If
            ' Columns 2 to 6 mirror the add path: particulars, then one r034/r035 column per check
            ' box.
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(2).Text = txtParticulars.Text
            If chkOption1.Checked Then
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(3).Text = r034
            Else
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(3).Text = r035
            End If
            If chkOption2.Checked Then
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(4).Text = r034
            Else
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(4).Text = r035
            End If
            If chkOption3.Checked Then
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(5).Text = r034
            Else
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(5).Text = r035
            End If
            If chkOption4.Checked Then
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(6).Text = r034
            Else
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(6).Text = r035
            End If
            ' The same NN + 6 mapping as on the add path, for example txtValue29 to column 35.
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(7).Text = txtValue01.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(8).Text = txtValue02.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(9).Text = txtValue03.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(10).Text = txtValue04.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(11).Text = txtValue05.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(12).Text = txtValue06.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(13).Text = txtValue07.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(14).Text = txtValue08.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(15).Text = txtValue09.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(16).Text = txtValue10.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(17).Text = txtValue11.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(18).Text = txtValue12.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(19).Text = txtValue13.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(20).Text = txtValue14.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(21).Text = txtValue15.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(22).Text = txtValue16.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(23).Text = txtValue17.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(24).Text = txtValue18.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(25).Text = txtValue19.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(26).Text = txtValue20.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(27).Text = txtValue21.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(28).Text = txtValue22.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(29).Text = txtValue23.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(30).Text = txtValue24.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(31).Text = txtValue25.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(32).Text = txtValue26.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(33).Text = txtValue27.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(34).Text = txtValue28.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(35).Text = txtValue29.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(36).Text = txtValue30.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(37).Text = txtValue31.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(38).Text = txtValue32.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(39).Text = txtValue33.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(40).Text = txtValue34.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(41).Text = txtValue35.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(42).Text = txtValue36.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(43).Text = txtValue37.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(44).Text = txtValue38.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(45).Text = txtValue39.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(46).Text = txtValue40.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(47).Text = txtValue41.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(48).Text = txtValue42.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(49).Text = txtValue43.Text
            frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(50).Text = txtValue44.Text
            ' With neither button of a pair checked, the column keeps the text it already had.
            If rdoFirstYes.Checked Then
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(51).Text = r034
            ElseIf rdoFirstNo.Checked Then
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(51).Text = r035
            End If
            If rdoSecondYes.Checked Then
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(52).Text = r034
            ElseIf rdoSecondNo.Checked Then
                frm_Form2_Main.listViewJVD.Items(ChangeIndex).SubItems(52).Text = r035
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the inputs to their starting state: both pickers show today and are unchecked, all
    ''' text is emptied, the check boxes are cleared and the No buttons are unchecked. Typing into a
    ''' box does not run it.
    ''' </summary>
    Private Sub resetsecuritiesallotted()
        ' Date.Now.Date drops the time of day, so the pickers hold midnight of the current date.
        dtpFromDate.Value = Date.Now.Date
        dtpFromDate.Checked = False
        dtpToDate.Value = Date.Now.Date
        ' Leaving the to-date picker unchecked makes the next add or update store an empty to
        ' date; the from date is read from Value whatever its Checked flag says.
        dtpToDate.Checked = False
        txtParticulars.Text = ""
        chkOption1.Checked = False
        chkOption2.Checked = False
        chkOption3.Checked = False
        chkOption4.Checked = False
        ' Each box is set to an empty string rather than left as it was, so an add straight after
        ' a reset stores empty text in columns 7 to 50.
        txtValue01.Text = ""
        txtValue02.Text = ""
        txtValue03.Text = ""
        txtValue04.Text = ""
        txtValue05.Text = ""
        txtValue06.Text = ""
        txtValue07.Text = ""
        txtValue08.Text = ""
        txtValue09.Text = ""
        txtValue10.Text = ""
        txtValue11.Text = ""
        txtValue12.Text = ""
        txtValue13.Text = ""
        txtValue14.Text = ""
        txtValue15.Text = ""
        txtValue16.Text = ""
        txtValue17.Text = ""
        txtValue18.Text = ""
        txtValue19.Text = ""
        txtValue20.Text = ""
        txtValue21.Text = ""
        txtValue22.Text = ""
        txtValue23.Text = ""
        txtValue24.Text = ""
        txtValue25.Text = ""
        txtValue26.Text = ""
        txtValue27.Text = ""
        txtValue28.Text = ""
        txtValue29.Text = ""
        txtValue30.Text = ""
        txtValue31.Text = ""
        txtValue32.Text = ""
        txtValue33.Text = ""
        txtValue34.Text = ""
        txtValue35.Text = ""
        txtValue36.Text = ""
        txtValue37.Text = ""
        txtValue38.Text = ""
        txtValue39.Text = ""
        txtValue40.Text = ""
        txtValue41.Text = ""
        txtValue42.Text = ""
        txtValue43.Text = ""
        txtValue44.Text = ""
        ' Only the No buttons are cleared; a checked Yes button stays checked, while a checked No
        ' button leaves its pair with nothing selected, which both paths then treat as unanswered.
        rdoFirstNo.Checked = False
        rdoSecondNo.Checked = False
    End Sub

End Class
