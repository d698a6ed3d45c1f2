' Members that the pieces of ImportNewPdf use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class ImportNewPdf
    ''' <summary>
    ''' Passes its first argument back with no lookup or conversion and ignores any further
    ''' arguments; with no arguments it returns Nothing. Example: GetFieldValue(row, "Name") returns
    ''' row itself.
    ''' </summary>
    Friend Function GetFieldValue(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ''' <summary>
    ''' Every field here is Shared, so there is one copy for the whole process, not one per
    ''' ImportNewPdf. A value set during one import is still there in the next unless it is
    ''' reassigned. All fields start as Nothing.
    ''' </summary>
    Friend NotInheritable Class OperationResultElements
        Public Shared FirstName As Object
        Public Shared FirmClassification As Object
        Public Shared AuditorPanNumber As Object
        Public Shared AuditorAddress As Object
        Public Shared AuditorFirmRegistrationNo As Object
        Public Shared Heading_Audited As Object
        Public Shared Heading_Audited3 As Object
        Public Shared Heading_Audited4 As Object
        Public Shared Heading_Audited5 As Object
        ''' <summary>
        ''' The BalanceSheet_ProfitLoss_* names here repeat in TransElements, but fields in
        ''' different classes are separate. Setting
        ''' OperationResultElements.BalanceSheet_ProfitLoss_Quarter1 leaves
        ''' TransElements.BalanceSheet_ProfitLoss_Quarter1 unchanged.
        ''' </summary>
        Public Shared BalanceSheet_ProfitLoss_Quarter1 As Object
        Public Shared BalanceSheet_ProfitLoss_Quarter2 As Object
        Public Shared BalanceSheet_ProfitLoss_Quarter3 As Object
        Public Shared BalanceSheet_ProfitLoss_Quarter4 As Object
        Public Shared BalanceSheet_ProfitLoss_YearTodateQuarter1 As Object
        Public Shared BalanceSheet_ProfitLoss_YearTodateQuarter2 As Object
        Public Shared BalanceSheet_ProfitLoss_YearTodateQuarter3 As Object
        Public Shared BalanceSheet_ProfitLoss_YearTodateQuarter4 As Object
        Public Shared BalanceSheet_ProfitLoss_PreviousYearQuarter1 As Object
        Public Shared BalanceSheet_ProfitLoss_PreviousYearQuarter2 As Object
        Public Shared BalanceSheet_ProfitLoss_PreviousYearQuarter3 As Object
        Public Shared BalanceSheet_ProfitLoss_PreviousYearQuarter4 As Object
        Public Shared BalanceSheet_ProfitLoss_PreviousYear As Object
        Public Shared BalanceSheet_ProfitLoss_FullFinancialYearPrevious As Object
        Public Shared BalanceSheet_ProfitLoss_FullFinancialYearCurrent4 As Object
        Public Shared BalanceSheet_ProfitLoss_FullFinancialYearCurrent3 As Object
        Public Shared BalanceSheet_ProfitLoss_FullFinancialYearCurrent2 As Object
        Public Shared BalanceSheet_ProfitLoss_FullFinancialYear As Object
    End Class
    ''' <summary>
    ''' Shared like OperationResultElements: there is one process-wide copy of each field, and each
    ''' is Nothing until assigned.
    ''' </summary>
    Friend NotInheritable Class TransElements
        Public Shared AuditorDetails As Object
        Public Shared SRNnumber As Object
        Public Shared DividendInformation As Object
        Public Shared CurrentYearDeclaredDividend As Object
        Public Shared PreviousYearDeclareDividend As Object
        Public Shared ActuarialInfo As Object
        Public Shared Auditornamequalifi As Object
        Public Shared BoardDirecorReport As Object
        Public Shared EquityCommentIn As Object
        Public Shared DateOfDirectorSignatureViAnnuOrDigiSig As Object
        ''' <summary>
        ''' These have the same names as the quarter and year fields of OperationResultElements, but
        ''' separate storage.
        ''' </summary>
        Public Shared BalanceSheet_ProfitLoss_Quarter1 As Object
        Public Shared BalanceSheet_ProfitLoss_Quarter2 As Object
        Public Shared BalanceSheet_ProfitLoss_Quarter3 As Object
        Public Shared BalanceSheet_ProfitLoss_Quarter4 As Object
        Public Shared BalanceSheet_ProfitLoss_YearTodateQuarter1 As Object
        Public Shared BalanceSheet_ProfitLoss_YearTodateQuarter2 As Object
        Public Shared BalanceSheet_ProfitLoss_YearTodateQuarter3 As Object
        Public Shared BalanceSheet_ProfitLoss_YearTodateQuarter4 As Object
        Public Shared BalanceSheet_ProfitLoss_PreviousYearQuarter1 As Object
        Public Shared BalanceSheet_ProfitLoss_PreviousYearQuarter2 As Object
        Public Shared BalanceSheet_ProfitLoss_PreviousYearQuarter3 As Object
        Public Shared BalanceSheet_ProfitLoss_PreviousYearQuarter4 As Object
        Public Shared BalanceSheet_ProfitLoss_PreviousYear As Object
        Public Shared BalanceSheet_ProfitLoss_FullFinancialYearPrevious As Object
        Public Shared BalanceSheet_ProfitLoss_FullFinancialYearCurrent4 As Object
        Public Shared BalanceSheet_ProfitLoss_FullFinancialYearCurrent3 As Object
        Public Shared BalanceSheet_ProfitLoss_FullFinancialYearCurrent2 As Object
        Public Shared BalanceSheet_ProfitLoss_FullFinancialYear As Object
    End Class
    ''' <summary>
    ''' Instance fields such as this one belong to a single ImportNewPdf object and start as
    ''' Nothing, unlike the Shared fields of the nested classes.
    ''' </summary>
    Friend FinancialYr As Object
    ''' <summary>
    ''' These are Shared fields again, so a value stored here through one ImportNewPdf is seen by
    ''' every other instance.
    ''' </summary>
    Friend NotInheritable Class GeneralInformationXBRL
        Public Shared Result_Audited As Object
        Public Shared Result_UnAudited As Object
        Public Shared Result As Object
        Public Shared EntryTran As Object
        Public Shared CurrentFinDeclaredDividend As Object
        Public Shared PreviousFinDeclaredDividend As Object
        Public Shared YearFRQcoverByReport As Object
        Public Shared YearFRQofreferredShare As Object
        Public Shared YearFRQofequityShare As Object
        Public Shared CONEquityCommentIn As Object
        Public Shared DateOfreview As Object
        Public Shared CONEquityCommentIn1 As Object
    End Class
    Friend c_L2 As Object
    Friend FinancialYrPrv As Object
    Friend FinancialYrPrvFlg As Object
    ''' <summary>
    ''' Hands back its first argument as it is. For example, _objdictAttributes(x, "key") returns x,
    ''' not an entry looked up by "key".
    ''' </summary>
    Friend Function _objdictAttributes(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ''' <summary>
    ''' Both functions give back their first argument unchanged, whatever its type. numDbexp("12")
    ''' returns the String "12", not a number, and stringDbexp(Nothing) returns Nothing, not "".
    ''' </summary>
    Friend NotInheritable Class CompressW23ACUtil
        Public Shared Function numDbexp(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        Public Shared Function stringDbexp(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
    End Class
    Friend StrTablePeriod As Object
    ''' <summary>
    ''' Follows the same pass-through rule: GetFENTAROValue_content(a, b, c) returns a, and with no
    ''' arguments it returns Nothing.
    ''' </summary>
    Friend Function GetFENTAROValue_content(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ''' <summary>
    ''' Returns the first argument as given; further arguments have no effect on the result.
    ''' </summary>
    Friend Function getvalfbse(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend StrTablePeriodFieldType As Object
    Friend CaseSensitive As Object
    ''' <summary>
    ''' Returns its first argument, not a Boolean comparison result. Used as a condition, the value
    ''' is converted: Nothing reads as False, 0 as False and "1" as True. Text that is neither a
    ''' number nor True/False raises InvalidCastException. Example: CheckForEqual("a", "a") returns
    ''' "a", which throws when used as a condition.
    ''' </summary>
    Friend Function CheckForEqual(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend NotInheritable Class ElementsInBSE
        Public Shared OtherDetails_Category1ResultOption1Option2Option3_Element7 As Object
        Public Shared OtherDetails_UINNumber_Element52 As Object
        Public Shared OtherDetails_Category2Result_Element8 As Object
        Public Shared OtherDetails_Category3Result_Element9 As Object
    End Class
    Friend StrTableName_Element_AttributeData As Object
    Friend _AuditorData_ITR As Object
    ''' <summary>
    ''' Converts only the first argument and ignores the rest. Examples: ChangeToString() and
    ''' ChangeToString(DBNull.Value) give "", ChangeToString(42) gives "42", and
    ''' ChangeToString(True) gives "True".
    ''' </summary>
    Friend Function ChangeToString(ParamArray args() As Object) As String
        ' Text of a value: Nothing and DBNull give "".
        If args.Length = 0 OrElse args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return ""
        Return CStr(args(0))
    End Function
    Friend strDsFENTARO As Object
    Friend con_NullDefault_Text As Object
    ''' <summary>
    ''' TableName, Elementaddress and ElementMasId are Shared, so they form one process-wide set,
    ''' each Nothing until assigned.
    ''' </summary>
    Friend NotInheritable Class ElementMaster
        Public Shared TableName As Object
        Public Shared Elementaddress As Object
        Public Shared ElementMasId As Object
    End Class
    Friend c_ElementAlias As Object
    Friend con_FlagDefault As Object
    Friend Para_Directors_By_Order_No As Object
    Friend NAME_SEPARATOR As Object
    ''' <summary>
    ''' Declared as Object, not as a typed DataSet, and Nothing until assigned.
    ''' </summary>
    Friend ds As Object
    ''' <summary>
    ''' Passes its input through, so GetFENTAROFactTag(tag) returns tag itself.
    ''' </summary>
    Friend Function GetFENTAROFactTag(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend con_NullDefault_Number As Object
    Friend NotInheritable Class DT_EXCEL_DIRECT_MASTER_PREFILL
        Public Shared TABLE_NAME As Object
        Public Shared DirFN As Object
        Public Shared DirDIN As Object
    End Class
    Friend TblNm_TagData As Object
    ''' <summary>
    ''' Returns the first argument unchanged; VrE() with no arguments returns Nothing.
    ''' </summary>
    Friend Function VrE(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ''' <summary>
    ''' Each KTag field is an instance Object field holding Nothing until assigned.
    ''' </summary>
    Friend KTag_Quarter1 As Object
    Friend KTag_Quarter2 As Object
    Friend KTag_Quarter3 As Object
    Friend KTag_Quarter4 As Object
    Friend KTag_HalfYear1 As Object
    Friend KTag_HalfYear2 As Object
    Friend KTAG_CompanyCIN As Object
    Friend KTAG_Email_ID As Object
    Friend StrTable_Entity_Form18_AOC4 As Object
    Friend StrTableName_Element As Object
    Friend StrTableName_Element_AttributeDataType As Object
    Friend StrTableFinancialTag As Object
    Friend strDsColumn_ValueType As Object
    Friend Type_SigningDate_Directors As Object
    Friend Sub LoadDirectorMaster(ParamArray args() As Object)
    End Sub
    ''' <summary>
    ''' The value returned is whatever was passed first, so getDesignationID("Director") returns
    ''' "Director", not a number.
    ''' </summary>
    Friend Function getDesignationID(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend PARA_ALTERNATE_CURRENCY As Object
    Friend _AuditorName_ExcelXML As Object
    Friend _AuditorMembershipno_ExcelXML As Object
    Friend _AuditorFirmName_ExcelXML As Object
    Friend con_NullDefault_Firm As Object
    Friend _AuditorFirmRegistration_ExcelXML As Object
    Friend _AuditorAddress_ExcelXML As Object
    Friend _AuditorDetail_ExcelXML As Object
    ''' <summary>
    ''' Returns the first argument without evaluating any XPath, so GetElementValByXpath(doc,
    ''' "/a/b") returns doc.
    ''' </summary>
    Friend Function GetElementValByXpath(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend c_Closing_Balance As Object
    Friend c_Preceding_year_Closing_Balance As Object
    Friend Ktag_Current As Object
    Friend Ktag_Previous As Object
    Friend Twice As Object
    Friend Ktag_All As Object
    Friend ktag_allThisYear As Object
    Friend KTagCheckRule4 As Object
    ''' <summary>
    ''' Like CheckForEqual, this returns its first argument as an Object. As a condition, Nothing
    ''' reads as False, a non-zero number as True, and text that does not convert to Boolean throws
    ''' InvalidCastException.
    ''' </summary>
    Friend Function FindBitNew(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend KTagCheckRule15 As Object
    Friend Str_Class_of_Company_Public As Object
    Friend Str_Class_of_Company_Public_Value As Object
    Friend Str_Class_of_Company_Private As Object
    Friend Str_Class_of_Company_Private_Value As Object
    Friend Str_Class_of_Company_Private_GovtCompany_Value As Object
    Friend Str_Class_of_Company_SubCategory_Subsidiary As Object
    ''' <summary>
    ''' Each of these nested classes has a Shared field named ToLower. So
    ''' Str_Company_Category_StateGovtCompany.ToLower reads that field, which is Nothing until
    ''' assigned, and does not call String.ToLower. The same holds for each class with a ToLower
    ''' field below.
    ''' </summary>
    Friend NotInheritable Class Str_Company_Category_StateGovtCompany
        Public Shared ToLower As Object
    End Class
    Friend Str_Company_Category_StateGovtCompany_value As Object
    Friend NotInheritable Class Str_Company_Category_CenteralGovtCompany
        Public Shared ToLower As Object
    End Class
    Friend Str_Company_Category_CenteralGovtCompany_Value As Object
    Friend NotInheritable Class Str_Company_Category_OtherGovtCompany
        Public Shared ToLower As Object
    End Class
    Friend Str_Company_Category_OtherGovtCompany_value As Object
    Friend NotInheritable Class Str_Indian_Non_Government_Company
        Public Shared ToLower As Object
    End Class
    Friend Str_Indian_Non_Government_Company_value As Object
    Friend NotInheritable Class Str_Guarantee_Comp_Grtd_by_Shares
        Public Shared ToLower As Object
    End Class
    Friend Str_Guarantee_Comp_Grtd_by_Shares_value As Object
    Friend NotInheritable Class Str_Company_SubCategory_Subsidiary
        Public Shared ToLower As Object
    End Class
    Friend Str_Guarantee_Comp_Grtd_by_Shares_Unimited_Value As Object
    Friend NotInheritable Class Kcompty_0
        Public Shared ToLower As Object
    End Class
    Friend Kcompty_01value As Object
    Friend NotInheritable Class Kcompty_1_1
        Public Shared ToLower As Object
    End Class
    Friend Kcompty_11 As Object
    Friend Kno_of_directors As Object
    ''' <summary>
    ''' FindBit and FindBitCountry follow the same rule as FindBitNew: the first argument comes back
    ''' unchanged, and Nothing comes back when there is none.
    ''' </summary>
    Friend Function FindBit(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function FindBitCountry(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Kother_22 As Object
    ''' <summary>
    ''' Returns the first argument as the detail, so GetStateDetail(code) returns code.
    ''' </summary>
    Friend Function GetStateDetail(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend StrMessageBoxCaption As Object
    Friend StrMsg5860 As Object
    Friend StrFiled_Code_Form18_AOC4 As Object
    Friend StrFiled_Entity_Form18_AOC4 As Object
    Friend KTag_Entity_ID As Object
    Friend Kstring As Object
    ''' <summary>
    ''' Kyes_1 and Kno_0 are the only fields in this file given starting values, 1 and 0. They are
    ''' instance fields, not constants, so code can reassign them.
    ''' </summary>
    Friend Kyes_1 As Integer = 1
    Friend Kno_0 As Integer = 0
    Friend Nill As Object
    Friend Kreadmore_2 As Object
    Friend Kdate As Object
    Friend StrTableName_Element_AttributeName As Object
    Friend Kvalue_002 As Object
    Friend StrFinancialTag_YYear As Object
    Friend StrFinancialTag_ElementName As Object
    Friend StrPK As Object
    Friend Type_Natureofreport As Object
    Friend OrderNo_ITR As Object
    Friend _ClassName_ITR As Object
    Friend con_DirectorINDandPANPath_date As Object
    Friend con_DirectorINDandPANPath_fDate As Object
    Friend con_DirectorINDandPANPath_Companyname As Object
    Friend con_DirectorINDandPANPath As Object
    Friend con_DirectorINDandPANPath_Appointment_date As Object
    Friend con_DirectorINDandPANPath_Date_Cessation As Object
    Friend con_DirectorINDandPANPath_Appointment_date_New As Object
    Friend con_DirectorINDandPANPath_Date_Cessation_New As Object
    Friend con_DirectorINDandPANPath_Appointment_date_MR As Object
    Friend con_DirectorINDandPANPath_Date_Cessation_MR As Object
    Friend con_DirectorINDandPANPath_And As Object
    Friend con_DirectorPathFlag As Object
    Friend PARA_SIGNING_DATES As Object
    Friend PARA_DATE_OF_SIGNING As Object
    Friend COMMON_TAG_FOR_PLACE As Object
    Friend COMMON_TAG_FOR_PLACE_SIGNED As Object
    Friend PARA_DIRECTOR_SIGNING_GN As Object
    Friend PARA_DIRECTOR_SIGNING_DATE As Object
    Friend con_DirNameFilterSecond As Object
    Friend con_DirectorName As Object
    Friend con_DirectorName_family As Object
    Friend con_DirectorName_Alt As Object
    Friend con_DirectorName_family_Alt As Object
    ''' <summary>
    ''' These are 35 key and value pairs numbered 01 to 35, with each key declared just before its
    ''' value. All are Object fields that start as Nothing.
    ''' </summary>
    Friend EQUIV_KEY_01 As Object
    Friend EQUIV_VALUE_01 As Object
    Friend EQUIV_KEY_02 As Object
    Friend EQUIV_VALUE_02 As Object
    Friend EQUIV_KEY_03 As Object
    Friend EQUIV_VALUE_03 As Object
    Friend EQUIV_KEY_04 As Object
    Friend EQUIV_VALUE_04 As Object
    Friend EQUIV_KEY_05 As Object
    Friend EQUIV_VALUE_05 As Object
    Friend EQUIV_KEY_06 As Object
    Friend EQUIV_VALUE_06 As Object
    Friend EQUIV_KEY_07 As Object
    Friend EQUIV_VALUE_07 As Object
    Friend EQUIV_KEY_08 As Object
    Friend EQUIV_VALUE_08 As Object
    Friend EQUIV_KEY_09 As Object
    Friend EQUIV_VALUE_09 As Object
    Friend EQUIV_KEY_10 As Object
    Friend EQUIV_VALUE_10 As Object
    Friend EQUIV_KEY_11 As Object
    Friend EQUIV_VALUE_11 As Object
    Friend EQUIV_KEY_12 As Object
    Friend EQUIV_VALUE_12 As Object
    Friend EQUIV_KEY_13 As Object
    Friend EQUIV_VALUE_13 As Object
    Friend EQUIV_KEY_14 As Object
    Friend EQUIV_VALUE_14 As Object
    Friend EQUIV_KEY_15 As Object
    Friend EQUIV_VALUE_15 As Object
    Friend EQUIV_KEY_16 As Object
    Friend EQUIV_VALUE_16 As Object
    Friend EQUIV_KEY_17 As Object
    Friend EQUIV_VALUE_17 As Object
    Friend EQUIV_KEY_18 As Object
    Friend EQUIV_VALUE_18 As Object
    Friend EQUIV_KEY_19 As Object
    Friend EQUIV_VALUE_19 As Object
    Friend EQUIV_KEY_20 As Object
    Friend EQUIV_VALUE_20 As Object
    Friend EQUIV_KEY_21 As Object
    Friend EQUIV_VALUE_21 As Object
    Friend EQUIV_KEY_22 As Object
    Friend EQUIV_VALUE_22 As Object
    Friend EQUIV_KEY_23 As Object
    Friend EQUIV_VALUE_23 As Object
    Friend EQUIV_KEY_24 As Object
    Friend EQUIV_VALUE_24 As Object
    Friend EQUIV_KEY_25 As Object
    Friend EQUIV_VALUE_25 As Object
    Friend EQUIV_KEY_26 As Object
    Friend EQUIV_VALUE_26 As Object
    Friend EQUIV_KEY_27 As Object
    Friend EQUIV_VALUE_27 As Object
    Friend EQUIV_KEY_28 As Object
    Friend EQUIV_VALUE_28 As Object
    Friend EQUIV_KEY_29 As Object
    Friend EQUIV_VALUE_29 As Object
    Friend EQUIV_KEY_30 As Object
    Friend EQUIV_VALUE_30 As Object
    Friend EQUIV_KEY_31 As Object
    Friend EQUIV_VALUE_31 As Object
    Friend EQUIV_KEY_32 As Object
    Friend EQUIV_VALUE_32 As Object
    Friend EQUIV_KEY_33 As Object
    Friend EQUIV_VALUE_33 As Object
    Friend EQUIV_KEY_34 As Object
    Friend EQUIV_VALUE_34 As Object
    Friend EQUIV_KEY_35 As Object
    Friend EQUIV_VALUE_35 As Object
    ''' <summary>
    ''' Returns its first argument rather than a Boolean. IsPANValid("ABC") returns "ABC", which
    ''' raises InvalidCastException when used as a condition, while IsPANValid(Nothing) reads as
    ''' False.
    ''' </summary>
    Friend Function IsPANValid(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend con_CountryA As Object
    Friend con_CountryA_Flag As Object
    Friend con_CountryB As Object
    Friend con_CountryB_Flag As Object
    ''' <summary>
    ''' Returns the first argument as the ID, so GetStateID("X1") returns "X1".
    ''' </summary>
    Friend Function GetStateID(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Audior_XBRL_ID As Object
    Friend max_auditor As Object
    Friend USER_HEIRARCHY_ID As Object
    Friend _AuditorName_ITR As Object
    Friend con_NullDefault_Name As Object
    Friend _AuditorMembershipno_ITR As Object
    Friend _AuditorFirmName_ITR As Object
    Friend _AuditorFirmRegistration_ITR As Object
    Friend _AuditorAddress_ITR As Object
    Friend _AuditorDetail_ITR As Object
    ''' <summary>
    ''' Returns the first argument unchanged, so UpdatePeriodStartYear(2020) returns 2020.
    ''' </summary>
    Friend Function UpdatePeriodStartYear(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub RemoveAllDataBeforeImport(ParamArray args() As Object)
    End Sub
    Friend Sub CreateContext(ParamArray args() As Object)
    End Sub
    Friend Sub CreateUnits(ParamArray args() As Object)
    End Sub
    Friend Sub DeiContextForAnExistingFile(ParamArray args() As Object)
    End Sub
    Friend Sub FillAuditorData(ParamArray args() As Object)
    End Sub
    Friend Sub FillDirectorData(ParamArray args() As Object)
    End Sub
    Friend Sub FillGIData(ParamArray args() As Object)
    End Sub
    Friend Sub FillShareholdingData(ParamArray args() As Object)
    End Sub
    Friend Sub FillMoneyValueData(ParamArray args() As Object)
    End Sub
    Friend Sub FillDividendData(ParamArray args() As Object)
    End Sub
    Friend Sub FillindexMstrData(ParamArray args() As Object)
    End Sub
    Friend Sub FillSranksData(ParamArray args() As Object)
    End Sub
    Friend Sub FillSOCData(ParamArray args() As Object)
    End Sub
    Friend Sub FillPromoter(ParamArray args() As Object)
    End Sub
    Friend Sub FillRelatedPartyData(ParamArray args() As Object)
    End Sub
    Friend CompanyTitle As Object
    ''' <summary>
    ''' Passes the first argument through even when it is DBNull or Nothing. A default given as a
    ''' later argument is not used, so NullToVal(DBNull.Value, 0) returns DBNull.Value.
    ''' </summary>
    Friend Function NullToVal(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ''' <summary>
    ''' Returns the first argument as given, so DESTR(123) returns the Integer 123, not a String.
    ''' </summary>
    Friend Function DESTR(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub InitializeVariables(ParamArray args() As Object)
    End Sub
End Class
