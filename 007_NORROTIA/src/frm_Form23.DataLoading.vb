Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports W23ACBLL
Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC
Imports WebControlCS
Imports WebUtilCs

Partial Public Class frm_Form23
    Inherits System.Windows.Forms.Form

#Region "DECLARE VARIABLE"
    ''' <summary>
    ''' Holds the business-layer object; SetData_Form23 and LoadData_Form23_ResoAgreement each
    ''' create a fresh instance, use it for one fetch and then set it back to Nothing.
    ''' </summary>
    Dim objBLL As Form23_BLL
    Dim txtempno As String
    ''' <summary>
    ''' Copied into FYear on every liquidator record that SetData_List_Of_Person saves.
    ''' </summary>
    Dim txtyear As Integer
    ''' <summary>
    ''' Zero or less means nothing is fetched in SetData_Form23; it also filters the agreement rows
    ''' by their MxTxt1 column.
    ''' </summary>
    Dim txtorg As Integer
    ''' <summary>
    ''' Carries the fetched dataset from SetData_Form23 to the loaders; LoadData_Form23 sets it to
    ''' Nothing when it finishes.
    ''' </summary>
    Dim myds As DataSet
    ''' <summary>
    ''' Dataset for the agreement list only, filled in LoadData_Form23_ResoAgreement independently
    ''' of myds.
    ''' </summary>
    Dim myds1 As DataSet
    Dim blnLoading As Boolean


#End Region

#Region "SET DATA"
    ''' <summary>
    ''' Runs whenever ctr_Check742 changes state, including when LoadData_Form23_Data sets its
    ''' Checked property to a new value, and then saves every row of the liquidator list.
    ''' </summary>
    Private Sub SetData_List_Of_Person() Handles ctr_Check742.CheckedChanged
        objBLL = New Form23_BLL
        For i = 0 To lvw_Data_Liquidator_List.Items.Count - 1
            ' Every list item must have at least nine columns, because SubItems 0 through 8 are
            ' read by index.
            objBLL.Data_Form23_Liquidator.ID = lvw_Data_Liquidator_List.Items(i).SubItems(0).Text
            objBLL.Data_Form23_Liquidator.DataInput1 = lvw_Data_Liquidator_List.Items(i).SubItems(1).Text
            objBLL.Data_Form23_Liquidator.DataInput2 = lvw_Data_Liquidator_List.Items(i).SubItems(2).Text
            objBLL.Data_Form23_Liquidator.DataInput3 = lvw_Data_Liquidator_List.Items(i).SubItems(3).Text
            objBLL.Data_Form23_Liquidator.DataInput4 = lvw_Data_Liquidator_List.Items(i).SubItems(4).Text
            objBLL.Data_Form23_Liquidator.DataInput5 = lvw_Data_Liquidator_List.Items(i).SubItems(5).Text
            objBLL.Data_Form23_Liquidator.DataInput6 = lvw_Data_Liquidator_List.Items(i).SubItems(6).Text
            objBLL.Data_Form23_Liquidator.DataInput7 = lvw_Data_Liquidator_List.Items(i).SubItems(7).Text
            objBLL.Data_Form23_Liquidator.DataInput8 = lvw_Data_Liquidator_List.Items(i).SubItems(8).Text
            ' The same Data_Form23_Liquidator object is overwritten for each row, so its values
            ' must be complete before the save call that follows.
            objBLL.Data_Form23_Liquidator.Type = CStr(FORM23_TYPE)
            objBLL.Data_Form23_Liquidator.FYear = txtyear
            ' One save call per list row, so a list with three rows produces three saves, all with
            ' the same Type and FYear.
            objBLL.AddForm23_Liquidator_List()
        Next
        objBLL = Nothing
    End Sub
    ''' <summary>
    ''' Runs whenever ctr_Check744 changes state; LoadData_Form23_Data sets that box from column
    ''' FR231007, which can raise this event again.
    ''' </summary>
    Private Sub SetData_Form23() Handles ctr_Check744.CheckedChanged
        If blnLoading Then Exit Sub
        ' Runs before the txtorg check, so it happens even when nothing is fetched afterwards.
        Call ClearData_Form23()

        If txtorg > 0 Then
            ' Load from Form
            objBLL = New Form23_BLL
            ' Fetches by MePath, txtempno and txtorg into myds, which LoadData_Form23 then reads.
            myds = objBLL.GetData_Form23(MePath, txtempno, txtorg)
            objBLL = Nothing

            ' Needs myds set by the line above; called without a fetch, it finds myds Nothing and
            ' does nothing.
            Call LoadData_Form23()
        End If
    End Sub

    ''' <summary>
    ''' Also runs on cmb_FR231013.SelectedIndexChanged; since myds is set to Nothing at the end of
    ''' every run, such a later call only fills controls if myds has been refetched.
    ''' </summary>
    Private Sub LoadData_Form23() Handles cmb_FR231013.SelectedIndexChanged
        If blnLoading Then Exit Sub
        blnLoading = True
        Try
        If Not myds Is Nothing Then
            If Not myds.Tables(FORM23_DATA) Is Nothing Then

                ' All five loaders run only when the main table has at least one row; an empty
                ' result leaves the form as it was after clearing.
                If myds.Tables(FORM23_DATA).Rows.Count > 0 Then

                    ' Main fields come first; the agreement loader that follows fetches its own
                    ' data and does not depend on myds.
                    Call LoadData_Form23_Data()

                    Call LoadData_Form23_ResoAgreement()

                    Call LoadData_Form23_Liquidator_List()

                    Call LoadData_Form23_TotalIncome()

                    Call LoadData_Form23_Deduct_Tax()

                End If
            End If
        End If
        Finally
            blnLoading = False
        End Try

        ' Released whether or not any rows were found, so the next load must fetch again.
        myds = Nothing

    End Sub

    ''' <summary>
    ''' Also bound to btn_Load.Click, but it fills controls only while myds still holds a table with
    ''' rows; only row 0 is read.
    ''' </summary>
    Private Sub LoadData_Form23_Data() Handles btn_Load.Click
        If Not myds Is Nothing Then
            If Not myds.Tables(FORM23_DATA) Is Nothing Then
                If myds.Tables(FORM23_DATA).Rows.Count > 0 Then

                    ' A flag is checked only when its value equals 1; null becomes "0" through
                    ' CheckNull, so a missing value leaves the box unchecked.
                    If MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(MxTxt30), "0") = 1 Then
                        CType(Me.ctr_MasterCheck2, CheckBox).Checked = True
                    Else
                        CType(Me.ctr_MasterCheck2, CheckBox).Checked = False
                    End If

                    If MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(MxTxt31), "0") = 1 Then
                        CType(Me.ctr_MasterCheck, CheckBox).Checked = True
                    Else
                        CType(Me.ctr_MasterCheck, CheckBox).Checked = False
                    End If

                    If MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(MxTxt20), "0") = 1 Then
                        CType(Me.ctr_Check742, CheckBox).Checked = True
                    Else
                        CType(Me.ctr_Check742, CheckBox).Checked = False
                    End If

                    If MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(FR231007), "0") = 1 Then
                        CType(Me.ctr_Check744, CheckBox).Checked = True
                    Else
                        CType(Me.ctr_Check744, CheckBox).Checked = False
                    End If

                    ' Text values are passed through ChangeHTMlCode and trimmed before display.
                    txt_FR231009.Text = MainUtilHelper.MainUtilHelper.ChangeHTMlCode(myds.Tables(FORM23_DATA).Rows(0)(FR231009)).Trim

                    '--  Text
                    txt_FR231010.Text = MainUtilHelper.MainUtilHelper.ChangeHTMlCode(myds.Tables(FORM23_DATA).Rows(0)(FR231010)).Trim
                    txt_FR231011.Text = MainUtilHelper.MainUtilHelper.ChangeHTMlCode(myds.Tables(FORM23_DATA).Rows(0)(MxTxt32)).Trim

                    ' A date column holding null or 0 leaves the picker unchecked and keeps its
                    ' current Value; any other value is decoded and converted with CDate, which
                    ' throws if the text is not a date.
                    If CStr(MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(MxTxt22), "0")) = "0" Then
                        dtp_FR231012_1.Checked = False
                    Else
                        dtp_FR231012_1.Value = CDate(UtilHelper.ChangeHTMlCode(myds.Tables(FORM23_DATA).Rows(0)(MxTxt22)))
                        dtp_FR231012_1.Checked = True
                    End If

                    ' Stored codes go through the ComboGetValue helpers to get the text shown;
                    ' FR231013 is passed as a string, while the others go through CInt, so a null
                    ' becomes 0 before lookup.
                    cmb_FR231013.Text = ComboGetValue(CStr(MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(FR231013), "")))
                    txt_FR231013_1.Text = MainUtilHelper.MainUtilHelper.ChangeHTMlCode(myds.Tables(FORM23_DATA).Rows(0)(FR231013_1)).Trim

                    cmb_FR231014.Text = ComboGetValue(CInt(MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(MxTxt1), "0")))
                    cmb_FR231015.Text = ComboGetValueM(CInt(MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(FR231015), "0")))

                    If MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(FR231016), "0") = 0 Then
                        dtp_FR231016.Checked = False
                    Else
                        dtp_FR231016.Checked = True
                        dtp_FR231016.Value = CDate(UtilHelper.ChangeHTMlCode(myds.Tables(FORM23_DATA).Rows(0)(FR231016)))
                    End If

                    If MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(FR231017), "0") = 0 Then
                        dtp_FR231017.Checked = False
                    Else
                        dtp_FR231017.Value = CDate(UtilHelper.ChangeHTMlCode(myds.Tables(FORM23_DATA).Rows(0)(FR231017)))
                        dtp_FR231017.Checked = True
                    End If

                    If MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(FR231018), "0") = 0 Then
                        dtp_FR231018.Checked = False
                    Else
                        dtp_FR231018.Checked = True
                        dtp_FR231018.Value = CDate(UtilHelper.ChangeHTMlCode(myds.Tables(FORM23_DATA).Rows(0)(FR231018)))
                    End If

                    If MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(FR231019), "0") = 0 Then
                        dtp_FR231019.Checked = False
                    Else
                        dtp_FR231019.Value = CDate(UtilHelper.ChangeHTMlCode(myds.Tables(FORM23_DATA).Rows(0)(FR231019)))
                        dtp_FR231019.Checked = True
                    End If

                    ' A value of 1 selects the true button and 0 selects the false one; any other
                    ' value leaves both radio buttons as they were.
                    If MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(FR231020), "0") = 1 Then
                        rbn_FR231020_T.Checked = True
                    ElseIf MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(FR231020), "0") = 0 Then
                        rbn_FR231020_F.Checked = True
                    End If

                    cmb_FR231021.Text = ComboGetValue2(CInt(MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(FR231021), "0")))
                    ' Shown as stored, without ChangeHTMlCode or trimming, unlike the other text
                    ' fields.
                    txt_FR231022.Text = CStr(MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(FR231022), ""))

                    If MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(FR231023), "0") = 1 Then
                        rbn_FR231023_T.Checked = True
                    ElseIf MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(FR231023), "0") = 0 Then
                        rbn_FR231023_F.Checked = True
                    End If

                    If MainUtilHelper.MainUtilHelper.CheckNull(myds.Tables(FORM23_DATA).Rows(0)(FR231026), "0") = 0 Then
                        dtp_FR231026.Checked = False
                    Else
                        dtp_FR231026.Value = CDate(UtilHelper.ChangeHTMlCode(myds.Tables(FORM23_DATA).Rows(0)(FR231026)))
                        dtp_FR231026.Checked = True
                    End If
                End If
            End If
        End If
    End Sub

    '*************************************************************************
    ' สัญญาระงับข้อพิพาท
    '*************************************************************************
    Private Sub LoadData_Form23_ResoAgreement()

        objBLL = New Form23_BLL
        Dim txtDetail As String = "สัญญาระงับข้อพิพาท"
        myds1 = New DataSet
        ' Fetches all property rows for this detail text; the rows for this company are selected
        ' below.
        myds1 = objBLL.GetData_Form23_ResoAgreement(MePath, "สัญญาระงับข้อพิพาท")
        objBLL = Nothing

        If Not myds1 Is Nothing Then
            If Not myds1.Tables(FORM23_PROPERTY) Is Nothing Then
                If myds1.Tables(FORM23_PROPERTY).Rows.Count > 0 Then

                    Dim orows As DataRow()
                    ' Keeps rows whose MxTxt15 equals the detail text and whose MxTxt1 equals
                    ' txtorg written as text; for txtorg 5 the filter part is MxTxt1='5'.
                    orows = myds1.Tables(FORM23_PROPERTY).Select("MxTxt15='" & txtDetail & "' AND MxTxt1='" & txtorg & "'")
                    Dim i As Integer
                    If orows.Length > 0 Then

                        ' Rows are appended to lvw_ReconsilationDetail2; this method never clears
                        ' the list first.
                        For i = 0 To orows.Length - 1
                            Dim lvw As New System.Windows.Forms.ListViewItem
                            ' Builds eight columns per row: MxTxt30 as the item text, then
                            ' MxTxt31, MxTxt32, MxTxt22, MxTxt1, MxTxt19, MxTxt20 and MxTxt21 as
                            ' subitems.
                            lvw = lvw_ReconsilationDetail2.Items.Add(MainUtilHelper.MainUtilHelper.CheckNull(orows(i)(MxTxt30), ""))
                            ' Only this column is decoded with ChangeHTMlCode; the others are
                            ' shown as stored, with null turned into an empty string.
                            lvw.SubItems.Add(UtilHelper.ChangeHTMlCode(orows(i)(MxTxt31)))
                            lvw.SubItems.Add(MainUtilHelper.MainUtilHelper.CheckNull(orows(i)(MxTxt32), ""))
                            lvw.SubItems.Add(MainUtilHelper.MainUtilHelper.CheckNull(orows(i)(MxTxt22), ""))
                            lvw.SubItems.Add(MainUtilHelper.MainUtilHelper.CheckNull(orows(i)(MxTxt1), ""))
                            lvw.SubItems.Add(MainUtilHelper.MainUtilHelper.CheckNull(orows(i)(MxTxt19), ""))
                            lvw.SubItems.Add(MainUtilHelper.MainUtilHelper.CheckNull(orows(i)(MxTxt20), ""))
                            lvw.SubItems.Add(MainUtilHelper.MainUtilHelper.CheckNull(orows(i)(MxTxt21), ""))

                        Next

                    End If

                End If
            End If
        End If

    End Sub

#End Region

End Class
