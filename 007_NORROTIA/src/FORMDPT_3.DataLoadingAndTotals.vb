Imports W23AC
Imports WebControl
Imports WebControlCS
Imports System.ComponentModel
Partial Public Class FORMDPT_3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' dataAwal holds the lookup data. Its TABLED_LD_PARAMETER table supplies the items in the
    ''' tax-office list. It also supplies the display text for any combo value restored from saved
    ''' data, so combo text can only resolve once it is present.
    ''' </summary>
    Dim dataAwal As System.Data.DataSet
    ''' <summary>
    ''' dataMaster holds the saved statement rows. Each row is matched to a control through the
    ''' element name kept in that control's label Tag.
    ''' </summary>
    Dim dataMaster As DataSet
    ''' <summary>
    ''' LoadList reads ListID by stepping through it, and each entry it reaches must convert to a
    ''' Long id.
    ''' </summary>
    Dim ListID As ArrayList
    ''' <summary>
    ''' The save helpers below all fill the same bll.Data_From_DPT3 record and then call
    ''' AddFrom_DPT3, one control at a time.
    ''' </summary>
    Dim bll As W23ACBLL.Form_DPT3_BLL

    ''' <summary>
    ''' Controls are filled only when the statement table exists and has at least one row. Each
    ''' helper runs its own lookup by element name, so a control with no matching row keeps whatever
    ''' it already shows.
    ''' </summary>
    Private Sub loadData()
        If dataMaster IsNot Nothing Then
            If dataMaster.Tables(TABLED_DAFTAR_PERNYATAAN) IsNot Nothing Then
                If dataMaster.Tables(TABLED_DAFTAR_PERNYATAAN).Rows.Count > Constant.ZERO Then

                    LoadValueInteger(lblDPT_01, txtDPT_01)
                    LoadValueDateB(lblDPT_02, dtpDPT_02)
                    LoadValueDateB(lblDPT_03, dtpDPT_03)
                    LoadValueCombo(lblDPT_04, cb_01_09_1_1_I_2)
                    LoadValueString(lblDPT_05, tbl_01_28_1_1_1a)
                    LoadValueString(lblDPT_06, tbl_01_29_1_1_1b)
                    LoadValueString(lblDPT_07, tbl_01_31h_1_2_3)
                    LoadValueString(lblDPT_08, tbl_01_31i_1_2_3)
                    LoadValueString(lblDPT_09, tbl_01_31j_1_2_3)
                    LoadValueString(lblDPT_10, tbl_01_31k_1_2_3)
                    LoadValueString(lblDPT_11, tbl_01_31l_1_2_3)
                    LoadValueString(lblDPT_12, txtDPT_12)
                    LoadValueString(lblDPT_13, txtDPT_13)
                    LoadValueString(lblDPT_14, tbl_01_31m_1_2_3)
                    LoadValueString(lblDPT_15, tbl_01_26_1_1)
                    LoadValueString(lblDPT_16, tbl_01_27_1_1a)
                    LoadValueString(lblDPT_17, tbl_01_27a_1_1b)
                    LoadValueString(lblDPT_18, tbl_01_32_1_2)
                    LoadValueString(lblDPT_19, tbl_01_33_1_2)
                    LoadValueString(lblDPT_20, txtDPT_20)
                    LoadValueString(lblDPT_21, txtDPT_21)
                    LoadValueString(lblDPT_22, txtDPT_22)
                    LoadValueString(lblDPT_23, txtDPT_23)
                    LoadValueString(lblDPT_24, txtDPT_24)
                    LoadValueString(lblDPT_25, txtDPT_25)
                    LoadValueString(lblDPT_26, txtDPT_26)
                    LoadValueString(lblDPT_27, txtDPT_27)
                    LoadValueString(lblDPT_28, txtDPT_28)
                    LoadValueString(lblDPT_29, txtDPT_29)
                    LoadValueString(lblDPT_30, txtDPT_30)
                    LoadValueString(lblDPT_26, txtDPT_26)
                    ' This lookup also requires FlagC1 to equal lblSNRF's text. When that row
                    ' exists, it overwrites the value that the plain lookup for lblDPT_30 wrote
                    ' into txtDPT_30 just above.
                    LoadValueStringPos(lblDPT_30, txtDPT_30, lblSNRF)
                    LoadValueDateB(lblDPT_33, dtpDPT_33)
                    LoadValueString(lblDPT_34, txtDPT_34)
                    LoadValueString(lblDPT_35, txtDPT_35)
                    LoadValueString(lblDPT_36, txtDPT_36)
                    LoadValueDateB(lblDPT_37, dtpDPT_37)
                    LoadValueDateB(lblDPT_38, dtpDPT_38)
                    LoadValueString(lblDPT_39, txtDPT_39)
                    LoadValueInteger(lblDPT_40, txtDPT_40)
                    LoadValueString(lblDPT_41, txtDPT_41)
                    LoadValueString(lblDPT_41, txtDPT_41)
                    LoadValueCombo(lblDPT_43, cb_01_09_1_1_II_2)
                    LoadValueString(lblDPT_44, txtDPT_44)
                    LoadValueCombo(lblDPT_45, cbTaxOffice_01_02_BagianA)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves a text box. The ID comes from the box's Tag, which LoadValueString set to the matching
    ''' row's id, so a reloaded value is saved against that same id. The text goes into DataInput.
    ''' </summary>
    Private Sub LoadStringB(e As Label, i As TextBox)
        bll.Data_From_DPT3.ID = CTrimLong(i.Tag)
        bll.Data_From_DPT3.DataInput = i.Text
        bll.Data_From_DPT3.ElementName = e.Tag
        bll.AddFrom_DPT3()
    End Sub
    ''' <summary>
    ''' Integer fields keep their value in FlagC1 rather than DataInput, the same column that
    ''' LoadValueInteger reads back.
    ''' </summary>
    Private Sub LoadInteger(e As Label, i As TextBox)
        bll.Data_From_DPT3.ID = CTrimLong(i.Tag)
        bll.Data_From_DPT3.FlagC1 = i.Text
        bll.Data_From_DPT3.ElementName = e.Tag
        bll.AddFrom_DPT3()
    End Sub

    ''' <summary>
    ''' An unchecked picker is saved with an empty DataInput, which LoadValueDateB reads back as
    ''' unchecked. A checked picker stores only the date part, turned into a number by
    ''' UtilHelper.DateToNumber and saved as text.
    ''' </summary>
    Private Sub LoadDateB(e As Label, i As DateTimePicker)
        bll.Data_From_DPT3.ID = CTrimLong(i.Tag)
        If i.Checked Then
            bll.Data_From_DPT3.DataInput = CStr(UtilHelper.DateToNumber(i.Value.Date))
        Else
            bll.Data_From_DPT3.DataInput = ""
        End If
        bll.Data_From_DPT3.ElementName = e.Tag
        bll.AddFrom_DPT3()
    End Sub
    ''' <summary>
    ''' This overload also writes label o's text into FlagC1. That is the position value
    ''' LoadValueDateBPos adds to its filter when it reads the row back.
    ''' </summary>
    Private Sub LoadDateB(e As Label, i As DateTimePicker, o As Label)
        bll.Data_From_DPT3.ID = CTrimLong(i.Tag)
        If i.Checked Then
            bll.Data_From_DPT3.DataInput = CStr(UtilHelper.DateToNumber(i.Value.Date))
        Else
            bll.Data_From_DPT3.DataInput = ""
        End If
        bll.Data_From_DPT3.FlagC1 = o.Text
        bll.Data_From_DPT3.ElementName = e.Tag
        bll.AddFrom_DPT3()
    End Sub
    ''' <summary>
    ''' The saved value is the id paired with the selected item, not the shown text. The order of
    ''' Items and ItemData set up in loadDataDynamic is what makes the two lists line up.
    ''' </summary>
    Private Sub LoadCombo(e As Label, i As WebCombo)
        bll.Data_From_DPT3.ID = CTrimLong(i.Tag)
        ' If nothing is selected or the index has no ItemData entry, the exception is swallowed.
        ' DataInput is then not assigned in this call, and the save still goes ahead.
        Try
            bll.Data_From_DPT3.DataInput = i.ItemData(i.SelectedIndex)
        Catch ex As Exception
        End Try
        bll.Data_From_DPT3.ElementName = e.Tag
        bll.AddFrom_DPT3()
    End Sub
    Private Sub LoadList()
        Dim i As Integer
        ' The counter starts at ZERO and steps by Constant.TIGA up to Count minus Constant.TIGA.
        ' Only the entries at those positions are read as ids, and each one is saved as a deposit
        ' record with FlagN2 set to "3".
        For i = ZERO To Me.ListID.Count - Constant.TIGA Step Constant.TIGA
            bll.Data_DepositAmount_Form_DPT3.Id = CLng(ListID.Item(i))
            bll.Data_DepositAmount_Form_DPT3.FlagN2 = "3"
            bll.AddDepositsDPT3_Form()
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the tax-office list from the parameter table. If dataAwal is Nothing, the list is
    ''' left untouched. If the table is missing or empty, both lists stay cleared and no item is
    ''' selected.
    ''' </summary>
    Private Sub loadDataDynamic()
        If dataAwal IsNot Nothing Then
            ' Items and ItemData are cleared together and then appended in step, so index n of
            ' Items always pairs with the id at index n of ItemData.
            cbTaxOffice_01_02_BagianA.Items.Clear()
            cbTaxOffice_01_02_BagianA.ItemData.Clear()
            If dataAwal.Tables(TABLED_LD_PARAMETER) IsNot Nothing Then
                If dataAwal.Tables(TABLED_LD_PARAMETER).Rows.Count > ZERO Then
                    For Each row As DataRow In dataAwal.Tables(TABLED_LD_PARAMETER).Rows
                        ' The shown text uses the same format as getTextCombo(Int32). A restored
                        ' combo value therefore reads the same as the matching list entry.
                        cbTaxOffice_01_02_BagianA.Items.Add(getTextCombo(CheckNull(row("DESCRIPTION")), CheckNull(row("PARAMETER_NAME")), CheckNull(row("LD_REF_NAME"))))
                        cbTaxOffice_01_02_BagianA.ItemData.Add(CTrimLong(CheckNull(row("ID"))))
                    Next
                    ' The first entry is selected, so a fresh form saves the first tax office's id
                    ' unless the user picks another.
                    cbTaxOffice_01_02_BagianA.SelectedIndex = Constant.ZERO
                End If
            End If
        End If
    End Sub
    Private Sub LoadValueString(e As Label, i As TextBox)
        If dataMaster IsNot Nothing Then
            If dataMaster.Tables(TABLED_DAFTAR_PERNYATAAN) IsNot Nothing Then

                ' Only the first matching row is used, even if the element name appears more than
                ' once.
                Dim row As DataRow() = dataMaster.Tables(TABLED_DAFTAR_PERNYATAAN).Select(NAME_ELEMENT & e.Tag & CLOSE_KUTIP)
                If row.Length > ZERO Then
                    i.Text = CheckNull(row(0)(FIELD_DATA_INPUT)).Trim()
                    ' The row id is kept in the Tag so that LoadStringB can save the entry against
                    ' the same id.
                    i.Tag = CTrimLong(row(0)(FIELD_ID))
                End If

            End If
        End If
    End Sub
    Private Sub LoadValueInteger(e As Label, i As TextBox)
        If dataMaster IsNot Nothing AndAlso dataMaster.Tables(TABLED_DAFTAR_PERNYATAAN) IsNot Nothing Then
            Dim row As DataRow() = dataMaster.Tables(TABLED_DAFTAR_PERNYATAAN).Select(NAME_ELEMENT & e.Tag & CLOSE_KUTIP)
            If row.Length > ZERO Then
                i.Text = CheckNull(row(0)(FIELD_FLAG_C1)).Trim()

                i.Tag = CTrimLong(row(0)(FIELD_ID))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adding FLAGC1 and the pos label's text to the filter picks out one row among several that
    ''' share the same element name.
    ''' </summary>
    Private Sub LoadValueStringPos(e As Label, i As TextBox, pos As Label)
        If dataMaster IsNot Nothing Then
            If dataMaster.Tables(TABLED_DAFTAR_PERNYATAAN) IsNot Nothing Then

                Dim row As DataRow() = dataMaster.Tables(TABLED_DAFTAR_PERNYATAAN).Select(NAME_ELEMENT & e.Tag & FLAGC1 & pos.Text & CLOSE_KUTIP)
                If row.Length > ZERO Then
                    i.Text = CheckNull(row(0)(FIELD_DATA_INPUT)).Trim()
                    i.Tag = CTrimLong(row(0)(FIELD_ID))
                End If

            End If
        End If
    End Sub

    Private Sub LoadValueDateB(e As Label, i As DateTimePicker)
        If dataMaster IsNot Nothing Then
            If dataMaster.Tables(TABLED_DAFTAR_PERNYATAAN) IsNot Nothing Then

                Dim row As DataRow() = dataMaster.Tables(TABLED_DAFTAR_PERNYATAAN).Select(NAME_ELEMENT & e.Tag & CLOSE_KUTIP)
                If row.Length > ZERO Then
                    ' A blank or null DataInput clears the check mark and leaves the picker's
                    ' Value as it was. Any other value is read as a number and turned back into a
                    ' date.
                    If CheckNull(row(0)(FIELD_DATA_INPUT)).Trim().Length = ZERO Then
                        i.Checked = False
                    Else
                        Dim date1 As Decimal
                        date1 = CTrimDecimal(row(0)(FIELD_DATA_INPUT))
                        i.Value = UtilHelper.NumberToDate(date1)
                        i.Checked = True
                    End If
                    ' The Tag is set in both branches, so an empty saved date is still saved
                    ' against the same id.
                    i.Tag = CTrimLong(row(0)(FIELD_ID))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Works like LoadValueDateB, but also filters on FlagC1, matching what the three-argument
    ''' LoadDateB saves.
    ''' </summary>
    Private Sub LoadValueDateBPos(e As Label, i As DateTimePicker, pos As Label)
        If dataMaster IsNot Nothing Then
            If dataMaster.Tables(TABLED_DAFTAR_PERNYATAAN) IsNot Nothing Then

                Dim row As DataRow() = dataMaster.Tables(TABLED_DAFTAR_PERNYATAAN).Select(NAME_ELEMENT & e.Tag & FLAGC1 & pos.Text & CLOSE_KUTIP)
                If row.Length > ZERO Then
                    If CheckNull(row(0)(FIELD_DATA_INPUT)).Trim().Length = ZERO Then
                        i.Checked = False
                    Else
                        Dim date1 As Decimal
                        date1 = CTrimDecimal(row(0)(FIELD_DATA_INPUT))

                        i.Value = UtilHelper.NumberToDate(date1)
                        i.Checked = True
                    End If
                    i.Tag = CTrimLong(row(0)(FIELD_ID))
                End If

            End If
        End If
    End Sub


    Private Sub LoadValueCombo(e As Label, i As WebCombo)
        If dataMaster IsNot Nothing Then
            If dataMaster.Tables(TABLED_DAFTAR_PERNYATAAN) IsNot Nothing Then

                Dim row As DataRow() = dataMaster.Tables(TABLED_DAFTAR_PERNYATAAN).Select(NAME_ELEMENT & e.Tag & CLOSE_KUTIP)
                If row.Length > ZERO Then

                    ' The stored DataInput is a parameter id, which is turned into display text
                    ' through dataAwal. Only Text is set here; SelectedIndex is not changed.
                    i.Text = getTextCombo(CTrimInt(CheckNull(row(0)(FIELD_DATA_INPUT))))
                    i.Tag = CTrimLong(row(0)(FIELD_ID))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Looks up the parameter row with the given ID. If dataAwal, the table or the row is missing,
    ''' value is never assigned and the function returns Nothing.
    ''' </summary>
    Private Function getTextCombo(ByVal row1 As Int32) As String
        Dim value As String
        If dataAwal IsNot Nothing Then
            If dataAwal.Tables(TABLED_LD_PARAMETER) IsNot Nothing Then
                Dim row As DataRow() = dataAwal.Tables(TABLED_LD_PARAMETER).Select("ID = " + CStr(row1))
                If row.Length > ZERO Then
                    value = getTextCombo(CheckNull(row(0)("DESCRIPTION")), CheckNull(row(0)("PARAMETER_NAME")), CheckNull(row(0)("LD_REF_NAME")))
                End If
            End If
        End If
        Return value
    End Function
    ''' <summary>
    ''' Joins the non-empty parts, each trimmed and followed by ";". For example, "Office A ", ""
    ''' and "X" give "Office A;X;", and three empty strings give "". The check runs before trimming,
    ''' so a part made only of spaces still adds a lone ";".
    ''' </summary>
    Private Function getTextCombo(ByVal one As String, ByVal two As String, ByVal three As String) As String
        Dim combo = ""
        If one <> "" Then
            combo = one.Trim() + ";"
        End If
        If two <> "" Then
            combo = combo + two.Trim() + ";"
        End If
        If three <> "" Then
            combo = combo + three.Trim() + ";"
        End If
        Return combo
    End Function
    ''' <summary>
    ''' DoWork runs off the UI thread, so the Invoke branch runs loadDataDynamic on the UI thread
    ''' and blocks the worker until the list is filled. Any exception is swallowed, which leaves the
    ''' list in whatever state it had reached.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BW.DoWork
        Try
            If Me.InvokeRequired Then
                Dim MI As New MethodInvoker(AddressOf Me.loadDataDynamic)
                Me.Invoke(MI)
            Else
                Me.BeginInvoke(New MethodInvoker(AddressOf Me.loadDataDynamic))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CancelBox_Click(sender As System.Object, e As System.EventArgs) Handles CancelBox.Click
        Close()
    End Sub

    ''' <summary>
    ''' Escape closes the form the same way the Cancel button does.
    ''' </summary>
    Private Sub FORMDPT_3_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Marks grid data errors as cancelled, so no exception is raised to the user for them.
    ''' </summary>
    Private Sub dtg_DataError(sender As System.Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Each TextChanged handler below that calls Add_Total_I_B recalculates the tbl_01_31m_1_2_3
    ''' subtotal as soon as the user types, whatever the handler's name suggests.
    ''' </summary>
    Private Sub Add_Total_II_A(sender As System.Object, e As System.EventArgs) Handles tbl_01_28_1_1_1a.TextChanged
        Add_Total_I_B()
    End Sub
    Private Sub Add_Total_I_B()

        ' Val reads only the leading number and treats empty or non-numeric text as 0, so partly
        ' typed entries never raise errors.
        Dim total_IB As Double = Conversion.Val(tbl_01_28_1_1_1a.Text) + Conversion.Val(tbl_01_29_1_1_1b.Text)

        Dim total_IIA As Double = Conversion.Val(tbl_01_31h_1_2_3.Text) + Conversion.Val(tbl_01_31i_1_2_3.Text) + Conversion.Val(tbl_01_31j_1_2_3.Text) + Conversion.Val(tbl_01_31k_1_2_3.Text) + Conversion.Val(tbl_01_31l_1_2_3.Text)
        ' Example: 1a = 1000 and 1b = 500 give 1500. With h = 100, i = 200 and j, k, l empty, the
        ' deductions are 300, so "1200" is written to tbl_01_31m_1_2_3.
        tbl_01_31m_1_2_3.Text = CStr(total_IB - total_IIA)

    End Sub

    ''' <summary>
    ''' Adds tbl_01_26_1_1, both tbl_01_27 boxes and tbl_01_32_1_2 into tbl_01_33_1_2. Example: 100
    ''' + (50 + 25) + 10 gives "185".
    ''' </summary>
    Private Sub Add_Total_I()

        Dim total_IB As Double = Conversion.Val(tbl_01_26_1_1.Text)
        Dim total_IA As Double = Conversion.Val(tbl_01_27_1_1a.Text) + Conversion.Val(tbl_01_27a_1_1b.Text)
        Dim total_IIB As Double = Conversion.Val(tbl_01_32_1_2.Text)
        tbl_01_33_1_2.Text = CStr(total_IB + total_IA + total_IIB)

    End Sub


    ''' <summary>
    ''' This box and the next four all feed Add_Total_I_B, so a change in any of the 1b or h to l
    ''' amounts refreshes the same subtotal.
    ''' </summary>
    Private Sub KeyPress_1_1_1a(sender As System.Object, e As System.EventArgs) Handles tbl_01_29_1_1_1b.TextChanged
        Add_Total_I_B()
    End Sub

    Private Sub KeyPress_1_1_1b(sender As System.Object, e As System.EventArgs) Handles tbl_01_31h_1_2_3.TextChanged
        Add_Total_I_B()
    End Sub

    Private Sub KeyPress_1_2_3h(sender As System.Object, e As System.EventArgs) Handles tbl_01_31i_1_2_3.TextChanged
        Add_Total_I_B()
    End Sub

    Private Sub KeyPress_1_2_3i(sender As System.Object, e As System.EventArgs) Handles tbl_01_31j_1_2_3.TextChanged
        Add_Total_I_B()
    End Sub

    Private Sub KeyPress_1_2_3j(sender As System.Object, e As System.EventArgs) Handles tbl_01_31k_1_2_3.TextChanged
        Add_Total_I_B()
    End Sub

    Private Sub KeyPress_1_2_3k(sender As System.Object, e As System.EventArgs) Handles tbl_01_31l_1_2_3.TextChanged
        Add_Total_I_B()
    End Sub

    ''' <summary>
    ''' These handlers are empty, so typing in tbl_01_26_1_1, the tbl_01_27 boxes or tbl_01_32_1_2
    ''' triggers no recalculation.
    ''' </summary>
    Private Sub KeyPress_1_2_3l(sender As System.Object, e As System.EventArgs) Handles tbl_01_26_1_1.TextChanged
    End Sub


    Private Sub KeyPress_1_1(sender As System.Object, e As System.EventArgs) Handles tbl_01_27_1_1a.TextChanged
    End Sub

    Private Sub KeyPress_1_1a(sender As System.Object, e As System.EventArgs) Handles tbl_01_27a_1_1b.TextChanged
    End Sub

    Private Sub KeyPress_1_1_1(sender As System.Object, e As System.EventArgs) Handles tbl_01_32_1_2.TextChanged
    End Sub

    ''' <summary>
    ''' Clicking the Calculate button runs Add_Total_I_IIC, so that total is produced only on demand
    ''' and not while the user types.
    ''' </summary>
    Private Sub KeyPress_1_2(sender As System.Object, e As System.EventArgs) Handles btnCalculate.Click
        Add_Total_I_IIC()
    End Sub
End Class
