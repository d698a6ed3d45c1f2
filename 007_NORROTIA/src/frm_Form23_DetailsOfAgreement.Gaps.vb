' Members that the pieces of frm_Form23_DetailsOfAgreement use and no piece declares, written from their callers.
' Controls the code reads but the designer lacks are created with the form (As New) and not placed on it.
Partial Class frm_Form23_DetailsOfAgreement
    Private CommonTitle As Object
    Friend NotInheritable Class ConstMessages
        Public Shared PLEASE_ENTER_PURPOSE_OF_AGREEMNT As Object
        Public Shared PLEASE_ENTER_OTHER_DETAILS As Object
        Public Shared PLEASE_ENTER_PARTICULARS_OF_AGREEMNT As Object
        Public Shared PLEASE_SELECT_AUTHORITY_ADOPTING_AGREEMENT_TYPE As Object
        Public Shared PLEASE_ENTER_DATE_OF_AGREEMNT As Object
    End Class
    Private frmForm23 As Object
End Class
