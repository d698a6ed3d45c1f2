Imports Brasatia.Web.WebUtil23AC
Imports W23ACBLL
Imports W23ACEntity
Imports BrasatiaException
Imports brasatia.winhtmlUtilControl
Imports System.Math
Imports WebControlCs
Partial Public Class FrmNonIndividual
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtdirIndirSubscriber As WebControl.WebTextBox
    Friend WithEvents lstNonInd As System.Windows.Forms.ListView
    Friend WithEvents txtSubShareNo As WebControl.WebTextBox
    Friend WithEvents btnCreate1 As System.Windows.Forms.Button
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents TxtNomineeSnameofNon As WebControl.WebTextBox
    Friend WithEvents btnCreate2 As System.Windows.Forms.Button

    ''' <summary>
    ''' Each handler creates its own business object. The read handlers set it back to Nothing once
    ''' their table is fetched, so no business object is kept between events.
    ''' </summary>
    Dim objSubscriber As FormNoINC_BLL
    ''' <summary>
    ''' Holds the nomination rows for WebCommon.SubscriberID. It is filled on load and again after
    ''' each successful save.
    ''' </summary>
    Dim dtSubscriberList As DataTable
    ''' <summary>
    ''' Holds the nomination rows for the pair WebCommon.SubscriberID and idSubscriber, as fetched
    ''' by btnCreate1.
    ''' </summary>
    Dim dtsub_Nomination As DataTable
    Dim idSubscriber As Integer

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Sub Sendoption()
        WebcontrolCS.UIObjectMethods.LoadOptions(Me)
    End Sub

    Private Sub FrmNonIndividual_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub FrmNonIndividual_Load() Handles MyBase.Load
        objSubscriber = New FormNoINC_BLL
        ' The handler takes no parameters because Visual Basic's relaxed delegates allow it to
        ' omit them. The save therefore calls it directly to reload this table.
        dtSubscriberList = objSubscriber.GetFrom_allNomination(WebCommon.SubscriberID).Tables(0)
        objSubscriber = Nothing
    End Sub

    Private Sub btnCreate1_Click() Handles btnCreate1.Click
        objSubscriber = New FormNoINC_BLL
        dtsub_Nomination = objSubscriber.GetFrom_Nomination(WebCommon.SubscriberID, idSubscriber).Tables(0)
        objSubscriber = Nothing
    End Sub

    ''' <summary>
    ''' Fills every selection list the save reads. This must happen before a save, because the save
    ''' indexes ItemData by SelectedIndex on these lists.
    ''' </summary>
    Private Sub lstNonInd_DoubleClick() Handles lstNonInd.DoubleClick
        Funding()
        UIUtility.FillQualification(Me.cmbQualification)
        UIUtility.FillState(Me.cmbRegState)
        UIUtility.FillCountry(Me.cmbCountry)
        ' The nationality list is filled from the country list, so its ItemData holds country
        ' entries.
        UIUtility.FillCountry(Me.cmbNationlity)
        UIUtility.FillCountry(Me.cmbAuthcountry)
        UIUtility.FillState(Me.cmbAuthState)
        Category()
    End Sub
    ''' <summary>
    ''' Items and ItemData are added in step, so the display text at index i and the value at index
    ''' i describe the same entry. Unlike Category, this method does not clear either list before
    ''' adding.
    ''' </summary>
    Private Sub Funding() Handles btnCreate.Click
        Dim ComIndex As Integer = cmbNomineeFunding.Items.Add("SELF FUNDING")
        cmbNomineeFunding.ItemData.Add("SELF FUNDING")

        cmbNomineeFunding.Items.Add("PROMOTOR")
        cmbNomineeFunding.ItemData.Add("PROMOTOR")

        Dim ComFund As Integer = cmbNomineeFunding.Items.Add("PRIVATE LIMITED COMPANY")
        cmbNomineeFunding.ItemData.Add("PRIVATE LIMITED COMPANY")

        Dim CompanyFunding As Integer = cmbNomineeFunding.Items.Add("PUBLIC LIMITED COMPANY")
        Dim AmountCompany As Integer = cmbNomineeFunding.ItemData.Add("PUBLIC LIMITED COMPANY")

        Dim LLP As Integer = cmbNomineeFunding.Items.Add("LLP")
        Dim FigureLLP As Integer = cmbNomineeFunding.ItemData.Add("LLP")
    End Sub
    ''' <summary>
    ''' Maps a funding label to its stored code. For the five known labels the code is the label
    ''' itself; any other text falls through the Select Case and returns an empty string.
    ''' </summary>
    Private Function FundingCode(ByVal searchText As String) As String
        Dim strCode As String = ""
        Select Case searchText
            Case "SELF FUNDING"
                strCode = "SELF FUNDING"
            Case "PROMOTOR"
                strCode = "PROMOTOR"
            Case "PRIVATE LIMITED COMPANY"
                strCode = "PRIVATE LIMITED COMPANY"
            Case "PUBLIC LIMITED COMPANY"
                strCode = "PUBLIC LIMITED COMPANY"
            Case "LLP"
                strCode = "LLP"
        End Select
        Return strCode
    End Function
    ''' <summary>
    ''' Clears both lists first, so however many times it runs, the list ends with exactly four
    ''' entries. The first is at index 0.
    ''' </summary>
    Private Sub Category() Handles btnCategory.Click

        cmbNomineeCategory.Items.Clear()
        cmbNomineeCategory.ItemData.Clear()

        Dim ComIndex As Integer = cmbNomineeCategory.Items.Add("SELF FUNDING")
        cmbNomineeCategory.ItemData.Add("SELF FUNDING")


        Dim ComFund As Integer = cmbNomineeCategory.Items.Add("PRIVATE LIMITED COMPANY")
        cmbNomineeCategory.ItemData.Add("PRIVATE LIMITED COMPANY")


        Dim CompanyFunding As Integer = cmbNomineeCategory.Items.Add("PUBLIC LIMITED COMPANY")
        cmbNomineeCategory.ItemData.Add("PUBLIC LIMITED COMPANY")


        Dim LLP As Integer = cmbNomineeCategory.Items.Add("LLP")
        Dim FigCate As Integer = cmbNomineeCategory.ItemData.Add("LLP")

    End Sub

    ''' <summary>
    ''' Works like FundingCode but covers only the four category labels. "PROMOTOR" is among the
    ''' labels it does not match, so it returns an empty string.
    ''' </summary>
    Private Function CategoryCode(ByVal searchText As String) As String
        Dim strCode As String = ""
        Select Case searchText
            Case "SELF FUNDING"
                strCode = "SELF FUNDING"
            Case "PRIVATE LIMITED COMPANY"
                strCode = "PRIVATE LIMITED COMPANY"
            Case "PUBLIC LIMITED COMPANY"
                strCode = "PUBLIC LIMITED COMPANY"
            Case "LLP"
                strCode = "LLP"
        End Select
        Return strCode
    End Function
    ''' <summary>
    ''' This handler runs on every change to the nominee category selection and on Add Subscriber.
    ''' It builds and saves one complete subscriber record for the company worked on.
    ''' </summary>
    Private Sub btnCreate_Click() Handles cmbNomineeCategory.SelectedIndexChanged, btnAddSubscriber.Click
        objBrasaTiaException = BrasatiaException.BrasatiaException.getNewObject
        objsubScriber = New FormNoINC_BLL

        ' The Category field takes the funding list's displayed text. The category list's own
        ' selection goes to OcupationType further down.
        objSubscriber.Data_Nomination.Category = cmbNomineeFunding.Text
        objSubscriber.Data_Nomination.CIN = txtCIN.Text
        objSubscriber.Data_Nomination.bodycorporate = TxtBodyCorporateName.Text
        objSubscriber.Data_Nomination.FirstName = TxtFnameNonINC.Text
        objSubscriber.Data_Nomination.MiddleName = TxtMnameNonInc.Text
        objSubscriber.Data_Nomination.SurName = TxtLnameNonINC.Text
        objSubscriber.Data_Nomination.FName = txtF1fniNon.Text
        objSubscriber.Data_Nomination.MName = txtM1MniNon.Text
        objSubscriber.Data_Nomination.SName = txtS1SNniNon.Text
        ' Gender is stored as the selected position written as text. For example, the third entry
        ' gives "2", and no selection gives "-1".
        objSubscriber.Data_Nomination.Gender = (CStr(cmbGenderNonINC.SelectedIndex))
        objSubscriber.Data_Nomination.Placebirth = txtPlaceOfBirth.Text
        objSubscriber.Data_Nomination.Nationlity = (cmbNationlity.ItemData(cmbNationlity.SelectedIndex))
        ' The guard is >= 1, so both index 0 and no selection (-1) leave Qualification unset. Only
        ' the second entry onward is saved.
        If cmbQualification.SelectedIndex >= 1 Then
            objSubscriber.Data_Nomination.Qualification = (cmbQualification.ItemData(cmbQualification.SelectedIndex))
        End If
        ' DOB is written only when the date picker's check box is ticked. Otherwise the field
        ' keeps whatever value the new object gave it.
        If cmbNomineeInsDOB.Checked = True Then
            objSubscriber.Data_Nomination.DOB = Convert.ToInt64(UtilHelper.DateToNumber(cmbNomineeInsDOB.Value.Date))
        End If
        ' With the list that Category builds, index 0 is "SELF FUNDING". Choosing it therefore
        ' leaves OcupationType unset, just as no selection does.
        If (cmbNomineeCategory.SelectedIndex >= 1) Then
            objSubscriber.Data_Nomination.OcupationType = (cmbNomineeCategory.ItemData(cmbNomineeCategory.SelectedIndex))
        End If
        objSubscriber.Data_Nomination.PAN = (txtPanNumberNonInc.Text)
        objSubscriber.Data_Nomination.FlagC2 = TxtNomineeSnameofNon.Text
        objSubscriber.Data_Nomination.OcupationArea = CStr(WebcontrolCS.UIObjectMethods.NullToValue(TxtdirIndirSubscriber.Text, ""))

        ' NullToValue supplies "0" in place of a missing value, and CDbl then converts the text.
        ' For example, "1500" becomes 1500.0, while text that is not numeric makes CDbl throw
        ' InvalidCastException.
        objSubscriber.Data_Nomination.EquitySubShare = CDbl(WebcontrolCS.UIObjectMethods.NullToValue(TxtEquitynomshareNonINC.Text, "0"))

        objSubscriber.Data_Nomination.EquityAmtShare = CDbl(WebcontrolCS.UIObjectMethods.NullToValue(TxtEquityAmtNom.Text, "0"))

        objSubscriber.Data_Nomination.PrefanceNumShare = CDbl(WebcontrolCS.UIObjectMethods.NullToValue(TxtPrefenancesNon.Text, "0"))

        objSubscriber.Data_Nomination.PrefanceAmtShare = CDbl(WebcontrolCS.UIObjectMethods.NullToValue(TxtPrefnceAmtNon.Text, "0"))

        ' The nomination block is complete at this point. Each Add call follows the filling of its
        ' own Data_ block, in the order nomination, registered office, authorised person.
        objSubscriber.AddNominationMaster()

        objSubscriber.Data_AddressReg.Line1 = txtRegoffadd1.Text
        objSubscriber.Data_AddressReg.Line2 = txtRegOffadd2.Text

        If (cmbRegState.SelectedIndex >= 1) Then
            ' States are read through ItemData1, while countries use ItemData. Both results are
            ' converted with CInt.
            objSubscriber.Data_AddressReg.StateId = CInt(cmbRegState.ItemData1(cmbRegState.SelectedIndex))
        End If
        objSubscriber.Data_AddressReg.City = txtCity.Text
        objSubscriber.Data_AddressReg.PhoneCode = txtPhoneCode.Text
        objSubscriber.Data_AddressReg.Phone = txtPhoneNonINC.Text
        If (cmbCountry.SelectedIndex >= 1) Then
            objSubscriber.Data_AddressReg.CountryID = CInt(cmbCountry.ItemData(cmbCountry.SelectedIndex))
        End If

        objSubscriber.Data_AddressReg.Fax = txtFaxNonInd.Text
        objSubscriber.Data_AddressReg.Pin = TxtPincde.Text
        objSubscriber.Data_AddressReg.email = txtEmailNonInd.Text

        objSubscriber.AddRegisterofficeAdd()

        ' The authorised person's address has a Mobile field, which the registered office block
        ' does not have.
        objSubscriber.Data_AuthPrsnAdd.Line1 = txtAuthrdPrsnNonINC1.Text
        objSubscriber.Data_AuthPrsnAdd.Line2 = txtAuthrdPrsnNonINC2.Text

        If (cmbAuthcountry.SelectedIndex >= 1) Then
            objSubscriber.Data_AuthPrsnAdd.CountryID = CInt(cmbAuthcountry.ItemData(cmbAuthcountry.SelectedIndex))
        End If
        If (cmbAuthState.SelectedIndex >= 1) Then
            objSubscriber.Data_AuthPrsnAdd.StateId = CInt(cmbAuthState.ItemData1(cmbAuthState.SelectedIndex))
        End If

        objSubscriber.Data_AuthPrsnAdd.PhoneCode = TxtAuthptrsnCode.Text
        objSubscriber.Data_AuthPrsnAdd.Phone = txtPhoneauthPerson.Text
        objSubscriber.Data_AuthPrsnAdd.City = txtAuthrizedCity.Text

        objSubscriber.Data_AuthPrsnAdd.Fax = TxtAuthrdPrsnFax.Text
        objSubscriber.Data_AuthPrsnAdd.email = TxtAuthrdEmail.Text
        objSubscriber.Data_AuthPrsnAdd.Mobile = TxtMobileNon.Text
        objSubscriber.Data_AuthPrsnAdd.Pin = TxtauthrdPin.Text
        objSubscriber.AddAuthorisedPersonAdd()

        ' Insertsub returns True on success. On failure the error details come back through
        ' objBrasaTiaException, which was created fresh at the start of this handler.
        If (objSubscriber.Insertsub(CLSCompny.c_CompId, objBrasaTiaException)) Then
            ' The subscriber table is reloaded before the list is refreshed and the inputs are
            ' cleared, so the new record appears in the refreshed list.
            FrmNonIndividual_Load()
            GetSubscriberList()
            CleanNonsubcreate()
            Dim Result As DialogResult = MessageBox.Show("Subscriber successfully registered!", WebCommon.appName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The error message shows the exception object's DatabaseError text, and the form
            ' keeps what the user entered.
            Dim Result As DialogResult = MessageBox.Show(objBrasaTiaException.DatabaseError, WebCommon.appName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
