' Members that Cls_GenrateXML_FormINC1 uses and no piece declares, written from their callers.
' Given: the filing's detail rows (Form1A, each answer under its label's name in ElementName), the
' answer to field 02 that picks the body (1 a new company), and the layout (MasterDetail_INC_1, as the
' BLL hands it on under TempData_formINC1, its columns as MGT-14's layout names them, with BodyType).
' The other table, field, tag and element names below are values the code hides behind names: plain
' stand-ins holding an empty value. DataType.Number and DataType.Text are the defaults handed to
' CheckNull (0 and "").
Partial Public Class Cls_GenrateXML_FormINC1
    ''' <summary>
    ''' Groups by role the names the INC-1 generator looks up: company types, value types, columns
    ''' of the filing tables, table names, and the columns of the layout table that drives the XML.
    ''' </summary>
    Private NotInheritable Class Web_GenrateXML
        ''' <summary>
        ''' Each company kind carries a Code and a Type name. Section 8 has a second type name,
        ''' Section8_Alt_Type, so a lookup matching one Section 8 type name would not match the
        ''' other.
        ''' </summary>
        Friend NotInheritable Class CompanyType
            Friend Const [OPC_Code] As String = ""
            Friend Const [OPC_Type] As String = ""
            Friend Const [Private_Code] As String = ""
            Friend Const [Private_Type] As String = ""
            Friend Const [Public_Code] As String = ""
            Friend Const [Public_Type] As String = ""
            Friend Const [Section8_Alt_Type] As String = ""
            Friend Const [Section8_Code] As String = ""
            Friend Const [Section8_Type] As String = ""
        End Class
        ''' <summary>
        ''' Value kinds the generator tells apart. Number is the only Integer among them; Amount and
        ''' Text are strings, so they cannot stand in for Number where an Integer is expected.
        ''' </summary>
        Friend NotInheritable Class DataType
            Friend Const [Amount] As String = ""
            Friend Const [Number] As Integer = 0
            Friend Const [Text] As String = ""
        End Class
        ''' <summary>
        ''' Column names and row filters for the form's own tables. The Filter_ members are
        ''' DataTable.Select expressions, not column names.
        ''' </summary>
        Friend NotInheritable Class FormINCTable
            Friend Const [auth_address1] As String = ""
            Friend Const [auth_address2] As String = ""
            Friend Const [auth_city] As String = ""
            Friend Const [auth_country] As String = ""
            Friend Const [auth_country_code] As String = ""
            Friend Const [auth_designation] As String = ""
            Friend Const [auth_email] As String = ""
            Friend Const [auth_mobile] As String = ""
            Friend Const [auth_name] As String = ""
            Friend Const [auth_phone] As String = ""
            Friend Const [auth_pin] As String = ""
            Friend Const [auth_state] As String = ""
            ''' <summary>
            ''' The cmp_ext_date and cmp_ext_num names also appear in OBserver2, so the form table
            ''' and the observer table can share these column names.
            ''' </summary>
            Friend Const [cmp_ext_date] As String = ""
            Friend Const [cmp_ext_num] As String = ""
            Friend Const [Company_Type] As String = ""
            Friend Const [crp_cin] As String = ""
            Friend Const [crp_email_id] As String = ""
            Friend Const [crp_name] As String = ""
            Friend Const [crp_RegAddress] As String = ""
            Friend Const [Current_Date] As String = ""
            Friend Const [dir_cnt] As String = ""
            Friend Const [dir_cnt1] As String = ""
            Friend Const [Director_Designation] As String = ""
            Friend Const [Director_Email] As String = ""
            Friend Const [Director_Name] As String = ""
            Friend Const [Existing_Company_Name] As String = ""
            ''' <summary>
            ''' The Filter_ members with numbers 1 to 6 come in matching sets (proposed name,
            ''' remarks, significance), one set per proposed name.
            ''' </summary>
            Friend Const [Filter_Applicant] As String = ""
            Friend Const [Filter_Company] As String = ""
            ''' <summary>
            ''' Picks the detail row whose ElementName is lblField02. For example, Select on the
            ''' Form1A table with this filter returns the row holding field 02's answer, which then
            ''' decides between the NewCompany and ExistingCompany bodies.
            ''' </summary>
            Friend Const [Filter_Form_Type] As String = "ElementName='lblField02'"
            Friend Const [Filter_Proposed_Name1] As String = ""
            Friend Const [Filter_Proposed_Name2] As String = ""
            Friend Const [Filter_Proposed_Name3] As String = ""
            Friend Const [Filter_Proposed_Name4] As String = ""
            Friend Const [Filter_Proposed_Name5] As String = ""
            Friend Const [Filter_Proposed_Name6] As String = ""
            Friend Const [Filter_Remarks1] As String = ""
            Friend Const [Filter_Remarks2] As String = ""
            Friend Const [Filter_Remarks3] As String = ""
            Friend Const [Filter_Remarks4] As String = ""
            Friend Const [Filter_Remarks5] As String = ""
            Friend Const [Filter_Remarks6] As String = ""
            Friend Const [Filter_Significance1] As String = ""
            Friend Const [Filter_Significance2] As String = ""
            Friend Const [Filter_Significance3] As String = ""
            Friend Const [Filter_Significance4] As String = ""
            Friend Const [Filter_Significance5] As String = ""
            Friend Const [Filter_Significance6] As String = ""
            Friend Const [Form_INC_attch_id] As String = ""
            Friend Const [Form_INC_ID] As String = ""
            Friend Const [Form_INC_No] As String = ""
            Friend Const [Form_INC_Year] As String = ""
            Friend Const [Form_Name] As String = ""
            Friend Const [Present_Director_Count] As String = ""
        End Class
        ''' <summary>
        ''' Column names read from the observer table. The office address is split over three
        ''' columns (Office_Address1 to 3), while the applicant's address has only one.
        ''' </summary>
        Friend NotInheritable Class OBserver2
            Friend Const [Applicant_Address] As String = ""
            Friend Const [Applicant_City] As String = ""
            Friend Const [Applicant_Country] As String = ""
            Friend Const [Applicant_Designation] As String = ""
            Friend Const [Applicant_Email] As String = ""
            Friend Const [Applicant_Mobile] As String = ""
            Friend Const [Applicant_Name] As String = ""
            Friend Const [Applicant_Phone] As String = ""
            Friend Const [Applicant_PIN] As String = ""
            Friend Const [Applicant_State] As String = ""
            Friend Const [cin_no] As String = ""
            Friend Const [cmp_ext_date] As String = ""
            Friend Const [cmp_ext_num] As String = ""
            Friend Const [crp_email_id] As String = ""
            Friend Const [crp_name] As String = ""
            Friend Const [crp_type_id] As String = ""
            Friend Const [Name] As String = ""
            Friend Const [Office_Address1] As String = ""
            Friend Const [Office_Address2] As String = ""
            Friend Const [Office_Address3] As String = ""
            Friend Const [Office_City] As String = ""
            Friend Const [Office_Country_Name] As String = ""
            Friend Const [Office_PIN] As String = ""
            Friend Const [Office_State_name] As String = ""
            Friend Const [proposed_name] As String = ""
        End Class
        ''' <summary>
        ''' Table and key names of the filing data.
        ''' </summary>
        Friend NotInheritable Class Table
            Friend Const [AttacId] As String = ""
            ''' <summary>
            ''' FileId and XmlStructureMas.xmlName both name the ElementName column, the same column
            ''' Filter_Form_Type matches on. Changing one without the others would make the lookups
            ''' disagree.
            ''' </summary>
            Friend Const [FileId] As String = "ElementName"
            Friend Const [RecordId] As String = ""
            Friend Const [tblChargeInst] As String = ""
            Friend Const [tblCompany] As String = ""
            Friend Const [tblDirector] As String = ""
            ''' <summary>
            ''' Form1A is the table whose rows Filter_Form_Type is run against.
            ''' </summary>
            Friend Const [tblFile] As String = "Form1A"
            Friend Const [tblObserver] As String = ""
            Friend Const [tblPastDirectors] As String = ""
            Friend Const [tblPresentDirectors] As String = ""
        End Class
        ''' <summary>
        ''' Maps each layout role to the column that carries it in the layout table. For example, a
        ''' layout row's field name is read from SchemeName, its position from SrNo, its namespace
        ''' from MasterNamespace, and its value kind from DataType. Attibutes is kept spelt as the
        ''' column is.
        ''' </summary>
        Friend NotInheritable Class XmlStructureMas
            ''' <summary>
            ''' The attribute flag, name and type come from the Mandatory, Attibutes and
            ''' WidthPattern columns.
            ''' </summary>
            Friend Const [AttrFlag] As String = "Mandatory"
            Friend Const [AttrName] As String = "Attibutes"
            Friend Const [AttrType] As String = "WidthPattern"
            ''' <summary>
            ''' ExistingCompany and NewCompany are the two values the BodyType column is compared
            ''' with. Each layout row belongs to the body whose value it carries.
            ''' </summary>
            Friend Const [BodyExistingCompany] As String = "ExistingCompany"
            Friend Const [BodyNewCompany] As String = "NewCompany"
            Friend Const [BodyType] As String = "BodyType"
            ''' <summary>
            ''' Country lookups take their table, id and code names from here, next to the
            ''' company-type table name.
            ''' </summary>
            Friend Const [CountryCode] As String = ""
            Friend Const [CountryId] As String = ""
            Friend Const [FieldName] As String = "SchemeName"
            Friend Const [SortOrder] As String = "SrNo"
            Friend Const [TableName] As String = "MasterNamespace"
            Friend Const [tblCompanyType] As String = ""
            Friend Const [tblCountry] As String = ""
            Friend Const [TypeName] As String = ""
            Friend Const [ValueType] As String = "DataType"
            ''' <summary>
            ''' Children is the column that ties a layout row to the rows nested under it.
            ''' </summary>
            Friend Const [xmlCodeId] As String = "Children"
            Friend Const [xmlName] As String = "ElementName"
            ''' <summary>
            ''' The layout table is found under the name TempData_formINC1, not under its own name.
            ''' </summary>
            Friend Const [xmlStructureMas] As String = "TempData_formINC1"
        End Class
    End Class
    ''' <summary>
    ''' Names of the repeating groups: past directors, present directors and proposed names.
    ''' </summary>
    Private NotInheritable Class DefaultElement
        Friend Const [Past_Director] As String = ""
        Friend Const [Present_Directors] As String = ""
        Friend Const [Proposed_Names] As String = ""
    End Class
    ''' <summary>
    ''' Member values follow declaration order, from Date = 0 to YesOrNoString = 4. Inserting or
    ''' reordering a member shifts the numbers of the members after it.
    ''' </summary>
    Private Enum XmlType
        [Date]
        [Number]
        [Numberstringtotal]
        [Y_O_NumberString]
        [YesOrNoString]
    End Enum
    ''' <summary>
    ''' High = 0, HighEnd = 1, Low = 2, by declaration order.
    ''' </summary>
    Private Enum XmlElementType
        [High]
        [HighEnd]
        [Low]
    End Enum
    ''' <summary>
    ''' Where a value comes from: Constant = 0, Field = 1, TableField = 2, by declaration order.
    ''' </summary>
    Private Enum XmlValueType
        [Constant]
        [Field]
        [TableField]
    End Enum

    ' A database value as text; "" for a null.
    Private Function CheckString(ByVal value As Object) As String
        ' Nothing and DBNull.Value both give "". Anything else gives its ToString, so 0 gives "0"
        ' and a Decimal 12.5 gives its ToString text.
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value.ToString
    End Function

    ' Text made safe inside an XML element.
    Private Function ReplaceXmlChar(ByVal value As String) As String
        ' Nothing gives "", so later string work never sees a null.
        If value Is Nothing Then Return ""
        ' The & is replaced first: done later, it would turn the &lt; already produced into
        ' &amp;lt;. For example, a<b & 'c' becomes a&lt;b &amp; &apos;c&apos;.
        Return value.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("""", "&quot;").Replace("'", "&apos;")
    End Function
End Class

' Names of the Central Processing Centre (CPC) parameters and XML tags, which the code hides:
' plain stand-ins holding "". Top level, as the callers also name it NORROTIA.Central_Processing_Centre.
Friend NotInheritable Class Central_Processing_Centre
    ''' <summary>
    ''' Tag names come in Open and Close pairs written around a value. The named ones (Address, Din,
    ''' Pan and the like) have no pair.
    ''' </summary>
    Friend Const [Address] As String = ""
    Friend Const [Designation_Close] As String = ""
    Friend Const [Designation_Open] As String = ""
    Friend Const [Din] As String = ""
    ''' <summary>
    ''' The director, name, email and designation pairs enclose the fields of one director.
    ''' </summary>
    Friend Const [Director_Close] As String = ""
    Friend Const [Director_Open] As String = ""
    Friend Const [Email_Close] As String = ""
    Friend Const [Email_Open] As String = ""
    Friend Const [Father_Name] As String = ""
    Friend Const [Mobile] As String = ""
    Friend Const [Name_Close] As String = ""
    Friend Const [Name_Open] As String = ""
    Friend Const [Nationality] As String = ""
    Friend Const [Occupation] As String = ""
    Friend Const [Pan] As String = ""
    Friend Const [Passport] As String = ""
    ''' <summary>
    ''' The past and present directors pairs enclose the whole list of directors, and Past_Name
    ''' wraps a past director's name.
    ''' </summary>
    Friend Const [Past_Directors_Close] As String = ""
    Friend Const [Past_Directors_Open] As String = ""
    Friend Const [Past_Name_Close] As String = ""
    Friend Const [Past_Name_Open] As String = ""
    Friend Const [Present_Directors_Close] As String = ""
    Friend Const [Present_Directors_Open] As String = ""
    ''' <summary>
    ''' Proposed names 1 to 6 each have their own pair, matching the numbered Filter_Proposed_Name
    ''' entries of FormINCTable.
    ''' </summary>
    Friend Const [Proposed_Name1_Close] As String = ""
    Friend Const [Proposed_Name1_Open] As String = ""
    Friend Const [Proposed_Name2_Close] As String = ""
    Friend Const [Proposed_Name2_Open] As String = ""
    Friend Const [Proposed_Name3_Close] As String = ""
    Friend Const [Proposed_Name3_Open] As String = ""
    Friend Const [Proposed_Name4_Close] As String = ""
    Friend Const [Proposed_Name4_Open] As String = ""
    Friend Const [Proposed_Name5_Close] As String = ""
    Friend Const [Proposed_Name5_Open] As String = ""
    Friend Const [Proposed_Name6_Close] As String = ""
    Friend Const [Proposed_Name6_Open] As String = ""
    ''' <summary>
    ''' Remarks 1 to 6 match Filter_Remarks1 to 6, one pair per proposed name.
    ''' </summary>
    Friend Const [Remarks1_Close] As String = ""
    Friend Const [Remarks1_Open] As String = ""
    Friend Const [Remarks2_Close] As String = ""
    Friend Const [Remarks2_Open] As String = ""
    Friend Const [Remarks3_Close] As String = ""
    Friend Const [Remarks3_Open] As String = ""
    Friend Const [Remarks4_Close] As String = ""
    Friend Const [Remarks4_Open] As String = ""
    Friend Const [Remarks5_Close] As String = ""
    Friend Const [Remarks5_Open] As String = ""
    Friend Const [Remarks6_Close] As String = ""
    Friend Const [Remarks6_Open] As String = ""
    Friend Const [Shares] As String = ""
    ''' <summary>
    ''' Significance 1 to 6 match Filter_Significance1 to 6 in the same way.
    ''' </summary>
    Friend Const [Significance1_Close] As String = ""
    Friend Const [Significance1_Open] As String = ""
    Friend Const [Significance2_Close] As String = ""
    Friend Const [Significance2_Open] As String = ""
    Friend Const [Significance3_Close] As String = ""
    Friend Const [Significance3_Open] As String = ""
    Friend Const [Significance4_Close] As String = ""
    Friend Const [Significance4_Open] As String = ""
    Friend Const [Significance5_Close] As String = ""
    Friend Const [Significance5_Open] As String = ""
    Friend Const [Significance6_Close] As String = ""
    Friend Const [Significance6_Open] As String = ""
    ''' <summary>
    ''' Present_Directors is a single name beside the Present_Directors_Open and
    ''' Present_Directors_Close pair, so it is not one of that pair.
    ''' </summary>
    Friend Const [Present_Directors] As String = ""
    ''' <summary>
    ''' crp_cin is also a column name in FormINCTable. Only the member name is shared, each class
    ''' keeping its own value.
    ''' </summary>
    Friend Const [crp_cin] As String = ""
    Friend Const [crp_name_nat] As String = ""
    Friend Const [DSC_prsnt] As String = ""
    Friend Const [Chairman] As String = ""
End Class
