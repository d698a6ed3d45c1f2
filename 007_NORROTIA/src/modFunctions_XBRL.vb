Imports W23ACBLL
Imports NORROTIA.ApplyFormattingsST
Imports NORROTIA.modStartUp
Imports NORROTIA.modFunctions
Imports BrasatiaException
Imports NORROTIA.modFunctionsValidations
Imports System.Web.Services.Protocols
Imports NORROTIA.frmWebBrowser
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Partial Module modFunctions
    ''' <summary>
    ''' Holds application-wide state that any part of the program can read or change. This includes
    ''' the web help connectivity and error flags, the user's choice about downloading product
    ''' master data and a regular expression that matches markup tags. It also defines the version
    ''' enumerations and the shared master and user version objects.
    ''' </summary>
    Public ETagData As String
    Public ErrWebHelpResponse As Boolean    ' Used for detecting if Web Help response proc be called

    ' Status Of the Connectivity for getting the webhelp data
    Public Status_WebHelp As Boolean
    Public Status_UpdateVersion As Boolean
    ' Determines if User agreed to download Product Master data, defaulted to No
    Public gblnDownload_ProMaster As Boolean = False
    Public gintUserSelected As Integer = -1
    Public perror As Boolean = False
    ' RegEx 
    Public Regx_NonSpecChar As Regex = New Regex("<[^>]*>")
    Public Enum enumVersion
        RTF = 1       'normal doc ex
        XBRL = 2       'XBRL doc ex
    End Enum
    Public Enum enumVerStartUp
        User = 1
        Master = 2
    End Enum

    Public objVerVMaster As clsVersionInfo 'S- T256
    Public objVerVUser As clsVersionInfo 'S- T256
    Public WebIntegrated As Boolean = False 'S- T256
    Public IsOffice2007 As Boolean = False

End Module
