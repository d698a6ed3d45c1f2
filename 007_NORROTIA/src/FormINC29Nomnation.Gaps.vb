' Members that the pieces of FormINC29Nomnation use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class FormINC29Nomnation
    Private Sub AddHandler_KeyPress(ByVal p1 As Object)
    End Sub
    Private Sub CalculateData()
    End Sub
    Private Function CallCameReplace(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Nothing
    End Function
    Private CheckBox1 As Object
    Private Function CheckKarakterEnter(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private ControlIsian1 As Object
    Private ControlIsian2 As Object
    Private Function ConvertHi2Unicode(ByVal p1 As Object, ByVal p2 As Object) As Object
        Return Nothing
    End Function
    Private CurrentPeriod As Object
    Private DateTimePicker1 As Object
    Private DateTimePicker2 As Object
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
    Private Sub InsertData()
    End Sub
    Private Sub IsiKotaKantorPusat(ByVal p1 As Object)
    End Sub
    Private Label11 As Object
    Private Label12 As Object
    Private Label16 As Object
    Private Label17 As Object
    Private Label18 As Object
    Private Label19 As Object
    Private Label20 As Object
    Private Label21 As Object
    Private Label22 As Object
    Private Label23 As Object
    Private Label24 As Object
    Private Label25 As Object
    Private Label26 As Object
    Private Label27 As Object
    Private Label28 As Object
    Private Label29 As Object
    Private Label30 As Object
    Private Label31 As Object
    Private Label32 As Object
    Private Label33 As Object
    Private Label34 As Object
    Private Label35 As Object
    Private Label36 As Object
    Private Label37 As Object
    Private Label38 As Object
    Private Label39 As Object
    Private Label40 As Object
    Private Label41 As Object
    Private Label42 As Object
    Private Label43 As Object
    Private Label44 As Object
    Private Sub MyDataBinding()
    End Sub
    Private NamaProyek As Object
    Private Function RecFlag() As Object
        Return Nothing
    End Function
    Private Sub SendLabelValue(ByVal p1 As Object, ByVal p2 As Object, Optional ByVal p3 As Object = Nothing, Optional ByVal p4 As Object = Nothing)
    End Sub
    ' A table name the code hides: a plain stand-in holding "".
    Private TABEL_DATA As String = ""
    Private TABEL_FIELD_AMRUL As Object
    Private TABEL_FIELD_DATAINPUT As Object
    Private TABEL_FIELD_TAGVALUE As Object
    Private TABEL_TAGTAMBAHAN As Object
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
        Return Nothing
    End Function
    Friend NotInheritable Class VariableHardCode
        Public Shared Function CallCameReplace(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function TranslateSK(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function TranslateBulan(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function TranslateEmiten(ParamArray args() As Object) As Object
            Return Nothing
        End Function
        Public Shared Function TranslateDropDown(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Friend NotInheritable Class VariableHardCodeCase
        Public Shared tambahan As Object
        Public Shared tanggal As Object
        Public Shared reader As Object
    End Class
    Private WebCombo1 As Object
    Private WebCombo2 As Object
    Private WebCombo3 As Object
    Private WebCombo4 As Object
    Private WebCombo5 As Object
    Private WebCombo6 As Object
    Private WebCombo7 As Object
    Private _resString As Object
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
