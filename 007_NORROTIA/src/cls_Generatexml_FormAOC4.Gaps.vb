' Members that the pieces of cls_Generatexml_FormAOC4 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class cls_Generatexml_FormAOC4
    ''' <summary>
    ''' Returns "" whatever arg1 is.
    ''' </summary>
    Friend Function aa(ByVal arg1 As Object) As String
        Return ""
    End Function
    Friend Function abdl(ByVal arg1 As Object) As String
        Return ""
    End Function
    ''' <summary>
    ''' Returns Nothing. Used in an If test through late binding, Nothing converts to False.
    ''' </summary>
    Friend Function AmendmentBooleanFlga() As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' Val and CInt turn level into a whole number, and Math.Max clamps it at zero. Level 3 or "3"
    ''' gives three tabs, "-2" or "abc" gives "", and "2.5" gives two tabs because CInt rounds
    ''' halves to the even integer. A level beyond Integer range throws OverflowException in CInt.
    ''' </summary>
    Friend Function AppendTabs(ByVal level As Object) As String
        ' One tab per nesting level of the XML being written.
        Return New String(ControlChars.Tab, Math.Max(0, CInt(Conversion.Val(level))))
    End Function
    ' The rows GenerateXml walks: the AOC-4 layout with the values saved for the year and form type.
    Friend Sub GetXmlData(ByVal formType As String)
        ' Each call replaces dsData with a fresh result from the business layer for the current
        ' FYear and the given formType. FYear is read at call time, and rows dsData held before
        ' are dropped.
        dsData = New W23ACBLL.XmlStructureMas_BLL().GetData_XmlStructure_FormAOC4(FYear, formType)
    End Sub
    ' The company the AOC-4 data is read for: the company worked on.
    Friend ReadOnly Property AppName As Integer
        Get
            ' Read on each access, so a change to CLSCompny.c_CompId is seen by the next read
            ' without rebuilding this object.
            Return CLSCompny.c_CompId
        End Get
    End Property
    ''' <summary>
    ''' B2001 and each other String constant here are "", so an equality test between any two of
    ''' them is True.
    ''' </summary>
    Friend Const B2001 As String = ""
    Friend Const B2003 As String = ""
    Friend Const Ba0022 As String = ""
    Friend Break_By As Object
    ''' <summary>
    ''' Every CDec_ constant is "". Code that chooses a branch by comparing a value with them
    ''' matches the first one tested for an empty value and none for a non-empty one.
    ''' </summary>
    Friend NotInheritable Class CDec_Populer
        Public Const CDec_438 As String = ""
        Public Const CDec_473 As String = ""
        Public Const CDec_495 As String = ""
        Public Const CDec_519 As String = ""
        Public Const CDec_544 As String = ""
        Public Const CDec_561 As String = ""
        Public Const CDec_599 As String = ""
        Public Const CDec_621 As String = ""
        Public Const CDec_645 As String = ""
        Public Const CDec_678 As String = ""
        Public Const CDec_705 As String = ""
        Public Const CDec_722 As String = ""
        Public Const CDec_750 As String = ""
    End Class
    ''' <summary>
    ''' Ignores both arguments and returns Nothing.
    ''' </summary>
    Friend Function CF_SplitFilter(ByVal arg1 As Object, ByVal arg2 As Object) As Object
        Return Nothing
    End Function
    Friend Const ChambersRow As String = ""
    Friend Const cnsAbbreviatedProfitLoss As String = ""
    Friend Const cnsAcTcCor As String = ""
    Friend cnsAOCDormentAdded As Object
    Friend Const cnsChild2EleName As String = ""
    Friend cnsCY As Object
    Friend cnsIdOfChildC As Object
    Friend cnsPY As Object
    Friend cnsStatusNo As Object
    Friend cnsStatusYes As Object
    ''' <summary>
    ''' Nothing or DBNull gives 0. Otherwise commas are removed and Val parses the leading number,
    ''' ignoring blanks: "1,234.50" gives 1234.5, "1 000" gives 1000, "12kg" gives 12, and "(1,000)"
    ''' or "abc" give 0 because Val stops at the first character that is not part of a number. Val
    ''' reads "." as the decimal point in every culture.
    ''' </summary>
    Friend Function ConvertToDecimal(ByVal value As Object) As Decimal
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return CDec(Conversion.Val(CStr(value).Replace(",", "")))
    End Function
    Friend Const CPYear As String = ""
    ''' <summary>
    ''' Same computation as AppendTabs, gsTab and GetXmlText, so all four return the same indent for
    ''' the same level.
    ''' </summary>
    Friend Function CreateTabSpace(ByVal level As Object) As String
        ' One tab per nesting level of the XML being written.
        Return New String(ControlChars.Tab, Math.Max(0, CInt(Conversion.Val(level))))
    End Function
    Friend Const CRNo As String = ""
    Friend Const CRNo2 As String = ""
    Friend Const CRNo3 As String = ""
    Friend CRORES As Object
    ''' <summary>
    ''' Returns "" and ignores both arguments.
    ''' </summary>
    Friend Function Ctx(ByVal arg1 As Object, Optional ByVal arg2 As Object = Nothing) As String
        Return ""
    End Function
    Friend Function Ctz(ByVal arg1 As Object) As String
        Return ""
    End Function
    ''' <summary>
    ''' Returns Nothing rather than an amount. Converted with CDec, it becomes 0.
    ''' </summary>
    Friend Function CtzXFAmount(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Data_Type As Object
    Friend Data_Type_Column As Object
    Friend Data_Type_Group As Object
    Friend Data_Type_Text As Object
    Friend divcashFLow As Object
    Friend Const Document_Source As String = ""
    Friend Const Document_Type As String = ""
    ''' <summary>
    ''' A DataSet left at Nothing. Reading its Tables before assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Friend dsStructure As DataSet
    Friend Const E20300 As String = ""
    Friend Element_Name As Object
    Friend Eo2001 As Object
    ''' <summary>
    ''' Both Shared functions take any number of arguments through ParamArray and return "" for
    ''' every call.
    ''' </summary>
    Friend NotInheritable Class ev
        Public Shared Function ChkStrBlank(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function DUv(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend NotInheritable Class File23ACXBRL
        Public Shared Function IsAddCategoryEnabled(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    ''' <summary>
    ''' Nothing or DBNull returns defaultValue, which is "" unless the caller passes another. Any
    ''' other value, including "" or 0, comes back unchanged as Object, so a caller that wants zero
    ''' for nulls must pass 0.
    ''' </summary>
    Friend Function FixNull(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
    Friend Const Form29A_FDTL001 As String = ""
    Friend Const Form30A_FDTL001 As String = ""
    Friend Const Form30A_FDTL002 As String = ""
    Friend Function FormatDescription(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend NotInheritable Class FY
        Public Const upcspValue As String = ""
    End Class
    Friend gAuditOpinion As Object
    Friend Function Generatexml_Address(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Function GetBusinessCode(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend NotInheritable Class GetDecimalVal
        Public Const IsAccr2006 As String = ""
        Public Const IsAccr2011 As String = ""
        Public Const IsIFRS As String = ""
        Public Const IsIGAAP As String = ""
        Public Const IsINDAS As String = ""
        Public Const Isca1 As String = ""
        Public Const Isca3bandca2 As String = ""
    End Class
    Friend Function GetDistrictName(ByVal arg1 As Object) As String
        Return ""
    End Function
    Friend Function GetIDcontent(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Function GetIdentityTypeName(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns Nothing whatever the arguments are.
    ''' </summary>
    Friend Function GetUnitText(ByVal arg1 As Object, Optional ByVal arg2 As Object = Nothing) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' Only level is used. arg2 to arg4 are accepted and ignored, so the result is the same indent
    ''' string AppendTabs gives.
    ''' </summary>
    Friend Function GetXmlText(ByVal level As Object, Optional ByVal arg2 As Object = Nothing, Optional ByVal arg3 As Object = Nothing, Optional ByVal arg4 As Object = Nothing) As String
        ' One tab per nesting level of the XML being written.
        Return New String(ControlChars.Tab, Math.Max(0, CInt(Conversion.Val(level))))
    End Function
    Friend NotInheritable Class GFormType
        Public Const Form23AC_XBRL As String = ""
    End Class
    Friend gsAddressEmpty As Object
    ''' <summary>
    ''' Identical to AppendTabs: level 0, empty or non-numeric text gives no tabs.
    ''' </summary>
    Friend Function gsTab(ByVal level As Object) As String
        ' One tab per nesting level of the XML being written.
        Return New String(ControlChars.Tab, Math.Max(0, CInt(Conversion.Val(level))))
    End Function
    Friend Function GtHText5(ByVal arg1 As Object) As String
        Return ""
    End Function
    Friend Header_Value As Object
    Friend HUNDRED As Object
    Friend intLevel As String
    Friend Is_Header As Object
    ''' <summary>
    ''' This and each other parameterless Is... function down to IsSerialization return False, so
    ''' any block guarded by one of them is skipped.
    ''' </summary>
    Friend Function IsActGroupingValuesPresent() As Boolean
        Return False
    End Function
    Friend Function IsArrValuesPresent() As Boolean
        Return False
    End Function
    Friend Function IscmpCINnoValuesPresent() As Boolean
        Return False
    End Function
    Friend Function IscmpProductValuesPresent() As Boolean
        Return False
    End Function
    Friend Function IsCurrentDateofsignature() As Boolean
        Return False
    End Function
    Friend Function IsLetterOfRegistration() As Boolean
        Return False
    End Function
    Friend Function IsPBTValuesPresent() As Boolean
        Return False
    End Function
    Friend Function IsPreviousProfitNotAppropriated() As Boolean
        Return False
    End Function
    Friend Function IsReconcileBalanceSheet() As Boolean
        Return False
    End Function
    Friend Function IsReconcileProfitlossstatementntse() As Boolean
        Return False
    End Function
    Friend Function IsSerialization() As Boolean
        Return False
    End Function
    Friend Const Jenis_Report_Dinamis As String = ""
    Friend Const Kod_Neg As String = ""
    Friend Kode_Jenis As Object
    Friend Kode_Valen As Object
    Friend LACS As Object
    Friend Const LadditionDur As String = ""
    Friend LAKHS As Object
    Friend Const LdeductionDur As String = ""
    Friend Const LdepAmort As String = ""
    Friend Const LdepreciationAsOnDate As String = ""
    Friend Const LgrossBlock As String = ""
    Friend Const LgrossBlockADjustment As String = ""
    ''' <summary>
    ''' Declared without New, so the list is Nothing until assigned. Calling Add or iterating over
    ''' it before then throws NullReferenceException.
    ''' </summary>
    Friend lstUnits As List(Of KeyValuePair(Of String, Integer))
    Friend Const Lwdvasat As String = ""
    Friend Const LwdvasOnDate As String = ""
    Friend Const mcstrXBRLContextIDPrefix As String = ""
    Friend MinusOneDecimal As Object
    Friend NotInheritable Class moduleControl
        Public Const prepareabbrevatedform As String = ""
    End Class
    Friend MSG224 As Object
    Friend MSG225 As Object
    Friend MSG226 As Object
    Friend MSG227 As Object
    Friend MSG228 As Object
    Friend MSG233 As Object
    Friend MSG234 As Object
    Friend MSG235 As Object
    Friend MSG236 As Object
    Friend MSG237 As Object
    Friend MSG238 As Object
    Friend MSG239 As Object
    Friend MSG241 As Object
    Friend MSG242 As Object
    Friend MSG243 As Object
    Friend MSG245 As Object
    Friend MSG246 As Object
    Friend MSG247 As Object
    Friend MSG248 As Object
    Friend MSG417 As Object
    Friend N99_15 As Object
    Friend N99_16 As Object
    Friend N99_17 As Object
    Friend N99_22 As Object
    Friend Const N_S22_ISSUER As String = ""
    Friend Const N_S_AL_CONTROL As String = ""
    Friend Const N_S_EE_SECURITY_ISSUE As String = ""
    Friend Const N_S_EE_SECURITY_LOCATION As String = ""
    Friend Const Nama_Jenis As String = ""
    Friend Const NameOfTheSeg As String = ""
    Friend Const Negara_Asal As String = ""
    Friend Nid_Row As Object
    Friend NoOfRecords As Object
    Friend NS As Object
    Friend NSC As Object
    Friend NotInheritable Class NumberFormatter
        Public Shared Function ToText(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend PitchBori11 As Object
    Friend PitchBori12 As Object
    Friend PitchBori22 As Object
    Friend PitchBori23 As Object
    Friend PitchBori38 As Object
    Friend PitchBori40 As Object
    Friend Const PitchBori7A As String = ""
    Friend Const PsumConInvest As String = ""
    Friend R20300 As Object
    ''' <summary>
    ''' Behaves exactly like FixNull: only Nothing and DBNull are replaced by defaultValue.
    ''' </summary>
    Friend Function RmvNull(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
    Friend Function RmvPrmk(ByVal arg1 As Object) As String
        Return ""
    End Function
    Friend Row_Num As Object
    Friend Row_Span As Object
    ''' <summary>
    ''' Created once per instance when the object is constructed. Nothing here clears it, so text
    ''' appended by successive writes on one instance accumulates.
    ''' </summary>
    Friend sbXml As New System.Text.StringBuilder
    Friend Const SeqNo As String = ""
    Friend So2001 As Object
    Friend So2003 As Object
    Friend Const Str_Cmm As String = ""
    Friend SumOrgID As Object
    Friend tabDividend As Object
    Friend tabUnpaidDividend As Object
    Friend Const Tanda_Kutip As String = ""
    Friend Const tatasumOfValueForcyandtotal As String = ""
    Friend THOUSAND As Object
    Friend Const TotalrevForcyandtotal As String = ""
    Friend Const TotalrevRFCY As String = ""
    ''' <summary>
    ''' Empty body: calling it checks nothing and never throws.
    ''' </summary>
    Friend Sub ValidatedatafromForm23b()
    End Sub
    Friend Value_Y As Object
    ''' <summary>
    ''' Same conversion as EscapeXml in cls_GenerateXML_FormSH7. Null or DBNull gives "", and
    ''' otherwise markup characters become entities, e.g. "P&amp;L" becomes "P&amp;amp;L".
    ''' </summary>
    Friend Function vfnRemoveSpecialForXBRL(ByVal text As Object) As String
        If text Is Nothing OrElse IsDBNull(text) Then Return ""
        Return System.Security.SecurityElement.Escape(CStr(text))
    End Function
    ''' <summary>
    ''' WriteTypeH1 through WriteTypeH11 all have empty bodies, so calling any of them adds nothing
    ''' to sbXml.
    ''' </summary>
    Friend Sub WriteTypeH1()
    End Sub
    Friend Sub WriteTypeH10()
    End Sub
    Friend Sub WriteTypeH11()
    End Sub
    Friend Sub WriteTypeH2()
    End Sub
    Friend Sub WriteTypeH3()
    End Sub
    Friend Sub WriteTypeH4()
    End Sub
    Friend Sub WriteTypeH5()
    End Sub
    Friend Sub WriteTypeH6()
    End Sub
    Friend Sub WriteTypeH7()
    End Sub
    Friend Sub WriteTypeH8()
    End Sub
    Friend Sub WriteTypeH9()
    End Sub
    ''' <summary>
    ''' IfNull and Text return "" for any arguments. The six Type constants are all "", so in one
    ''' Select Case over them only the first matching Case can run.
    ''' </summary>
    Friend NotInheritable Class XbrlHelper
        Public Shared Function IfNull(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function Text(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Const TypeAmount As String = ""
        Public Const TypeDate As String = ""
        Public Const TypeInteger As String = ""
        Public Const TypeNumeric As String = ""
        Public Const TypeString As String = ""
        Public Const TypeYesNo As String = ""
    End Class
    Friend Function xoadau(ByVal arg1 As Object, ByVal arg2 As Object) As String
        Return ""
    End Function
    ''' <summary>
    ''' Empty body: all three arguments are accepted and ignored.
    ''' </summary>
    Friend Sub zp007C(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object)
    End Sub
    Friend Function zqh(ByVal arg1 As Object) As String
        Return ""
    End Function
    Friend Function zqj(ByVal arg1 As Object) As String
        Return ""
    End Function
    Friend Function zv(ByVal arg1 As Object, Optional ByVal arg2 As Object = Nothing) As String
        Return ""
    End Function
    ''' <summary>
    ''' Returns Nothing, which converts to False in a late-bound If test and adds no text with
    ''' &amp;.
    ''' </summary>
    Friend Function zXT51AG() As Object
        Return Nothing
    End Function
    ' Unit markers of the amount walk: no unit and the empty unit element.
    Public Const NoUnit As String = ""
    ''' <summary>
    ''' Equal to NoUnit, so a test for one also matches the other. A unit that is neither is any
    ''' non-empty text.
    ''' </summary>
    Public Const EmptyUnit As String = ""
    ' The reporting currency's primary unit name; no setting holds it here.
    Friend NotInheritable Class Currency
        ''' <summary>
        ''' Public Shared and writable, so one value serves all instances. An assignment anywhere
        ''' changes it for every later reader, and the same holds for SecondaryUnit.
        ''' </summary>
        Public Shared PrimaryUnit As String = ""
        Public Shared SecondaryUnit As String = ""
    End Class
End Class
