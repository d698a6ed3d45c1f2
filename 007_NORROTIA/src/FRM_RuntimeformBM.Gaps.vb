' Members that the pieces of frm_RuntimeformBM use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class frm_RuntimeformBM
    ' frm_PanelmainBM's names for the dialog's results: IsSaved, ControlValues and FormatCombos.
    Public ReadOnly Property blnOk As Boolean
        Get
            Return IsSaved
        End Get
    End Property
    Friend WithEvents grpDynamic As New GroupBox
    Public ReadOnly Property ht_replacedata As Hashtable
        Get
            Return ControlValues
        End Get
    End Property
    Public Property ht_RepOfficerData As Hashtable
        Get
            Return FormatCombos
        End Get
        Set(ByVal value As Hashtable)
            FormatCombos = value
        End Set
    End Property
    Friend NotInheritable Class Webtelctrl
        Public Shared Function NullToString(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function NullToValue(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Public boolflagconfirm As Boolean
    Public ControlHash As New Hashtable
    Public myHash As New Hashtable
    Public WithEvents tbDoc4 As New TabPage
End Class
