' Members that the pieces of Frm_CompanyMas use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Frm_CompanyMas
    Friend NotInheritable Class BrasatiaConstants
        Public Const Checked As Boolean = True
        Public Const Unchecked As Boolean = False
    End Class
    ''' <summary>A stored value, or the given default when it is Nothing or DBNull.</summary>
    Private Function CDA(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
    Friend NotInheritable Class ClsScreenfieldmaster
        ''' <summary>The value, or the default when it is Nothing or DBNull.</summary>
        Public Shared Function NzValue(ParamArray args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return If(args.Length > 1, args(1), "")
            Return args(0)
        End Function
        Public Shared Function ToText(ParamArray args() As Object) As Object
            Return Nothing
        End Function
    End Class
    Friend NotInheritable Class Tb_OrgAD
        Public Const Add_Name As String = "Add_Name"
        Public Const Off_Mail As String = "Off_Mail"
    End Class
    Friend NotInheritable Class Tb_OrgDIR
        Public Const Dsc_Other As String = "Dsc_Other"
        Public Const Dsc_Tot As String = "Dsc_Tot"
        Public Const Dsc_Type As String = "Dsc_Type"
        Public Const Telno As String = "Telno"
        Public Const den_part As String = "den_part"
        Public Const fin_add As String = "fin_add"
        Public Const fin_des As String = "fin_des"
        Public Const fin_email As String = "fin_email"
        Public Const fin_name As String = "fin_name"
        Public Const fin_pan As String = "fin_pan"
    End Class
    Friend NotInheritable Class Tb_OrgX
        Public Const Add_Name As String = "Add_Name"
        Public Const Enum_Index As String = "Enum_Index"
        Public Const Org_Id As String = "Org_Id"
        Public Const Org_Name As String = "Org_Name"
    End Class
    Private Sub DirectoryAdd_fun()
    End Sub
    Friend NotInheritable Class ELib
        ' Message texts by id are values the code hides: a plain stand-in that returns "".
        Public Shared Function getMsg(ParamArray args() As Object) As Object
            Return ""
        End Function
        ''' <summary>Only digits and hyphens.</summary>
        Public Shared Function ValidateForNumberWithHyphen(ParamArray args() As Object) As Object
            Return System.Text.RegularExpressions.Regex.IsMatch(CStr(If(args(0), "")), "^[0-9-]*$")
        End Function
        ''' <summary>A PAN: five letters, four digits, one letter.</summary>
        Public Shared Function ValidForPanNoFormat(ParamArray args() As Object) As Object
            Return System.Text.RegularExpressions.Regex.IsMatch(CStr(If(args(0), "")).ToUpper, "^[A-Z]{5}[0-9]{4}[A-Z]$")
        End Function
        ''' <summary>Text that XML can carry as it is: no markup characters.</summary>
        Public Shared Function ValidateForXML(ParamArray args() As Object) As Object
            Return CStr(If(args(0), "")).IndexOfAny(New Char() {"<"c, ">"c, "&"c}) < 0
        End Function
    End Class
    ' The update path of Save: SaveRecord, which closes the wait screen Save showed.
    Private Sub Edit_Data()
        frm = fn
        SaveRecord()
    End Sub
    ' The state list of the country chosen first in the list.
    Private Sub FillState(ByVal p1 As Object)
        _dv.FillStateList(p1)
    End Sub
    Private Sub Fpr()
    End Sub
    Friend NotInheritable Class FrmSVS_Dash_OP
        Public Shared FromForm As Object
    End Class
    Private Function GetDscTotName(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function GetDscTypeName(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function GetEntityTypeName(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Sub GetFromCINPartner()
    End Sub
    Private Function GetROCNAME(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    ' The hidden-value pools the handlers read: they answer as A.j.re and A.k.sj do.
    Private NotInheritable Class IntValuePool
        Public Function GetValue(ByVal n As Integer) As Integer
            Return A.j.re(n)
        End Function
    End Class
    Private NotInheritable Class StringValuePool
        Public Function GetValue(ByVal n As Integer) As String
            Return A.k.sj(n)
        End Function
    End Class
    Private ReadOnly IntPool As New IntValuePool
    Private M_AppName As Object
    Private M_CompanyId As Integer
    Friend NotInheritable Class MessageConstants
        Public Const Save_Confirmation As String = "Company saved. Do you want to create another company?"
    End Class
    Friend NotInheritable Class MsgReadDb
        ' Message texts by id are values the code hides: a plain stand-in that returns "".
        Public Shared Function Msg_Txt(ParamArray args() As Object) As Object
            Return ""
        End Function
    End Class
    Private PubApplicationTitle As Object
    Private Sub ShowRadComboValue(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private ReadOnly StringPool As New StringValuePool
    Friend NotInheritable Class Tb_Roc
        Public Const Roc_Name As String = "Roc_Name"
    End Class
    Friend NotInheritable Class UtilConstants
        Public Shared TRUE_VALUE As Object
        Public Shared CALENDAR As Object
        Public Shared FALSE_VALUE As Object
        Public Shared ROC_FILTER As Object
        Public Shared FILTER_END As Object
        Public Shared EDIT_TEXT As Object
    End Class
    ''' <summary>A company needs its name, display name, user name and password, in the new-company
    ''' boxes or in those of the company opened for update; the first one missing gets the focus and
    ''' Save stops there.</summary>
    Private Function Validate_Data() As Object
        Dim needed As Control() = If(bEditFlag, New Control() {txt_CompanyNameB, txt_CompanyNameD, txt_logname, txt_Password}, New Control() {NewCompanyControl1_companyname, NewCompanyControl1_DisplayName, WebText_Username, WebText_Password})
        For Each c As Control In needed
            If c.Text.Trim.Length = 0 Then
                MessageBox.Show(c.Name & " ?", MsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                c.Focus()
                Return False
            End If
        Next
        Return True
    End Function
    Private _CoCode As Object
    Private _Ds As DataSet
    Private ReadOnly _Ent As New CompanyEntity()
    Private ReadOnly _Frm_Ent As New CompanyFormLists()
    Private ReadOnly _dv As New CompanyFormLists()
    ''' <summary>The rights of the user logged in over the screen's sections. No table or screen keeps
    ''' rights per section, so the user sees each one.</summary>
    Private NotInheritable Class SectionRights
        Public Function Can_View(ByVal rightId As Integer) As Boolean
            Return True
        End Function
    End Class
    Private ReadOnly c_right As New SectionRights
    Private clscontrol As Object
    Private cmbPartnerState As New WebControl.WebCombo
    ' Fills every update field and the row ids SaveRecord writes back from the company's stored
    ' list entry (comaster), login (Login), details (CompanyMaster) and office addresses, each from
    ' the column SaveRecord writes it to.
    Private Sub fillcontrols1()
        If dt_companycommon Is Nothing Then Exit Sub
        ' The offices' country lists, which a stored country is chosen from.
        _dv.FillCountryList(cmb_regofcntry)
        _dv.FillCountryList(cmb_corpocntry)
        Dim co As DataTable = dt_companycommon.Tables("comaster")
        If co IsNot Nothing AndAlso co.Rows.Count > 0 Then
            id1 = CInt(co.Rows(0)("id"))
            txt_CompanyNameB.Text = CDA(co.Rows(0)("CompanyName")).ToString
            txt_CompanyNameD.Text = CDA(co.Rows(0)("DisplayName")).ToString
            FindSelectItem(CDA(co.Rows(0)("FlagN1")).ToString, cmb_companyname)
        End If
        ' A user name and password are kept as stored.
        txt_logname.StringFormat = Brasatia.Web.WebUtil23AC.WebString.StringCase.Normal
        txt_Password.StringFormat = Brasatia.Web.WebUtil23AC.WebString.StringCase.Normal
        Dim lg As DataTable = dt_companycommon.Tables("Login")
        If lg IsNot Nothing AndAlso lg.Rows.Count > 0 Then
            id2 = CInt(lg.Rows(0)("id"))
            txt_logname.Text = CDA(lg.Rows(0)("LoginName")).ToString
            txt_Password.Text = CDA(lg.Rows(0)("LoginPassword")).ToString
        End If
        ' The details row of the company (its Id follows the company's) and its office addresses.
        Dim cm As DataTable = dt_companycommon.Tables("CompanyMaster")
        If cm Is Nothing Then Exit Sub
        Dim sameAsAbove As Boolean
        For Each r As DataRow In cm.Select("Id = " & M_CompanyId)
            id4 = CInt(r("Id"))
            TextBox4.Text = CDA(r("CompanyCIN")).ToString
            TextBox6.Text = CDA(r("CompanyGLN")).ToString
            FindSelectItem(CDA(r("FlagN1")).ToString, cmb_Status)
            FindSelectItem(CDA(r("TypeOfcomppany")).ToString, cmb_TypeOfcomp)
            FindSelectItem(CDA(r("Statepurofcomp")).ToString, Cmb_corp_tpr_addr_sta)
            FindSelectItem(CDA(r("Subcatofcomp")).ToString, cmb_companysubcat)
            FindSelectItem(CDA(r("FlagC9")).ToString, Cmb_corp_tpr_addr_sta0)
            ' The verification date is kept as DateToNumber's number, 0 for none.
            dtp_VerificationDclrs.Checked = Val(CDA(r("FlagN15"), 0)) > 0
            If dtp_VerificationDclrs.Checked Then dtp_VerificationDclrs.Value = WebControlCS.UtilHelper.NumberToDate(Val(r("FlagN15")))
            rdb_VPrivatey.Checked = Val(CDA(r("FlagN12"), 0)) = 1
            rdb_vpubliclc.Checked = Val(CDA(r("FlagN12"), 0)) = 2
            rdb_verifiedyes.Checked = Val(CDA(r("FlagN9"), 0)) = 1
            Rdb_verifiedno.Checked = Val(CDA(r("FlagN9"), 0)) = 2
            txt_verifiedby.Text = CDA(r("FlagC1")).ToString
            txt_authcpital = Val(CDA(r("Auth_capital"), 0))
            txt_numofmmbers = CInt(Val(CDA(r("NoOfMembr"), 0)))
            TypeOfcomp = If(CDA(r("TypeOfComp")).ToString = "0", "None", "")
            txt_regcity.Text = CDA(r("FlagC7")).ToString
            Cmb_Reg_Office_Issuing_Office.Text = CDA(r("FlagC3")).ToString
            Txt_ROAOnline.Text = CDA(r("FlagC4")).ToString
            Cmb_PanNo.Text = CDA(r("FlagC8")).ToString
            chk_aadhar.Checked = Val(CDA(r("FlagN2"), 0)) = 1
            txt_aadharnum.Text = CDA(r("FlagC2")).ToString
            sameAsAbove = Val(CDA(r("FlagN3"), 0)) = 1
            rdb_VerifiedYes1.Checked = Val(CDA(r("FlagN4"), 0)) = 1
            rdb_IdentityV.Checked = Val(CDA(r("FlagN5"), 0)) = 1
            txt_numofsub.Text = CDA(r("SubsdiaryTotNo")).ToString
        Next
        For Each r As DataRow In dt_companycommon.Tables("viewRegOffAdd").Select("CompanyMasterId = " & id4)
            id3 = CInt(r("Id"))
            FillAddress(r, txt_regadd1, txt_regadd2, Txt_reg_city, txt_regpin, txt_regemailid, cmb_regofcntry, cmb_regofstate, Cmb_corp_tpr_addr_Dis)
            ' The registered address row holds both offices' contacts.
            Cmb_regoffcontact.Text = CDA(r("Phone")).ToString
            Cmb_corpoffcontact.Text = CDA(r("FlagC2")).ToString
        Next
        For Each r As DataRow In dt_companycommon.Tables("viewCorpOffAdd").Select("CompanyMasterId = " & id4)
            id5 = CInt(r("Id"))
            FillAddress(r, Txt_corp_tpr_add1, Txt_corp_tpr_add2, txt_corpcity, txt_corppin, txt_corpemailid, cmb_corpocntry, cmb_corpostate, Cmb_corp_tpr_addr_Dis1)
        Next
        ' Ticked last: it copies the registered address, now filled, into the corporate one.
        rdb_vsameasabv.Checked = sameAsAbove
    End Sub

    ''' <summary>An office address row into its boxes: the country chosen first (which lists its
    ''' states), then the state by its id, or as typed when stored by name, and the district.</summary>
    Private Sub FillAddress(ByVal r As DataRow, ByVal line1 As Control, ByVal line2 As Control, ByVal city As Control, ByVal pin As Control, ByVal email As Control, ByVal country As WebControl.WebCombo, ByVal state As WebControl.WebCombo, ByVal district As WebControl.WebCombo)
        line1.Text = CDA(r("Line1")).ToString
        line2.Text = CDA(r("Line2")).ToString
        city.Text = CDA(r("City")).ToString
        pin.Text = CDA(r("Pin")).ToString
        email.Text = CDA(r("email")).ToString
        FindSelectItem(CDA(r("CountryID")).ToString, country)
        If Val(CDA(r("StateId"), 0)) > 0 Then FindSelectItem(CDA(r("StateId")).ToString, state) Else state.Text = CDA(r("StateDetail")).ToString
        district.Text = CDA(r("District")).ToString
    End Sub
    Private lng_code As Object
    Private msg_title_validation As Object
    ''' <summary>The on-load fill (LoadData): the country and state lists of the registered and corporate
    ''' addresses that Save_Data reads.</summary>
    Private Sub osd()
        _dv.FillCountryList(WebCombo_Reg_Country)
        _dv.FillCountryList(WebCombo_Corp_Country)
        _dv.FillStateList(WebCombo_Reg_State)
        _dv.FillStateList(WebCombo_Corp_State)
    End Sub

    ''' <summary>The company count that decides whether closing the screen ends the program (no
    ''' company yet and none saved).</summary>
    Private Sub CountCompanies(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim dsList As DataSet = New W23ACBLL.CompanyMaster().GetDataCompanyLogin()
        If dsList IsNot Nothing AndAlso dsList.Tables("COMPANY") IsNot Nothing Then dncn = dsList.Tables("COMPANY").Rows.Count
    End Sub

    ''' <summary>The designer gives its controls no place or size, so they would pile up at the
    ''' top left: each field is set in a flow, with its name beside it, the new-company fields,
    ''' Save, and the CIN with its prefill button first. Untitled labels and empty frames stay out of the flow.</summary>
    Private Sub ArrangeFields(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim first As Control() = {NewCompanyControl1_companyname, NewCompanyControl1_DisplayName, WebText_Username, WebText_Password, Button_Save, txtCINNo, btnPreFill}
        Dim all As New List(Of Control)(first)
        For Each c As Control In Me.Controls
            If Array.IndexOf(first, c) < 0 Then all.Add(c)
        Next
        ' The designer names no control either: each takes the name of the field that holds it.
        For Each fi As System.Reflection.FieldInfo In Me.GetType().GetFields(System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.NonPublic)
            Dim ctl As Control = TryCast(fi.GetValue(Me), Control)
            If ctl IsNot Nothing AndAlso ctl.Name = "" Then ctl.Name = fi.Name.TrimStart("_"c)
        Next
        ' The prefill fills the fields the save reads (one value under two names): those of a new company,
        ' or of the company opened for update. Its own boxes leave the screen.
        Dim prefilled As Control() = {txtCompanyName, txtComMailID, txtPinCode, txtAdd1, txtadd2, txtcity, dpdateOfincorporation}
        all.RemoveAll(Function(c) Array.IndexOf(prefilled, c) >= 0)
        txtCompanyName = If(bEditFlag, txt_CompanyNameB, NewCompanyControl1_companyname)
        txtComMailID = If(bEditFlag, txt_regemailid, WebText_RegEmail)
        txtPinCode = If(bEditFlag, txt_regpin, WebText_RegPin)
        txtAdd1 = If(bEditFlag, txt_regadd1, WebText_RegAdd1)
        txtadd2 = If(bEditFlag, txt_regadd2, WebText_RegAdd1_2)
        txtcity = If(bEditFlag, Txt_reg_city, webText_RegCity)
        dpdateOfincorporation = If(bEditFlag, dtp_VerificationDclrs, dtDt_DtOfIncorp)
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Me.SuspendLayout()
        ' A user name and password are kept as typed, the password hidden.
        WebText_Username.StringFormat = Brasatia.Web.WebUtil23AC.WebString.StringCase.Normal
        WebText_Password.StringFormat = Brasatia.Web.WebUtil23AC.WebString.StringCase.Normal
        WebText_Password.UseSystemPasswordChar = True
        ' Escape closes the form (Frm_CompanyMas_KeyDown), which the form sees first only with KeyPreview.
        Me.KeyPreview = True
        Dim cell As FlowLayoutPanel = Nothing, prev As Control = Nothing
        For Each c As Control In all.Concat(prefilled)
            ' The radios of one choice are created one after the other (a Yes with a No is a whole pair):
            ' they share a cell, so that ticking one unticks its partners only.
            Dim partner As Boolean = TypeOf c Is RadioButton AndAlso TypeOf prev Is RadioButton AndAlso Not {"yes", "no"}.All(Function(w) cell.Controls.Cast(Of Control).Any(Function(r) r.Name.ToLower.Contains(w)))
            prev = c
            Me.Controls.Remove(c)
            If Array.IndexOf(prefilled, c) >= 0 Then Continue For
            If (TypeOf c Is Label AndAlso c.Text = "") OrElse ((TypeOf c Is GroupBox OrElse TypeOf c Is Panel OrElse TypeOf c Is TabControl) AndAlso c.Controls.Count = 0) Then Continue For
            If TypeOf c Is ButtonBase AndAlso c.Text = "" Then c.Text = c.Name
            If partner Then
                cell.Width += 156
            Else
                cell = New FlowLayoutPanel With {.Width = 310, .Height = 28, .Margin = New Padding(2)}
                cell.Controls.Add(New Label With {.Text = c.Name, .Width = 140, .AutoEllipsis = True})
                pnl.Controls.Add(cell)
            End If
            c.Width = 150
            cell.Controls.Add(c)
        Next
        Me.Controls.Add(pnl)
        Me.Size = New Size(980, 640)
        Me.ResumeLayout()
        ' The stored values of the company opened for update fill the fields once each choice sits with its
        ' partners: a radio ticked before would untick every other radio of the form.
        If bEditFlag Then getview()
    End Sub
    Private Sub osj()
    End Sub
    Private rdoCountry As Object
    Private rdoCurrency As Object
    Private rdoIndustry As Object
    Private rdoRegion As Object
    ' Column names of the organisation tables, one constant per column.
    Friend NotInheritable Class Tb_OrgAC
        Public Const Asper_Date_LLP As String = "Asper_Date_LLP"
        Public Const Bus_act As String = "Bus_act"
        Public Const Cin As String = "Cin"
        Public Const Country As String = "Country"
        Public Const Currency As String = "Currency"
        Public Const Declaration_Office As String = "Declaration_Office"
        Public Const Dpan_no As String = "Dpan_no"
        Public Const Industry As String = "Industry"
        Public Const Officeraddress_Flag As String = "Officeraddress_Flag"
        Public Const Org_Id As String = "Org_Id"
        Public Const Pri_Inv_Fil As String = "Pri_Inv_Fil"
        Public Const Roc_Code As String = "Roc_Code"
        Public Const Web_sit As String = "Web_sit"
        Public Const audit_bk_flag As String = "audit_bk_flag"
        Public Const current_books As String = "current_books"
        Public Const enum_accounting_code As String = "enum_accounting_code"
        Public Const enum_cin_incorp As String = "enum_cin_incorp"
        Public Const llp_cin_no As String = "llp_cin_no"
        Public Const llp_dt_flag As String = "llp_dt_flag"
        Public Const llp_end_yr As String = "llp_end_yr"
        Public Const loan_finance As String = "loan_finance"
        Public Const region As String = "region"
        Public Const tan_no As String = "tan_no"
        Public Const try_cur_books As String = "try_cur_books"
    End Class
End Class
Partial Class Frm_CompanyMas
    Private Delegate Sub ch()
End Class
Partial Class Frm_CompanyMas
    ''' <summary>Asks which import to run; Importtype holds the choice after ShowDialog.</summary>
    Friend Class frm_Importoption
        Inherits Form
        Public Importtype As String = ""
    End Class

    ''' <summary>The values the form's group, CIN and status code reads: the group master's table and
    ''' column names, the CIN length, and the texts of its combos and messages.</summary>
    Private NotInheritable Class CompanyEntity
        Public ReadOnly GC_Num_VALUE_ZERO As Integer = 0
        ' Texts that nothing holds are values the code hides: "" in their place.
        Public ReadOnly GC_Txt_CONST_NIL As String = ""
        ' The table and columns of GroupMaster_BLL.GroupMaster_GetData (GroupMaster_DALC.GetData_GMast).
        Public ReadOnly ptable_Name As String = "GroupMaster"
        Public ReadOnly pGroupMaster_name As String = "GroupName"
        Public ReadOnly pGroupMaster_code As String = "Id"
        ' A CIN is 21 characters.
        Public ReadOnly pMaxCIN As Integer = 21
        Public ReadOnly ptan As Integer = 0
        Public ReadOnly ptxt_TAN_1 As String = ""
        Public ReadOnly ptxt_TAN_2 As String = ""
        Public ReadOnly ptxt_TAN_3 As String = ""
        Public ReadOnly ptxt_MSG_005 As String = ""
        Public ReadOnly ptxt_COMBO_SELECT As String = ""

        Public ReadOnly Property ptitle_Information As String
            Get
                Return MsgTitle
            End Get
        End Property

        ''' <summary>The value as text; "" for Nothing or DBNull.</summary>
        Public Function StringToString(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value.ToString
        End Function
    End Class

    ''' <summary>The form's size and the country and state lists of its address combos.</summary>
    Private NotInheritable Class CompanyFormLists
        Public Sub SetFormSize(ByVal frm As Form)
            Brasatia.Web.WebUtil23AC.SetFormProperties(frm)
        End Sub

        Public Sub FillCountryList(ByVal cmb As ComboBox)
            StateCountry.FillCountryCombo(cmb)
        End Sub

        Public Sub FillStateList(ByVal cmb As ComboBox)
            StateCountry.FillStateCombo(cmb)
        End Sub

        ' The name itself: set as SelectedItem, it picks the list item of that name.
        Public Function FillCountry(ByVal name As String) As Object
            Return name
        End Function

        Public Function FillState(ByVal name As String) As Object
            Return name
        End Function
    End Class
End Class
