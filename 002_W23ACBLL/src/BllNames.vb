' Captions and names that the business classes show or read and no file held: the captions of
' their error boxes and the names of the tables the data layer hands back. The numbered captions
' (i1, msg5, ...) and the message lookups by number (ResourceHandler.e.Element, A.ResStr,
' GetMessageDescription, IndicativeMessages.Getmessage) hand out hidden texts: plain stand-ins
' that give "".
Namespace BllNames

''' <summary>
''' Every type in this file is Friend, so only code in the same assembly can read these names.
''' Several captions share one text: cCannotDelete and cnsDelete are both "Delete", and
''' cCannotInsert, cnsInsert and webConstants.err_Insert are all "Insert".
''' </summary>
Friend Module BllCaptions
    Public Const CONST_DATAGET As String = "CONST DATAGET"
    Public Const C_EXIST_RECORD As String = "EXIST RECORD"
    Public Const C_MSG_DELETE_ITEM As String = "DELETE ITEM"
    Public Const C_MSG_ERR_NEW As String = "ERR NEW"
    Public Const C_MSG_GET_ACCOUNT As String = "GET ACCOUNT"
    Public Const C_MSG_GET_BUDGET As String = "GET BUDGET"
    Public Const C_MSG_GET_LAST_TIME_EXPENCE As String = "GET LAST TIME EXPENCE"
    Public Const ConstTitleAddMsg As String = "Title Add Msg"
    Public Const ConstTitleEdtMsg As String = "Title Edt Msg"
    Public Const ERRMSG_COMMON As String = "COMMON"
    Public Const ERRMSG_DAL_CIN_EXIST As String = "CIN EXIST"
    Public Const ERRMSG_DAL_DATAACCESS_FAILED As String = "DATAACCESS FAILED"
    ''' <summary>
    ''' The ERRMSG_DAL_ captions name data-layer failures by kind: data access, date limit,
    ''' duplicate id, missing record, no return value and failed rollback.
    ''' </summary>
    Public Const ERRMSG_DAL_DATEXCEED_FAILED As String = "DATEXCEED FAILED"
    Public Const ERRMSG_DAL_DUPLICATEID_RECORDFOUND As String = "DUPLICATEID RECORDFOUND"
    Public Const ERRMSG_DAL_RECORD_NOTFOUND As String = "RECORD NOTFOUND"
    Public Const ERRMSG_DAL_RETNOVALUE_FAILED As String = "RETNOVALUE FAILED"
    Public Const ERRMSG_DAL_ROLLBACKTRANS_FAILED As String = "ROLLBACKTRANS FAILED"
    Public Const ERRMSG_REF_DEL As String = "REF DEL"
    Public Const cCannotDelete As String = "Delete"
    Public Const cCannotGetData As String = "Get Data"
    Public Const cCannotInsert As String = "Insert"
    ''' <summary>
    ''' cnsDatafetch and cnsDatafetchSP differ only by the trailing SP, which is what tells the two
    ''' captions apart.
    ''' </summary>
    Public Const cnsDatafetch As String = "Datafetch"
    Public Const cnsDatafetchSP As String = "Datafetch SP"
    Public Const cnsDelete As String = "Delete"
    Public Const cnsExistsCheck As String = "Exists Check"
    Public Const cnsGetDatalist As String = "Get Datalist"
    Public Const cnsInsert As String = "Insert"
    Public Const constMessageDeleteFailed As String = "Message Delete Failed"
    Public Const constMessageInsertFailed As String = "Message Insert Failed"
    Public Const constMessageSearchFailed As String = "Message Search Failed"
    Public Const dbExist As String = "Db Exist"
    Public Const err_CheckAssesseeExist As String = "Check Assessee Exist"
    Public Const err_CheckCompanyExist As String = "Check Company Exist"
    Public Const err_CheckOrgDatabaseExist As String = "Check Org Database Exist"
    Public Const err_GetDataCompanyDetails As String = "Get Data Company Details"
    Public Const err_GetDataCompanyLogin As String = "Get Data Company Login"
    ''' <summary>
    ''' Like every Const here, these numbered captions are substituted where they are used at
    ''' compile time, so changing one means recompiling its callers.
    ''' </summary>
    Public Const i1 As String = ""
    Public Const i16 As String = ""
    Public Const i17 As String = ""
    Public Const i29 As String = ""
    Public Const i33 As String = ""
    Public Const i36 As String = ""
    Public Const i38 As String = ""
    Public Const i40 As String = ""
    Public Const i50 As String = ""
    Public Const i52 As String = ""
    Public Const i68 As String = ""
    Public Const i69 As String = ""
    Public Const i74 As String = ""
    Public Const i93 As String = ""
    Public Const msg1 As String = ""
    Public Const msg10 As String = ""
    Public Const msg13 As String = ""
    Public Const msg141 As String = ""
    Public Const msg21 As String = ""
    Public Const msg34 As String = ""
    Public Const msg37 As String = ""
    Public Const msg38 As String = ""
    Public Const msg40 As String = ""
    Public Const msg5 As String = ""
    Public Const msg7 As String = ""
    Public Const msg9 As String = ""
    Public Const CURRENT_RECORD As Integer = 0
    ' Return codes, 0 for success. SubsidiaryComp_BLL.CINExistCheck (a Boolean) answers SUCCESS, False,
    ' once it has set the message for a CIN another row holds, so Insert stops; FAILURE lets it go on.
    Public Const ERRMSG_SUCCESS As Integer = 0
    ''' <summary>
    ''' The return codes and the msg_ numbers overlap: ERRMSG_FAILURE and msg_Err_SaveData are both
    ''' 1, so a bare 1 does not say which set it came from.
    ''' </summary>
    Public Const ERRMSG_FAILURE As Integer = 1
    ''' <summary>
    ''' msg_Err_SaveData, msg_err_GetData and msg_err_DeleteData are the only numbers appMsg turns
    ''' into text.
    ''' </summary>
    Public Const msg_Err_SaveData As Integer = 1
    Public Const msg_err_GetData As Integer = 2
    Public Const msg_err_DeleteData As Integer = 3

    ' The caption for one of the msg_ numbers above.
    Public Function appMsg(ByVal MsgNo As Integer) As String
        ' For example, appMsg(2) matches msg_err_GetData and returns "Error while reading data".
        Select Case MsgNo
            Case msg_Err_SaveData : Return "Error while saving data"
            Case msg_err_GetData : Return "Error while reading data"
            Case msg_err_DeleteData : Return "Error while deleting data"
        End Select
        ' Reached for any MsgNo not listed above, including 0 and 4.
        Return ""
    End Function

    ''' <summary>
    ''' Code is never read, so only Operation changes the result. FormatDbExptnMsg(5, "Insert")
    ''' gives "Database error in Insert", and an omitted Operation gives "Database error".
    ''' </summary>
    Public Function FormatDbExptnMsg(Optional ByVal Code As Integer = 0, Optional ByVal Operation As String = "") As String
        ' VB string comparison treats Nothing as equal to "", so a Nothing Operation also gets the
        ' plain text.
        If Operation = "" Then Return "Database error"
        Return "Database error in " & Operation
    End Function

    ''' <summary>
    ''' Same text as appMsg(msg_err_GetData) and C_MSG.SetRemoteValues. Changing one of them leaves
    ''' the others as they are.
    ''' </summary>
    Public Function FormatDataReadExMsg() As String
        Return "Error while reading data"
    End Function

    Public Function GetMessageDescription(ByVal MsgNo As Integer) As String
        Return ""
    End Function
End Module

Friend NotInheritable Class IndicativeMessages
    ''' <summary>
    ''' Takes a message number as MsgNo but never reads it.
    ''' </summary>
    Public Shared Function Getmessage(ByVal MsgNo As Integer) As String
        Return ""
    End Function
