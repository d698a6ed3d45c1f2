' Members that the pieces of FRM_Form5 use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class FRM_Form5
    Friend Uid As Object
    Friend Sub ValidateTextBox(ParamArray args() As Object)
    End Sub
    Friend Function FormatCertifyingAuthority(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend PrefAuth_NomAllperPrefShareTxt As Object
    Friend Sub AddToolTips(ParamArray args() As Object)
    End Sub
    Friend Function GetCodeDescription(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    ' The form's checks before a save.
    Friend Function IsValidData(ParamArray args() As Object) As Boolean
        Return CheckValData()
    End Function
    Friend Sub WindowFormRetainer(ParamArray args() As Object)
    End Sub
    ' The financial year the form is kept for: the year chosen.
    Friend Function FinancialYear() As Integer
        Return FinYear
    End Function
    Friend Sub LoadCopies(ParamArray args() As Object)
    End Sub
    Friend Sub CmbCapTypeLoad(ParamArray args() As Object)
    End Sub
    Friend Sub LoadAuthorisedCapital(ParamArray args() As Object)
    End Sub
    Friend Sub LoadIssuedCapital(ParamArray args() As Object)
    End Sub
    Friend Sub LoadSubscribedCapital(ParamArray args() As Object)
    End Sub
    Friend Sub LoadPaidUpCapital(ParamArray args() As Object)
    End Sub
    Friend Sub AuthCap_NomAmtPerPrefSh_Changed(ParamArray args() As Object)
    End Sub
    Friend Sub LoadPreferenceCapital(ParamArray args() As Object)
    End Sub
    Friend Sub AuthCap_NumOfPrefSh_Changed(ParamArray args() As Object)
    End Sub
    Friend Sub EquityAuth_NoOfEqShares_Changed(ParamArray args() As Object)
    End Sub
    Friend Sub EquityAuth_NomAllPerEqShare_Changed(ParamArray args() As Object)
    End Sub
    Friend Sub PrefAuth_NoOfPrefShares_Changed(ParamArray args() As Object)
    End Sub
    Friend Sub PrefAuth_NomAllperPrefShare_Changed(ParamArray args() As Object)
    End Sub
    Friend Sub LoadOutstandingCapital(ParamArray args() As Object)
    End Sub
    Friend Sub LoadDateOfOrder(ParamArray args() As Object)
    End Sub
    Friend Sub LoadCertificationDetails(ParamArray args() As Object)
    End Sub
    Friend Sub LoadSignatoryDetails(ParamArray args() As Object)
    End Sub
    Friend Sub AuthCapAuth_NumOfEqAuth(ParamArray args() As Object)
    End Sub
End Class
