Imports System.Windows.Forms
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports WebControlCS
Imports W23ACBLL
Imports BrasatiaException
Imports System.Math


Partial Public Class Frm_ShareHolding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid of foreign institutional investor rows. Add_FIIdtl reads its active sheet from row 7
    ''' down to Lastrow.
    ''' </summary>
    Friend WithEvents WebSpreadsheet1 As AxOWC11.AxSpreadsheet
    ''' <summary>
    ''' Holds the sum of the fourteen share-count boxes below. Each TextChanged handler in the ADD
    ''' region rewrites it.
    ''' </summary>
    Friend WithEvents Tot_NoOfShare_Sub As TextBox
    Friend WithEvents NoOfShare_Sub1 As TextBox
    Friend WithEvents NoOfShare_Sub6 As TextBox
    Friend WithEvents NoOfShare_Sub11 As TextBox
    Friend WithEvents NoOfShare_Sub16 As TextBox
    Friend WithEvents NoOfShare_Sub21 As TextBox
    Friend WithEvents NoOfShare_Sub26 As TextBox
    Friend WithEvents NoOfShare_Sub31 As TextBox
    Friend WithEvents NoOfShare_Sub36 As TextBox
    Friend WithEvents NoOfShare_Sub2 As TextBox
    Friend WithEvents NoOfShare_Sub7 As TextBox
    Friend WithEvents NoOfShare_Sub12 As TextBox
    Friend WithEvents NoOfShare_Sub17 As TextBox
    Friend WithEvents NoOfShare_Sub22 As TextBox
    Friend WithEvents NoOfShare_Sub27 As TextBox
    Friend WithEvents Btn_Cancel As Button

    ''' <summary>
    ''' Wait form shown during a save. SaveData creates and disposes it, so it is Nothing outside a
    ''' save.
    ''' </summary>
    Dim MyWait As frm_wait
    ''' <summary>
    ''' Financial year stamped on every record that Add_FillData and Add_FIIdtl queue.
    ''' </summary>
    Dim Fyear As Integer
    ''' <summary>
    ''' Business object that buffers rows until Insert. SaveData replaces it with a new instance
    ''' before each save, so queued rows never carry over between saves.
    ''' </summary>
    Dim c As W23ACBLL.MGT7
    ''' <summary>
    ''' Last grid row read by Add_FIIdtl. A value below 7 means no investor rows are queued at all.
    ''' </summary>
    Dim Lastrow As Integer
    ''' <summary>
    ''' Carries the database error text that is shown when Insert fails. It is renewed on every
    ''' save.
    ''' </summary>
    Dim MyException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Per-year data. FillDataDefault takes both the value and the record Id from it.
    ''' </summary>
    Dim dt As DataSet
    ''' <summary>
    ''' Second source of values. FillData takes only the value from it and leaves the Id at zero.
    ''' </summary>
    Dim dt_MgtDtl As DataSet

    ''' <summary>
    ''' Queues one form value on c. The box's Tag supplies the record Id, with "0" when the Tag is
    ''' empty, and its Text supplies the value. Because it writes into c, it must run only after
    ''' SaveData has created a fresh MGT7.
    ''' </summary>
    Private Sub Add_FillData(ByVal TagId As String, ByVal txt As TextBox)
        Me.c.DataFormMGT7.Id = CLng(NullToValue(txt.Tag, "0"))
        Me.c.DataFormMGT7.DataInput = txt.Text
        Me.c.DataFormMGT7.TagId = TagId
        Me.c.DataFormMGT7.Fyear = Fyear
        Me.c.AddDataFormMGT7()
    End Sub

    ''' <summary>
    ''' Loads one box from dt_MgtDtl by tag. The box is cleared first, so a missing dataset, table
    ''' or row leaves it empty with Tag 0.
    ''' </summary>
    Private Sub FillData(ByVal TagId As String, ByVal txt As TextBox)
        txt.Text = ""
        txt.Tag = 0

        If Not dt_MgtDtl Is Nothing Then
            If Not dt_MgtDtl.Tables("dataformmgt7") Is Nothing Then
                ' Only the first row matching the tag is used. Further rows with the same TagId
                ' are ignored.
                Dim dRows() As DataRow = dt_MgtDtl.Tables("dataformmgt7").Select("TagId='" & TagId & "'")
                If dRows.Length > 0 Then
                    txt.Text = CStr(NullToValue(dRows(0)("DataInput"), ""))
                    ' The Tag stays 0 even when a row is found, so Add_FillData later sends Id 0
                    ' for values loaded here, unlike values loaded by FillDataDefault.
                    txt.Tag = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the same lookup against dt, but also keeps the row's Id in the box's Tag.
    ''' </summary>
    Private Sub FillDataDefault(ByVal TagId As String, ByVal txt As TextBox)
        txt.Text = ""
        txt.Tag = 0

        If Not dt Is Nothing Then
            If Not dt.Tables("dataformmgt7") Is Nothing Then
                Dim dRows() As DataRow = dt.Tables("dataformmgt7").Select("TagId='" & TagId & "'")
                If dRows.Length > 0 Then
                    txt.Text = CStr(NullToValue(dRows(0)("DataInput"), ""))
                    ' The Id stays in the Tag until Add_FillData converts it with CLng, which
                    ' pairs the edited text with the record it came from.
                    txt.Tag = NullToValue(dRows(0)("Id"), "H")
                End If
            End If
        End If
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Frm_ShareHolding_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes without saving, the same as the Cancel button.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
    '//DefaultSave
    Private Sub SaveData()
        ' The wait form is shown and the form repainted before the work starts. The save runs on
        ' the UI thread, so nothing repaints until it finishes.
        MyWait = New frm_wait()
        MyWait.Show()
        Me.Refresh()

        ' Each save gets a new exception holder and a new MGT7, so rows queued by an earlier save
        ' are not inserted again.
        MyException = BrasatiaException.BrasatiaException.getNewObject()
        c = New W23ACBLL.MGT7

        ' Both sets of rows are queued into c first. The single Insert call then writes them
        ' together with DatabaseDefault.
        Call Add_Data_Default()
        Call Add_FIIdtl()
        If c.Insert(MyException, DatabaseDefault) Then
            MyWait.Close()
            Application.DoEvents()
            ' The year's saved rows are read back, so the boxes and the grid carry their ids and a new save updates them.
            Call BGShowForm_DoWork()
            ' The totals are recalculated only after a successful insert, and the three Cal_
            ' routines run in this fixed order.
            Call Cal_Tot_NoOfShare_Sub()
            Call Cal_Tot_Persent_Sub()
            Call Cal_Tot_NoOfShareS()
            Dim A As DialogResult = MessageBox.Show("Data saved successfully.", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MyWait.Close()
            Application.DoEvents()
            ' On failure the stored database error is shown and the entered data is left as it is.
            Dim A As DialogResult = MessageBox.Show(MyException.DatabaseError, MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' Runs on both the success and the failure path, so the wait form never outlives the save.
        MyWait.Dispose()
        MyWait = Nothing
        Application.DoEvents()

    End Sub

    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click
        ' Saving happens only when the validation routine returns True. Otherwise nothing is
        ' queued or written.
        If CallSaveButton_VarlidateData() Then
            Call SaveData()
        End If
    End Sub

    Private Sub Add_FIIdtl()
        For r As Integer = 7 To Lastrow
            ' An empty B cell gives Id 0 for that row.
            Me.c.DataFormMGT7_FIIdtl.Id = CLng(NullToValue(Me.WebSpreadsheet1.ActiveSheet("B" & CStr(r)).Value, "0"))
            Me.c.DataFormMGT7_FIIdtl.Fyear = Fyear
            Me.c.DataFormMGT7_FIIdtl.Inve_Name = CStr(NullToValue(Me.WebSpreadsheet1.ActiveSheet("A" & CStr(r)).Value, ""))
            Me.c.DataFormMGT7_FIIdtl.Address = CStr(NullToValue(Me.WebSpreadsheet1.ActiveSheet("E" & CStr(r)).Value, ""))
            ' When the G cell holds text, it is read as a date and converted to a number by
            ' DateToNumber; otherwise 0 is stored.
            If NullToValue(Me.WebSpreadsheet1.ActiveSheet("G" & CStr(r)).Value, "").ToString.Trim.Length > 0 Then
                Dim dtvalue As Decimal = WebControlCS.UtilHelper.DateToNumber(CDate(Me.WebSpreadsheet1.ActiveSheet("G" & CStr(r)).Value))
                ' The Decimal returned by DateToNumber is narrowed with CLng before it is stored.
                Me.c.DataFormMGT7_FIIdtl.DateOfIncrop = CLng(NullToValue(dtvalue, "H"))
            Else
                Me.c.DataFormMGT7_FIIdtl.DateOfIncrop = 0
            End If
            Me.c.DataFormMGT7_FIIdtl.CountryofIncrop = CStr(NullToValue(Me.WebSpreadsheet1.ActiveSheet("H" & CStr(r)).Value, ""))
            Me.c.DataFormMGT7_FIIdtl.Noofshare = CDbl(NullToValue(Me.WebSpreadsheet1.ActiveSheet("I" & CStr(r)).Value, "H"))
            Me.c.DataFormMGT7_FIIdtl.Persentofshare = CDbl(NullToValue(Me.WebSpreadsheet1.ActiveSheet("J" & CStr(r)).Value, "H"))
            ' Every field of DataFormMGT7_FIIdtl is assigned on each pass before the add, so no
            ' value from the previous grid row is left behind.
            Me.c.AddDataFormMGT7_FIIdtl()
        Next

    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so it does not touch controls directly. Instead it asks the UI
    ''' thread to run NoOfShare_Sub1_TextChanged, which recomputes the share total. Invoke waits for
    ''' the UI thread, while BeginInvoke queues the call and returns at once.
    ''' </summary>
    Private Sub FillData_FIIDTL_BG(ByVal o As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Any exception raised while marshalling is discarded. A failed recalculation therefore
        ' leaves the total unchanged and reports nothing.
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New FillData_FIIDTL_BG_Call(AddressOf NoOfShare_Sub1_TextChanged))
            Else
                Me.BeginInvoke(New FillData_FIIDTL_BG_Call(AddressOf NoOfShare_Sub1_TextChanged))
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "ADD"
    ''' <summary>
    ''' Recomputes the total from all fourteen boxes rather than adjusting it by the changed box, so
    ''' editing, pasting or clearing a box always leaves a correct sum.
    ''' </summary>
    Private Sub NoOfShare_Sub1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoOfShare_Sub1.TextChanged

        ' Val reads only the leading numeric part of the text and gives 0 for empty or non-numeric
        ' text. For example, "1500" and "250" with the rest empty give 1750, and "1,200" counts as
        ' 1 because parsing stops at the comma.
        Me.Tot_NoOfShare_Sub.Text = Val(Me.NoOfShare_Sub1.Text) _
                                + Val(Me.NoOfShare_Sub6.Text) _
                                + Val(Me.NoOfShare_Sub11.Text) _
                                + Val(Me.NoOfShare_Sub16.Text) _
                                + Val(Me.NoOfShare_Sub21.Text) _
                                + Val(Me.NoOfShare_Sub26.Text) _
                                + Val(Me.NoOfShare_Sub31.Text) _
                                + Val(Me.NoOfShare_Sub36.Text) _
                                + Val(Me.NoOfShare_Sub2.Text) _
                                + Val(Me.NoOfShare_Sub7.Text) _
                                + Val(Me.NoOfShare_Sub12.Text) _
                                + Val(Me.NoOfShare_Sub17.Text) _
                                + Val(Me.NoOfShare_Sub22.Text) _
                                + Val(Me.NoOfShare_Sub27.Text)
        ' Called after the total is written, so any read of Tot_NoOfShare_Sub inside it sees the
        ' new sum.
        Call Get_Share()

    End Sub

    ''' <summary>
    ''' Does the same full recalculation as NoOfShare_Sub1_TextChanged. The fourteen-box sum is
    ''' repeated in every handler, so adding a box to the total or removing one means changing each
    ''' copy.
    ''' </summary>
    Private Sub NoOfShare_Sub6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoOfShare_Sub6.TextChanged

        Me.Tot_NoOfShare_Sub.Text = Val(Me.NoOfShare_Sub1.Text) _
                                + Val(Me.NoOfShare_Sub6.Text) _
                                + Val(Me.NoOfShare_Sub11.Text) _
                                + Val(Me.NoOfShare_Sub16.Text) _
                                + Val(Me.NoOfShare_Sub21.Text) _
                                + Val(Me.NoOfShare_Sub26.Text) _
                                + Val(Me.NoOfShare_Sub31.Text) _
                                + Val(Me.NoOfShare_Sub36.Text) _
                                + Val(Me.NoOfShare_Sub2.Text) _
                                + Val(Me.NoOfShare_Sub7.Text) _
                                + Val(Me.NoOfShare_Sub12.Text) _
                                + Val(Me.NoOfShare_Sub17.Text) _
                                + Val(Me.NoOfShare_Sub22.Text) _
                                + Val(Me.NoOfShare_Sub27.Text)
        Call Get_Share()

    End Sub

    ''' <summary>
    ''' Does the same recalculation for NoOfShare_Sub11. The Double sum is assigned to Text, and
    ''' Visual Basic converts it to a string implicitly.
    ''' </summary>
    Private Sub NoOfShare_Sub11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoOfShare_Sub11.TextChanged

        Me.Tot_NoOfShare_Sub.Text = Val(Me.NoOfShare_Sub1.Text) _
                            + Val(Me.NoOfShare_Sub6.Text) _
                            + Val(Me.NoOfShare_Sub11.Text) _
                            + Val(Me.NoOfShare_Sub16.Text) _
                            + Val(Me.NoOfShare_Sub21.Text) _
                            + Val(Me.NoOfShare_Sub26.Text) _
                            + Val(Me.NoOfShare_Sub31.Text) _
                            + Val(Me.NoOfShare_Sub36.Text) _
                            + Val(Me.NoOfShare_Sub2.Text) _
                            + Val(Me.NoOfShare_Sub7.Text) _
                            + Val(Me.NoOfShare_Sub12.Text) _
                            + Val(Me.NoOfShare_Sub17.Text) _
                            + Val(Me.NoOfShare_Sub22.Text) _
                            + Val(Me.NoOfShare_Sub27.Text)
        Call Get_Share()


    End Sub

    ''' <summary>
    ''' Does the same recalculation for NoOfShare_Sub16. The total is rewritten on every change,
    ''' even when the sum stays the same.
    ''' </summary>
    Private Sub NoOfShare_Sub16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoOfShare_Sub16.TextChanged

        Me.Tot_NoOfShare_Sub.Text = Val(Me.NoOfShare_Sub1.Text) _
                            + Val(Me.NoOfShare_Sub6.Text) _
                            + Val(Me.NoOfShare_Sub11.Text) _
                            + Val(Me.NoOfShare_Sub16.Text) _
                            + Val(Me.NoOfShare_Sub21.Text) _
                            + Val(Me.NoOfShare_Sub26.Text) _
                            + Val(Me.NoOfShare_Sub31.Text) _
                            + Val(Me.NoOfShare_Sub36.Text) _
                            + Val(Me.NoOfShare_Sub2.Text) _
                            + Val(Me.NoOfShare_Sub7.Text) _
                            + Val(Me.NoOfShare_Sub12.Text) _
                            + Val(Me.NoOfShare_Sub17.Text) _
                            + Val(Me.NoOfShare_Sub22.Text) _
                            + Val(Me.NoOfShare_Sub27.Text)
        Call Get_Share()

    End Sub

    ''' <summary>
    ''' Does the same recalculation for NoOfShare_Sub21. Each keystroke triggers a full sum and a
    ''' Get_Share call.
    ''' </summary>
    Private Sub NoOfShare_Sub21_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoOfShare_Sub21.TextChanged

        Me.Tot_NoOfShare_Sub.Text = Val(Me.NoOfShare_Sub1.Text) _
                     + Val(Me.NoOfShare_Sub6.Text) _
                     + Val(Me.NoOfShare_Sub11.Text) _
                     + Val(Me.NoOfShare_Sub16.Text) _
                     + Val(Me.NoOfShare_Sub21.Text) _
                     + Val(Me.NoOfShare_Sub26.Text) _
                     + Val(Me.NoOfShare_Sub31.Text) _
                     + Val(Me.NoOfShare_Sub36.Text) _
                     + Val(Me.NoOfShare_Sub2.Text) _
                     + Val(Me.NoOfShare_Sub7.Text) _
                     + Val(Me.NoOfShare_Sub12.Text) _
                     + Val(Me.NoOfShare_Sub17.Text) _
                     + Val(Me.NoOfShare_Sub22.Text) _
                     + Val(Me.NoOfShare_Sub27.Text)
        Call Get_Share()

    End Sub

    ''' <summary>
    ''' Does the same recalculation for NoOfShare_Sub26.
    ''' </summary>
    Private Sub NoOfShare_Sub26_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoOfShare_Sub26.TextChanged

        Me.Tot_NoOfShare_Sub.Text = Val(Me.NoOfShare_Sub1.Text) _
                      + Val(Me.NoOfShare_Sub6.Text) _
                      + Val(Me.NoOfShare_Sub11.Text) _
                      + Val(Me.NoOfShare_Sub16.Text) _
                      + Val(Me.NoOfShare_Sub21.Text) _
                      + Val(Me.NoOfShare_Sub26.Text) _
                      + Val(Me.NoOfShare_Sub31.Text) _
                      + Val(Me.NoOfShare_Sub36.Text) _
                      + Val(Me.NoOfShare_Sub2.Text) _
                      + Val(Me.NoOfShare_Sub7.Text) _
                      + Val(Me.NoOfShare_Sub12.Text) _
                      + Val(Me.NoOfShare_Sub17.Text) _
                      + Val(Me.NoOfShare_Sub22.Text) _
                      + Val(Me.NoOfShare_Sub27.Text)
        Call Get_Share()

    End Sub

    ''' <summary>
    ''' Does the same recalculation for NoOfShare_Sub31.
    ''' </summary>
    Private Sub NoOfShare_Sub31_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoOfShare_Sub31.TextChanged

        Me.Tot_NoOfShare_Sub.Text = Val(Me.NoOfShare_Sub1.Text) _
                       + Val(Me.NoOfShare_Sub6.Text) _
                       + Val(Me.NoOfShare_Sub11.Text) _
                       + Val(Me.NoOfShare_Sub16.Text) _
                       + Val(Me.NoOfShare_Sub21.Text) _
                       + Val(Me.NoOfShare_Sub26.Text) _
                       + Val(Me.NoOfShare_Sub31.Text) _
                       + Val(Me.NoOfShare_Sub36.Text) _
                       + Val(Me.NoOfShare_Sub2.Text) _
                       + Val(Me.NoOfShare_Sub7.Text) _
                       + Val(Me.NoOfShare_Sub12.Text) _
                       + Val(Me.NoOfShare_Sub17.Text) _
                       + Val(Me.NoOfShare_Sub22.Text) _
                       + Val(Me.NoOfShare_Sub27.Text)
        Call Get_Share()

    End Sub

    ''' <summary>
    ''' Does the same recalculation for NoOfShare_Sub36.
    ''' </summary>
    Private Sub NoOfShare_Sub36_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoOfShare_Sub36.TextChanged

        Me.Tot_NoOfShare_Sub.Text = Val(Me.NoOfShare_Sub1.Text) _
                      + Val(Me.NoOfShare_Sub6.Text) _
                      + Val(Me.NoOfShare_Sub11.Text) _
                      + Val(Me.NoOfShare_Sub16.Text) _
                      + Val(Me.NoOfShare_Sub21.Text) _
                      + Val(Me.NoOfShare_Sub26.Text) _
                      + Val(Me.NoOfShare_Sub31.Text) _
                      + Val(Me.NoOfShare_Sub36.Text) _
                      + Val(Me.NoOfShare_Sub2.Text) _
                      + Val(Me.NoOfShare_Sub7.Text) _
                      + Val(Me.NoOfShare_Sub12.Text) _
                      + Val(Me.NoOfShare_Sub17.Text) _
                      + Val(Me.NoOfShare_Sub22.Text) _
                      + Val(Me.NoOfShare_Sub27.Text)
        Call Get_Share()

    End Sub

    ''' <summary>
    ''' Does the same recalculation for NoOfShare_Sub2, using the same fourteen boxes in the same
    ''' order.
    ''' </summary>
    Private Sub NoOfShare_Sub2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoOfShare_Sub2.TextChanged

        Me.Tot_NoOfShare_Sub.Text = Val(Me.NoOfShare_Sub1.Text) _
                     + Val(Me.NoOfShare_Sub6.Text) _
                     + Val(Me.NoOfShare_Sub11.Text) _
                     + Val(Me.NoOfShare_Sub16.Text) _
                     + Val(Me.NoOfShare_Sub21.Text) _
                     + Val(Me.NoOfShare_Sub26.Text) _
                     + Val(Me.NoOfShare_Sub31.Text) _
                     + Val(Me.NoOfShare_Sub36.Text) _
                     + Val(Me.NoOfShare_Sub2.Text) _
                     + Val(Me.NoOfShare_Sub7.Text) _
                     + Val(Me.NoOfShare_Sub12.Text) _
                     + Val(Me.NoOfShare_Sub17.Text) _
                     + Val(Me.NoOfShare_Sub22.Text) _
                     + Val(Me.NoOfShare_Sub27.Text)
        ' Get_Share follows the new total here as well, keeping every handler in the same order:
        ' sum first, then Get_Share.
        Call Get_Share()

    End Sub
#End Region


End Class
