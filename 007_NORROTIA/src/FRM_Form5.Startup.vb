Partial Public Class frm_Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by Sendoption and passed with the company id and Uid to CapitalStructure_BLL.GetData.
    ''' </summary>
    Private FormType As String
    ''' <summary>
    ''' Holds the value returned by FinancialYear(), which is used as the company id when fetching
    ''' the capital structure data.
    ''' </summary>
    Private Form5_CompanyId As Integer
    Private Form5_ID As Integer
    Private objDesignMst As W23ACBLL.DesignationMaster
    Private objDesignatmstData As DataSet
    Private ObjxmlData As DataSet
    Private objCmpMst As W23ACBLL.CompanyMaster
    Private dtCompany As DataSet
    Private COMPANYNAME As String
    Private objCSBll As W23ACBLL.CapitalStructure_BLL
    Private objCSData As DataSet
    ''' <summary>
    ''' Read from company global settings. Sendoption copies it into NoOfMonths only when it is
    ''' above zero and OptNotYethappened is checked.
    ''' </summary>
    Private SBNumber As Integer

    ''' <summary>
    ''' Acts as the form's real initialiser, since the Load handler is empty, so callers must call
    ''' it before showing the form. Form5_ID defaults to -1 when the caller passes none. The loaders
    ''' run first, then the enable and validate steps, so those steps see the loaded values.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String, Optional ByVal Form5_ID As Integer = -1)
        WindowFormRetainer(Me)
        FormType = FrmType
        Form5_CompanyId = FinancialYear()
        Me.Form5_ID = Form5_ID
        objCSBll = New W23ACBLL.CapitalStructure_BLL
        objCSData = New DataSet
        objCSData = objCSBll.GetData(Form5_CompanyId, Uid, FormType)


        ' Must run before LoadCertifyingAuthority, because GetDesignationId reads
        ' objDesignatmstData. If this runs later, every designation id resolves to 0.
        LoadDesignationMaster()
        LoadCertifyingAuthority()
        ' Fills SBNumber, which is read further down when OptNotYethappened is checked.
        LoadCompanyGlobalSettings()
        LoadCopies()
        CmbCapTypeLoad()
        LoadAuthorisedCapital()
        LoadIssuedCapital()
        LoadSubscribedCapital()
        LoadPaidUpCapital()
        ' These Changed routines are called directly here, after the loaders have filled their
        ' boxes.
        AuthCap_NomAmtPerPrefSh_Changed()
        LoadPreferenceCapital()
        AuthCap_NumOfPrefSh_Changed()
        EquityAuth_NoOfEqShares_Changed()
        EquityAuth_NomAllPerEqShare_Changed()
        PrefAuth_NoOfPrefShares_Changed()
        PrefAuth_NomAllperPrefShare_Changed()
        LoadOutstandingCapital()
        LoadDateOfOrder()
        LoadCertificationDetails()
        LoadSignatoryDetails()

        ' Each checkbox gates its text box. Unchecking clears the text as well as disabling the
        ' box, so no stale number stays behind a disabled field.
        If chkbx_AuthCap_Chk1.Checked = True Then
            EquityAuth_NoOfEqSharesTxt.Enabled = True
        Else
            EquityAuth_NoOfEqSharesTxt.Text = ""
            EquityAuth_NoOfEqSharesTxt.Enabled = False
        End If
        If chkbx_AuthCap_Chk2.Checked = True Then
            EquityAuth_NomAllPerEqShareTxt.Enabled = True
        Else
            EquityAuth_NomAllPerEqShareTxt.Text = ""
            EquityAuth_NomAllPerEqShareTxt.Enabled = False
        End If
        ValidateTextBox(PrefAuth_NomAllperPrefShareTxt)

        If optn_DateOfOrder.Checked = True Then
            ValidateTextBox(PassingOrder)
        ElseIf opt_DateOfReceiptOfOrder.Checked = True Then
            ValidateTextBox(DateOfRcptOfOrdrOptn4)
        ElseIf OptNotYethappened.Checked = True Then
            If SBNumber > 0 Then
                NoOfMonths.Text = CStr(CheckNull(SBNumber, ""))
            End If
        End If
        ' Removes the tab page at index 1. Pages after it shift down by one, so any index-based
        ' tab access after this line sees the new order.
        Me.TabControl1.TabPages.RemoveAt(1)

        AuthCapAuth_NumOfEqAuth()
        ValidateTextBox(PrefAuth_NomAllperPrefShareTxt)
        If optn_DateOfOrder.Checked = True Then
            Me.ValidateTextBox(Me.PassingOrder)
        ElseIf opt_DateOfReceiptOfOrder.Checked = True Then
            Me.ValidateTextBox(Me.DateOfRcptOfOrdrOptn4)
        ElseIf OptNotYethappened.Checked = True Then
            If SBNumber > 0 Then
                NoOfMonths.Text = CStr(CheckNull(SBNumber, ""))
            End If

        End If

        ' Runs after every control is filled, so the tooltips attach to the final controls.
        AddToolTips()
        AuthCap_BnkByLaw()
    End Sub

    Private Sub frm_Form5_Load() Handles MyBase.Load


    End Sub
    ''' <summary>
    ''' Takes COMPANYNAME and SBNumber from the first row only. If the dataset, table or rows are
    ''' missing, both keep their current values, which start as Nothing and 0.
    ''' </summary>
    Private Sub LoadCompanyGlobalSettings()
        objCmpMst = New W23ACBLL.CompanyMaster
        dtCompany = objCmpMst.GetDataCompanyGlobalsettings(Uid)
        objCmpMst = Nothing
        If dtCompany IsNot Nothing Then
            If dtCompany.Tables("") IsNot Nothing Then
                If dtCompany.Tables("").Rows.Count > 0 Then
                    COMPANYNAME = CStr(CheckNull(dtCompany.Tables("").Rows(0).Item(""), ""))
                    SBNumber = CInt(CheckNull(dtCompany.Tables("").Rows(0).Item(""), ""))

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Also runs on every text change in txt_OrderDate and PassingOrder. Each run refetches the
    ''' designations, rebuilds cmb_CertifiedBy and clears its selection.
    ''' </summary>
    Private Sub LoadDesignationMaster() Handles txt_OrderDate.TextChanged, PassingOrder.TextChanged
        objDesignMst = New W23ACBLL.DesignationMaster
        objDesignatmstData = objDesignMst.GetDesignationData
        objDesignMst = Nothing
        cmb_CertifiedBy.Items.Clear()
        cmb_CertifiedBy.ItemData.Clear()
        If Not objDesignatmstData Is Nothing Then
            If Not objDesignatmstData.Tables("") Is Nothing Then
                ' Each row adds one entry to Items and one to ItemData, so an item's position in
                ' both lists matches.
                For Each rowitem As DataRow In objDesignatmstData.Tables("").Rows
                    Dim Amt As Integer = cmb_CertifiedBy.Items.Add(rowitem.Item(""))
                    Dim lngDesigId As Integer = cmb_CertifiedBy.ItemData.Add(rowitem.Item(""))
                Next
            End If
        End If
        ' Leaves nothing selected, so a certifier must be picked explicitly.
        cmb_CertifiedBy.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Also runs on text changes in txt_ReceiptDate and DateOfRcptOfOrdrOptn4. The combo is cleared
    ''' only when ObjxmlData is not Nothing; otherwise the old entries stay.
    ''' </summary>
    Private Sub LoadCertifyingAuthority() Handles txt_ReceiptDate.TextChanged, DateOfRcptOfOrdrOptn4.TextChanged
        Dim ObjxmlBll As W23ACBLL.XMLData66_BLL = New W23ACBLL.XMLData66_BLL
        ObjxmlData = ObjxmlBll.GetData(Uid)
        ObjxmlBll = Nothing
        If (ObjxmlData IsNot Nothing) Then
            cmb_CertAuth.Items.Clear()
            cmb_CertAuth.ItemData.Clear()
            If Not (ObjxmlData.Tables("") Is Nothing) Then
                If ObjxmlData.Tables("").Rows.Count > 0 Then
                    Dim datarowarray() As DataRow
                    Dim datatable As DataTable
                    datatable = ObjxmlData.Tables("")
                    ' The row filter embeds six designation ids from GetDesignationId. Any name
                    ' not found contributes 0.
                    datarowarray = datatable.Select("" & GetDesignationId("") & "" & GetDesignationId("") & "" & GetDesignationId("") & "" & GetDesignationId("") & "" & GetDesignationId("") & "" & GetDesignationId("") & "")
                    If datarowarray.Length > 0 Then
                        For i As Integer = 0 To datarowarray.Length - 1
                            ' The display text is built from three columns by
                            ' FormatCertifyingAuthority. The matching value goes to ItemData at
                            ' the same index.
                            cmb_CertAuth.Items.Add(FormatCertifyingAuthority(CStr(CheckNull(datarowarray(i).Item(""), "")), CStr(CheckNull(datarowarray(i).Item(""), "")), CStr(CheckNull(datarowarray(i).Item(""), ""))))
                            cmb_CertAuth.ItemData.Add(CheckNull(datarowarray(i).Item(""), ""))
                        Next
                    End If
                    ' The selection is reset only when the table has rows. With no rows, the combo
                    ' stays cleared.
                    cmb_CertAuth.SelectedIndex = -1
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns the id from the first matching designation row, or 0 when the data is absent or
    ''' nothing matches. The name is trimmed before it goes into the filter.
    ''' </summary>
    Private Function GetDesignationId(ByVal strDesignation As String) As Integer
        GetDesignationId = 0
        If Not (objDesignatmstData Is Nothing) Then
            If Not (objDesignatmstData.Tables("") Is Nothing) Then
                Dim datarowarray() As DataRow
                datarowarray = objDesignatmstData.Tables("").Select("" & strDesignation.Trim & "")
                If datarowarray.Length > 0 Then
                    GetDesignationId = CInt(CheckNull(datarowarray(0).Item(""), ""))
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Reads ObjxmlData, so it finds nothing until LoadCertifyingAuthority has filled it. Returns
    ''' "" when nothing matches; when several rows match, the first one wins.
    ''' </summary>
    Private Function GetCertifyingAuthority(ByVal shortFormType As Integer) As String
        GetCertifyingAuthority = ""
        If Not (ObjxmlData Is Nothing) Then
            If Not (ObjxmlData.Tables("") Is Nothing) Then
                Dim datarowarray() As DataRow
                datarowarray = ObjxmlData.Tables("").Select("" & shortFormType)
                If datarowarray.Length > 0 Then
                    GetCertifyingAuthority = FormatCertifyingAuthority(CStr(CheckNull(datarowarray(0).Item(""), "")), CStr(CheckNull(datarowarray(0).Item(""), "")), CStr(CheckNull(datarowarray(0).Item(""), "")))
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Looks up by numeric id in objDesignatmstData and returns "" if the data is absent or the id
    ''' is unknown.
    ''' </summary>
    Private Function GetDesignation(ByVal Designation As Integer) As String
        GetDesignation = ""
        If Not (objDesignatmstData Is Nothing) Then
            If Not (objDesignatmstData.Tables("") Is Nothing) Then
                Dim datarowarray() As DataRow
                datarowarray = objDesignatmstData.Tables("").Select("" & Designation)
                If datarowarray.Length > 0 Then
                    GetDesignation = GetStringValue(datarowarray(0).Item(""))
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Runs on every change of the five date options and once at the end of Sendoption. Each run
    ''' fetches the company data anew.
    ''' </summary>
    Private Sub AuthCap_BnkByLaw() Handles OptNotYethappened.CheckedChanged, opt_PassingOrder_Optn4.CheckedChanged, opt_ReceiptOfOrder_Optn4.CheckedChanged, optn_DateOfOrder.CheckedChanged, opt_DateOfReceiptOfOrder.CheckedChanged
        Dim ds As DataSet
        Dim objauth As W23ACBLL.CompanyMaster = New W23ACBLL.CompanyMaster
        ds = New DataSet

        ds = objauth.GetCompanydata(Uid)
        If ds.Tables("") IsNot Nothing Then
            ' A zero in the tested column means the box shows the code description for a numeric
            ' column; otherwise it shows the stored text directly.
            If CheckNull(ds.Tables("").Rows(0).Item(""), "") = 0 Then
                txt_BnkByLaw.Text = GetCodeDescription(CInt(CheckNull(ds.Tables("").Rows(0).Item(""), "")))
            Else
                txt_BnkByLaw.Text = CStr(CheckNull(ds.Tables("").Rows(0).Item(""), ""))
            End If
        End If

    End Sub
    Private Sub CmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClose.Click
        Close()
    End Sub
    ''' <summary>
    ''' The form receives KeyDown while a child control has focus only if KeyPreview is true.
    ''' </summary>
    Private Sub KeyDownEvent(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub
    Private Sub CmdMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WindowState = FormWindowState.Minimized
    End Sub
    Private Sub ZipTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ZIP.KeyPress
        If txt_ZIP.Text.Length = 0 Then
            ' Codes 48 to 57 are the characters 0 to 9, so an empty box accepts only a digit as
            ' its first key.
            If Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        Else
            If (Asc(e.KeyChar) > 47) And (Asc(e.KeyChar) < 58) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
        ' This check comes last, so backspace is always let through whatever the branches above
        ' decided.
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub
    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' SaveData is reached only when IsValidData returns True; an invalid form saves nothing.
        If IsValidData() Then
            SaveData()
        End If
    End Sub
End Class
