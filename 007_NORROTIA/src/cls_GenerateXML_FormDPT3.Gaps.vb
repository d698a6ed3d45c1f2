' Members that the pieces of cls_GenerateXML_FormDPT3 use and no piece declares, written from their callers.
' The layout's columns as XmlStructureMas_DALC reads them from MasterDetail_DPT3 (XMLStructureMas_DPT3):
' Children 0 opens the element ElementName, 1 closes it, 2 writes it; Mandatory 1 writes Attibutes in the tag;
' DataType 1 takes the value saved under the key SchemeName in the table MasterNamespace (From_DPT3, as
' GetFrom_DPTXML returns the return's items: DataInput, or FlagC1 for the two whole-number items), shown by
' WidthPattern as 1 a number, 3 text, 5 a date.
Partial Class cls_GenerateXML_FormDPT3
    Friend NotInheritable Class ACXBRLName
        Public Shared PAN As Object
        Public Shared AOA_CODE As Object
        Public Shared ADR_ID As Object
        Public Shared AddressCode As Object
        Public Shared Address1 As Object
        Public Shared Address2 As Object
        Public Shared Address3 As Object
        Public Shared Address4 As Object
        Public Shared State_Code As Object
        Public Shared Country_Code As Object
        Public Shared PINCode As Object
        Public Const Value_Text As String = "DataInput"
        Public Shared DisplayText As Object
        Public Shared FieldName As Object
        Public Shared EnumID As Object
        Public Shared EnumName As Object
        Public Shared TermsAndConditions As Object
        Public Shared AllTermsAndConditions As Object
        Public Const Value_Decimal As String = "FlagC1"
        Public Const Name As String = "ElementName"
        Public Const Attributes As String = "Mandatory"
        Public Const Attribute_XmlStructure As String = "Attibutes"
        Public Const IsXBRLField As String = "DataType"
        Public Const DataNameID As String = "SchemeName"
        Public Const FieldType As String = "WidthPattern"
        Public Const DataName As String = "MasterNamespace"
        Public NotInheritable Class ApplicableSectionCode
            Public Shared Trim As Object
        End Class
        Public NotInheritable Class NatureOfTransaction
            Public Shared Trim As Object
        End Class
        Public NotInheritable Class Terms
            Public Shared Trim As Object
        End Class
        Public NotInheritable Class TermsDPT3
            Public Shared Trim As Object
        End Class
        Public NotInheritable Class CompanyName
            Public Shared Trim As Object
        End Class
    End Class
    Friend MasterCodeTable As Object
    Friend Const MasterTableName_XmlName As String = W23ACDALC.DatabaseSetup.tblFrom_DPT3
    Friend MasterTable_FormDPT3 As Object
    Friend MasterTable_ADR As Object
    Friend Const OpeningBracket As String = "<"
    Friend Const bl As String = " "
    Friend NotInheritable Class DataRecordMasterTable
        Public Shared FieldNameID_ As Object
    End Class
    Friend MasterTableName_XmlEnum As Object
    Friend Const DataNameID_ As String = "ElementName = '"
    Friend Const FilterSuffix As String = "'"
    Friend Const CTypeDecimal As Integer = 1
    Friend Const ClosingBracket As String = "Children"
    Friend Const cl As String = ">"
    Friend ADRID_ As Object
    Friend DepositFilter As Object
    Friend LoanTakenReceived As Object
    Friend LoanorInvestRepaid As Object
    Friend MaturedInterestdeposits As Object
    Friend securitiesdeposits As Object
    Friend Const DataType_Decimal As Integer = 0
    ' The layout table the structure lookup returns.
    Friend MasterTableName_XmlStructure As String = "XMLStructureMas_DPT3"
    Friend Const position As String = "/"
    Friend NotInheritable Class ADRID
        Public Shared Trim As Object
    End Class
    Friend NotInheritable Class FromDateFormat
        Public NotInheritable Class ToLower
            Public Shared Trim As Object
        End Class
    End Class
    Friend ChargeBorrowingsKey As Object
    Friend ChargeBorrowings As Object
    Friend DecreaseAuthorisedShareCapital As Object
    Friend DecreaseAuthorised As Object
    Friend DonationKey As Object
    Friend Donation As Object
    Friend Const DecimalFormat As String = "G"
    Friend Const CTypeText As Integer = 3
    Friend CTypeBool As Object
    Friend CTypeBoolNo As Object
    Friend CTypeBoolYes As Object
    Friend Const CTypeDate As Integer = 5
    Friend CTypeEnum As Object
    ' The two whole-number items (DPT_01, DPT_40), whose value the screen saves in FlagC1.
    Friend Const SectionMasterID As String = "DPT_01"
    Friend Const TermsID As String = "DPT_40"
    ' The declaration every written file opens with.
    Friend DeclarationXmls As String = "<?xml version=""1.0"" encoding=""utf-8""?>"
    Friend Const ClosingTagEnd As String = ">"
    Friend gCompanyName As Object
End Class
