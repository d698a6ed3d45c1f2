' Members that frm_Form23 uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False), except the names the
' generate step needs (its file names, the demo flag, the company, its two messages) and j1.
' Controls the code uses that no piece declares are made with the form (New), not placed on it.
Partial Public Class frm_Form23
    Private dstDesignation As Object
    Private iForm23ID As Object
    Private aarrDeletedIDs As ArrayList
    Private Const blnAuditorsReportid As Boolean = False
    Private Const MSG_GBL_TITLE As String = ""
    Private Const btnAuditorsReportAdd As String = ""
    Private Const btnAuditorsReportAddNew As String = ""
    ' The company the auditor list is read for (XMLData66_BLL.GetData takes it as Compid).
    Private ReadOnly Property GBL_FormNumber As Integer
        Get
            Return CompanyID
        End Get
    End Property
    Friend WithEvents necabcf9456f655b8133caeb0 As New CheckBox
    Friend WithEvents n2f0fd1e89b8de1d57292742e As New CheckBox
    Friend WithEvents n36a9e7f1c95b82ffb99743e0 As New CheckBox
    Friend WithEvents n83891d7fe85c33e52c8b4e58 As New CheckBox
    Friend WithEvents nc555eab45d08845ae9f10d45 As New TextBox
    Friend WithEvents n76041893ded822cad95e7825 As New TextBox
    Private Const FORM23_DATA As String = ""
    Private Const MxTxt30 As Integer = 0
    Private Const MxTxt31 As Integer = 0
    Private Const MxTxt20 As Integer = 0
    Private Const FR231007 As Integer = 0
    Private Const FR231009 As Integer = 0
    Private Const FR231010 As Integer = 0
    Private Const MxTxt32 As Integer = 0
    Private Const MxTxt22 As Integer = 0
    Private Const FR231013 As Integer = 0
    Private Const FR231013_1 As Integer = 0
    Private Const MxTxt1 As Integer = 0
    Private Const FR231015 As Integer = 0
    Private Const FR231016 As Integer = 0
    Private Const FR231017 As Integer = 0
    Private Const FR231018 As Integer = 0
    Private Const FR231019 As Integer = 0
    Private Const FR231020 As Integer = 0
    Private Const FR231021 As Integer = 0
    Private Const FR231022 As Integer = 0
    Private Const FR231023 As Integer = 0
    Private Const FR231026 As Integer = 0
    Private Const MePath As String = ""
    Private Const FORM23_PROPERTY As String = ""
    Private Const MxTxt19 As Integer = 0
    Private Const MxTxt21 As Integer = 0
    Private Const FORM23_TYPE As String = ""
    Private Const dblvar_CompanyNo As Integer = 0
    Private Const strFilePropertyDateFormat As String = "yyyyMMddHHmmss"
    Private Const strXMLExtension As String = ".xml"
    Private Const strMessageNoCOP As String = "No COP details are held for this filing. Enter them now? (No generates it without them.)"
    ' Only the XML is shown in the program's demo mode.
    Private ReadOnly Property IsPreviewOnly As Boolean
        Get
            Return gg_IsDemo
        End Get
    End Property
    Private Const MessageSaveFileTitle As String = "Save Form 23"
    Private Const strPdfFileDialogFilter As String = "PDF files (*.pdf)|*.pdf"
    Private Const strPdfFileName As String = "Form23_"
    ' The company worked on, in the file name offered.
    Private ReadOnly Property CompanyNo As String
        Get
            Return CStr(CompanyID)
        End Get
    End Property
    Private Const strXSD_PdfExtension As String = ".pdf"
    Private Const strFormTypeCode As String = ""
    Private Const strMessageNoDataInputForm As String = "Save the form before generating it."
    ' The template's own PDF version is kept.
    Private Const pdfVersion As Char = ChrW(0)
    Private Const strMessageReso_OneMemberDetailFound As String = ""
    Private Const strWhoCallThisform As String = ""
    Private Const strMessageRemoveEmployeeRecord As String = ""
    Private Const strMessageNoItemSelect As String = ""
    Private Const C_IndusTable As String = ""
    Private Const C_IndusTable_IndDesc As String = ""
    Private Const C_IndusTable_IndustryCodeCA As String = ""
    Private Const C_IndusTable_IndustryCode As String = ""
    Private NotInheritable Class Form23RegisterId
        Friend Const [VarRegId] As String = ""
    End Class
    Private NotInheritable Class enumTable
        Friend Const [Table] As Integer = 0
        Friend Const [Table1] As Integer = 0
        Friend Const [XmlStructureMas] As Integer = 0
    End Class
    Private NotInheritable Class i_Boolean
        Friend Const [t_CanInsertAgreementDetails] As Integer = 0
        Friend Const [t_CanInsertLiquidatorDetails] As Integer = 0
        Friend Const [t_CanInsertResoDetails] As Integer = 0
        Friend Const [t_CanUpdatePrincipalPlaceOfBusiness] As Integer = 0
        Friend Const [t_CanUpdateRegisteredOffice] As Integer = 0
    End Class
    Private NotInheritable Class enumField
        Friend Const [CaseKey] As Integer = 0
        Friend Const [DateOfDMS] As Integer = 0
        Friend Const [DateOfEGM] As Integer = 0
        Friend Const [DateOfResolution] As Integer = 0
        Friend Const [Key] As Integer = 0
        Friend Const [ProfileID] As Integer = 0
        Friend Const [ProposeDateOfMeeting] As Integer = 0
        Friend Const [RegisteredOfficeCity] As Integer = 0
        Friend Const [RegisteredOfficeCountry] As Integer = 0
        Friend Const [RegisteredOfficePoscode] As Integer = 0
        Friend Const [RegisteredOfficeState] As Integer = 0
        Friend Const [SectionNo] As Integer = 0
        Friend Const [Status] As Integer = 0
        Friend Const [Type] As Integer = 0
        Friend Const [TypeOfCourse] As Integer = 0
    End Class
    Private NotInheritable Class i_Double
        Friend Const [t_Int_ThresholdTurnover] As Integer = 0
    End Class
    Private NotInheritable Class enumTypeApp
        Friend Const [RESO] As Integer = 0
    End Class

    ' A value, or the default for a null.
    Private Function ConvertDBNull(ByVal value As Object, ByVal defaultValue As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function
    Friend WithEvents ctr_MasterCheck As New CheckBox
    Friend WithEvents ctr_MasterCheck2 As New CheckBox

    ' The null check the form calls through MainUtilHelper: WebControlCS.UtilHelper's (joined).
    Private NotInheritable Class MainUtilHelper
        Friend NotInheritable Class MainUtilHelper
            Friend Shared Function CheckNull(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
                Return WebControlCS.UtilHelper.CheckNull(value, defaultValue)
            End Function
            ' Stored text with its HTML character codes turned back into characters.
            Friend Shared Function ChangeHTMlCode(ByVal value As Object) As String
                Return System.Net.WebUtility.HtmlDecode(WebControlCS.UtilHelper.ToStr(value))
            End Function
        End Class
    End Class

    ' Texts by key: the save's notice (shown once the filing is saved), each check's message (the check
    ' turns to the page of the entry and focuses it), the kinds the resolution ("1") and agreement ("2")
    ' rows are saved under; the list values the extra checks look for (msgS18, msgS19) no file holds.
    Private Function j1(ByVal key As String) As String
        If key = "global.Notification.Save.Success" Then Return My.Resources.ChkSaveSuccess
        If key.EndsWith(".msgS18") OrElse key.EndsWith(".msgS19") Then Return ""
        If key.Contains(".msgS") Then Return My.Resources.FillNullElement
        Return key
    End Function
End Class
