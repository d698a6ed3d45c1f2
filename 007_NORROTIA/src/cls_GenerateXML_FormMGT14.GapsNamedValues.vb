' Members that cls_GenerateXML_FormMGT14 uses and no piece declares, written from their callers.
' Given: the company the data layer reads (mdl_ResultType); the layout's table and columns (tbl_config:
' MasterDetail_MGT14, as the BLL hands it on under TempData_Form23; Children 0 opens ElementName, 1 closes
' it, 2 writes it with DataType 0 the text SchemeName, 1 the value saved in the column SchemeName of the
' table MasterNamespace, shown by WidthPattern as 1 text or 3 a date; the merged resolutions' layout,
' MasterDetail_MGT14_ProReso, under TempData_Form23_ProReso); the saved filing's table (tblForm23,
' the row whose ID_tbl2 is the filing) with the columns its typed texts and dates are saved in, each cell
' named as its column. The other table, field, tab, position and tag names are values the code hides
' behind names: plain stand-ins holding an empty value.
Partial Public Class cls_GenerateXML_FormMGT14
    ' Type codes for ConvertToDBValue.
    Private Const DT_CHAR As String = "C"
    ''' <summary>
    ''' DT_NUM and DT_DECIMAL are the only codes ConvertToDBValue tests; any other code, the default
    ''' DT_CHAR among them, takes the text branch.
    ''' </summary>
    Private Const DT_NUM As String = "N"
    Private Const DT_DECIMAL As String = "D"
    ''' <summary>
    ''' A ReadOnly field initialiser runs once when the instance is created, so the company is fixed
    ''' for the object's lifetime, and a later change to CompanyID is not seen by this instance.
    ''' </summary>
    Private ReadOnly mdl_ResultType As Integer = CompanyID
    ''' <summary>
    ''' Taken once at construction, so every use within one instance shows the same stamp. HH is the
    ''' 24-hour clock, and because ToString uses the current culture, the "/" and ":" in the format
    ''' are written as that culture's date and time separators.
    ''' </summary>
    Private ReadOnly mdl_GenDateTime As String = Now.ToString("dd/MM/yyyy HH:mm:ss")

    ''' <summary>
    ''' The E_MEMB_ constants name the same DataInput columns as FormMgt_Tab.Mgt_5, e.g.
    ''' E_MEMB_AppointDate and Mem_AppointDate are both "DataInput12", so the two sets must change
    ''' together or one member field would be read from two different cells.
    ''' </summary>
    Private NotInheritable Class tbl_Mgt
        Friend Const [E_ADDRSS] As String = "tblForm23"
        Friend Const [E_ADDRSS_AddType] As String = ""
        Friend Const [E_ADDRSS_Amount] As String = "AMOUNT"
        Friend Const [E_ADDRSS_CompID] As String = ""
        Friend Const [E_ADDRSS_RefID] As String = "ID_tbl2"
        Friend Const [E_AUDREP] As String = ""
        Friend Const [E_COMP] As String = ""
        Friend Const [E_COMP_Address] As String = ""
        Friend Const [E_COMP_Address1] As String = ""
        Friend Const [E_COMP_Address2] As String = ""
        Friend Const [E_COMP_Address3] As String = ""
        Friend Const [E_COMP_Address4] As String = ""
        Friend Const [E_COMP_Country] As String = ""
        Friend Const [E_COMP_Fax] As String = ""
        Friend Const [E_COMP_ID] As String = ""
        Friend Const [E_COMP_IncCountry] As String = ""
        Friend Const [E_COMP_LICNO] As String = ""
        Friend Const [E_COMP_MAS] As String = ""
        Friend Const [E_COMP_PhoneNo] As String = ""
        Friend Const [E_COMP_Postcode] As String = ""
        Friend Const [E_COMP_State] As String = ""
        Friend Const [E_COP] As String = ""
        Friend Const [E_COP_Address] As String = ""
        Friend Const [E_COP_Amount] As String = ""
        Friend Const [E_ID] As String = ""
        Friend Const [E_MANAGMEMD_ID] As String = ""
        Friend Const [E_MANAGMEMD_NAME1] As String = ""
        Friend Const [E_MANAGMEMD_NAME2] As String = ""
        Friend Const [E_MANAGMEMD_POSID] As String = ""
        Friend Const [E_MANAGMEMD_POSTCD] As String = ""
        Friend Const [E_MANAGPOSMemd] As String = ""
        Friend Const [E_MANAGVOU_ID] As String = ""
        Friend Const [E_MEMB_AddrFilter] As String = ""
        Friend Const [E_MEMB_AppointDate] As String = "DataInput12"
        Friend Const [E_MEMB_AudID] As String = ""
        Friend Const [E_MEMB_BirthDate] As String = "DataInput14"
        Friend Const [E_MEMB_Category] As String = "DataInput4"
        Friend Const [E_MEMB_Date] As String = ""
        Friend Const [E_MEMB_DirFilter] As String = ""
        Friend Const [E_MEMB_ExpiryDate] As String = "DataInput15"
        Friend Const [E_MEMB_IDNo] As String = ""
        Friend Const [E_MEMB_Name] As String = "DataInput3"
        Friend Const [E_MEMB_Nationality] As String = "DataInput10"
        Friend Const [E_MEMB_Opinion] As String = ""
        Friend Const [E_MEMB_PassportNo] As String = "DataInput6"
        Friend Const [E_MEMB_Qualified] As String = ""
        Friend Const [E_MEMB_RefID] As String = ""
        Friend Const [E_MEMB_Remark] As String = ""
        Friend Const [E_MEMB_Resident] As String = "DataInput18"
        Friend Const [E_MEMB_ResignDate] As String = "DataInput13"
        Friend Const [E_MEMB_State] As String = ""
        Friend Const [E_MEMB_Status] As String = ""
        Friend Const [E_MEMB_Type] As String = "DataInput9"
        Friend Const [E_POSITION] As String = ""
        Friend Const [MgtACC1_DisclosureDirector] As String = ""
    End Class
    ''' <summary>
    ''' Column and table names of the layout; each value must equal the layout's column name
    ''' exactly, "Attibutes" spelling included.
    ''' </summary>
    Private NotInheritable Class tbl_config
        Friend Const [E_STRUC_PROPOSED_RESOLN] As String = "TempData_Form23_ProReso"
        Friend Const [E_STRUCTURE_MAS] As String = "TempData_Form23"
        Friend Const [E_STRUCTURE_MAS_10ATTRIBUTE] As String = "Attibutes"
        Friend Const [E_STRUCTURE_MAS_2NAME] As String = "ElementName"
        Friend Const [E_STRUCTURE_MAS_3ENTRYPROCESS] As String = "Children"
        Friend Const [E_STRUCTURE_MAS_4VAR] As String = "DataType"
        Friend Const [E_STRUCTURE_MAS_5DATATYPE] As String = "WidthPattern"
        Friend Const [E_STRUCTURE_MAS_7NAME] As String = "MasterNamespace"
        Friend Const [E_STRUCTURE_MAS_8LOOPVAL] As String = "SchemeName"
        Friend Const [E_STRUCTURE_MAS_9HASATTRIB] As String = "Mandatory"
    End Class
    Private NotInheritable Class FormMgt_Tab
        Friend NotInheritable Class Mgt_1
            Friend Const [Address_1] As String = ""
            Friend Const [Address_2] As String = ""
            Friend Const [Amount_Paid] As String = ""
            Friend Const [COP_Date] As String = ""
            Friend Const [Fax_No] As String = ""
            Friend Const [Incorporate_Country] As String = ""
            Friend Const [Lic_No] As String = ""
            Friend Const [SSMNo] As String = ""
            Friend Const [Tel_No] As String = ""
        End Class
        Friend NotInheritable Class Mgt_2
            Friend Const [File_Address] As String = ""
        End Class
        Friend NotInheritable Class Mgt_4
            Friend Const [Amount_Decim] As String = ""
            Friend Const [AUD_Dec_Date] As String = ""
            Friend Const [AUD_Dir_Top_Dir] As String = ""
            Friend Const [AUD_Dir_Top_MemN1] As String = ""
            Friend Const [AUD_Dir_Top_MemN2] As String = ""
            Friend Const [COP_Submit_Date] As String = ""
            Friend Const [Dec_Gender] As String = ""
        End Class
        Friend NotInheritable Class Mgt_5
            Friend Const [Mem_AppointDate] As String = "DataInput12"
            Friend Const [Mem_BirthDate] As String = "DataInput14"
            Friend Const [Mem_CategoryDate] As String = "DataInput4"
            Friend Const [Mem_Date] As String = ""
            Friend Const [Mem_ExpiryDate] As String = "DataInput15"
            Friend Const [Mem_Name] As String = "DataInput3"
            Friend Const [Mem_Nationality] As String = "DataInput10"
            Friend Const [Mem_PassportNo] As String = "DataInput6"
            Friend Const [Mem_Qualified] As String = ""
            Friend Const [Mem_Remark] As String = ""
            Friend Const [Mem_Resident] As String = "DataInput18"
            Friend Const [Mem_Resident_Status] As String = ""
            Friend Const [Mem_ResignDate] As String = "DataInput13"
            Friend Const [Mem_Status] As String = ""
            Friend Const [Mem_Type] As String = "DataInput9"
        End Class
        Friend NotInheritable Class Mgt_8
            Friend Const [Audit_Opinion] As String = ""
            Friend Const [Statutory_Audit] As String = ""
        End Class
    End Class
    Private NotInheritable Class FORMMGT_Pos
        Friend Const [Code_A] As String = ""
        Friend Const [Code_D] As String = ""
        Friend Const [Code_FD] As String = ""
        Friend Const [Code_FM] As String = ""
        Friend Const [Code_GM] As String = ""
        Friend Const [Code_MD] As String = ""
        Friend Const [Code_S] As String = ""
        Friend Const [Desc_A] As String = ""
        Friend Const [Desc_D] As String = ""
        Friend Const [Desc_FD] As String = ""
        Friend Const [Desc_S] As String = ""
        Friend Const [Name_CA] As String = ""
        Friend Const [Name_CS] As String = ""
        Friend Const [Name_FA] As String = ""
        Friend Const [Name_MFD] As String = ""
        Friend Const [Name_WFD] As String = ""
    End Class
    Private NotInheritable Class FORMMGT_Code
        Friend Const [Opinion_Qualified] As String = ""
        Friend Const [Opinion_Unqualified] As String = ""
        Friend Const [Status_Active] As String = ""
        Friend Const [Status_Inactive] As String = ""
    End Class
    Private NotInheritable Class FORMTAG_Open
        Friend Const [Tag_Table] As String = ""
        Friend Const [Tag_Table2] As String = ""
    End Class
    Private NotInheritable Class FORMVAR_XML
        Friend Const [VarType_ADRESS] As String = ""
    End Class
    Private NotInheritable Class ALSETTINGS_VAR
        Friend Const [FORMAT_CURRENCY] As String = ""
        Friend Const [FORMAT_DATETIME] As String = ""
        Friend NotInheritable Class MapFile
            Friend Const [Generation_date_time] As String = ""
            Friend Const [ISO_12022] As String = ""
        End Class
    End Class

    ' A database value as the type asked for: a null gives 0 for DT_NUM/DT_DECIMAL and "" for text.
    Private Function ConvertToDBValue(ByVal value As Object, Optional ByVal dataType As String = DT_CHAR) As Object
        Dim isNull As Boolean = value Is Nothing OrElse IsDBNull(value)
        Select Case dataType
            Case DT_NUM
                ' A value outside the Long range still passes IsNumeric, e.g. "1E20", and CLng
                ' then throws an OverflowException.
                If isNull OrElse Not IsNumeric(value) Then Return 0L
                Return CLng(value)
            Case DT_DECIMAL
                ' DT_DECIMAL works the same way but returns 0D for null or non-numeric input and
                ' keeps fractions, so "12.5" stays 12.5.
                If isNull OrElse Not IsNumeric(value) Then Return 0D
                Return CDec(value)
            Case Else
                If isNull Then Return ""
                ' Any non-null value is returned as its ToString text, so a Date comes out in the
                ' current culture's default format and a number without grouping separators.
                Return value.ToString
        End Select
    End Function

    ' A whole number in English words, e.g. 1205 gives "one thousand two hundred five".
    Private Function ConvertNum2Word(ByVal number As Integer) As String
        Dim ones() As String = {"zero", "one", "two", "three", "four", "five", "six", "seven", "eight", "nine", "ten", "eleven", "twelve", "thirteen", "fourteen", "fifteen", "sixteen", "seventeen", "eighteen", "nineteen"}
        Dim tens() As String = {"", "", "twenty", "thirty", "forty", "fifty", "sixty", "seventy", "eighty", "ninety"}
        ' Negatives recurse on the absolute value, so -5 gives "minus five"; negating
        ' Integer.MinValue overflows the Integer range.
        If number < 0 Then Return "minus " & ConvertNum2Word(-number)
        If number < 20 Then Return ones(number)
        If number < 100 Then Return tens(number \ 10) & If(number Mod 10 > 0, " " & ones(number Mod 10), "")
        ' Here number \ 100 is always 1 to 9, so the hundreds digit comes from the ones table,
        ' e.g. 305 gives "three hundred five".
        If number < 1000 Then Return ones(number \ 100) & " hundred" & If(number Mod 100 > 0, " " & ConvertNum2Word(number Mod 100), "")
        If number < 1000000 Then Return ConvertNum2Word(number \ 1000) & " thousand" & If(number Mod 1000 > 0, " " & ConvertNum2Word(number Mod 1000), "")
        ' For an Integer the quotient here is at most 2147, so "million" is the largest unit
        ' needed; 2000000 gives "two million".
        Return ConvertNum2Word(number \ 1000000) & " million" & If(number Mod 1000000 > 0, " " & ConvertNum2Word(number Mod 1000000), "")
    End Function

    ' The same words with each word capitalised.
    Private Function ConvertNum2Word_Capitalize(ByVal number As Integer) As String
        ' ProperCase upper-cases the first letter of each word and lower-cases the rest, e.g. 47
        ' gives "Forty Seven" and a negative number starts with "Minus".
        Return StrConv(ConvertNum2Word(number), VbStrConv.ProperCase)
    End Function

    ' The state text as it is (no word form is kept for it).
    Private Function ConvertText2Word(ByVal text As String) As String
        ' The text comes back unchanged; only Nothing is replaced, by "".
        Return If(text, "")
    End Function
End Class
