' Members that the pieces of frm_ADTRpt use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_ADTRpt
    Friend Function CheckStr(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function
    Friend NotInheritable Class clsManipulation
        Public Shared Function FillWebcomboCtrlData(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function FillWebcomboDateCtrlData(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function FillWebcomboDateTimeCtrlData(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend Function CompInt(ByVal value As Object, ByVal other As Object) As Boolean
        ' The two values compared as text, ignoring case and surrounding spaces.
        Return String.Equals(CStr(If(value, "")).Trim, CStr(If(other, "")).Trim, StringComparison.OrdinalIgnoreCase)
    End Function
    Friend Function ConvertYNTopOpt(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property DispCaption As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend Function GetDate1(ByVal arg1 As Object) As String
        Return ""
    End Function
    Friend Function GetNumberFormat(ByVal arg1 As Object) As String
        Return ""
    End Function
    Friend objBookmarkList As Object
    Friend objDropList As Object
    Friend Const Quote As String = ""
    Friend NotInheritable Class TCompany_M
        Public Const El_registeroffc As String = ""
        Public Const LU As String = ""
        Public Const extern_name As String = ""
        Public Const top_office As String = ""
    End Class
    Friend NotInheritable Class TFields
        Public Const Data_Category As String = "Data_Category"
        Public Const Denomination As String = "Denomination"
        Public Const ExpiryDate As String = "ExpiryDate"
    End Class
    Friend NotInheritable Class TFields_InstrumentMaster
        Public Const InstroLabel As String = "InstroLabel"
        Public Const InstrumentName As String = "InstrumentName"
    End Class
    Friend NotInheritable Class TFields_Map
        Public Const Apval1 As String = "Apval1"
    End Class
    Friend NotInheritable Class TTabl_Map
        Public Const col1_name As String = ""
        Public Const col2_name As String = ""
        Public Const col3_name As String = ""
        Public Const col4_name As String = ""
        Public Const col5_dtype As String = ""
        Public Const col6_dtype As String = ""
        Public Const col7_name As String = ""
    End Class
    Friend NotInheritable Class TWordUtilitySM
        Public Const tbl_CorporateData As String = "tbl_CorporateData"
        Public Const tbl_DataFill As String = "tbl_DataFill"
        Public Const tbl_InstrumentDataLookup As String = "tbl_InstrumentDataLookup"
        Public Const tbl_InstrumentTbl As String = "tbl_InstrumentTbl"
        Public Const tbl_LookupCatTbl As String = "tbl_LookupCatTbl"
        Public Const tbl_LookupData As String = "tbl_LookupData"
        Public Const tbl_LookupLinkTbl As String = "tbl_LookupLinkTbl"
    End Class
End Class
