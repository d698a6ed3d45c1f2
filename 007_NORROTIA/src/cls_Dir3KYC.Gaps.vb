' Members that the pieces of cls_Dir3KYC use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class cls_Dir3KYC
    ''' <summary>
    ''' The values this class reads through DataRef. Txt.Value(n) and Num.Value(n) are hidden-value
    ''' lookups: plain stand-ins that give the empty value ("" and 0); nothing is decoded. Conv holds
    ''' the conversions, AppData the company worked on, Masters the master-table lookups.
    ''' </summary>
    Friend NotInheritable Class DataRef
        ' Hidden-value store: stand-in, gives "" for every id.
        Friend NotInheritable Class Txt
            Public Shared Function Value(ByVal id As Integer) As String
                Return ""
            End Function
        End Class
        ' Hidden-value store: stand-in, gives 0 for every id.
        Friend NotInheritable Class Num
            Public Shared Function Value(ByVal id As Integer) As Integer
                Return 0
            End Function
        End Class
        Friend NotInheritable Class Conv
            ' The stored value, or the default when it is null.
            Public Shared Function ConverToString(ByVal value As Object, Optional ByVal defaultValue As Object = "") As Object
                If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
                Return value
            End Function
            ' The value as text without leading or trailing spaces; "" for null.
            Public Shared Function TrimAll(ByVal value As Object) As String
                If value Is Nothing OrElse IsDBNull(value) Then Return ""
                Return CStr(value).Trim
            End Function
            ' The name parts that are not empty, joined by single spaces.
            Public Shared Function JoinName(ByVal ParamArray parts() As String) As String
                Return String.Join(" ", parts.Where(Function(x) x IsNot Nothing AndAlso x.Trim.Length > 0).Select(Function(x) x.Trim))
            End Function
        End Class
        Friend NotInheritable Class AppData
            ' The company worked on.
            Public Shared ReadOnly Property XBRL As Integer
                Get
                    Return CLSCompny.c_CompId
                End Get
            End Property
            ' The country master; nothing here loads it, and callers test it for Nothing first.
            Public Shared CountryTable As DataTable
        End Class
        Friend NotInheritable Class Masters
            ' No master lookup is available to this class, so the names are "".
            Public Shared Function StateNameByID(ByVal id As Integer) As String
                Return ""
            End Function
            Public Shared Function GroupNameByID(ByVal id As Integer) As String
                Return ""
            End Function
            ' The PAN as stored (no encryption scheme is available here).
            Public Shared Function EncryptPan(ByVal pan As String) As String
                Return pan
            End Function
        End Class
    End Class
End Class
