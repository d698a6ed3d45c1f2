Option Compare Text

Imports W23ACBLL
Imports W23ACEntity
Imports System.Windows.Forms
Imports BrasatiaException
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports Brasatia.Web.Mstate
Imports WebControlCS.UtilHelper
Imports System.Math
Imports WebUtilCS.clsUtility


Partial Public Class Frm_CompanyMas
    Inherits System.Windows.Forms.Form

#Region "Private Member"

    ''' <summary>
    ''' Business object that gathers every section of the new company and is written out by a single
    ''' Insert call; Save_Data creates a fresh instance on each save, so nothing carries over
    ''' between attempts.
    ''' </summary>
    Private arObjCompanyMaster As W23ACBLL.CompanyMaster
    Private Wex As BrasatiaException.BrasatiaException
    Private intBranchId As Integer
    Private bMoreRecord As Boolean
    ''' <summary>
    ''' Chooses the path on save: False runs Save_Data to insert a new company, True runs Edit_Data.
    ''' </summary>
    Private bEditFlag As Boolean
    ''' <summary>
    ''' Wait screen shown while saving; Button_Save_Click closes it when the save ends.
    ''' </summary>
    Private fn As frm_wait
    ''' <summary>
    ''' Authorised capital written to the company record; Save_Data copies whatever value this field
    ''' holds at save time and never reads it from a control.
    ''' </summary>
    Dim toBeSaved As Double
    ''' <summary>
    ''' Number of members, copied into the company record on save in the same way as toBeSaved.
    ''' </summary>
    Private nos As Integer
    ''' <summary>
    ''' Compared case-insensitively under Option Compare Text to pick TypeOfComp 2 or 1.
    ''' </summary>
    Private Compy As String
    ''' <summary>
    ''' Lookup of entity types; its "Entity" table maps the EntityType combo's display text to the
    ''' EntityCode that is saved.
    ''' </summary>
    Private EntityList As DataSet

#End Region

#Region "Combo Data"


    ''' <summary>
    ''' Selects the first item whose ItemData, trimmed, equals val1 trimmed; under Option Compare
    ''' Text the match ignores case, so "abc " selects an item holding "ABC". If nothing matches,
    ''' SelectedIndex keeps its old value.
    ''' </summary>
    Private Sub FindSelectItem(ByVal val1 As String, ByRef c As WebControl.WebCombo)
        For i As Integer = 0 To c.Items.Count - 1
            If c.ItemData(i).ToString.Trim() = val1.Trim Then
                c.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub
