' Members that the pieces of cls_GenerateXML_FormDIR12 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class cls_GenerateXML_FormDIR12
    ''' <summary>
    ''' A NotInheritable holder for shared constants: it cannot be derived from, and callers reach
    ''' its member through the class name, as cls_Const.DateFormat, with no instance.
    ''' </summary>
    Friend NotInheritable Class cls_Const
        ''' <summary>
        ''' Being Const, it is fixed when compiled and cannot be reassigned at run time, so a change
        ''' here alters every date that callers format or parse with it.
        ''' </summary>
        Public Const DateFormat As String = ""
    End Class
    ''' <summary>
    ''' Groups three shared lookups that callers reach as cls_Master.GetCityCode,
    ''' cls_Master.GetCityName and cls_Master.GetStateName, without creating an instance.
    ''' </summary>
    Friend NotInheritable Class cls_Master
        ''' <summary>
        ''' ParamArray accepts any number of arguments of any type, including none, which arrive as
        ''' an empty array. The body reads none of them, so the result never depends on what is
        ''' passed.
        ''' </summary>
        Public Shared Function GetCityCode(ParamArray args() As Object) As String
            Return ""
        End Function
        ''' <summary>
        ''' Has the same shape as GetCityCode: any argument list is accepted and ignored.
        ''' </summary>
        Public Shared Function GetCityName(ParamArray args() As Object) As String
            Return ""
        End Function
        ''' <summary>
        ''' Has the same shape again: the result does not vary with the arguments.
        ''' </summary>
        Public Shared Function GetStateName(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    ''' <summary>
    ''' Each column-name constant holds the text after Col_, so a lookup keyed by Col_Address1
    ''' addresses the column called Address1. The text must match the table's column name, and
    ''' editing a value moves every read to another column.
    ''' </summary>
    Friend Const Col_Address1 As String = "Address1"
    Friend Const Col_Address2 As String = "Address2"
    Friend Const Col_Address3 As String = "Address3"
    Friend Const Col_Address4 As String = "Address4"
    Friend Const Col_AddressID As String = "AddressID"
    Friend Const Col_AppointmentDate As String = "AppointmentDate"
    Friend Const Col_Category As String = "Category"
    Friend Const Col_CessationCategory As String = "CessationCategory"
    Friend Const Col_CessationDate As String = "CessationDate"
    Friend Const Col_ChangeStatus As String = "ChangeStatus"
    Friend Const Col_ChangeTypeCode As String = "ChangeTypeCode"
    Friend Const Col_ChangeTypeDescription As String = "ChangeTypeDescription"
    Friend Const Col_ChangeTypeID As String = "ChangeTypeID"
    Friend Const Col_ChangeTypeName As String = "ChangeTypeName"
    Friend Const Col_ChangeTypeSection As String = "ChangeTypeSection"
    Friend Const Col_CityID As String = "CityID"
    ''' <summary>
    ''' Holds the same text as K_WhereCompanyID without its trailing "=", so Col_CompanyID &amp; "="
    ''' &amp; 12 and K_WhereCompanyID &amp; 12 both give CompanyID=12.
    ''' </summary>
    Friend Const Col_CompanyID As String = "CompanyID"
    Friend Const Col_DataType As String = "DataType"
    Friend Const Col_DateOfBirth As String = "DateOfBirth"
    Friend Const Col_Designation As String = "Designation"
    Friend Const Col_DesignationID As String = "DesignationID"
    Friend Const Col_DIN As String = "DIN"
    Friend Const Col_DirectorDIN As String = "DirectorDIN"
    Friend Const Col_DirectorID As String = "DirectorID"
    Friend Const Col_DirectorIdentityNo As String = "DirectorIdentityNo"
    Friend Const Col_DirectorMasID As String = "DirectorMasID"
    Friend Const Col_DirectorRefID As String = "DirectorRefID"
    Friend Const Col_Email As String = "Email"
    Friend Const Col_FatherName As String = "FatherName"
    Friend Const Col_Field1 As String = "Field1"
    Friend Const Col_Field2 As String = "Field2"
    Friend Const Col_FirstName As String = "FirstName"
    Friend Const Col_FirstTimeReportFiling As String = "FirstTimeReportFiling"
    Friend Const Col_Flag As String = "Flag"
    Friend Const Col_Flag1 As String = "Flag1"
    Friend Const Col_Flag2 As String = "Flag2"
    Friend Const Col_Flag3 As String = "Flag3"
    Friend Const Col_LastName As String = "LastName"
    Friend Const Col_MiddleName As String = "MiddleName"
    Friend Const Col_Mobile As String = "Mobile"
    Friend Const Col_Name As String = "Name"
    Friend Const Col_Other1 As String = "Other1"
    Friend Const Col_Other2 As String = "Other2"
    Friend Const Col_Other3 As String = "Other3"
    Friend Const Col_Other5 As String = "Other5"
    Friend Const Col_Other6 As String = "Other6"
    Friend Const Col_Other7 As String = "Other7"
    Friend Const Col_Parent_Link As String = "Parent_Link"
    Friend Const Col_Phone As String = "Phone"
    Friend Const Col_PinCode As String = "PinCode"
    Friend Const Col_ReferenceNo As String = "ReferenceNo"
    Friend Const Col_ReportingCurrency As String = "ReportingCurrency"
    Friend Const Col_ResolutionDate As String = "ResolutionDate"
    Friend Const Col_StateCode As String = "StateCode"
    Friend Const Col_StateID As String = "StateID"
    Friend Const Col_Structure As String = "Structure"
    Friend Const Col_SubItemUnderBox As String = "SubItemUnderBox"
    Friend Const Col_SubItemUnderBoxCheck As String = "SubItemUnderBoxCheck"
    Friend Const Col_Template_Name As String = "Template_Name"
    Friend Const Col_TOpLevel As String = "TOpLevel"
    Friend Const Col_Value As String = "Value"
    Friend Const Col_ValueType As String = "ValueType"
    ''' <summary>
    ''' These are the pieces for building tags. LessThan &amp; "Item" &amp; GreaterThan gives the
    ''' opening tag &lt;Item&gt;, and LessThanSlash &amp; "Item" &amp; GreaterThan gives the closing
    ''' tag &lt;/Item&gt;.
    ''' </summary>
    Friend Const GreaterThan As String = ">"
    ''' <summary>
    ''' Object fields with no initializer hold Nothing until code assigns them. Each is an instance
    ''' field, so every generator object carries its own copy, unlike the Const values beside them,
    ''' which are shared and fixed.
    ''' </summary>
    Friend K_AmountFormat As Object
    ''' <summary>
    ''' It starts with a space and "and" so it can follow an earlier condition: K_WhereCompanyID
    ''' &amp; 5 &amp; K_AndDirectorID &amp; 7 gives CompanyID=5 and DirectorID=7.
    ''' </summary>
    Friend Const K_AndDirectorID As String = " and DirectorID="
    ''' <summary>
    ''' Follows the same pattern as K_AndDirectorID for a further condition on OtherCondition. The
    ''' leading space keeps it apart from the number before it.
    ''' </summary>
    Friend Const K_AndOtherCondition As String = " and OtherCondition="
    Friend Const K_AppointmentTemplate As String = ""
    Friend K_CesCategory1 As Object
    Friend K_CesCategory2 As Object
    Friend Const K_CessationTemplate As String = ""
    ''' <summary>
    ''' A separator for joining parts: "Line1" &amp; K_Comma &amp; "Line2" gives Line1,Line2 with no
    ''' space, so K_Space must follow it where a space is wanted.
    ''' </summary>
    Friend Const K_Comma As String = ","
    Friend K_DateFormatYear As Object
    Friend K_Decimal As Object
    Friend Const K_Desig_CompanySecretary As String = ""
    Friend Const K_Desig_Director As String = ""
    Friend Const K_Desig_ExecutiveDirector As String = ""
    Friend Const K_Desig_Manager As String = ""
    Friend Const K_Desig_ManagingDirector As String = ""
    Friend Const K_Desig_WholeTimeDirector As String = ""
    Friend K_DesignationCode1 As Object
    Friend K_DesignationCode2 As Object
    Friend K_DesignationCode3 As Object
    Friend K_DesignationCode4 As Object
    Friend K_DesignationCode5 As Object
    Friend K_DesignationCode6 As Object
    Friend K_DesignationCode7 As Object
    ''' <summary>
    ''' K_False and K_True have the same text that Boolean.ToString gives for False and True, so a
    ''' Boolean turned into text matches one of them exactly.
    ''' </summary>
    Friend Const K_False As String = "False"
    Friend K_FlagField As Object
    Friend K_Integer As Object
    ''' <summary>
    ''' The word forms "Yes" and "No" are distinct from the Boolean texts K_True and K_False, so a
    ''' comparison against one set never matches the other.
    ''' </summary>
    Friend Const K_No As String = "No"
    Friend K_Option3 As Object
    ''' <summary>
    ''' A single space for joining parts: "First" &amp; K_Space &amp; "Last" gives First Last.
    ''' </summary>
    Friend Const K_Space As String = " "
    Friend K_SpecialCompany As Object
    Friend K_Status1 As Object
    Friend K_Status2 As Object
    Friend K_Status3 As Object
    Friend K_String As Object
    Friend Const K_True As String = "True"
    ''' <summary>
    ''' Each filter prefix ends in "=" so that the key value is appended right after it:
    ''' K_WhereFormDIR12ID &amp; 3 gives FormDIR12ID=3. The prefixes add no quotes, so a text key
    ''' needs its own.
    ''' </summary>
    Friend Const K_WhereAppointmentFormID As String = "AppointmentFormID="
    Friend Const K_WhereCessationFormID As String = "CessationFormID="
    Friend Const K_WhereCompanyID As String = "CompanyID="
    Friend Const K_WhereDirectorID As String = "DirectorID="
    Friend Const K_WhereFormDIR12ID As String = "FormDIR12ID="
    ''' <summary>
    ''' The bare ID= prefix filters on a column named ID itself, unlike the longer prefixed names
    ''' around it.
    ''' </summary>
    Friend Const K_WhereID As String = "ID="
    Friend Const K_WhereLink As String = "Link="
    Friend Const K_WhereOtherFormID As String = "OtherFormID="
    Friend Const K_WhereStateID As String = "StateID="
    Friend Const K_Yes As String = "Yes"
    Friend Const LessThan As String = "<"
    ''' <summary>
    ''' Opens a closing tag: LessThanSlash &amp; "Appointment" &amp; GreaterThan gives
    ''' &lt;/Appointment&gt;, the same text as Xml_AppointmentEnd.
    ''' </summary>
    Friend Const LessThanSlash As String = "</"
    ''' <summary>
    ''' These two Link_ constants hold their own name as text: Link_ADateOfReport is ADateOfReport,
    ''' and Link_AnnualGeneralMeetingDate is AnnualGeneralMeetingDate.
    ''' </summary>
    Friend Const Link_ADateOfReport As String = "ADateOfReport"
    Friend Const Link_AnnualGeneralMeetingDate As String = "AnnualGeneralMeetingDate"
    Friend Const Link_AppointmentCount As String = ""
    Friend Const Link_CessationCount As String = ""
    Friend Const Link_ChangeTypeCode As String = ""
    Friend Const Link_ChangeTypeDescription As String = ""
    ''' <summary>
    ''' A class rather than a constant, so the expression Link_ChangeTypeName.Trim resolves as
    ''' access to the shared constant declared inside it, not as a call to String.Trim.
    ''' </summary>
    Friend NotInheritable Class Link_ChangeTypeName
        ''' <summary>
        ''' Holds the word Trim, so Link_ChangeTypeName.Trim yields that text and not a trimmed
        ''' value.
        ''' </summary>
        Public Const Trim As String = "Trim"
    End Class
    Friend Const Link_ChangeTypeSection As String = ""
    Friend Const Link_CompanyAddress As String = ""
    Friend Const Link_CompanyEmail As String = ""
    Friend Const Link_DirectorDesignation As String = ""
    Friend Const Link_DirectorDIN As String = ""
    ''' <summary>
    ''' Built the same way as Link_ChangeTypeName: Link_DirectorName.Trim reads the constant
    ''' declared inside.
    ''' </summary>
    Friend NotInheritable Class Link_DirectorName
        Public Const Trim As String = "Trim"
    End Class
    Friend Const Link_IsThisFirstTimeReportFiling As String = ""
    Friend Const Link_ReferenceNo As String = ""
    Friend Const Link_ReportingCurrency As String = ""
    Friend Const Link_ResolutionDate As String = ""
    Friend Const Mas_Company_Links As String = ""
    Friend Const Rd_No_Radio As String = ""
    Friend Const Rd_Yes_Radio As String = ""
    ''' <summary>
    ''' Each table-name constant holds the text after Tbl_: Tbl_DIR12Appointment is
    ''' DIR12Appointment, so a read or filter built from it targets that table.
    ''' </summary>
    Friend Const Tbl_AddressMas As String = "AddressMas"
    Friend Const Tbl_ChangeTypeMas As String = "ChangeTypeMas"
    Friend Const Tbl_CompanyMas As String = "CompanyMas"
    Friend Const Tbl_DesignationMas As String = "DesignationMas"
    Friend Const Tbl_DIR12Appointment As String = "DIR12Appointment"
    Friend Const Tbl_DIR12Cessation As String = "DIR12Cessation"
    Friend Const Tbl_DirectorAddress As String = "DirectorAddress"
    Friend Const Tbl_DirectorMas As String = "DirectorMas"
    Friend Const Tbl_Form32 As String = "Form32"
    Friend Const Tbl_FormDIR12 As String = "FormDIR12"
    Friend Const Tbl_OtherDirectorship As String = "OtherDirectorship"
    Friend Const Tbl_StateMas As String = "StateMas"
    Friend Const Tbl_Template As String = "Template"
    Friend Const Tbl_Template_Company As String = "Template_Company"
    ''' <summary>
    ''' The Xbrl_ designation, flag, status and yes/no values are Object fields, so they start as
    ''' Nothing and hold whatever is assigned to them at run time.
    ''' </summary>
    Friend Xbrl_CesManagingDirector As Object
    Friend Xbrl_CesWholeTimeDirector As Object
    Friend Xbrl_CompanySecretary As Object
    Friend Xbrl_Designation2 As Object
    Friend Xbrl_Designation3 As Object
    Friend Xbrl_Designation4 As Object
    Friend Xbrl_Designation5 As Object
    Friend Xbrl_Designation6 As Object
    Friend Xbrl_Designation7 As Object
    Friend Xbrl_Director As Object
    ''' <summary>
    ''' The flags come as three numbered No values, Xbrl_Flag1No to Xbrl_Flag3No, and a single Yes
    ''' value, Xbrl_FlagYes.
    ''' </summary>
    Friend Xbrl_Flag1No As Object
    Friend Xbrl_Flag2No As Object
    Friend Xbrl_Flag3No As Object
    Friend Xbrl_FlagYes As Object
    Friend Xbrl_Manager As Object
    Friend Xbrl_ManagingDirector As Object
    Friend Xbrl_No As Object
    Friend Xbrl_Status1 As Object
    Friend Xbrl_Status3 As Object
    Friend Xbrl_WholeTimeDirector As Object
    Friend Xbrl_Yes As Object
    ''' <summary>
    ''' Each Start/End pair wraps one value: Xml_App_DINStart &amp; "X" &amp; Xml_App_DINEnd gives
    ''' &lt;App_DIN&gt;X&lt;/App_DIN&gt;. Both halves of a pair must name the same tag, or the XML
    ''' is not well formed.
    ''' </summary>
    Friend Const Xml_App_CategoryEnd As String = "</App_Category>"
    Friend Const Xml_App_CategoryStart As String = "<App_Category>"
    Friend Const Xml_App_CountEnd As String = "</App_Count>"
    Friend Const Xml_App_CountStart As String = "<App_Count>"
    Friend Const Xml_App_DateEnd As String = "</App_Date>"
    Friend Const Xml_App_DateStart As String = "<App_Date>"
    Friend Const Xml_App_DesignationEnd As String = "</App_Designation>"
    Friend Const Xml_App_DesignationStart As String = "<App_Designation>"
    Friend Const Xml_App_DINEnd As String = "</App_DIN>"
    Friend Const Xml_App_DINStart As String = "<App_DIN>"
    Friend Const Xml_App_Field1End As String = "</App_Field1>"
    Friend Const Xml_App_Field1Start As String = "<App_Field1>"
    Friend Const Xml_App_Field2End As String = "</App_Field2>"
    Friend Const Xml_App_Field2Start As String = "<App_Field2>"
    Friend Const Xml_App_Flag1End As String = "</App_Flag1>"
    Friend Const Xml_App_Flag1Start As String = "<App_Flag1>"
    Friend Const Xml_App_Flag2End As String = "</App_Flag2>"
    Friend Const Xml_App_Flag2Start As String = "<App_Flag2>"
    Friend Const Xml_App_Flag3End As String = "</App_Flag3>"
    Friend Const Xml_App_Flag3Start As String = "<App_Flag3>"
    Friend Const Xml_App_Other1End As String = "</App_Other1>"
    Friend Const Xml_App_Other1Start As String = "<App_Other1>"
    Friend Const Xml_App_Other2End As String = "</App_Other2>"
    Friend Const Xml_App_Other2Start As String = "<App_Other2>"
    Friend Const Xml_App_Other3End As String = "</App_Other3>"
    Friend Const Xml_App_Other3Start As String = "<App_Other3>"
    Friend Const Xml_App_Other4End As String = "</App_Other4>"
    Friend Const Xml_App_Other4Start As String = "<App_Other4>"
    Friend Const Xml_App_Other5End As String = "</App_Other5>"
    Friend Const Xml_App_Other5Start As String = "<App_Other5>"
    Friend Const Xml_App_Other6End As String = "</App_Other6>"
    Friend Const Xml_App_Other6Start As String = "<App_Other6>"
    Friend Const Xml_App_Other7End As String = "</App_Other7>"
    Friend Const Xml_App_Other7Start As String = "<App_Other7>"
    Friend Const Xml_App_StatusEnd As String = "</App_Status>"
    Friend Const Xml_App_StatusStart As String = "<App_Status>"
    ''' <summary>
    ''' The eight App tag fields are Object, not Const: each is Nothing until set, and concatenating
    ''' Nothing with &amp; adds no text in Visual Basic.
    ''' </summary>
    Friend Xml_App_Tag1 As Object
    Friend Xml_App_Tag2 As Object
    Friend Xml_App_Tag3 As Object
    Friend Xml_App_Tag4 As Object
    Friend Xml_App_Tag5 As Object
    Friend Xml_App_Tag6 As Object
    Friend Xml_App_Tag7 As Object
    Friend Xml_App_Tag8 As Object
    ''' <summary>
    ''' The opening and closing Appointment tags are fixed constants, unlike the App tag fields
    ''' above.
    ''' </summary>
    Friend Const Xml_AppointmentEnd As String = "</Appointment>"
    Friend Const Xml_AppointmentStart As String = "<Appointment>"
    Friend Xml_Category1 As Object
    Friend Xml_Category2 As Object
    Friend Xml_Category3 As Object
    ''' <summary>
    ''' The Ces_ pairs follow the same Start &amp; value &amp; End pattern as the App_ pairs, with
    ''' each End being the Start text with a slash after the "&lt;".
    ''' </summary>
    Friend Const Xml_Ces_Address1End As String = "</Ces_Address1>"
    Friend Const Xml_Ces_Address1Start As String = "<Ces_Address1>"
    Friend Const Xml_Ces_Address2End As String = "</Ces_Address2>"
    Friend Const Xml_Ces_Address2Start As String = "<Ces_Address2>"
    Friend Const Xml_Ces_Address3End As String = "</Ces_Address3>"
    Friend Const Xml_Ces_Address3Start As String = "<Ces_Address3>"
    Friend Const Xml_Ces_BirthDateEnd As String = "</Ces_BirthDate>"
    Friend Const Xml_Ces_BirthDateStart As String = "<Ces_BirthDate>"
    Friend Const Xml_Ces_CategoryEnd As String = "</Ces_Category>"
    Friend Const Xml_Ces_CategoryStart As String = "<Ces_Category>"
    Friend Const Xml_Ces_CessationDateEnd As String = "</Ces_CessationDate>"
    Friend Const Xml_Ces_CessationDateStart As String = "<Ces_CessationDate>"
    Friend Const Xml_Ces_CityEnd As String = "</Ces_City>"
    Friend Const Xml_Ces_CityStart As String = "<Ces_City>"
    Friend Const Xml_Ces_DesignationEnd As String = "</Ces_Designation>"
    Friend Const Xml_Ces_DesignationStart As String = "<Ces_Designation>"
    Friend Const Xml_Ces_DINEnd As String = "</Ces_DIN>"
    Friend Const Xml_Ces_DINStart As String = "<Ces_DIN>"
    Friend Const Xml_Ces_EmailEnd As String = "</Ces_Email>"
    Friend Const Xml_Ces_EmailStart As String = "<Ces_Email>"
    Friend Const Xml_Ces_FatherFirstNameEnd As String = "</Ces_FatherFirstName>"
    Friend Const Xml_Ces_FatherFirstNameStart As String = "<Ces_FatherFirstName>"
    Friend Const Xml_Ces_FatherLastNameEnd As String = "</Ces_FatherLastName>"
    Friend Const Xml_Ces_FatherLastNameStart As String = "<Ces_FatherLastName>"
    Friend Const Xml_Ces_FatherMiddleNameEnd As String = "</Ces_FatherMiddleName>"
    Friend Const Xml_Ces_FatherMiddleNameStart As String = "<Ces_FatherMiddleName>"
    Friend Const Xml_Ces_FirstNameEnd As String = "</Ces_FirstName>"
    Friend Const Xml_Ces_FirstNameStart As String = "<Ces_FirstName>"
    Friend Const Xml_Ces_IDEnd As String = "</Ces_ID>"
    Friend Const Xml_Ces_IDStart As String = "<Ces_ID>"
    Friend Const Xml_Ces_LastNameEnd As String = "</Ces_LastName>"
    Friend Const Xml_Ces_LastNameStart As String = "<Ces_LastName>"
    Friend Const Xml_Ces_MiddleNameEnd As String = "</Ces_MiddleName>"
    Friend Const Xml_Ces_MiddleNameStart As String = "<Ces_MiddleName>"
    Friend Const Xml_Ces_MobileEnd As String = "</Ces_Mobile>"
    Friend Const Xml_Ces_MobileStart As String = "<Ces_Mobile>"
    Friend Const Xml_Ces_PhoneEnd As String = "</Ces_Phone>"
    Friend Const Xml_Ces_PhoneStart As String = "<Ces_Phone>"
    Friend Const Xml_Ces_PinCodeEnd As String = "</Ces_PinCode>"
    Friend Const Xml_Ces_PinCodeStart As String = "<Ces_PinCode>"
    Friend Const Xml_Ces_StateEnd As String = "</Ces_State>"
    Friend Const Xml_Ces_StateStart As String = "<Ces_State>"
    ''' <summary>
    ''' There are two Ces tag fields, against eight for App. Like the App fields, each is Nothing
    ''' until assigned.
    ''' </summary>
    Friend Xml_Ces_Tag1 As Object
    Friend Xml_Ces_Tag2 As Object
    Friend Const Xml_CessationEnd As String = "</Cessation>"
    Friend Const Xml_CessationStart As String = "<Cessation>"
    ''' <summary>
    ''' Item has this single fixed closing tag but five separate opening fields, Xml_ItemStart1 to
    ''' Xml_ItemStart5.
    ''' </summary>
    Friend Const Xml_ItemEnd As String = "</Item>"
    ''' <summary>
    ''' These are Object fields, so each is Nothing until assigned, and one left unassigned adds no
    ''' text when joined with &amp;.
    ''' </summary>
    Friend Xml_ItemStart1 As Object
    Friend Xml_ItemStart2 As Object
    Friend Xml_ItemStart3 As Object
    Friend Xml_ItemStart4 As Object
    Friend Xml_ItemStart5 As Object
    ''' <summary>
    ''' An Object field with no initializer, so it holds Nothing until code sets it.
    ''' </summary>
    Friend XmlDefinition As Object
End Class
