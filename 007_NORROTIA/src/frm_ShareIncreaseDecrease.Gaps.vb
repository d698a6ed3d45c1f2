' Members that frm_ShareIncreaseDecrease uses and no piece declares, written from their callers.
' The named values below (table, column, key, message and caption names) are values the code
' hides behind names: plain stand-ins holding an empty value (0, "" or False).
Partial Public Class frm_ShareIncreaseDecrease
    ' The company whose capital is listed (GetDataList takes the company id): namespace A's
    ' current company (joined).
    Private ReadOnly Property toAccessAuth As Integer
        Get
            Return Global.A.dy.vvs
        End Get
    End Property
    Private Const toMsgBoxHeader As String = ""
    Private NotInheritable Class Declaration
        Friend Const [AuthoirsedCapitalAuthMaster] As String = ""
        Friend Const [ClassStr] As String = ""
        Friend Const [CloseButtonText] As String = ""
        Friend Const [EnterMeetingDateStr] As String = ""
        Friend Const [FalseConst] As String = ""
        Friend Const [IncreaseDecreaseMsg] As String = ""
        Friend Const [IncreaseOrDecreaseValStr] As String = ""
        Friend Const [InsertButtonText] As String = ""
        Friend Const [MeetingDateStr] As String = ""
        Friend Const [MessageBoxButtonOK] As MessageBoxButtons = MessageBoxButtons.OK
        Friend Const [MessageBoxIconError] As MessageBoxIcon = MessageBoxIcon.Error
        Friend Const [MessageBoxIconInformation] As MessageBoxIcon = MessageBoxIcon.Information
        Friend Const [MessageBoxIconWarning] As MessageBoxIcon = MessageBoxIcon.Warning
        Friend Const [NumberStr] As String = ""
        Friend Const [OneConst] As String = ""
        Friend Const [PaidUpCapStr] As String = ""
        Friend Const [PaidUpCapValStr] As String = ""
        Friend Const [ReseverStr] As String = ""
        Friend Const [ReseverValStr] As String = ""
        Friend Const [SaveMsg] As String = ""
        Friend Const [ShareIncreaseDecreaseTab] As String = ""
        Friend Const [ShareValChangeTypeStr] As String = ""
        Friend Const [SharevaltypechangeMsg] As String = ""
        Friend Const [TreasuryStr] As String = ""
        Friend Const [TreasuryValStr] As String = ""
        Friend Const [TrueConst] As String = ""
        Friend Const [TwoConst] As String = ""
        Friend Const [UpdateButtonText] As String = ""
        Friend Const [ZeroConst] As String = ""
    End Class
    Private NotInheritable Class UtilityCSB
        ' A database value as text; "" for a null.
        Friend Shared Shadows Function ToString(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value.ToString
        End Function
        ' The form keeps the look its designer gave it.
        Friend Shared Sub SetFormProperties(ByVal form As Form)
        End Sub
    End Class
End Class
