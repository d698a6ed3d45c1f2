Imports W23ACBLL
Imports WebWinFormsUI.Docking
Imports Brasatia.Web.WebUtil23AC
Imports WebControl
Imports WebControlCS
Imports System.IO.Directory
Imports itextsharp.text.pdf
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Partial Public Class frm_GenerateXmlNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' deleteEmibleadred fills this object's Data_SignigDate holder and calls AddSigningDate once
    ''' per qualifying grid row. The same holder is reused across rows.
    ''' </summary>
    Dim generalinfo_BLL As GeneralInfo_BLL
    ''' <summary>
    ''' Holds the obj.str.TABLEGENERAL table that ShowDataComboBox searches. The code uses it
    ''' without checking for Nothing, so it must be loaded before that method runs.
    ''' </summary>
    Dim data As DataSet
    ''' <summary>
    ''' Reporting year. InitializationValue builds dates from year1 and year1 + obj.int.ONE, and
    ''' deleteEmibleadred stamps it into FlagN1. Left at its default of 0, the DateTime constructors
    ''' throw ArgumentOutOfRangeException, because the year must be between 1 and 9999.
    ''' </summary>
    Dim year1 As Integer
    ''' <summary>
    ''' Default-value source for ShowDataText, ShowDatDateTimePicker1 and ShowDatRadioButton4, 6 and
    ''' 8. These fillers write fixed constants into the control Tag, not the row's definition order.
    ''' </summary>
    Dim dsList As DataSet
    ''' <summary>
    ''' Second default-value source, read by the combo filler, ShowDatDateTimePicker, ShowDataText1
    ''' and ShowDatRadioButton, 1, 5 and 7. Each of these copies the matched row's
    ''' DEFINITIONORDER_COL into the control Tag.
    ''' </summary>
    Dim dsListCombo As DataSet

    ''' <summary>
    ''' The label's Tag is the lookup key, placed between FIELD_FOR_CRITERIA and
    ''' SELECT_DATAROW_CRITERIA to form a DataTable.Select filter. Only the first matching row is
    ''' used. If nothing matches, the combo's Text and Tag stay unchanged. cmb is never reassigned,
    ''' so ByRef has no effect here.
    ''' </summary>
    Private Sub ShowDataComboBox(ByVal lbl As Label, ByRef cmb As WebCombo)
        If dsListCombo Is Nothing Then Exit Sub
        If dsListCombo.Tables(obj.str.TABLECODE) Is Nothing Then Exit Sub
        Dim selRow() As DataRow = dsListCombo.Tables(obj.str.TABLECODE).Select(obj.str.FIELD_FOR_CRITERIA & lbl.Tag & obj.str.SELECT_DATAROW_CRITERIA)
        If selRow.Length > obj.int.ZERO Then
            If data.Tables(obj.str.TABLEGENERAL) IsNot Nothing Then
                If data.Tables(obj.str.TABLEGENERAL).Rows.Count > obj.int.ZERO Then
                    ' The code row's COLUMN_NUMBER, with DEFAULT_VALUE as the IsNull fallback,
                    ' picks the general row. That row's month, date and year columns then build
                    ' the combo text.
                    Dim selGene() As DataRow = data.Tables(obj.str.TABLEGENERAL).Select(obj.str.COLUMN_NUMBER_CRITERIA & IsNull(selRow(obj.int.ZERO).Item(obj.str.COLUMN_NUMBER), obj.str.DEFAULT_VALUE))
                    If selGene.Length > obj.int.ZERO Then
                        cmb.Text = GetNameMonth(CStr(IsNull(selGene(obj.int.ZERO).Item(obj.str.MONTH_COL), obj.str.DEFAULT_DATE_VALUE)), CStr(IsNull(selGene(obj.int.ZERO).Item(obj.str.DATE_COL), obj.str.DEFAULT_DATE_VALUE)), CStr(IsNull(selGene(obj.int.ZERO).Item(obj.str.YEAR_COL), obj.str.DEFAULT_DATE_VALUE)))
                    End If
                End If
            End If
            ' Tag is set whenever a code row matched, even if the general table had no matching
            ' row. So Tag can change while Text keeps its earlier value.
            cmb.Tag = selRow(obj.int.ZERO).Item(obj.str.DEFINITIONORDER_COL)
        End If
    End Sub

    ''' <summary>
    ''' Returns one of two fixed labels when the input equals obj.str.ONE or obj.str.THREE, and an
    ''' empty string for any other input.
    ''' </summary>
    Private Function GetNameMonth(ByVal numMonth As String) As String
        Dim snm As String = ""
        If numMonth = obj.str.ONE Then
            snm = "Th.Tư"
        ElseIf numMonth = obj.str.THREE Then
            snm = "Th.Bảy"
        End If
        Return snm
    End Function

    ''' <summary>
    ''' Same first-row lookup, but against dsList. Tag records the outcome: obj.int.ZERO when the
    ''' default equals obj.str.NULL_VALUE and Value is left alone, obj.int.ONE when a default date
    ''' was applied. Checked is set from obj.int.ZERO in both branches.
    ''' </summary>
    Private Sub ShowDatDateTimePicker1(ByVal lbl As Label, ByVal dtp As DateTimePicker)
        If dsList IsNot Nothing Then
            If dsList.Tables(obj.str.TABLECODE) IsNot Nothing Then
                Dim selRow() As DataRow = dsList.Tables(obj.str.TABLECODE).Select(obj.str.FIELD_FOR_CRITERIA & lbl.Tag & obj.str.SELECT_DATAROW_CRITERIA)
                If selRow.Length > obj.int.ZERO Then
                    If selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE) = obj.str.NULL_VALUE Then
                        dtp.Checked = obj.int.ZERO
                        dtp.Tag = obj.int.ZERO
                    Else
                        ' The stored default passes through UtilHelper.NumberToDate. Value is
                        ' assigned before Checked is touched.
                        dtp.Value = UtilHelper.NumberToDate(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE))
                        dtp.Tag = obj.int.ONE
                        dtp.Checked = obj.int.ZERO
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Twin of ShowDatDateTimePicker1 that reads dsListCombo. Both branches store
    ''' DEFINITIONORDER_COL in Tag, so Tag no longer shows whether a default date was applied.
    ''' </summary>
    Private Sub ShowDatDateTimePicker(ByVal lbl As Label, ByVal dtp As DateTimePicker)
        If dsListCombo IsNot Nothing Then
            If dsListCombo.Tables(obj.str.TABLECODE) IsNot Nothing Then
                Dim selRow() As DataRow = dsListCombo.Tables(obj.str.TABLECODE).Select(obj.str.FIELD_FOR_CRITERIA & lbl.Tag & obj.str.SELECT_DATAROW_CRITERIA)
                If selRow.Length > obj.int.ZERO Then
                    If selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE) = obj.str.NULL_VALUE Then
                        dtp.Checked = obj.int.ZERO
                        dtp.Tag = selRow(obj.int.ZERO).Item(obj.str.DEFINITIONORDER_COL)
                    Else
                        dtp.Value = UtilHelper.NumberToDate(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE))
                        dtp.Tag = selRow(obj.int.ZERO).Item(obj.str.DEFINITIONORDER_COL)
                        dtp.Checked = obj.int.ZERO
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The existing text is trimmed first, so the box ends trimmed even when dsList is Nothing or
    ''' no row matches. A matched row needs a non-null default, because converting DBNull to String
    ''' throws InvalidCastException.
    ''' </summary>
    Private Sub ShowDataText(ByVal lbl As Label, ByVal txt As TextBox)
        txt.Text = txt.Text.Trim
        If dsList IsNot Nothing Then
            If dsList.Tables(obj.str.TABLECODE) IsNot Nothing Then
                Dim selRow() As DataRow = dsList.Tables(obj.str.TABLECODE).Select(obj.str.FIELD_FOR_CRITERIA & lbl.Tag & obj.str.SELECT_DATAROW_CRITERIA)
                If selRow.Length > obj.int.ZERO Then
                    txt.Text = selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE)
                    txt.Text = txt.Text.Trim
                    ' Tag is always obj.int.ZERO here, whichever row matched.
                    txt.Tag = obj.int.ZERO
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' dsListCombo twin of ShowDataText. The same trimming and non-null default rules apply, but
    ''' Tag receives the row's definition order.
    ''' </summary>
    Private Sub ShowDataText1(ByVal lbl As Label, ByVal txt As TextBox)
        txt.Text = txt.Text.Trim
        If dsListCombo IsNot Nothing Then
            If dsListCombo.Tables(obj.str.TABLECODE) IsNot Nothing Then
                Dim selRow() As DataRow = dsListCombo.Tables(obj.str.TABLECODE).Select(obj.str.FIELD_FOR_CRITERIA & lbl.Tag & obj.str.SELECT_DATAROW_CRITERIA)


                If selRow.Length > obj.int.ZERO Then
                    txt.Text = selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE)
                    txt.Text = txt.Text.Trim
                    txt.Tag = selRow(obj.int.ZERO).Item(obj.str.DEFINITIONORDER_COL)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Two-button mapping of the default, read through IsNull with DEFAULT_VALUE as fallback:
    ''' obj.int.ZERO selects rad1 and obj.int.ONE selects rad2. Any other value leaves both buttons
    ''' as they were. Only rad1 carries the Tag.
    ''' </summary>
    Private Sub ShowDatRadioButton1(ByVal lbl As Label, ByVal rad1 As RadioButton, ByVal rad2 As RadioButton)
        If dsListCombo IsNot Nothing Then
            If dsListCombo.Tables(obj.str.TABLECODE) IsNot Nothing Then
                Dim selRow() As DataRow = dsListCombo.Tables(obj.str.TABLECODE).Select(obj.str.FIELD_FOR_CRITERIA & lbl.Tag & obj.str.SELECT_DATAROW_CRITERIA)


                If selRow.Length > obj.int.ZERO Then
                    If IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.ZERO Then
                        rad1.Checked = obj.int.ZERO
                    ElseIf IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.ONE Then
                        rad2.Checked = obj.int.ZERO
                    End If
                    rad1.Tag = selRow(obj.int.ZERO).Item(obj.str.DEFINITIONORDER_COL)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Three-button mapping: obj.int.ZERO selects rad1, obj.int.ONE selects rad2 and obj.int.THREE
    ''' selects rad3, with no branch for obj.int.TWO. Any other value sets Enabled on all three
    ''' buttons from obj.int.ZERO instead of choosing one.
    ''' </summary>
    Private Sub ShowDatRadioButton(ByVal lbl As Label, ByVal rad1 As RadioButton, ByVal rad2 As RadioButton, ByVal rad3 As RadioButton)
        If dsListCombo IsNot Nothing Then
            If dsListCombo.Tables(obj.str.TABLECODE) IsNot Nothing Then
                Dim selRow() As DataRow = dsListCombo.Tables(obj.str.TABLECODE).Select(obj.str.FIELD_FOR_CRITERIA & lbl.Tag & obj.str.SELECT_DATAROW_CRITERIA)


                If selRow.Length > obj.int.ZERO Then
                    If IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.ZERO Then
                        rad1.Checked = obj.int.ZERO
                    ElseIf IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.ONE Then
                        rad2.Checked = obj.int.ZERO
                    ElseIf IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.THREE Then
                        rad3.Checked = obj.int.ZERO
                    Else
                        rad1.Enabled = obj.int.ZERO
                        rad2.Enabled = obj.int.ZERO
                        rad3.Enabled = obj.int.ZERO
                    End If
                    ' IsNull wraps the definition order, so a null column gives rad1 DEFAULT_VALUE
                    ' rather than DBNull.
                    rad1.Tag = IsNull(selRow(obj.int.ZERO).Item(obj.str.DEFINITIONORDER_COL), obj.str.DEFAULT_VALUE)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' obj.int.TEN selects rad1 and obj.int.ELEVEN selects rad2, with Checked set from obj.int.ONE,
    ''' unlike the obj.int.ZERO used in ShowDatRadioButton1. Unmatched values change nothing.
    ''' </summary>
    Private Sub ShowDatRadioButton5(ByVal lbl As Label, ByVal rad1 As RadioButton, ByVal rad2 As RadioButton)
        If dsListCombo IsNot Nothing Then
            If dsListCombo.Tables(obj.str.TABLECODE) IsNot Nothing Then
                Dim selRow() As DataRow = dsListCombo.Tables(obj.str.TABLECODE).Select(obj.str.FIELD_FOR_CRITERIA & lbl.Tag & obj.str.SELECT_DATAROW_CRITERIA)
                If selRow.Length > obj.int.ZERO Then
                    If IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.TEN Then
                        rad1.Checked = obj.int.ONE
                    ElseIf IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.ELEVEN Then
                        rad2.Checked = obj.int.ONE
                    End If
                    rad1.Tag = selRow(obj.int.ZERO).Item(obj.str.DEFINITIONORDER_COL)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' dsList counterpart of ShowDatRadioButton5. An unmatched value clears Checked on both buttons,
    ''' and rad1's Tag is always obj.int.THREE.
    ''' </summary>
    Private Sub ShowDatRadioButton8(ByVal lbl As Label, ByVal rad1 As RadioButton, ByVal rad2 As RadioButton)
        If dsList IsNot Nothing Then
            If dsList.Tables(obj.str.TABLECODE) IsNot Nothing Then
                Dim selRow() As DataRow = dsList.Tables(obj.str.TABLECODE).Select(obj.str.FIELD_FOR_CRITERIA & lbl.Tag & obj.str.SELECT_DATAROW_CRITERIA)
                If selRow.Length > obj.int.ZERO Then
                    If IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.TEN Then
                        rad1.Checked = obj.int.ONE
                    ElseIf IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.ELEVEN Then
                        rad2.Checked = obj.int.ONE
                    Else
                        rad1.Checked = obj.int.ZERO
                        rad2.Checked = obj.int.ZERO
                    End If
                    rad1.Tag = obj.int.THREE
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' obj.int.FOUR, FIVE and SIX map to rad1, rad2 and rad3. Any other value sets all three
    ''' Checked from obj.int.ZERO, so a stale selection does not survive.
    ''' </summary>
    Private Sub ShowDatRadioButton4(ByVal lbl As Label, ByVal rad1 As RadioButton, ByVal rad2 As RadioButton, ByVal rad3 As RadioButton)
        If dsList IsNot Nothing Then
            If dsList.Tables(obj.str.TABLECODE) IsNot Nothing Then
                Dim selRow() As DataRow = dsList.Tables(obj.str.TABLECODE).Select(obj.str.FIELD_FOR_CRITERIA & lbl.Tag & obj.str.SELECT_DATAROW_CRITERIA)
                If selRow.Length > obj.int.ZERO Then
                    If IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.FOUR Then
                        rad1.Checked = obj.int.ONE
                    ElseIf IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.FIVE Then
                        rad2.Checked = obj.int.ONE
                    ElseIf IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.SIX Then
                        rad3.Checked = obj.int.ONE
                    Else
                        rad1.Checked = obj.int.ZERO
                        rad2.Checked = obj.int.ZERO
                        rad3.Checked = obj.int.ZERO
                    End If
                    ' A null definition order falls back to DEFAULT_VALUE through IsNull.
                    rad1.Tag = IsNull(selRow(obj.int.ZERO).Item(obj.str.DEFINITIONORDER_COL), obj.str.DEFAULT_VALUE)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' obj.int.TWO, THREE and FOUR map to rad1, rad2 and rad3. With no Else branch, an unmatched
    ''' value keeps the current selection. Tag is fixed at obj.int.ZERO.
    ''' </summary>
    Private Sub ShowDatRadioButton6(ByVal lbl As Label, ByVal rad1 As RadioButton, ByVal rad2 As RadioButton, ByVal rad3 As RadioButton)
        If dsList IsNot Nothing Then
            If dsList.Tables(obj.str.TABLECODE) IsNot Nothing Then
                Dim selRow() As DataRow = dsList.Tables(obj.str.TABLECODE).Select(obj.str.FIELD_FOR_CRITERIA & lbl.Tag & obj.str.SELECT_DATAROW_CRITERIA)
                If selRow.Length > obj.int.ZERO Then
                    If IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.TWO Then
                        rad1.Checked = obj.int.ONE
                    ElseIf IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.THREE Then
                        rad2.Checked = obj.int.ONE
                    ElseIf IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.FOUR Then
                        rad3.Checked = obj.int.ONE
                    End If
                    rad1.Tag = obj.int.ZERO
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' dsListCombo twin of ShowDatRadioButton6 with the same TWO, THREE and FOUR mapping. rad1's
    ''' Tag takes the row's definition order instead of a constant.
    ''' </summary>
    Private Sub ShowDatRadioButton7(ByVal lbl As Label, ByVal rad1 As RadioButton, ByVal rad2 As RadioButton, ByVal rad3 As RadioButton)
        If dsListCombo IsNot Nothing Then
            If dsListCombo.Tables(obj.str.TABLECODE) IsNot Nothing Then
                Dim selRow() As DataRow = dsListCombo.Tables(obj.str.TABLECODE).Select(obj.str.FIELD_FOR_CRITERIA & lbl.Tag & obj.str.SELECT_DATAROW_CRITERIA)
                If selRow.Length > obj.int.ZERO Then
                    If IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.TWO Then
                        rad1.Checked = obj.int.ONE
                    ElseIf IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.THREE Then
                        rad2.Checked = obj.int.ONE
                    ElseIf IsNull(selRow(obj.int.ZERO).Item(obj.str.FIELD_DEDAULTVALUE), obj.str.DEFAULT_VALUE) = obj.int.FOUR Then
                        rad3.Checked = obj.int.ONE
                    End If
                    rad1.Tag = selRow(obj.int.ZERO).Item(obj.str.DEFINITIONORDER_COL)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the director appointment section. datetime1 falls in year1, while datetime2 and
    ''' datetime3 fall in year1 + obj.int.ONE. The direcmast1 pickers copy the direcmast3 range
    ''' shifted by obj.int.ONE months.
    ''' </summary>
    Private Sub InitializationValue()
        Dim datetime3, datetime2 As DateTime
        Dim datetime1 As New DateTime(year1, obj.int.ONE, obj.int.TWO)
        datetime2 = New DateTime(year1 + obj.int.ONE, obj.int.ONE, obj.int.ONE)
        datetime3 = New DateTime(year1 + obj.int.ONE, obj.int.TWO, obj.int.ONE)
        dtp_direcmast3_DateAppointmentBackTo.Checked = obj.int.ONE
        dtp_direcmast3_DateAppointmentBackTo.Checked = obj.int.ZERO
        dtp_direcmast2_DateAppointmentToDate.Checked = obj.int.ONE
        dtp_direcmast3_DateAppointmentBackTo.Value = datetime1.Date
        dtp_direcmast3_DateAppointmentToDate.Value = datetime2.Date
        dtp_direcmast1_DateAppointmentBackTo.Value = datetime1.Date.AddMonths(obj.int.ONE)
        dtp_direcmast1_DateAppointmentToDate.Value = datetime2.Date.AddMonths(obj.int.ONE)
        ' Contact and personal fields are emptied so the previous director's details do not carry
        ' over.
        txt_direcmast3TelNumber.Text = ""
        txt_direcmast3Fax.Text = ""
        txt_direcmast3Email.Text = ""
        txt_direcmast3MobiPhone.Text = ""
        cmb_direcmast3Gender.Text = ""
        txt_direcmast3Birthday.Text = ""
        txt_direcmast3Nationality.Text = ""
        dtp_direcmast3TotiMaxValue.Checked = obj.int.ZERO
        ' Reads dtp_direcmast3_DateAppointmentToDate, so it must stay after that picker gets
        ' datetime2. The date is shifted by obj.int.ONE months and passed through
        ' FunctionShowdirect.
        dtp_direcmast3TotiMaxValue.Value = FunctionShowdirect(dtp_direcmast3_DateAppointmentToDate.Value.AddMonths(obj.int.ONE))
        ' The direcmast2 end date receives datetime3 only here, after its Checked state was set
        ' near the top of the method.
        dtp_direcmast2_DateAppointmentToDate.Value = datetime3.Date
    End Sub

    ''' <summary>
    ''' Walks every grid row and reads cells by index: 1 is the selection flag, 0 an Id, 4 the
    ''' director master ID, 5 the signing date, 7 a number tested against obj.int.ZERO, and 8 a
    ''' second Id. Reordering grid columns breaks this mapping.
    ''' </summary>
    Private Sub deleteEmibleadred()
        For i As Integer = obj.int.ZERO To dgr_director_based_share1.Rows.Count - obj.int.ONE
            ' Selected rows save a full signing record: FlagN1 is year1, Type is obj.int.ONE, and
            ' the cell 5 date goes through UtilHelper.DateToNumber before being stored as a
            ' string.
            If dgr_director_based_share1.Rows(i).Cells(obj.int.ONE).Value = True Then
                generalinfo_BLL.Data_SignigDate.FlagN1 = Me.year1
                generalinfo_BLL.Data_SignigDate.Id = CInt(IsNull(dgr_director_based_share1.Rows(i).Cells(obj.int.ZERO).Value, obj.str.DEFAULT_VALUE))
                generalinfo_BLL.Data_SignigDate.DirectorMasterID = CInt(IsNull(dgr_director_based_share1.Rows(i).Cells(obj.int.FOUR).Value, obj.str.DEFAULT_VALUE))


                generalinfo_BLL.Data_SignigDate.SigningDate = CStr(UtilHelper.DateToNumber(dgr_director_based_share1.Rows(i).Cells(obj.int.FIVE).Value))
                generalinfo_BLL.Data_SignigDate.Type = obj.int.ONE
                ' One AddSigningDate call is made per row, with no Try block. An exception stops
                ' the loop, leaving earlier rows already passed on.
                generalinfo_BLL.AddSigningDate()

            ElseIf IsNull(dgr_director_based_share1.Rows(i).Cells(obj.int.SEVEN).Value, obj.str.DEFAULT_VALUE) > obj.int.ZERO Then
                generalinfo_BLL.Data_SignigDate.Id = CInt(IsNull(dgr_director_based_share1.Rows(i).Cells(obj.int.EIGHT).Value, obj.str.DEFAULT_VALUE))

                generalinfo_BLL.Data_SignigDate.FlagN1 = CStr(obj.int.ONE)
                generalinfo_BLL.AddSigningDate()
            End If
        Next 'i
    End Sub
End Class
