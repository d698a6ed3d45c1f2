' Members that the pieces of cls_GenerateXML_FormMGT15 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class cls_GenerateXML_FormMGT15
    Friend Const BeanMgt15 As String = ""
    Friend Const Beanmgt15DirectorOfficer As String = ""
    Friend Const Beanmgt15Shareholder As String = ""
    Friend Const BeanOwner As String = ""
    Friend Const BeanTitleMas As String = ""
    Friend Const BeanXmlStucture As String = ""
    Friend Boolean_False As Object
    Friend Boolean_True As Object
    Friend Const con_close As String = ""
    Friend Const con_Comma As String = ""
    Friend con_Datatype_Fixvalue As Object
    Friend con_Datatype_SystemLookup As Object
    Friend con_Datatype_TableFild As Object
    Friend con_DBNull_Dec As Object
    Friend con_DBNull_Int As Object
    Friend con_DBNull_String As Object
    Friend con_DefaultValue_Int As Object
    Friend Const con_Element_Close_end As String = ""
    Friend con_Element_Data As Object
    Friend con_Element_Property As Object
    Friend Const con_Element_Tag_end As String = ""
    Friend con_Element_Tag_start As Object
    Friend con_ElementType_Tag_end As Object
    Friend Const con_Filter_DirectorOfficer As String = ""
    Friend con_Format_FieldValueDate_XML As Object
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
    Friend Const conRef_ID As String = ""
    Friend Function convertvt(ByVal arg1 As Object, Optional ByVal arg2 As Object = Nothing) As String
        Return ""
    End Function
    Friend NotInheritable Class enmBusinessRulesMas
        Public Const Share_Hold As String = ""
    End Class
    Friend NotInheritable Class enmShareholderType
        Public Const Individual As String = ""
    End Class
    Friend NotInheritable Class enuDataType
        Public Const BooleanDataType As String = ""
        Public Const Datetimetime As String = ""
        Public Const IntegerDataType As String = ""
        Public Const NumericDataType As String = ""
        Public Const StringDataType As String = ""
    End Class
    Friend gCompanyCode As Object
    Friend gCompanyNumber As Object
    Friend Function getPostalCode(ByVal arg1 As Object) As String
        Return ""
    End Function
    Friend NotInheritable Class mdsEntity
        Public Const ApprovedValue As String = "ApprovedValue"
        Public Const City As String = "City"
        Public Const CityMasCode As String = "CityMasCode"
        Public Const CompanyName As String = "CompanyName"
        Public Const CompanyNumber As String = ""
        Public Const DataMapFieldID As String = ""
        Public Const DataType As String = ""
        Public Const DataTypeMasCode As String = ""
        Public Const DateofBirth As String = ""
        Public Const Description As String = "Description"
        Public Const ElementTag As String = ""
        Public Const ElementType As String = ""
        Public Const FillDataType As String = ""
        Public Const Gender As String = ""
        Public Const HeaderID As String = "HeaderID"
        Public Const IncorporationDate As String = "IncorporationDate"
        Public Const NRICNo As String = "NRICNo"
        Public Const Nationality As String = "Nationality"
        Public Const PassportNo As String = "PassportNo"
        Public Const PostCodeMasCode As String = "PostCodeMasCode"
        Public Const PropertyName As String = ""
        Public Const Street As String = "Street"
        Public Const Street01_Bil As String = "Street01_Bil"
        Public Const Street02_Bil As String = "Street02_Bil"
        Public Const Street03_Bil As String = "Street03_Bil"
        Public Const TableName As String = ""
        Public Const TitleMasCode As String = "TitleMasCode"
    End Class
    Friend xmlDeclaration As Object
End Class
