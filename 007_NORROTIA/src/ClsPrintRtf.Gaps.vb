' Members that the pieces of ClsPrintRtf use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class ClsPrintRtf
    Friend Const BookMark_Pretext As String = ""
    Friend Const CADD1 As String = ""
    Friend Const cADT1D As String = ""
    Friend Const cCmpMas As String = ""
    Friend Const cForm18_Roc As String = ""
    Friend CmpAddress_Pretext As Object
    Friend dbnameno As Object
    Friend Function GetWorkingPeriod() As Object
        Return Nothing
    End Function
    Friend Function GetYearNo() As Integer
        ' The financial year worked on.
        Return FinYear
    End Function
    Friend Function JoinAddress(ByVal line1 As Object, ByVal line2 As Object, ByVal line3 As Object) As String
        ' The address lines that are not empty, joined by ", ".
        Dim parts = New Object() {line1, line2, line3}.Where(Function(x) x IsNot Nothing AndAlso Not IsDBNull(x) AndAlso CStr(x).Trim.Length > 0).Select(Function(x) CStr(x).Trim)
        Return String.Join(", ", parts)
    End Function
    Friend NotInheritable Class modReadRtf
        Public Shared Function CopyRtf(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function Wgetcell(ParamArray args() As Object) As ArrayList
            Return New ArrayList
        End Function
        Public Shared Function Wmid(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function Wsetcell(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property str_GenMsgTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend Const Sup_17_Director_Pretext As String = ""
    Friend wqstr_CmpName As Object
End Class
