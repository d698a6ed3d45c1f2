' Members that the pieces of FormINC29Nomnation use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New); PlaceNominationRows
' places those the save and the load use.
Partial Class FormINC29Nomnation
    Private Sub AddHandler_KeyPress(ByVal p1 As Object)
    End Sub
    ' Reads back the rows saved for the company worked on (the data layer gives them all; the
    ' filter RefreshData builds picks the year chosen), so each box's Tag becomes its row's id.
    Private Sub CalculateData()
        _data = New W23ACBLL.FormNoINC_BLL().GetFrom_INC29(CLSCompny.c_CompId)
    End Sub
    Private Function CallCameReplace(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return VariableHardCode.CallCameReplace(p1, p2)
    End Function
    Friend WithEvents CheckBox1 As New CheckBox
    ' A stored text as the box shows it (no value: empty).
    Private Function CheckKarakterEnter(ByVal p1 As Object) As Object
        If p1 Is Nothing OrElse IsDBNull(p1) Then Return ""
        Return CStr(p1)
    End Function
    Friend WithEvents ControlIsian1 As New WebControl.WebCombo
    Friend WithEvents ControlIsian2 As New WebControl.WebCombo
    Private Function ConvertHi2Unicode(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Nothing
    End Function
    ' Passed where Insert29 takes the company id: the company worked on.
    Private ReadOnly Property CurrentPeriod As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend WithEvents DateTimePicker1 As New DateTimePicker With {.ShowCheckBox = True, .Checked = False}
    Friend WithEvents DateTimePicker2 As New DateTimePicker With {.ShowCheckBox = True, .Checked = False}
    Private Sub FillDefaultValues()
    End Sub
    Private Sub FillFormValues()
    End Sub
    Private Sub FillOptionCombo(ByVal p1 As Object)
    End Sub
    Private Sub FillRemainingCombos()
    End Sub
    Friend NotInheritable Class FormMDI
        Public Shared objLoginName As Object
    End Class
    Private Function FormatDistrictName(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object) As Object
        Return Nothing
    End Function
    ' Stages every box RefreshData fills into _bll, each under its label's Tag.
    Private Sub InsertData()
        DataBinding(Label1, TextBox1) : DataBinding(Label2, TextBox2) : DataBinding(Label3, TextBox3)
        DataBinding(Label4, TextBox4) : DataBinding(Label5, TextBox5) : DataBinding(Label6, TextBox6)
        DataBinding(Label7, TextBox7) : DataBinding(Label8, RadioButton1, RadioButton2, RadioButton3)
        DataBinding(Label9, DateTimePicker1) : DataBinding(Label10, TextBox8) : DataBinding(Label11, WebCombo1)
        DataBinding(Label12, WebCombo2) : DataBinding(Label13, comboKodePosKantorPusat) : DataBinding(Label14, WebCombo3)
        DataBinding(Label15, WebCombo4) : DataBinding(Label16, WebCombo5) : DataBinding(Label17, TextBox9)
        DataBinding(Label18, TextBox10) : DataBinding(Label19, TextBox11) : DataBinding(Label20, WebCombo6)
        DataBinding(Label21, TextBox12) : DataBinding(Label22, TextBox13) : DataBinding(Label23, TextBox14)
        DataBinding(Label24, TextBox15) : DataBinding(Label25, TextBox16) : DataBinding(Label26, TextBox17)
        DataBinding(Label27, TextBox18) : DataBinding(Label28, TextBox19) : DataBinding(Label29, CheckBox1)
        DataBinding(Label30, TextBox20) : DataBinding(Label31, TextBox21) : DataBinding(Label32, TextBox22)
        DataBinding(Label33, TextBox23) : DataBinding(Label34, TextBox24) : DataBinding(Label35, WebCombo7)
        DataBinding(Label36, TextBox25) : DataBinding(Label37, TextBox26) : DataBinding(Label38, TextBox27)
        DataBinding(Label39, TextBox28) : DataBinding(Label40, TextBox29) : DataBinding(Label41, TextBox30)
        DataBinding(Label42, DateTimePicker2) : DataBinding(Label43, ControlIsian1) : DataBinding(Label44, ControlIsian2)
    End Sub
    Private Sub IsiKotaKantorPusat(ByVal p1 As Object)
    End Sub
    Friend WithEvents Label11 As New Label
    Friend WithEvents Label12 As New Label
    Friend WithEvents Label16 As New Label
    Friend WithEvents Label17 As New Label
    Friend WithEvents Label18 As New Label
    Friend WithEvents Label19 As New Label
    Friend WithEvents Label20 As New Label
    Friend WithEvents Label21 As New Label
    Friend WithEvents Label22 As New Label
    Friend WithEvents Label23 As New Label
    Friend WithEvents Label24 As New Label
    Friend WithEvents Label25 As New Label
    Friend WithEvents Label26 As New Label
    Friend WithEvents Label27 As New Label
    Friend WithEvents Label28 As New Label
    Friend WithEvents Label29 As New Label
    Friend WithEvents Label30 As New Label
    Friend WithEvents Label31 As New Label
    Friend WithEvents Label32 As New Label
    Friend WithEvents Label33 As New Label
    Friend WithEvents Label34 As New Label
    Friend WithEvents Label35 As New Label
    Friend WithEvents Label36 As New Label
    Friend WithEvents Label37 As New Label
    Friend WithEvents Label38 As New Label
    Friend WithEvents Label39 As New Label
    Friend WithEvents Label40 As New Label
    Friend WithEvents Label41 As New Label
    Friend WithEvents Label42 As New Label
    Friend WithEvents Label43 As New Label
    Friend WithEvents Label44 As New Label
    ' The worker's binding step: the saved rows, then every box shows its own.
    Private Sub MyDataBinding()
        CalculateData()
        RefreshData()
    End Sub
    Private ReadOnly Property NamaProyek As String
        Get
            Return MsgTitle
        End Get
    End Property
    ' A save needs the company it is written for.
    Private Function RecFlag() As Object
        Return CLSCompny.c_CompId <> 0
    End Function
    Private Sub SendLabelValue(ByVal p1 As Object, ByVal p2 As Object, Optional ByVal p3 As Object = Nothing, Optional ByVal p4 As Object = Nothing)
    End Sub
    ' The table of GetFrom_INC29 that Insert29 writes the boxes into, and its columns: a label's Tag
    ' is the row's TagValue for the year chosen, the box's Tag the row's Id, its value DataInput.
    Private TABEL_DATA As String = "Tbl_27INC"
    Private TABEL_FIELD_AMRUL As String = "TagValue = '"
    Private TABEL_FIELD_DATAINPUT As String = "DataInput"
    Private TABEL_FIELD_TAGVALUE As String = "Id"
    Private ReadOnly Property TABEL_TAGTAMBAHAN As String
        Get
            Return "' AND Fyear = " & FinYear
        End Get
    End Property
    Friend WithEvents TextBox10 As New TextBox
    Friend WithEvents TextBox12 As New TextBox
    Friend WithEvents TextBox15 As New TextBox
    Friend WithEvents TextBox16 As New TextBox
    Friend WithEvents TextBox17 As New TextBox
    Friend WithEvents TextBox20 As New TextBox
    Friend WithEvents TextBox22 As New TextBox
    Friend WithEvents TextBox24 As New TextBox
    Friend WithEvents TextBox25 As New TextBox
    Friend WithEvents TextBox26 As New TextBox
    Private Function TranslateKode(ByVal p1 As Object) As Object
        Return VariableHardCode.TranslateSK(p1)
    End Function
    ' A stored value as the boxes read it. No list of codes is in the code, so a code's text is the
    ' code itself; a month is stored as its number.
    Friend NotInheritable Class VariableHardCode
        ' The value, or Nothing (read as "", 0 or no id) when none is stored.
        Public Shared Function CallCameReplace(ByVal value As Object, ByVal kind As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            Return value
        End Function
        Public Shared Function TranslateSK(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return CStr(value)
        End Function
        Public Shared Function TranslateBulan(ByVal month As Integer) As String
            If month < 1 OrElse month > 12 Then Return ""
            Return MonthName(month)
        End Function
        Public Shared Function TranslateEmiten(ByVal value As Object) As String
            Return TranslateSK(value)
        End Function
        Public Shared Function TranslateDropDown(ByVal value As Object) As String
            Return TranslateSK(value)
        End Function
    End Class
    ' The kinds of value CallCameReplace is asked for: a row id or choice, a date number, a text.
    Friend NotInheritable Class VariableHardCodeCase
        Public Const tambahan As String = "tambahan"
        Public Const tanggal As String = "tanggal"
        Public Const reader As String = "reader"
    End Class
    Friend WithEvents WebCombo1 As New WebControl.WebCombo
    Friend WithEvents WebCombo2 As New WebControl.WebCombo
    Friend WithEvents WebCombo3 As New WebControl.WebCombo
    Friend WithEvents WebCombo4 As New WebControl.WebCombo
    Friend WithEvents WebCombo5 As New WebControl.WebCombo
    Friend WithEvents WebCombo6 As New WebControl.WebCombo
    Friend WithEvents WebCombo7 As New WebControl.WebCombo
    Private _resString As String = "Record saved successfully."
    Friend WithEvents chk_Field26 As New CheckBox
    Friend WithEvents cmb_Country As New ComboBox
    Friend WithEvents cmb_Option1 As New ComboBox
    Friend WithEvents cmb_Option2 As New ComboBox
    Friend WithEvents cmb_State As New ComboBox
    Friend WithEvents cmb_State1 As New ComboBox
    Private ctl_Field8A As Object
    Private ctl_Field8B As Object
    Private ctl_Field8C As Object
    Private ctl_Field9 As Object
    Private dsmsg As Object
    Friend WithEvents lbl_Country As New Label
    Friend WithEvents lbl_District As New Label
    Friend WithEvents lbl_Field1 As New Label
    Friend WithEvents lbl_Field10 As New Label
    Friend WithEvents lbl_Field16 As New Label
    Friend WithEvents lbl_Field18 As New Label
    Friend WithEvents lbl_Field2 As New Label
    Friend WithEvents lbl_Field20 As New Label
    Friend WithEvents lbl_Field22 As New Label
    Friend WithEvents lbl_Field23 As New Label
    Friend WithEvents lbl_Field25 As New Label
    Friend WithEvents lbl_Field26 As New Label
    Friend WithEvents lbl_Field27 As New Label
    Friend WithEvents lbl_Field28 As New Label
    Friend WithEvents lbl_Field3 As New Label
    Friend WithEvents lbl_Field36 As New Label
    Friend WithEvents lbl_Field37 As New Label
    Friend WithEvents lbl_Field39 As New Label
    Friend WithEvents lbl_Field4 As New Label
    Friend WithEvents lbl_Field40 As New Label
    Friend WithEvents lbl_Field41 As New Label
    Friend WithEvents lbl_Field5 As New Label
    Friend WithEvents lbl_Field6 As New Label
    Friend WithEvents lbl_Field7 As New Label
    Friend WithEvents lbl_Field8 As New Label
    Friend WithEvents lbl_Field9 As New Label
    Friend WithEvents lbl_Option1 As New Label
    Friend WithEvents lbl_Option2 As New Label
    Friend WithEvents lbl_State As New Label
    Friend WithEvents lbl_State1 As New Label
    Friend WithEvents lbl_Tehsil As New Label
    Friend WithEvents lbl_Year As New Label
    Private msg001 As Object
    Private Function rts(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function rtt(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Friend WithEvents txt_Field1 As New TextBox
    Friend WithEvents txt_Field10 As New TextBox
    Friend WithEvents txt_Field16 As New TextBox
    Friend WithEvents txt_Field18 As New TextBox
    Friend WithEvents txt_Field2 As New TextBox
    Friend WithEvents txt_Field20 As New TextBox
    Friend WithEvents txt_Field22 As New TextBox
    Friend WithEvents txt_Field23 As New TextBox
    Friend WithEvents txt_Field25 As New TextBox
    Friend WithEvents txt_Field27 As New TextBox
    Friend WithEvents txt_Field28 As New TextBox
    Friend WithEvents txt_Field3 As New TextBox
    Friend WithEvents txt_Field36 As New TextBox
    Friend WithEvents txt_Field37 As New TextBox
    Friend WithEvents txt_Field4 As New TextBox
    Friend WithEvents txt_Field40 As New TextBox
    Friend WithEvents txt_Field41 As New TextBox
    Friend WithEvents txt_Field5 As New TextBox
    Friend WithEvents txt_Field6 As New TextBox
    Friend WithEvents txt_Field7 As New TextBox
    Friend WithEvents txt_phhhhh As New TextBox
End Class
Partial Class FormINC29Nomnation
    Private Delegate Sub dlgMyDataBinding()
End Class
Partial Class FormINC29Nomnation
    Friend WithEvents RadioButton1 As New RadioButton
    Friend WithEvents RadioButton2 As New RadioButton
    Friend WithEvents RadioButton3 As New RadioButton
    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents TextBox11 As New TextBox
    Friend WithEvents TextBox13 As New TextBox
    Friend WithEvents TextBox14 As New TextBox
    Friend WithEvents TextBox18 As New TextBox
    Friend WithEvents TextBox19 As New TextBox
    Friend WithEvents TextBox2 As New TextBox
    Friend WithEvents TextBox21 As New TextBox
    Friend WithEvents TextBox23 As New TextBox
    Friend WithEvents TextBox27 As New TextBox
    Friend WithEvents TextBox28 As New TextBox
    Friend WithEvents TextBox29 As New TextBox
    Friend WithEvents TextBox3 As New TextBox
    Friend WithEvents TextBox30 As New TextBox
    Friend WithEvents TextBox4 As New TextBox
    Friend WithEvents TextBox5 As New TextBox
    Friend WithEvents TextBox6 As New TextBox
    Friend WithEvents TextBox7 As New TextBox
    Friend WithEvents TextBox8 As New TextBox
    Friend WithEvents TextBox9 As New TextBox
End Class
Partial Class FormINC29Nomnation
    ' One set of controls for the user, the save (InsertData) and the load (RefreshData): each label
    ' carries the tag its row is saved under (its own name) and shows it beside the box the user
    ' fills, two a row on a panel; Save and Close below. The designer's other controls, which no save or
    ' load reads, stay off the screen.
    Private Sub PlaceNominationRows()
        Dim boxes() As String = ("TextBox1 TextBox2 TextBox3 TextBox4 TextBox5 TextBox6 TextBox7 RadioButton1 DateTimePicker1 " &
            "TextBox8 WebCombo1 WebCombo2 comboKodePosKantorPusat WebCombo3 WebCombo4 WebCombo5 TextBox9 TextBox10 TextBox11 " &
            "WebCombo6 TextBox12 TextBox13 TextBox14 TextBox15 TextBox16 TextBox17 TextBox18 TextBox19 CheckBox1 TextBox20 " &
            "TextBox21 TextBox22 TextBox23 TextBox24 WebCombo7 TextBox25 TextBox26 TextBox27 TextBox28 TextBox29 TextBox30 " &
            "DateTimePicker2 ControlIsian1 ControlIsian2").Split(" "c)
        Dim page As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Controls.Add(page) : page.BringToFront()
        ' Label8's three choices share one row.
        Dim choices As New Panel
        For i As Integer = 1 To 3
            Dim r As Control = NominationControl("RadioButton" & i)
            r.Name = "RadioButton" & i : r.Text = r.Name : r.SetBounds((i - 1) * 100, 0, 100, 22) : choices.Controls.Add(r)
        Next
        For i As Integer = 0 To boxes.Length - 1
            Dim label As Control = NominationControl("Label" & (i + 1))
            Dim box As Control = If(i = 7, choices, NominationControl(boxes(i)))
            label.Name = "Label" & (i + 1) : label.Tag = label.Name : label.Text = label.Name
            If i <> 7 Then box.Name = boxes(i)
            label.SetBounds(10 + (i Mod 2) * 450, 13 + (i \ 2) * 28, 120, 20) : box.SetBounds(label.Left + 125, label.Top - 3, 300, 22)
            page.Controls.Add(label) : page.Controls.Add(box)
        Next
        ' The month boxes TranslateBulan reads back: a month is stored as its number.
        For Each c As WebControl.WebCombo In {WebCombo6, WebCombo7, ControlIsian2}
            For m As Integer = 1 To 12
                c.Items.Add(MonthName(m)) : c.ItemData.Add(m)
            Next
        Next
        ' A list is saved by its chosen item (ItemData), so none takes typed text.
        For Each c As WebControl.WebCombo In page.Controls.OfType(Of WebControl.WebCombo)()
            c.DropDownStyle = ComboBoxStyle.DropDownList
        Next
        buttonSimpan.Text = "Save" : btn_Clos1se.Text = "Close"
        buttonSimpan.SetBounds(10, 13 + 22 * 28 + 10, 90, 26) : btn_Clos1se.SetBounds(110, buttonSimpan.Top, 90, 26)
        page.Controls.Add(buttonSimpan) : page.Controls.Add(btn_Clos1se)
        ' The worker Load starts is the one whose DoWork (backgrounder_DoWork) binds the saved rows.
        backgrounder = BackgroundWorker1
    End Sub
    Private Function NominationControl(ByVal name As String) As Control
        Return CType(Me.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(Me), Control)
    End Function
End Class
