' Members that the pieces of cls_GenerateXML_FormGNL3 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class cls_GenerateXML_FormGNL3
    Friend Const Addr_Separator As String = ""
    ''' <summary>
    ''' Non-null values come back exactly as they came, unconverted, so a Decimal read from a row
    ''' stays a Decimal; only Nothing and DBNull are replaced. The type code is compared as text, so
    ''' DBType_Num, DBType_Dec, any unrecognised code and a Nothing code all give the Integer 0;
    ''' only a code equal to DBType_Str gives "".
    ''' </summary>
    Friend Function ChkDBNull(ByVal value As Object, ByVal dataType As Object) As Object
        ' A null comes back as the empty value of the asked type: "" for DBType_Str, else 0.
        If value Is Nothing OrElse IsDBNull(value) Then Return If(CStr(dataType) = DBType_Str, CObj(""), CObj(0))
        Return value
    End Function
    Friend Const Close_Dedi As String = ""
    ''' <summary>
    ''' Gives the text of a database value: Nothing and DBNull both become "" instead of raising,
    ''' and anything else goes through CStr, which formats numbers and dates in the current culture
    ''' and Booleans as "True" or "False". Unlike ConXMLText, nothing is escaped, so a result
    ''' holding "&amp;" or "&lt;" cannot sit as-is between XML tags.
    ''' </summary>
    Friend Function ConWebDB(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function
    ''' <summary>
    ''' Prepares a value as XML element text: CStr turns it into a string, then
    ''' SecurityElement.Escape replaces &amp;, &lt;, &gt;, " and ' by their entities, so "A &amp; B
    ''' &lt;Ltd&gt;" becomes "A &amp;amp; B &amp;lt;Ltd&amp;gt;". The null check comes first because
    ''' Escape hands back Nothing for a Nothing input, and callers get "" instead.
    ''' </summary>
    Friend Function ConXMLText(ByVal text As Object) As String
        If text Is Nothing OrElse IsDBNull(text) Then Return ""
        Return System.Security.SecurityElement.Escape(CStr(text))
    End Function
    ''' <summary>
    ''' These Object fields have no initialiser, so each holds Nothing until some code assigns it;
    ''' an unassigned one passed to ChkDBNull or ConWebDB gives the empty value rather than an
    ''' error.
    ''' </summary>
    Friend DataType_ActiveDateFromat As Object
    Friend DataType_Boolean As Object
    Friend DataType_Date As Object
    Friend DataType_Int As Object
    ''' <summary>
    ''' Only DBType_Str changes the result of ChkDBNull, to ""; DBType_Num and DBType_Dec both take
    ''' the 0 branch, so a null decimal comes back as the Integer 0, not as a Decimal.
    ''' </summary>
    Friend Const DBType_Dec As String = "D"
    Friend Const DBType_Num As String = "N"
    Friend Const DBType_Str As String = "S"
    Friend Const DesigCode_1 As String = ""
    Friend Const DesigCode_10 As String = ""
    Friend Const DesigCode_2 As String = ""
    Friend Const DesigCode_3 As String = ""
    Friend Const DesigCode_4 As String = ""
    Friend Const DesigCode_5 As String = ""
    Friend Const DesigCode_6 As String = ""
    Friend Const DesigCode_7 As String = ""
    Friend Const DesigCode_8 As String = ""
    Friend Const DesigCode_9 As String = ""
    Friend DesigVal_1 As Object
    Friend DesigVal_10 As Object
    Friend DesigVal_2 As Object
    Friend DesigVal_2Full As Object
    Friend DesigVal_3 As Object
    Friend DesigVal_4 As Object
    Friend DesigVal_6 As Object
    Friend DesigVal_7 As Object
    Friend DesigVal_8 As Object
    Friend DesigVal_9 As Object
    Friend DesigVal_Others As Object
    Friend Const End_Dedi As String = ""
    ''' <summary>
    ''' Each filter prefix ends in "=", so appending a key gives an equality test, e.g.
    ''' Filter_AddressID &amp; 12 gives "AddressID=12".
    ''' </summary>
    Friend Const Filter_AddressID As String = "AddressID="
    Friend Const Filter_CountryCode As String = "CountryCode="
    Friend Const Filter_CountryID As String = "CountryID="
    Friend Const Filter_FieldID As String = "FieldID="
    Friend Const Filter_ID As String = "ID="
    Friend Const Filter_MemberField As String = "MemberField="
    Friend Const Filter_MemberID As String = "MemberID="
    Friend Const Filter_PresenterField As String = "PresenterField="
    Friend Flag_Yes As Object
    Friend fld_chk_IsField As Object
    Friend fld_chk_IsGenXml As Object
    Friend fld_chk_IsRow As Object
    Friend fld_chk_Row1 As Object
    Friend fld_src_Calc As Object
    Friend fld_src_Data As Object
    Friend fld_src_Fixed As Object
    Friend Form_New As Object
    Friend FormData_Datatrow_End As Object
    Friend FormData_Datatrow_Total As Object
    Friend Const FormGNLIDB As String = ""
    ''' <summary>
    ''' Returns Nothing for any name it is given, so a caller that writes the result through
    ''' ConWebDB or ConXMLText emits an empty value.
    ''' </summary>
    Friend Function GetStateCodeByName(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend HomeCountry_ID As Object
    Friend idtFrmt_yyyyMMdd As Object
    Friend MyDateFormat_ddMMyyyySlash As Object
    ''' <summary>
    ''' N_Value, like Y_Value at the end of the class, has no initialiser and holds Nothing until
    ''' assigned, so comparing a flag against either before then compares against Nothing.
    ''' </summary>
    Friend N_Value As Object
    Friend Const NA_Value As String = ""
    Friend Const Phone_Separator As String = ""
    Friend Const Row_Dedi_Pagenotation As String = ""
    Friend Const Start_Dedi As String = ""
    Friend Start_FormData As Object
    Friend Const Str_Quote As String = ""
    ''' <summary>
    ''' The tag constants come in Start/End pairs holding literal markup; joining a pair around
    ''' escaped text gives one element, e.g. Tag_Addr1_Start &amp; ConXMLText("Lot 5 &amp; 6") &amp;
    ''' Tag_Addr1_End gives "&lt;Addr1&gt;Lot 5 &amp;amp; 6&lt;/Addr1&gt;". Both halves of a pair
    ''' must name the same element, or the joined output is not well-formed XML.
    ''' </summary>
    Friend Const Tag_Addr1_End As String = "</Addr1>"
    Friend Const Tag_Addr1_Start As String = "<Addr1>"
    Friend Const Tag_Addr2_End As String = "</Addr2>"
    Friend Const Tag_Addr2_Start As String = "<Addr2>"
    Friend Const Tag_Addr3_End As String = "</Addr3>"
    Friend Const Tag_Addr3_Start As String = "<Addr3>"
    Friend Const Tag_AddrCountry_End As String = "</AddrCountry>"
    Friend Const Tag_AddrCountry_Start As String = "<AddrCountry>"
    Friend Const Tag_AppointDate_End As String = "</AppointDate>"
    Friend Const Tag_AppointDate_Start As String = "<AppointDate>"
    Friend Const Tag_Blank1_End As String = "</Blank1>"
    Friend Const Tag_Blank1_Start As String = "<Blank1>"
    Friend Const Tag_Blank2_End As String = "</Blank2>"
    Friend Const Tag_Blank2_Start As String = "<Blank2>"
    Friend Const Tag_Country_End As String = "</Country>"
    Friend Const Tag_Country_Start As String = "<Country>"
    Friend Const Tag_Designation_End As String = "</Designation>"
    Friend Const Tag_Designation_Start As String = "<Designation>"
    Friend Const Tag_Email_End As String = "</Email>"
    Friend Const Tag_Email_Start As String = "<Email>"
    Friend Const Tag_Fax_End As String = "</Fax>"
    Friend Const Tag_Fax_Start As String = "<Fax>"
    Friend Const Tag_IDNo_End As String = "</IDNo>"
    Friend Const Tag_IDNo_Start As String = "<IDNo>"
    Friend Const Tag_Info_End As String = "</Info>"
    Friend Const Tag_Info_Start As String = "<Info>"
    Friend Const Tag_Mobile_End As String = "</Mobile>"
    Friend Const Tag_Mobile_Start As String = "<Mobile>"
    Friend Const Tag_Name_End As String = "</Name>"
    Friend Const Tag_Name_Start As String = "<Name>"
    Friend Const Tag_Nationality_End As String = "</Nationality>"
    Friend Const Tag_Nationality_Start As String = "<Nationality>"
    Friend Const Tag_OtherDesig_End As String = "</OtherDesig>"
    Friend Const Tag_OtherDesig_Start As String = "<OtherDesig>"
    Friend Const Tag_Phone_End As String = "</Phone>"
    Friend Const Tag_Phone_Start As String = "<Phone>"
    Friend Const Tag_PostCode_End As String = "</PostCode>"
    Friend Const Tag_PostCode_Start As String = "<PostCode>"
    Friend Const Tag_Resident_End As String = "</Resident>"
    Friend Const Tag_Resident_Start As String = "<Resident>"
    Friend Const Tag_SameAddr_End As String = "</SameAddr>"
    Friend Const Tag_SameAddr_Start As String = "<SameAddr>"
    Friend Const Tag_State_End As String = "</State>"
    Friend Const Tag_State_Start As String = "<State>"
    Friend Const Tag_SuppInfo_End As String = "</SuppInfo>"
    Friend Const Tag_SuppInfo_Start As String = "<SuppInfo>"
    Friend Const Tag_SvcAddr1_End As String = "</SvcAddr1>"
    Friend Const Tag_SvcAddr1_Start As String = "<SvcAddr1>"
    Friend Const Tag_SvcAddr2_End As String = "</SvcAddr2>"
    Friend Const Tag_SvcAddr2_Start As String = "<SvcAddr2>"
    Friend Const Tag_SvcAddr3_End As String = "</SvcAddr3>"
    Friend Const Tag_SvcAddr3_Start As String = "<SvcAddr3>"
    Friend Const Tag_SvcCountry_End As String = "</SvcCountry>"
    Friend Const Tag_SvcCountry_Start As String = "<SvcCountry>"
    Friend Const Tag_SvcCountryCode_End As String = "</SvcCountryCode>"
    Friend Const Tag_SvcCountryCode_Start As String = "<SvcCountryCode>"
    Friend Const Tag_SvcEmail_End As String = "</SvcEmail>"
    Friend Const Tag_SvcEmail_Start As String = "<SvcEmail>"
    Friend Const Tag_SvcFax_End As String = "</SvcFax>"
    Friend Const Tag_SvcFax_Start As String = "<SvcFax>"
    Friend Const Tag_SvcPhone_End As String = "</SvcPhone>"
    Friend Const Tag_SvcPhone_Start As String = "<SvcPhone>"
    Friend Const Tag_SvcPostCode_End As String = "</SvcPostCode>"
    Friend Const Tag_SvcPostCode_Start As String = "<SvcPostCode>"
    Friend Const Tag_SvcState_End As String = "</SvcState>"
    Friend Const Tag_SvcState_Start As String = "<SvcState>"
    Friend Const Tag_Type_End As String = "</Type>"
    ''' <summary>
    ''' Table names held as plain strings; nothing checks them at compile time, so each must match
    ''' the table name it is used to look up exactly.
    ''' </summary>
    Friend Const TN_CompanyAddress As String = "CompanyAddress"
    Friend Const TN_CountryMas As String = "CountryMas"
    Friend Const TN_DesignationMas As String = "DesignationMas"
    Friend Const TN_DtlDeedPerType As String = "DtlDeedPerType"
    Friend Const TN_FormGNL3_DtlCurMember As String = "FormGNL3_DtlCurMember"
    Friend Const TN_FormGNL3_TotalCompletior As String = "FormGNL3_TotalCompletior"
    Friend Const TN_MemberAddress As String = "MemberAddress"
    Friend Const TN_MemberAddressLink As String = "MemberAddressLink"
    Friend Const TN_PresenterMas As String = "PresenterMas"
    Friend Const TN_Total As String = "Total"
    Friend Const TN_XMLGenXml As String = "XMLGenXml"
    Friend Val_HomeCountry As Object
    Friend Val_New As Object
    Friend Const Val_NoCode As String = ""
    Friend Val_OtherDesignation As Object
    Friend Val_ResidentNo As Object
    Friend Val_ResidentYes As Object
    Friend Val_Update As Object
    Friend Const ValWFormUc As String = ""
    Friend ValZero As Object
    Friend VF3 As Object
    Friend VGC As Object
    ''' <summary>
    ''' Column and field names as public constants; where a value is given it equals the constant's
    ''' own name, e.g. XMLDataType.MemberName is "MemberName", so indexing a row by it looks up a
    ''' column spelt the same. It has only constants and is used through its type name.
    ''' </summary>
    Friend NotInheritable Class XMLDataType
        Public Const Address1 As String = "Address1"
        Public Const Address2 As String = "Address2"
        Public Const Address3 As String = "Address3"
        Public Const Address4 As String = "Address4"
        Public Const AddressID As String = "AddressID"
        Public Const AddressMasID As String = "AddressMasID"
        Public Const AppointDate As String = "AppointDate"
        Public Const BusiName_CIN As String = "BusiName_CIN"
        Public Const CCOShareHoldingType_Subscribed As String = ""
        Public Const Code As String = "Code"
        Public Const CompletiorAddress As String = ""
        Public Const CompletiorEmail As String = ""
        Public Const CountryCode As String = "CountryCode"
        Public Const CountryDesc As String = "CountryDesc"
        Public Const CountryID As String = "CountryID"
        Public Const CountryName As String = "CountryName"
        Public Const DesignationCode As String = "DesignationCode"
        Public Const DesignationID As String = "DesignationID"
        Public Const DtlOfficeHolderTypeinCIN As String = ""
        Public Const EmailID As String = "EmailID"
        Public Const Fax As String = "Fax"
        Public Const FieldValue_CIN As String = "FieldValue_CIN"
        Public Const FormGNL3Ver_CIN As String = "FormGNL3Ver_CIN"
        Public Const FormMemPerNo As String = "FormMemPerNo"
        Public Const FormNoCode As String = ""
        Public Const ICNew As String = "ICNew"
        Public Const ICOld As String = "ICOld"
        Public Const IsResident As String = "IsResident"
        Public Const LodgerCountry As String = ""
        Public Const LodgerDesignation As String = ""
        Public Const LodgerICNo As String = ""
        Public Const LodgerName As String = ""
        Public Const MemberID As String = "MemberID"
        Public Const MemberInfo As String = "MemberInfo"
        Public Const MemberName As String = "MemberName"
        Public Const MobileCode As String = "MobileCode"
        Public Const MobileNo As String = "MobileNo"
        Public Const Nationality As String = "Nationality"
        Public Const New_fld_chk_CIN As String = "New_fld_chk_CIN"
        Public Const NoofFormGNL3 As String = ""
        Public Const OAICapacity_Complete As String = ""
        Public Const OAICapacity_TakenUp As String = ""
        Public Const OAIDesignation As String = ""
        Public Const OAIMemberName As String = ""
        Public Const OfficerName As String = "OfficerName"
        Public Const OrgType As String = "OrgType"
        Public Const PassportNo As String = "PassportNo"
        Public Const PhoneNo As String = "PhoneNo"
        Public Const PostCode As String = "PostCode"
        Public Const PresenterDesignation As String = "PresenterDesignation"
        Public Const PresenterICNo As String = "PresenterICNo"
        Public Const PresenterName As String = "PresenterName"
        Public Const SameAddress As String = "SameAddress"
        Public Const SpecialValueAttr As String = "SpecialValueAttr"
        Public Const StateID As String = "StateID"
        Public Const SuppInfo As String = "SuppInfo"
        Public Const SvcAddress1 As String = "SvcAddress1"
        Public Const SvcAddress2 As String = "SvcAddress2"
        Public Const SvcAddress3 As String = "SvcAddress3"
        Public Const SvcCountry As String = "SvcCountry"
        Public Const SvcEmail As String = "SvcEmail"
        Public Const SvcFax As String = "SvcFax"
        Public Const SvcPhone As String = "SvcPhone"
        Public Const SvcPostCode As String = "SvcPostCode"
        Public Const SvcState As String = "SvcState"
        Public Const TableName_CIN As String = "TableName_CIN"
        Public Const TotalNoofMember_TUC As String = "TotalNoofMember_TUC"
        Public Const ValueSource_CIN As String = "ValueSource_CIN"
        Public Const XMLAttribute_CIN As String = "XMLAttribute_CIN"
        Public Const XMLMemPerNo_CIN As String = "XMLMemPerNo_CIN"
    End Class
    Friend Y_Value As Object
End Class
