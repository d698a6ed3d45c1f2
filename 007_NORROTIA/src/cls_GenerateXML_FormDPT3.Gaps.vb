' Members that the pieces of cls_GenerateXML_FormDPT3 use and no piece declares, written from their callers.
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
        Public Shared Value_Text As Object
        Public Shared DisplayText As Object
        Public Shared FieldName As Object
        Public Shared EnumID As Object
        Public Shared EnumName As Object
        Public Shared TermsAndConditions As Object
        Public Shared AllTermsAndConditions As Object
        Public Shared Value_Decimal As Object
        Public Shared Name As Object
        Public Shared Attributes As Object
        Public Shared Attribute_XmlStructure As Object
        Public Shared IsXBRLField As Object
        Public Shared DataNameID As Object
        Public Shared FieldType As Object
        Public Shared DataName As Object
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
    Friend MasterTableName_XmlName As Object
    Friend MasterTable_FormDPT3 As Object
    Friend MasterTable_ADR As Object
    Friend OpeningBracket As Object
    Friend bl As Object
    Friend NotInheritable Class DataRecordMasterTable
        Public Shared FieldNameID_ As Object
    End Class
    Friend MasterTableName_XmlEnum As Object
    Friend DataNameID_ As Object
    Friend FilterSuffix As Object
    Friend CTypeDecimal As Object
    Friend ClosingBracket As Object
    Friend cl As Object
    Friend ADRID_ As Object
    Friend DepositFilter As Object
    Friend LoanTakenReceived As Object
    Friend LoanorInvestRepaid As Object
    Friend MaturedInterestdeposits As Object
    Friend securitiesdeposits As Object
    Friend DataType_Decimal As Object
    ' The layout table the structure lookup returns.
    Friend MasterTableName_XmlStructure As String = "TempData_FormDpt3"
    Friend position As Object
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
    Friend DecimalFormat As Object
    Friend CTypeText As Object
    Friend CTypeBool As Object
    Friend CTypeBoolNo As Object
    Friend CTypeBoolYes As Object
    Friend CTypeDate As Object
    Friend CTypeEnum As Object
    Friend SectionMasterID As Object
    Friend TermsID As Object
    ' The declaration every written file opens with.
    Friend DeclarationXmls As String = "<?xml version=""1.0"" encoding=""utf-8""?>"
    Friend ClosingTagEnd As Object
    Friend gCompanyName As Object
End Class
