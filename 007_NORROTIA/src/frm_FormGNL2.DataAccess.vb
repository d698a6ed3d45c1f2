Imports W23ACBLL
Imports WebControl
Imports WebControlCS.UtilHelper
Partial Public Class frm_FormGNL2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Get_Data creates this instance only to load the record and sets it back to Nothing.
    ''' Save_Data writes through whatever instance is held here when it runs.
    ''' </summary>
    Dim bll As FormGNL2_BLL
    ''' <summary>
    ''' Compared with FrmType22 and FrmType48. FrmType48 turns on the extra field group in New_Data
    ''' and View_Data. Each type picks which date button Save_Data stores as DataInput2.
    ''' </summary>
    Dim XFrmType As String
    ''' <summary>
    ''' Get_Data loads only when this is greater than zero. Save_Data sends it as the record ID.
    ''' </summary>
    Dim XCode As Integer
    Dim Data As DataSet
    ''' <summary>
    ''' Sets the default period in New_Data and is saved as FlagN1. Loading uses Year_Selected
    ''' instead.
    ''' </summary>
    Dim W_YEAR As Integer

    ''' <summary>
    ''' Copies the form state into bll.Data_FormGNL2_2. Every field is set before AddFormGNL2_2_List
    ''' is called, so that call sees the complete entry.
    ''' </summary>
    Private Sub Save_Data()
        bll.Data_FormGNL2_2.ID = XCode
        ' The first checked button from rd6 to rd22 wins, and its Text is stored. If none is
        ' checked, DataInput1 keeps its earlier value. On load, Get_Label matches by numeric code
        ' instead: code 7 checks rd12.
        If rd6.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd6.Text
        ElseIf rd7.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd7.Text
        ElseIf rd8.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd8.Text
        ElseIf rd9.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd9.Text
        ElseIf rd10.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd10.Text
        ElseIf rd11.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd11.Text
        ElseIf rd12.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd12.Text
        ElseIf rd13.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd13.Text
        ElseIf rd14.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd14.Text
        ElseIf rd15.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd15.Text
        ElseIf rd16.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd16.Text
        ElseIf rd17.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd17.Text
        ElseIf rd18.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd18.Text
        ElseIf rd19.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd19.Text
        ElseIf rd20.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd20.Text
        ElseIf rd21.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd21.Text
        ElseIf rd22.Checked Then
            bll.Data_FormGNL2_2.DataInput1 = rd22.Text

        End If
        ' DataInput2 is set only for these two types, and only when their date button is checked.
        ' The button's date Value goes through DateToNumber.
        If XFrmType = FrmType22 Then
            If RadioButton2.Checked Then bll.Data_FormGNL2_2.DataInput2 = DateToNumber(RadioButton2.Value)
        End If
        If XFrmType = FrmType48 Then
            If RadioButton4.Checked Then bll.Data_FormGNL2_2.DataInput2 = DateToNumber(RadioButton4.Value)
        End If


        bll.Data_FormGNL2_2.FrmType = XFrmType
        bll.Data_FormGNL2_2.FlagN1 = W_YEAR

        bll.AddFormGNL2_2_List()
    End Sub

    ''' <summary>
    ''' Only rd6 is unchecked here; the other period buttons keep their state. Each picker gets the
    ''' current date and is then unchecked, so it holds a value but shows as not chosen.
    ''' </summary>
    Private Sub New_Data()
        rd6.Checked = False
        TextBox13.Text = ""
        TextBox14.Text = ""
        DateTimePicker5.Value = Date.Now
        DateTimePicker5.Checked = False
        DateTimePicker7.Value = Date.Now
        DateTimePicker7.Checked = False
        TextBox15.Text = ""
        TextBox16.Text = ""
        DateTimePicker8.Value = Date.Now
        DateTimePicker8.Checked = False
        ' Index 98 is also used for ComboBox9 and ComboBox7 below.
        ComboBox4.SelectedIndex = 98
        RadioButton2.Value = Date.Now
        RadioButton2.Checked = False

        Dim LastDate As Date
        Dim FirstDate As Date

        ' For a year Y the period runs from 1 January Y to 1 January Y+1. The end is the first day
        ' of the next year, not the last day of Y.
        FirstDate = New Date(W_YEAR, 1, 1)

        LastDate = New Date(W_YEAR + 1, 1, 1)

        DateTimePicker1.Value = FirstDate.Date
        DateTimePicker2.Value = LastDate.Date
        ' This group exists only for FrmType48 and is cleared only for that type, matching
        ' View_Data and Save_Data.
        If XFrmType = FrmType48 Then
            ComboBox9.SelectedIndex = 98
            DateTimePicker29.Value = Date.Now
            DateTimePicker29.Checked = False
            TextBox1.Text = ""
            DateTimePicker31.Value = Date.Now
            DateTimePicker31.Checked = False
            TextBox4.Text = ""
            RadioButton4.Value = Date.Now
            RadioButton4.Checked = False
            ComboBox7.SelectedIndex = 98

        End If


    End Sub

    ''' <summary>
    ''' For XCode of zero or less, nothing is fetched and the controls keep their current values.
    ''' The DataSet is filled by year, form type and code and is then handed to View_Data.
    ''' </summary>
    Private Sub Get_Data()
        If XCode > 0 Then
            bll = New FormGNL2_BLL
            Data = bll.GetData_FormGNL2(Year_Selected, XFrmType, XCode)
            bll = Nothing
            View_Data()

        End If
    End Sub
    ''' <summary>
    ''' Works only when the table has rows. Each call matches a label's Tag to an ElementName row. The
    ''' overload is chosen by the control's type: picker, text box or combo. Data is cleared at the
    ''' end in every case, so showing the record again needs another Get_Data.
    ''' </summary>
    Private Sub View_Data()
        If Data IsNot Nothing Then

            If Data.Tables(Tbl.tFormGNL2) IsNot Nothing Then
                If Data.Tables(Tbl.tFormGNL2).Rows.Count > 0 Then
                    ' The radio group has no single control, so its own routine picks the button
                    ' from the stored code.
                    Call Get_Label(LabelProm1)
                    Call Get_Field(LabelProm2, TextBox13)
                    Call Get_Field(LabelProm3, TextBox14)
                    Call Get_Field(LabelProm4, DateTimePicker5)
                    Call Get_Field(LabelProm5, DateTimePicker7)
                    Call Get_Field(LabelProm6, TextBox15)
                    Call Get_Field(LabelProm7, TextBox16)
                    Call Get_Field(LabelProm8, DateTimePicker8)
                    Call Get_Field(LabelProm9, DateTimePicker1)
                    Call Get_Field(LabelProm10, DateTimePicker2)
                    Call Get_Field(LabelProm11, ComboBox4)
                    Call Get_Field(LabelProm12, RadioButton2)

                    If XFrmType = FrmType48 Then
                        ' ComboBox9 takes its text from GetNOName, while the other combos use
                        ' GetIndName.
                        Call Get_LabelNO(LabelProm14, ComboBox9)
                        Call Get_Field(LabelProm15, DateTimePicker29)
                        Call Get_Field(LabelProm16, TextBox1)
                        Call Get_Field(LabelProm17, DateTimePicker31)
                        Call Get_Field(LabelProm18, TextBox4)
                        Call Get_Field(LabelProm19, RadioButton4)
                        Call Get_Field(LabelProm20, ComboBox7)

                    End If

                End If

            End If
        End If
        Data = Nothing
    End Sub


    ''' <summary>
    ''' Only the first row whose ElementName equals the label's Tag is used; if none matches, the picker
    ''' is left untouched. When TypeCode equals TVal, the picker is checked and its Value is left as
    ''' it was. Otherwise it is unchecked, and its Value comes from NumberToDate on TypeCode.
    ''' TypeVal is kept in Tag either way.
    ''' </summary>
    Private Sub Get_Field(ByVal Lbl As Label, ByVal Dtp As DateTimePicker)
        If Data IsNot Nothing Then
            If Data.Tables(Tbl.tFormGNL2) IsNot Nothing Then

                Dim DR As DataRow() = Data.Tables(Tbl.tFormGNL2).Select("ElementName='" & Lbl.Tag & "'")
                If DR.Length > 0 Then
                    If DR(0).Item(TypeCode) = TVal Then
                        Dtp.Checked = True
                        Dtp.Tag = DR(0).Item(TypeVal)
                    Else
                        Dtp.Checked = False
                        Dtp.Value = NumberToDate(DR(0).Item(TypeCode))
                        Dtp.Tag = DR(0).Item(TypeVal)
                    End If


                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Code n from 1 to 17 checks rd(n+5); for example, code 10 checks rd15. Any other code leaves
    ''' every button as it was. TypeVal always goes to rd6.Tag, whichever button ends up checked.
    ''' </summary>
    Private Sub Get_Label(ByVal Lbl As Label)
        If Data IsNot Nothing Then
            If Data.Tables(Tbl.tFormGNL2) IsNot Nothing Then

                Dim DR As DataRow() = Data.Tables(Tbl.tFormGNL2).Select("ElementName='" & Lbl.Tag & "'")
                If DR.Length > 0 Then
                    If DR(0).Item(TypeCode) = 1 Then
                        rd6.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 2 Then
                        rd7.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 3 Then
                        rd8.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 4 Then
                        rd9.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 5 Then
                        rd10.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 6 Then
                        rd11.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 7 Then
                        rd12.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 8 Then
                        rd13.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 9 Then
                        rd14.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 10 Then
                        rd15.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 11 Then
                        rd16.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 12 Then
                        rd17.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 13 Then
                        rd18.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 14 Then
                        rd19.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 15 Then
                        rd20.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 16 Then
                        rd21.Checked = True
                    ElseIf DR(0).Item(TypeCode) = 17 Then
                        rd22.Checked = True
                    End If
                    rd6.Tag = DR(0).Item(TypeVal)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The combo's Text is the name GetIndName returns for the stored code. TypeVal is kept in Tag.
    ''' </summary>
    Private Sub Get_Field(ByVal Lbl As Label, ByVal Cmb As WebControl.WebCombo)
        If Data IsNot Nothing Then
            If Data.Tables(Tbl.tFormGNL2) IsNot Nothing Then

                Dim DR As DataRow() = Data.Tables(Tbl.tFormGNL2).Select("ElementName='" & Lbl.Tag & "'")
                If DR.Length > 0 Then
                    Cmb.Text = GetIndName(DR(0).Item(TypeCode))
                    Cmb.Tag = DR(0).Item(TypeVal)


                End If
            End If
        End If
    End Sub
    Private Sub Get_LabelNO(ByVal Lbl As Label, ByVal Cmb As WebControl.WebCombo)
        If Data IsNot Nothing Then
            If Data.Tables(Tbl.tFormGNL2) IsNot Nothing Then

                Dim DR As DataRow() = Data.Tables(Tbl.tFormGNL2).Select("ElementName='" & Lbl.Tag & "'")
                If DR.Length > 0 Then
                    Cmb.Text = GetNOName(DR(0).Item(TypeCode))
                    Cmb.Tag = DR(0).Item(TypeVal)


                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The stored value is converted to a string and trimmed before display.
    ''' </summary>
    Private Sub Get_Field(ByVal Lbl As Label, ByVal Txt As TextBox)
        If Data IsNot Nothing Then
            If Data.Tables(Tbl.tFormGNL2) IsNot Nothing Then

                Dim DR As DataRow() = Data.Tables(Tbl.tFormGNL2).Select("ElementName='" & Lbl.Tag & "'")
                If DR.Length > 0 Then
                    Txt.Text = DR(0).Item(TypeCode).ToString.Trim
                    Txt.Tag = DR(0).Item(TypeVal)

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handled = True discards the key. At any length other than 8, digit codes 48 to 57 are
    ''' discarded and all other keys pass. At length exactly 8, codes 66 to 122 are discarded, so
    ''' code 65 still passes. The last line forces code 19 through, although neither range contains
    ''' it.
    ''' </summary>
    Private Sub TextBox14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox14.KeyPress, __nd26b715881de3752c4e857a1.KeyPress
        If TextBox14.Text.Length = 8 Then
            If Asc(e.KeyChar) > 65 And Asc(e.KeyChar) < 123 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            If Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        End If
        If Asc(e.KeyChar) = 19 Then e.Handled = False
    End Sub

    ''' <summary>
    ''' Only while rd12 is selected does DateTimePicker8 mirror the period end. It is first copied
    ''' and checked. If the period end itself is unchecked, that copy is then overridden:
    ''' DateTimePicker8 is reset to the current date and unchecked.
    ''' </summary>
    Private Sub DateTimePicker2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.TextChanged, __nee9040f65c341855e070ff43.TextChanged
        If rd12.Checked Then
            DateTimePicker8.Value = DateTimePicker2.Value
            DateTimePicker8.Checked = True
            If DateTimePicker2.Checked = False Then
                DateTimePicker8.Value = Date.Now
                DateTimePicker8.Checked = False
            End If
        End If
    End Sub


End Class
