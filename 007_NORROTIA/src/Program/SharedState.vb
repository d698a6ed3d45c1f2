''' <summary>
''' Names that many screens use for the same program-wide things: the title of the message boxes,
''' the company the user works on, and the MDI window.
''' </summary>
Public Module SharedState

    ' The name of the user who logged in (A.dv.curruser).
    Public ReadOnly Property CurrentUserName As String
        Get
            Return A.dv.curruser
        End Get
    End Property

    ' Every message box carries the program's name as its title.
    Public ReadOnly Property MsgTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public ReadOnly Property AppTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public ReadOnly Property MessageTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public ReadOnly Property Msg_Caption As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public ReadOnly Property MsgBoxTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public ReadOnly Property MessageBoxTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public ReadOnly Property ApplicationName As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public ReadOnly Property gAppTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public ReadOnly Property gc_msgcaption As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    Public ReadOnly Property MessageBox1 As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    ' The company the user works on (CLSCompny holds it).
    Public Property CompanyID As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
        Set(ByVal value As Integer)
            CLSCompny.c_CompId = value
        End Set
    End Property

    Public Property gCompanyID As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
        Set(ByVal value As Integer)
            CLSCompny.c_CompId = value
        End Set
    End Property

    Public Property strCompanyName As String
        Get
            Return CLSCompny.c_CoName
        End Get
        Set(ByVal value As String)
            CLSCompny.c_CoName = value
        End Set
    End Property

    Public Property gstrCompanyName As String
        Get
            Return CLSCompny.c_CoName
        End Get
        Set(ByVal value As String)
            CLSCompny.c_CoName = value
        End Set
    End Property

    Public Property CompName As String
        Get
            Return CLSCompny.c_CoName
        End Get
        Set(ByVal value As String)
            CLSCompny.c_CoName = value
        End Set
    End Property

    ' The MDI window the screens open their children in.
    Public ReadOnly Property gfrmMain As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property

    Public ReadOnly Property MainMdiForm As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property

    Public ReadOnly Property MainFrm As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property

    Public ReadOnly Property frmMain As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property

    Public ReadOnly Property frm_main As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property

    Public ReadOnly Property frmMDI As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property

    Public ReadOnly Property MDIParentForm As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property

    Public ReadOnly Property objMainForm As MdiMain
        Get
            Return gg_MdiMain
        End Get
    End Property

    ''' <summary>Text shown for a field that does not apply.</summary>
    Public Const NA As String = "NA"

End Module

''' <summary>
''' Helpers that the director (DIR-12) XML class and the share-transfer document share: null checks
''' by kind, space trimming, and the company and program names.
''' </summary>
Public NotInheritable Class cls

    ''' <summary>Plain stand-in: the act number the data lists are keyed by is hidden; 0 is used.</summary>
    Public Shared Act As Integer = 0

    ''' <summary>Plain stand-in: the key the stored names are encrypted with is hidden; "" is used.</summary>
    Public Shared ReadOnly EncKey As String = ""

    ''' <summary>Link text of the company in the filled templates; nothing sets one.</summary>
    Public Shared CompanyLink As String = ""

    ''' <summary>The filing rows are kept per machine.</summary>
    Public Shared ReadOnly Property SubMachineName As String
        Get
            Return Environment.MachineName
        End Get
    End Property

    Public Shared ReadOnly Property CompanyName As String
        Get
            Return CLSCompny.c_CoName
        End Get
    End Property

    Public Shared ReadOnly Property AppTitle As String
        Get
            Return M_APP_NAME
        End Get
    End Property

    ''' <summary>A missing value gives 0 when the kind names a number, else "".</summary>
    Public Shared Function ChkNull(ByVal value As Object, ByVal kind As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return EmptyOfKind(kind)
        Return value
    End Function

    Friend Shared Function EmptyOfKind(ByVal kind As Object) As Object
        Dim k As String = NullToString(kind).Trim().ToLower()
        If k = "" OrElse k.StartsWith("s") OrElse k.StartsWith("t") OrElse k.StartsWith("c") Then Return ""
        Return 0
    End Function

    Public Shared Function CheckNull(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Public Shared Function IfDbNull(ByVal value As Object) As String
        Return NullToString(value)
    End Function

    Public Shared Function IfDbNullValue(ByVal value As Object, ByVal defaultValue As Object) As Object
        Return NVL(value, defaultValue)
    End Function

    ''' <summary>The text trimmed, with each run of spaces inside it made one space.</summary>
    Public Shared Function Trim_Spaces(ByVal value As Object) As String
        Return String.Join(" ", NullToString(value).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    Public Shared Function GetFullName(ByVal first As Object, ByVal middle As Object, ByVal last As Object) As String
        Return NullHelpers.GetFullName(first, middle, last)
    End Function

    Public Shared Function GetCurrentDate() As String
        Return Date.Today.ToString("dd/MM/yyyy")
    End Function

End Class