End Class

Friend NotInheritable Class ResourceHandler
    ''' <summary>
    ''' Nested inside ResourceHandler, so callers reach it as ResourceHandler.e.Element(n).
    ''' </summary>
    Friend NotInheritable Class e
        Public Shared Function Element(ByVal n As Integer) As String
            Return ""
        End Function
    End Class
End Class

Friend NotInheritable Class A
    ''' <summary>
    ''' ResStr likewise ignores n, so callers get the same result for any number.
    ''' </summary>
    Public Shared Function ResStr(ByVal n As Integer) As String
        Return ""
    End Function
End Class

''' <summary>
''' Holds the fixed text "Error", the same as C_MSG.Messg_Default.
''' </summary>
Friend NotInheritable Class CapitalDir
    Public Const ConstErrLogAddress As String = "Error"
End Class

''' <summary>
''' C_MSG texts are full phrases, unlike the word-split captions in Messages. SetRemoteValues
''' repeats the text of FormatDataReadExMsg.
''' </summary>
Friend NotInheritable Class C_MSG
    Public Const DeleteMessage As String = "Error while deleting"
    Public Const IncMessage As String = "Error in form INC"
    Public Const InserMessage As String = "Error while inserting"
    Public Const Messg_Default As String = "Error"
    Public Const SaveMessage As String = "Error while saving"
    Public Const SetRemoteValues As String = "Error while reading data"
End Class

''' <summary>
''' Most captions here repeat their own constant name split into words; for example,
''' Word_GetTemplate gives "Word Get Template".
''' </summary>
Friend NotInheritable Class Messages
    Public Const ErrorBll_GetData As String = "Error Get Data"
    Public Const ErrorBll_GetDataResult As String = "Error Get Data Result"
    Public Const ErrorBll_Save As String = "Error Save"
    Public Const MessagePopupHead As String = "Message Popup Head"
    Public Const Word_CheckResolutionMasInUse As String = "Word Check Resolution Mas In Use"
    Public Const Word_CheckResolutionMasterInUse As String = "Word Check Resolution Master In Use"
    Public Const Word_CheckResolutionTypeInUse As String = "Word Check Resolution Type In Use"
    Public Const Word_DeleteResolutionType As String = "Word Delete Resolution Type"
    Public Const Word_DeleteTemplate As String = "Word Delete Template"
    Public Const Word_GetDataFormatSetting As String = "Word Get Data Format Setting"
    Public Const Word_GetDesigner As String = "Word Get Designer"
    Public Const Word_GetNodeTagData As String = "Word Get Node Tag Data"
    Public Const Word_GetResolutionMasById As String = "Word Get Resolution Mas By Id"
    Public Const Word_GetResolutionMasterlist As String = "Word Get Resolution Masterlist"
    Public Const Word_GetResolutionTypeMas As String = "Word Get Resolution Type Mas"
    Public Const Word_GetTemplate As String = "Word Get Template"
    Public Const Word_GetTemplateBoardMeeting As String = "Word Get Template Board Meeting"
    Public Const Word_GetTemplateMasterData As String = "Word Get Template Master Data"
    Public Const Word_GetTemplateMasterlist As String = "Word Get Template Masterlist"
    Public Const Word_InsertDesigner As String = "Word Insert Designer"
    Public Const Word_InsertFormatSetting As String = "Word Insert Format Setting"
    Public Const Word_InsertNodeTagData As String = "Word Insert Node Tag Data"
    Public Const Word_InsertNodeTagDataComp As String = "Word Insert Node Tag Data Comp"
    Public Const Word_InsertResolutionMaster As String = "Word Insert Resolution Master"
    Public Const Word_InsertResolutionTypeMaster As String = "Word Insert Resolution Type Master"
    Public Const Word_InsertTemplate As String = "Word Insert Template"
    Public Const Word_InsertTemplateNode As String = "Word Insert Template Node"
    Public Const Word_InsertTemplateWithNode As String = "Word Insert Template With Node"
End Class

''' <summary>
''' Mixes captions, one Integer year value and table names. error_GetData repeats the text "Error
''' Get Data" of Messages.ErrorBll_GetData.
''' </summary>
Friend NotInheritable Class webConstants
    Public Const OldFyear As Integer = 2014
    Public Const err_AlreadyExists As String = "Already Exists"
    Public Const err_GetDataXmlStructure_Form23AC As String = "Get Data Xml Structure Form23AC"
    Public Const err_GetGlobalData As String = "Get Global Data"
    Public Const err_GetNoOfSubComp As String = "Get No Of Sub Comp"
    Public Const err_GetRegistrationInformation As String = "Get Registration Information"
    Public Const err_GetTotalNoOfCompGet As String = "Get Total No Of Comp Get"
    Public Const err_Insert As String = "Insert"
    Public Const err_InsertRegistrationInfo As String = "Insert Registration Info"
    Public Const err_Update As String = "Update"
    Public Const error_GetData As String = "Error Get Data"
    Public Const msgGetdata As String = "Getdata"
    ''' <summary>
    ''' Holds the same table name as DatabaseSetup.CompID and DDO_REG_NO, kept separately here.
    ''' </summary>
    Public Const tbl_CompanyMaster As String = "CompanyMaster"
    ''' <summary>
    ''' XMLAOC1A, XMLAOC1B and XMLAOC1C each come with a partner ending in New, while the other XML
    ''' tables have a single name.
    ''' </summary>
    Public Const tbl_XMLAOC1A As String = "XMLAOC1A"
    Public Const tbl_XMLAOC1ANew As String = "XMLAOC1ANew"
    Public Const tbl_XMLAOC1B As String = "XMLAOC1B"
    Public Const tbl_XMLAOC1BNew As String = "XMLAOC1BNew"
    Public Const tbl_XMLAOC1C As String = "XMLAOC1C"
    Public Const tbl_XMLAOC1CNew As String = "XMLAOC1CNew"
    Public Const tbl_XMLAOC1D2New As String = "XMLAOC1D2New"
    Public Const tbl_XMLAOC1New As String = "XMLAOC1New"
    Public Const tbl_XMLAOC4 As String = "XMLAOC4"
    Public Const tbl_XMLBOD As String = "XMLBOD"
    Public Const tbl_XMLFORM23AC As String = "XMLFORM23AC"
    Public Const tbl_XMLKMP As String = "XMLKMP"
    Public Const tbl_XMLMGT7 As String = "XMLMGT7"
    Public Const tbl_XMLPDF_ShareBreakUp As String = "XMLPDF_ShareBreakUp"
    Public Const tbl_viewCorpOffAdd As String = "viewCorpOffAdd"
    Public Const tbl_viewRegOffAdd As String = "viewRegOffAdd"
End Class

End Namespace
