' Stand-in for the client of the licence web service CDBlock (Service1 with its AuthHeader SOAP
' header), which Visual Studio generated into each program as <RootNamespace>.CDBlock. This file is
' compiled into 007 and 010 (<Compile Include="..\..\stubs\CDBlock\*.vb" />) so the class lands in
' NORROTIA.CDBlock / WMCASRV.CDBlock as the callers name it.
' The licence service always refuses here: no key is valid, no registration matches, no licence
' period is granted and no server date is given. Nothing is sent anywhere. Url comes from the
' program's settings (applicationSettings, key ending in "_CDBlock_Service1", as 007's My.Settings
' CAXBRL_CDBlock_Service1), else this machine.
Imports System.Configuration

Namespace CDBlock

    Public Class AuthHeader
        Public Property UserName As String
        Public Property Password As String
    End Class

    Public Class Service1
        Public Property Url As String = SettingUrl()
        Public Property Proxy As System.Net.IWebProxy
        Public Property Timeout As Integer = 100000
        Public Property AuthHeaderValue As AuthHeader

        ''' <summary>Refused: the encrypted licence period is empty (no period).</summary>
        Public Function CheckLicPeriod(CDKey As String) As String
            Return ""
        End Function

        ''' <summary>Refused: the key is not valid.</summary>
        Public Function CheckCDKey(CDKey As String) As Boolean
            Return False
        End Function

        ''' <summary>Refused: the key and registration id are not the last registration.</summary>
        Public Function CheckLastRegistration(CDKey As String, RegID As String) As Boolean
            Return False
        End Function

        ''' <summary>Refused: no server date (0).</summary>
        Public Function GetSrvDate() As Double
            Return 0
        End Function

        Private Shared Function SettingUrl() As String
            Try
                Dim root As String = GetType(Service1).Namespace.Split("."c)(0)
                Dim section = TryCast(ConfigurationManager.GetSection("applicationSettings/" & root & ".My.MySettings"), ClientSettingsSection)
                If section IsNot Nothing Then
                    For Each s As SettingElement In section.Settings
                        If s.Name.EndsWith("_CDBlock_Service1", StringComparison.Ordinal) Then Return s.Value.ValueXml.InnerText
                    Next
                End If
            Catch ex As ConfigurationErrorsException
            End Try
            Return "http://localhost/CDBlock/Service1.asmx"
        End Function
    End Class

End Namespace
