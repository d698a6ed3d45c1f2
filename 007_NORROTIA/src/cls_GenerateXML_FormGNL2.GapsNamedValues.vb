' Members that cls_GenerateXML_FormGNL2 uses and no piece declares, written from their callers.
' The table, field, tag and value names in cls_FormGNL2 are values the code hides behind names:
' plain stand-ins holding an empty value.
Partial Public Class cls_GenerateXML_FormGNL2
    ''' <summary>
    ''' Because the class is Private, its Friend constants are reachable only from code inside
    ''' cls_GenerateXML_FormGNL2, as cls_FormGNL2.C_Name and the like. Visual Basic ignores case in
    ''' names, so no two constants here may differ only by case. The square brackets only escape
    ''' each name, so [C_Address1] and C_Address1 are the same member.
    ''' </summary>
    Private NotInheritable Class cls_FormGNL2
        ''' <summary>
        ''' Being Const, each value is fixed when compiled and cannot be assigned at run time, so a
        ''' change here reaches every reader in this class at once.
        ''' </summary>
        Friend Const [C_Address1] As String = ""
        Friend Const [C_Address2] As String = ""
        Friend Const [C_Address3] As String = ""
        Friend Const [C_Annex] As String = ""
        Friend Const [c_Aout] As String = ""
        Friend Const [C_Appl_On] As String = ""
        Friend Const [c_Avril] As String = ""
        Friend Const [C_Bal] As String = ""
        Friend Const [C_BalType_Com] As String = ""
        Friend Const [C_BalType_ComEndCom] As String = ""
        Friend Const [C_BalType_EndCom] As String = ""
        Friend Const [c_Change_FY] As String = ""
        Friend Const [C_ChevronRight] As String = ""
        Friend Const [C_CityId] As String = ""
        Friend Const [c_ClefDetail] As String = ""
        Friend Const [C_ContactPsn] As String = ""
        Friend Const [C_Country] As String = ""
        Friend Const [c_DblFormatDec] As String = ""
        Friend Const [c_Dec] As String = ""
        Friend Const [C_DgtCntPsnID] As String = ""
        Friend Const [c_End_FY] As String = ""
        Friend Const [C_EndTag] As String = ""
        Friend Const [C_enterString] As String = ""
        Friend Const [C_EqualSelfClosing] As String = ""
        Friend Const [C_Expression] As String = ""
        Friend Const [c_False] As String = ""
        Friend Const [c_Fevr] As String = ""
        Friend Const [C_FY] As String = ""
        Friend Const [C_GroupSeparator] As String = ""
        Friend Const [c_Janv] As String = ""
        Friend Const [c_Juill] As String = ""
        Friend Const [c_Juin] As String = ""
        Friend Const [C_LegalPsnID] As String = ""
        Friend Const [c_Mai] As String = ""
        Friend Const [c_Mars] As String = ""
        Friend Const [c_N] As String = ""
        Friend Const [C_Name] As String = ""
        Friend Const [c_No] As String = ""
        Friend Const [c_NomGouv] As String = ""
        Friend Const [c_Nov] As String = ""
        Friend Const [C_NullValue] As String = ""
        Friend Const [c_Oct] As String = ""
        Friend Const [C_OrgAdrId] As String = ""
        Friend Const [C_OtcEpt] As String = ""
        Friend Const [C_OtFixVa] As String = ""
        Friend Const [C_PopulationRatio] As String = ""
        Friend Const [C_Question] As String = ""
        Friend Const [C_ReftTypVal] As String = ""
        Friend Const [C_Region] As String = ""
        Friend Const [c_Sept] As String = ""
        Friend Const [C_Space] As String = ""
        Friend Const [c_T] As String = ""
        Friend Const [C_Tbel_CommanCode] As String = ""
        Friend Const [C_Tbel_Others] As String = ""
        Friend Const [C_Tbel_Return] As String = ""
        Friend Const [C_Tbl_Adress] As String = ""
        Friend Const [C_Tbl_AdressContact] As String = ""
        Friend Const [C_Tbl_GNL2] As String = ""
        Friend Const [c_Tbl_Oth] As String = ""
        Friend Const [c_True] As String = ""
        Friend Const [c_True_Nb10] As String = ""
        Friend Const [c_True_Nb11] As String = ""
        Friend Const [c_True_Nb12] As String = ""
        Friend Const [c_True_Nb2] As String = ""
        Friend Const [c_True_Nb4] As String = ""
        Friend Const [c_True_Nb5] As String = ""
        Friend Const [c_True_Nb6] As String = ""
        Friend Const [c_True_Nb7] As String = ""
        Friend Const [c_True_Nb8] As String = ""
        Friend Const [c_True_Nb9] As String = ""
        Friend Const [C_TypVal] As String = ""
        Friend Const [C_Value_DoN] As String = ""
        Friend Const [C_Value_Fact] As String = ""
        Friend Const [c_Value_MonY] As String = ""
        Friend Const [c_Value_Num] As String = ""
        Friend Const [c_Value_Txt] As String = ""
        Friend Const [c_Yes] As String = ""
        Friend Const [C_ZipCode] As String = ""
    End Class

    ' The null checks the generator calls through CommonEN.ea: vxv is namespace A's (joined), and
    ' ValueOrNull gives the value, or Nothing for a database null.
    Private NotInheritable Class CommonEN
        ''' <summary>
        ''' Nesting ea inside CommonEN lets calls written as CommonEN.ea.vxv and
        ''' CommonEN.ea.ValueOrNull resolve inside this class. The Private outer class keeps both
        ''' out of reach of other types.
        ''' </summary>
        Friend NotInheritable Class ea
            ''' <summary>
            ''' Passes both arguments unchanged to A.ea.vxv and returns its result. Global anchors
            ''' the name at the root namespace, so no nearer A can be picked instead. When a caller
            ''' omits defaultValue, the default declared here is what A.ea.vxv receives.
            ''' </summary>
            Friend Shared Function vxv(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
                Return Global.A.ea.vxv(value, defaultValue)
            End Function

            ''' <summary>
            ''' IsDBNull is True only for DBNull.Value, so that value becomes Nothing, while any
            ''' other value, Nothing included, comes back unchanged. For example, DBNull.Value gives
            ''' Nothing, 5 gives 5, and "x" gives "x".
            ''' </summary>
            Friend Shared Function ValueOrNull(ByVal value As Object) As Object
                If IsDBNull(value) Then Return Nothing
                Return value
            End Function
        End Class
    End Class
End Class
