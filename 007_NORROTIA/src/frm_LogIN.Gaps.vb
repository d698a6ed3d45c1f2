' Members that the pieces of frm_LogIN use and no piece declares, written from their callers.
Partial Class frm_LogIN
    ' Registration state and key positions: the splash keeps these (gg_*); the key parts are hidden
    ' and none is made here.
    Private CDK_1 As Object
    Private CDK_2 As Object
    Private CDK_3 As Object
    Private DLLp As Object
    Private LNTh As Object
    Private blnIsActivated As Object
    Private blnIsRegistered As Object
    Private blnRegisterFromMenu As Object
    Private intDaysLeft As Object
    Private ReadOnly Property blnIsDemo As Boolean
        Get
            Return gg_IsDemo
        End Get
    End Property

    ' A missing value (Nothing or DBNull) gives the default (NullHelpers.NullToString).
    Private Function RL(ByVal value As Object, Optional ByVal defaultValue As String = "") As String
        Return NullToString(value, defaultValue)
    End Function
    Private ReadOnly Property RL_msgBox_Cation As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    ' The file that remembers the last company chosen, and its element names.
    Private Const Spath As String = "\LastCompany.xml"
    Private Const sFILEINfo As String = "FILEINFO"
    Private Const sCoCode As String = "COCODE"
    Private Const sCompany As String = "COMPANY"

    ' The company the user logs in to is the program's current company.
    Private Property intCompanyCode As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
        Set(ByVal value As Integer)
            CLSCompny.c_CompId = value
        End Set
    End Property
End Class
