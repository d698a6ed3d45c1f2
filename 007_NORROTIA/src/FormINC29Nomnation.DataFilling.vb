Imports W23ACBLL
Partial Public Class FormINC29Nomnation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created just before each data call and set back to Nothing afterwards, so no business-layer
    ''' object outlives a single fetch.
    ''' </summary>
    Dim objfrombll As W23ACBLL.FormNoINC_BLL
    ''' <summary>
    ''' Receives the saved INC29 record for the logged-in user from FillMaster; FillFormValues runs
    ''' after it in Filldata.
    ''' </summary>
    Dim _resultSet As DataSet
    Dim objbll As W23ACBLL.XmlStructureMas_BLL
    ''' <summary>
    ''' District structure loaded at form load; FillTahasil reads its SRO table to build the
    ''' sub-district list for one district code.
    ''' </summary>
    Dim mDSXMLStructure As DataSet
    ''' <summary>
    ''' Master data for the logged-in user; FillDisitrictcmb reads its District table, so it must be
    ''' filled before FillAllCombo runs.
    ''' </summary>
    Dim _resultSetMasverion As DataSet

    ''' <summary>
    ''' Passes the whole form to AddHandler_KeyPress so that key handling is attached from the form
    ''' down.
    ''' </summary>
    Public Sub Sendoption()
        Call AddHandler_KeyPress(Me)
    End Sub
    ''' <summary>
    ''' The district structure is loaded synchronously on the UI thread before the background worker
    ''' starts, so mDSXMLStructure already exists by the time work begins.
    ''' </summary>
    Private Sub FormINC23ACnomination_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Call FillDropDistrict()
        Me.BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub btn_Clos1se_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clos1se.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Master data is fetched first because FillAllCombo builds the district list from
    ''' _resultSetMasverion. The saved record is fetched into _resultSet before FillFormValues,
    ''' after every list is filled.
    ''' </summary>
    Private Sub Filldata()
        FillMasterdata()
        FillAllCombo()
        FillMaster()
        FillFormValues()
    End Sub
    ''' <summary>
    ''' The same helpers fill several combos: one state helper for three controls and one option
    ''' helper for two. FillDefaultValues runs last, after the lists it may select from exist.
    ''' </summary>
    Private Sub FillAllCombo()
        FillDisitrictcmb()
        FillCountryCombo(cmb_Country)
        FillScale()
        FillStateCombo(cmb_State)
        FillStateCombo(cmb_State1)
        FillStateCombo(cmb_Statae12)
        FillOptionCombo(cmb_Option1)
        FillOptionCombo(cmb_Option2)
        FillRemainingCombos()
        FillDefaultValues()
    End Sub
    Private Sub FillMaster()

        objfrombll = New W23ACBLL.FormNoINC_BLL
        ' The record is looked up by the login name held on FormMDI.
        _resultSet = objfrombll.GetFrom_INC29(FormMDI.objLoginName)
        ' Only the business object is released; the returned DataSet stays in _resultSet.
        objfrombll = Nothing
    End Sub
    Private Sub FillMasterdata()
        objfrombll = New W23ACBLL.FormNoINC_BLL
        _resultSetMasverion = objfrombll.GetMasterdata(FormMDI.objLoginName)
        objfrombll = Nothing

    End Sub

    '--------------------Distric Combo---------------------------------------------------
    Private Sub FillDropDistrict()
        objbll = New W23ACBLL.XmlStructureMas_BLL
        mDSXMLStructure = objbll.GetData_Form18_District()
        objbll = Nothing
    End Sub
    ''' <summary>
    ''' Items and ItemData are cleared together so that index i of the display list always matches
    ''' index i of the codes. If the dataset or its SRO table is missing, the combo stays empty.
    ''' </summary>
    Private Sub FillTahasil(ByVal Statcode As String)
        Me.cmb_tehsil.Items.Clear()
        Me.cmb_tehsil.ItemData.Clear()
        If mDSXMLStructure IsNot Nothing Then
            If mDSXMLStructure.Tables("SRO") IsNot Nothing Then
                Dim dr As DataRow
                ' Keeps only the SRO rows whose DoCode equals the given code; for example,
                ' Statcode "12" builds the filter DoCode='12'.
                For Each dr In mDSXMLStructure.Tables("SRO").Select("DoCode='" & Statcode & "'")
                    ' The SROE column supplies the display text and SROCode supplies the stored
                    ' value at the same index.
                    Dim indx As Integer = Me.cmb_tehsil.Items.Add(ConvertHi2Unicode(dr("SROE"), ""))
                    Me.cmb_tehsil.ItemData.Add(ConvertHi2Unicode(dr("SROCode"), ""))
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each district's display name comes from FormatDistrictName, given DoEO and then DoE twice.
    ''' The result is uppercased with locale 1033 (en-US), and DoCode is stored at the matching
    ''' ItemData index.
    ''' </summary>
    Private Sub FillDisitrictcmb()
        Me.cmb_VitrciudtT.Items.Clear()
        Me.cmb_VitrciudtT.ItemData.Clear()
        Dim dr As DataRow
        If _resultSetMasverion IsNot Nothing Then
            If _resultSetMasverion.Tables("District") IsNot Nothing Then
                For Each dr In _resultSetMasverion.Tables("District").Rows
                    Me.cmb_VitrciudtT.Items.Add(StrConv(FormatDistrictName(CStr(ConvertHi2Unicode(dr("DoEO"), "")), CStr(ConvertHi2Unicode(dr("DoE"), "")), CStr(ConvertHi2Unicode(dr("DoE"), ""))), VbStrConv.Uppercase, 1033))
                    Me.cmb_VitrciudtT.ItemData.Add(ConvertHi2Unicode(dr("DoCode"), ""))
                Next
            End If
            ' Selects the first district when the District table produced at least one row.
            If Me.cmb_VitrciudtT.Items.Count > 0 Then
                Me.cmb_VitrciudtT.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each display entry is added together with its stored value, keeping the two lists
    ''' index-aligned. The first entry is a placeholder whose stored value is "33".
    ''' </summary>
    Private Sub FillScale()
        Me.cmb_Year.Items.Clear()
        Me.cmb_Year.ItemData.Clear()
        Dim fitem As Integer = Me.cmb_Year.Items.Add("-----पर्याय निवडा-----")
        Dim flitem As Integer = Me.cmb_Year.ItemData.Add("33")
        Dim fssitem As Integer = Me.cmb_Year.Items.Add("शेती")
        Me.cmb_Year.ItemData.Add("शेती")
        Dim fussitem As Integer = Me.cmb_Year.Items.Add("बिगरशेती")
        Dim fusssitem As Integer = Me.cmb_Year.ItemData.Add("बिगरशेती")
        Dim susitem As Integer = Me.cmb_Year.Items.Add("मजला क्षेत्र")
        Dim sussitem As Integer = Me.cmb_Year.ItemData.Add("मजला क्षेत्र")
        Dim susit As Integer = Me.cmb_Year.Items.Add("सदनिका क्षेत्र")
        ' This is the only entry whose stored value differs from its display text; ConvertScale
        ' maps it back.
        Dim sussit As Integer = Me.cmb_Year.ItemData.Add("सदनिका चो. मीटर")
        Dim sit As Integer = Me.cmb_Year.Items.Add("भूखंड क्षेत्र")
        Dim ssit As Integer = Me.cmb_Year.ItemData.Add("भूखंड क्षेत्र")
    End Sub
    ''' <summary>
    ''' Turns a stored scale value into its display text. Four values map to themselves, and "सदनिका
    ''' चो. मीटर" becomes "सदनिका क्षेत्र". Any other input, including the placeholder's "33",
    ''' returns an empty string.
    ''' </summary>
    Private Function ConvertScale(ByVal bn As String) As String
        Dim strreturn As String = ""
        Select Case bn
            Case "शेती"
                strreturn = "शेती"
            Case "बिगरशेती"
                strreturn = "बिगरशेती"
            Case "मजला क्षेत्र"
                strreturn = "मजला क्षेत्र"
            Case "सदनिका चो. मीटर"
                strreturn = "सदनिका क्षेत्र"
            Case "भूखंड क्षेत्र"
                strreturn = "भूखंड क्षेत्र"
        End Select
        Return strreturn
    End Function
    ''' <summary>
    ''' Each call hands one caption and its input control to SendLabelValue for the filled-in
    ''' document. Values are sent in the order of these calls.
    ''' </summary>
    Private Sub Sendvaluetoword()
        SendLabelValue(lbl_Field1, txt_Field1)
        SendLabelValue(lbl_Field2, txt_Field2)
        SendLabelValue(lbl_Field3, txt_Field3)
        SendLabelValue(lbl_Field4, txt_Field4)
        SendLabelValue(lbl_Field5, txt_Field5)
        SendLabelValue(lbl_Field6, txt_Field6)
        SendLabelValue(lbl_Field7, txt_Field7)
        ' Caption 8 takes three controls, all sent with the one label.
        SendLabelValue(lbl_Field8, ctl_Field8A, ctl_Field8B, ctl_Field8C)
        SendLabelValue(lbl_Field9, ctl_Field9)
        SendLabelValue(lbl_Field10, txt_Field10)
        ' The sub-district, state, scale and country combos are sent the same way as the text
        ' fields.
        SendLabelValue(lbl_Tehsil, cmb_tehsil)
        SendLabelValue(lbl_State, cmb_State)
        SendLabelValue(lbl_Year, cmb_Year)
        SendLabelValue(lbl_Country, cmb_Country)
        SendLabelValue(lbl_Line, Txt_lineadd)
        SendLabelValue(lbl_Field16, txt_Field16)
        SendLabelValue(lbl_MainStaterf, cmb_Statae12)
        SendLabelValue(lbl_Field18, txt_Field18)
        SendLabelValue(lbl_Option1, cmb_Option1)
        SendLabelValue(lbl_Field20, txt_Field20)
        SendLabelValue(lbl_phhhhh, txt_phhhhh)
        SendLabelValue(lbl_Field22, txt_Field22)
        SendLabelValue(lbl_Field23, txt_Field23)
        SendLabelValue(lbl_EmailMain, txt_EmailMain)
        SendLabelValue(lbl_Field25, txt_Field25)
        SendLabelValue(lbl_Field26, chk_Field26)
        SendLabelValue(lbl_Field27, txt_Field27)
        SendLabelValue(lbl_Field28, txt_Field28)
        SendLabelValue(lbl_State1, cmb_State1)
        ' Slots 30, 38 and 39 repeat the values of boxes 18, 23 and 22: the form has no boxes of their own.
        SendLabelValue(lbl_Field18, txt_Field18)
        SendLabelValue(lbl_Option2, cmb_Option2)
        SendLabelValue(lblIdProof, cmb_IdProof)
        SendLabelValue(lbl_resiproff, Cmb_ResiProof)
        SendLabelValue(lbl_years, Text_Years)
        SendLabelValue(lbl_Month, Txt_Month)
        SendLabelValue(lbl_Field36, txt_Field36)
        SendLabelValue(lbl_Field37, txt_Field37)
        SendLabelValue(lbl_Field23, txt_Field23)
        SendLabelValue(lbl_Field39, txt_Field22)
        SendLabelValue(lbl_Field40, txt_Field40)
        SendLabelValue(lbl_Field41, txt_Field41)
        SendLabelValue(lbl_Areaocu, Txt_Areaociu)
        SendLabelValue(lbl_District, cmb_VitrciudtT)
        SendLabelValue(lbl_pinnnn, Txt_pin)
        SendLabelValue(lbl_pin, Txt_PINnnn)
        SendLabelValue(lbl_resi, txt_resident)
    End Sub

End Class
