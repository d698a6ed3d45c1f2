''' <summary>
''' The statement-of-accounts validation records (approval by the board meeting, the MCA, the audit
''' committee and the CEO) that the AOC-4 tagging screen fills with the tagged figures. No table
''' holds these records and nothing reads them back, so the update keeps nothing.
''' </summary>
Namespace Global.W23ACBLL.XBRL.StatementofAccountsValidation

    ''' <summary>The figures of one validation record, as text.</summary>
    Public Class StatementofAccountsValidation_Data
        Public Property StmtofProfitnLoss_CYR As String = ""
        Public Property StmtofProfitnLoss_PYR As String = ""
        Public Property AmtTransferredFromDebtRedmptnRsv As String = ""
        Public Property BalanceOfPnlAcCurrent As String = ""
        Public Property BalanceOfPnlAcPrevious As String = ""
        Public Property CashAndCashEquivalntsAtEndOfYear As String = ""
        Public Property TotalEquityAndLiabilities As String = ""
    End Class

    Public MustInherit Class StatementofAccountsValidation_BLL
        Public Data_soav As New StatementofAccountsValidation_Data

        ''' <summary>No table holds the validation figures; nothing is stored.</summary>
        Public Sub UpdatestmtofAccountsValidation()
        End Sub
    End Class

    Public Class StatementofAccountsValidationByBoardMeeting_BLL
        Inherits StatementofAccountsValidation_BLL
    End Class

    Public Class StatementofAccountsValidationByMCA_BLL
        Inherits StatementofAccountsValidation_BLL
    End Class

    Public Class StatementofAccountsValidationByAuditCommittee_BLL
        Inherits StatementofAccountsValidation_BLL
    End Class

    Public Class StatementofAccountsValidationByCEO_BLL
        Inherits StatementofAccountsValidation_BLL
    End Class

End Namespace
