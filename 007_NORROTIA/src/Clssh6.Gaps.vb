' Members that the pieces of Clssh6 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class Clssh6
    Friend Sub CleanRtf(ByVal arg1 As Object)
    End Sub
    Friend NotInheritable Class CommUtil
        ''' <summary>
        ''' Ignores its arguments, whatever their number or kind, and returns empty text.
        ''' </summary>
        Public Shared Function ChangeZeroStr(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    ''' <summary>
    ''' This Object field and the *_name fields hold Nothing until some caller assigns them.
    ''' </summary>
    Friend CONST_C_fld_string_brt As Object
    Friend Const CONST_InvoiceType_degits As String = ""
    Friend CONST_InvoiceType_degits_name As Object
    Friend Const CONST_InvoiceType_notUse As String = ""
    Friend CONST_InvoiceType_notUse_name As Object
    Friend Const CONST_InvoiceType_receipt As String = ""
    Friend CONST_InvoiceType_receipt_name As Object
    Friend Const CONST_InvoiceType_Taipei As String = ""
    Friend CONST_InvoiceType_Taipei_name As Object
    Friend Const CONST_InvoiceType_Wait As String = ""
    Friend CONST_InvoiceType_Wait_name As Object
    ''' <summary>
    ''' The value of each constant is its own name, so the two keys are distinct and a lookup by
    ''' either one uses that name text.
    ''' </summary>
    Friend NotInheritable Class CONST_sh6_Invoice
        Public Const CONST_did As String = "CONST_did"
        Public Const CONST_dinvdate As String = "CONST_dinvdate"
    End Class
    Friend CONST_sh6_Sunmary As Object
    ''' <summary>
    ''' Follows the same rule as the invoice keys: thirteen keys, each valued with its own name, so
    ''' none of them collide.
    ''' </summary>
    Friend NotInheritable Class CONST_sh6_TrustPayment
        Public Const CONST_Bank_Name As String = "CONST_Bank_Name"
        Public Const CONST_Trace_Code1 As String = "CONST_Trace_Code1"
        Public Const CONST_dAname_Note As String = "CONST_dAname_Note"
        Public Const CONST_dFile_NoITEM As String = "CONST_dFile_NoITEM"
        Public Const CONST_dammount As String = "CONST_dammount"
        Public Const CONST_dcostclas1 As String = "CONST_dcostclas1"
        Public Const CONST_ddbtd As String = "CONST_ddbtd"
        Public Const CONST_ddepositor As String = "CONST_ddepositor"
        Public Const CONST_dform_m As String = "CONST_dform_m"
        Public Const CONST_dmemo As String = "CONST_dmemo"
        Public Const CONST_dtrustpay As String = "CONST_dtrustpay"
        Public Const CONST_dyn_amount As String = "CONST_dyn_amount"
        Public Const CONST_sum As String = "CONST_sum"
    End Class
    Friend CONST_sh6_TrustPayment_Name As Object
    ''' <summary>
    ''' Dom2Rtf, like CleanRtf and InsertRowsInSE, has an empty body, so a call returns at once and
    ''' changes no state.
    ''' </summary>
    Friend Sub Dom2Rtf(ByVal arg1 As Object, ByVal arg2 As Object)
    End Sub
    Friend NotInheritable Class Egov
        Public Const AppTitle As String = ""
        Public Const FirmId As String = ""
        ''' <summary>
        ''' Ignores its arguments and returns empty text whatever period is asked for.
        ''' </summary>
        Public Shared Function GetAccountingPeriod(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    ''' <summary>
    ''' Returns Nothing whether or not the second argument is passed, so a caller that uses the
    ''' result must handle a null reference.
    ''' </summary>
    Friend Function InsertCellsDataInSE(ByVal arg1 As Object, Optional ByVal arg2 As Object = Nothing) As Object
        Return Nothing
    End Function
    Friend Sub InsertRowsInSE(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object)
    End Sub
End Class
