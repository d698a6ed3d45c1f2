' Members that the pieces of cls_GenerateXML_FormMGT15 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
' Given: the layout the data layer reads (MasterDetail_MGT15, as the BLL hands it on: TempData_form_Mgt15; Children 0
' opens ElementName, 1 closes it, 2 writes it with DataType 1 the answer saved in the table
' MasterNamespace under the key SchemeName, shown by WidthPattern as 1 text or 3 a date), and the
' saved answers for the company worked on and the year (Form_MGT_15: the key in DataInput, the
' value in ElementName).
Partial Class cls_GenerateXML_FormMGT15
    Friend Const BeanMgt15 As String = ""
    Friend Const Beanmgt15DirectorOfficer As String = W23ACDALC.DatabaseSetup.tblmgt_15
    Friend Const Beanmgt15Shareholder As String = ""
    Friend Const BeanOwner As String = ""
    Friend Const BeanTitleMas As String = ""
    Friend Const BeanXmlStucture As String = "TempData_form_Mgt15"
    Friend Boolean_False As Object
    Friend Boolean_True As Object
    Friend Const con_close As String = "'"
    Friend Const con_Comma As String = ""
    ' The kinds of a layout row (Children) and the sources of its text (DataType; 3 adds its Attibutes).
    Friend Const con_Datatype_Fixvalue As Integer = 0
    Friend Const con_Datatype_SystemLookup As Integer = 2
    Friend Const con_Datatype_TableFild As Integer = 1
    Friend Const con_DBNull_Dec As Decimal = 0
    Friend Const con_DBNull_Int As Integer = 0
    Friend Const con_DBNull_String As String = ""
    Friend Const con_DefaultValue_Int As Integer = 0
    Friend Const con_Element_Close_end As String = ">"
    Friend Const con_Element_Data As Integer = 2
    Friend Const con_Element_Property As Integer = 3
    Friend Const con_Element_Tag_end As String = ">"
    Friend Const con_Element_Tag_start As Integer = 0
    Friend Const con_ElementType_Tag_end As Integer = 1
    Friend Const con_Filter_DirectorOfficer As String = ""
    Friend Const con_Format_FieldValueDate_XML As String = "yyyy-MM-dd"
    Friend con_Format_new As Object
    Friend Const con_RowId As String = ""
    Friend Const con_TitleCode01 As String = ""
    Friend Const con_TitleCode02 As String = ""
    Friend Const con_TitleCode03 As String = ""
    Friend Const con_TitleCode04 As String = ""
    Friend Const con_TitleCode05 As String = ""
    Friend Const con_TitleCode06 As String = ""
    Friend Const con_TitleCode07 As String = ""
    Friend con_TitleResult01 As Object
    Friend con_TitleResult02 As Object
    Friend con_TitleResult03 As Object
    Friend Const con_WhiteSpace As String = ""
    Friend Const conOwner_RowId As String = ""
    Friend Const conRef_ID As String = "DataInput = '"
    ' A cell's text ("" when empty): the callers read text cells through it, which VB's Str (numbers
    ' only) can't give.
    Friend Function str(ByVal value As Object) As String
        Return convertvt(value)
    End Function
    ' A stored value as text, or the default given when it is empty.
    Friend Function convertvt(ByVal arg1 As Object, Optional ByVal arg2 As Object = Nothing) As String
        If arg1 Is Nothing OrElse IsDBNull(arg1) Then Return If(arg2 Is Nothing, "", CStr(arg2))
        Return CStr(arg1)
    End Function
    Friend NotInheritable Class enmBusinessRulesMas
        Public Const Share_Hold As String = ""
    End Class
    Friend NotInheritable Class enmShareholderType
        Public Const Individual As String = ""
    End Class
    Friend NotInheritable Class enuDataType
        Public Const BooleanDataType As Integer = 5
        Public Const Datetimetime As Integer = 3
        Public Const IntegerDataType As Integer = 4
        Public Const NumericDataType As Integer = 2
        Public Const StringDataType As Integer = 1
    End Class
    ' The company worked on.
    Friend ReadOnly Property gCompanyCode As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    Friend gCompanyNumber As Object
    Friend Function getPostalCode(ByVal arg1 As Object) As String
        Return ""
    End Function
    Friend NotInheritable Class mdsEntity
        Public Const ApprovedValue As String = "ElementName"
        Public Const City As String = "City"
        Public Const CityMasCode As String = "CityMasCode"
        Public Const CompanyName As String = "CompanyName"
        Public Const CompanyNumber As String = ""
        Public Const DataMapFieldID As String = "SchemeName"
        Public Const DataType As String = "DataType"
        Public Const DataTypeMasCode As String = "WidthPattern"
        Public Const DateofBirth As String = ""
        Public Const Description As String = "Description"
        Public Const ElementTag As String = "ElementName"
        Public Const ElementType As String = "Children"
        Public Const FillDataType As String = "DataType"
        Public Const Gender As String = ""
        Public Const HeaderID As String = "HeaderID"
        Public Const IncorporationDate As String = "IncorporationDate"
        Public Const NRICNo As String = "NRICNo"
        Public Const Nationality As String = "Nationality"
        Public Const PassportNo As String = "PassportNo"
        Public Const PostCodeMasCode As String = "PostCodeMasCode"
        Public Const PropertyName As String = "Attibutes"
        Public Const Street As String = "Street"
        Public Const Street01_Bil As String = "Street01_Bil"
        Public Const Street02_Bil As String = "Street02_Bil"
        Public Const Street03_Bil As String = "Street03_Bil"
        Public Const TableName As String = "MasterNamespace"
        Public Const TitleMasCode As String = "TitleMasCode"
    End Class
    Friend Const xmlDeclaration As String = "<?xml version=""1.0"" encoding=""UTF-8""?>"
End Class
