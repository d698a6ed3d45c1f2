' Members that the pieces of frm_issuedcaptial use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
' The dispatcher's mode flags (ACTGLOBAL.cashquotedmarketvalue .. FlagClose) are told apart by number.
Partial Class frm_issuedcaptial
    ''' <summary>
    ''' The Integer flags run from 1 to 10 with no gaps and no repeats. The four
    ''' cashquotedmarketvalue variants are 1 to 4, FlagEdit is 5, Flaglastid is 6, lvwSelectedItem
    ''' is 7, cancel is 8, FlagAddinShrCapital is 9 and FlagClose is 10.
    ''' </summary>
    Friend NotInheritable Class ACTGLOBAL
        Public Const AddFix As String = ""
        ''' <summary>
        ''' AuthcapitalShares and ShareIssueCapital hold their own names as text, so a key matches
        ''' only when it carries that exact name.
        ''' </summary>
        Public Const AuthcapitalShares As String = "AuthcapitalShares"
        Public Const C1_flag As String = ""
        Public Const FlagAddinShrCapital As Integer = 9
        Public Const FlagClose As Integer = 10
        Public Const FlagEdit As Integer = 5
        Public Const Flaglastid As Integer = 6
        Public Const ShareIssueCapital As String = "ShareIssueCapital"
        Public Const SucessfullyUpdated As String = ""
        Public Const allotamount_atpar As String = ""
        Public Const cancel As Integer = 8
        Public Const cashquotedmarketvalue As Integer = 1
        Public Const cashquotedmarketvaluesold As Integer = 2
        Public Const cashquotedmarketvaluesold_ As Integer = 3
        Public Const cashquotedmarketvaluesold__ As Integer = 4
        Public Const inc_dec_auth_cap As String = ""
        Public Const inc_dec_inst As String = ""
        Public Const lvwSelectedItem As Integer = 7
        Public Const numberoffullyshares As String = ""
        Public Const sharesAllotfixedAtPar As String = ""
        Public Const sharesallotmentid As String = ""
        Public Const shrAllotpremium As String = ""
    End Class
    Friend Const C_LOCKED_FLAG As String = ""
    ''' <summary>
    ''' These three table and column constants also hold their own names as their text.
    ''' </summary>
    Friend Const C_TABLE_WP_COMBO_LIST As String = "TABLE_WP_COMBO_LIST"
    Friend Const C_WP_COMP_NAME As String = "WP_COMP_NAME"
    Friend Const C_WP_DATA_INDEX As String = "WP_DATA_INDEX"
    ''' <summary>
    ''' Both locked markers are Object fields with no initializer, so each reads Nothing unless
    ''' other code assigns it.
    ''' </summary>
    Friend C_WP_LOCKED_NO As Object
    Friend C_WP_LOCKED_YES As Object
    Friend NotInheritable Class clsRES_02_WPDataCS
        ''' <summary>
        ''' Returns "" whatever arguments it gets.
        ''' </summary>
        Public Shared Function pf_ret_WPData(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    ''' <summary>
    ''' Every message and title function here returns "" for any arguments, and the shared
    ''' ENU_DDL_VALUE starts as Nothing.
    ''' </summary>
    Friend NotInheritable Class clsUserMessage
        Public Shared ENU_DDL_VALUE As Object
        Public Shared Function GetDefaultDropdownMessage(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function GetErrorMessage(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function GetTitle(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend NotInheritable Class DefaultConst
        Public Const BuyMode As String = ""
        Public Const EnquiryMode As String = ""
        Public Const FirstItem As String = ""
        Public Const FundRaisingMode As String = ""
        Public Const NotAvailable As String = ""
        Public Const SellMode As String = ""
        Public Const ZeroConst As String = ""
    End Class
    ''' <summary>
    ''' Returns Nothing for every argument, unlike InfoRecordId, which returns gCompanyID.
    ''' </summary>
    Friend Function DrInfoRecordId(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' Each type code holds its own name, so code that picks a conversion by this text matches on
    ''' CDblType, CIntType or CStrType.
    ''' </summary>
    Friend NotInheritable Class FieldType
        Public Const CDblType As String = "CDblType"
        Public Const CIntType As String = "CIntType"
        Public Const CStrType As String = "CStrType"
    End Class
    ''' <summary>
    ''' This Sub and the other empty Subs below do nothing when called, so a caller's state stays as
    ''' it was.
    ''' </summary>
    Friend Sub fillincdecTypeof_Shrs(ByVal arg1 As Object)
    End Sub
    Friend Sub fillshrtypeDetails(ByVal arg1 As Object)
    End Sub
    ''' <summary>
    ''' Set from ACTGLOBAL.FlagClose (10) when the form instance is created. It is stored as an
    ''' Object field, so later assignments change only this field and not the constant.
    ''' </summary>
    Friend FlagClose As Object = ACTGLOBAL.FlagClose
    Friend Sub Folio_ApplyMode(ByVal arg1 As Object)
    End Sub
    ''' <summary>
    ''' gActionId, NULLid and pxc are Object fields with no initializer, so they read Nothing.
    ''' </summary>
    Friend gActionId As Object
    ''' <summary>
    ''' Returns Nothing for any amount argument.
    ''' </summary>
    Friend Function GetAmount(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns Nothing for any pair of arguments.
    ''' </summary>
    Friend Function GetDbValue(ByVal arg1 As Object, ByVal arg2 As Object) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' Declared without New, so the panel is Nothing until something assigns it.
    ''' </summary>
    Public GradientPanel1 As UIComponents.GradientPanel
    ' Every BLL call passes InfoRecordId where the company id goes: the company worked on.
    Friend ReadOnly Property InfoRecordId As Integer
        Get
            Return gCompanyID
        End Get
    End Property
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property InfoValidationCaption As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend NULLid As Object
    ''' <summary>
    ''' Takes no arguments and does nothing, so no total is recomputed.
    ''' </summary>
    Friend Sub pn_sub_GetTotal()
    End Sub
    Friend Sub pn_sub_Unit_Populate(ByVal arg1 As Object)
    End Sub
    Friend pxc As Object
    ' The mode dispatcher: Sendoption hands it the opening mode.
    Friend Sub pxr(ByVal arg1 As Object)
        ' Passes the mode unchanged to lvwshrsdetails_flag, where the choice is made. For example,
        ' pxr(ACTGLOBAL.FlagEdit) hands on 5.
        lvwshrsdetails_flag(arg1)
    End Sub
    ''' <summary>
    ''' Returns Nothing for any argument, and so does ReadTextBoxText below.
    ''' </summary>
    Friend Function ReadIntoDateTimePicker_UsingDateValue(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend Function ReadTextBoxText(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend NotInheritable Class ResourceKey
        Public Const CO1_ERR_NO_162 As String = ""
        Public Const COMMON_ERR_TITLE As String = ""
    End Class
    Friend Sub SetAllotshrTab()
    End Sub
    Friend Sub SetShrPpvalue()
    End Sub
    ''' <summary>
    ''' The ShareFolio classes group field-name constants by table, matching the T_SHAREFOLIO_MBP,
    ''' MBS and MEM names in TableNames.
    ''' </summary>
    Friend NotInheritable Class ShareFolio_MBP
        Public Const FLD_NAME_Guid_ID As String = ""
        Public Const FLD_NAME_ORD_QTY As String = ""
        Public Const FLD_NAME_PRICE As String = ""
    End Class
    Friend NotInheritable Class ShareFolio_MBS
        Public Const FLD_NAME_GROUP_ID As String = ""
        Public Const FLD_NAME_Guid_ID As String = ""
        Public Const FLD_NAME_SHARES As String = ""
    End Class
    ''' <summary>
    ''' ShareFolio_MEM also declares FLD_NAME_GROUP_ID, and ShareFolio_MBS holds a field of the same
    ''' name.
    ''' </summary>
    Friend NotInheritable Class ShareFolio_MEM
        Public Const FLD_NAME_5B As String = ""
        Public Const FLD_NAME_6A As String = ""
        Public Const FLD_NAME_6F As String = ""
        Public Const FLD_NAME_BDFEES As String = ""
        Public Const FLD_NAME_BUS_CONSID As String = ""
        Public Const FLD_NAME_CASH As String = ""
        Public Const FLD_NAME_COMMI As String = ""
        Public Const FLD_NAME_CONSUL As String = ""
        Public Const FLD_NAME_CUR_ID As String = ""
        Public Const FLD_NAME_GROUP_ID As String = ""
        Public Const FLD_NAME_ID As String = ""
        Public Const FLD_NAME_ISS_DATE As String = ""
        Public Const FLD_NAME_LEGAL_FEES As String = ""
        Public Const FLD_NAME_OTHER As String = ""
        Public Const FLD_NAME_OTHER_EXP As String = ""
        Public Const FLD_NAME_PREOFPRE As String = ""
        Public Const FLD_NAME_SUB_DATE As String = ""
        Public Const FLD_NAME_TOTAL_COST As String = ""
        Public Const FLD_NAME_TOTAL_NET_OPE As String = ""
        Public Const FLD_NAME_TOTAL_NET_PROF As String = ""
    End Class
End Class
