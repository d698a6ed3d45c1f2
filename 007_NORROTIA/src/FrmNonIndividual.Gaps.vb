' Members that the pieces of FrmNonIndividual use and no piece declares, written from their callers.
' Where the callers show only a member's shape: a value holder is an Object left empty (Nothing), a
' function hands back its first argument, and a Sub does nothing.
Partial Class FrmNonIndividual
    Friend NotInheritable Class StoredProcedure
        Public Shared Subscriber As Object
        Public Shared regoffice As Object
        Public Shared AuthorisedPersonAdd As Object
    End Class
    Friend NotInheritable Class StoredProcedureDBColumns
        Public Shared id As Object
        Public Shared Amount As Object
    End Class
    Friend NotInheritable Class UIUtility
        Public Shared Function FillQualification(ParamArray args() As Object) As Object
            Return If(args.Length > 0, args(0), Nothing)
        End Function
        ' Fills a combo with the state names (FillStateCombo).
        Public Shared Sub FillState(ByVal cmb As ComboBox)
            FillStateCombo(cmb)
        End Sub
        ' Fills a combo with the country names (FillCountryCombo).
        Public Shared Sub FillCountry(ByVal cmb As ComboBox)
            FillCountryCombo(cmb)
        End Sub
    End Class
    Friend NotInheritable Class WebCommon
        Public Shared SubscriberID As Object
        Public Shared appName As Object
    End Class
    Friend Function RegisterState(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend MessageSystem As Object
    Friend Sub ClearControls(ParamArray args() As Object)
    End Sub
    Friend NotInheritable Class GeneralMaster
        ' The country name for a stored country (id or name).
        Public Shared Function getCountryName(ByVal country As Object) As String
            If country Is Nothing OrElse IsDBNull(country) Then Return ""
            Dim s As String = CStr(country).Trim
            If IsNumeric(s) Then Return StateCountry.GetCountryName(CInt(s))
            Return s
        End Function
        ' The state name for a stored state (id or name).
        Public Shared Function getStateName(ByVal state As Object) As String
            If state Is Nothing OrElse IsDBNull(state) Then Return ""
            Return StateCountry.GetStateName(CStr(state).Trim)
        End Function
    End Class
    Friend Sub CleanNonsubcreate(ParamArray args() As Object)
    End Sub
    Friend Sub Texfieldenabled(ParamArray args() As Object)
    End Sub
    Friend NotInheritable Class MessageBoxDetails
        Public Shared SaveMsg As Object
    End Class
    Friend Sub OnclickEventCode(ParamArray args() As Object)
    End Sub
    Friend Function convertbyte(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function nationality(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function OccupationType(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Function Qualification(ParamArray args() As Object) As Object
        Return If(args.Length > 0, args(0), Nothing)
    End Function
    Friend Sub NonIndUpdate(ParamArray args() As Object)
    End Sub
    Friend NotInheritable Class objvariables
        Public NotInheritable Class AppMode
            Public Shared FilingMode As Object
        End Class
    End Class
    Friend Sub FillSubgrid(ParamArray args() As Object)
    End Sub
    Friend Sub FillCmp(ParamArray args() As Object)
    End Sub
    Friend Sub UIGetSubscribers(ParamArray args() As Object)
    End Sub
    Friend NotInheritable Class clsComm
        ' True when the text is a number (e.g. "1500" or "12.5").
        Public Shared Function IsValidNumber(ByVal text As String) As Boolean
            Dim d As Double
            Return text IsNot Nothing AndAlso Double.TryParse(text.Trim, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.InvariantCulture, d)
        End Function
    End Class
    Friend Sub OfficeNoCheck(ParamArray args() As Object)
    End Sub
End Class

Partial Class FrmNonIndividual
    ' CmbReason.Format reads a stored value for display: the value itself, or for an empty one
    ' (Nothing/DBNull) "" when a column kind is given and 0 when none is.
    Friend NotInheritable Class CmbReason
        Public Shared Function Format(ByVal value As Object, Optional ByVal column As Object = Nothing) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return If(column Is Nothing, CObj(0), CObj(""))
            Return value
        End Function
    End Class
End Class
