' Members that frm_FormGNL2 uses and no piece declares, written from their callers.
' Where nothing shows what a step does, its body is empty and says so.
Partial Public Class frm_FormGNL2

    ''' <summary>
    ''' A control's value for a record field: the value, or the default when it has none. The callers
    ''' pass a control's Tag (the ID of its saved row) for the numeric ID, so an empty default gives 0 (a new row).
    ''' </summary>
    Private NotInheritable Class FormUtil
        Friend Shared Function AddValue(ByVal value As Object, ByVal defaultValue As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) OrElse value.ToString.Trim.Length = 0 Then
                If defaultValue Is Nothing OrElse defaultValue.ToString.Length = 0 Then Return 0
                Return defaultValue
            End If
            Return value
        End Function
    End Class

    ''' <summary>The table of the form's rows, as the data layer names it.</summary>
    Private NotInheritable Class Tbl
        Friend Const tFormGNL2 As String = "Tbl_FormGNL2"
    End Class

    ''' <summary>The screen's texts in another language; no file holds them, so they stay as designed.</summary>
    Private Sub SetLanguage(ByVal frm As Form)
    End Sub

    ''' <summary>The tax-year list; no control or table of the form holds one, so there is nothing to fill.</summary>
    Private Sub buildComboTaxYear()
    End Sub

    ''' <summary>Follows a change of subsidiary; the form has no subsidiary list, so nothing changes.</summary>
    Private Sub CmbNameOfSubsidiariesSelectedIndexChanged()
    End Sub

    ''' <summary>Whether a Word template may be uploaded; no file shows the check, so none is.</summary>
    Private Function check_word_3tier() As Boolean
        Return False
    End Function

    ''' <summary>Uploads the Word template; runs only after check_word_3tier allows it.</summary>
    Private Sub Uploadtemp()
    End Sub

    ''' <summary>
    ''' The form's own element beyond the standard ones: its header row (period, form type, year),
    ''' which Save_Data stages in the same business object, so the insert sends it with the rows.
    ''' </summary>
    Private Sub AddElementsCustom()
        bll = oBLL
        Save_Data()
    End Sub

    ''' <summary>Keeps the id of the record just saved as the one the screen shows.</summary>
    Private Sub SaveCreatedFormType()
        XCode = _IDCreatedFormType
    End Sub

    ''' <summary>
    ''' Shows the saved record again: each row goes back to the control Save reads it from (by the
    ''' label's Tag, its element name), whose Tag keeps the row's ID so the next save updates it.
    ''' </summary>
    Private Sub LoadFormData()
        If XCode <= 0 Then Return
        Data = New W23ACBLL.FormGNL2_BLL().GetData_FormGNL2(Year_Selected, XFrmType, XCode)
        Dim fields As Object(,) = {{lblDproc, rdbB1cprGrp1}, {lblRscodfisc, tbxCodfisc}, {lblRsrfcann, tbxNumRi}, {lblDData_inputDt1, dtpDData_inputDt1}, {lblDData_inputDt2, dtpDData_inputDt2}, {lblRscodpiva, tbxCodpiva}, {lblNomeRap, tbxNomeRap}, {lblDataChiusura, dtpDataChiusura}, {lblDataApprovazione, dtpDataApprovazione}, {lblDataDeposito, dtpDataDeposito}, {lblStatoRap, cbxStatoRap}, {lblDataFirma, dtpDataFirma}}
        For i As Integer = 0 To fields.GetUpperBound(0)
            Dim ctl As Control = fields(i, 1)
            For Each dr As DataRow In Data.Tables(Tbl.tFormGNL2).Select("ElementName='" & fields(i, 0).Tag & "'")
                ctl.Tag = dr("ID")
                Dim value As String = get_nvl(dr(TypeCode))
                If TypeOf ctl Is DateTimePicker Then
                    CType(ctl, DateTimePicker).Checked = value <> ""
                    If value <> "" Then CType(ctl, DateTimePicker).Value = NumberToDate(value)
                ElseIf TypeOf ctl Is TextBox Then
                    ctl.Text = value
                End If
            Next
        Next
        View_Data()
    End Sub

    ''' <summary>Names of the stored codes: no table of the form holds them, so the code is shown as stored.</summary>
    Private Function GetIndName(ByVal code As Object) As String
        Return get_nvl(code)
    End Function

    Private Function GetNOName(ByVal code As Object) As String
        Return get_nvl(code)
    End Function
End Class
