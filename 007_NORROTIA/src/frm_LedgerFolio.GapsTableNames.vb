' Members that frm_LedgerFolio uses and no piece declares, written from their callers.
' The table, column and filter names are the ones the data layer returns: the share classes
' (AuthCapital_BLL.GetDataList), the allotments (ShareAllotment_MBP1_BLL.GetDataList, the view AuthCapLst),
' the folio settings, the ledger folios (GetDataListsplist as "tbl"), the applicants (ApplicantMaster) and
' their applications' amounts (ShareApplicationMaster); the certificate template (Report) and its save dialog.
' Names still "" belong to the transfer steps.
Partial Public Class frm_LedgerFolio
    Private Const AllotTable As String = "SharecaptlList_ShareAllotment"
    ''' <summary>
    ''' A filter prefix: the id is appended unquoted, for example "AuthcapialMasterId=" &amp; 7
    ''' gives "AuthcapialMasterId=7" for DataTable.Select.
    ''' </summary>
    Private Const AuthCapitalMasIdQuery As String = "AuthcapialMasterId="
    Private Const ShareQtyFieldName As String = "ShareAllotted"
    Private Const IntegerType As String = "Integer"
    ''' <summary>
    ''' The page modes run from AddMode 1 to CancelMode 6 with no two equal, so a Select on
    ''' PageOpenMode reaches exactly one branch.
    ''' </summary>
    Private Const CancelMode As Integer = 6
    Private Const NewMode As Integer = 2
    Private Const TransferTableName As String = ""
    Private Const TransferAuthCapitalQuery As String = ""
    Private Const TransferCertificQuery As String = ""
    Private Const TransferApplicantQuery As String = ""
    Private Const SLFdetailsTableName As String = "tbl"
    Private Const SLFSortOrder As String = "Id"
    Private Const SLFAllSortOrder As String = "Id"
    Private Const ApplicantMasterIdFieldName As String = "ApplicantMasterId"
    Private Const SLFCertificatIDFieldName As String = "CertificNo"
    Private Const IsTransferFieldName As String = "IsTransfer"
    ''' <summary>
    ''' GvColNo1 to GvColNo8 are zero-based grid positions 0 to 7; moving a column in the designer
    ''' means changing these numbers.
    ''' </summary>
    Private Const GvColNo1 As Integer = 0
    Private Const TransferApplicantFieldName As String = ""
    Private Const UnderScore As String = "_"
    Private Const SltAllotmend As String = ""
    Private Const GvColNo2 As Integer = 1
    Private Const TransferAmtPerShareField As String = ""
    Private Const DoubleType As String = "Double"
    Private Const GvColNo4 As Integer = 3
    Private Const LegerfoliosharequantityFieldName As String = "NoofShareInCertific"
    Private Const StringType As String = ""
    Private Const GvColNo5 As Integer = 4
    Private Const DistinctiveNoFieldName As String = "DistinctiveNo"
    Private Const IdFieldName As String = "Id"
    Private Const GvColNo8 As Integer = 7
    Private Const TransferCertificIdFieldName As String = ""
    Private Const ShareAllotmentIDFieldName As String = "ShareAllotmentId"
    Private Const SLFlfAmtperShField As String = "AmtPerShare"
    Private Const FolioNoFieldName As String = "FolioNo"
    ''' <summary>
    ''' ApplicantSelectQuery and ApplicantShareIdQuery hold the same prefix, one for the applicants
    ''' table and one for their applications.
    ''' </summary>
    Private Const ApplicantSelectQuery As String = "ApplicantMasterId="
    Private Const Table_ApplicantMas As String = "ApplicantMaster"
    Private Const ApplicantIdQuery As String = "Id="
    Private Const CompanyApplicantName As String = "FirstApplicantName"
    ''' <summary>
    ''' Placed between two quoted values: ApplicantNameQuery &amp; name &amp; ApplicantUniqueNoQuery
    ''' &amp; number &amp; QuoteChar gives FirstApplicantName='name' AND UniqueIdentNo='number'.
    ''' </summary>
    Private Const ApplicantUniqueNoQuery As String = "' AND UniqueIdentNo='"
    Private Const QuoteChar As String = "'"
    Private Const ApplicantNameQuery As String = "FirstApplicantName='"
    Private Const Table_ApplicantShare As String = "ShareApplicationMaster"
    Private Const ApplicantShareIdQuery As String = "ApplicantMasterId="
    Private Const CompanyApplicantUniquenumber As String = "UniqueIdentNo"
    Private Const CertificateModuleName As String = "ShareCertificate.rtf"
    Private Const SaveAsTitle As String = "Save As"
    ''' <summary>
    ''' The filters use the SaveFileDialog form "description|pattern".
    ''' </summary>
    Private Const WordFormatQuery As String = "Word Files (*.rtf)|*.rtf"
    ''' <summary>
    ''' Appended to a name: "F001" &amp; CertificateWordFileName gives "F001_Certificate.rtf".
    ''' </summary>
    Private Const CertificateWordFileName As String = "_Certificate.rtf"
    Private Const PdfFormatQuery As String = "PDF Files (*.pdf)|*.pdf"
    Private Const CertificatePdfFileName As String = "_Certificate.pdf"
    Private Const PdfExtension As String = ".pdf"
    ''' <summary>
    ''' The folder name has a backslash at both ends, so it joins a base folder to a file name with
    ''' no further separator.
    ''' </summary>
    Private Const TempPdfFolder As String = "\reportexport\"
    Private Const FileNameSeparator As String = "_"
    Private Const Shartrsnfermodulename2 As Integer = 0
    Private Const prtnamefalse As String = ""
    Private Const MsgBxCaptn As String = ""
    Private Const TransferFileName As String = ""
    ' The page modes LoadingFrmDb selects on (PageOpenMode is an Integer): distinct values.
    Private Const AddMode As Integer = 1
    Private Const Delete_SharePreExistsDetails As String = ""
    Private Const DeleteRecordQuery As String = ""
    ''' <summary>
    ''' The text of a combo's first entry, standing for no choice.
    ''' </summary>
    Private Const SelectText As String = "---Select---"
    ''' <summary>
    ''' The same table and class-name column that frm_PaidUpShareCapital reads from
    ''' AuthCapital_BLL.GetDataList.
    ''' </summary>
    Private Const AuthTable As String = "WEBTB_Issued_Capital_Master"
    Private Const CategoryOfShareFieldName As String = "shrclassname"
    Private Const EditMode As Integer = 3
    Private Const ViewMode As Integer = 4
    Private Const DeleteMode As Integer = 5
    Private Const AuthCapitSelectQuery As String = "Id="
    Private Const AuthCapitFlagQuery As String = ""
    Private Const AuthcapilmasFieldName As String = "AuthcapialMasterId="
    Private Const AllotSortOrder As String = "Id"
    Private Const AllotAuthSelectQuery As String = "AuthcapialMasterId="
    Private Const CertificTypeFieldName As String = "CertificType"
    Private Const NoOfCertificFieldName As String = "NoofCertific"
    Private Const SharePerCertificFieldName As String = "SharePerCertific"
    Private Const RemainingShareFieldName As String = "RemainingShare"
    Private Const DateOfAllotmentFieldName As String = "DateofAllotment"
    Private Const FolioSettingNotFoundMsg As String = "Folio, certificate and distinctive number settings not found for this class of shares."
    Private Const AmtPayableFieldName As String = "SAppl_Amt_Pable"
    Private Const AmtpaidFieldName As String = "SAppl_Amt_Paid"
    Private Const AmtDueFieldName As String = "SAppl_Amt_Due"
    Private Const ShareSettingTable As String = "ShareFolioSetting"
    ''' <summary>
    ''' Columns of the ShareFolioSetting row for a share class; FolioSettingNotFoundMsg is the text
    ''' for a class that has no such row.
    ''' </summary>
    Private Const DistinctiveNoFromFieldName As String = "ShareDistinctNo"
    Private Const CertificNoFromFieldName As String = "ShareCertificNo"
    Private Const FolioNoFromFieldName As String = "ShareFolioNo"
    Private Const AuthCapitalIdQuery As String = "Id="
    Private Const NoOfSharesFieldName As String = "NoofShare"
    Private Const NominalValueFieldName As String = "Nomvaluepershr"
    Private Const IncDecdetTable As String = ""
    Private Const IncDecFieldName As String = ""
    Private Const IncDecQtyFieldName As String = ""
    Private Const subt As String = ""

    ' The company whose registers are read (the BLL lists take the company id): namespace A's
    ' current company (joined).
    Private NotInheritable Class objGUserList
        ''' <summary>
        ''' Evaluated on every read and not cached, so each list call takes the value as it stands
        ''' at that moment.
        ''' </summary>
        Friend Shared ReadOnly Property CompanyFinYearID As Integer
            Get
                Return Global.A.dy.vvs
            End Get
        End Property
    End Class
End Class
