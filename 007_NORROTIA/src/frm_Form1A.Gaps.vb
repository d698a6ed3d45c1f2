' Members that the pieces of frm_Form1A use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_Form1A
    Friend Sub aBaoTruong(ByVal arg1 As Object, ByVal arg2 As Object, Optional ByVal arg3 As Object = Nothing)
    End Sub
    Friend Sub aBaoTruongChon(ByVal arg1 As Object, ByVal arg2 As Object)
    End Sub
    Friend Sub aBaoVa2Truong(ByVal arg1 As Object, ByVal arg2 As Object, Optional ByVal arg3 As Object = Nothing)
    End Sub
    Friend Sub aBaoVa4Truong(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object, ByVal arg4 As Object, ByVal arg5 As Object)
    End Sub
    Friend Sub aBaoVaTruong(ByVal arg1 As Object, ByVal arg2 As Object, Optional ByVal arg3 As Object = Nothing, Optional ByVal arg4 As Object = Nothing)
    End Sub
    Friend Sub aBaoVaTruongKhac(ByVal arg1 As Object, ByVal arg2 As Object, Optional ByVal arg3 As Object = Nothing)
    End Sub
    Friend Sub aBaoVaTruongPhu(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object)
    End Sub
    Friend Const actcambiarioalper As String = ""
    Friend ActivVha As Object
    ' Shows the saved filing: its header comes back into the controls the save reads, it keeps its
    ' form type, and it becomes the record the next save updates.
    Friend Sub Afficher_Form1A_NonBloquant(ByVal arg1 As Object)
        ' Val reads the number at the start of the argument's text, so "12" gives 12 and a
        ' non-numeric text gives 0. CInt then rounds any fraction to a whole ID.
        Dim id As Integer = CInt(Val(arg1))
        ' An ID of 0 or less means there is no saved filing to show, so the controls keep whatever
        ' they already hold. A new form opened with no chosen record takes this path.
        If id <= 0 Then Exit Sub
        ' The main rows are fetched for the whole company and narrowed to the one filing below. A
        ' company code that finds nothing yields no table or no row, and both cases end the load
        ' quietly.
        Dim ds As DataSet = New W23ACBLL.Form1A_BLL().GetDataMain(ws_Company_Change_Code)
        ' DataTableCollection returns Nothing for a table name it does not hold, so this guards
        ' the Select on the next line.
        If ds.Tables("tblForm1A") Is Nothing Then Exit Sub
        ' Because id is an Integer, the filter text is always a plain number, such as "ID = 12".
        Dim rows() As DataRow = ds.Tables("tblForm1A").Select("ID = " & id)
        ' With no matching row, nothing changes: neither the header fields nor the record the next
        ' save updates.
        If rows.Length = 0 Then Exit Sub
        ' FormType is set before the detail query at 92, because that query is made by company,
        ' form type and ID together.
        FormType = fn_IsNull(rows(0)("FrmType"))
        ' txtField17A and txtField33 take their header values here. They are fields 17 and 45 of
        ' the detail list below, so a detail row at that position overwrites these values.
        txtField17A.Text = fn_IsNull(rows(0)("DataInput1"))
        txtField33.Text = fn_IsNull(rows(0)("DataInput2"))
        ' Date.MinValue counts as no date: the picker is unticked, and its Value is left as it
        ' was.
        Dim d As Date = WebControlCS.UtilHelper.NumberToDate(fn_IsNull(rows(0)("DataInput3")))
        dtpField01.Checked = (d <> Date.MinValue)
        If dtpField01.Checked Then dtpField01.Value = d
        ' The filing becomes the working record before its details are read. A missing detail
        ' table at 93 therefore still leaves this ID as the one the next save updates.
        fn_Update_Saved_ID(id)
        ' Its detail rows were saved in the order FillForm1AData stages the fields: each field gets
        ' back its row's ID as its Tag (so the next save updates that row) and its text or tick.
        Dim fields() As Control = {dtpField01, rdoField02Yes, inpField03, drpChargeInMCA_Activeinall, rdoGSMExemption_Notified,
            cmbField06, cmbField07, cmbField08, inpField09, txtField10, txtField11, rdoField12, rdoField13, rdoField14, rdoField15,
            rdoField16A, txtField17A, txtField17B, txtField17C, txtField18A, txtField18B, txtField18C, txtField19A, txtField19B,
            txtField19C, txtField20A, txtField20B, txtField20C, txtField21A, txtField21B, txtField21C, txtField22A, txtField22B,
            txtField22C, rdoField23, cmbField24, rdoField25, rdoField26, rdoField27Yes, txtField28, txtField29, txtField30,
            txtField31, txtField32, txtField33, rdoField34, rdoField35, rdoField36, rdoField37, rdoField38, rdoField39, rdoField40,
            cmbField41, inpField42}
        ' Details are looked up by the same company, the FormType just read, and the filing's ID.
        Dim details As DataTable = New W23ACBLL.Form1A_BLL().GetData_Form1A(ws_Company_Change_Code, FormType, id).Tables("Form1A")
        If details Is Nothing Then Exit Sub
        ' An empty filter with sort "ID" returns every detail row in ascending ID order. The Nth
        ' row is then paired with the Nth of the 54 controls in fields, so the order of that array
        ' must match the order the save writes them.
        Dim saved() As DataRow = details.Select("", "ID")
        ' Each control's raw saved text is kept here so the second pass can reread it for the
        ' partner radios and status radios.
        Dim values As New Dictionary(Of Control, String)
        ' Math.Min stops at the shorter list. If only 10 rows were saved, only the first 10
        ' controls are filled and the rest keep their contents; rows beyond the 54th are ignored.
        For i As Integer = 0 To Math.Min(fields.Length, saved.Length) - 1
            ' The detail row's ID becomes the control's Tag. For example, the first row (lowest
            ' ID, say 501) tags dtpField01 with 501.
            fields(i).Tag = saved(i)("ID")
            ' A DBNull or missing DataInput becomes "", so a control is never given a null text.
            Dim value As String = fn_IsNull(saved(i)("DataInput"))
            values(fields(i)) = value
            ' Only text boxes, combo boxes and radio buttons show their value here. Any other
            ' control, such as the date picker dtpField01, only gets its Tag, since its date comes
            ' from the header at 79.
            If TypeOf fields(i) Is TextBox OrElse TypeOf fields(i) Is ComboBox Then
                fields(i).Text = value
            ElseIf TypeOf fields(i) Is RadioButton Then
                ' Only the exact texts "1" and "YES" tick a radio; "Yes", "0" and "" all untick
                ' it.
                CType(fields(i), RadioButton).Checked = (value = "1" OrElse value = "YES")
            End If
        Next
        ' The second radio of a pair, and the status radios saved by their text, come back too.
        For Each pair As RadioButton() In {New RadioButton() {rdoField02Yes, rdoField02No}, New RadioButton() {rdoField16A, rdoField16B}, New RadioButton() {rdoField27Yes, rdoField27No}}
            ' The partner radio is ticked only for an explicit "0" or "NO". An empty or other
            ' value ticks neither member of the pair.
            If values.ContainsKey(pair(0)) AndAlso (values(pair(0)) = "0" OrElse values(pair(0)) = "NO") Then pair(1).Checked = True
        Next
        ' The first of the four charge radios holds the status as text. The four comparisons that
        ' follow are exact and case-sensitive, so at most one radio is ticked, and any unknown
        ' text unticks all four.
        If values.ContainsKey(drpChargeInMCA_Activeinall) Then
            drpChargeInMCA_Activeinall.Checked = (values(drpChargeInMCA_Activeinall) = "Active in all")
            drpChargeInMCA_Partiallysatisfied.Checked = (values(drpChargeInMCA_Activeinall) = "Partially satisfied")
            drpChargeInMCA_Memorandumofsatisfactiononly.Checked = (values(drpChargeInMCA_Activeinall) = "Memorandum of satisfaction only")
            drpChargeInMCA_Fullysatisfied.Checked = (values(drpChargeInMCA_Activeinall) = "Fully Satisfied")
        End If
        If values.ContainsKey(rdoGSMExemption_Notified) Then
            ' StartsWith lets the two notified states match saved text that continues past these
            ' words. The third state needs the whole text to match.
            rdoGSMExemption_Notified.Checked = values(rdoGSMExemption_Notified).StartsWith("Stock Exchange has been notified")
            rdoGSMExemption_NotNotified.Checked = values(rdoGSMExemption_Notified).StartsWith("SE not notified")
            rdoGSMExemption_NoInformation.Checked = (values(rdoGSMExemption_Notified) = "No information available")
        End If
    End Sub
    ' The designer gives the form's controls no place, and most fields the save reads (FillForm1AData)
    ' are made here without one: each row of fields is set beside its label, in the save's order,
    ' under the Save (a box shown as a button, so each press saves), Submit, Generate XML and Close
    ' buttons; the promoter and director lists the save reads, and the check before Submit's save, last;
    ' all on the page of the form's tab control.
    Private Sub PlaceFields(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Each inner array is one screen row. The button row comes first, then each label with its
        ' inputs in the save's order, and finally the promoter list, the director list with its
        ' button, and the two controls used by the check before Submit.
        Dim rows As Control()() = {New Control() {chk_Save_Form1A, btn_Submit_XBRL, btnGenerateXML, btn_Close}, New Control() {lblField01, dtpField01},
            New Control() {lblField02, rdoField02Yes, rdoField02No}, New Control() {lblField03, inpField03},
            New Control() {lblChargeInMCA, drpChargeInMCA_Activeinall, drpChargeInMCA_Partiallysatisfied, drpChargeInMCA_Memorandumofsatisfactiononly, drpChargeInMCA_Fullysatisfied},
            New Control() {lblGSMExemption, rdoGSMExemption_Notified, rdoGSMExemption_NotNotified, rdoGSMExemption_NoInformation},
            New Control() {lblField06, cmbField06}, New Control() {lblField07, cmbField07}, New Control() {lblField08, cmbField08},
            New Control() {lblField09, inpField09}, New Control() {lblField10, txtField10}, New Control() {lblField11, txtField11},
            New Control() {lblField12, rdoField12}, New Control() {lblField13, rdoField13}, New Control() {lblField14, rdoField14},
            New Control() {lblField15, rdoField15}, New Control() {lblField16, rdoField16A, rdoField16B},
            New Control() {lblField17, txtField17A, txtField17B, txtField17C}, New Control() {lblField18, txtField18A, txtField18B, txtField18C},
            New Control() {lblField19, txtField19A, txtField19B, txtField19C}, New Control() {lblField20, txtField20A, txtField20B, txtField20C},
            New Control() {lblField21, txtField21A, txtField21B, txtField21C}, New Control() {lblField22, txtField22A, txtField22B, txtField22C},
            New Control() {lblField23, rdoField23}, New Control() {lblField24, cmbField24}, New Control() {lblField25, rdoField25},
            New Control() {lblField26, rdoField26}, New Control() {lblField27, rdoField27Yes, rdoField27No},
            New Control() {lblField28, txtField28}, New Control() {lblField29, txtField29}, New Control() {lblField30, txtField30},
            New Control() {lblField31, txtField31}, New Control() {lblField32, txtField32}, New Control() {lblField33, txtField33},
            New Control() {lblField34, rdoField34}, New Control() {lblField35, rdoField35}, New Control() {lblField36, rdoField36},
            New Control() {lblField37, rdoField37}, New Control() {lblField38, rdoField38}, New Control() {lblField39, rdoField39},
            New Control() {lblField40, rdoField40}, New Control() {lblField41, cmbField41}, New Control() {lblField42, inpField42},
            New Control() {dgPrommember}, New Control() {dgDirMaster, btnDirectors}, New Control() {rb_State_Proposed, lstv_Statn_Promotr_registred}}
        ' A check box with button appearance is drawn pressed while it is checked.
        chk_Save_Form1A.Appearance = Appearance.Button
        ' The rows are placed before the page move at 154, which reads the form's Controls as
        ' PlaceRows leaves them.
        WebUtil.PlaceRows(Me, rows)
        ' Each answer is saved (and its XML finds it) under its label's name, the label's Tag.
        For Each row As Control() In rows
            ' Only rows that start with a label are touched, so the button row and the three list
            ' rows are skipped. A label whose Tag is already set keeps it; otherwise its Name
            ' becomes its Tag.
            If TypeOf row(0) Is Label AndAlso row(0).Tag Is Nothing Then row(0).Tag = row(0).Name
        Next
        Dim page As New TabPage With {.Text = "Form 1A"}
        ' Adding the form's first control to the page takes it off the form itself, since a
        ' control has only one parent.
        page.Controls.Add(Controls(0))
        Form1ATabControl.TabPages.Add(page)
        ' Fill docking and BringToFront make the tab control cover the whole form and sit above
        ' the form's other controls.
        Form1ATabControl.Dock = DockStyle.Fill
        Form1ATabControl.BringToFront()
        ' A filing opened from the chooser comes back into the form once each row holds its own choices.
        Afficher_Form1A_NonBloquant(IdForm1A)
    End Sub
    ''' <summary>
    ''' Nothing and DBNull both give defaultValue, which is "" unless the caller passes another
    ''' value. Any other value comes back as it is, with its type unchanged.
    ''' </summary>
    Friend Function aGiaTri(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
    Friend Const anivcliente2 As String = ""
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property ApplicationTitle As String
        Get
            ' ApplicationTitle and WC_Confirmation both return M_APP_NAME, so every caption built
            ' from either one is the same.
            Return M_APP_NAME
        End Get
    End Property
    Friend Sub aTruong_btl_1()
    End Sub
    Friend WithEvents btn_Address_to_reg_office As New Button
    Friend Sub Btn_recuperer_Click()
    End Sub
    Friend calculo As Object
    Friend Const cambiarioalper As String = ""
    Friend WithEvents CB_afectada As New ComboBox
    Friend WithEvents CB_concentrar As New ComboBox
    Friend WithEvents CB_municipal As New ComboBox
    Friend WithEvents ch_dont_state_Address As New CheckBox
    Friend Sub Chkan_CheckedChanged()
    End Sub
    Friend NotInheritable Class classGlobal
        Public Const gstrApplicationName As String = ""
    End Class
    Friend NotInheritable Class classroutines
        Public Shared Function gfocustext(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend WithEvents cmbField06 As New WebControl.WebCombo
    Friend WithEvents cmbField07 As New WebControl.WebCombo
    Friend WithEvents cmbField08 As New WebControl.WebCombo
    Friend WithEvents cmbField24 As New WebControl.WebCombo
    Friend Const conf_inf_dev As String = ""
    Friend Const conf_inf_nomb As String = ""
    Friend Const conf_inf_nomb_ec As String = ""
    Friend Const conf_inf_nomb_pl As String = ""
    Friend Const conf_inf_nomb_pr_2 As String = ""
    Friend Const conf_inf_noobl As String = ""
    Friend Const cPR120 As String = ""
    Friend Const cPR144 As String = ""
    Friend Const cPR185 As String = ""
    Friend Const cPR4510 As String = ""
    Friend Const cPR4860 As String = ""
    Friend Const cPR50 As String = ""
    Friend Const cPR500 As String = ""
    Friend cTAB4 As Object
    Friend Const Discapacidad As String = ""
    ''' <summary>
    ''' The date picker is the first control the load pairs with a detail row, but its shown date is
    ''' taken from the header's DataInput3.
    ''' </summary>
    Friend WithEvents dtpField01 As New DateTimePicker
    Friend Const entidadfinanciera As String = ""
    Friend NotInheritable Class env
        Public Const aCommand As String = ""
    End Class
    ' After a save the fields carry the IDs of the rows just written, so the next save updates them.
    Friend Sub fn_After_Save()
        ' ri_Inserted_ID is passed through the same load as an opened filing. An ID of 0 or less
        ' reloads nothing, and the fields keep the Tags they had before the save.
        Afficher_Form1A_NonBloquant(ri_Inserted_ID)
    End Sub
    ''' <summary>
    ''' fn_IsNull has the same rule as aGiaTri: Nothing or DBNull gives the default, and anything
    ''' else is returned unchanged. The load relies on it for every column it reads.
    ''' </summary>
    Friend Function fn_IsNull(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
    Friend Sub fn_Set_Address_Details()
    End Sub
    ' The form's fields go to the business object Insert sends (FillForm1AData stages them on
    ' objForm1A_BLL), for the year chosen.
    Friend Sub fn_Set_Form1A_Details()
        ' The business object and the year are set first because FillForm1AData stages the fields
        ' onto objForm1A_BLL for that year. Calling FillForm1AData before these two lines would
        ' stage onto whatever they held before.
        objForm1A_BLL = aobjDataLayer
        finYear = Global.NORROTIA.FinYear
        FillForm1AData()
    End Sub
    ' The promoter rows and the ticked directors go to the same business object (Promoter, Directors).
    Friend Sub fn_Set_Promoter_Details()
        ' Each call starts from a new, empty arrForm1A before Promoter and then Directors run, in
        ' that order.
        arrForm1A = New ArrayList
        Promoter()
        Directors()
    End Sub
    ' The record just saved becomes the one the form works on, so the next save updates it and
    ' Generate XML writes it.
    Friend Sub fn_Update_Saved_ID(ByVal arg1 As Object)
        ' CInt turns Nothing into 0 and throws InvalidCastException for text that is not a number.
        ' All three fields get the same ID, so the next save, Generate XML and the working
        ' transaction all refer to one record.
        gvar_TransactionID = CInt(arg1)
        MasterID = CInt(arg1)
        intActionR = CInt(arg1)
    End Sub
    ' The form's check before a save.
    Friend Function fn_Validate() As Boolean
        ' fn_check_No_Director_Add_State's answer is the whole check: True lets the save go on.
        Return fn_check_No_Director_Add_State()
    End Function
    Friend WithEvents gb_Address_New As New GroupBox
    Friend gblnMakerChecker As Object
    Friend WithEvents groupBox8 As New GroupBox
    Friend WithEvents grp_reg_office_detail As New GroupBox
    Friend Const gstrCINFCRN As String = ""
    ''' <summary>
    ''' IdForm1A is read once at Load through Afficher_Form1A_NonBloquant, so it must be set before
    ''' the form loads. A value that Val turns into 0 or less opens the form empty.
    ''' </summary>
    Friend IdForm1A As Object
    Friend WithEvents inpField03 As New TextBox
    Friend WithEvents inpField09 As New TextBox
    Friend WithEvents inpField42 As New TextBox
    Friend WithEvents lblChargeInMCA As New Label
    Friend WithEvents lblField01 As New Label
    Friend WithEvents lblField02 As New Label
    Friend WithEvents lblField03 As New Label
    Friend WithEvents lblField06 As New Label
    Friend WithEvents lblField07 As New Label
    Friend WithEvents lblField08 As New Label
    Friend WithEvents lblField09 As New Label
    Friend WithEvents lblField10 As New Label
    Friend WithEvents lblField11 As New Label
    Friend WithEvents lblField12 As New Label
    Friend WithEvents lblField13 As New Label
    Friend WithEvents lblField14 As New Label
    Friend WithEvents lblField15 As New Label
    Friend WithEvents lblField16 As New Label
    Friend WithEvents lblField17 As New Label
    Friend WithEvents lblField18 As New Label
    Friend WithEvents lblField19 As New Label
    Friend WithEvents lblField20 As New Label
    Friend WithEvents lblField21 As New Label
    Friend WithEvents lblField22 As New Label
    Friend WithEvents lblField23 As New Label
    Friend WithEvents lblField24 As New Label
    Friend WithEvents lblField25 As New Label
    Friend WithEvents lblField26 As New Label
    Friend WithEvents lblField27 As New Label
    Friend WithEvents lblField28 As New Label
    Friend WithEvents lblField29 As New Label
    Friend WithEvents lblField30 As New Label
    Friend WithEvents lblField31 As New Label
    Friend WithEvents lblField32 As New Label
    Friend WithEvents lblField33 As New Label
    Friend WithEvents lblField34 As New Label
    Friend WithEvents lblField35 As New Label
    Friend WithEvents lblField36 As New Label
    Friend WithEvents lblField37 As New Label
    Friend WithEvents lblField38 As New Label
    Friend WithEvents lblField39 As New Label
    Friend WithEvents lblField40 As New Label
    Friend WithEvents lblField41 As New Label
    Friend WithEvents lblField42 As New Label
    Friend WithEvents lblGSMExemption As New Label
    Friend Const msgaddress As String = ""
    Friend Function Obtener_DatosxReferencia(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object) As Object
        Return Nothing
    End Function
    Friend Const Quisdatos As String = ""
    Friend WithEvents rad__tamuytaiduong_c As New RadioButton
    Friend WithEvents rad_baocaoketqua_c As New RadioButton
    Friend WithEvents rad_chuyengiao_c_truong As New RadioButton
    Friend WithEvents rad_cptiencongtrinh_c As New RadioButton
    Friend WithEvents rad_dacuatoichuc_m As New RadioButton
    Friend WithEvents rad_dieugiaotra_c_truong As New RadioButton
    Friend WithEvents rad_doichieu_soketoan As New RadioButton
    Friend WithEvents rad_hdddnochi_c As New RadioButton
    Friend WithEvents rad_hdmddttt_c As New RadioButton
    Friend WithEvents rad_ktgiatriuoctinh_khinoduoc_c As New RadioButton
    Friend WithEvents rad_nguoiphutrach_c_Truong As New RadioButton
    Friend WithEvents rad_phanhuakhach_c As New RadioButton
    Friend WithEvents rad_PhatHanhCo_c As New RadioButton
    Friend WithEvents rad_TraCoTuc_c As New RadioButton
    Friend WithEvents rad_UyQuyenPhatHanhCo_c As New RadioButton
    Friend WithEvents RB_igual_afectada As New RadioButton
    Friend WithEvents rb_State_Proposed As New RadioButton
    Friend WithEvents rdoField02No As New RadioButton
    Friend WithEvents rdoField02Yes As New RadioButton
    Friend WithEvents rdoField12 As New RadioButton
    Friend WithEvents rdoField13 As New RadioButton
    Friend WithEvents rdoField14 As New RadioButton
    Friend WithEvents rdoField15 As New RadioButton
    Friend WithEvents rdoField16A As New RadioButton
    Friend WithEvents rdoField16B As New RadioButton
    Friend WithEvents rdoField23 As New RadioButton
    Friend WithEvents rdoField25 As New RadioButton
    Friend WithEvents rdoField26 As New RadioButton
    Friend WithEvents rdoField27No As New RadioButton
    Friend WithEvents rdoField27Yes As New RadioButton
    Friend WithEvents rdoField35 As New RadioButton
    Friend WithEvents rdoField36 As New RadioButton
    Friend WithEvents rdoField37 As New RadioButton
    Friend WithEvents rdoField38 As New RadioButton
    Friend WithEvents rdoField39 As New RadioButton
    Friend WithEvents rdoField40 As New RadioButton
    Friend WithEvents rdoGSMExemption_NoInformation As New RadioButton
    Friend WithEvents rdoGSMExemption_Notified As New RadioButton
    Friend WithEvents rdoGSMExemption_NotNotified As New RadioButton
    ''' <summary>
    ''' Every character that Char.IsControl reports is dropped, and all other characters keep their
    ''' order. For example, "ab" + CR + LF + "c" gives "abc", and Nothing or DBNull gives "".
    ''' </summary>
    Friend Function RemoveNonPrintable(ByVal text As Object) As String
        If text Is Nothing OrElse IsDBNull(text) Then Return ""
        Return New String(CStr(text).Where(Function(ch) Not Char.IsControl(ch)).ToArray())
    End Function
    Friend Sub Remplire_CodeComp()
    End Sub
    Friend Sub Remplire_Informations()
    End Sub
    Friend Sub Remplire_Lst_Option()
    End Sub
    Friend Sub Remplire_Type_Bloquant()
    End Sub
    Friend Sub Remplire_Type_NonBloquant()
    End Sub
    Friend respuesta As Object
    ' The tab control the check before Submit's save turns to: the form's own, whose page holds the rows.
    Friend ReadOnly Property tabctrl_Appointment As TabControl
        Get
            ' This returns the same tab control that PlaceFields fills and docks, so the check
            ' before Submit works on the page that holds the rows.
            Return Form1ATabControl
        End Get
    End Property
    Friend Const tnBranch As String = ""
    Friend Const tnComp As String = ""
    Friend Const tnMainTable As String = ""
    Friend WithEvents txt_cptiencongtrinh As New TextBox
    Friend WithEvents txt_danhsach1co_0ido_c As New TextBox
    Friend WithEvents txt_ISO_country As New TextBox
    Friend WithEvents txt_phanhuanoikoquang_c As New TextBox
    Friend WithEvents txt_sodong As New TextBox
    Friend WithEvents txt_tennguoiphathanh As New TextBox
    Friend WithEvents txt_traochole_c As New TextBox
    Friend WithEvents txtBaoCaoTheoLoaiHinh As New TextBox
    Friend WithEvents txtDoiTuongLamDichVuKoToan As New TextBox
    Friend WithEvents txtDoiTuongLapBaoCao As New TextBox
    Friend WithEvents txtDoiTuongQuanLy As New TextBox
    Friend WithEvents txtEmailLHC As New TextBox
    Friend WithEvents txtFaxLHC As New TextBox
    Friend WithEvents txtField10 As New TextBox
    Friend WithEvents txtField11 As New TextBox
    Friend WithEvents txtField17A As New TextBox
    Friend WithEvents txtField17B As New TextBox
    Friend WithEvents txtField17C As New TextBox
    Friend WithEvents txtField18A As New TextBox
    Friend WithEvents txtField18B As New TextBox
    Friend WithEvents txtField18C As New TextBox
    Friend WithEvents txtField19A As New TextBox
    Friend WithEvents txtField19B As New TextBox
    Friend WithEvents txtField19C As New TextBox
    Friend WithEvents txtField20A As New TextBox
    Friend WithEvents txtField20B As New TextBox
    Friend WithEvents txtField20C As New TextBox
    Friend WithEvents txtField21A As New TextBox
    Friend WithEvents txtField21B As New TextBox
    Friend WithEvents txtField21C As New TextBox
    Friend WithEvents txtField22A As New TextBox
    Friend WithEvents txtField22B As New TextBox
    Friend WithEvents txtField22C As New TextBox
    Friend WithEvents txtField28 As New TextBox
    Friend WithEvents txtField29 As New TextBox
    Friend WithEvents txtField30 As New TextBox
    Friend WithEvents txtField31 As New TextBox
    Friend WithEvents txtField32 As New TextBox
    Friend WithEvents txtField33 As New TextBox
    Friend WithEvents txtGiaDauGia As New TextBox
    Friend WithEvents txtGiaTriTaiSanVe As New TextBox
    Friend WithEvents txtHangKiemToan As New TextBox
    Friend WithEvents txtHoatDongNgana As New TextBox
    Friend WithEvents txtKieuCongTy As New TextBox
    Friend WithEvents txtLanhVucHoatDong As New TextBox
    Friend WithEvents txtLoaiCoDongPhatHanh As New TextBox
    Friend WithEvents txtMaCoPhieuBiTamNgung As New TextBox
    Friend WithEvents txtMaCopPhieu As New TextBox
    Friend WithEvents txtNganHangDangGiaoDich As New TextBox
    Friend WithEvents txtNgayCapThanhLapHD As New TextBox
    Friend WithEvents txtNgayCuoiKyTaiChinh As New TextBox
    Friend WithEvents txtNgayDauKyTaiChinh As New TextBox
    Friend WithEvents txtNgayGiaoDichTrongKy As New TextBox
    Friend WithEvents txtNguoiCapThanhLapHD As New TextBox
    Friend WithEvents txtNoiDangKyKinhDoanh As New TextBox
    Friend WithEvents txtNopThueTNDN As New TextBox
    Friend WithEvents txtPhanKhuc As New TextBox
    Friend WithEvents txtPhuongPhapLapBCLCTT As New TextBox
    Friend WithEvents txtSDTLHC As New TextBox
    Friend WithEvents txtSoCoPhieuBiTamNgung As New TextBox
    Friend WithEvents txtSoCoPhongThuHoi As New TextBox
    Friend WithEvents txtSoCPUuDaiBiTamNgung As New TextBox
    Friend WithEvents txtSoGiayPhepThanhLapHD As New TextBox
    Friend WithEvents txtSoKetNgoaiBang As New TextBox
    Friend WithEvents txtSoKetTrongBang As New TextBox
    Friend WithEvents txtTenCopPhieu As New TextBox
    Friend WithEvents txtTenCuaThanhVien As New TextBox
    Friend WithEvents txtTheLoaiHoatDong As New TextBox
    Friend WithEvents txtWebsiteLHC As New TextBox
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property WC_Confirmation As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend NotInheritable Class WebAIRBL
        Public Const ApplicationNAme As String = ""
    End Class
    ' The company the form is saved for and read from: the company worked on.
    Friend ReadOnly Property ws_Company_Change_Code As Integer
        Get
            ' Both the header lookup at 72 and the detail lookup at 92 use this code, so a filing
            ' is only found under the company that CLSCompny.c_CompId gives.
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend Function ws_ROC_Code() As Object
        Return Nothing
    End Function
    Private Delegate Sub LoadDelegate()
End Class
