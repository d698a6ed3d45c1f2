' Members that the pieces of frm_Form17 use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Form17
    Private ApplicantNameGlobal As Object
    ' The company the form is saved for (Form17_BLL.Insert takes it as CompId).
    Private ReadOnly Property ApplicationIDGLOBAL As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Private Sub ApplyTheme(ByVal p1 As Object)
    End Sub
    ''' <summary>Null or DBNull as empty text.</summary>
    Private Function CloseNull(ByVal p1 As Object) As Object
        If p1 Is Nothing OrElse IsDBNull(p1) Then Return ""
        Return CStr(p1)
    End Function
    Private ColumnDP1C As Object
    Private ColumnDP4C As Object
    Private ColumnDP5C As Object
    Private ColumnDP8C As Object
    Friend NotInheritable Class DBTableNames
        Public Shared Form17Group As Object
    End Class
    Private DateAndTimeFormat As Object
    Private DefaultInvestorTypeId As Object
    Private FileNAMExmlXTN As Object
    Private Function GeneratePDF() As Object
        Return Nothing
    End Function
    Private GeneratePDFFlag As Object
    Private Function GetLookupText(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function GetLookupTextEx(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    ' Message texts by id are values the code hides: a plain stand-in that returns "".
    Private Function GetSystemMessage(ByVal p1 As Object) As Object
        Return ""
    End Function
    ' Message texts by id are values the code hides: a plain stand-in that returns "".
    Private Function GetTitleMsg(ByVal p1 As Object) As Object
        Return ""
    End Function
    Private Sub InitForm()
    End Sub
    Private Sub LoadDate(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private Sub LoadDepartment(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private Sub LoadPosCap(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private Sub LoadTextInt(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Private Main As Object
    Private MessageTitle_GLOBAL As Object
    Private Function OpenPrerequisite(ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object) As Object
        Return Nothing
    End Function
    Private Sub PopulateListView()
    End Sub
    Friend NotInheritable Class PublicVar
        Public Shared sTitle As Object
        Public Shared sFas_Id As Object
    End Class
    Private SharedCOMPANY_ID As Object
    Private SharedUID As Object
    Private TOCXBRLLOCATION_COMMON As Object
    Private Const Tab_AdCode As String = "Tab_AdCode"
    Private Const Tab_Chartedas As String = "Tab_Chartedas"
    Private Const Tab_InvestorType As String = "Tab_InvestorType"
    ' The table GetData_Form17 returns (Form17_DALC.GetDataForm17).
    Private Const Table_Form17 As String = "tbl_Form17"
    Private Function Validate_Char_Day_Month_Year(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Sub btn_GeneratePDF_Click(ByVal p1 As Object, ByVal p2 As Object)
    End Sub
    Friend WithEvents cmbauditorexpln As New WebControl.WebCombo
    Friend WithEvents cmborgcategory As New WebControl.WebCombo
    Friend WithEvents dtpaudfilatlrn As New DateTimePicker
    Private Sub fillEnterpreneurType()
    End Sub
    Friend WithEvents lblAppointPositionCapacity As New Label
    Friend WithEvents lblAppointPositionCapacity1 As New Label
    Friend WithEvents lblAssessme1 As New Label
    Friend WithEvents lblAutho1 As New Label
    Friend WithEvents lblAutho1IndividualsR3 As New Label
    Friend WithEvents lblAutho1IndustryA3 As New Label
    Friend WithEvents lblAutho1OtherNames3 As New Label
    Friend WithEvents lblAuthorizedRepresentati1 As New Label
    Friend WithEvents lblBCIN As New Label
    Friend WithEvents lblConfirm As New Label
    Friend WithEvents lblDIN As New Label
    Friend WithEvents lblDeclarationName1 As New Label
    Friend WithEvents lblDepartmentcode1 As New Label
    Friend WithEvents lblFY As New Label
    Friend WithEvents lblFinYear As New Label
    Friend WithEvents lblFinacialAdviser As New Label
    Friend WithEvents lblFinadvisCIN As New Label
    Friend WithEvents lblFinadvisEmail As New Label
    Friend WithEvents lblFinancialadviseraddress As New Label
    Friend WithEvents lblFromDate As New Label
    Friend WithEvents lblLegalPerson As New Label
    Friend WithEvents lblOtherName1 As New Label
    Friend WithEvents lblPOA As New Label
    Friend WithEvents lblPOAIndustry1 As New Label
    Friend WithEvents lblPOB As New Label
    Friend WithEvents lblPOBIndividuals As New Label
    Friend WithEvents lblPOBIndustry3 As New Label
    Friend WithEvents lblPartyType1 As New Label
    Friend WithEvents lblPositionCapacityBmit As New Label
    Friend WithEvents lblSubmissionD0 As New Label
    Friend WithEvents lblTaxOfficerPartyName1 As New Label
    Friend WithEvents lblTin1 As New Label
    Friend WithEvents lblapprvadhs As New Label
    Friend WithEvents lblaudfilatlrn As New Label
    Friend WithEvents lblauditorexpln As New Label
    Friend WithEvents lblautosufidcl As New Label
    Friend WithEvents lblautosufidclyesno As New Label
    Friend WithEvents lblchoicenfra As New Label
    Friend WithEvents lbldateofapointmnt As New Label
    Friend WithEvents lbldfilatlrn As New Label
    Friend WithEvents lbldinnwords As New Label
    Friend WithEvents lbldtedadhsn As New Label
    Friend WithEvents lblfilatlrn As New Label
    Friend WithEvents lblfinadvisName As New Label
    Friend WithEvents lbliepfarticle As New Label
    Friend WithEvents lblorgcategory As New Label
    Friend WithEvents lblspacein As New Label
    Friend WithEvents lblssgdadhsn As New Label
    Friend WithEvents rbtiepfarticle As New RadioButton
    Friend WithEvents rchoicenfra As New RadioButton
    Private Sub save_details_doc()
    End Sub
    Private Function setCode(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function setCode_int(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Function setCode_ivalid(ByVal p1 As Object) As Object
        Return Nothing
    End Function
    Private Sub thread()
    End Sub
    Friend WithEvents txtFY As New TextBox
    Friend WithEvents txtapprvadhs As New TextBox
    Friend WithEvents txtdfilatlrn As New TextBox
    Friend WithEvents txtdtedadhsn As New TextBox
    Friend WithEvents txtspacein As New TextBox
    Friend WithEvents txtssgdadhsn As New TextBox
End Class
Partial Class frm_Form17
    ''' <summary>The two-choice load for check boxes, the same rule as the radio version.</summary>
    Private Sub LoadOption(ByVal LblObj As Label, ByVal objOpt1 As CheckBox, ByVal objOpt2 As CheckBox)
        If _Data Is Nothing Then Return
        If _Data.Tables(Table_Form17) Is Nothing Then Return
        Dim rowTT As DataRow() = _Data.Tables(Table_Form17).Select(ColumnDP1C & LblObj.Tag & ColumnDP4C)
        If rowTT.Length > 0 Then
            If CheckNull(rowTT(0)(ColumnDP8C), NullDefault) = 1 Then
                objOpt1.Checked = True
            ElseIf CheckNull(rowTT(0)(ColumnDP8C), NullDefault) = 2 Then
                objOpt2.Checked = True
            End If
            objOpt1.Tag = CheckNull(rowTT(0)(ColumnDP5C), NullDefault)
        End If
    End Sub
End Class
