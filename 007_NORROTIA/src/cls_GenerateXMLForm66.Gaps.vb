' Members that the pieces of cls_GenerateXMLForm66 use and no piece declares, written from their callers.
' The layout, markup, column and type names the writer walks are given (see SubRSREGIS); the other
' values no caller shows (constants given "") are plain stand-ins holding the type's empty value.
Partial Class cls_GenerateXMLForm66
    ' A cell as the type asked for: TypeNumber or TypeCurrency a number (0 for a null or a value
    ' that is no number), TypeString its text ("" for a null).
    Friend Function JOConvert(ByVal value As Object, ByVal type As String) As Object
        If type = SubRSREGIS.TypeString Then Return JONullToStr(value)
        If value Is Nothing OrElse IsDBNull(value) OrElse Not IsNumeric(value) Then Return 0.0
        Return CDbl(value)
    End Function
    ' A value as XML text: its characters made safe inside an element.
    Friend Function JoCvtNonDateXMLConst(ByVal value As Object) As Object
        Return System.Security.SecurityElement.Escape(JONullToStr(value))
    End Function
    Friend Function JONullToStr(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function
    ' The layout rows (MasterDetail_66, read as XMLStructureMas_66): Children 1 opens the element
    ' named ElementName (CheckON), 2 closes it (StrVal1), 3 writes it with its value (StrVal2);
    ' DataType 6 (StrVal5) takes the value saved under the element name SchemeName in the table
    ' MasterNamespace, shown by WidthPattern as 1 a number, 3 text, 4 YES/NO, 5 a date, 6 a whole number.
    Friend NotInheritable Class SubRSREGIS
        Public Const CheckON As String = "1"
        Public Const ConCrore As String = ""
        Public Const ConDefaultDec As String = "2"
        Public Const ConLakhs As String = ""
        Public Const ConThousand As String = ""
        Public Const ConstNeverChng As String = ""
        Public Const Constsix As String = ""
        Public Const Flase As String = ""
        Public Const OneConst As String = "1"
        Public Const StrAddress As String = "StrAddress"
        Public Const StrAddress1 As String = "StrAddress1"
        Public Const StrAddress2 As String = "StrAddress2"
        Public Const StrAddress3 As String = "StrAddress3"
        Public Const StrCIN As String = "StrCIN"
        Public Const StrCaption As String = "ElementName"
        Public Const StrCaption2 As String = "Attibutes"
        Public Const StrCategory As String = "StrCategory"
        Public Const StrCategoryFilter As String = ""
        Public Const StrCategoryId As String = "StrCategoryId"
        Public Const StrCategoryIdFilter As String = ""
        Public Const StrCategoryType As String = "StrCategoryType"
        Public Const StrCity As String = "StrCity"
        Public Const StrComma As String = ""
        Public Const StrCompany As String = "StrCompany"
        Public Const StrCompanyId As String = "StrCompanyId"
        Public Const StrCompanyIdFilter As String = ""
        Public Const StrCompanyName As String = "StrCompanyName"
        Public Const StrContact As String = "StrContact"
        Public Const StrCountryId As String = "StrCountryId"
        Public Const StrDataValue As String = "Data"
        Public Const StrDateFormat As String = "yyyy-MM-dd"
        Public Const StrDec As String = "SrNo"
        Public Const StrElement As String = "tblGeneralInfo"
        Public Const StrEndDateFilter As String = ""
        Public Const StrEntityId As String = "Elementname = '"
        Public Const StrKeyAddress As String = ""
        Public Const StrKeyCategory As String = ""
        Public Const StrKeyCategoryType As String = ""
        Public Const StrKeyContact As String = ""
        Public Const StrKeyEndDate As String = ""
        Public Const StrKeySoftware As String = ""
        Public Const StrKeyStartDate As String = ""
        Public Const StrName As String = "StrName"
        Public Const StrNos As String = ""
        Public Const StrNumberFormat As String = "0"
        Public Const StrPinCode As String = "StrPinCode"
        Public Const StrRowType As String = "Children"
        Public Const StrSingle_Q As String = "'"
        Public Const StrStartDateFilter As String = ""
        Public Const StrStateId As String = "StrStateId"
        Public Const StrSubSheetId As String = "MasterNamespace"
        Public Const StrSymbol As String = "StrSymbol"
        Public Const StrType As String = "StrType"
        Public Const StrVal0 As String = ""
        Public Const StrVal1 As String = "2"
        Public Const StrVal11 As String = ""
        Public Const StrVal14 As String = ""
        Public Const StrVal17 As String = ""
        Public Const StrVal2 As String = "3"
        Public Const StrVal3 As String = "4"
        Public Const StrVal4 As String = "5"
        Public Const StrVal5 As String = "6"
        Public Const StrVal6 As String = "7"
        Public Const StrVal7 As String = ""
        Public Const StrVal8 As String = ""
        Public Const StrXForm66 As String = "XMLStructureMas_66"
        Public Const Str_1 As String = "YES"
        Public Const Str_2 As String = "NO"
        Public Const Str_AnnexureA As String = ""
        Public Const Str_BlockStart As String = "</"
        Public Const Str_Close As String = ">"
        Public Const Str_DataType As String = ""
        Public Const Str_Header As String = "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbCrLf
        Public Const Str_Path As String = ""
        Public Const Str_Sep As String = " "
        Public Const Str_SrNoblockagePut As String = ""
        Public Const Str_Val As String = "<"
        Public Const Strings1_0 As String = ""
        Public Const TwoConst As String = "2"
        Public Const TypeCurrency As String = "C"
        Public Const TypeNumber As String = "N"
        Public Const TypeString As String = "S"
        Public Const strElemtype As String = "Mandatory"
        Public Const strInputType As String = "DataType"
        Public Const strValues As String = "SchemeName"
        Public Const strdatascale As String = "WidthPattern"
    End Class
    Friend NotInheritable Class WinConstants
        ' The company worked on, whose saved values the writer reads.
        Public Shared ReadOnly Property NeverChnage As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
        Public Const SoftwareName As String = ""
    End Class
End Class
