Imports W23ACBLL
Imports W23ACEntity
Imports Brasatia.Web.Application
Imports Brasatia.Web.Session
Imports Brasatia.Web.Session.Common
Imports Brasatia.Web.WebUtil23AC
Imports BrasatiaException

Partial Public Class frm_Form18
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblHead As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents CmbType As WebControl.WebCombo
    Friend WithEvents Domain As System.Windows.Forms.Label
    Friend WithEvents DistrictCombo As WebControl.WebCombo
    Friend WithEvents button1 As System.Windows.Forms.Button
    Friend WithEvents DomainDesignationCombo As WebControl.WebCombo
    Friend WithEvents lbltype As System.Windows.Forms.Label
    Friend WithEvents lblvalue As System.Windows.Forms.Label
    Friend WithEvents lblcri As System.Windows.Forms.Label
    Friend WithEvents lblcri1 As System.Windows.Forms.Label
    Friend WithEvents WebTextBox10 As WebControl.WebTextBox
    Friend WithEvents button2 As System.Windows.Forms.Button

    ''' <summary>
    ''' Sets up the form before it is used. Order matters: loaddatafromRoc must fill _ds_Form66_Roc
    ''' before loadComapanydata reads it to preset the district. loadDropDowns66 and loadDesignation
    ''' fill _ds_User and _ds_Designation, which the two lookup functions below search. Form18_ID
    ''' defaults to -1 when the caller passes no ID. Form18Conditions and setLastDisplayData run
    ''' only after all lists and company values are in place.
    ''' </summary>
    Public Sub Sendoption(ByVal FrmType As String, Optional ByVal Form18_ID As Integer = -1)
        Dim _DataNature_ID As Object, _Form18_Frm_Type As Object, _Form18_ID As Object
        Call CenterTheForm(Me)
        _Form18_Frm_Type = FrmType
        _DataNature_ID = GCPE.GetDataNatureID()
        _Form18_ID = Form18_ID
        ' The generate step works on the year chosen.
        i_Selectedyear = FinYear
        ' The saved Form 18 the generate step reads (its header id; a new form has none yet).
        i_Selectedmonth = Form18_ID
        Call loadDropDowns66()
        Call loadDesignation()
        Call GetMonth(WebCmbMonth)
        Call GetState(WebCmbState)
        Call GetState(WebCmbState1)
        Call loadfrom()
        Call loaddatafromRoc()
        Call loadComapanydata()
        Call Form18Conditions()
        Call setLastDisplayData()

        ' Fallback for when the company record gave no registration number. It looks up the Roc
        ' rows whose address column matches the state derived in loadComapanydata. It only runs
        ' when the Roc table exists and its row count exceeds the first-row index.
        If _Form18_Roc_Co_Regn_No.Trim.Length = 0 AndAlso _ds_Form66_Roc IsNot Nothing AndAlso _ds_Form66_Roc.Tables(ConstantsXbrl.Table_Form66_Roc) IsNot Nothing AndAlso _ds_Form66_Roc.Tables(ConstantsXbrl.Table_Form66_Roc).Rows.Count > ConstantsXbrl.RowIndex_First Then
            Dim dr() As DataRow = _ds_Form66_Roc.Tables(ConstantsXbrl.Table_Form66_Roc).Select(ConstantsXbrl.Column_Form66_Roc_Address_ID & "'" & _Form18_Roc_State & "'")

            If dr.Length > ConstantsXbrl.RowIndex_First Then
                ' Exactly one matching Roc row means the registration number can be taken from it
                ' unambiguously. Any other count above the first-row index falls into the error
                ' branch below.
                If dr.Length = ConstantsXbrl.Single Then
                    _Form18_Roc_Co_Regn_No = CStr(CheckField(dr(ConstantsXbrl.RowIndex_First).Item(ConstantsXbrl.Column_Form66_Roc_Roc_Co_Regn_No), ConstantsXbrl.Column_StringField))
                Else
                    ' Several Roc rows share the state, so no single registration number can be
                    ' chosen. After the user clicks OK, this form closes and the company master
                    ' form opens in add mode through FormRef, where the company can be completed.
                    Dim RetValue As DialogResult = MessageBox.Show(ConstantsXbrl.RecordNotFound66_OneRoc, GCPE.DialogTitle_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    If RetValue = Windows.Forms.DialogResult.OK Then
                        Me.Close()
                        FormRef.FrmCompanyMas = New Frm_CompanyMas
                        FormRef.FrmCompanyMas.SendOption(ConstantsXbrl.MasterCode_CompanyMas_Add, True)
                        FormRef.FrmCompanyMas.Show()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads two datasets, each through its own XmlStructureMas_BLL instance. Each reference is
    ''' dropped right after its single call. The Roc rows are keyed by the data nature ID, matching
    ''' the value stored in _DataNature_ID.
    ''' </summary>
    Private Sub loaddatafromRoc()
        Dim _XmlStructureMas_BLL As XmlStructureMas_BLL, _XmlStructureMas_BLL_District As XmlStructureMas_BLL, _ds_Form18_District As Object
        _XmlStructureMas_BLL = New XmlStructureMas_BLL

        ' _ds_Form66_Roc is used twice: by loadComapanydata to preset DistrictCombo, and by the
        ' state-based fallback at the end of Sendoption.
        _ds_Form66_Roc = _XmlStructureMas_BLL.GetData_Form18_Roc(GCPE.GetDataNatureID())

        _XmlStructureMas_BLL = Nothing

        _XmlStructureMas_BLL_District = New XmlStructureMas_BLL

        _ds_Form18_District = _XmlStructureMas_BLL_District.GetData_Form18_District


        _XmlStructureMas_BLL_District = Nothing
    End Sub

    ''' <summary>
    ''' Fills CmbType with parallel entries. Each Items.Add is directly followed by its matching
    ''' ItemData.Add, so position i in Items lines up with the code at position i in ItemData.
    ''' Adding to one list without the other would shift every later pairing.
    ''' </summary>
    Private Sub loadfrom()
        CmbType.Items.Add(W23ACEntity.ConstantsXbrl.MasterCode_Company)
        CmbType.ItemData.Add(W23ACEntity.ConstantsXbrl.MasterCode_company_)
        CmbType.Items.Add(W23ACEntity.ConstantsXbrl.MasterCode_LLP)
        CmbType.ItemData.Add(W23ACEntity.ConstantsXbrl.MasterCode_LLPv)
        CmbType.Items.Add(W23ACEntity.ConstantsXbrl.MasterCode_OHT)

        CmbType.ItemData.Add(W23ACEntity.ConstantsXbrl.MasterCode_OHTv)


        CmbType.Items.Add(W23ACEntity.ConstantsXbrl.MasterCode_Partership)
        CmbType.ItemData.Add(W23ACEntity.ConstantsXbrl.MasterCode_Partershipv)
        CmbType.Items.Add(W23ACEntity.ConstantsXbrl.MasterCode_Trust)
        CmbType.ItemData.Add(W23ACEntity.ConstantsXbrl.MasterCode_Trustv)
    End Sub

    ''' <summary>
    ''' Reads the host company's record for GCPE.HostComCode and uses it to preset the Roc choice.
    ''' Exactly one of two paths applies: the Roc code path selects RdbRoc, or the other-Roc text
    ''' path selects RdbOtherRoc. In each case the opposite radio button is disabled, so the user
    ''' cannot switch away from what the company record says.
    ''' </summary>
    Private Sub loadComapanydata()
        Dim _CompanyMaster As W23ACBLL.CompanyMaster, _CompanyMaster_Address_ID_roc As Integer, _ds_CompanyMaster As Object
        _CompanyMaster = New W23ACBLL.CompanyMaster

        _ds_CompanyMaster = _CompanyMaster.GetCompanydata(GCPE.HostComCode)

        _CompanyMaster = Nothing
        If _ds_CompanyMaster IsNot Nothing Then
            If _ds_CompanyMaster.Tables(ConstantsXbrl.Table_CompanyMaster_Roc) IsNot Nothing Then
                If _ds_CompanyMaster.Tables(ConstantsXbrl.Table_CompanyMaster_Roc).Rows.Count > ConstantsXbrl.RowIndex_First Then
                    ' This value decides whether Sendoption needs its state-based fallback. It
                    ' stays empty when the Roc table is missing or has no rows.
                    _Form18_Roc_Co_Regn_No = CStr(CheckField(_ds_CompanyMaster.Tables(ConstantsXbrl.Table_CompanyMaster_Roc).Rows(ConstantsXbrl.RowIndex_First).Item(ConstantsXbrl.Column_CompanyMaster_Roc_Roc_Co_Regn_No), ConstantsXbrl.Column_StringField))
                End If
            End If
            If _ds_CompanyMaster.Tables(ConstantsXbrl.Table_CompanyMaster_value1) IsNot Nothing Then
                If _ds_CompanyMaster.Tables(ConstantsXbrl.Table_CompanyMaster_value1).Rows.Count > ConstantsXbrl.RowIndex_First Then
                    ' The address ID feeds GetState below. If the address table is absent or
                    ' empty, the field keeps whatever value it already held.
                    _CompanyMaster_Address_ID_roc = CInt(CheckField(_ds_CompanyMaster.Tables(ConstantsXbrl.Table_CompanyMaster_value1).Rows(ConstantsXbrl.RowIndex_First).Item(ConstantsXbrl.Column_CompanyMaster_Address_ID), ConstantsXbrl.Column_IntegerField))
                    txtPinCode.Text = CStr(CheckField(_ds_CompanyMaster.Tables(ConstantsXbrl.Table_CompanyMaster_value1).Rows(ConstantsXbrl.RowIndex_First).Item(ConstantsXbrl.Column_CompanyMaster_Pin), ConstantsXbrl.Column_StringField))
                End If

            End If

            ' The state text obtained from the address ID is kept in _Form18_Roc_State. It is
            ' shown in WebCmbState and reused by the lookup in Sendoption.
            _Form18_Roc_State = GetState(_CompanyMaster_Address_ID_roc)
            If _ds_CompanyMaster.Tables(ConstantsXbrl.Table_CompanyMaster_Roc) IsNot Nothing Then
                If _ds_CompanyMaster.Tables(ConstantsXbrl.Table_CompanyMaster_Roc).Rows.Count > ConstantsXbrl.RowIndex_First Then
                    ' A non-blank Roc code takes priority. The other-Roc text is only examined
                    ' when the code is blank after trimming.
                    If _ds_CompanyMaster.Tables(ConstantsXbrl.Table_CompanyMaster_Roc).Rows(ConstantsXbrl.RowIndex_First).Item(ConstantsXbrl.Column_CompanyMaster_Roc_Roc_Code).ToString.Trim.Length > 0 Then
                        RdbRoc.Checked = True
                        RdbOtherRoc.Enabled = False
                        WebCmbState.Text = _Form18_Roc_State
                        ' Only for states equal to one of the six State_MultiRoc constants is
                        ' DistrictCombo preset. Its value comes from the Roc name on the Form66
                        ' row whose registration number matches the company's. For any other state
                        ' the district is left as it is.
                        If _Form18_Roc_State.Trim = ConstantsXbrl.State_MultiRoc1 Or _Form18_Roc_State.Trim = ConstantsXbrl.State_MultiRoc2 Or _Form18_Roc_State.Trim = ConstantsXbrl.State_MultiRoc3 Or _Form18_Roc_State.Trim = ConstantsXbrl.State_MultiRoc4 Or _Form18_Roc_State.Trim = ConstantsXbrl.State_MultiRoc5 Or _Form18_Roc_State.Trim = ConstantsXbrl.State_MultiRoc6 Then
                            If _Form18_Roc_Co_Regn_No.Trim.Length > 0 AndAlso _ds_Form66_Roc IsNot Nothing Then
                                If _ds_Form66_Roc.Tables(ConstantsXbrl.Table_Form66_Roc) IsNot Nothing Then
                                    If _ds_Form66_Roc.Tables(ConstantsXbrl.Table_Form66_Roc).Rows.Count > ConstantsXbrl.RowIndex_First Then
                                        Dim dr() As DataRow = _ds_Form66_Roc.Tables(ConstantsXbrl.Table_Form66_Roc).Select(ConstantsXbrl.Column_Form66_Roc_Roc_Co_Regn_No & "'" & _Form18_Roc_Co_Regn_No.Trim & "'")
                                        If dr.Length > ConstantsXbrl.RowIndex_First Then
                                            DistrictCombo.Text = CStr(CheckField(dr(ConstantsXbrl.RowIndex_First).Item(ConstantsXbrl.Column_Form66_Roc_Roc_Name), ConstantsXbrl.Column_StringField))
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    ElseIf _ds_CompanyMaster.Tables(ConstantsXbrl.Table_CompanyMaster_Roc).Rows(ConstantsXbrl.RowIndex_First).Item(ConstantsXbrl.Column_CompanyMaster_Roc_Roc_Other).ToString.Trim.Length > 0 Then
                        ' A free-text Roc from the company record goes into WebTextBox7 instead of
                        ' the standard Roc fields.
                        WebTextBox7.Text = CStr(CheckField(_ds_CompanyMaster.Tables(ConstantsXbrl.Table_CompanyMaster_Roc).Rows(ConstantsXbrl.RowIndex_First).Item(ConstantsXbrl.Column_CompanyMaster_Roc_Roc_Other), ConstantsXbrl.Column_StringField))
                        RdbOtherRoc.Checked = True
                        RdbRoc.Enabled = False
                    End If
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Fills TxtRocAddress with one entry per user row. The display text comes from the string
    ''' overload of GetAddress, and the user ID goes into ItemData at the same position. Clearing
    ''' both lists first keeps repeated calls from duplicating entries. _ds_User is kept so that
    ''' GetAddress(Integer) can later search it.
    ''' </summary>
    Private Sub loadDropDowns66()
        Dim objXMLData66_BLL As New XMLData66_BLL

        _ds_User = objXMLData66_BLL.GetData(GCPE.HostComCode)
        objXMLData66_BLL = Nothing
        If _ds_User IsNot Nothing Then
            TxtRocAddress.Items.Clear()
            TxtRocAddress.ItemData.Clear()
            If _ds_User.Tables(ConstantsXbrl.Table_USERS) IsNot Nothing Then
                If _ds_User.Tables(ConstantsXbrl.Table_USERS).Rows.Count > ConstantsXbrl.RowIndex_First Then

                    For Each dr As DataRow In _ds_User.Tables(ConstantsXbrl.Table_USERS).Rows
                        TxtRocAddress.Items.Add(GetAddress(CStr(CheckField(dr.Item(ConstantsXbrl.Column_Users_Name1), ConstantsXbrl.Column_StringField)), CStr(CheckField(dr.Item(ConstantsXbrl.Column_Users_Name2), ConstantsXbrl.Column_StringField)), CStr(CheckField(dr.Item(ConstantsXbrl.Column_Users_Name3), ConstantsXbrl.Column_StringField))))
                        TxtRocAddress.ItemData.Add(CheckField(dr.Item(ConstantsXbrl.Column_Users_User_ID), ConstantsXbrl.Column_IntegerField))

                    Next


                    ' The first entry is selected only when at least one row was added.
                    TxtRocAddress.SelectedIndex = ConstantsXbrl.RowIndex_First
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Joins the three name parts, appending the comma-with-space separator after each non-empty
    ''' part and skipping empty ones. For parts "A", "", "C" the result is "A" + separator + "C" +
    ''' separator, so a trailing separator always remains. If all three are empty the result is an
    ''' empty string.
    ''' </summary>
    Private Function GetAddress(ByVal Name1 As String, ByVal Name2 As String, ByVal Name3 As String) As String

        Dim Addressfill As String = ""

        If Name1 <> "" Then
            Addressfill = Name1 & W23ACEntity.ConstantsXbrl.sCommaWithSpace
        End If

        If Name2 <> "" Then
            Addressfill = Addressfill & Name2 & W23ACEntity.ConstantsXbrl.sCommaWithSpace
        End If

        If Name3 <> "" Then
            Addressfill = Addressfill & Name3 & W23ACEntity.ConstantsXbrl.sCommaWithSpace
        End If
        Return Addressfill
    End Function

    ''' <summary>
    ''' Loads designations into WebDesignation, with Items holding names and ItemData holding IDs in
    ''' matching positions. _ds_Designation is kept so that GetDesignatio can resolve an ID back to
    ''' its name.
    ''' </summary>
    Private Sub loadDesignation()
        Dim _DesignationMaster As DesignationMaster


        _DesignationMaster = New DesignationMaster
        _ds_Designation = _DesignationMaster.GetDesignationData
        _DesignationMaster = Nothing

        WebDesignation.Items.Clear()
        WebDesignation.ItemData.Clear()

        If _ds_Designation IsNot Nothing Then
            If _ds_Designation.Tables(ConstantsXbrl.Table_Designation_Master) IsNot Nothing Then
                For Each dr As DataRow In _ds_Designation.Tables(ConstantsXbrl.Table_Designation_Master).Rows
                    Dim ind As Integer = WebDesignation.Items.Add(dr.Item(ConstantsXbrl.Column_Designation_Desig_Name))
                    Dim IData As Integer = WebDesignation.ItemData.Add(dr.Item(ConstantsXbrl.Column_Designation_Designation_ID))
                Next
            End If
        End If

        WebDesignation.SelectedIndex = ConstantsXbrl.RowIndex_First


    End Sub

    ''' <summary>
    ''' Finds the user row for an ID in _ds_User, which loadDropDowns66 must have filled. It formats
    ''' the row with the three-name overload, so the text equals the matching TxtRocAddress entry.
    ''' It returns an empty string when the dataset, the table or a matching row is missing; with
    ''' several matches, the first one is used.
    ''' </summary>
    Private Function GetAddress(ByVal Usres_ID As Integer) As String
        Dim Addressfill As String = ""

        If _ds_User IsNot Nothing Then
            If _ds_User.Tables(ConstantsXbrl.Table_USERS) IsNot Nothing Then
                Dim drs() As DataRow = _ds_User.Tables(ConstantsXbrl.Table_USERS).Select(ConstantsXbrl.Column_Users_User_ID & "'" & CStr(Usres_ID) & "'")
                If drs.Length > ConstantsXbrl.RowIndex_First Then

                    Addressfill = GetAddress(CStr(CheckField(drs(ConstantsXbrl.RowIndex_First).Item(ConstantsXbrl.Column_Users_Name1), ConstantsXbrl.Column_StringField)), CStr(CheckField(drs(ConstantsXbrl.RowIndex_First).Item(ConstantsXbrl.Column_Users_Name2), ConstantsXbrl.Column_StringField)), CStr(CheckField(drs(ConstantsXbrl.RowIndex_First).Item(ConstantsXbrl.Column_Users_Name3), ConstantsXbrl.Column_StringField)))

                End If
            End If
        End If

        Return Addressfill
    End Function

    ''' <summary>
    ''' Reverse lookup of a designation name from its ID in _ds_Designation, which loadDesignation
    ''' must have filled. It returns an empty string when nothing matches; with several matches, the
    ''' first row is used.
    ''' </summary>
    Private Function GetDesignatio(ByVal DESIGNATION_ID As Integer) As String

        Dim Addressfill As String = ""
        If _ds_Designation IsNot Nothing Then
            If _ds_Designation.Tables(ConstantsXbrl.Table_Designation_Master) IsNot Nothing Then
                Dim drs() As DataRow = _ds_Designation.Tables(ConstantsXbrl.Table_Designation_Master).Select(ConstantsXbrl.Column_Designation_Designation_ID & "'" & CStr(DESIGNATION_ID) & "'")
                If drs.Length > ConstantsXbrl.RowIndex_First Then

                    Addressfill = ConvertToString(drs(ConstantsXbrl.RowIndex_First).Item(ConstantsXbrl.Column_Designation_Desig_Name))
                End If

            End If
        End If

        Return Addressfill
    End Function

    Private Sub Frm_Form18_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Pressing the key equal to KeyCode_Esc closes the form. This handler only receives keys
        ' that reach the form itself.
        If e.KeyCode = ConstantsXbrl.KeyCode_Esc Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_Form18_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is maximized on every load, whatever size the caller or designer set.
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub Btn_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub
    Private Sub Btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Save.Click
        ' SaveData is only reached when IsFormValid returns True, so nothing is saved from a form
        ' that fails validation.
        If IsFormValid() = True Then
            Call SaveData()
        End If
    End Sub

End Class
