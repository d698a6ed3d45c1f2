' Members that the pieces of cls_GenerateXML_FormSH7 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class cls_GenerateXML_FormSH7
    ''' <summary>
    ''' Declared As Object with no initializer, so it reads as Nothing until some code assigns it.
    ''' Every use of it is late-bound: members are resolved at run time, and a wrong member name
    ''' fails only when that line runs.
    ''' </summary>
    Friend ANNSUP_PARA As Object
    Friend cstr_1 As Object
    Friend cstr_2 As Object
    Friend cstr_3 As Object
    Friend cstr_4 As Object
    Friend cstr_5 As Object
    Friend cstr_5DictItmDataType As Object
    Friend cstr_Anchor As Object
    ''' <summary>
    ''' A compile-time String constant equal to "". Joining it with &amp; adds no characters, and
    ''' comparing a value to it is True only for empty text.
    ''' </summary>
    Friend Const cstr_AndColAns As String = ""
    Friend cstr_Chk As Object
    Friend cstr_Chk1_Text1 As Object
    Friend cstr_Chk1_Text2 As Object
    Friend cstr_Chk1_Text3 As Object
    Friend cstr_Chk1_Text4 As Object
    Friend cstr_Chk1_Text5 As Object
    Friend cstr_Chk2_Text1 As Object
    Friend cstr_Chk2_Text2 As Object
    Friend cstr_Chk3_Text1 As Object
    Friend cstr_Chk3_Text2 As Object
    Friend cstr_Chk3_Text3 As Object
    Friend cstr_Chk4_Text1 As Object
    Friend cstr_Chk4_Text2 As Object
    Friend cstr_Chk5_Text1 As Object
    Friend cstr_Chk5_Text2 As Object
    ''' <summary>
    ''' Holds Nothing until assigned. With the &amp; operator it adds no text, but calling a member
    ''' on it before assignment throws NullReferenceException.
    ''' </summary>
    Friend cstr_CStr As Object
    Friend cstr_Cur As Object
    Friend cstr_CurrentDate As Object
    Friend cstr_CurrentT As Object
    Friend cstr_DateTime As Object
    Friend cstr_Dec As Object
    Friend cstr_Decimal As Object
    ''' <summary>
    ''' Equal to cstr_AndColAns and to each other empty String constant in this class, so code that
    ''' picks a branch by comparing against these constants cannot tell them apart.
    ''' </summary>
    Friend Const cstr_FilterOneColAnd As String = ""
    Friend cstr_Form_Datetime As Object
    Friend cstr_Form_Dollars As Object
    Friend cstr_Form_Time As Object
    Friend cstr_Int As Object
    Friend cstr_Opt_None As Object
    Friend cstr_RegType1 As Object
    Friend cstr_RegType2 As Object
    Friend cstr_RegType3 As Object
    Friend Const cstr_Resend As String = ""
    Friend Const cstr_ResOne As String = ""
    Friend Const cstr_ResTwo As String = ""
    Friend Const cstr_ResUcbracket As String = ""
    Friend cstr_TypeCode1 As Object
    Friend cstr_TypeCode2 As Object
    Friend cstr_TypeCode3 As Object
    Friend cstr_TypeCode4 As Object
    Friend cstr_TypeCode5 As Object
    ''' <summary>
    ''' The six cstr_TypeDesc constants all hold "". Matched in one Select Case, an empty input
    ''' takes the first of them and a non-empty input matches none.
    ''' </summary>
    Friend Const cstr_TypeDesc1 As String = ""
    Friend Const cstr_TypeDesc2 As String = ""
    Friend Const cstr_TypeDesc3 As String = ""
    Friend Const cstr_TypeDesc4 As String = ""
    Friend Const cstr_TypeDesc5 As String = ""
    Friend Const cstr_TypeDesc6 As String = ""
    ''' <summary>
    ''' Nothing and DBNull.Value both return "", so a null cell becomes empty text instead of
    ''' failing in CStr. Any other value goes through CStr, so a Date or Decimal is formatted by the
    ''' current culture. SecurityElement.Escape then replaces &lt;, &gt;, &amp;, " and ' with entity
    ''' references, e.g. "A&amp;B &lt;Ltd&gt;" becomes "A&amp;amp;B &amp;lt;Ltd&amp;gt;".
    ''' </summary>
    Friend Function EscapeXml(ByVal text As Object) As String
        If text Is Nothing OrElse IsDBNull(text) Then Return ""
        Return System.Security.SecurityElement.Escape(CStr(text))
    End Function
    ''' <summary>
    ''' Like each gc_ constant declared As String in this class, it is "", so text joined from
    ''' several of them keeps only the parts that are not these constants.
    ''' </summary>
    Friend Const gc_Amd_No_ As String = ""
    Friend Const gc_ClientID As String = ""
    Friend Const gc_CoYr As String = ""
    Friend Const gc_Filter_ClientID As String = ""
    Friend Const gc_Filter_TypeID As String = ""
    Friend Const gc_formlinedata_amdid As String = ""
    Friend Const gc_FormLineTableName As String = ""
    Friend Const gc_IncomeStatement_Col1 As String = ""
    Friend Const gc_IncomeStatement_Col2 As String = ""
    Friend Const gc_IncomeStatement_Col3 As String = ""
    Friend Const gc_IncomeStatement_Col4 As String = ""
    Friend Const gc_Item_Code As String = ""
    Friend Const gc_Item_Desc As String = ""
    Friend Const gc_Item_Line1 As String = ""
    Friend Const gc_Item_Line2 As String = ""
    Friend Const gc_Item_Line3 As String = ""
    Friend Const gc_Item_TypeDesc As String = ""
    Friend Const gc_Item_TypeID As String = ""
    Friend Const gc_Num_Apos As String = ""
    Friend Const gc_PoR5AnnualMain_SigDate2 As String = ""
    Friend Const gc_PoR5AnnualMain_Table As String = ""
    Friend Const gc_PoR5BalanceSheet_Table As String = ""
    Friend Const gc_PoR5IncomeStatement_Table As String = ""
    Friend Const gc_PoR5ShareCompany_Table As String = ""
    Friend Const gc_PoR5ShareholdFund_Table As String = ""
    Friend Const gc_PoR_RegisterType_Filter As String = ""
    Friend Const gc_PoR_ShareCapital_HasReportData_Zero As String = ""
    Friend Const gc_PoR_ShareholdFund_HasReportData_Zero As String = ""
    ''' <summary>
    ''' Unlike the gc_ String constants around it, this field and the gc_PoRFSH7_41_ fields below
    ''' are mutable Object fields that start at Nothing. Their value depends on whatever code
    ''' assigns them before use.
    ''' </summary>
    Friend gc_PoRFSH7_40_Table As Object
    Friend gc_PoRFSH7_41_Amd1 As Object
    Friend gc_PoRFSH7_41_Amd2 As Object
    Friend gc_PoRFSH7_41_Amd3 As Object
    Friend gc_PoRFSH7_41_Amd4 As Object
    Friend gc_PoRFSH7_41_Amd5 As Object
    Friend gc_PoRFSH7_41_Amd6 As Object
    Friend gc_PoRFSH7_41_Opt1 As Object
    Friend gc_PoRFSH7_41_Opt2 As Object
    Friend gc_PoRFSH7_41_Opt3 As Object
    Friend gc_PoRFSH7_41_Opt4 As Object
    Friend gc_PoRFSH7_41_Opt5 As Object
    Friend gc_PoRFSH7_41_Opt6 As Object
    Friend gc_PoRFSH7_41_Table As Object
    Friend Const gc_PoRFSH7_Anchor_Bais1_chi_quar As String = ""
    Friend Const gc_PoRFSH7_Anchor_Bais1_City As String = ""
    Friend Const gc_PoRFSH7_Anchor_Bais1_Cliaddr As String = ""
    Friend Const gc_PoRFSH7_Anchor_Bais1_Floor As String = ""
    Friend Const gc_PoRFSH7_Anchor_Bais1_IND As String = ""
    Friend Const gc_PoRFSH7_Anchor_Bais1_Prv As String = ""
    Friend Const gc_PoRFSH7_Anchor_Bais1_Prv_dist As String = ""
    Friend Const gc_PoRFSH7_Anchor_Bais1_Quarter As String = ""
    Friend Const gc_PoRFSH7_Anchor_Bais1_Unit As String = ""
    Friend Const gc_PoRFSH7_Anchor_Bais_Cliaddr As String = ""
    Friend Const gc_PoRFSH7_Anchor_Bal_Cur As String = ""
    Friend Const gc_PoRFSH7_Anchor_Bal_Cur1 As String = ""
    Friend Const gc_PoRFSH7_Anchor_Bal_Pre As String = ""
    Friend Const gc_PoRFSH7_Anchor_Bal_Pre1 As String = ""
    Friend Const gc_PorFSH7_Anchor_BilanceSheet_SigDate As String = ""
    Friend Const gc_PorFSH7_Anchor_BilanceSheet_SigDate1 As String = ""
    Friend Const gc_PorFSH7_Anchor_BilanceSheet_SigDate2 As String = ""
    Friend Const gc_PoRFSH7_Anchor_IncomeStatement_CurEnd As String = ""
    Friend Const gc_PoRFSH7_Anchor_IncomeStatement_CurStart As String = ""
    Friend Const gc_PoRFSH7_Anchor_IncomeStatement_PreEnd As String = ""
    Friend Const gc_PoRFSH7_Anchor_IncomeStatement_PreStart As String = ""
    Friend Const gc_PoRFSH7_Anchor_ProfitLoss_Conpany As String = ""
    Friend Const gc_PoRFSH7_Anchor_register_date As String = ""
    ''' <summary>
    ''' These Object fields stay Nothing until assigned. Compared with = to a String, Nothing counts
    ''' as "", so a test such as gc_PoRFSH7_Chk_Field1 = "" is True until the field is set.
    ''' </summary>
    Friend gc_PoRFSH7_Chk_Field1 As Object
    Friend gc_PoRFSH7_Chk_Field2 As Object
    Friend gc_PoRFSH7_Chk_Field3 As Object
    Friend gc_PoRFSH7_Chk_Field4 As Object
    Friend gc_PoRFSH7_Chk_Field5 As Object
    Friend gc_PoRFSH7_Contributions_fr_sholders As Object
    Friend gc_PoRFSH7_DEN_Contributions_fr_shareholders As Object
    Friend Const gc_PoRFSH7_DOL_Formatnum As String = ""
    Friend Const gc_PoRFSH7_DOL_StaticValue As String = ""
    Friend Const gc_PoRFSH7_Id As String = ""
    Friend Const gc_PoRFSH7_If As String = ""
    Friend Const gc_PoRFSH7_If_Value As String = ""
    Friend Const gc_PoRFSH7_Opt1_Table As String = ""
    Friend Const gc_PoRFSH7_Opt2_Table As String = ""
    Friend Const gc_PoRFSH7_Opt3_Table As String = ""
    Friend Const gc_PoRFSH7_Opt4_Table As String = ""
    Friend Const gc_PoRFSH7_Opt5_Table As String = ""
    Friend Const gc_PoRFSH7_Pointer As String = ""
    Friend Const gc_PoRFSH7_Table As String = ""
    Friend Const gc_PoRFSH7_ValueWay As String = ""
    Friend Const gc_ShareCompany As String = ""
    ''' <summary>
    ''' Returns "" for every argument, so a district description written from it is empty whatever
    ''' code is passed.
    ''' </summary>
    Friend Function GetDistrictDesc(ByVal arg1 As Object) As String
        Return ""
    End Function
    ''' <summary>
    ''' Ignores arg1 and returns "", so callers can concatenate the result without a null check.
    ''' </summary>
    Friend Function GetRegionDesc(ByVal arg1 As Object) As String
        Return ""
    End Function
    ''' <summary>
    ''' Returns Nothing typed As Object rather than "". With &amp; it adds no text, but a member
    ''' call on the result throws NullReferenceException, so it must not be handled like the String
    ''' results of GetDistrictDesc and GetRegionDesc.
    ''' </summary>
    Friend Function GetRegisterTypeDesc(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
End Class
