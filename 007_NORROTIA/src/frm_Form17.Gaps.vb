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
    ' A saved row is found by its ElementName (the label's Tag); its value is DataInput and its key ID.
    Private Const ColumnDP1C As String = "ElementName='"
    Private Const ColumnDP4C As String = "'"
    Private Const ColumnDP5C As String = "ID"
    Private Const ColumnDP8C As String = "DataInput"
    Friend NotInheritable Class DBTableNames
        Public Const Form17Group As String = Table_Form17
    End Class
    ' The time stamp in the temporary XML file's name, and that file's extension.
    Private Const DateAndTimeFormat As String = "ddMMyyyyHHmmss"
    Private DefaultInvestorTypeId As Object
    Private Const FileNAMExmlXTN As String = ".xml"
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
    ' The PDF form the generated XML fills (shipped under Template).
    Private Const TOCXBRLLOCATION_COMMON As String = "\Template\Form17CHG4.pdf"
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
    Friend WithEvents lblBCIN As New Label With {.Tag = "BCIN"}
    Friend WithEvents lblConfirm As New Label
    Friend WithEvents lblDIN As New Label With {.Tag = "DIN"}
    Friend WithEvents lblDeclarationName1 As New Label
    Friend WithEvents lblDepartmentcode1 As New Label
    Friend WithEvents lblFY As New Label With {.Tag = "FY"}
    Friend WithEvents lblFinYear As New Label With {.Tag = "FinYear"}
    Friend WithEvents lblFinacialAdviser As New Label With {.Tag = "FinacialAdviser"}
    Friend WithEvents lblFinadvisCIN As New Label With {.Tag = "FinadvisCIN"}
    Friend WithEvents lblFinadvisEmail As New Label With {.Tag = "FinadvisEmail"}
    Friend WithEvents lblFinancialadviseraddress As New Label With {.Tag = "Financialadviseraddress"}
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
    Friend WithEvents lblapprvadhs As New Label With {.Tag = "apprvadhs"}
    Friend WithEvents lblaudfilatlrn As New Label With {.Tag = "audfilatlrn"}
    Friend WithEvents lblauditorexpln As New Label With {.Tag = "auditorexpln"}
    Friend WithEvents lblautosufidcl As New Label With {.Tag = "autosufidcl"}
    Friend WithEvents lblautosufidclyesno As New Label With {.Tag = "autosufidclyesno"}
    Friend WithEvents lblchoicenfra As New Label With {.Tag = "choicenfra"}
    Friend WithEvents lbldateofapointmnt As New Label With {.Tag = "dateofapointmnt"}
    Friend WithEvents lbldfilatlrn As New Label With {.Tag = "dfilatlrn"}
    Friend WithEvents lbldinnwords As New Label With {.Tag = "dinnwords"}
    Friend WithEvents lbldtedadhsn As New Label With {.Tag = "dtedadhsn"}
    Friend WithEvents lblfilatlrn As New Label With {.Tag = "filatlrn"}
    Friend WithEvents lblfinadvisName As New Label With {.Tag = "finadvisName"}
    Friend WithEvents lbliepfarticle As New Label With {.Tag = "iepfarticle"}
    Friend WithEvents lblorgcategory As New Label With {.Tag = "orgcategory"}
    Friend WithEvents lblspacein As New Label With {.Tag = "spacein"}
    Friend WithEvents lblssgdadhsn As New Label With {.Tag = "ssgdadhsn"}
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
    ''' <summary>
    ''' Reads back the rows saved under primarykey: each control shows its value and keeps its row's
    ''' ID in its Tag, so the next save updates those rows.
    ''' </summary>
    Private Sub thread()
        ds = New W23ACBLL.Form17_BLL().GetData_Form17(ApplicationIDGLOBAL, FormType, primarykey)
        _Data = ds
        LoadDtpDate(lblFinYear, dtpFinYear)
        LoadDtpDate(lblfilatlrn, dtpfilatlrn)
        LoadDtpDate(lbldateofapointmnt, dtpdateofapointmnt)
        LoadDtpDate(lblaudfilatlrn, dtpaudfilatlrn)
        LoadData(lblautosufidclyesno, rbtautosufidclyesno)
        LoadData(lbliepfarticle, rbtiepfarticle)
        LoadData(lblchoicenfra, rchoicenfra)
        LoadData(lblFinacialAdviser, cmbFinacialAdviser)
        LoadData(lblauditorexpln, cmbauditorexpln)
        LoadData(lblorgcategory, cmborgcategory)
        For Each p As Object() In New Object()() {New Object() {lblautosufidcl, txtautosufidcl}, New Object() {lblBCIN, txtBCIN}, New Object() {lblDIN, txtDIN}, New Object() {lbldinnwords, txtdinnwords}, New Object() {lblspacein, txtspacein}, New Object() {lblapprvadhs, txtapprvadhs}, New Object() {lblFY, txtFY}, New Object() {lbldtedadhsn, txtdtedadhsn}, New Object() {lblssgdadhsn, txtssgdadhsn}, New Object() {lbldfilatlrn, txtdfilatlrn}, New Object() {lblFinadvisCIN, txtFinadvisCIN}, New Object() {lblfinadvisName, txtfinadvisName}, New Object() {lblFinancialadviseraddress, txtFinancialadviseraddress}, New Object() {lblFinadvisEmail, txtFinadvisEmail}}
            LoadData(CType(p(0), Label), CType(p(1), TextBox))
        Next
    End Sub
    ''' <summary>A saved choice as AddForm stores it (0 = checked); the row's ID goes into the button's Tag.</summary>
    Private Sub LoadData(ByVal lbl As Label, ByVal Ctrl As RadioButton)
        If ds Is Nothing OrElse ds.Tables(DBTableNames.Form17Group) Is Nothing Then Return
        Dim dr() As DataRow = ds.Tables(DBTableNames.Form17Group).Select(ColumnDP1C & lbl.Tag & ColumnDP4C)
        If dr.Length > 0 Then Ctrl.Checked = (NullToString(dr(0)("DataInput")) = "0") : Ctrl.Tag = dr(0)("ID")
    End Sub
    ''' <summary>A form opened with a saved form's id (the chooser's update) shows that form's rows.</summary>
    Private Sub bkw_loaddata_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bkw_loaddata.DoWork
        If Form17_ID <= 0 Then Return
        primarykey = Form17_ID
        Me.Invoke(New delgTASK(AddressOf thread))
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
