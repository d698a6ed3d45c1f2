' Members that the pieces of Frm_AuditorMaster use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class Frm_AuditorMaster
    Private CD_DistructID As Object
    Private CN_AuditCategory As Object
    Private CN_COLUMNSNAME As Object
    Private CN_City As Object
    Private CN_Countryid As Object
    Private CN_DeclarationDetail As Object
    Private CN_District As Object
    Private CN_EmailID As Object
    Private CN_FixedAddress1 As Object
    Private CN_FixedAddress2 As Object
    Private CN_ID As Object
    Private CN_Line1 As Object
    Private CN_Line2 As Object
    Private CN_MembershipNo As Object
    Private CN_Phone As Object
    Private CN_Pin As Object
    Private CN_StateDetail As Object
    Private CN_Stateid As Object
    Private CONST_INDIA As Object
    Private CV_NUMBER As Object
    Private CV_STRING As Object
    Private C_AUDITORLIST As Object
    Private ColName_DisplayName As Object = "display_name"
    Private ColName_MembershipNum As Object = "membership_num"
    Private ColName_PAN As Object = "PanNo"
    Private ColumnHeader8 As Object
    Private Sub Dof_Clear_Your_ScreenData()
    End Sub
    Private Function FillName_Of_M_CountryID(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function FillName_Of_M_StateID(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private GLB_MASTER_MAKER_ID As Object
    Private GLB_MDI_PARENT As Object
    Private GLB_MESSAGE_TITLE As Object
    ' The company worked on (AuditorMaster's Insert and GetAuditordata take it as the company id).
    Private ReadOnly Property GlobaldtInstDate As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    ' Lists the countries in the address's country combo (choosing India lists the states).
    Private Sub LoadAddressData()
        FillCountryCombo(cbocountry)
    End Sub
    Private MSG_6046 As Object
    Private MSG_AUDITOR_MASTER_VIDEO As Object
    Private MSG_AUDITOR_TEXTDEL As Object
    Private MSG_MDI_ADDING_AUDITORLIST As Object
    Private MSG_U00040 As Object
    ' No selection, and the place of the first selected item.
    Private Const NONE As Integer = 0
    Private NO_COMPANY_COLUMNS As Object
    ' Shows the auditor chosen in the list: its row (table AuditorMaster) and its address (table
    ' AuditorAddress, as AuditorMaster's GetDetail names it).
    Private Sub Open_LstBranch_Click(ByVal p1 As Object)
        Dim ds As DataSet = CType(p1, DataSet)
        If ds.Tables("AuditorMaster") Is Nothing OrElse ds.Tables("AuditorMaster").Rows.Count = 0 Then Exit Sub
        Dim auditor As DataRow = ds.Tables("AuditorMaster").Rows(0)
        wtb_auditor_name.Text = ReturnString(auditor("auditor_name"))
        txtDisplayname.Text = ReturnString(auditor(ColName_DisplayName))
        wtb_Auditor_Int.Text = ReturnString(auditor(ColName_MembershipNum))
        txtpan.Text = ReturnString(auditor(ColName_PAN))
        ' The boxes the save checks are checked as on leaving them, so the auditor can be saved again.
        txtpan.ValidateText()
        If ds.Tables("AuditorAddress") Is Nothing OrElse ds.Tables("AuditorAddress").Rows.Count = 0 Then Exit Sub
        Dim address As DataRow = ds.Tables("AuditorAddress").Rows(0)
        mi_AddressId = CInt(ReturnValue(address("Id"), 0))
        wtb_address.Text = ReturnString(address("Line1"))
        wtb_City.Text = ReturnString(address("City"))
        txtpin.Text = ReturnString(address("Pin"))
        wtb_Email.Text = ReturnString(address("email"))
        wtb_Email.ValidateText()
        wtb_Tele_No.Text = ReturnString(address("Phone"))
        cbocountry.SelectedIndex = cbocountry.Items.IndexOf(GetCountryName(CInt(ReturnValue(address("CountryID"), 0))).Trim)
        ' Save keeps an Indian state by its id and any other by its text.
        If CInt(ReturnValue(address("StateId"), 0)) > 0 Then
            cbostate.SelectedIndex = cbostate.Items.IndexOf(GetStateName(CInt(address("StateId"))))
        Else
            cbostate.Text = ReturnString(address("StateDetail"))
        End If
    End Sub
    ' Loads the auditor list (on opening and after a save).
    Private Sub Panel_Load_DataBinding_DDL_LL()
        Loadgrid()
    End Sub
    ''' <summary>Null or DBNull as empty text.</summary>
    Private Function ReturnString(ByVal p1 As Object) As Object
        If p1 Is Nothing OrElse IsDBNull(p1) Then Return ""
        Return CStr(p1)
    End Function
    ''' <summary>The value, or the default when it is Nothing or DBNull.</summary>
    Private Function ReturnValue(ByVal p1 As Object, ByVal p2 As Object) As Object
        If p1 Is Nothing OrElse IsDBNull(p1) Then Return p2
        Return p1
    End Function
    Private Sub SETAlternateRowColor(ByVal p1 As Object)
    End Sub
    Private Sub Search_Assured()
    End Sub
    Private Sub Search_Name()
    End Sub
    Private Sub ShowRecord()
    End Sub
    ' The table GetAuditordata returns.
    Private TABLE_AuditorList As Object = "AuditorMaster"
    Private UD_Amount_Table As Object
    Private components As System.ComponentModel.Container
    Private objMaster As Object
    Private searchMode As Object
    Private Function validate_all() As Object
        Return Nothing
    End Function
End Class
Partial Class Frm_AuditorMaster
    ''' <summary>The auditor list window opened from the master.</summary>
    Friend Class frm_AuditorList
        Inherits Form
    End Class
End Class
