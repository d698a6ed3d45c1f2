Imports System.Data.OleDb
''' <summary>
''' The registration held in the organisation database: one AppRegistration row (registration id,
''' key, year, date, number of users, software type) and the AppClient rows naming the machines
''' the server serves. Nothing here makes or accepts a key: it only reads and stores what the
''' registration screens hand over, and with no registration stored every check refuses.
''' </summary>
Public Class ApplicationRegistration_DALC

    Private Const TBL_REG As String = "AppRegistration"
    Private Const TBL_CLIENT As String = "AppClient"
    Private ConString As String

    Public Sub New()
        ConClass.CreateAccessConnection(DatabaseSetup.DBPath, "Admin", DatabaseSetup.DBCompPwd, DatabaseSetup.DBOrganisation)
        ConString = DatabaseSetup.DBOrganisation
    End Sub

    ''' <summary>
    ''' The stored value of one AppRegistration column, or Nothing when no row is stored.
    ''' </summary>
    Private Function ReadValue(ByVal Column As String) As Object
        Dim con As New ConClass(ConString)
        Try
            If con.Open Then
                Dim cmd As New OleDbCommand("SELECT " & Column & " FROM " & TBL_REG)
                Dim v As Object = con.ExecuteScalar(cmd)
                If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
                Return v
            End If
        Catch ex As Exception
        Finally
            con.Close()
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Writes the given columns into the one AppRegistration row, adding the row when none is
    ''' stored. Values go in as parameters.
    ''' </summary>
    Private Sub WriteValues(ByVal Columns() As String, ByVal Values() As Object)
        Dim con As New ConClass(ConString)
        Try
            If con.Open Then
                Dim cnt As Object = con.ExecuteScalar(New OleDbCommand("SELECT COUNT(*) FROM " & TBL_REG))
                Dim cmd As New OleDbCommand
                If cnt Is Nothing OrElse IsDBNull(cnt) OrElse CInt(cnt) = 0 Then
                    cmd.CommandText = "INSERT INTO " & TBL_REG & " (" & String.Join(",", Columns) & ") VALUES (" & String.Join(",", Enumerable.Repeat("?", Columns.Length)) & ")"
                Else
                    cmd.CommandText = "UPDATE " & TBL_REG & " SET " & String.Join(",", Columns.Select(Function(c) c & "=?")) & ""
                End If
                For i As Integer = 0 To Columns.Length - 1
                    cmd.Parameters.Add(DatabaseSetup.AddParameter(Columns(i), Values(i), IIf(TypeOf Values(i) Is String, OleDbType.VarWChar, OleDbType.Double)))
                Next
                con.ExecuteNonQuery(cmd)
            End If
        Catch ex As Exception
        Finally
            con.Close()
        End Try
    End Sub

    Public Function GetIsCombo() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' This machine's date as yyyyMMdd.
    ''' </summary>
    Public Function GetSrvCurrentDate() As Integer
        Return CInt(Date.Today.ToString("yyyyMMdd"))
    End Function

    Public Function GetRegistrationDate() As Integer
        Return CInt(Val(ReadValue("RegDate")))
    End Function

    Public Function GetRegistrationYear() As Integer
        Return CInt(Val(ReadValue("RegYear")))
    End Function

    Public Function GetRegId() As String
        Dim v As Object = ReadValue("RegId")
        Return IIf(v Is Nothing, "", CStr(v))
    End Function

    Public Function GetCDKey() As String
        Dim v As Object = ReadValue("CDKey")
        Return IIf(v Is Nothing, "", CStr(v))
    End Function

    Public Sub SetCDKey(ByVal CDKey As String)
        WriteValues(New String() {"CDKey"}, New Object() {CDKey})
    End Sub

    Public Function GetNoofUser() As Integer
        Return CInt(Val(ReadValue("NoOfUser")))
    End Function

    ''' <summary>
    ''' True when the machine is named in AppClient.
    ''' </summary>
    Public Function CheckValidClint(ByVal Clintname As String) As Boolean
        Dim con As New ConClass(ConString)
        Try
            If con.Open Then
                Dim cmd As New OleDbCommand("SELECT COUNT(*) FROM " & TBL_CLIENT & " WHERE ClientName=?")
                cmd.Parameters.Add(DatabaseSetup.AddParameter("ClientName", Clintname, OleDbType.VarWChar))
                Dim v As Object = con.ExecuteScalar(cmd)
                Return v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso CInt(v) > 0
            End If
        Catch ex As Exception
        Finally
            con.Close()
        End Try
        Return False
    End Function

    ''' <summary>
    ''' True when the organisation database can be opened.
    ''' </summary>
    Public Function IsServerConnected() As Boolean
        Dim con As New ConClass(ConString)
        Try
            Return con.Open
        Catch ex As Exception
            Return False
        Finally
            con.Close()
        End Try
    End Function

    Public Sub ReadRegistrationInfo(ByRef SavedFyear As Double, ByRef SavedNoOfUser As Integer, ByVal RegistrtionID As String, ByVal Softwatetype As String)
        SavedFyear = 0
        SavedNoOfUser = 0
        If GetRegId() <> RegistrtionID OrElse RegistrtionID = "" Then Exit Sub
        Dim t As Object = ReadValue("SoftwareType")
        If t IsNot Nothing AndAlso CStr(t) <> Softwatetype Then Exit Sub
        SavedFyear = Val(ReadValue("RegYear"))
        SavedNoOfUser = CInt(Val(ReadValue("NoOfUser")))
    End Sub

    Public Sub SaveRegistrationInfo(ByRef ActivedYear As Double, ByRef NoOfUser As Integer, ByVal RegistrtionID As String, ByVal Softwatetype As String)
        WriteValues(New String() {"RegId", "RegYear", "NoOfUser", "SoftwareType", "RegDate"}, New Object() {RegistrtionID, ActivedYear, CDbl(NoOfUser), Softwatetype, CDbl(GetSrvCurrentDate())})
    End Sub

    Public Sub SaveActKeyCommon(ByVal CDKey As String, ByVal NoOfUser As Integer, ByVal RegistrationID As String)
        WriteValues(New String() {"CDKey", "NoOfUser", "RegId"}, New Object() {CDKey, CDbl(NoOfUser), RegistrationID})
    End Sub

    ''' <summary>
    ''' True (the program must close) unless a registration with this id and a key is stored and
    ''' this machine is a known client. No hours remain outside a registration.
    ''' </summary>
    Public Function IsExitApplication(ByVal ClientName As String, ByVal IsInternetAvailable As Boolean, ByRef RemainingHours As Long, ByVal RegistrtionID As String) As Boolean
        RemainingHours = 0
        If RegistrtionID = "" OrElse GetRegId() <> RegistrtionID OrElse GetCDKey() = "" Then Return True
        Return Not CheckValidClint(ClientName)
    End Function

End Class
