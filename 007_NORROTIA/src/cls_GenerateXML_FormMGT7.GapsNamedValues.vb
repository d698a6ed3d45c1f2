' Members that cls_GenerateXML_FormMGT7 uses and no piece declares, written from their callers.
' The named table, column, tag and format values below are values the code hides behind names:
' plain stand-ins holding an empty value (0 or "").
Partial Public Class cls_GenerateXML_FormMGT7
    ''' <summary>
    ''' Gives the MGT7 generator its named table, column, tag and format values and the small
    ''' helpers that turn a data cell into text, a number or XML-escaped text. Most text helpers
    ''' hand the value to NullToString, so a null cell comes back as text rather than Nothing. conv
    ''' passes its work to aisVal, which picks the result type from a one-letter code held in conv_.
    ''' FormatXMLValue does the escaping that GetDataValue applies to saved answers. FinanceRow,
    ''' GetFieldText and GetValue_FomInfor in the lookups piece read the FIELD_ and FORMAT_ names
    ''' declared at the end.
    ''' </summary>
    Private ztn As DataSet
    Private Const _company_code As String = ""
    Private Const _FLDxLINE5 As Integer = 0
    Private Const _FLDxLINE3 As Integer = 0
    Private Const _FORMINPUTxElement As String = ""
    Private Const _FIXEDxxValue As String = ""
    Private Const _STAxRESULT_4 As String = ""
    Private Const _STAxRESULT_3 As String = ""
    Private Const _SHARE_TYPE As String = ""
    Private Const _share_holder_type As String = ""
    Private Const _STAxRESULT_2 As String = ""
    Private Const _STAxRESULT_5 As String = ""
    Private Const _company_type_b As String = ""
    Private Const _company_type_a As String = ""
    Private Const _company_type_c As String = ""
    Private Const cnsTran_DSPetTION As String = ""
    Private Const cnsFORM_DStopTION As String = ""
    Private Const cnsTran_DSStop2TION As String = ""
    Private Const cnsTMP_TitLE As String = ""
    Private Const _FLDxLINE4 As Integer = 0
    Private Const _FLDxLINE6 As Integer = 0
    Private Const _FORMINPUTxElement6 As String = ""
    Private Const _FIXEDxxValue6 As Integer = 0
    Private Const _FORMINPUTxElement2 As String = ""
    Private Const _company_president_name As String = ""
    Private Const _fld_user_name As String = ""
    Private Const _CODE As String = ""
    Private Const _STAxRESULT_7 As String = ""
    Private Const _DESCRIPTION As String = ""
    Private Const _STAxRESULT_6 As String = ""
    Private Const _company_president_id As String = ""
    Private Const _company_president_position As String = ""
    Private Const _company_president_appoint As String = ""
    Private Const strds_dsBorrowings As String = ""
    Private Const sbStartBI As String = ""
    Private Const StartGRP As String = ""
    Private Const StartCompNameGRP As String = ""
    Private Const StartCompName As String = ""
    Private Const StartIsinGRP As String = ""
    Private Const StartIsin As String = ""
    Private Const text4to7 As Integer = 0
    Private Const amt As Integer = 0
    Private Const strDefaultValue As String = ""
    Private Const strComboBorrowings As String = ""
    Private Const text8 As Integer = 0
    Private Const text9 As Integer = 0
    Private Const text10 As Integer = 0
    Private Const textInterestRate As String = ""
    Private Const text11 As Integer = 0
    Private Const text12 As Integer = 0
    Private Const text13 As Integer = 0
    Private Const text14 As Integer = 0
    Private Const strHTML As String = ""
    Private Const strEndBorrowings4To7 As String = ""
    Private Const StartBorrowings4To7 As String = ""
    Private Const strEndBorrowings8 As String = ""
    Private Const StartBorrowings8 As String = ""
    Private Const strEndBorrowings9 As String = ""
    Private Const StartBorrowings9 As String = ""
    Private Const strEndBorrowings10 As String = ""
    Private Const StartBorrowings10 As String = ""
    Private Const text5 As Integer = 0
    Private Const strEndBorrowings5 As String = ""
    Private Const StartBorrowings5 As String = ""
    Private Const text6 As Integer = 0
    Private Const strEndBorrowings6 As String = ""
    Private Const StartBorrowings6 As String = ""
    Private Const text7 As Integer = 0
    Private Const strEndBorrowings7 As String = ""
    Private Const StartBorrowings7 As String = ""
    Private Const strThousandSeparator As String = ""
    Private Const EndIsin As String = ""
    Private Const EndIsinGRP As String = ""
    Private Const EndCompNameGRP As String = ""
    Private Const EndGRP As String = ""
    Private Const EndBI As String = ""
    Private Const strEmptyBorrowings4To7 As String = ""
    Private Const strEmptyBorrowings8 As String = ""
    Private Const strEmptyBorrowings9 As String = ""
    Private Const strEmptyBorrowings10 As String = ""
    Private Const strEmptyRatePercent As String = ""
    Private Const strEmptyBorrowings5 As String = ""
    Private Const strEmptyBorrowings6 As String = ""
    Private Const strEmptyBorrowings7 As String = ""
    Private Const strEmptyBorrowings11 As String = ""
    Private Const strEmptyBorrowings12 As String = ""
    Private Const strEmptyBorrowings13 As String = ""
    Private Const strEmptyBorrowings14 As String = ""
    Private Const strds_dsSocityPrincipalPlace As String = ""
    Private Const sbStartPB2 As Integer = 0
    Private Const StartPayeeGRP As String = ""
    Private Const strEndPayeeName As String = ""
    Private Const StartPayeeName As String = ""
    Private Const PlaceName As Integer = 0
    Private Const strEndPayeeCIN As String = ""
    Private Const StartPayeeCIN As String = ""
    Private Const PlaceCIN As Integer = 0
    Private Const PlaceDate As Integer = 0
    Private Const strDateFormat As String = ""
    Private Const strEndPayeeDate As String = ""
    Private Const StartPayeeDate As String = ""
    Private Const strEmptyPayeeDate As String = ""
    Private Const strEndPayeeISIN As String = ""
    Private Const StartPayeeISIN As String = ""
    Private Const PlaceISIN As Integer = 0
    Private Const strEndRemark16 As String = ""
    Private Const StartRemark16 As String = ""
    Private Const remarks As Integer = 0
    Private Const strEndRemark17 As String = ""
    Private Const StartRemark17 As String = ""
    Private Const remarks2 As Integer = 0
    Private Const EndPB2 As Integer = 0
    Private Const strds_dsdescresproperty As String = ""
    Private Const sbStartdescresproperty As String = ""
    Private Const strEndFolio1 As String = ""
    Private Const StartFolio1 As String = ""
    Private Const FolioNo As Integer = 0
    Private Const PropertyDate As Integer = 0
    Private Const strEndPropertyDate As String = ""
    Private Const StartPropertyDate As String = ""
    Private Const strEmptyPropertyDate As String = ""
    Private Const strEndCompRetail As String = ""
    Private Const StartCompRetail As String = ""
    Private Const Retail As Integer = 0
    Private Const strEndFolio2 As String = ""
    Private Const StartFolio2 As String = ""
    Private Const FolioNo2 As Integer = 0
    Private Const strEndFolio3 As String = ""
    Private Const StartFolio3 As String = ""
    Private Const FolioNo3 As Integer = 0
    Private Const EndResproperty As String = ""
    Private Const strds_dsInternalGuarantee As String = ""
    Private Const sbStartIG As String = ""
    Private Const PayeeName As Integer = 0
    Private Const StartIGGRP As String = ""
    Private Const PayeeCIN As Integer = 0
    Private Const PayeeDate As Integer = 0
    Private Const PayeeISIN As Integer = 0
    Private Const panInternal As Integer = 0
    Private Const strEndPANInternal As String = ""
    Private Const StartPANInternal As String = ""
    Private Const strEndPANForeign As String = ""
    Private Const StartPANForeign As String = ""
    Private Const load_panforeign As Integer = 0
    Private Const EndIG As String = ""
    Private Const ENTITYTABLE3_7 As String = ""
    Private Const ELE3_7_4_MALE As Integer = 0
    Private Const ELE3_7_4_FEMALE As Integer = 0
    Private Const ELE3_7_4_TOTAL As Integer = 0
    Private Const ELE3_7_4_LESS_1_MONTH As Integer = 0
    Private Const ELE3_7_4_MORE_1_MONTH_3_MONTHS As Integer = 0
    ''' <summary>
    ''' CheckTable3_7_5Row reads the cell at this index of a table 3.7 row and counts the row as
    ''' part 3.7.5 when its number is 5 or more.
    ''' </summary>
    Private Const ELE3_7_4_COLUMNINDEX As Integer = 0
    Private Const DBCHK_RECORD_COUNT_4 As Integer = 0
    Private Const DBCHK_EMPTY As String = ""
    Private Const ELE3_7_3_OCCUPATION As Integer = 0
    Private Const ELE3_7_3_MALE As Integer = 0
    Private Const ELE3_7_3_TOTAL As Integer = 0
    Private Const ELE3_7_3_LESS_1_MONTH As Integer = 0
    Private Const ELE3_7_3_MORE_1_MONTH_3_MONTHS As Integer = 0
    Private Const ELE3_7_3_LESS_6_MONTHS As Integer = 0
    Private Const conTables_tbl_mgt7_B_006_ As String = ""
    Private Const conTables_tbl_mgt7_B_016_ As String = ""
    Private Const QUOT As String = ""
    Private Const cStart_tuple As String = ""
    Private Const cStart_item As String = ""
    Private Const cStart_value As String = ""
    Private Const cStart_status As String = ""
    Private Const cStart_period As String = ""
    Private Const cStart_measure As String = ""
    Private Const cEnd_period As String = ""
    Private Const cEnd_status As String = ""
    Private Const cEnd_value As String = ""
    Private Const cEnd_item As String = ""
    Private Const cEnd_tuple As String = ""
    Private Const ePhanCuoi As String = ""
    Private Const cEnd_instant As String = ""
    Private Const eSoqh As Integer = 0
    Private Const cCurrency As String = ""
    Private Const eLoaiqh As Integer = 0
    Private Const eSoqd As Integer = 0
    Private Const eNhhd As Integer = 0
    Private Const ePhanSauDuLieu As String = ""
    Private Const eEndItem As String = ""
    Private Const eNoiDungSDNV As Integer = 0
    Private Const eDonVi As Integer = 0
    Private Const ePhanSauPhoBanVatChatHuuHinh As String = ""
    Private Const ePhanDau As String = ""
    Private Const cTen_Group As String = ""
    Private Const cIsConTinueTotal As String = ""
    Private Const eLoaiTien As Integer = 0
    Private Const cVND As String = ""
    Private Const eOperator As Integer = 0
    Private Const cKet_chuyen As String = ""
    Private Const cDau_ky As String = ""
    Private Const cPhat_sinh As String = ""
    Private Const cCuoi_ky As String = ""
    Private Const cKet_chuyen_Cuoi_nam_phat_sinh As String = ""
    Private Const cKet_chuyen_Cuoi_nam_de_nghi As String = ""
    Private Const ztp As String = ""
    Private Const zty As String = ""
    Private Const ztz As String = ""
    Private Const zua As String = ""
    Private Const zub As String = ""
    Private Const zuc As String = ""
    Private Const zud As String = ""
    Private Const zue As String = ""
    Private Const zuf As String = ""
    ''' <summary>
    ''' A holder for a format name, reached as UtilFormatData.FORMATTYPE18, so callers name the
    ''' format rather than write its text.
    ''' </summary>
    Private NotInheritable Class UtilFormatData
        Friend Const [FORMATTYPE18] As String = ""
    End Class

    ' Namespace A's null check and text conversion, which the generator calls through AC.
    Private NotInheritable Class AC
        Friend Const vvn As Integer = 0
        ''' <summary>
        ''' Passes the value and default unchanged to Global.A.ea.vxv; when the caller gives no
        ''' default, "" is sent.
        ''' </summary>
        Friend Shared Function vxv(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
            Return Global.A.ea.vxv(value, defaultValue)
        End Function
        Friend Shared Function aazp(ByVal value As Object) As String
            Return Global.A.ea.aazp(value)
        End Function
    End Class

    Private NotInheritable Class AC_General
        ''' <summary>
        ''' A read-only property with no stored copy, so each read asks Global.A.dy.vvs again.
        ''' </summary>
        Friend Shared ReadOnly Property vvs As Integer
            Get
                Return Global.A.dy.vvs
            End Get
        End Property
    End Class

    ' Type codes for conv.
    Private NotInheritable Class conv_
        ''' <summary>
        ''' These codes match the "D" and "I" cases of aisVal. Any other code, including conv's
        ''' default "S", falls through to the text case.
        ''' </summary>
        Friend Const [CDEC] As String = "D"
        Friend Const [CINT] As String = "I"
    End Class

    ' A cell as text ("" for a null) or, with a type code, as a number (0 for a null).
    Private Function conv(ByVal value As Object, Optional ByVal type As String = "S") As Object
        ' The result is typed Object, so the caller casts it to the type the code asks for, e.g.
        ' conv(cell, conv_.CINT) holds a whole number.
        Return aisVal(value, type)
    End Function

    ' A cell as the type asked for: "I" an integer, "D" a decimal number, "S" (or any other) text;
    ' a null or a value that is no number gives 0 or "".
    Private Function aisVal(ByVal value As Object, Optional ByVal type As String = "S") As Object
        Dim isNull As Boolean = value Is Nothing OrElse IsDBNull(value)
        ' UCase lets the lower-case codes "i" and "d" pick the same branches as "I" and "D".
        Select Case UCase(type)
            Case "I"
                ' The IsNumeric test keeps CLng from throwing on text such as "abc", which gives 0
                ' instead. CLng rounds fractions to the nearest even whole number, so "12.5" gives
                ' 12 and "13.5" gives 14. A null gives an Integer 0 here, while a number gives a
                ' Long.
                If isNull OrElse Not IsNumeric(value) Then Return 0
                Return CLng(value)
            Case "D"
                ' 0D keeps the empty result a Decimal, the same type that CDec gives for a real
                ' number.
                If isNull OrElse Not IsNumeric(value) Then Return 0D
                Return CDec(value)
            Case Else
                If isNull Then Return ""
                ' Object.ToString follows the current culture, so a Double cell may come back with
                ' a comma as its decimal sign. fstring is the helper that fixes the digits to the
                ' invariant form.
                Return value.ToString
        End Select
    End Function

    ''' <summary>
    ''' This helper and the three below it all return NullToString of the value, so they give the
    ''' same text for the same cell. Callers pick one by name only.
    ''' </summary>
    Private Function AcbisArr(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Private Function ConvertNothingToStr(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Private Function ConvertoString(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Private Function ConvertNumberValueToXml(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    ' A value, or the default for a null.
    Private Function ConvertNullTo(ByVal value As Object, ByVal defaultValue As Object) As Object
        ' Only Nothing and DBNull count as null here. An empty or blank string is returned as it
        ' is, unlike getValueVariable, which also swaps blank text for its fallback.
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function

    ' A number from a cell: 0 for a null or a value that is no number.
    Private Function ConvertoNumber(ByVal value As Object) As Double
        ' A null, DBNull or non-numeric cell gives 0 rather than an error. For example, DBNull
        ' gives 0, "12.5" gives 12.5 and "abc" gives 0. ReverseFormatString removes comma grouping
        ' from text before it reaches a number check like this one.
        If value Is Nothing OrElse IsDBNull(value) OrElse Not IsNumeric(value) Then Return 0
        Return CDbl(value)
    End Function

    ' The text of a value for the XML, or the default when it is null or blank.
    Private Function chechktermInXML(ByVal value As Object, Optional ByVal defaultValue As String = "") As String
        ' The text is trimmed before the blank test, so "   " gives the default. Any text that is
        ' returned is the trimmed text.
        Dim text As String = NullToString(value).Trim
        If text = "" Then Return defaultValue
        Return text
    End Function

    ' Text made safe inside an XML element or attribute.
    Private Function FormatXMLValue(ByVal value As String) As String
        If value Is Nothing Then Return ""
        ' "&" is replaced first so that the "&" in the later entities is not escaped again. For
        ' example, "a<b & c" gives "a&lt;b &amp; c", not "a&amp;lt;b". Quotes are escaped too, so
        ' the result also fits inside an attribute.
        Return value.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("""", "&quot;").Replace("'", "&apos;")
    End Function

    Private Function addEscapeInXBRL(ByVal value As String) As String
        ' Applies the same five-character escaping as FormatXMLValue.
        Return FormatXMLValue(value)
    End Function

    ' A number as XML text with invariant digits, e.g. 33 gives "33".
    Private Function fstring(ByVal value As Double) As String
        ' The invariant culture always uses "." as the decimal sign and adds no grouping. For
        ' example, 1234.5 gives "1234.5" whatever culture the machine runs under.
        Return value.ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ' The amount of a borrowing row counted under one kind: the row's amount, times the factor,
    ' when the kind chosen in the combo is that kind; else 0.
    Private Function generateXMLForMGT7_ComboField(ByVal comboText As String, ByVal kindText As String, ByVal factor As Integer, ByVal amount As Integer) As Double
        ' Both texts are trimmed and compared without regard to case, so a combo text of " Secured
        ' " matches a kind of "secured". With an amount of 500 and a factor of 2 the result is
        ' 1000; a mismatch gives 0. CDbl turns the amount into a Double before the multiply, so
        ' two large Integers cannot overflow Integer arithmetic.
        If String.Equals(Trim(comboText), Trim(kindText), StringComparison.OrdinalIgnoreCase) Then Return CDbl(amount) * factor
        Return 0
    End Function
    Private Const _STAxRESULT_1 As String = ""
    Friend Const FIELD_Char1 As String = ""
    ''' <summary>
    ''' GetFieldText and GetFieldAmount read this column when the caller passes an empty field name.
    ''' </summary>
    Friend Const FIELD_Value As String = ""
    Friend Const FIELD_Summary As String = ""
    ''' <summary>
    ''' FinanceRow builds its Select filter from this name as name='key', so the key is compared as
    ''' text, and it takes the first matching row.
    ''' </summary>
    Friend Const FIELD_DetailCode As String = ""
    Friend Const FORMAT_DateTime As String = ""
    ''' <summary>
    ''' GetValue_FomInfor formats a Double with this pattern through Double.ToString.
    ''' </summary>
    Friend Const FORMAT_INTER2 As String = ""
    Friend Const TABLE_Details As String = ""
    Friend Const TABLE_FormInfor As String = ""
    Friend Const TYPE_PAYMENT_BULK As String = ""
    Friend Const TYPE_PAYMENT_NORMAL As String = ""
    Friend Const TYPE_PAYMENT_OTHER As String = ""
End Class
