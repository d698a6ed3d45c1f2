' Members that the pieces of Frm_genrateMGT7 use and no piece declares, written from their callers.
' Values the code hides or that no caller shows (constants given "", fields left unset, lookups that
' give "", 0 or Nothing) are plain stand-ins holding the type's empty value; nothing is decoded.
Partial Class Frm_genrateMGT7
    Friend Sub AddControlsForModelsheet()
    End Sub
    ''' <summary>
    ''' Declared WithEvents so handlers in the class can attach with Handles. As New creates each
    ''' spreadsheet control when the form is constructed, so these references are not Nothing from
    ''' the start.
    ''' </summary>
    Friend WithEvents AxHsegment As New AxOWC11.AxSpreadsheet
    Friend WithEvents AxOWC11_Incentive As New AxOWC11.AxSpreadsheet
    Friend WithEvents AxOWC11_Phy As New AxOWC11.AxSpreadsheet
    Friend WithEvents AxOWC11_Trustee As New AxOWC11.AxSpreadsheet
    ''' <summary>
    ''' Each check box is created with the form (As New) and declared WithEvents, so Handles clauses
    ''' on it bind at construction. No code in this file adds them to the form's Controls
    ''' collection.
    ''' </summary>
    Friend WithEvents chkCheck1 As New CheckBox
    Friend WithEvents chkCheck2 As New CheckBox
    Friend WithEvents chkCheck4 As New CheckBox
    Friend WithEvents chkCheck5 As New CheckBox
    Friend WithEvents chkCheck6 As New CheckBox
    Friend WithEvents chkOption1B As New CheckBox
    Friend WithEvents chkOption2A As New CheckBox
    Friend WithEvents chkOption2B As New CheckBox
    Friend WithEvents chkOption4A As New CheckBox
    Friend WithEvents chkOption4B As New CheckBox
    Friend WithEvents chkOption5B As New CheckBox
    Friend WithEvents chkOption6A As New CheckBox
    Friend WithEvents chkOption6B As New CheckBox
    Friend NotInheritable Class CommonVariables
        Public Const FYTo As String = ""
    End Class
    ''' <summary>
    ''' Reads a number that may carry thousands separators. Commas are stripped, Val parses the
    ''' leading numeric part, and CInt rounds half to even. Examples: "1,234.5" becomes "1234.5",
    ''' Val gives 1234.5 and CInt gives 1234, while "2,345.5" gives 2346. "12abc" gives 12 and "abc"
    ''' gives 0. Nothing and DBNull return 0 before CStr is reached. A value beyond the Integer
    ''' range makes CInt throw OverflowException.
    ''' </summary>
    Friend Function ConvertToInteger(ByVal value As Object) As Integer
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return CInt(Conversion.Val(CStr(value).Replace(",", "")))
    End Function
    Friend NotInheritable Class cv
        Public Shared Function FullName(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function ToText(ParamArray args() As Object) As String
            Return ""
        End Function
        Public Shared Function zs(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend Function cvtd(ByVal arg1 As Object, ByVal arg2 As Object) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' Stays Nothing until assigned; read as a condition, Nothing converts to False.
    ''' </summary>
    Friend DemoMode As Object
    ''' <summary>
    ''' Each constant holds its own name as text, so the key written in code and the key used at run
    ''' time are the same string.
    ''' </summary>
    Friend NotInheritable Class dN
        Public Const Dt1 As String = "Dt1"
        Public Const fld3 As String = "fld3"
    End Class
    ''' <summary>
    ''' These Object fields hold Nothing until a caller assigns them. exr is typed as an ArrayList
    ''' but is not created here either, so it must be assigned before Add or Count is used on it.
    ''' </summary>
    Public ewr As Object
    Friend ewv As Object
    Public exd As Object
    Public exe As Object
    Public exr As System.Collections.ArrayList
    Friend Sub eyh()
    End Sub
    Friend Sub eyi()
    End Sub
    Friend Sub eyj()
    End Sub
    Friend Sub eyk()
    End Sub
    Friend Sub eyl()
    End Sub
    Friend Sub eym()
    End Sub
    Friend Sub eys()
    End Sub
    Friend Sub eyt()
    End Sub
    Friend Sub eyv()
    End Sub
    Friend Sub eyw()
    End Sub
    Friend Sub ezb()
    End Sub
    Friend Sub ezc()
    End Sub
    Friend Sub ezd()
    End Sub
    Friend Sub FillCheck(ByVal arg1 As Object, ByVal arg2 As Object)
    End Sub
    Friend Sub FillCheckLY(ByVal arg1 As Object, ByVal arg2 As Object)
    End Sub
    Friend Sub FillCombo(ByVal arg1 As Object, ByVal arg2 As Object)
    End Sub
    Friend Sub FillControls()
    End Sub
    Friend Sub FillDirectorCombo(ByVal arg1 As Object, ByVal arg2 As Object)
    End Sub
    Friend Sub FillDirectorComboLY(ByVal arg1 As Object, ByVal arg2 As Object)
    End Sub
    Friend Sub FillGrids()
    End Sub
    Friend Sub FillOption(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object)
    End Sub
    Friend Sub FillOptionLY(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object)
    End Sub
    Friend Sub FillText(ByVal arg1 As Object, ByVal arg2 As Object)
    End Sub
    Friend Sub FillTextLY(ByVal arg1 As Object, ByVal arg2 As Object)
    End Sub
    Friend FLD_ACTIONISSUECODE As Object
    Friend FLD_CAPITALINCURRENCY As Object
    Friend FLD_Capitalisedprofit As Object
    Friend FLD_captiliazeddate As Object
    Friend FLD_CurrencyId As Object
    Friend FLD_DATEOFTRANSFER As Object
    Friend FLD_DescriptionCapCredit As Object
    Friend FLD_NAMEOFTRANSFEREE As Object
    Friend FLD_NAMEOFTRANSFEROR As Object
    Friend FLD_NOMINALCAPITAL As Object
    Friend FLD_NUMBEROFSHARES As Object
    Friend FLD_OtherReservesCap As Object
    Friend FLD_PRValue As Object
    Friend FLD_Type As Object
    Friend FLD_TYPEOFTRANSFEREE As Object
    Friend FLD_TYPEOFTRANSFEROR As Object
    Friend Function fn_Validation() As Object
        Return Nothing
    End Function
    Friend NotInheritable Class frm_cubesheetphy_new
        Public Shared Function OpenDebenturesTransfer(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend Function GetComboText(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object) As String
        Return ""
    End Function
    Friend Sub GetGeneralInfo()
    End Sub
    Friend Sub GetXbrlElements()
    End Sub
    ''' <summary>
    ''' Nothing gives False before CStr runs. Otherwise the text is trimmed and upper-cased before
    ''' matching, so lower-case letters and surrounding spaces still match. DBNull is not Nothing,
    ''' so CStr on it raises InvalidCastException.
    ''' </summary>
    Friend Function isValidCin(ByVal cin As Object) As Boolean
        ' A CIN is 21 characters: L/U, five digits, two letters, four digits, three letters, six digits.
        Return cin IsNot Nothing AndAlso System.Text.RegularExpressions.Regex.IsMatch(CStr(cin).Trim.ToUpper, "^[LU]\d{5}[A-Z]{2}\d{4}[A-Z]{3}\d{6}$")
    End Function
    ''' <summary>
    ''' Labels are likewise created with the form and declared WithEvents, so their Text can be set
    ''' at any time without a Nothing check.
    ''' </summary>
    Friend WithEvents lblAuthorisedMemberId As New Label
    Friend WithEvents lblCheck1 As New Label
    Friend WithEvents lblCheck2 As New Label
    Friend WithEvents lblCheck3 As New Label
    Friend WithEvents lblCheck4 As New Label
    Friend WithEvents lblCheck5 As New Label
    Friend WithEvents lblCheck6 As New Label
    Friend WithEvents lblCompanySecretary As New Label
    Friend WithEvents lblDirector As New Label
    Friend WithEvents lblOption1 As New Label
    Friend WithEvents lblOption2 As New Label
    Friend WithEvents lblOption3 As New Label
    Friend WithEvents lblOption4 As New Label
    Friend WithEvents lblOption5 As New Label
    Friend WithEvents lblOption6 As New Label
    ''' <summary>
    ''' A DialogResult field starts at DialogResult.None (0) until assigned.
    ''' </summary>
    Public lifinalresult As System.Windows.Forms.DialogResult
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property MessageBoxCaption As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    ''' <summary>
    ''' Gives the text of a value: Nothing and DBNull give "", and anything else goes through CStr,
    ''' so 12 gives "12" and True gives "True".
    ''' </summary>
    Friend Function Object2String(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function
    ' Message boxes carry the program name as their title.
    Friend ReadOnly Property ProductTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property
    Friend NotInheritable Class ReportPath_BLL
        Public Shared Function SubmitProformaInformation(ParamArray args() As Object) As String
            Return ""
        End Function
    End Class
    Friend Sub SaveCompanyDetails()
    End Sub
    Friend Sub SaveGeneralInfo()
    End Sub
    Friend Sub SaveOtherDetails()
    End Sub
    Friend Sub SaveShareCapital()
    End Sub
    Friend Sub SetControlState()
    End Sub
    Friend Sub SetGeneralInfo()
    End Sub
    Friend Sub SetGridData()
    End Sub
    Friend Sub SetSheet1Header(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object, ByVal arg4 As Object)
    End Sub
    Friend Sub SetSheet2Header(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object, ByVal arg4 As Object)
    End Sub
    Friend Sub SetSheet3Header(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object, ByVal arg4 As Object)
    End Sub
    Friend Sub SetSheet4Header(ByVal arg1 As Object, ByVal arg2 As Object, ByVal arg3 As Object, ByVal arg4 As Object)
    End Sub
    ''' <summary>
    ''' Unlike the spreadsheets around them, these two are Object fields with no New, so they stay
    ''' Nothing until assigned.
    ''' </summary>
    Public spr_detailofpenalty As Object
    Public spr_membersfromannualgenmtg As Object
    ''' <summary>
    ''' Created with the form like the spreadsheets above, and declared WithEvents so their events
    ''' can be handled with Handles.
    ''' </summary>
    Friend WithEvents sprCapitalisation As New AxOWC11.AxSpreadsheet
    Friend WithEvents sprChangeCapital As New AxOWC11.AxSpreadsheet
    Friend WithEvents Spreadsheet1 As New AxOWC11.AxSpreadsheet
    Friend WithEvents Spreadsheet2 As New AxOWC11.AxSpreadsheet
    Friend WithEvents sprShareTransfer As New AxOWC11.AxSpreadsheet
    Friend Sub SubmitMemberData()
    End Sub
    ''' <summary>
    ''' Each table constant, like the tn constants below, holds its own name as its value.
    ''' </summary>
    Friend Const TBL_CapitalisationProfits As String = "CapitalisationProfits"
    Friend Const TBL_CHANGECAPITAL As String = "CHANGECAPITAL"
    ''' <summary>
    ''' Follows the same rule as dN: each constant's value is the text of its own name, so tn.fld39
    ''' is "fld39".
    ''' </summary>
    Friend NotInheritable Class tn
        Public Const fld188 As String = "fld188"
        Public Const fld39 As String = "fld39"
        Public Const fld48 As String = "fld48"
        Public Const fld49 As String = "fld49"
        Public Const fld65 As String = "fld65"
        Public Const tname70 As String = "tname70"
    End Class
    Friend Sub UpdateCombo(ByVal arg1 As Object, ByVal arg2 As Object)
    End Sub
    Friend Sub UpdateControl(ByVal arg1 As Object, ByVal arg2 As Object, Optional ByVal arg3 As Object = Nothing)
    End Sub
    Friend Function ValidateEntry(ByVal arg1 As Object) As Boolean
        Return False
    End Function
    ''' <summary>
    ''' True only for a value that is not Nothing and that IsNumeric accepts; Nothing returns False
    ''' without calling IsNumeric.
    ''' </summary>
    Friend Function ValidateNumber(ByVal value As Object) As Boolean
        Return value IsNot Nothing AndAlso IsNumeric(value)
    End Function
    Friend Function ValidateText(ByVal arg1 As Object) As Boolean
        Return False
    End Function
    Friend yrc As Object
    ''' <summary>
    ''' Its empty parameter list matches AddControlsForModelsheet, so that Sub can be wrapped in
    ''' this delegate and called through it.
    ''' </summary>
    Private Delegate Sub AddControlsDelegateForModelsheet()
    Friend NotInheritable Class SR
        Friend NotInheritable Class Messages
            ''' <summary>
            ''' Returns M_APP_NAME, the same value as MessageBoxCaption and ProductTitle, so all
            ''' three titles change together when that value changes.
            ''' </summary>
            Public Shared ReadOnly Property MsgTitle As String
                Get
                    Return M_APP_NAME
                End Get
            End Property
        End Class
    End Class
End Class
