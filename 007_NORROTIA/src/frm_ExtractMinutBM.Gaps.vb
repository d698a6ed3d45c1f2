' Members that the pieces of frm_ExtractMinutBM use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_ExtractMinutBM
    Friend Sub AddPatt()
    End Sub
    Friend Function AddTagInTemplate(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' The click routines take no sender or event arguments, so code can call them directly; each
    ''' body is empty, so a call changes nothing.
    ''' </summary>
    Friend Sub btnAttendance_Click()
    End Sub
    Friend Sub btnFooter_Click()
    End Sub
    Friend Sub btnIntrod_Click()
    End Sub
    Friend Sub btnMainMeeting_Click()
    End Sub
    ''' <summary>
    ''' Returns Nothing for any argument; where the result is tested as a condition, Nothing
    ''' converts to False.
    ''' </summary>
    Friend Function CBoolean(ByVal arg1 As Object) As Object
        Return Nothing
    End Function
    Friend NotInheritable Class CNodeStatus
        Public Const NoDelete As String = ""
    End Class
    Friend NotInheritable Class CNodeType
        Public Const CN_TemplateStructureID As String = ""
        Public Const ET_MN_ExtraNonSecra As String = ""
        Public Const ET_MN_SecraT345 As String = ""
        Public Const ET_MN_TemplateStructure As String = ""
        Public Const GR_BM As String = ""
        Public Const State_DeleteAll As String = ""
    End Class
    ''' <summary>
    ''' Each value is the part of the constant's name after COL_COMMON_DATA_, with the same casing,
    ''' so a row lookup by column name uses the name as written (Flag_N1 next to FLAG_N2).
    ''' </summary>
    Friend Const COL_COMMON_DATA_CID As String = "CID"
    Friend Const COL_COMMON_DATA_CODE As String = "CODE"
    Friend Const COL_COMMON_DATA_FLAG_C3 As String = "FLAG_C3"
    Friend Const COL_COMMON_DATA_Flag_N1 As String = "Flag_N1"
    Friend Const COL_COMMON_DATA_FLAG_N2 As String = "FLAG_N2"
    Friend Const COL_COMMON_DATA_Name As String = "Name"
    Friend Const COL_COMMON_DATA_OID As String = "OID"
    Friend Const COL_COMMON_DATA_PID As String = "PID"
    Friend Const COL_COMMON_DATA_TAG_DESC As String = "TAG_DESC"
    Friend Const COL_COMMON_DATA_TAG_NAME As String = "TAG_NAME"
    Friend Const COL_COMMON_DATA_TAG_NAME1 As String = "TAG_NAME1"
    ''' <summary>
    ''' These two are Object fields rather than constants, so they are Nothing until code assigns a
    ''' column name.
    ''' </summary>
    Friend COL_COMMON_DATA_TAG_TYPE As Object
    Friend COL_COMMON_DATA_TAG_TYPE1 As Object
    Friend Const COL_COMMON_DATA_TAG_VALUE As String = "TAG_VALUE"
    Friend Const COL_COMMON_DATA_Temp_ID As String = "Temp_ID"
    Friend Const COL_SCHEDULE_GRD_MAS_IS_UNCHECK As String = "SCHEDULE_GRD_MAS_IS_UNCHECK"
    ''' <summary>
    ''' Declared but not created here; each header stays Nothing until assigned.
    ''' </summary>
    Public columnHeader10 As System.Windows.Forms.ColumnHeader
    Public columnHeader11 As System.Windows.Forms.ColumnHeader
    Public columnHeader12 As System.Windows.Forms.ColumnHeader
    Public columnHeader8 As System.Windows.Forms.ColumnHeader
    Public columnHeader9 As System.Windows.Forms.ColumnHeader
    Friend Const cONE As String = ""
    Friend NotInheritable Class ConStr
        Public Const IDZero As String = ""
        Public Const LinkIE As String = ""
        Public Const StrZero As String = ""
    End Class
    Friend Const cTWO As String = ""
    Friend Const cZERO As String = ""
    Friend Sub DeleteTemplateMinutes(ByVal arg1 As Object)
    End Sub
    Friend docDefalut As Object
    ' The clipboard format name of the list items dragged between the two lists.
    Public drag_SelByDragDrop As String = "SelByDragDrop"
    ''' <summary>
    ''' No New, so dsMeet is Nothing until a DataSet is assigned; read it only after it is filled.
    ''' </summary>
    Friend dsMeet As DataSet
    ''' <summary>
    ''' Each value matches its constant's name, so a tag read as text compares directly with these
    ''' names.
    ''' </summary>
    Friend NotInheritable Class enmTAGNAME
        Public Const EBALANCESHEET As String = "EBALANCESHEET"
        Public Const ECONTRACT As String = "ECONTRACT"
        Public Const EDEBENTURE As String = "EDEBENTURE"
        Public Const ESHAREDIR As String = "ESHAREDIR"
    End Class
    ''' <summary>
    ''' Gives Nothing for every call; a caller converting it gets that type's empty value, for
    ''' example 0 from CInt.
    ''' </summary>
    Friend Function GetEstbID() As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' Gives an empty String, never Nothing, whatever the argument, so callers can use string
    ''' methods on the result.
    ''' </summary>
    Friend Function GetPara(ByVal arg1 As Object) As String
        Return ""
    End Function
    ''' <summary>
    ''' Nothing and DBNull give the default; any other value comes back unchanged and unconverted,
    ''' so an Integer 5 returns as Integer 5, not "5".
    ''' </summary>
    Friend Function GetStringValueFromObject(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
    Friend NotInheritable Class GlobalVariable
        Public Const GnFYear As String = ""
        Public Const gblnSingleCoUser As String = ""
    End Class
    Friend LIST_VIEW_ATTACHED As Object
    Friend LIST_VIEW_OUTPUT_DIAGRAM As Object
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property MSG_TITLE As String
        Get
            ' Read on every access, so the title follows any later change to M_APP_NAME.
            Return M_APP_NAME
        End Get
    End Property
    ''' <summary>
    ''' Declared without New; calls through objWDBLL need an instance assigned first.
    ''' </summary>
    Friend objWDBLL As W23ACBLL.WordUtility_BLL
    ''' <summary>
    ''' These routines take one argument of any type and have empty bodies, so a call has no effect.
    ''' </summary>
    Friend Sub OpenWordDoc(ByVal arg1 As Object)
    End Sub
    Friend Sub RefreshObject(ByVal arg1 As Object)
    End Sub
    Friend selectID As Object
    Friend Session As Object
    Friend Sub SetFormLayout(ByVal arg1 As Object)
    End Sub
    Friend Sub ShowColumnText(ByVal arg1 As Object)
    End Sub
    Friend Sub subShowDataForEdit()
    End Sub
    ''' <summary>
    ''' The two COMMON_DATA names differ only by the trailing 1 and name separate tables.
    ''' </summary>
    Friend Const TABLE_COMMON_DATA As String = "COMMON_DATA"
    Friend Const TABLE_COMMON_DATA1 As String = "COMMON_DATA1"
    Friend Const TABLE_SCHEDULE_DATA As String = "SCHEDULE_DATA"
    Friend Const TABLE_SCHEDULE_GRD_MAS As String = "SCHEDULE_GRD_MAS"
    Friend Const TABLE_SCHEDULE_MAS As String = "SCHEDULE_MAS"
    Friend Const vMasterSV As String = ""
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property vMsgCaption As String
        Get
            ' Same value as MSG_TITLE; both read M_APP_NAME on each access.
            Return M_APP_NAME
        End Get
    End Property
    ''' <summary>
    ''' The SCHEDULE_DATA column names are written out as the values the columns carry.
    ''' </summary>
    Friend Const COL_SCHEDULE_DATA_ID As String = "ID"
    Friend Const COL_SCHEDULE_DATA_Agreement_Details As String = "Agreement_Details"
    Friend Const COL_SCHEDULE_DATA_Debenture_Details As String = "Debenture_Details"
    Friend Const COL_SCHEDULE_DATA_Debenture_No As String = "Debenture_No"
    Friend Const COL_SCHEDULE_DATA_Debenture_Amount As String = "Debenture_Amount"
End Class
