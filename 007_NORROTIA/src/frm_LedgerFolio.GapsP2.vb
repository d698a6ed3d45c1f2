' Members that frm_LedgerFolio uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False). The share-class list's
' table, its name and key columns and its key filter (AuthTable .. AuthCapitSelectQuery) are the names
' AuthCapital_BLL.GetDataList returns.
Partial Public Class frm_LedgerFolio
    Private Const AllotTable As String = ""
    Private Const AuthCapitalMasIdQuery As String = ""
    Private Const ShareQtyFieldName As String = ""
    Private Const IntegerType As String = ""
    Private Const CancelMode As Integer = 6
    Private Const NewMode As Integer = 2
    Private Const TransferTableName As String = ""
    Private Const TransferAuthCapitalQuery As String = ""
    Private Const TransferCertificQuery As String = ""
    Private Const TransferApplicantQuery As String = ""
    Private Const SLFdetailsTableName As String = ""
    Private Const SLFSortOrder As String = ""
    Private Const SLFAllSortOrder As String = ""
    Private Const ApplicantMasterIdFieldName As String = ""
    Private Const SLFCertificatIDFieldName As String = ""
    Private Const IsTransferFieldName As String = ""
    Private Const GvColNo1 As Integer = 0
    Private Const TransferApplicantFieldName As String = ""
    Private Const UnderScore As String = ""
    Private Const SltAllotmend As String = ""
    Private Const GvColNo2 As Integer = 1
    Private Const TransferAmtPerShareField As String = ""
    Private Const DoubleType As String = ""
    Private Const GvColNo4 As Integer = 3
    Private Const LegerfoliosharequantityFieldName As String = ""
    Private Const StringType As String = ""
    Private Const GvColNo5 As Integer = 4
    Private Const DistinctiveNoFieldName As String = ""
    Private Const IdFieldName As String = "Id"
    Private Const GvColNo8 As Integer = 7
    Private Const TransferCertificIdFieldName As String = ""
    Private Const ShareAllotmentIDFieldName As String = ""
    Private Const SLFlfAmtperShField As String = ""
    Private Const FolioNoFieldName As String = ""
    Private Const ApplicantSelectQuery As String = ""
    Private Const Table_ApplicantMas As String = ""
    Private Const ApplicantIdQuery As String = ""
    Private Const CompanyApplicantName As String = ""
    Private Const ApplicantUniqueNoQuery As String = ""
    Private Const QuoteChar As String = ""
    Private Const ApplicantNameQuery As String = ""
    Private Const Table_ApplicantShare As String = ""
    Private Const ApplicantShareIdQuery As String = ""
    Private Const CompanyApplicantUniquenumber As String = ""
    Private Const CertificateModuleName As String = ""
    Private Const SaveAsTitle As String = ""
    Private Const WordFormatQuery As String = ""
    Private Const CertificateWordFileName As String = ""
    Private Const PdfFormatQuery As String = ""
    Private Const CertificatePdfFileName As String = ""
    Private Const PdfExtension As String = ""
    Private Const TempPdfFolder As String = ""
    Private Const FileNameSeparator As String = ""
    Private Const Shartrsnfermodulename2 As Integer = 0
    Private Const prtnamefalse As String = ""
    Private Const MsgBxCaptn As String = ""
    Private Const TransferFileName As String = ""
    ' The page modes LoadingFrmDb selects on (PageOpenMode is an Integer): distinct values.
    Private Const AddMode As Integer = 1
    Private Const Delete_SharePreExistsDetails As String = ""
    Private Const DeleteRecordQuery As String = ""
    Private Const SelectText As String = ""
    Private Const AuthTable As String = "WEBTB_Issued_Capital_Master"
    Private Const CategoryOfShareFieldName As String = "shrclassname"
    Private Const EditMode As Integer = 3
    Private Const ViewMode As Integer = 4
    Private Const DeleteMode As Integer = 5
    Private Const AuthCapitSelectQuery As String = "Id="
    Private Const AuthCapitFlagQuery As String = ""
    Private Const AuthcapilmasFieldName As String = ""
    Private Const AllotSortOrder As String = ""
    Private Const AllotAuthSelectQuery As String = ""
    Private Const CertificTypeFieldName As String = ""
    Private Const NoOfCertificFieldName As String = ""
    Private Const SharePerCertificFieldName As String = ""
    Private Const RemainingShareFieldName As String = ""
    Private Const DateOfAllotmentFieldName As String = ""
    Private Const FolioSettingNotFoundMsg As String = ""
    Private Const AmtPayableFieldName As String = ""
    Private Const AmtpaidFieldName As String = ""
    Private Const AmtDueFieldName As String = ""
    Private Const ShareSettingTable As String = ""
    Private Const DistinctiveNoFromFieldName As String = ""
    Private Const CertificNoFromFieldName As String = ""
    Private Const FolioNoFromFieldName As String = ""
    Private Const AuthCapitalIdQuery As String = ""
    Private Const NoOfSharesFieldName As String = ""
    Private Const NominalValueFieldName As String = ""
    Private Const IncDecdetTable As String = ""
    Private Const IncDecFieldName As String = ""
    Private Const IncDecQtyFieldName As String = ""
    Private Const subt As String = ""

    ' The company whose registers are read (the BLL lists take the company id): namespace A's
    ' current company (joined).
    Private NotInheritable Class objGUserList
        Friend Shared ReadOnly Property CompanyFinYearID As Integer
            Get
                Return Global.A.dy.vvs
            End Get
        End Property
    End Class
End Class
