' Members that the pieces of cls_GenerateXML_FormINC22 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class cls_GenerateXML_FormINC22
    ''' <summary>
    ''' The value is args(0) and the kind is args(1); with no second argument, or Nothing there, the
    ''' kind defaults to "String", so a one-argument call converts to text. The kind is trimmed and
    ''' lower-cased, so " String " and "C" both select text, while any other kind,
    ''' cnst_DataType_Integer and cnst_DataType_Decimal included, takes the numeric path.
    ''' </summary>
    Friend Function fCommon_ConvertValue(ParamArray args() As Object) As Object
        ' Value converted to the kind the second argument names ("String"/"c" for text, else a
        ' number); Nothing and DBNull give "" or 0.
        Dim value As Object = If(args.Length > 0, args(0), Nothing)
        Dim kind As String = If(args.Length > 1 AndAlso args(1) IsNot Nothing, CStr(args(1)), "String").Trim.ToLower
        Dim asText As Boolean = (kind = "string" OrElse kind = "c" OrElse kind = "str" OrElse kind = "text")
        ' A null gives "" on the text path and the Integer 0 on the numeric path; a call with no
        ' arguments at all also lands here and gives "".
        If value Is Nothing OrElse IsDBNull(value) Then Return If(asText, CObj(""), CObj(0))
        If asText Then Return CStr(value)
        ' On the numeric path a Date is returned unchanged rather than being read as a number.
        If TypeOf value Is Date Then Return value
        ' Commas are stripped first because Val stops at the first character it cannot read:
        ' Val("1,234.50") would give 1, while Val("1234.50") gives 1234.5. Val returns a Double
        ' and gives 0 for text with no leading digits, such as "abc", instead of raising.
        Return Val(CStr(value).Replace(",", ""))
    End Function
    Friend cnst_DataType_Integer As Object = "Integer"
    ''' <summary>
    ''' Only args(0) is used and any further arguments are ignored; a non-null value goes through
    ''' CStr, so numbers and dates come out in the current culture's format.
    ''' </summary>
    Friend Function fCommon_ConvertToString(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    ' The saved answers of the form (view FORM22_INC: FIELDCODE_242185 the label's name, VALUE_38009 the value).
    Friend cnst_Tab_FORM22_INC As Object = "FORM22_INC"
    Friend cnst_DataType_String As Object = "String"
    Friend cnst_Tab_Form18 As Object
    Friend cnst_str_Value_38009 As Object
    Friend cnst_Tab_Jurisdiction_Master As Object
    Friend cnst_Tab_Person As Object
    Friend cnst_Filter_ID As Object
    Friend cnst_str_ElementName As Object = "ElementName"
    ''' <summary>
    ''' cnst_linestart, cnst_lineend, cnst_EndLineStart and cnst_SPACE are the markup pieces a tag
    ''' is joined from: cnst_linestart &amp; "Name" &amp; cnst_lineend gives "&lt;Name&gt;",
    ''' cnst_EndLineStart &amp; "Name" &amp; cnst_lineend gives "&lt;/Name&gt;", and cnst_SPACE
    ''' separates the tag name from attribute text, as in "&lt;Name" &amp; " " &amp; attrs &amp;
    ''' "&gt;".
    ''' </summary>
    Friend cnst_lineend As Object = ">"
    Friend cnst_Tab_Address As Object
    Friend cnst_str_Designation As Object
    ' The layout's columns as XmlStructureMas_DALC reads them from MasterDetail_INC_22 / MasterDetailIFSC_INC_22:
    ' Children 1 opens, 4 closes, 2 writes an element; DataType the value's source; SchemeName and MasterNamespace
    ' the table and field code it is read under; WidthPattern its kind; Mandatory 1 writes Attibutes in the tag.
    Friend cnst_str_ElementFlag As Object = "Children"
    Friend cnst_cnst_str_VALUEINTorSTRING As Object = "DataType"
    Friend cnst_str_ReportFieldCode As Object = "MasterNamespace"
    Friend cnst_str_Comma As Object
    Friend cnst_SPACE As Object = " "
    Friend cnst_Filter_Jurisdiction As Object
    Friend cnst_linestart As Object = "<"
    Friend cnst_str_FLAG_FOR_ATTRIBUTE As Object = "Mandatory"
    ''' <summary>
    ''' The text must match the layout's column name character for character, spelling included.
    ''' </summary>
    Friend cnst_str_FOR_ATTRIBUTE As Object = "Attibutes"
    Friend cnst_EndLineStart As Object = "</"
    Friend cnst_Tab_AddressMaster As Object
    Friend cnst_str_AddressID As Object
    Friend cnst_Filter_AddressID As Object
    Friend cnst_Filter_Person As Object
    Friend cnst_str_Desig_1 As Object
    Friend cnst_Tab_Description_Master As Object
    Friend cnst_DataType_Decimal As Object = "Decimal"
    Friend cnst_str_ASSESSOR_PAN As Object
    Friend cnst_str_Flat_or_Door_or_Block_no As Object
    Friend cnst_str_Road_Street_PO_Area_Location As Object
    Friend cnst_str_AddressLine1 As Object
    Friend cnst_str_AddressLine2 As Object
    Friend cnst_str_AddressLine3 As Object
    Friend cnst_str_City As Object
    Friend cnst_str_StateID As Object
    ''' <summary>
    ''' Hands back its first argument unchanged, or Nothing when called with none, so a state ID
    ''' passed in comes back as that same ID rather than as a name.
    ''' </summary>
    Friend Function fCommon_GetStateName(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend cnst_str_DisplayName As Object
    Friend cnst_str_Desig_2 As Object
    Friend cnst_str_Desig_3 As Object
    Friend cnst_str_Desig_7 As Object
    ''' <summary>
    ''' Like fCommon_GetStateName, returns its first argument unchanged, or Nothing with no
    ''' arguments.
    ''' </summary>
    Friend Function fCommon_GetCountryName(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ' The element templates of the two layouts, as XmlStructureMas_DALC.GetData_XmlStructure_FormINC22 names them.
    Friend cnst_Tab_FormXML22_New As Object = "XMLStructureMas_INC22"
    Friend cnst_str_MasterTableCode As Object = "SchemeName"
    Friend cnst_str_ValueType As Object = "WidthPattern"
    Friend cnst_Tab_FormXML22_Existing As Object = "XMLStructureMasIFSC_INC22"
    ''' <summary>
    ''' A nested class holding a Shared Trim field: code writing cnst_str_TDS_NAME.Trim reads this
    ''' field, which is Nothing until assigned, rather than calling String.Trim; each nested class
    ''' below with a Shared Trim field follows the same pattern.
    ''' </summary>
    Friend NotInheritable Class cnst_str_TDS_NAME
        Public Shared Trim As Object
    End Class
    Friend cnst_str_TDS_NAME_VAL As Object
    Friend cnst_str_Premises_Name As Object
    Friend NotInheritable Class cnst_str_Address_of_the_place_property
        Public Shared Trim As Object
    End Class
    Friend cnst_str_FieldType_271 As Object
    Friend NotInheritable Class cnst_str_Address_of_the_place_property_pin_code
        Public Shared Trim As Object
    End Class
    Friend cnst_str_Pincode_435778 As Object
    Friend NotInheritable Class cnst_str_Complete_Address
        Public Shared Trim As Object
    End Class
    Friend cnst_str_DistrictID As Object
    ''' <summary>
    ''' Returns its first argument unchanged, or Nothing with no arguments, so a district ID comes
    ''' back as the ID.
    ''' </summary>
    Friend Function fCommon_GetDistrictName(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend cnst_str_Address_PinCode As Object
    Friend NotInheritable Class cnst_str_State_Name
        Public Shared Trim As Object
    End Class
    Friend NotInheritable Class cnst_str_Name_Of_The_Person_Under_Whose_Responsibility_The_Details_Are_Furnished_03B
        Public Shared Trim As Object
    End Class
    Friend cnst_str_Name As Object
    Friend NotInheritable Class cnst_str_Full_Name_Of_The_Person
        Public Shared Trim As Object
    End Class
    Friend cnst_str_FirstName As Object
    Friend cnst_str_MiddleName As Object
    Friend cnst_str_LastName As Object
    ''' <summary>
    ''' Returns only the first argument; any name parts passed after it are not joined into the
    ''' result.
    ''' </summary>
    Friend Function fCommon_GetFullName(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend NotInheritable Class cnst_str_Designation_Of_The_Person_Under_Whose_Responsibility_The_Details_Are_Furnished_03E
        Public Shared Trim As Object
    End Class
    Friend cnst_str_Desig_10 As Object
    Friend cnst_str_Desig_11 As Object
    Friend cnst_str_Desig_4 As Object
    Friend cnst_str_Desig_8 As Object
    Friend cnst_str_Desig_5 As Object
    Friend cnst_str_Desig_6 As Object
    Friend NotInheritable Class cnst_str_Jurisdiction_Detail_1
        Public Shared Trim As Object
    End Class
    Friend cnst_str_Jurisdiction_Col_1 As Object
    Friend NotInheritable Class cnst_str_Jurisdiction_Detail_2
        Public Shared Trim As Object
    End Class
    Friend cnst_str_Jurisdiction_Col_2 As Object
    Friend NotInheritable Class cnst_str_Jurisdiction_Detail_3
        Public Shared Trim As Object
    End Class
    Friend cnst_str_Jurisdiction_Col_3 As Object
    Friend NotInheritable Class cnst_str_Jurisdiction_Detail_4
        Public Shared Trim As Object
    End Class
    Friend cnst_str_Jurisdiction_Col_4 As Object
    Friend NotInheritable Class cnst_str_Option_Field
        Public Shared Trim As Object
    End Class
    Friend cnst_Filter_Option_Field As Object
    Friend cnst_str_Choice_1 As Object
    Friend cnst_str_Choice_2 As Object
    Friend NotInheritable Class cnst_str_Master_Description
        Public Shared Trim As Object
    End Class
    Friend cnst_Filter_Master_Description As Object
    Friend cnst_str_Description As Object
    Friend NotInheritable Class cnst_str_Country_1
        Public Shared Trim As Object
    End Class
    Friend cnst_Filter_Country_1 As Object
    Friend NotInheritable Class cnst_str_Country_2
        Public Shared Trim As Object
    End Class
    Friend cnst_Filter_Country_2 As Object
    Friend NotInheritable Class cnst_str_Flag_Field
        Public Shared Trim As Object
    End Class
    Friend cnst_Filter_Flag_Field As Object
    Friend cnst_str_Flag_Value As Object
    Friend cnst_str_Status As Object
    Friend cnst_str_Resident_BE_ As Object
    Friend cnst_str_Non_resident_BE_ As Object
    Friend cnst_str_Status_Note As Object
    Friend cnst_str_Desig_9 As Object
    Friend cnst_str_Category As Object
    Friend cnst_str_Category_1 As Object
    Friend cnst_str_Category_2 As Object
    Friend cnst_str_Category_3 As Object
    Friend cnst_str_Category_4 As Object
    Friend cnst_str_Option_1 As Object
    Friend cnst_str_Option_2 As Object
    ' The company whose Form 18 is read (Form18_BLL.GetData_FormINC22_Gen takes it as CompId).
    Friend ReadOnly Property gco_UserContext As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
End Class
