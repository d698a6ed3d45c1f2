' Members that the pieces of FrmNonIndividual use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing. PlaceSubscriber places the controls
' the add, the load and the save of a subscriber use.
Partial Class FrmNonIndividual
    Friend NotInheritable Class StoredProcedure
        ' The tables the data layer returns for one subscriber (FormINC_DALC.Get_Nominationdata).
        Public Shared Subscriber As Object = "Subscriber"
        Public Shared regoffice As Object = "regoffice"
        Public Shared AuthorisedPersonAdd As Object = "AuthorisedPersonAdd"
    End Class
    Friend NotInheritable Class StoredProcedureDBColumns
        Public Shared id As Object
        Public Shared Amount As Object
    End Class
    Friend NotInheritable Class UIUtility
        Public Shared Function FillQualification(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        ' Fills a combo with the state names (FillStateCombo); the screen reads a state's id through ItemData1.
        Public Shared Sub FillState(ByVal cmb As ComboBox)
            FillStateCombo(cmb)
            Dim web As WebControl.WebCombo = DirectCast(cmb, WebControl.WebCombo)
            web.ItemData1.Clear() : web.ItemData1.AddRange(web.ItemData)
        End Sub
        ' Fills a combo with the country names (FillCountryCombo).
        Public Shared Sub FillCountry(ByVal cmb As ComboBox)
            FillCountryCombo(cmb)
        End Sub
    End Class
    Friend NotInheritable Class WebCommon
        Public Shared SubscriberID As Object
        Public Shared appName As Object
    End Class
    Friend Function RegisterState(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend MessageSystem As Object
    ' The entries of the subscriber chosen are emptied, and with them its ids, so a save updates no row.
    Friend Sub ClearControls(ParamArray args() As Object)
        ClearBoxes(m_EditBoxes)
        NominarID = 0 : authaddressId = 0 : authPersonAddId = 0
    End Sub
    Friend NotInheritable Class GeneralMaster
        ' The country name for a stored country (id or name).
        Public Shared Function getCountryName(ByVal country As Object) As String
            If country Is Nothing OrElse IsDBNull(country) Then Return ""
            Dim s As String = CStr(country).Trim
            If IsNumeric(s) Then Return StateCountry.GetCountryName(CInt(s))
            Return s
        End Function
        ' The state name for a stored state (id or name).
        Public Shared Function getStateName(ByVal state As Object) As String
            If state Is Nothing OrElse IsDBNull(state) Then Return ""
            Return StateCountry.GetStateName(CStr(state).Trim)
        End Function
    End Class
    ' After an add the new subscriber's entries are emptied.
    Friend Sub CleanNonsubcreate(ParamArray args() As Object)
        ClearBoxes(m_AddBoxes)
    End Sub
    Friend Sub Texfieldenabled(ParamArray args() As Object)
    End Sub
    Friend NotInheritable Class MessageBoxDetails
        Public Shared SaveMsg As Object = "Subscriber details saved."
    End Class
    ' Run as the form loads: the list double-click's code, which fills the selection lists the save reads.
    Friend Sub OnclickEventCode(ParamArray args() As Object)
        lstNonInd_DoubleClick()
    End Sub
    Friend Function convertbyte(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function nationality(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function OccupationType(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function Qualification(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ' With no subscriber chosen, the checked entries are added as a new one (the add's code, btnCreate_Click).
    Friend Sub NonIndUpdate(ParamArray args() As Object)
        btnCreate_Click()
    End Sub
    Friend NotInheritable Class objvariables
        Public NotInheritable Class AppMode
            Public Shared FilingMode As Object
        End Class
    End Class
    Friend Sub FillSubgrid(ParamArray args() As Object)
    End Sub
    Friend Sub FillCmp(ParamArray args() As Object)
    End Sub
    ' Shows the subscriber chosen in the list (SelectSubid): its rows are read and SelectSidEvent puts them in the entries.
    Friend Sub UIGetSubscribers(ParamArray args() As Object)
        _dataset = New W23ACBLL.FormNoINC_BLL().GetFrom_Nomination(CLSCompny.c_CompId, SelectSubid)
        SelectSidEvent(Nothing, EventArgs.Empty)
    End Sub
    Friend NotInheritable Class clsComm
        ' True when the text is a number (e.g. "1500" or "12.5").
        Public Shared Function IsValidNumber(ByVal text As String) As Boolean
            Dim d As Double
            Return text IsNot Nothing AndAlso Double.TryParse(text.Trim, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.InvariantCulture, d)
        End Function
    End Class
    Friend Sub OfficeNoCheck(ParamArray args() As Object)
    End Sub
End Class

Partial Class FrmNonIndividual
    ' CmbReason.Format reads a stored value for display: the value itself, or for an empty one
    ' (Nothing/DBNull) "" when a column kind is given and 0 when none is.
    Friend NotInheritable Class CmbReason
        Public Shared Function Format(ByVal value As Object, Optional ByVal column As Object = Nothing) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return If(column Is Nothing, CObj(0), CObj(""))
            Return value
        End Function
    End Class
End Class

Partial Class FrmNonIndividual
    ' The entries a new subscriber is added from (btnCreate_Click), and those the subscriber chosen is shown
    ' in (SelectSidEvent) and saved from (SaveNomination).
    Private ReadOnly m_AddBoxes() As String = ("cmbNomineeFunding txtCIN TxtBodyCorporateName TxtFnameNonINC TxtMnameNonInc " &
        "TxtLnameNonINC txtF1fniNon txtM1MniNon txtS1SNniNon cmbGenderNonINC txtPlaceOfBirth cmbNationlity cmbQualification " &
        "cmbNomineeInsDOB cmbNomineeCategory txtPanNumberNonInc TxtNomineeSnameofNon TxtdirIndirSubscriber TxtEquitynomshareNonINC " &
        "TxtEquityAmtNom TxtPrefenancesNon TxtPrefnceAmtNon txtRegoffadd1 txtRegOffadd2 cmbRegState txtCity txtPhoneCode " &
        "txtPhoneNonINC cmbCountry txtFaxNonInd TxtPincde txtEmailNonInd txtAuthrdPrsnNonINC1 txtAuthrdPrsnNonINC2 cmbAuthcountry " &
        "cmbAuthState TxtAuthptrsnCode txtPhoneauthPerson txtAuthrizedCity TxtAuthrdPrsnFax TxtAuthrdEmail TxtMobileNon TxtauthrdPin").Split(" "c)
    Private ReadOnly m_EditBoxes() As String = ("CmbCategory txtCompany_CIN txtBodyCorporate txtFirstName txtMiddleName txtSurName " &
        "txtFFirstName txtFMiddleName txtFSur txtPlacebirth CmbGender CmbNationality CmbQualicfation DtpDoB CmbOccupationtype " &
        "txtOccupationArea txtPan txtFlag2 txtEquitySubShare txtEquityAmtShare txtPrefanceNumShare txtPrefanceAmtShare " &
        "txtRegistAddLine1 txtRegistAddLine2 cmbRegisterCity txtIndiPhoneRegister txtRegisterPhone CmbRegisterCountry txtRegisterFax " &
        "txtNonRegisterPin txtRegisteEmail txtAuthPrsnLine1 txtAuthPrsnLine2 txtPhonecod txtAuthPrsnPhone TxtAuthPrsnCity " &
        "txtAuthPrsnFax txtAuthPrsnEmail txtAuthPrsnMobile txtnoindPin").Split(" "c)
    ' The entries ValidateOwnershipData asks for before btnSave and cmdUpdateAuth save (its city and country are
    ' the add's txtCity and cmbCountry); those it shows on DefaultData's footnote and ownership pages.
    Private ReadOnly m_OwnershipBoxes() As String = ("cmbPhoneType txtAreaCode txtLocalNo txtExt txtFromTime cmbOwnershipValueAbs " &
        "txtOwner cmbOwnershipValueType txtBuildingLandNumber txtFloor txtStreetName txtStreetNumber txtPOBox chkAddDocAttestationCorrect " &
        "txtPlace cmbCurrency cmbParent cmbFromAr txtPartnerShare txtShareValue").Split(" "c)
    Private ReadOnly m_FootnoteBoxes() As String = "txtFPartnershipDurationInfinite cmbOwnershipAbs cmbOwnershipRes".Split(" "c)
    Private ReadOnly m_OwnershipPageBoxes() As String = "txtLegalType txtAuthCapitalInfinite txtRegNo txtNationality txtOwningRatio".Split(" "c)

    Private Function Entry(ByVal name As String) As Control
        Return DirectCast(GetType(FrmNonIndividual).GetProperty(name, Reflection.BindingFlags.IgnoreCase Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Me), Control)
    End Function

    Private Sub ClearBoxes(ByVal names() As String)
        For Each n As String In names
            If TypeOf Entry(n) Is TextBoxBase OrElse TypeOf Entry(n) Is ComboBox Then Entry(n).Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Places, on a scrolling page, the subscriber list (double-click one to show it) and the entries: those a
    ''' subscriber is added from on the left,
    ''' those the subscriber chosen is shown in and saved from on the right, each beside a label with its
    ''' name, and below them the ownership details the check of Save with Ownership and Update Authorised asks for;
    ''' Add Subscriber, Save, Save with Ownership, Update Authorised, Delete and Close in a bar above.
    ''' </summary>
    Private Sub PlaceSubscriber()
        Dim page As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}, bar As New Panel With {.Dock = DockStyle.Top, .Height = 40}
        Controls.Add(bar) : Controls.Add(page) : bar.BringToFront() : page.BringToFront()
        btnAddSubscriber.Text = "Add Subscriber" : cmdSave.Text = "Save" : btnDeleteSubscr.Text = "Delete" : btnClose.Text = "Close"
        btnSave.Text = "Save with Ownership" : cmdUpdateAuth.Text = "Update Authorised"
        Dim x As Integer = 10
        For Each b As Button In {btnAddSubscriber, cmdSave, btnSave, cmdUpdateAuth, btnDeleteSubscr, btnClose}
            b.SetBounds(x, 8, 140, 26) : bar.Controls.Add(b) : x += 150
        Next
        ListView_Sub.View = View.List : ListView_Sub.SetBounds(10, 10, 600, 100) : page.Controls.Add(ListView_Sub)
        ' The lists ClearAllfields sets to their first entry have no entries anywhere in the code: each gets an empty one,
        ' chosen now, so that ClearAllfields choosing it raises no change.
        For Each n As String In "Combo_PSC_PoModVot cmbPSC_Title cmbPSC_Country cmbPsc_Desintigs CmbTrans_Desigs_S cmbTrans_DesigTo_Sub cmbTrans_Desig_Three cmbTrans_Title_Three cmbTrans_Country_Three".Split(" "c)
            DirectCast(Entry(n), ComboBox).Items.Add("") : DirectCast(Entry(n), ComboBox).SelectedIndex = 0
        Next
        PlaceEntries(page, m_AddBoxes, 10, 130, 22) : PlaceEntries(page, m_EditBoxes, 640, 130, 22)
        page.Controls.Add(New Label With {.Text = "Ownership details", .Bounds = New Rectangle(10, 712, 300, 18)})
        PlaceEntries(page, m_OwnershipBoxes, 10, 740, 5)
        tabFootnote.Text = "Footnote" : tabOwnership.Text = "Ownership"
        DefaultData.TabPages.AddRange({tabFootnote, tabOwnership}) : DefaultData.SetBounds(10, 880, 620, 180) : page.Controls.Add(DefaultData)
        PlaceEntries(tabFootnote, m_FootnoteBoxes, 5, 10, 5) : PlaceEntries(tabOwnership, m_OwnershipPageBoxes, 5, 10, 5)
    End Sub

    ' Each entry named beside a label with its name, in columns of so many rows from (left, top).
    Private Sub PlaceEntries(ByVal parent As Control, ByVal names() As String, ByVal left As Integer, ByVal top As Integer, ByVal rows As Integer)
        For i As Integer = 0 To names.Length - 1
            Dim box As Control = Entry(names(i)), x As Integer = left + (i \ rows) * 310, y As Integer = top + (i Mod rows) * 26
            box.Name = names(i) : box.SetBounds(x + 155, y - 3, 150, 22)
            parent.Controls.Add(New Label With {.Text = names(i), .Bounds = New Rectangle(x, y, 150, 18)}) : parent.Controls.Add(box)
        Next
    End Sub
End Class
