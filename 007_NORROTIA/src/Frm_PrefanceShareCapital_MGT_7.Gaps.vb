' Members that the pieces of Frm_PrefanceShareCapital_MGT_7 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class Frm_PrefanceShareCapital_MGT_7
    Friend Function aaqi() As Object
        Return Nothing
    End Function
    Friend Sub ffl(ByVal arg1 As Object, ByVal arg2 As Object, Optional ByVal arg3 As Object = Nothing)
    End Sub
    Friend Function GetAuthorisedShareCapitalFromMGTII() As Object
        Return Nothing
    End Function
    Friend Function GetResourceValue(ByVal arg1 As Object) As String
        Return ""
    End Function
    Friend Sub Load_FormMGT7()
    End Sub
    Friend Sub LoadData_preference2()
    End Sub
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property msgHeading As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend Txt_BY_TotalNominalAmount As Object
    Friend Txt_BY_TotalPaidupAmount As Object
    Friend Txt_DEC1_TotalNominalAmount As Object
    Friend Txt_DEC1_TotalPaidupAmount As Object
    Friend Txt_DEC1_TotalPremium As Object
    Friend Txt_DEC2_TotalNominalAmount As Object
    Friend Txt_DEC2_TotalPaidupAmount As Object
    Friend Txt_DEC2_TotalPremium As Object
    Friend Txt_DEC3_TotalNominalAmount As Object
    Friend Txt_DEC3_TotalPaidupAmount As Object
    Friend Txt_DEC3_TotalPremium As Object
    Friend Txt_DEC4_Specify As Object
    Friend Txt_DEC4_TotalNominalAmount As Object
    Friend Txt_DEC4_TotalPaidupAmount As Object
    Friend Txt_DEC4_TotalPremium As Object
    Friend Txt_DEC_NumberOfShares As Object
    Friend Txt_DEC_TotalNominalAmount As Object
    Friend Txt_DEC_TotalPaidupAmount As Object
    Friend Txt_DEC_TotalPremium As Object
    Friend Txt_EY_TotalNominalAmount As Object
    Friend Txt_EY_TotalPaidupAmount As Object
    Friend Txt_INC1_TotalNominalAmount As Object
    Friend Txt_INC1_TotalPaidupAmount As Object
    Friend Txt_INC1_TotalPremium As Object
    Friend Txt_INC2_TotalNominalAmount As Object
    Friend Txt_INC2_TotalPaidupAmount As Object
    Friend Txt_INC2_TotalPremium As Object
    Friend Txt_INC3_Specify As Object
    Friend Txt_INC3_TotalNominalAmount As Object
    Friend Txt_INC3_TotalPaidupAmount As Object
    Friend Txt_INC3_TotalPremium As Object
    Friend Txt_INC_TotalNominalAmount As Object
    Friend Txt_INC_TotalPaidupAmount As Object
    Friend Txt_INC_TotalPremium As Object
End Class
