Imports NORROTIA
Imports System.Drawing.Text
Imports W23ACBLL
Imports W23ACEntity
Imports System.Data.SqlTypes
Imports WebControlCS.UtilHelper
Imports itextsharp
Imports iTextSharp.text
Namespace Global.A
''' <summary>
''' Application-wide state. Because this is a Module, every member is shared across the whole
''' program, so a form that changes a value changes it for all other forms.
''' </summary>
Module GlobalModule
    Public GlbUserName As String = "RAVI PRAKASH MEHTA"
    Public GlbTheme As FormResizer.ThemeType = FormResizer.ThemeType.Office  'NEW COLOUR ONLY WORKS ON FORMS WITH FORM RESIZER
    Public GlbScreenWidth As Integer = 1600
    Public GlbScreenHeight As Integer = 826
    Public GlbOpenFormCount As Integer = 0
    Public IsForm02Open As Boolean = False 'TRUE IF FORM02 open FALSE IF FORM55 open
    Public GlbIsLoading As Boolean = False
    Private mYear As Integer
    Private mIsPreviewingFormSet As Boolean
    Private mIsSirnDec As Boolean
    ''' <summary>
    ''' These eight general flags all start true, while GlbFlag9 starts false.
    ''' </summary>
    Public GlbFlag1 As Boolean = True
    Public GlbFlag2 As Boolean = True
    Public GlbFlag3 As Boolean = True
    Public GlbFlag4 As Boolean = True
    Public GlbFlag5 As Boolean = True
    Public GlbFlag6 As Boolean = True
    Public GlbFlag7 As Boolean = True
    Public GlbFlag8 As Boolean = True
    Public GlbFlagText1 As String
    Public GlbFlagText2 As String
    Public GlbFlag9 As Boolean = False
    Public GlbSelectedValue As String
    Public GlbSelectedText As String
    ' Global Resolution Datatable created in module to avoid datatable
    Public ResolutionTable As DataTable
    ''' <summary>
    ''' The resolution tables, the CSV tables and SelectedResolutionIds all start as Nothing and
    ''' have to be assigned before use.
    ''' </summary>
    Public ResolutionTable2 As DataTable
    Public ResolutionTable3 As DataTable
    'creation from comma sepearted string
    Public CsvTable1 As DataTable
    Public CsvTable2 As DataTable

    'Dictionary created to hold the selected Resolution Id values
    'from form223
    Public SelectedResolutionIds As Dictionary(Of String, String)
    Public GlbResolutionText As String
    ''' <summary>
    ''' Read by clsPrintMBP1 to scope the form query to the current company: the company worked on.
    ''' </summary>
    Public ReadOnly Property GlbCompanyId As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property

    Public GlbSelectedIndex As Integer
    ''' <summary>
    ''' Form references held here start as Nothing. Each is a single shared slot, so assigning a new
    ''' form replaces any earlier reference.
    ''' </summary>
    Public AdminPwdForm As frm_AdminPwd
    Public OpenDialogForm As frm_OpenDialog
    Public CertListForm As frm_CertList
    Public IsAdminLoggedIn As Boolean = False 'False on Form Load, If Admin is Login Whilst Working in the Form.
    Public GlbText1 As String
    Public GlbText2 As String
    Public GlbSetting1 As Integer = 4
    Public GlbSetting2 As Integer = 3
    Public GlbFormPrefix As String = "f"
    Public GlbFormName As String = "Form_n"
    Public ResolMasterForm As frm_ResolMaster
    Public GlbTotal1 As Long
    Public GlbAmount As Double
    Public GlbTotal2 As Long
    Public GlbString1 As String
    Public GlbString2 As String
    Public GlbString3 As String
    Public GlbString4 As String

    ''' <summary>
    ''' Every assignment calls MiscViewHelper.RefreshYear, even when the value is unchanged, so each
    ''' set triggers a refresh.
    ''' </summary>
    Public Property GlbYear() As Integer
        Get
            Return mYear
        End Get
        Set(ByVal vfYear As Integer)
            mYear = vfYear

            ' The field is stored before the refresh call, so the refresh already sees the new
            ' year.
            MiscViewHelper.RefreshYear()
        End Set
    End Property

    ''' <summary>
    ''' Follows the same pattern: it stores the value, then calls MiscViewHelper.RefreshSirnDec on
    ''' every set.
    ''' </summary>
    Public Property IsSirnDec() As Boolean
        Get
            Return mIsSirnDec
        End Get
        Set(ByVal vfIsSirnDec As Boolean)
            mIsSirnDec = vfIsSirnDec

            MiscViewHelper.RefreshSirnDec()
        End Set
    End Property

    Public Property IsPreviewingFormSet() As Boolean
        Get
            Return mIsPreviewingFormSet
        End Get
        Set(ByVal vfPreviewingFormSet As Boolean)
            mIsPreviewingFormSet = vfPreviewingFormSet
            ' The refresh runs after the field is stored, so anything reading IsPreviewingFormSet
            ' during the refresh sees the new value.
            MiscViewHelper.RefreshPreviewing()
        End Set
    End Property
    '********************************************************
    '*********************DIGITAL SIGNATURE PWD***************
    '********************************************************
    Private mDigiSignPwd As String

    ''' <summary>
    ''' Holds the signing password in memory for the session. Nothing is checked on set, and it is
    ''' Nothing until assigned.
    ''' </summary>
    Public Property DigiSignPwd() As String
        Get
            Return mDigiSignPwd
        End Get
        Set(ByVal vfPwdIs As String)
            mDigiSignPwd = vfPwdIs
        End Set
    End Property
    Private mFaceVal As Integer

    ''' <summary>
    ''' Plain storage with no validation; FaceVal and DenomVal both start at 0.
    ''' </summary>
    Public Property FaceVal() As Integer
        Get
            Return mFaceVal
        End Get
        Set(ByVal vfFaceVal As Integer)
            mFaceVal = vfFaceVal
        End Set
    End Property
    Private mDenomVal As Integer

    Public Property DenomVal() As Integer
        Get
            Return mDenomVal
        End Get
        Set(ByVal vfDenomVal As Integer)
            mDenomVal = vfDenomVal
        End Set
    End Property
    '*************************************************************************
    '*******************GLOBAL CERTIFICATE ATTACHED FILES*********************
    '*************************************************************************
    Private mAcnCertPdfBorPath As String

    ''' <summary>
    ''' These path properties start as Nothing rather than an empty string until assigned, so a
    ''' caller using one as a path has to check for Nothing first.
    ''' </summary>
    Public Property AcnCertPdfBorPath() As String
        Get
            Return mAcnCertPdfBorPath
        End Get
        Set(ByVal vfPath As String)
            mAcnCertPdfBorPath = vfPath
        End Set
    End Property

    Private mAuditCertPdfBorPath As String

    Public Property AuditCertPdfBorPath() As String
        Get
            Return mAuditCertPdfBorPath
        End Get
        Set(ByVal vfPath As String)
            mAuditCertPdfBorPath = vfPath
        End Set
    End Property

    Private mAcnCertDocBorPath As String

    Public Property AcnCertDocBorPath() As String
        Get
            Return mAcnCertDocBorPath
        End Get
        Set(ByVal vfPath As String)
            mAcnCertDocBorPath = vfPath
        End Set
    End Property

    ' The caption of the share and deposit screens, and the company and year they work on.
    Public ReadOnly Property ERR_TITLE As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public ReadOnly Property AppTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public ReadOnly Property Conn As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property

    Public ReadOnly Property ConnectionString As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property

    Public Function GetRegisterId() As Integer
        Return A.dy.GetFyear()
    End Function
End Module
End Namespace
