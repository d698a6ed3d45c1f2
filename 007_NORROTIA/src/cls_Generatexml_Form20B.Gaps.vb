' Members that cls_Generatexml_Form20B uses and no piece declares, written from their callers.
' The layout's column and type names and the value table's names are given (see below); the other
' named values (table, column, key, message and caption names) are plain stand-ins holding an empty
' value (0, "" or False).
' The layout rows (MasterDetail_20B, read as XMLStructureMas_20B): Children 1 opens the element
' ElementName (tWebGrid), 2 closes it (tNormal), 3 writes it; its DataType 1 writes SchemeName as it
' stands, 2 the value saved under the name SchemeName (Seq) in the table MasterNamespace (Form20BData),
' shown by WidthPattern as 1 a number, 3 text, 4 true/false, 5 a date, 6 a whole number.
Partial Public Class cls_Generatexml_Form20B
    Private Const col_FORM20B_xWtHeadType As String = "Children"
    Private Const tWebGrid As String = "1"
    Private Const col_FORM20B_xID As String = "ElementName"
    Private Const col_FORM20B_xRowAttribute As String = "Mandatory"
    Private Const col_FORM20B_wRowAttribute As String = "Attibutes"
    Private Const tNormal As String = "2"
    Private Const Int_Switch As String = "4"
    Private Const col_FORM20B_XmlDataType As String = "DataType"
    Private Const col_FORM20B_xValue As String = "SchemeName"
    Private Const col_FORM20B_DataType As String = "WidthPattern"
    Private Const col_FORM20B_Precision As String = "SrNo"
    Private Const col_FORM20B_xTable As String = "MasterNamespace"
    Private Const col_FORM20B_Seq As String = "Seq"
    Private Const Int_Decimal As String = "1"
    Private Const col_FORM20B_extme As String = "Data"
    Private Const Int_Char As String = "3"
    Private Const Int_Date As String = "5"
    Private Const Int_Integer As String = "6"
    Private Const col_FORM20B_valer As String = "Data"
    Private Const col_FORM20B_valchar As String = "Data"
    Private Const EntityXMLVersion As Integer = 0
    Private Const register_address As String = ""
    Private Const col_reg_add3 As Integer = 0
    Private Const cReg_add As Integer = 0
    Private Const cCorp_add As Integer = 0
    Private Const col_reg_addflag As String = ""
    Private Const Tbl_city_List As String = ""
    Private Const col_reg_add_city As String = ""
    Private Const col_form_citylist_cit_id As String = ""
    Private Const col_form_citylist_cit_name As String = ""
    Private Const col_form_citylist_cit_pin As String = ""
    Private Const col_form_citylist_cit_dist As String = ""
    Private Const col_form_citylist_cit_std As String = ""
    Private Const col_form_citylist_state_id As String = ""
    Private Const col_form_citylist_country_id As String = ""
    Private Const col_form_citylist_cit_taluka As String = ""
    Private Const tbl_FORM20B_NOA As String = ""
    Private Const Abbr_NOA As String = ""
    Private Const col_FORM20B_abbr As String = ""
    Private Const Abbr_OtherNOA As String = ""
    Private Const tbl_FORM20B_OtherNOA As String = ""
    Private Const col_FORM20B_ID As String = ""
    Private Const col_FORM20B_NOAID As String = ""
    Private Const col_FORM20B_typeid As String = ""
    Private Const col_FORM20B_wcode As String = ""
    Private Const tbl_FORM20B_major_ReportType As String = ""
    Private Const col_FORM20B_major_repttype As String = ""
    Private Const col_FORM20B_major_reptdesc As String = ""
    Private Const col_FORM20B_major_reptcode As String = ""
    Private Const col_FORM20B_val1 As Integer = 0
    Private Const col_FORM20B_val As String = ""
    Private Const col_FORM20B_othercosno1 As Integer = 0
    Private Const col_FORM20B_othercosno2 As Integer = 0
    Private Const col_FORM20B_othercosno As String = ""
    Private Const col_FORM20B_approvno As String = ""
    Private Const col_FORM20B_otherapp As String = ""
    Private Const col_FORM20B_val2 As Integer = 0
    Private Const col_FORM20B_val3 As Integer = 0
    Private Const tbl_FORM20B_CodeMaster As String = ""
    Private Const col_FORM20B_CodeID As String = ""
    Private Const col_FORM20B_CodeName As String = ""
    Private NotInheritable Class EnumCoMode
        ' The company worked on, whose values the data layer reads.
        Friend Shared ReadOnly Property AOPConsolidated As Integer
            Get
                Return CLSCompny.c_CompId
            End Get
        End Property
    End Class
    Private NotInheritable Class ErrorType
        Friend Const [ErrorMessages] As Integer = 0
    End Class

    ' A database value as text; "" for a null.
    Private Function NvlS(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value.ToString
    End Function

    ' Text made safe inside an XML element.
    Private Function EWXMLFixValue(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("""", "&quot;").Replace("'", "&apos;")
    End Function
    Private Const tbl_FORM20B_addl_info As String = "Form20BData"
    Private Const tbl_FORM20B_general As String = "Form20BData"
    Private Const tbl_FORM20B_summ_Details As String = "Form20BData"
End Class