#End Region
    ''' <summary>
    ''' Validation runs before the wait screen appears, so a failed check shows nothing and saves
    ''' nothing.
    ''' </summary>
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        If Validate_Data() = False Then Exit Sub
        fn = New frm_wait
        fn.Show()
        ' Lets the wait form paint before the save, which runs on the UI thread and blocks it
        ' until it finishes.
        Application.DoEvents()
        Try
            If bEditFlag = False Then
                Save_Data()
            Else
                Edit_Data()
            End If
        Finally
            fn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the business object one section at a time and registers each with its Add call, in
    ''' this order: company list, login, company master, registered address, corporate address.
    ''' Insert then writes them all, and Wex collects any database error.
    ''' </summary>
    Private Sub Save_Data()
        Wex = BrasatiaException.BrasatiaException.getNewObject()
        arObjCompanyMaster = New W23ACBLL.CompanyMaster

        arObjCompanyMaster.Data_CompanyList.DisplayName = NewCompanyControl1_DisplayName.Text
        arObjCompanyMaster.Data_CompanyList.CompanyName = NewCompanyControl1_companyname.Text

        ' Without a selected category, FlagN1 keeps the default of a new CompanyList.
        If NewCompanyControl1_MainCategory.SelectedIndex > -1 Then arObjCompanyMaster.Data_CompanyList.FlagN1 = NewCompanyControl1_MainCategory.ItemData(NewCompanyControl1_MainCategory.SelectedIndex)

        arObjCompanyMaster.AddCompanyList()

   

        arObjCompanyMaster.Data_Login.LoginName = WebText_Username.Text
        arObjCompanyMaster.Data_Login.LoginPassword = WebText_Password.Text
        arObjCompanyMaster.AddLogin()



        arObjCompanyMaster.Data_CompanyMaster.CompanyCIN = WebText_CIN.Text
        arObjCompanyMaster.Data_CompanyMaster.CompanyGLN = WebText_GLN.Text


        If WebCombo_CompType.SelectedIndex >= 0 Then arObjCompanyMaster.Data_CompanyMaster.FlagN1 = WebCombo_CompType.ItemData(WebCombo_CompType.SelectedIndex)
        If WebCombo_PurposeComp.SelectedIndex >= 0 Then arObjCompanyMaster.Data_CompanyMaster.TypeOfcomppany = WebCombo_PurposeComp.ItemData(WebCombo_PurposeComp.SelectedIndex)
        If WebCombo_Statepurposofcomp.SelectedIndex >= 0 Then arObjCompanyMaster.Data_CompanyMaster.Statepurofcomp = WebCombo_Statepurposofcomp.ItemData(WebCombo_Statepurposofcomp.SelectedIndex)
        If WebCombo_SubcatofComp.SelectedIndex >= 0 Then arObjCompanyMaster.Data_CompanyMaster.Subcatofcomp = WebCombo_SubcatofComp.ItemData(WebCombo_SubcatofComp.SelectedIndex)

        ' The incorporation date counts only when its picker is checked; otherwise 0 is stored in
        ' place of a date.
        If dtDt_DtOfIncorp.Checked = True Then
            arObjCompanyMaster.Data_CompanyMaster.FlagN15 = DateToNumber(dtDt_DtOfIncorp.Value.Date)
        Else
            arObjCompanyMaster.Data_CompanyMaster.FlagN15 = 0
        End If

        ' Stores 1 for rd_Comps, 2 for rdCorp, and 0 when neither is chosen.
        If rd_Comps.Checked = True Then
            arObjCompanyMaster.Data_CompanyMaster.FlagN12 = 1

        ElseIf rdCorp.Checked = True Then
            arObjCompanyMaster.Data_CompanyMaster.FlagN12 = 2
        Else
            arObjCompanyMaster.Data_CompanyMaster.FlagN12 = 0
        End If

        ' Three states: 1 for yes, 0 for no, and -1 when neither option is chosen.
        If rlisY.Checked = True Then
            arObjCompanyMaster.Data_CompanyMaster.FlagN9 = 1
        ElseIf rd_listN.Checked = True Then

            arObjCompanyMaster.Data_CompanyMaster.FlagN9 = 0

        Else

            arObjCompanyMaster.Data_CompanyMaster.FlagN9 = -1

        End If

        
        arObjCompanyMaster.Data_CompanyMaster.FlagC1 = WebText_nameinet.Text


        arObjCompanyMaster.Data_CompanyMaster.Auth_capital = toBeSaved
        arObjCompanyMaster.Data_CompanyMaster.NoOfMembr = nos
        If Compy = "TrueStudio" Then
            arObjCompanyMaster.Data_CompanyMaster.TypeOfComp = 2
        Else
            arObjCompanyMaster.Data_CompanyMaster.TypeOfComp = 1
        End If

        If WebCombo_CINCategory.SelectedIndex >= 0 Then
            arObjCompanyMaster.Data_CompanyMaster.FlagC9 = WebCombo_CINCategory.ItemData(WebCombo_CINCategory.SelectedIndex)
        End If

        arObjCompanyMaster.Data_CompanyMaster.FlagC7 = WebText_DirName1.Text
        arObjCompanyMaster.Data_CompanyMaster.FlagC3 = WebText_DirNAme2.Text
        arObjCompanyMaster.Data_CompanyMaster.FlagC4 = WebText_DirName3.Text

        Dim drLoc() As DataRow
        If Not EntityList Is Nothing Then
            If EntityList.Tables("Entity") IsNot Nothing Then
                If EntityList.Tables("Entity").Rows.Count > 0 Then
                    ' Finds the entity code by its display name. Single quotes are doubled so the
                    ' filter parses: O'Neil becomes 'O''Neil'. The first matching row is used.
                    ' With no match, or with the list missing or empty, FlagC8 is left unset.
                    drLoc = EntityList.Tables("Entity").Select("Entity_Name='" & WebCombo_EntityType.Text.Replace("'", "''") & "'")
                    If drLoc.Length > 0 Then
                        arObjCompanyMaster.Data_CompanyMaster.FlagC8 = drLoc(0)("EntityCode")
                    End If
                End If
            End If
        End If

        ' FlagN2 is 1 only when the non-subsidiary option is checked, and 0 for any other choice.
        If RadioButton_nonsubs.Checked = True Then
            arObjCompanyMaster.Data_CompanyMaster.FlagN2 = 1
        Else
            arObjCompanyMaster.Data_CompanyMaster.FlagN2 = 0
        End If
        arObjCompanyMaster.Data_CompanyMaster.FlagC2 = WebText_Subsidiary.Text

        If RadioButton_BOD.Checked = True Then
            arObjCompanyMaster.Data_CompanyMaster.FlagN3 = 1
        Else

            arObjCompanyMaster.Data_CompanyMaster.FlagN3 = 0

        End If

        If RadioButton_CFS.Checked = True Then
            arObjCompanyMaster.Data_CompanyMaster.FlagN4 = 1
        Else

            arObjCompanyMaster.Data_CompanyMaster.FlagN4 = 0

        End If

        If rd_Standalone.Checked = True Then
            arObjCompanyMaster.Data_CompanyMaster.FlagN5 = 1
        Else

            arObjCompanyMaster.Data_CompanyMaster.FlagN5 = 0

        End If


        ' Val reads the leading number, so "12 units" gives 12, while an empty or non-numeric box
        ' gives 0.
        arObjCompanyMaster.Data_CompanyMaster.SubsdiaryTotNo = Val(WebText_TotSubs.Text)

        arObjCompanyMaster.AddCompanyMaster()


        arObjCompanyMaster.Data_AddressReg.Line1 = WebText_RegAdd1.Text
        arObjCompanyMaster.Data_AddressReg.Line2 = WebText_RegAdd1_2.Text
        arObjCompanyMaster.Data_AddressReg.City = webText_RegCity.Text
        arObjCompanyMaster.Data_AddressReg.Pin = WebText_RegPin.Text
        arObjCompanyMaster.Data_AddressReg.email = WebText_RegEmail.Text

        arObjCompanyMaster.Data_AddressReg.District = WebCombo_RegDist.Text.Trim
        arObjCompanyMaster.Data_AddressReg.Phone = WebText_RegPhn.Text.Trim
        arObjCompanyMaster.Data_AddressReg.FlagC2 = WebText_Regfax.Text.Trim
        ' With no country selected, the address keeps its default StateId and CountryID.
        If WebCombo_Reg_Country.SelectedIndex >= 0 Then
            ' This code alone takes its state as an id from the state combo; every other country
            ' takes its state as free text.
            If WebCombo_Reg_Country.ItemData(WebCombo_Reg_Country.SelectedIndex) = "99999991101" Then ' 99999991101--India
                arObjCompanyMaster.Data_AddressReg.StateId = WebCombo_Reg_State.ItemData(WebCombo_Reg_State.SelectedIndex)
                arObjCompanyMaster.Data_AddressReg.CountryID = WebCombo_Reg_Country.ItemData(WebCombo_Reg_Country.SelectedIndex)

            Else
                ' -1 marks that no state id applies, and the typed state name goes to StateDetail.
                arObjCompanyMaster.Data_AddressReg.StateId = -1
                arObjCompanyMaster.Data_AddressReg.StateDetail = WebCombo_Reg_State.Text.Trim
                arObjCompanyMaster.Data_AddressReg.CountryID = WebCombo_Reg_Country.ItemData(WebCombo_Reg_Country.SelectedIndex)

            End If
        End If


        arObjCompanyMaster.AddRegisterofficeAdd()

        arObjCompanyMaster.Data_Addresscorp.Line1 = webText_corpAdd1.Text
        arObjCompanyMaster.Data_Addresscorp.Line2 = WebText_corpAdd1_2.Text

        arObjCompanyMaster.Data_Addresscorp.City = WebText_Corp_City.Text
        arObjCompanyMaster.Data_Addresscorp.District = WebCombo_corpDist.Text
        arObjCompanyMaster.Data_Addresscorp.Pin = WebText_corpPin.Text
        arObjCompanyMaster.Data_Addresscorp.City = WebText_Corp_City.Text


        arObjCompanyMaster.Data_Addresscorp.email = WebText_corpmail.Text

        ' Follows the same country and state rules as the registered address above.
        If WebCombo_Corp_Country.SelectedIndex >= 0 Then
            If WebCombo_Corp_Country.ItemData(WebCombo_Corp_Country.SelectedIndex) = "99999991101" Then ' 99999991101--India
                arObjCompanyMaster.Data_Addresscorp.StateId = WebCombo_Corp_State.ItemData(WebCombo_Corp_State.SelectedIndex)
                arObjCompanyMaster.Data_Addresscorp.CountryID = WebCombo_Corp_Country.ItemData(WebCombo_Corp_Country.SelectedIndex)

            Else
                arObjCompanyMaster.Data_Addresscorp.StateId = -1
                arObjCompanyMaster.Data_Addresscorp.StateDetail = WebCombo_Corp_State.Text.Trim
                arObjCompanyMaster.Data_Addresscorp.CountryID = WebCombo_Corp_Country.ItemData(WebCombo_Corp_Country.SelectedIndex)

            End If
        End If


        arObjCompanyMaster.AddCorporateofficeAdd()

        ' Insert returns True on success; on failure the database message is shown and the form
        ' stays open.
        If arObjCompanyMaster.Insert(Wex) = True Then
            ' Called only after a successful insert.
            DirectoryAdd_fun()
            New_Record = True

            fn.Close()
            Dim w As New WaitCursor
            Dim dlgResult As DialogResult = MessageBox.Show(MessageConstants.Save_Confirmation, PubApplicationTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            intBranchId = If(dlgResult = DialogResult.Yes, 1, 2)
            ' Branch 1 sets bMoreRecord before closing so the caller can read it after the form
            ' closes; 2 just closes; any other value leaves the form open.
            If intBranchId = 1 Then
                bMoreRecord = True
                Me.Close()
            ElseIf intBranchId = 2 Then
                Me.Close()
            End If
        Else
            MessageBox.Show(Wex.DatabaseError, PubApplicationTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

End Class
