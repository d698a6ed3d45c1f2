Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.String
Imports System.Math
Imports Brasatia.Web.Util23AC.clsWebUltility
Imports WebWinFormsUI.Docking
Imports system.IO
Imports System.Web.Services.Protocols

Imports W23ACBLL.GeneralInfo_BLL
Imports W23ACBLL.GeneralInfo_Class

Imports BrasatiaException.BrasatiaException

Imports RegistrationCommn

Imports WebWinFormsUI.GlobalApp
Imports WebWinFormsUI

Partial Public Class frm_GenerateXmlNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wait window that is created and shown at the start of each save, then closed and disposed
    ''' before that save returns.
    ''' </summary>
    Dim frmWait As frm_wait
    ''' <summary>
    ''' Shared by every Save and Apply helper: each helper writes one item into Data_GeneralInfo and
    ''' calls AddGeneralInfo on it. It is created fresh at the start of SaveGeneralInfo and set to
    ''' Nothing at the end, so the helpers need it to be non-Nothing when they run.
    ''' </summary>
    Dim objGeneralInfoBLL As W23ACBLL.GeneralInfo_BLL
    Dim objException As BrasatiaException.BrasatiaException
    ''' <summary>
    ''' Fiscal year stamped as Fyear on every item that any helper adds.
    ''' </summary>
    Dim intFyear As Integer
    ''' <summary>
    ''' Stamped as FlagC1 on every item, alongside intFyear.
    ''' </summary>
    Dim strFlagC1 As String
    ''' <summary>
    ''' Refreshed from CbBcuOption only after a save whose Insert succeeds.
    ''' </summary>
    Dim blnBcuOption As Boolean
    ''' <summary>
    ''' Read by FillCompanyInfo, which takes each company field from a fixed row position of one
    ''' table.
    ''' </summary>
    Dim dsCompanyInfo As DataSet

    ''' <summary>
    ''' Each helper adds one item through AddGeneralInfo, and the single Insert call further down
    ''' decides whether the save succeeded. The order of the calls below is the order in which items
    ''' are added.
    ''' </summary>
    Private Sub SaveGeneralInfo()
        frmWait = New frm_wait
        frmWait.Show()
        ' Lets the wait window paint before the long run of helper calls blocks the UI thread.
        Application.DoEvents()
        objGeneralInfoBLL = New W23ACBLL.GeneralInfo_BLL
        ' Passed to Insert; on failure, its DatabaseError text is what the user sees.
        objException = BrasatiaException.BrasatiaException.getNewObject
        '*************************************************************************************
        SaveElement(lblInfo01, ctlInfo01)
        SaveElement(lblInfo02, ctlInfo02)
        SaveElement(lblInfo03, ctlInfo03)
        SaveElement(lblInfo04, ctlInfo04)
        SaveElement(lblInfo05, ctlInfo05)
        SaveElement(lblInfo06, ctlInfo06)
        SaveElement(lblInfo07, ctlInfo07)
        SaveElement(lblInfo08, ctlInfo08)
        SaveElement(lblInfo09, ctlInfo09)
        SaveElement(lblInfo10, ctlInfo10)
        ' Items 11 and 12 are sent only while rdoInfo45 is checked; otherwise no item for them is
        ' added at all, rather than an empty one.
        If rdoInfo45.Checked = True Then
            SaveElement(lblInfo11, ctlInfo11)
            SaveElement(lblInfo12, ctlInfo12)
        End If
        SaveElement(lblInfo13, ctlInfo13)
        SaveElement(lblInfo14, txtInfo14)
        SaveElement(lblInfo15, txtInfo15)
        SaveElement(lblInfo16, ctlInfo16)
        SaveElement(lblInfo17, txtInfo17)
        SaveElement(lblInfo18, txtInfo18)
        ' Items 19 to 21 are skipped entirely while grpOptionalInfo is disabled.
        If grpOptionalInfo.Enabled = True Then
            SaveElement(lblInfo19, txtInfo19)
            SaveElement(lblInfo20, txtInfo20)
            SaveElement(lblInfo21, ctlInfo21)
        End If
        SaveElement(lblInfo22, txtInfo22)
        SaveElement(lblInfo23, txtInfo23)
        SaveElement(lblInfo24, txtInfo24)
        SaveElement(lblInfo25, txtInfo25)
        SaveElement(lblInfo26, txtInfo26)
        SaveElement(lblInfo27, ctlInfo27)
        SaveElement(lblInfo28, ctlInfo28)
        ' Three-choice items go through ApplyElement, which always adds an item, using
        ' VAL_OPT_NONE when no choice is checked.
        ApplyElement(lblInfo29, rdoInfo29a, rdoInfo29b, rdoInfo29c)
        ApplyElement(lblInfo30, rdoInfo30a, rdoInfo30b, rdoInfo30c)
        ApplyElement(lblInfo31, rdoInfo31a, rdoInfo31b, rdoInfo31c)
        SaveElement(lblInfo32, ctlInfo32)
        SaveElement(lblInfo33, ctlInfo33)
        SaveElement(lblInfo34, ctlInfo34)
        SaveElement(lblInfo35, ctlInfo35)
        SaveElement(lblInfo36, ctlInfo36)
        ApplyElement(lblInfo37, rdoInfo37a, rdoInfo37b, rdoInfo37c)
        SaveElement(lblInfo38, ctlInfo38)
        ' Item 39 is handled inline instead of through ApplyElement. All three branches take the
        ' ID from rdoInfo39a.Tag and the element name from lblInfo39.Tag, and only Data differs.
        ' When none of the three is checked, no item is added.
        If rdoInfo39a.Checked = True Then
            objGeneralInfoBLL.Data_GeneralInfo.ID = rdoInfo39a.Tag
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_CHOICE_1
            objGeneralInfoBLL.Data_GeneralInfo.Fyear = intFyear
            objGeneralInfoBLL.Data_GeneralInfo.Elementname = lblInfo39.Tag
            objGeneralInfoBLL.Data_GeneralInfo.FlagC1 = strFlagC1
            objGeneralInfoBLL.AddGeneralInfo()
        ElseIf rdoInfo39b.Checked = True Then
            objGeneralInfoBLL.Data_GeneralInfo.ID = rdoInfo39a.Tag
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_CHOICE_2
            objGeneralInfoBLL.Data_GeneralInfo.Fyear = intFyear
            objGeneralInfoBLL.Data_GeneralInfo.Elementname = lblInfo39.Tag
            objGeneralInfoBLL.Data_GeneralInfo.FlagC1 = strFlagC1
            objGeneralInfoBLL.AddGeneralInfo()
        ElseIf rdoInfo39c.Checked = True Then
            objGeneralInfoBLL.Data_GeneralInfo.ID = rdoInfo39a.Tag
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_CHOICE_3
            objGeneralInfoBLL.Data_GeneralInfo.Fyear = intFyear
            objGeneralInfoBLL.Data_GeneralInfo.Elementname = lblInfo39.Tag
            objGeneralInfoBLL.Data_GeneralInfo.FlagC1 = strFlagC1
            objGeneralInfoBLL.AddGeneralInfo()
        End If
        ' Two-choice items: VAL_FIRST, VAL_SECOND, or VAL_NONE when neither radio is checked.
        SaveElement(lblInfo40, rdoInfo40a, rdoInfo40b)
        SaveElement(lblInfo41, rdoInfo41a, rdoInfo41b)
        SaveElement(lblInfo42, ctlInfo42)
        SaveElement(lblInfo43, rdoInfo43)
        SaveElement(lblInfo44, ctlInfo44)
        ' rdoInfo45 is stored as checked or unchecked, and it also decides above whether items 11
        ' and 12 are sent.
        SaveElement(lblInfo45, rdoInfo45)

        ' The section savers must run before Insert and while objGeneralInfoBLL is still set, so
        ' that their items go out in the same Insert.
        Call SaveCompanyInfo()
        Call SaveGeneralInfoSection2()
        Call SaveGeneralInfoSection3()
        Call SaveGeneralInfoSection4()
        Call SaveGeneralInfoSection5()
        ' On success the wait window is closed first, then general info, form data and the audit
        ' grid are reloaded before the confirmation message appears.
        If objGeneralInfoBLL.Insert(gDbConnection, objException) Then
            frmWait.Close()
            Call RefreshGeneralInfo()
            blnBcuOption = CbBcuOption
            Call LoadformData()
            Call FillGridAuditr()
            Application.DoEvents()
            Dim p1 As DialogResult = MessageBox.Show(Msg_save, gAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frmWait.Close()
            Application.DoEvents()
            Dim p1 As DialogResult = MessageBox.Show(objException.DatabaseError, gAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Releases the business object, so the next save starts with a new one and no items left
        ' over from this run.
        objGeneralInfoBLL = Nothing
        frmWait.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Adds the company items to the same business object. It also runs when rdoInfo43 changes, and
    ''' it depends on objGeneralInfoBLL already being set.
    ''' </summary>
    Private Sub SaveCompanyInfo()
        SaveElement(lblCompany01, txtCompany01)
        SaveElement(lblCompany02, txtCompany02)
        SaveElement(lblCompany03, txtCompany03)
        SaveElement(lblCompany04, txtCompany04)
        SaveElement(lblCompany05, txtCompany05)
        SaveElement(lblCompany06, txtCompany06)
        ' Country is always sent. Province goes through SaveOptionalElement, which fills Data only
        ' when its control is selected.
        SaveElement(lblCountry, cboCountry)
        SaveOptionalElement(lblProvince, cboProvince)
        ApplyElement(lblCompany09, cboCompany09)
        SaveElement(lblCompany10, txtCompany10)
        SaveElement(lblCompany11, txtCompany11)
        SaveElement(lblCompany12, txtCompany12)
        SaveElement(lblCompany13, txtCompany13)
        SaveElement(lblCompany14, ctlCompany14)
        SaveElement(lblCompany15, ctlCompany15)
    End Sub

    ''' <summary>
    ''' Runs when rdoLoadCompany changes. It walks the company labels and controls that
    ''' SaveCompanyInfo also uses, in the order listed here.
    ''' </summary>
    Private Sub LoadCompanyInfo() Handles rdoLoadCompany.CheckedChanged
        ApplyElement(lblCompany01, txtCompany01)
        ApplyElement(lblCompany02, txtCompany02)
        ApplyElement(lblCompany03, txtCompany03)
        ApplyElement(lblCompany05, txtCompany05)
        ApplyElement(lblCompany06, txtCompany06)
        ApplyElement(lblCompany04, txtCompany04)
        LoadComboItem(lblProvince, cboProvince)
        LoadComboValue(lblCompany09, cboCompany09)
        ApplyElement(lblCountry, cboCountry)
        ApplyElement(lblCompany10, txtCompany10)
        ApplyElement(lblCompany11, txtCompany11)
        ApplyElement(lblCompany12, txtCompany12)
        ApplyElement(lblCompany13, txtCompany13)
        SaveOptionalElement(lblCompany14, ctlCompany14, ctlCompany14b)
    End Sub

    ''' <summary>
    ''' Precondition: dsCompanyInfo must be set, and the table must hold at least seven rows. Row 0
    ''' gives the company, 1 the tax code, 2 the street, 3 the county, 4 the country, 5 the province
    ''' and 6 the website, each read from its own column.
    ''' </summary>
    Private Sub FillCompanyInfo() Handles btnGetCompanyInfo.Click
        If dsCompanyInfo.Tables(NAME_REP_OBJECTINFOR) IsNot Nothing Then
            ' Each value passes through CheckNullValue with DIEU_KIEN_VT before being turned into
            ' text and trimmed.
            txtCompany01.Text = CheckNullValue(dsCompanyInfo.Tables(NAME_REP_OBJECTINFOR).Rows(0)(FIELD_COMPANY_MST), DIEU_KIEN_VT).ToString().Trim()
            txtCompany02.Text = CheckNullValue(dsCompanyInfo.Tables(NAME_REP_OBJECTINFOR).Rows(1)(FIELD_TAXCODE), DIEU_KIEN_VT).ToString().Trim()
            txtCompany03.Text = CheckNullValue(dsCompanyInfo.Tables(NAME_REP_OBJECTINFOR).Rows(2)(FIELD_STREET), DIEU_KIEN_VT).ToString().Trim()
            txtCompany04.Text = CheckNullValue(dsCompanyInfo.Tables(NAME_REP_OBJECTINFOR).Rows(3)(FIELD_COUNTY), DIEU_KIEN_VT).ToString().Trim()

            ' When the country id in row 4 equals Province, only the province is filled, using the
            ' name GetProvinceName finds for the id in row 5, and cboCountry is left unchanged.
            If CheckNullValue(dsCompanyInfo.Tables(NAME_REP_OBJECTINFOR).Rows(4)(FIELD_COUNTRY), DIEU_KIEN_ID) = Province Then
                cboProvince.Text = GetProvinceName(CheckNullValue(dsCompanyInfo.Tables(NAME_REP_OBJECTINFOR).Rows(5)(FIELD_PROVINCES), DIEU_KIEN_ID)).ToString()
            Else
                ' Otherwise the country name is resolved from its id, and the province is taken as
                ' the name stored in row 5 rather than looked up.
                cboCountry.Text = GetCountryName(CheckNullValue(dsCompanyInfo.Tables(NAME_REP_OBJECTINFOR).Rows(4)(FIELD_COUNTRY), DIEU_KIEN_ID))
                cboProvince.Text = CheckNullValue(dsCompanyInfo.Tables(NAME_REP_OBJECTINFOR).Rows(5)(FIELD_PROVINCE_NAME), DIEU_KIEN_VT)
            End If
            ' The website column goes into cboCompany09.
            cboCompany09.Text = CheckNullValue(dsCompanyInfo.Tables(NAME_REP_OBJECTINFOR).Rows(6)(FILED_WEBSITE), DIEU_KIEN_VT).ToString().Trim()
        End If
    End Sub

    ''' <summary>
    ''' Date items: Data is written only when the picker's check box is ticked, as the number
    ''' DateToNumber gives for the picked value. ID, year, element name and flag are written on
    ''' every call.
    ''' </summary>
    Private Sub SaveElement(ByVal lblElement As System.Windows.Forms.Label, ByVal dtpValue As System.Windows.Forms.DateTimePicker)
        objGeneralInfoBLL.Data_GeneralInfo.ID = dtpValue.Tag
        If dtpValue.Checked = True Then
            objGeneralInfoBLL.Data_GeneralInfo.Data = WebControlCS.UtilHelper.DateToNumber(dtpValue.Value)
        End If
        objGeneralInfoBLL.Data_GeneralInfo.Fyear = intFyear
        objGeneralInfoBLL.Data_GeneralInfo.Elementname = lblElement.Tag
        objGeneralInfoBLL.Data_GeneralInfo.FlagC1 = strFlagC1
        objGeneralInfoBLL.AddGeneralInfo()
    End Sub
    ''' <summary>
    ''' Text items: unlike the other helpers, the ID passes through CheckNullValue with
    ''' DIEU_KIEN_ID. The Text is stored as typed, without trimming.
    ''' </summary>
    Private Sub SaveElement(ByVal lblElement As System.Windows.Forms.Label, ByVal txtValue As System.Windows.Forms.TextBox)

        objGeneralInfoBLL.Data_GeneralInfo.ID = CheckNullValue(txtValue.Tag, DIEU_KIEN_ID)
        objGeneralInfoBLL.Data_GeneralInfo.Data = txtValue.Text
        objGeneralInfoBLL.Data_GeneralInfo.Fyear = intFyear
        objGeneralInfoBLL.Data_GeneralInfo.Elementname = lblElement.Tag
        objGeneralInfoBLL.Data_GeneralInfo.FlagC1 = strFlagC1
        objGeneralInfoBLL.AddGeneralInfo()
    End Sub
    ''' <summary>
    ''' Single radio items always add a value, VAL_CHECKED or VAL_UNCHECKED, so an unchecked radio
    ''' is still saved.
    ''' </summary>
    Private Sub SaveElement(ByVal lblElement As System.Windows.Forms.Label, ByVal rdoValue As System.Windows.Forms.RadioButton)
        objGeneralInfoBLL.Data_GeneralInfo.ID = rdoValue.Tag
        If rdoValue.Checked = True Then
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_CHECKED
        Else
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_UNCHECKED
        End If
        objGeneralInfoBLL.Data_GeneralInfo.Fyear = intFyear
        objGeneralInfoBLL.Data_GeneralInfo.Elementname = lblElement.Tag
        objGeneralInfoBLL.Data_GeneralInfo.FlagC1 = strFlagC1
        objGeneralInfoBLL.AddGeneralInfo()
    End Sub
    ''' <summary>
    ''' Data is set to VAL_SELECTED only when the radio is checked.
    ''' </summary>
    Private Sub SaveOptionalElement(ByVal lblElement As System.Windows.Forms.Label, ByVal rdoValue As System.Windows.Forms.RadioButton)
        objGeneralInfoBLL.Data_GeneralInfo.ID = rdoValue.Tag
        If rdoValue.Checked = True Then
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_SELECTED
        End If
        objGeneralInfoBLL.Data_GeneralInfo.Fyear = intFyear
        objGeneralInfoBLL.Data_GeneralInfo.Elementname = lblElement.Tag
        objGeneralInfoBLL.Data_GeneralInfo.FlagC1 = strFlagC1
        objGeneralInfoBLL.AddGeneralInfo()
    End Sub
    ''' <summary>
    ''' The first radio is tested first, so it wins if both report checked. The ID always comes from
    ''' the first radio's Tag.
    ''' </summary>
    Private Sub SaveElement(ByVal lblElement As System.Windows.Forms.Label, ByVal rdoFirst As System.Windows.Forms.RadioButton, ByVal rdoSecond As System.Windows.Forms.RadioButton)

        objGeneralInfoBLL.Data_GeneralInfo.ID = rdoFirst.Tag
        If rdoFirst.Checked = True Then
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_FIRST
        ElseIf rdoSecond.Checked = True Then
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_SECOND
        Else
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_NONE
        End If
        objGeneralInfoBLL.Data_GeneralInfo.Fyear = intFyear
        objGeneralInfoBLL.Data_GeneralInfo.Elementname = lblElement.Tag
        objGeneralInfoBLL.Data_GeneralInfo.FlagC1 = strFlagC1
        objGeneralInfoBLL.AddGeneralInfo()
    End Sub
    ''' <summary>
    ''' Checked in order first, second, third; the first checked radio decides the code, and
    ''' VAL_OPT_NONE is sent when none is checked. The ID always comes from rdoFirst.Tag.
    ''' </summary>
    Private Sub ApplyElement(ByVal lblElement As System.Windows.Forms.Label, ByVal rdoFirst As System.Windows.Forms.RadioButton, ByVal rdoSecond As System.Windows.Forms.RadioButton, ByVal rdoThird As System.Windows.Forms.RadioButton)

        objGeneralInfoBLL.Data_GeneralInfo.ID = rdoFirst.Tag
        If rdoFirst.Checked = True Then
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_OPT1
        ElseIf rdoSecond.Checked = True Then
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_OPT2
        ElseIf rdoThird.Checked = True Then
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_OPT3
        Else
            objGeneralInfoBLL.Data_GeneralInfo.Data = VAL_OPT_NONE
        End If
        objGeneralInfoBLL.Data_GeneralInfo.Fyear = intFyear
        objGeneralInfoBLL.Data_GeneralInfo.Elementname = lblElement.Tag
        objGeneralInfoBLL.Data_GeneralInfo.FlagC1 = strFlagC1
        objGeneralInfoBLL.AddGeneralInfo()
    End Sub
End Class
