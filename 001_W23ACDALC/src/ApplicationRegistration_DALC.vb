''' <summary>
''' The registration the server window (WMCASRV) holds for its clients: it reads the registration
''' from its licence check and hands each value in through the Set methods; the clients read them
''' back through GetRemotClassObject. The values live in the process for as long as it runs.
''' Nothing here makes or accepts a key: it only keeps what the server hands in, and with nothing
''' handed in every check refuses.
''' </summary>
Public Class ApplicationRegistration_DALC

    Private Shared s_IsCombo As Boolean = False
    Private Shared s_RegistrationYear As Integer = 0
    Private Shared s_RegistrationDate As Long = 0
    Private Shared s_SrvCurrentDate As Long = 0
    Private Shared s_RegId As String = ""
    Private Shared s_CDKey As String = ""
    Private Shared s_NoofUser As Integer = 0
    Private Shared s_UserList As String = ""
    Private Shared s_SoftwareType As String = ""

    Public Sub SetIsCombo(ByVal IsCombo As Boolean)
        s_IsCombo = IsCombo
    End Sub
    Public Function GetIsCombo() As Boolean
        Return s_IsCombo
    End Function

    Public Sub SetSrvCurrentDate(ByVal SrvCurrentDate As Long)
        s_SrvCurrentDate = SrvCurrentDate
    End Sub
    Public Function GetSrvCurrentDate() As Long
        Return s_SrvCurrentDate
    End Function

    Public Sub SetRegistrationDate(ByVal RegistrationDate As Long)
        s_RegistrationDate = RegistrationDate
    End Sub
    Public Function GetRegistrationDate() As Long
        Return s_RegistrationDate
    End Function

    Public Sub SetRegistrationYear(ByVal RegistrationYear As Integer)
        s_RegistrationYear = RegistrationYear
    End Sub
    Public Function GetRegistrationYear() As Integer
        Return s_RegistrationYear
    End Function

    Public Sub SetRegId(ByVal RegId As String)
        s_RegId = RegId
    End Sub
    Public Function GetRegId() As String
        Return s_RegId
    End Function

    Public Sub SetCDKey(ByVal CDKey As String)
        s_CDKey = CDKey
    End Sub
    Public Function GetCDKey() As String
        Return s_CDKey
    End Function

    Public Sub SetNoofUser(ByVal NoofUser As Integer)
        s_NoofUser = NoofUser
    End Sub
    Public Function GetNoofUser() As Integer
        Return s_NoofUser
    End Function

    ''' <summary>
    ''' The machines the server serves, each as &lt;SystemName&gt;name&lt;/SystemName&gt; (the form the
    ''' server window saves them in).
    ''' </summary>
    Public Sub SetUserList(ByVal UserList As String)
        s_UserList = UserList
    End Sub

    ''' <summary>
    ''' True when the machine is named in the user list.
    ''' </summary>
    Public Function CheckValidClint(ByVal Clintname As String) As Boolean
        If String.IsNullOrEmpty(Clintname) OrElse String.IsNullOrEmpty(s_UserList) Then Return False
        Return s_UserList.IndexOf("<SystemName>" & Clintname & "</SystemName>", StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    ''' <summary>
    ''' The data layer runs in this process, so it always answers.
    ''' </summary>
    Public Function IsServerConnected() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Hands back the year and user count held for this registration id and software type; 0 for
    ''' any other.
    ''' </summary>
    Public Sub ReadRegistrationInfo(ByRef SavedFyear As Double, ByRef SavedNoOfUser As Integer, ByVal RegistrtionID As String, ByVal Softwatetype As String)
        SavedFyear = 0
        SavedNoOfUser = 0
        If RegistrtionID = "" OrElse RegistrtionID <> s_RegId Then Exit Sub
        If s_SoftwareType <> "" AndAlso Softwatetype <> s_SoftwareType Then Exit Sub
        SavedFyear = s_RegistrationYear
        SavedNoOfUser = s_NoofUser
    End Sub

    Public Sub SaveRegistrationInfo(ByRef ActivedYear As Double, ByRef NoOfUser As Integer, ByVal RegistrtionID As String, ByVal Softwatetype As String)
        s_RegId = RegistrtionID
        s_RegistrationYear = CInt(ActivedYear)
        s_NoofUser = NoOfUser
        s_SoftwareType = Softwatetype
    End Sub

    Public Sub SaveActKeyCommon(ByVal CDKey As String, ByVal NoOfUser As Integer, ByVal RegistrationID As String)
        s_CDKey = CDKey
        s_NoofUser = NoOfUser
        s_RegId = RegistrationID
    End Sub

    ''' <summary>
    ''' True (the program must close) unless a key is held for this registration id and the
    ''' machine is in the user list. No hours remain outside a registration.
    ''' </summary>
    Public Function IsExitApplication(ByVal ClientName As String, ByVal IsInternetAvailable As Boolean, ByRef RemainingHours As Long, ByVal RegistrtionID As String) As Boolean
        RemainingHours = 0
        If RegistrtionID = "" OrElse RegistrtionID <> s_RegId OrElse s_CDKey = "" Then Return True
        Return Not CheckValidClint(ClientName)
    End Function

End Class
